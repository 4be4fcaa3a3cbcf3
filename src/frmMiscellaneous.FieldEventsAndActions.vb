' Event handlers that copy edited values from the form's text boxes and combo boxes into in-memory
' setting records, then write the memory map when the form closes. Most Leave and selection
' handlers call InputDataCheck first. On success the value goes into element mintGroupSelect of
' mtypMiscellRM71BS when gstrRadioSelect is 0, or into mtypMiscell otherwise; a few fields go to
' only one of the two. On failure SetCondition runs and text boxes pull focus back. txtEndForcus
' carries a flag from the Leave handlers to its own Enter handler, which saves and closes, and
' cboGroup re-points mintGroupSelect so later edits land in another group's record.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMiscellaneous
	Inherits System.Windows.Forms.Form
	
	
	'*** Dismiss TTL Time Setting combo box property change ***
	Private Sub txtTTLTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTTLTime.Leave
		
		' The TTL text is stored as typed, with no conversion. On failure SetCondition runs and
		' focus is pulled back into the box. Unlike the other Leave handlers, this one leaves
		' txtEndForcus untouched.
		If InputDataCheck() Then
			' A gstrRadioSelect of 0 selects the per-group array at index mintGroupSelect; any
			' other value selects the single mtypMiscell record.
			If gstrRadioSelect = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_TtlTime = txtTTLTime.Text
			Else
				mtypMiscell.M_TtlTime = txtTTLTime.Text
			End If
		Else
			SetCondition()
			txtTTLTime.Focus()
		End If
	End Sub

    ''' <summary>
    ''' Digits-only filter. Code 8 (Backspace) passes; any other character that InStr cannot find in
    ''' the digit list is marked Handled and never reaches the box. Example: "5" is found at
    ''' position 6 and kept, while "." returns 0 and is dropped, so the channel stays a whole
    ''' number.
    ''' </summary>
    Private Sub txtStartingChannel_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStartingChannel.KeyPress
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

	'*** Dismiss Starting channel property change ***
	Private Sub txtStartingChannel_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStartingChannel.Leave
		
		If InputDataCheck() Then
			If gstrRadioSelect = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_StartingChannel = txtStartingChannel.Text
			Else
				mtypMiscell.M_StartingChannel = txtStartingChannel.Text
			End If
			' An empty flag tells txtEndForcus_Enter that the last field passed the check, so
			' reaching it may save and close.
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtStartingChannel.Focus()
			' The flag "1" makes the next txtEndForcus_Enter only clear the flag instead of
			' closing, because focus is being sent back here after a failed check.
			txtEndForcus.Text = "1"
		End If
	End Sub
	
	''' <summary>
	''' Same filter as the starting channel, but "." is also admitted so decimal times such as "2.5"
	''' can be typed; nothing limits how many dots are entered.
	''' </summary>
	Private Sub txtAutoTXResetTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAutoTXResetTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii <> 8 Then
			If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	'*** Dismiss Auto Tx Reset Time combo box property change ***
	Private Sub txtAutoTXResetTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAutoTXResetTime.Leave
		
		If InputDataCheck() Then
			If gstrRadioSelect = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_AutoTxResetTime = txtAutoTXResetTime.Text
			Else
				mtypMiscell.M_AutoTxResetTime = txtAutoTXResetTime.Text
			End If
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtAutoTXResetTime.Focus()
			txtEndForcus.Text = "1"
		End If
	End Sub

    ''' <summary>
    ''' Stores the digital auto TX reset time by the same rules and flag handling as
    ''' txtAutoTXResetTime_Leave.
    ''' </summary>
    Private Sub txtAutoTXResetTimeDig_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAutoTXResetTimeDig.Leave

        If InputDataCheck() Then
            If gstrRadioSelect = 0 Then
                mtypMiscellRM71BS(mintGroupSelect).M_AutoTxResetTimeDig = txtAutoTXResetTimeDig.Text
            Else
                mtypMiscell.M_AutoTxResetTimeDig = txtAutoTXResetTimeDig.Text
            End If
            txtEndForcus.Text = ""
        Else
            SetCondition()
            txtAutoTXResetTimeDig.Focus()
            txtEndForcus.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-dot filter as txtAutoTXResetTime_KeyPress.
    ''' </summary>
    Private Sub txtAutoTXResetTimeDig_KeyPress(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAutoTXResetTimeDig.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 8 Then
            If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtHangTime_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHangTime.Leave

        ' Hang time is stored only in the per-group records; when gstrRadioSelect is not 0, a
        ' value that passes the check is kept nowhere.
        If InputDataCheck() Then

            If gstrRadioSelect = 0 Then
                mtypMiscellRM71BS(mintGroupSelect).M_HangTime = txtHangTime.Text
            End If

        Else
            SetCondition()
            txtHangTime.Focus()

        End If
    End Sub

    Private Sub txtHangTime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHangTime.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii <> 8 Then
            If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If

        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs after every key release, so the mode combo follows the text live. "0", "0.0" or an
    ''' empty box disable it and grey it (&amp;HC0C0C0 as an OLE colour); anything else, including
    ''' "0.00", enables it with a white background.
    ''' </summary>
    Private Sub txtHangTime_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHangTime.KeyUp

        If txtHangTime.Text = "0.0" Or txtHangTime.Text = "0" Or txtHangTime.Text = "" Then
            cboHangTimeMode.Enabled = False
            cboHangTimeMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        Else
            cboHangTimeMode.Enabled = True
            cboHangTimeMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        End If

    End Sub

    Private Sub cboHangTimeMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHangTimeMode.SelectedIndexChanged

        ' Skips storage while mblnInitializing is set, so selections made while the form is being
        ' filled do not write back into the records.
        If mblnInitializing Then
            Exit Sub
        End If

        If InputDataCheck() Then
            If gstrRadioSelect = 0 Then
                ' Here SelectedIndex is stored as a number rather than through CStr, and only the
                ' group record receives it.
                mtypMiscellRM71BS(mintGroupSelect).M_HangTimeMode = cboHangTimeMode.SelectedIndex
            End If
        Else
            SetCondition()
        End If

    End Sub

    ''' <summary>
    ''' Same digit-and-dot filter as the other time fields.
    ''' </summary>
    Private Sub txtVOXResetTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtVOXResetTime.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 8 Then
            If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    '*** Dismiss VOX Reset Time combo box property change ***
    Private Sub txtVOXResetTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtVOXResetTime.Leave

        If txtVOXResetTime.Text = "" Then
            txtVOXResetTime.Text = "0.0"
        End If

        If InputDataCheck() Then

            If gstrRadioSelect = 0 Then
                mtypMiscellRM71BS(mintGroupSelect).M_VOXResetTime = txtVOXResetTime.Text
            Else
                mtypMiscell.M_VOXResetTime = txtVOXResetTime.Text
            End If
            txtEndForcus.Text = ""

        Else
            SetCondition()
            txtVOXResetTime.Focus()
            txtEndForcus.Text = "1"

        End If
        ' A blank entry is refilled with "0.0" before the store step above, so the stored value
        ' matches the box.
        If txtVOXResetTime.Text = "" Then
            ' This second blank check runs after the validation branch, so the box is refilled if
            ' it is empty at this point, including after SetCondition ran on a failed check.
            txtVOXResetTime.Text = "0.0"
        End If
    End Sub
	
	'txtInhibitTime No.1
	Private Sub cboCHNameDelay_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCHNameDelay.SelectedIndexChanged
		
		If mblnInitializing Then
			Exit Sub
		End If
		
		If InputDataCheck() Then
            ' The channel-name delay always goes to mtypMiscell, whatever gstrRadioSelect holds.
            ' The index is assigned without CStr, so Option Strict Off performs the conversion.
            mtypMiscell.M_CHNameDelay = cboCHNameDelay.SelectedIndex
		Else
			SetCondition()
		End If
	End Sub
	
	'*** Dismiss Time-Out Timer Time combo box property change ***
	Private Sub cboPowerSaveTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPowerSaveTime.SelectedIndexChanged
		
		If mblnInitializing Then
			Exit Sub
		End If
		
		If InputDataCheck() Then
			
			If gstrRadioSelect = 0 Then
				' The selected index is stored as a string, not the text shown. For example, the
				' third entry stores "2"; with no selection SelectedIndex is -1 and "-1" is
				' stored.
				mtypMiscellRM71BS(mintGroupSelect).M_PowerSaveTime = CStr(cboPowerSaveTime.SelectedIndex)
			Else
				mtypMiscell.M_PowerSaveTime = CStr(cboPowerSaveTime.SelectedIndex)
			End If
		Else
			SetCondition()
		End If
	End Sub
	
	Private Sub cboPOWOFFTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPOWOFFTime.SelectedIndexChanged
		
		If mblnInitializing Then Exit Sub
		
		If InputDataCheck() Then
			
			If gstrRadioSelect = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_PowOffTime = CStr(cboPOWOFFTime.SelectedIndex)
			Else
				mtypMiscell.M_PowOffTime = CStr(cboPOWOFFTime.SelectedIndex)
			End If
		Else
			SetCondition()
		End If
	End Sub
	
	'*** Dismiss Squelch Set Fix combo box property change ***
	Private Sub cboSquelchSetFix_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSquelchSetFix.SelectedIndexChanged
		
		If mblnInitializing Then
			Exit Sub
		End If
		
		If InputDataCheck() Then
			
			If gstrRadioSelect = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_SquelchSetFix = CStr(cboSquelchSetFix.SelectedIndex)
			Else
				mtypMiscell.M_SquelchSetFix = CStr(cboSquelchSetFix.SelectedIndex)
			End If
			
		Else
			SetCondition()
		End If
	End Sub
    '*** Dismiss Squelch Set variable combo box property change ***
    Private Sub cboSquelchSetVer_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSquelchSetVer.SelectedIndexChanged

        If mblnInitializing Then Exit Sub

        If InputDataCheck() Then
            ' Like the channel-name delay, the variable squelch setting exists only in
            ' mtypMiscell.
            mtypMiscell.M_SquelchSetVar = CStr(cboSquelchSetVer.SelectedIndex)
        Else
            SetCondition()
        End If
    End Sub
	
	'TX_Inhibit No.1
	Private Sub cboTXInhibit_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboTXInhibit.SelectedIndexChanged
		
		If mblnInitializing Then
			Exit Sub
		End If
		
		If InputDataCheck() Then
			
			If gstrRadioSelect = 0 Then
				mtypMiscellRM71BS(mintGroupSelect).M_TxInhibit = CStr(cboTXInhibit.SelectedIndex)
			Else
				mtypMiscell.M_TxInhibit = CStr(cboTXInhibit.SelectedIndex)
			End If
			
		Else
			SetCondition()
		End If
	End Sub
	
	'*** Dismiss Repeater mode combo box property change ***
	Private Sub cboRepeaterMode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboRepeaterMode.SelectedIndexChanged
		
		If mblnInitializing Then Exit Sub
		
		If InputDataCheck() Then
			
			If gstrRadioSelect = 0 Then
                mtypMiscellRM71BS(mintGroupSelect).M_RepeaterMode = CStr(CboRepeaterMode.SelectedIndex)
			Else
                mtypMiscell.M_RepeaterMode = CStr(CboRepeaterMode.SelectedIndex)
			End If
			
		Else
			SetCondition()
		End If
	End Sub
	
	'*** Dismiss Voting tone combo box property change ***
    Private Sub cboVotingTone_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboVotingTone.SelectedIndexChanged

        If mblnInitializing Then Exit Sub

        If InputDataCheck() Then

            If gstrRadioSelect = 0 Then
                mtypMiscellRM71BS(mintGroupSelect).M_VotingTone = CStr(CboVotingTone.SelectedIndex)
            Else
                mtypMiscell.M_VotingTone = CStr(CboVotingTone.SelectedIndex)
            End If

        Else
            SetCondition()
        End If
    End Sub

    '*** Dismiss CTCSS_Cutoff combo box property change ***
    Private Sub cboCTCSScutoff_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboCTCSScutoff.SelectedIndexChanged

        If mblnInitializing Then Exit Sub

        If InputDataCheck() Then

            If gstrRadioSelect = 0 Then
                mtypMiscellRM71BS(mintGroupSelect).M_CTCSScutoff = CStr(CboCTCSScutoff.SelectedIndex)
            Else
                mtypMiscell.M_CTCSScutoff = CStr(CboCTCSScutoff.SelectedIndex)
            End If

        Else
            SetCondition()

        End If
    End Sub
	
	
	Private Sub cboCTCSSdeviation_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboCTCSSdeviation.SelectedIndexChanged
		' GetIndex maps the sender to its position in the CboCTCSSdeviation control array. Cases
		' 0, 1 and 2 write the wide, narrow and 4KHz fields, and any other index falls through the
		' Select and does nothing.
		Dim Index As Short = CboCTCSSdeviation.GetIndex(eventSender)
		
		If mblnInitializing Then Exit Sub
		
		Select Case Index
			
			Case 0
				If InputDataCheck() Then
					' Deviation always goes to all ten group entries (0 to 9), whatever group is
					' shown, and to the single record, which the other radios save. The group
					' array must have at least ten elements.
					For intLoopCount As Integer = 0 To 9
                        mtypMiscellRM71BS(intLoopCount).M_CTCSSdeviationWide = CStr(CboCTCSSdeviation(0).SelectedIndex)
                    Next intLoopCount
                    mtypMiscell.M_CTCSSdeviationWide = CStr(CboCTCSSdeviation(0).SelectedIndex)
                Else
                    SetCondition()
                End If
                
            ' Narrow deviation follows the same all-groups rule as case 0.
            Case 1
                If InputDataCheck() Then
                    For intLoopCount As Integer = 0 To 9
                        mtypMiscellRM71BS(intLoopCount).M_CTCSSdeviationNarrow = CStr(CboCTCSSdeviation(1).SelectedIndex)
                    Next intLoopCount
                    mtypMiscell.M_CTCSSdeviationNarrow = CStr(CboCTCSSdeviation(1).SelectedIndex)
                Else
                    SetCondition()
                End If

            ' The 4KHz deviation is likewise written to all ten group entries and to mtypMiscell.
            Case 2
                If InputDataCheck() Then
                    For intLoopCount As Integer = 0 To 9
                        mtypMiscellRM71BS(intLoopCount).M_CTCSSdeviation4KHz = CStr(CboCTCSSdeviation(2).SelectedIndex)
                    Next intLoopCount
                    mtypMiscell.M_CTCSSdeviation4KHz = CStr(CboCTCSSdeviation(2).SelectedIndex)
                Else
                    SetCondition()
                End If

        End Select

    End Sub

    '*** Dismiss Voting Interval combo box property change ***
    Private Sub cboVotingInterval_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboVotingInterval.SelectedIndexChanged

        If mblnInitializing Then Exit Sub

        If InputDataCheck() Then

            If gstrRadioSelect = 0 Then
                mtypMiscellRM71BS(mintGroupSelect).M_VotingInterval = CStr(CboVotingInterval.SelectedIndex)
            Else
                mtypMiscell.M_VotingInterval = CStr(CboVotingInterval.SelectedIndex)
            End If

        Else
            SetCondition()

        End If
    End Sub
    '*** Dismiss Transmission Timing combo box property change ***
    Private Sub cboTransmissionTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboTransmissionTime.SelectedIndexChanged

        If mblnInitializing Then Exit Sub

        If InputDataCheck() Then

            If gstrRadioSelect = 0 Then
                mtypMiscellRM71BS(mintGroupSelect).M_TransmissionTime = CStr(CboTransmissionTime.SelectedIndex)
            Else
                mtypMiscell.M_TransmissionTime = CStr(CboTransmissionTime.SelectedIndex)
            End If

        Else
            SetCondition()

        End If
    End Sub
	
	Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
		' CmdAction is a control array; only index 1 acts, and closing raises
		' frmMiscellaneous_Closed, which writes the memory map. Other indexes are accepted and
		' ignored.
		Dim Index As Short = CmdAction.GetIndex(eventSender)
		
        Select Case Index

            Case 1
                Me.Close()

            Case Else

        End Select

    End Sub

    Private Sub frmMiscellaneous_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Runs on every close path, whether from CmdAction, txtEndForcus_Enter or the window
        ' itself. After txtEndForcus_Enter it follows that handler's own WriteMemoryMap call, so
        ' the map is written twice on that path.
        WriteMemoryMap()
    End Sub
	
	'16/08/31 Ensure Starting channel input data fixation. -----------------
	Private Sub txtEndForcus_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEndForcus.Enter
		' An empty flag means the last Leave check passed, so the form is checked once more, saved
		' and closed. A non-empty flag means focus arrived here from a failed check; the flag is
		' cleared and the form stays open.
		If txtEndForcus.Text = "" Then
			If InputDataCheck() Then
				WriteMemoryMap()
				Me.Close()
				
			Else
				SetCondition()
			End If
		Else
			txtEndForcus.Text = ""
		End If
	End Sub
	
	Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
		
		If mblnInitializing Then
			Exit Sub
		End If
		
		' Group item text is one-based while the array index is zero-based, so selecting "3" sets
		' mintGroupSelect to 2. SetCondition then runs for the newly chosen group.
		mintGroupSelect = CInt(cboGroup.SelectedItem) - 1 'R orderder +1 fix
		SetCondition()
	End Sub
	
	
	Private Sub mnuExit_Click()
		' No Handles clause ties this to a menu event; moving focus to txtEndForcus lets that
		' box's Enter handler decide whether to save and close.
		txtEndForcus.Focus()
	End Sub
	
	Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
		' Opening the Help menu shows help at once through the click handler.
		mnuHelp_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Set to 1 once ShowHelp returns without raising an error.
	''' </summary>
	Private UseHelp As Short

	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
		' Clears any earlier error first. Any exception from ShowHelp then jumps to ErrorHandler,
		' which simply ends the sub, shows no message and leaves UseHelp unchanged.
		Err.Clear()
		On Error GoTo ErrorHandler
        ' Opens the compiled help file in the application's startup folder at the keyword index,
        ' using "Miscellaneous Menu" as the keyword.
        System.Windows.Forms.Help.ShowHelp(CType(Me, System.Windows.Forms.Control), Application.StartupPath & "\FR9000_HTMLHelp.chm", System.Windows.Forms.HelpNavigator.KeywordIndex, "Miscellaneous Menu")
        UseHelp = 1
		Exit Sub
ErrorHandler: 
    End Sub
End Class
