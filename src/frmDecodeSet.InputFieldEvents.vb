' Event handlers that move values between the decode-setting input controls and the stored
' settings, which are kept as strings. Every handler picks its target the same way. When
' gstrRadioSelect is 0 it uses the mtypDecodeSetRM71BS entry at mintGroupSelect; otherwise it uses
' the single mtypDecodeSet record. Up-down controls load from the record on Enter and write back
' and blank themselves on Leave, text boxes filter keys and store on Leave, and combo boxes store
' on each selection change. Each store first asks InputDataCheck and calls SetCondition instead
' when it returns False, and two handlers also test bytes of gbytMemoryMap and refuse the change
' with a warning.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmDecodeSet
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Val turns the stored string into the index to show, so an empty or non-numeric value selects
	''' item 0. The value is on the control only while it has focus, because Leave clears it again.
	''' </summary>
	Private Sub updGroupMode_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updGroupMode.Enter

		If gstrRadioSelect = 0 Then

			updGroupMode.SelectedIndex = Val(mtypDecodeSetRM71BS(mintGroupSelect).D_GroupMode)

		Else

			updGroupMode.SelectedIndex = Val(mtypDecodeSet.D_GroupMode)

		End If

	End Sub

	''' <summary>
	''' Writes back only when InputDataCheck passes and an item is selected, so an index of -1
	''' leaves the stored string as it was. SelectedIndex is reset to -1 on every path, so the
	''' control shows nothing once focus moves and Enter must reload it.
	''' </summary>
	Private Sub updGroupMode_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updGroupMode.Leave

		If InputDataCheck = False Then
			SetCondition()
		Else

			If updGroupMode.SelectedIndex > -1 Then

				If gstrRadioSelect = 0 Then
					mtypDecodeSetRM71BS(mintGroupSelect).D_GroupMode = CStr(updGroupMode.SelectedIndex)
				Else
					mtypDecodeSet.D_GroupMode = CStr(updGroupMode.SelectedIndex)
				End If
			End If
		End If
		updGroupMode.SelectedIndex = -1

	End Sub

	''' <summary>
	''' Same load as updGroupMode_Enter, for the D_LimitedDecode field.
	''' </summary>
	Private Sub updLimitedDecode_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updLimitedDecode.Enter

		If gstrRadioSelect = 0 Then

			updLimitedDecode.SelectedIndex = Val(mtypDecodeSetRM71BS(mintGroupSelect).D_LimitedDecode)

		Else

			updLimitedDecode.SelectedIndex = Val(mtypDecodeSet.D_LimitedDecode)

		End If

	End Sub

	''' <summary>
	''' Same store-and-blank sequence as updGroupMode_Leave, writing D_LimitedDecode.
	''' </summary>
	Private Sub updLimitedDecode_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updLimitedDecode.Leave

		If InputDataCheck = False Then
			SetCondition()
		Else

			If updLimitedDecode.SelectedIndex > -1 Then

				If gstrRadioSelect = 0 Then
					mtypDecodeSetRM71BS(mintGroupSelect).D_LimitedDecode = CStr(updLimitedDecode.SelectedIndex)
				Else
					mtypDecodeSet.D_LimitedDecode = CStr(updLimitedDecode.SelectedIndex)
				End If
			End If
		End If
		updLimitedDecode.SelectedIndex = -1

	End Sub

	''' <summary>
	''' Same load as updGroupMode_Enter, reading the field spelled D_AniReseive.
	''' </summary>
	Private Sub updAniReceive_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updAniReceive.Enter

		If gstrRadioSelect = 0 Then

			updAniReceive.SelectedIndex = Val(mtypDecodeSetRM71BS(mintGroupSelect).D_AniReseive)

		Else

			updAniReceive.SelectedIndex = Val(mtypDecodeSet.D_AniReseive)

		End If

	End Sub

	''' <summary>
	''' Same store-and-blank sequence as updGroupMode_Leave, writing D_AniReseive.
	''' </summary>
	Private Sub updAniReceive_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updAniReceive.Leave

		If InputDataCheck = False Then
			SetCondition()
		Else

			If updAniReceive.SelectedIndex > -1 Then

				If gstrRadioSelect = 0 Then
					mtypDecodeSetRM71BS(mintGroupSelect).D_AniReseive = CStr(updAniReceive.SelectedIndex)
				Else
					mtypDecodeSet.D_AniReseive = CStr(updAniReceive.SelectedIndex)
				End If
			End If
		End If
		updAniReceive.SelectedIndex = -1

	End Sub

	''' <summary>
	''' Loads D_EmgCallReceive into the control in the same way as the other up-down Enter handlers.
	''' </summary>
	Private Sub updCallReceive_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updCallReceive.Enter

		If gstrRadioSelect = 0 Then

			updCallReceive.SelectedIndex = Val(mtypDecodeSetRM71BS(mintGroupSelect).D_EmgCallReceive)

		Else

			updCallReceive.SelectedIndex = Val(mtypDecodeSet.D_EmgCallReceive)

		End If

	End Sub

	''' <summary>
	''' Same store-and-blank sequence as updGroupMode_Leave, writing D_EmgCallReceive.
	''' </summary>
	Private Sub updCallReceive_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updCallReceive.Leave

		If InputDataCheck = False Then
			SetCondition()
		Else

			If updCallReceive.SelectedIndex > -1 Then

				If gstrRadioSelect = 0 Then
					mtypDecodeSetRM71BS(mintGroupSelect).D_EmgCallReceive = CStr(updCallReceive.SelectedIndex)
				Else
					mtypDecodeSet.D_EmgCallReceive = CStr(updCallReceive.SelectedIndex)
				End If
			End If
		End If
		updCallReceive.SelectedIndex = -1

	End Sub

	''' <summary>
	''' Setting SelectionStart to MaxLength puts the caret after the last character, because no text
	''' can be longer than MaxLength. MouseUp repeats this, so a click cannot leave the caret
	''' mid-text.
	''' </summary>
	Private Sub txtDecodeNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDecodeNo.Enter

		txtDecodeNo.SelectionStart = txtDecodeNo.MaxLength

	End Sub

	''' <summary>
	''' Lets through backspace (code 8) and characters found in mstrValidData. Any other key, for
	''' example a letter missing from that string, makes InStr return 0, becomes 0 and is marked
	''' Handled, so the box never receives it.
	''' </summary>
	Private Sub txtDecodeNo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDecodeNo.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

		If KeyAscii <> 8 Then
			If InStr(Me.mstrValidData, Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If

		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If

	End Sub

	''' <summary>
	''' On a passing check the text is stored and txtEndForcus is emptied. On a failing check
	''' SetCondition runs, focus is pulled back to this box and txtEndForcus is set to "1", so the
	''' marker stays "1" while this box's value is being rejected.
	''' </summary>
	Private Sub txtDecodeNo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDecodeNo.Leave

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeNo = txtDecodeNo.Text
			Else
				mtypDecodeSet.D_DecodeNo = txtDecodeNo.Text
			End If
			txtEndForcus.Text = ""
		Else
			SetCondition()

			txtDecodeNo.Focus()
			txtEndForcus.Text = "1"
		End If

	End Sub

	Private Sub txtDecodeNo_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtDecodeNo.MouseUp

		txtDecodeNo.SelectionStart = txtDecodeNo.MaxLength

	End Sub

	''' <summary>
	''' Caret-to-end behaviour identical to txtDecodeNo_Enter.
	''' </summary>
	Private Sub txtAnswerNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAnswerNo.Enter

		txtAnswerNo.SelectionStart = txtAnswerNo.MaxLength

	End Sub

	''' <summary>
	''' Same key filter as txtDecodeNo_KeyPress, using mstrValidData.
	''' </summary>
	Private Sub txtAnswerNo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAnswerNo.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

		If KeyAscii <> 8 Then
			If InStr(Me.mstrValidData, Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If

		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If

	End Sub

	''' <summary>
	''' Same store-or-refocus sequence as txtDecodeNo_Leave, writing D_AnswerNo.
	''' </summary>
	Private Sub txtAnswerNo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAnswerNo.Leave

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_AnswerNo = txtAnswerNo.Text
			Else
				mtypDecodeSet.D_AnswerNo = txtAnswerNo.Text
			End If
			txtEndForcus.Text = ""
		Else
			SetCondition()

			txtAnswerNo.Focus()
			txtEndForcus.Text = "1"

		End If

	End Sub

	Private Sub txtAnswerNo_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtAnswerNo.MouseUp

		txtAnswerNo.SelectionStart = txtAnswerNo.MaxLength

	End Sub

	''' <summary>
	''' Unlike the other filters here, the allowed set is the ten digits plus backspace rather than
	''' mstrValidData, so "5" passes while "-" or "." is dropped.
	''' </summary>
	Private Sub txtAutoResetTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAutoResetTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

		If KeyAscii <> 8 Then
			If InStr("0123456789", Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If

		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If

	End Sub

	''' <summary>
	''' Same store-or-refocus sequence as txtDecodeNo_Leave, writing D_AutoResetTime. This box has
	''' no Enter or MouseUp caret handling.
	''' </summary>
	Private Sub txtAutoResetTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAutoResetTime.Leave

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_AutoResetTime = txtAutoResetTime.Text
			Else
				mtypDecodeSet.D_AutoResetTime = txtAutoResetTime.Text
			End If
			txtEndForcus.Text = ""
		Else
			SetCondition()

			txtAutoResetTime.Focus()
			txtEndForcus.Text = "1"

		End If

	End Sub

	Private Sub txtFixDsplayDigit_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFixDsplayDigit.Enter

		txtFixDsplayDigit.SelectionStart = txtFixDsplayDigit.MaxLength

	End Sub

	''' <summary>
	''' Same key filter as txtDecodeNo_KeyPress, using mstrValidData.
	''' </summary>
	Private Sub txtFixDsplayDigit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFixDsplayDigit.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

		If KeyAscii <> 8 Then
			If InStr(Me.mstrValidData, Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If

		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If

	End Sub

	''' <summary>
	''' Undoes an edit right after the key that made it when the relevant setting byte does not
	''' allow one. This runs on every key release, so the text never keeps a disallowed change long
	''' enough for Leave to store it.
	''' </summary>
	Private Sub txtFixDsplayDigit_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtFixDsplayDigit.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim KeyData As Short = eventArgs.KeyData \ &H10000
		Dim Address As Short
		Dim ErrMsg As String
		Dim ErrWav As String

		' Nothing is checked while mblnActionFlg is set.
		If mblnActionFlg Then Exit Sub

		' In per-group mode the byte sits mGROUP_DATA bytes further on for each group: group 0
		' reads 568 and group 1 reads 568 + mGROUP_DATA. Otherwise the fixed offset 953 is used.
		If gstrRadioSelect = 0 Then
			Address = 568 + (mGROUP_DATA * mintGroupSelect)
		Else
			Address = 953
		End If

		' And binds tighter than Or, so the bracketed part compares the text with the stored value
		' of whichever record is active. The edit is refused only when the low three bits of the
		' byte are 0 and the text differs. For example, &H08 gives 8 And 7 = 0 and refuses any
		' change, while &H0A gives 2 and lets it stand.
		If ((gbytMemoryMap(Address) And 7) < 1) And _
		   ((gstrRadioSelect = 0) And (txtFixDsplayDigit.Text <> mtypDecodeSetRM71BS(mintGroupSelect).D_FixDisplayDijit) Or _
		    (gstrRadioSelect <> 0) And (txtFixDsplayDigit.Text <> mtypDecodeSet.D_FixDisplayDijit)) Then

			' The attention sound plays only when gintSoundOnOff is non-zero. The message joins
			' resource strings 10041 and 10042 with a carriage return, and style 48 shows the
			' exclamation icon.
			If gintSoundOnOff Then
				ErrWav = gstrMediaPath & gstrAttention
				glngPlaySoundA = sndPlaySound(ErrWav, 2)
			End If
			ErrMsg = LoadResString(10041) & Chr(13) & LoadResString(10042)
			gintResult = MsgBox(ErrMsg, 48, "cboDisplayDigit_Change")

			' Restoring the stored value discards the edit, and mintSelStart is zeroed along with
			' it.
			If gstrRadioSelect = 0 Then
				txtFixDsplayDigit.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_FixDisplayDijit
			Else
				txtFixDsplayDigit.Text = mtypDecodeSet.D_FixDisplayDijit
			End If

			mintSelStart = 0
		End If
	End Sub

	''' <summary>
	''' Same store-or-refocus sequence as txtDecodeNo_Leave, writing D_FixDisplayDijit.
	''' </summary>
	Private Sub txtFixDsplayDigit_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFixDsplayDigit.Leave

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_FixDisplayDijit = txtFixDsplayDigit.Text
			Else
				mtypDecodeSet.D_FixDisplayDijit = txtFixDsplayDigit.Text
			End If
			txtEndForcus.Text = ""
		Else
			SetCondition()

			txtFixDsplayDigit.Focus()
			txtEndForcus.Text = "1"

		End If

	End Sub

	Private Sub txtFixDsplayDigit_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtFixDsplayDigit.MouseUp

		txtFixDsplayDigit.SelectionStart = txtFixDsplayDigit.MaxLength

	End Sub

	''' <summary>
	''' Caret-to-end behaviour identical to txtDecodeNo_Enter, repeated on MouseUp below.
	''' </summary>
	Private Sub txtKillNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKillNo.Enter

		txtKillNo.SelectionStart = txtKillNo.MaxLength

	End Sub

	Private Sub txtKillNo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtKillNo.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

		If KeyAscii <> 8 Then
			If InStr(Me.mstrValidData, Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If

		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If

	End Sub

	''' <summary>
	''' Same store-or-refocus sequence as txtDecodeNo_Leave, writing D_KillNo.
	''' </summary>
	Private Sub txtKillNo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKillNo.Leave

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_KillNo = txtKillNo.Text
			Else
				mtypDecodeSet.D_KillNo = txtKillNo.Text
			End If
			txtEndForcus.Text = ""
		Else
			SetCondition()

			txtKillNo.Focus()
			txtEndForcus.Text = "1"

		End If

	End Sub

	Private Sub txtKillNo_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtKillNo.MouseUp

		txtKillNo.SelectionStart = txtKillNo.MaxLength

	End Sub

	''' <summary>
	''' Combo changes are stored as the text of the selected index. Changes made while
	''' mblnInitializing is set never reach the record.
	''' </summary>
	Private Sub cboAniDisplayDigit_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAniDisplayDigit.SelectedIndexChanged

		If mblnInitializing Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_AniDisplayDijit = CStr(cboAniDisplayDigit.SelectedIndex)
			Else
				mtypDecodeSet.D_AniDisplayDijit = CStr(cboAniDisplayDigit.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' Like cboDisplayDigit, cboGroupDigit and cboMonitorOutMode, this handler also ignores changes
	''' while mblnActionFlg is set. The other combo handlers here still react while that flag is
	''' set.
	''' </summary>
	Private Sub cboAnswerTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAnswerTime.SelectedIndexChanged

		If mblnInitializing Then Exit Sub
		If mblnActionFlg Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_AnswerTime = CStr(cboAnswerTime.SelectedIndex)
			Else
				mtypDecodeSet.D_AnswerTime = CStr(cboAnswerTime.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' Stores D_AutoResetMode with the same guard and check as cboAniDisplayDigit.
	''' </summary>
	Private Sub cboAutoResetMode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAutoResetMode.SelectedIndexChanged

		If mblnInitializing Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_AutoResetMode = CStr(cboAutoResetMode.SelectedIndex)
			Else
				mtypDecodeSet.D_AutoResetMode = CStr(cboAutoResetMode.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' Before storing, checks that the memory map permits a display-digit change for the active
	''' decode menu. Menus 0 to 2 use one test and message pair (10041/10042), menus 3 and 4 use
	''' another (10059/10060), and any other menu value skips both tests. On a failed test the
	''' handler warns, calls SetCondition and returns without storing.
	''' </summary>
	Private Sub cboDisplayDigit_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisplayDigit.SelectedIndexChanged
		Dim ErrMsg, ErrWav As String

		If mblnInitializing Then Exit Sub
		If mblnActionFlg Then Exit Sub

		' With And evaluated before Or, this reads as (per-group mode and that group's menu is 0,
		' 1 or 2) or (single mode and the single record's menu is 0, 1 or 2).
		If (gstrRadioSelect = 0) And _
		   ((mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu = 0) Or _
		    (mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu = 1) Or _
		    (mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu = 2)) Or _
		   (gstrRadioSelect <> 0) And _
		   ((mtypDecodeSet.D_DecodeMenu = 0) Or _
		    (mtypDecodeSet.D_DecodeMenu = 1) Or _
		    (mtypDecodeSet.D_DecodeMenu = 2)) Then

			If gstrRadioSelect = 0 Then
				' Per-group test: the low nibble of the byte at 560 + mGROUP_DATA *
				' mintGroupSelect must be 1 or 3, and the low three bits of the byte at 568 plus
				' the same offset must be non-zero. For example, bytes &H13 and &H01 give 3 and 1
				' and the change is kept, while &H12 gives 2 and the change is refused.
				If ((((gbytMemoryMap(560 + (mGROUP_DATA * mintGroupSelect)) And &HF) = 1) Or ((gbytMemoryMap(560 + (mGROUP_DATA * mintGroupSelect)) And &HF) = 3)) And ((gbytMemoryMap(568 + (mGROUP_DATA * mintGroupSelect)) And 7) > 0)) = False Then
					If gintSoundOnOff Then
						ErrWav = gstrMediaPath & gstrAttention
						glngPlaySoundA = sndPlaySound(ErrWav, 2)
					End If
					ErrMsg = LoadResString(10041) & Chr(13) & LoadResString(10042)
					gintResult = MsgBox(ErrMsg, 48, "cboDisplayDigit_Change")

					SetCondition()
					Exit Sub
				End If
			ElseIf ((((gbytMemoryMap(810) And 7) = 0) Or ((gbytMemoryMap(810) And 7) = 1) Or ((gbytMemoryMap(810) And 7) = 3) Or ((gbytMemoryMap(810) And 7) = 4) Or ((gbytMemoryMap(810) And 7) = 5)) And ((gbytMemoryMap(953) And 7) > 0)) = False Then
				' Reached when the single-record test fails. That test needs the low three bits of
				' byte 810 to be 0, 1, 3, 4 or 5 and the low three bits of byte 953 to be
				' non-zero, so 810 values ending in 2 or 6 always fail here.
				If gintSoundOnOff Then
					ErrWav = gstrMediaPath & gstrAttention
					glngPlaySoundA = sndPlaySound(ErrWav, 2)
				End If
				ErrMsg = LoadResString(10041) & Chr(13) & LoadResString(10042)
				gintResult = MsgBox(ErrMsg, 48, "cboDisplayDigit_Change")

				SetCondition()
				Exit Sub
			End If
		ElseIf (gstrRadioSelect = 0) And _
		   ((mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu = 3) Or _
		    (mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu = 4)) Or _
		   (gstrRadioSelect <> 0) And _
		   ((mtypDecodeSet.D_DecodeMenu = 3) Or _
		    (mtypDecodeSet.D_DecodeMenu = 4)) Then

			If gstrRadioSelect = 0 Then
				' Per-group test for menus 3 and 4: the low nibble at 560 plus the group offset
				' must be 2 or 4, and bit &H8 of the byte at 516 plus the offset must be set. For
				' example, &H04 with &H0C passes, while &H04 with &H04 fails for lack of the &H8
				' bit.
				If ((((gbytMemoryMap(560 + (mGROUP_DATA * mintGroupSelect)) And &HF) = 2) Or ((gbytMemoryMap(560 + (mGROUP_DATA * mintGroupSelect)) And &HF) = 4)) And ((gbytMemoryMap(516 + (mGROUP_DATA * mintGroupSelect)) And &H8) = &H8)) = False Then
					If gintSoundOnOff Then
						ErrWav = gstrMediaPath & gstrAttention
						glngPlaySoundA = sndPlaySound(ErrWav, 2)
					End If
					ErrMsg = LoadResString(10059) & Chr(13) & LoadResString(10060)
					gintResult = MsgBox(ErrMsg, 48, "cboDisplayDigit_Change")

					SetCondition()
					Exit Sub
				End If
			ElseIf ((((gbytMemoryMap(810) And 7) = 2) Or ((gbytMemoryMap(810) And 7) = 6)) And ((gbytMemoryMap(954) And &H40) = &H40)) = False Then
				' Reached when the single-record test fails. That test needs the low three bits of
				' byte 810 to be 2 or 6 and bit &H40 of byte 954 to be set, so 810 values whose
				' low bits are 2 or 6 fail only when that bit is clear.
				If gintSoundOnOff Then
					ErrWav = gstrMediaPath & gstrAttention
					glngPlaySoundA = sndPlaySound(ErrWav, 2)
				End If
				ErrMsg = LoadResString(10059) & Chr(13) & LoadResString(10060)
				gintResult = MsgBox(ErrMsg, 48, "cboDisplayDigit_Change")

				SetCondition()
				Exit Sub
			End If
		End If

		' Reached only after the memory-map test passed or was skipped. InputDataCheck still
		' decides between storing the index and calling SetCondition.
		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_DisplayDijit = CStr(cboDisplayDigit.SelectedIndex)
			Else
				mtypDecodeSet.D_DisplayDijit = CStr(cboDisplayDigit.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' Stores D_DisplayNo with the same guard and check as cboAniDisplayDigit.
	''' </summary>
	Private Sub cboDisplayNo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisplayNo.SelectedIndexChanged

		If mblnInitializing Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_DisplayNo = CStr(cboDisplayNo.SelectedIndex)
			Else
				mtypDecodeSet.D_DisplayNo = CStr(cboDisplayNo.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' Stores D_EmgReceiveDijit with the same guard and check as cboAniDisplayDigit.
	''' </summary>
	Private Sub cboEmgReceiveDigit_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEmgReceiveDigit.SelectedIndexChanged

		If mblnInitializing Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_EmgReceiveDijit = CStr(cboEmgReceiveDigit.SelectedIndex)
			Else
				mtypDecodeSet.D_EmgReceiveDijit = CStr(cboEmgReceiveDigit.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' Stores D_GroupDijit, and also skips while mblnActionFlg is set.
	''' </summary>
	Private Sub cboGroupDigit_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboGroupDigit.SelectedIndexChanged

		If mblnInitializing Then Exit Sub
		If mblnActionFlg Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_GroupDijit = CStr(cboGroupDigit.SelectedIndex)
			Else
				mtypDecodeSet.D_GroupDijit = CStr(cboGroupDigit.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' One combo feeds two fields chosen by the decode menu: menu 0 writes D_5TonGroupNo, and menus
	''' 3 or 4 write D_DtmfGroupNo. Any other menu writes nothing, and SetCondition is not called in
	''' that case either.
	''' </summary>
	Private Sub cboGroupNo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboGroupNo.SelectedIndexChanged

		If mblnInitializing Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				Select Case mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu
					Case 0
						mtypDecodeSetRM71BS(mintGroupSelect).D_5TonGroupNo = CStr(cboGroupNo.SelectedIndex)
					Case 3, 4
						mtypDecodeSetRM71BS(mintGroupSelect).D_DtmfGroupNo = CStr(cboGroupNo.SelectedIndex)
				End Select
			Else
				Select Case mtypDecodeSet.D_DecodeMenu
					Case 0
						mtypDecodeSet.D_5TonGroupNo = CStr(cboGroupNo.SelectedIndex)
					Case 3, 4
						mtypDecodeSet.D_DtmfGroupNo = CStr(cboGroupNo.SelectedIndex)
				End Select
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' Stores D_MonitorOutMode, skipping while either mblnInitializing or mblnActionFlg is set.
	''' </summary>
	Private Sub cboMonitorOutMode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMonitorOutMode.SelectedIndexChanged

		If mblnInitializing Then Exit Sub
		If mblnActionFlg Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_MonitorOutMode = CStr(cboMonitorOutMode.SelectedIndex)
			Else
				mtypDecodeSet.D_MonitorOutMode = CStr(cboMonitorOutMode.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub

	''' <summary>
	''' Stores D_ResetNo with the same guard and check as cboAniDisplayDigit.
	''' </summary>
	Private Sub cboResetNo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboResetNo.SelectedIndexChanged

		If mblnInitializing Then Exit Sub

		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_ResetNo = CStr(cboResetNo.SelectedIndex)
			Else
				mtypDecodeSet.D_ResetNo = CStr(cboResetNo.SelectedIndex)
			End If
		Else
			SetCondition()
		End If

	End Sub
End Class
