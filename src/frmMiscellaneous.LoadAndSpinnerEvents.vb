Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmMiscellaneous
	Inherits System.Windows.Forms.Form
#Region "Windows 使用コード "
	Public Shared Property DefInstance() As frmMiscellaneous
		Get
			' A disposed form cannot be shown again, so a closed instance is replaced with a new
			' one on the next access.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag is raised only while the constructor runs, so code elsewhere can tell
				' construction apart from normal use.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmMiscellaneous()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmMiscellaneous)
			' The setter only replaces the shared reference and does not dispose the previous
			' form.
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	
	
	'********************************************************************************
	'モジュール名　：  Miscellaneous
	'
	'機能　：  その他設定用
	'
	'履歴　：  2003/11/11  Ver1.0
	'********************************************************************************
	
	'UPGRADE_WARNING: Event frmMiscellaneous.Load may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub frmMiscellaneous_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
	End Sub
	
	'UPGRADE_WARNING: Event frmMiscellaneous.Activated may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
	Private Sub frmMiscellaneous_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		
		'If this event has been canceled, then exit
		If mblnCancelActivate = True Then Exit Sub
		
		' SetCondition runs before focus is chosen, because the focus choice below reads the
		' Enabled state of the squelch combos.
		SetCondition()
		
		' Focus goes to whichever squelch control is enabled; if neither is, focus is left where
		' it was.
		If cboSquelchSetVer.Enabled = True Then
			optSquelchSet(0).Focus()
		ElseIf cboSquelchSetFix.Enabled = True Then 
			cboSquelchSetFix.Focus()
		End If
		
		'Cancel subsequent activate events
		mblnCancelActivate = True
	End Sub

	''' <summary>
	''' Fills every control again from the stored record, so an edit that failed its check or a
	''' duplicate key assignment is dropped and the chosen group's settings are shown. Radio 0
	''' reads the record of the chosen group; the others read the single record. CTCSS mute,
	''' channel name delay, variable squelch and the key assignments always come from
	''' mtypMiscell, where their handlers store them.
	''' </summary>
	Private Sub SetCondition()
		Dim typMiscell As mMISCELL_
		Dim blnInitializing As Boolean
		Dim blnSquelchFix As Boolean
		
		' The change handlers leave at once while mblnInitializing is set, so the reload stores
		' nothing, runs no check and cannot call this routine again. The caller's state is put
		' back at the end.
		blnInitializing = mblnInitializing
		mblnInitializing = True
		
		If CDbl(gstrRadioSelect) = 0 Then
			typMiscell = mtypMiscellRM71BS(mintGroupSelect)
		Else
			typMiscell = mtypMiscell
		End If
		
		cboSquelchSetVer.SelectedIndex = CInt(Val(mtypMiscell.M_SquelchSetVar))
		cboSquelchSetFix.SelectedIndex = CInt(Val(typMiscell.M_SquelchSetFix))
		If CDbl(gstrRadioSelect) = 0 Then
			' Fixed squelch is switched per group. The check box, the hidden option and the
			' toggle flag follow the stored "1"/"0"; the combo is enabled only when it is on and
			' the control string (flag 2) allows it.
			blnSquelchFix = (typMiscell.M_SquelchSelect = "1")
			chkSquelchSetFix.Checked = blnSquelchFix
			optSquelchSet(1).Checked = blnSquelchFix
			mblnSquelchSet = blnSquelchFix
			If blnSquelchFix And CBool(Mid(gstrIniMis(CShort(gstrRadioSelect)), 2, 1)) Then
				cboSquelchSetFix.Enabled = True
				cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			Else
				cboSquelchSetFix.Enabled = False
				cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			End If
		End If
		
		txtTTLTime.Text = typMiscell.M_TtlTime
		txtStartingChannel.Text = typMiscell.M_StartingChannel
		txtAutoTXResetTime.Text = typMiscell.M_AutoTxResetTime
		txtAutoTXResetTimeDig.Text = typMiscell.M_AutoTxResetTimeDig
		txtVOXResetTime.Text = typMiscell.M_VOXResetTime
		If txtVOXResetTime.Text = "" Then
			txtVOXResetTime.Text = "0.0"
		End If
		' Hang time is kept only per group. An empty box fails InputDataCheck, so the other
		' radios show "0.0".
		If CDbl(gstrRadioSelect) = 0 Then
			txtHangTime.Text = VB6.Format(typMiscell.M_HangTime, "#0.0")
		Else
			txtHangTime.Text = "0.0"
		End If
		cboHangTimeMode.SelectedIndex = CInt(Val(typMiscell.M_HangTimeMode))
		' Same rule as txtHangTime_KeyUp: no hang time, no mode.
		If txtHangTime.Text = "0.0" Or txtHangTime.Text = "0" Or txtHangTime.Text = "" Then
			cboHangTimeMode.Enabled = False
			cboHangTimeMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		Else
			cboHangTimeMode.Enabled = True
			cboHangTimeMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		End If
		
		' Lists take the stored index. Where subSetIniData falls back to the first item for an
		' index past the list, the same fallback is used here.
		cboPOWOFFTime.SelectedIndex = CInt(Val(typMiscell.M_PowOffTime))
		If Val(typMiscell.M_TxInhibit) >= 8 Then
			cboTXInhibit.SelectedIndex = 0
		Else
			cboTXInhibit.SelectedIndex = CInt(Val(typMiscell.M_TxInhibit))
		End If
		cboPowerSaveTime.SelectedIndex = CInt(Val(typMiscell.M_PowerSaveTime))
		cboCHNameDelay.SelectedIndex = CInt(Val(mtypMiscell.M_CHNameDelay))
		If Val(mtypMiscell.M_F0KeyAssign) >= 11 Then
			cboKeyAssign(0).SelectedIndex = 0
		Else
			cboKeyAssign(0).SelectedIndex = CInt(Val(mtypMiscell.M_F0KeyAssign))
		End If
		If Val(mtypMiscell.M_F1KeyAssign) >= 11 Then
			cboKeyAssign(1).SelectedIndex = 0
		Else
			cboKeyAssign(1).SelectedIndex = CInt(Val(mtypMiscell.M_F1KeyAssign))
		End If
		If Val(mtypMiscell.M_OptKeyAssign) >= 11 Then
			cboKeyAssign(2).SelectedIndex = 0
		Else
			cboKeyAssign(2).SelectedIndex = CInt(Val(mtypMiscell.M_OptKeyAssign))
		End If
		If Val(typMiscell.M_RepeaterMode) >= 2 Then
			CboRepeaterMode.SelectedIndex = 0
		Else
			CboRepeaterMode.SelectedIndex = CInt(Val(typMiscell.M_RepeaterMode))
		End If
		If Val(typMiscell.M_VotingTone) > CboVotingTone.Items.Count - 1 Then
			CboVotingTone.SelectedIndex = 0
		Else
			CboVotingTone.SelectedIndex = CInt(Val(typMiscell.M_VotingTone))
		End If
		If Val(typMiscell.M_CTCSScutoff) > CboCTCSScutoff.Items.Count - 1 Then
			CboCTCSScutoff.SelectedIndex = 0
		Else
			CboCTCSScutoff.SelectedIndex = CInt(Val(typMiscell.M_CTCSScutoff))
		End If
		If Val(typMiscell.M_CTCSSdeviationWide) > CboCTCSSdeviation(0).Items.Count - 1 Then
			CboCTCSSdeviation(0).SelectedIndex = 0
		Else
			CboCTCSSdeviation(0).SelectedIndex = CInt(Val(typMiscell.M_CTCSSdeviationWide))
		End If
		If Val(typMiscell.M_CTCSSdeviationNarrow) > CboCTCSSdeviation(1).Items.Count - 1 Then
			CboCTCSSdeviation(1).SelectedIndex = 0
		Else
			CboCTCSSdeviation(1).SelectedIndex = CInt(Val(typMiscell.M_CTCSSdeviationNarrow))
		End If
		If Val(typMiscell.M_CTCSSdeviation4KHz) > CboCTCSSdeviation(2).Items.Count - 1 Then
			CboCTCSSdeviation(2).SelectedIndex = 0
		Else
			CboCTCSSdeviation(2).SelectedIndex = CInt(Val(typMiscell.M_CTCSSdeviation4KHz))
		End If
		If Val(typMiscell.M_VotingInterval) > CboVotingInterval.Items.Count - 1 Then
			CboVotingInterval.SelectedIndex = 0
		Else
			CboVotingInterval.SelectedIndex = CInt(Val(typMiscell.M_VotingInterval))
		End If
		If Val(typMiscell.M_TransmissionTime) > CboTransmissionTime.Items.Count - 1 Then
			CboTransmissionTime.SelectedIndex = 0
		Else
			CboTransmissionTime.SelectedIndex = CInt(Val(typMiscell.M_TransmissionTime))
		End If
		
		' Each up-down shows its stored value and is then left with no selection, as after its
		' Leave handler; its Enter handler loads the record again.
		updKeyONBeep.SelectedIndex = CInt(Val(typMiscell.M_KeyOnBeep))
		updPTTONBeep.SelectedIndex = CInt(Val(typMiscell.M_PttOnBeep))
		updPTTOFFBeep.SelectedIndex = CInt(Val(typMiscell.M_PttOffBeep))
		updCTSSMute.SelectedIndex = CInt(Val(mtypMiscell.M_CtcssMute))
		updDecodeoutalways.SelectedIndex = CInt(Val(typMiscell.M_DecOutAlways))
		updTXPowerChange.SelectedIndex = CInt(Val(typMiscell.M_TxPowerChange))
		updPoweronResume.SelectedIndex = CInt(Val(typMiscell.M_PowerOnResume))
		updToneSystemChange.SelectedIndex = CInt(Val(typMiscell.M_ToneSystemChange))
		updInformationDisplay.SelectedIndex = CInt(Val(typMiscell.M_InfomationDisplay))
		updAutoVoiceMute.SelectedIndex = CInt(Val(typMiscell.M_AutoVoiceMute))
		updLowBatteryAlarm.SelectedIndex = CInt(Val(typMiscell.M_LowBatteryAlarm))
		updKeyONBeep.SelectedIndex = -1
		updPTTONBeep.SelectedIndex = -1
		updPTTOFFBeep.SelectedIndex = -1
		updCTSSMute.SelectedIndex = -1
		updDecodeoutalways.SelectedIndex = -1
		updTXPowerChange.SelectedIndex = -1
		updPoweronResume.SelectedIndex = -1
		updToneSystemChange.SelectedIndex = -1
		updInformationDisplay.SelectedIndex = -1
		updAutoVoiceMute.SelectedIndex = -1
		updLowBatteryAlarm.SelectedIndex = -1
		
		' The check state handlers skip the caption while initializing, so it is set here: the
		' 450-452 captions when checked, 440-442 when not.
		If typMiscell.M_PttKey = "1" Then
			chkPTTKey.CheckState = System.Windows.Forms.CheckState.Checked
			chkPTTKey.Text = VB6.LoadResString(450)
		Else
			chkPTTKey.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkPTTKey.Text = VB6.LoadResString(440)
		End If
		If typMiscell.M_CellKey = "1" Then
			chkCallKey.CheckState = System.Windows.Forms.CheckState.Checked
			chkCallKey.Text = VB6.LoadResString(451)
		Else
			chkCallKey.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkCallKey.Text = VB6.LoadResString(441)
		End If
		If typMiscell.M_MuteKey = "1" Then
			chkMuteKey.CheckState = System.Windows.Forms.CheckState.Checked
			chkMuteKey.Text = VB6.LoadResString(452)
		Else
			chkMuteKey.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkMuteKey.Text = VB6.LoadResString(442)
		End If
		
		mblnInitializing = blnInitializing
	End Sub

	''' <summary>
	''' This handler runs for both buttons of the option array, and Index tells them apart.
	''' </summary>
	Private Sub optSquelchSet_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSquelchSet.CheckedChanged
		Dim Index As Short = optSquelchSet.GetIndex(eventSender)
		If eventSender.Checked Then
			' Programmatic checks made while the form is initializing must not flip the combo
			' states.
			If mblnInitializing Then Exit Sub
			' In group mode the Click handler owns this toggle, so this handler acts only for the
			' whole-radio record.
			If CDbl(gstrRadioSelect) = 0 Then Exit Sub
			' Exactly one of the two squelch combos is enabled. &HC0C0C0 greys the disabled one
			' and &HFFFFFF whitens the enabled one.
			If Index = 1 Then
				cboSquelchSetVer.Enabled = False
				cboSquelchSetVer.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				
				' The sender is already checked, so this assignment does not raise CheckedChanged
				' again.
				optSquelchSet(1).Checked = True
				
				cboSquelchSetFix.Enabled = True
				cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			Else
				cboSquelchSetFix.Enabled = False
				cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				
				optSquelchSet(0).Checked = True
				
				cboSquelchSetVer.Enabled = True
				cboSquelchSetVer.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			End If
		End If
	End Sub

	'UPGRADE_WARNING: Event optSquelchSet.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub optSquelchSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSquelchSet.Click
		
		' Only option 1 in group mode has behaviour here; clicks on option 0 or in whole-radio
		' mode do nothing.
		Dim Index As Short = optSquelchSet.GetIndex(sender)
		
		If CDbl(gstrRadioSelect) = 0 Then
			If Index = 1 Then
				' In group mode, clicking option 1 toggles: mblnSquelchSet holds the previous
				' state, so repeated clicks alternate the fixed squelch on and off.
				If mblnSquelchSet = False Then
					'UPGRADE_WARNING: Couldn't resolve default property of object optSquelchSet(1).Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					optSquelchSet(1).Checked = True
					cboSquelchSetFix.Enabled = True
					cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
					' The "1"/"0" flag goes only into the current group's record; this path is
					' reached only when gstrRadioSelect is 0.
					mtypMiscellRM71BS(mintGroupSelect).M_SquelchSelect = "1"
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object optSquelchSet(1).Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					optSquelchSet(1).Checked = False
					cboSquelchSetFix.Enabled = False
					cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
					mtypMiscellRM71BS(mintGroupSelect).M_SquelchSelect = "0"
				End If
				'UPGRADE_WARNING: Couldn't resolve default property of object optSquelchSet(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				mblnSquelchSet = optSquelchSet(1).Checked
			End If
		End If
	End Sub
	
	'UPGRADE_WARNING: Event chkSquelchSetFix.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub chkSquelchSetFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSquelchSetFix.Click
		
		' The fixed squelch check box affects only the per-group record; in whole-radio mode it
		' does nothing.
		If CDbl(gstrRadioSelect) = 0 Then
			' The new state is derived from mblnSquelchSet rather than from the control's own
			' state, so the flag and the stored "1"/"0" always move together.
			If mblnSquelchSet = False Then
				chkSquelchSetFix.Checked = True
				cboSquelchSetFix.Enabled = True
				cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
				mtypMiscellRM71BS(mintGroupSelect).M_SquelchSelect = "1"
			Else
				chkSquelchSetFix.Checked = False
				cboSquelchSetFix.Enabled = False
				cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				mtypMiscellRM71BS(mintGroupSelect).M_SquelchSelect = "0"
			End If
			
			' This keeps the toggle flag in step for the next click.
			mblnSquelchSet = chkSquelchSetFix.Checked
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updKeyONBeep.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updKeyONBeep_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updKeyONBeep.SelectedItemChanged
		' Changes made while the form is filling its controls are ignored, so loading values does
		' not trigger the check or the revert.
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				' The revert below raises SelectedItemChanged again on this same handler. The flag
				' makes that nested call skip the check, so a failing check cannot loop.
				mblnEventSkip = True
				' This restores the last index that passed the check. It relies on the line at the
				' end of this handler always keeping mintKeyONBeepIndex current.
				updKeyONBeep.SelectedIndex = mintKeyONBeepIndex
				mblnEventSkip = False
			End If
		End If
		
		' This runs on every path, including the nested call caused by the revert, so the saved
		' index always matches what the control shows now.
		mintKeyONBeepIndex = updKeyONBeep.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updPTTONBeep.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPTTONBeep_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPTTONBeep.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updPTTONBeep.SelectedIndex = mintPTTONBeepIndex
				mblnEventSkip = False
			End If
		End If
		
		mintPTTONBeepIndex = updPTTONBeep.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updPTTOFFBeep.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPTTOFFBeep_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPTTOFFBeep.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updPTTOFFBeep.SelectedIndex = mintPTTOFFBeepIndex
				mblnEventSkip = False
			End If
		End If
		
		mintPTTOFFBeepIndex = updPTTOFFBeep.SelectedIndex
	End Sub
	
	'UPGRADE_WARNING: Event updCTSSMute.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updCTSSMute_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updCTSSMute.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updCTSSMute.SelectedIndex = mintCTSSMuteIndex
				mblnEventSkip = False
			End If
		End If
		
		mintCTSSMuteIndex = updCTSSMute.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updDecodeoutalways.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updDecodeoutalways_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDecodeoutalways.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updDecodeoutalways.SelectedIndex = mintDecodeoutalwaysIndex
				mblnEventSkip = False
			End If
		End If
		
		mintDecodeoutalwaysIndex = updDecodeoutalways.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updTXPowerChange.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updTXPowerChange_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updTXPowerChange.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updTXPowerChange.SelectedIndex = mintTXPowerChangeIndex
				mblnEventSkip = False
			End If
		End If
		
		mintTXPowerChangeIndex = updTXPowerChange.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updPoweronResume.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPoweronResume_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPoweronResume.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updPoweronResume.SelectedIndex = mintPoweronResumeIndex
				mblnEventSkip = False
			End If
		End If
		
		mintPoweronResumeIndex = updPoweronResume.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updToneSystemChange.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updToneSystemChange_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updToneSystemChange.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updToneSystemChange.SelectedIndex = mintToneSystemChangeIndex
				mblnEventSkip = False
			End If
		End If
		
		mintToneSystemChangeIndex = updToneSystemChange.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updInformationDisplay.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updInformationDisplay_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updInformationDisplay.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updInformationDisplay.SelectedIndex = mintInformationDisplayIndex
				mblnEventSkip = False
			End If
		End If
		
		mintInformationDisplayIndex = updInformationDisplay.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updAutoVoiceMute.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updAutoVoiceMute_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updAutoVoiceMute.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updAutoVoiceMute.SelectedIndex = mintAutoVoiceMuteIndex
				mblnEventSkip = False
			End If
		End If
		
		mintAutoVoiceMuteIndex = updAutoVoiceMute.SelectedIndex
	End Sub

	'UPGRADE_WARNING: Event updLowBatteryAlarm.SelectedItemChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updLowBatteryAlarm_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updLowBatteryAlarm.SelectedItemChanged
		If mblnInitializing Then Exit Sub
		
		'Input data does not match.
		If mblnEventSkip = False Then
			If InputDataCheck = False Then
				Call SetCondition()

				mblnEventSkip = True
				updLowBatteryAlarm.SelectedIndex = mintLowBatteryAlarmIndex
				mblnEventSkip = False
			End If
		End If
		
		mintLowBatteryAlarmIndex = updLowBatteryAlarm.SelectedIndex
	End Sub
	
	'UPGRADE_WARNING: Event updKeyONBeep.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updKeyONBeep_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updKeyONBeep.Enter
		
		' gstrRadioSelect equal to 0 selects the per-group record
		' mtypMiscellRM71BS(mintGroupSelect); any other number selects the whole-radio record.
		' CDbl throws if the text is not numeric.
		If CDbl(gstrRadioSelect) = 0 Then
			' Val turns the stored text into a number, so "2" selects index 2 and non-numeric text
			' gives 0. A value beyond the item count makes the SelectedIndex assignment throw.
			updKeyONBeep.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_KeyOnBeep))
		Else
			updKeyONBeep.SelectedIndex = CInt(Val(mtypMiscell.M_KeyOnBeep))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updKeyONBeep.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updKeyONBeep_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updKeyONBeep.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			' When the check fails, nothing is stored, but the display is still cleared below.
			Call SetCondition()
			
		ElseIf updKeyONBeep.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				' The numeric index is written into the record unchanged, so what is stored is the
				' list position that the Enter handler reads back with Val.
				mtypMiscellRM71BS(mintGroupSelect).M_KeyOnBeep = updKeyONBeep.SelectedIndex
			Else
				mtypMiscell.M_KeyOnBeep = updKeyONBeep.SelectedIndex
			End If
		End If
		
		
		' Leaving always clears the display to index -1, so the control shows nothing while
		' unfocused and the Enter handler reloads it from the stored record. This assignment
		' raises SelectedItemChanged, which runs InputDataCheck again and records -1 as the last
		' index.
		updKeyONBeep.SelectedIndex = -1
	End Sub
	
	
	
	'UPGRADE_WARNING: Event updPTTONBeep.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPTTONBeep_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPTTONBeep.Enter
		
		' The same Enter pattern applies: the stored text is converted with Val, and the control
		' must hold enough items for the stored value.
		If CDbl(gstrRadioSelect) = 0 Then
			updPTTONBeep.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_PttOnBeep))
		Else
			updPTTONBeep.SelectedIndex = CInt(Val(mtypMiscell.M_PttOnBeep))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updPTTONBeep.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPTTONBeep_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPTTONBeep.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updPTTONBeep.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_PttOnBeep = updPTTONBeep.SelectedIndex
			Else
				mtypMiscell.M_PttOnBeep = updPTTONBeep.SelectedIndex
			End If
		End If
		
		
		' The clear always runs, as for the other settings, so the next Enter reloads from the
		' record.
		updPTTONBeep.SelectedIndex = -1
	End Sub
	
	
	'UPGRADE_WARNING: Event updPTTOFFBeep.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPTTOFFBeep_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPTTOFFBeep.Enter
		
		If CDbl(gstrRadioSelect) = 0 Then
			updPTTOFFBeep.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_PttOffBeep))
		Else
			updPTTOFFBeep.SelectedIndex = CInt(Val(mtypMiscell.M_PttOffBeep))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updPTTOFFBeep.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPTTOFFBeep_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPTTOFFBeep.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updPTTOFFBeep.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_PttOffBeep = updPTTOFFBeep.SelectedIndex
			Else
				mtypMiscell.M_PttOffBeep = updPTTOFFBeep.SelectedIndex
			End If
		End If
		
		updPTTOFFBeep.SelectedIndex = -1
	End Sub
	
	'UPGRADE_WARNING: Event updCTSSMute.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updCTSSMute_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updCTSSMute.Enter
		
		' This setting is always read from the whole-radio record, even when gstrRadioSelect is 0;
		' it has no per-group copy.
		updCTSSMute.SelectedIndex = CInt(Val(mtypMiscell.M_CtcssMute))
	End Sub
	
	'UPGRADE_WARNING: Event updCTSSMute.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updCTSSMute_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updCTSSMute.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updCTSSMute.SelectedIndex > -1 Then 
			' This is always written to the whole-radio record, matching the Enter handler.
			mtypMiscell.M_CtcssMute = updCTSSMute.SelectedIndex
		End If
		
		updCTSSMute.SelectedIndex = -1
	End Sub
	
	
	'UPGRADE_WARNING: Event updDecodeoutalways.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updDecodeoutalways_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDecodeoutalways.Enter
		
		If CDbl(gstrRadioSelect) = 0 Then
			updDecodeoutalways.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_DecOutAlways))
		Else
			updDecodeoutalways.SelectedIndex = CInt(Val(mtypMiscell.M_DecOutAlways))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updDecodeoutalways.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updDecodeoutalways_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDecodeoutalways.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updDecodeoutalways.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_DecOutAlways = updDecodeoutalways.SelectedIndex
			Else
				mtypMiscell.M_DecOutAlways = updDecodeoutalways.SelectedIndex
			End If
		End If
		
		updDecodeoutalways.SelectedIndex = -1
	End Sub
	
	'UPGRADE_WARNING: Event updTXPowerChange.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updTXPowerChange_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updTXPowerChange.Enter
		
		If CDbl(gstrRadioSelect) = 0 Then
			updTXPowerChange.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_TxPowerChange))
		Else
			updTXPowerChange.SelectedIndex = CInt(Val(mtypMiscell.M_TxPowerChange))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updTXPowerChange.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updTXPowerChange_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updTXPowerChange.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updTXPowerChange.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_TxPowerChange = updTXPowerChange.SelectedIndex
			Else
				mtypMiscell.M_TxPowerChange = updTXPowerChange.SelectedIndex
			End If
		End If
		
		updTXPowerChange.SelectedIndex = -1
	End Sub
	
	'UPGRADE_WARNING: Event updPoweronResume.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPoweronResume_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPoweronResume.Enter
		
		If CDbl(gstrRadioSelect) = 0 Then
			updPoweronResume.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_PowerOnResume))
		Else
			updPoweronResume.SelectedIndex = CInt(Val(mtypMiscell.M_PowerOnResume))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updPoweronResume.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updPoweronResume_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updPoweronResume.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updPoweronResume.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_PowerOnResume = updPoweronResume.SelectedIndex
			Else
				mtypMiscell.M_PowerOnResume = updPoweronResume.SelectedIndex
			End If
		End If
		
		updPoweronResume.SelectedIndex = -1
	End Sub
	
	'UPGRADE_WARNING: Event updToneSystemChange.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updToneSystemChange_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updToneSystemChange.Enter
		
		If CDbl(gstrRadioSelect) = 0 Then
			updToneSystemChange.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_ToneSystemChange))
		Else
			updToneSystemChange.SelectedIndex = CInt(Val(mtypMiscell.M_ToneSystemChange))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updToneSystemChange.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updToneSystemChange_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updToneSystemChange.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updToneSystemChange.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_ToneSystemChange = updToneSystemChange.SelectedIndex
			Else
				mtypMiscell.M_ToneSystemChange = updToneSystemChange.SelectedIndex
			End If
		End If
		
		updToneSystemChange.SelectedIndex = -1
	End Sub
	
	'UPGRADE_WARNING: Event updInformationDisplay.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updInformationDisplay_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updInformationDisplay.Enter
		
		If CDbl(gstrRadioSelect) = 0 Then
			updInformationDisplay.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_InfomationDisplay))
		Else
			updInformationDisplay.SelectedIndex = CInt(Val(mtypMiscell.M_InfomationDisplay))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updInformationDisplay.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updInformationDisplay_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updInformationDisplay.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updInformationDisplay.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_InfomationDisplay = updInformationDisplay.SelectedIndex
			Else
				mtypMiscell.M_InfomationDisplay = updInformationDisplay.SelectedIndex
			End If
		End If
		
		updInformationDisplay.SelectedIndex = -1
	End Sub
	
	'UPGRADE_WARNING: Event updAutoVoiceMute.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updAutoVoiceMute_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updAutoVoiceMute.Enter
		
		If CDbl(gstrRadioSelect) = 0 Then
			updAutoVoiceMute.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_AutoVoiceMute))
		Else
			updAutoVoiceMute.SelectedIndex = CInt(Val(mtypMiscell.M_AutoVoiceMute))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updAutoVoiceMute.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updAutoVoiceMute_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updAutoVoiceMute.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updAutoVoiceMute.SelectedIndex > -1 Then 
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_AutoVoiceMute = updAutoVoiceMute.SelectedIndex
			Else
				mtypMiscell.M_AutoVoiceMute = updAutoVoiceMute.SelectedIndex
			End If
		End If
		
		updAutoVoiceMute.SelectedIndex = -1
	End Sub
	
	'UPGRADE_WARNING: Event updLowBatteryAlarm.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updLowBatteryAlarm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updLowBatteryAlarm.Enter
		
		If CDbl(gstrRadioSelect) = 0 Then
			updLowBatteryAlarm.SelectedIndex = CInt(Val(mtypMiscellRM71BS(mintGroupSelect).M_LowBatteryAlarm))
		Else
			updLowBatteryAlarm.SelectedIndex = CInt(Val(mtypMiscell.M_LowBatteryAlarm))
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updLowBatteryAlarm.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updLowBatteryAlarm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updLowBatteryAlarm.Leave
		
		'Input data does not match.
		If InputDataCheck = False Then
			Call SetCondition()
			
		ElseIf updLowBatteryAlarm.SelectedIndex > -1 Then 
			
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_LowBatteryAlarm = updLowBatteryAlarm.SelectedIndex
			Else
				mtypMiscell.M_LowBatteryAlarm = updLowBatteryAlarm.SelectedIndex
			End If
		End If
		
		updLowBatteryAlarm.SelectedIndex = -1
	End Sub
	
	''' <summary>
	''' Indices 0, 1 and 2 map to M_F0KeyAssign, M_F1KeyAssign and M_OptKeyAssign. Key assignments
	''' always use the whole-radio record, whatever gstrRadioSelect is.
	''' </summary>
	Private Sub cboKeyAssign_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKeyAssign.SelectedIndexChanged
		Dim Index As Short = cboKeyAssign.GetIndex(eventSender)
		If mblnInitializing Then Exit Sub
		
		'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign().ListIndex. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case Index
			' A nonzero choice for this key must differ from the stored values of the other two
			' keys. Index 0 is exempt, so several keys may hold it at once.
			Case 0
				If InputDataCheck = True Then
					'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If cboKeyAssign(0).SelectedIndex <> "0" Then 
						'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						If cboKeyAssign(0).SelectedIndex <> mtypMiscell.M_F1KeyAssign And cboKeyAssign(0).SelectedIndex <> mtypMiscell.M_OptKeyAssign Then 
							'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
							mtypMiscell.M_F0KeyAssign = cboKeyAssign(0).SelectedIndex
						Else
							' A duplicate is not stored; SetCondition is called and the record
							' keeps its previous value.
							Call SetCondition()
							Exit Select
						End If
					Else
						'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						mtypMiscell.M_F0KeyAssign = cboKeyAssign(0).SelectedIndex
					End If
				Else
					' A failed InputDataCheck also leaves the stored assignment unchanged.
					Call SetCondition()
					Exit Select
				End If
				
			Case 1
				If InputDataCheck = True Then
					'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If cboKeyAssign(1).SelectedIndex <> "0" Then 
						'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						If cboKeyAssign(1).SelectedIndex <> mtypMiscell.M_F0KeyAssign And cboKeyAssign(1).SelectedIndex <> mtypMiscell.M_OptKeyAssign Then 
							'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
							mtypMiscell.M_F1KeyAssign = cboKeyAssign(1).SelectedIndex
						Else
							Call SetCondition()
							Exit Select
						End If
					Else
						'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						mtypMiscell.M_F1KeyAssign = cboKeyAssign(1).SelectedIndex
					End If
				Else
					Call SetCondition()
					Exit Select
				End If
				
			' Same rule as keys 0 and 1, checked against M_F0KeyAssign and M_F1KeyAssign. Because
			' this is the last case, no Exit Select is needed.
			Case 2
				If InputDataCheck = True Then
					'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If cboKeyAssign(2).SelectedIndex <> "0" Then 
						'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						If cboKeyAssign(2).SelectedIndex <> mtypMiscell.M_F0KeyAssign And cboKeyAssign(2).SelectedIndex <> mtypMiscell.M_F1KeyAssign Then 
							'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
							mtypMiscell.M_OptKeyAssign = cboKeyAssign(2).SelectedIndex
						Else
							Call SetCondition()
						End If
					Else
						'UPGRADE_WARNING: Couldn't resolve default property of object cboKeyAssign(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						mtypMiscell.M_OptKeyAssign = cboKeyAssign(2).SelectedIndex
					End If
				Else
					Call SetCondition()
				End If
		End Select
	End Sub
	
	''' <summary>
	''' PTT, call and mute key flags follow the same per-group or whole-radio choice as the beep
	''' settings.
	''' </summary>
	Private Sub chkPTTKey_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPTTKey.CheckStateChanged
		
		' Without this guard, setting the check box during load would write back into the record.
		If mblnInitializing Then Exit Sub
		
		'Modefied 2003/04/24 Ver1.1 From Ver1.0
		If chkPTTKey.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
			' The caption switches between two resource strings to match the state, and the record
			' stores "1" when checked and "0" when unchecked.
			chkPTTKey.Text = VB6.LoadResString(450)
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_PttKey = "1"
			Else
				mtypMiscell.M_PttKey = "1"
			End If
			
		Else
			chkPTTKey.Text = VB6.LoadResString(440)
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_PttKey = "0"
			Else
				mtypMiscell.M_PttKey = "0"
			End If
		End If
		'End of Modefication
		
	End Sub
	
	Private Sub chkCallKey_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCallKey.CheckStateChanged
		
		If mblnInitializing Then Exit Sub
		If chkCallKey.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
			
			'Modefied 2003/04/24 Ver1.1 From Ver1.0
			chkCallKey.Text = VB6.LoadResString(451)
			If CDbl(gstrRadioSelect) = 0 Then
				' The call key state is stored in M_CellKey, using the same "1"/"0" convention as
				' the other key flags.
				mtypMiscellRM71BS(mintGroupSelect).M_CellKey = "1"
			Else
				mtypMiscell.M_CellKey = "1"
			End If
			
		Else
			chkCallKey.Text = VB6.LoadResString(441)
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_CellKey = "0"
			Else
				mtypMiscell.M_CellKey = "0"
			End If
			'End of Modefication
		End If
	End Sub

	Private Sub chkMuteKey_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMuteKey.CheckStateChanged
		
		If mblnInitializing Then Exit Sub
		
		'UPGRADE_WARNING: Couldn't resolve default property of object chkMuteKey.Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If chkMuteKey.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
			'Modefied 2003/04/24 Ver1.1 From Ver1.0
			chkMuteKey.Text = VB6.LoadResString(452)
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_MuteKey = "1"
			Else
				mtypMiscell.M_MuteKey = "1"
			End If
			
		Else
			chkMuteKey.Text = VB6.LoadResString(442)
			If CDbl(gstrRadioSelect) = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_MuteKey = "0"
			Else
				mtypMiscell.M_MuteKey = "0"
			End If
		End If
		'End of Modefication
	End Sub

	Private Sub txtTTLTime_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTTLTime.KeyPress
		' The character code is copied out so the filter can mark a rejected key by setting it to
		' 0.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

		' Keys.Back is 8, so Backspace is compared by its character code and always passes.
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			' InStr returns 0 when the character is not found, so only the digits 0 to 9 pass. For
			' example, "7" is kept while "-" and "." are dropped, so only non-negative whole
			' numbers can be typed.
			If InStr("0123456789", Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If

		' Setting Handled stops the rejected character from reaching the text box.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

End Class
