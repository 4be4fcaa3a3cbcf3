' Keeps the SBC and emergency settings of the P25 settings form in step with the entry of
' mtypP25SetRM71BS selected by mintGroupSelect: each check box, text box, combo box and up-down
' control writes its value into that entry. The SBC check box gates the whole section, and the
' emergency alarm send check box gates the emergency detail controls inside it, so enabling works
' on two levels. Text inputs are filtered key by key in KeyPress, then checked by InputDataCheck
' on Leave (or on Enter for the group box). A passing check stores the value, in most handlers
' only when gstrRadioSelect is 0. A failing check calls SetCondition and puts focus back on the
' box. On/off items are stored as the strings "1" and "0".
Option Strict Off
Option Explicit On
Partial Public Class frmP25Set
	Inherits System.Windows.Forms.Form
	
	' Radio
	Private Structure mP25SET_
        ''' <summary>
        ''' Every member is a String. The on/off items hold "1" or "0", matching what the handlers
        ''' below write into the same-named members of mtypP25SetRM71BS.
        ''' </summary>
        Dim M_MFID As String ' Manufacture ID
        Dim M_UnitID As String ' Unit ID 

        ' Radio System
        Dim M_SBCFunction As String ' Status/Message Base Communication Function (On/Off)
        ''' <summary>
        ''' When the password box loses focus, text shorter than four characters is left-padded with
        ''' zeros before it is stored here, so "7" becomes "0007".
        ''' </summary>
        Dim M_RadioInhibitPassword As String ' Radio Inhibit Password 
        Dim M_EmergencyAlarm_Send As String ' Emergency Alarm - Send 
        Dim M_EmergencyAlarm_Receive As String ' Emergency Alarm - Receive 
        Dim M_CallAlert_Send As String ' Call Alert - Send 
        Dim M_CallAlert_Receive As String ' Call Alert - Receive 
        Dim M_RadioCheck_Send As String ' Radio Check - Send 
        Dim M_RadioCheck_Receive As String ' Radio Check - Receive 
        Dim M_RadioInhibit_Send As String ' Radio Inhibit - Send 
        Dim M_RadioInhibit_Receive As String ' Radio Inhibit - Receive 
        Dim M_RadioUninhibit_Send As String ' Radio Uninhibit - Send 
        Dim M_RadioUninhibit_Receive As String ' Radio Uninhibit - Receive 
        Dim M_StatusUpdate_Send As String ' Status Update - Send 
        Dim M_StatusUpdate_Receive As String ' Status Update - Receive 
        Dim M_StatusRequest_Send As String ' Status Request - Send 
        Dim M_StatusRequest_Receive As String ' Status Request - Receive 
        Dim M_ShortMessage_Send As String ' Short Message - Send 
        Dim M_ShortMessage_Receive As String ' Short Message - Receive 
        Dim M_RadioMonitor_Send As String ' Radio Monitor - Send 
        Dim M_RadioMonitor_Receive As String ' Radio Monitor - Receive 
        Dim M_TelephoneDialing_Send As String ' Telephone Dialing - Send 

        ' Emergency System
        Dim M_EmergencyGroup As String ' Emergency Group 
        ''' <summary>
        ''' The group is stored from mstrEmergencyGroup rather than from the text box text.
        ''' </summary>
        Dim M_EmergencyChannel As String ' Emergency Channel 
        ''' <summary>
        ''' Filled from the combo box's SelectedIndex, so it holds a list position rather than the
        ''' displayed text.
        ''' </summary>
        Dim M_EmergencyTime As String ' Emergency Time 
        Dim M_EmergencyKeyTime As String ' Emergency Key Time 
        Dim M_EmergencyIntervalTime As String ' Emergency Interval Time 
        ''' <summary>
        ''' Filled from the up-down control's SelectedIndex, so it holds a list position rather than
        ''' the displayed item.
        ''' </summary>
        Dim M_EmergencySpeaker As String ' Emergency Speaker 
    End Structure
	
	
	''' <summary>
	''' Runs whenever the SBC check box changes, including when it is set from code, unlike the
	''' Click handlers below. Any nonzero CheckState converts to True, so both Checked and
	''' Indeterminate count as on. On stores "1" and enables the password box and every SBC
	''' send/receive box, but the emergency details are enabled only if the alarm send box is
	''' already checked. Off stores "0" and disables everything. The check boxes keep their checked
	''' states and stored values either way.
	''' </summary>
	Private Sub chkSBCFunction_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSBCFunction.CheckStateChanged
		'-------- Status/Message Base Communication Function Item 
		If chkSBCFunction.CheckState Then
			'+++ Status/Message Base Communication Function (On)
			mtypP25SetRM71BS(mintGroupSelect).M_SBCFunction = "1"
			lblRadioInhibitPassword.Enabled = True
			txtRadioInhibitPassword.Enabled = True
			' Editable boxes get a white background and disabled ones get the gray &HC0C0C0 used
			' below. The same pair is used throughout this class.
			txtRadioInhibitPassword.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			
			
			_lblSBCItem_0.Enabled = True
			chkEmergencyAlarm_Send.Enabled = True
			chkEmergencyAlarm_Receive.Enabled = True
			_lblSBCItem_1.Enabled = True
			chkCallAlert_Send.Enabled = True
			chkCallAlert_Receive.Enabled = True
			_lblSBCItem_2.Enabled = True
			chkRadioCheck_Send.Enabled = True
			chkRadioCheck_Receive.Enabled = True
			_lblSBCItem_3.Enabled = True
			chkRadioInhibit_Send.Enabled = True
			chkRadioInhibit_Receive.Enabled = True
			_lblSBCItem_4.Enabled = True
			chkRadioUninhibit_Send.Enabled = True
			chkRadioUninhibit_Receive.Enabled = True
			_lblSBCItem_5.Enabled = True
			chkStatusUpdate_Send.Enabled = True
			chkStatusUpdate_Receive.Enabled = True
			_lblSBCItem_6.Enabled = True
			chkStatusRequest_Send.Enabled = True
			chkStatusRequest_Receive.Enabled = True
			_lblSBCItem_7.Enabled = True
			chkShortMessage_Send.Enabled = True
			chkShortMessage_Receive.Enabled = True
			_lblSBCItem_8.Enabled = True
			chkRadioMonitor_Send.Enabled = True
			chkRadioMonitor_Receive.Enabled = True
			_lblSBCItem_9.Enabled = True
			chkTelephoneDialing_Send.Enabled = True
			' This block matches the enabling branch of chkEmergencyAlarm_Send_Click. Turning SBC
			' on restores the emergency details only when the alarm send box is checked, so an
			' unchecked alarm leaves them gray.
			If chkEmergencyAlarm_Send.CheckState Then
				_lblEmergencyItem_0.Enabled = True
				txtEmergencyGroup.Enabled = True
				txtEmergencyGroup.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
				_lblEmergencyItem_1.Enabled = True
				txtEmergencyChannel.Enabled = True
				txtEmergencyChannel.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
				_lblEmergencyItem_2.Enabled = True
				_lblEmergencyItem_6.Enabled = True
				cboEmergencyTime.Enabled = True
				cboEmergencyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
				_lblEmergencyItem_3.Enabled = True
				_lblEmergencyItem_7.Enabled = True
				txtEmergencyKeyTime.Enabled = True
				txtEmergencyKeyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
				_lblEmergencyItem_4.Enabled = True
				_lblEmergencyItem_8.Enabled = True
				txtEmergencyIntervalTime.Enabled = True
				txtEmergencyIntervalTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
				_lblEmergencyItem_5.Enabled = True
				updEmergencySpeaker.Enabled = True
				updEmergencySpeaker.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			End If
		Else
			' Status/Message Base Communication Function (Off)
			mtypP25SetRM71BS(mintGroupSelect).M_SBCFunction = "0"
			lblRadioInhibitPassword.Enabled = False
			txtRadioInhibitPassword.Enabled = False
			txtRadioInhibitPassword.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblSBCItem_0.Enabled = False
			chkEmergencyAlarm_Send.Enabled = False
			chkEmergencyAlarm_Receive.Enabled = False
			_lblSBCItem_1.Enabled = False
			chkCallAlert_Send.Enabled = False
			chkCallAlert_Receive.Enabled = False
			_lblSBCItem_2.Enabled = False
			chkRadioCheck_Send.Enabled = False
			chkRadioCheck_Receive.Enabled = False
			_lblSBCItem_3.Enabled = False
			chkRadioInhibit_Send.Enabled = False
			chkRadioInhibit_Receive.Enabled = False
			_lblSBCItem_4.Enabled = False
			chkRadioUninhibit_Send.Enabled = False
			chkRadioUninhibit_Receive.Enabled = False
			_lblSBCItem_5.Enabled = False
			chkStatusUpdate_Send.Enabled = False
			chkStatusUpdate_Receive.Enabled = False
			_lblSBCItem_6.Enabled = False
			chkStatusRequest_Send.Enabled = False
			chkStatusRequest_Receive.Enabled = False
			_lblSBCItem_7.Enabled = False
			chkShortMessage_Send.Enabled = False
			chkShortMessage_Receive.Enabled = False
			_lblSBCItem_8.Enabled = False
			chkRadioMonitor_Send.Enabled = False
			chkRadioMonitor_Receive.Enabled = False
			_lblSBCItem_9.Enabled = False
			chkTelephoneDialing_Send.Enabled = False

			' The emergency details are disabled whatever the alarm send box shows, because that
			' box has just been disabled above.
			_lblEmergencyItem_0.Enabled = False
			txtEmergencyGroup.Enabled = False
			txtEmergencyGroup.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_1.Enabled = False
			txtEmergencyChannel.Enabled = False
			txtEmergencyChannel.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_2.Enabled = False
			_lblEmergencyItem_6.Enabled = False
			cboEmergencyTime.Enabled = False
			cboEmergencyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_3.Enabled = False
			_lblEmergencyItem_7.Enabled = False
			txtEmergencyKeyTime.Enabled = False
			txtEmergencyKeyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_4.Enabled = False
			_lblEmergencyItem_8.Enabled = False
			txtEmergencyIntervalTime.Enabled = False
			txtEmergencyIntervalTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_5.Enabled = False
			updEmergencySpeaker.Enabled = False
			updEmergencySpeaker.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

		End If
	End Sub
	
	''' <summary>
	''' Click is raised after an auto-check box has toggled, so CheckState is already the new state.
	''' Besides storing the flag, it switches the group, channel, time, key time, interval time and
	''' speaker controls and their labels together. It does not read the SBC box; while SBC is off,
	''' this box is disabled and cannot be clicked. Click is not raised when CheckState is set from
	''' code.
	''' </summary>
	Private Sub chkEmergencyAlarm_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmergencyAlarm_Send.Click
		If chkEmergencyAlarm_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_EmergencyAlarm_Send = "1"
			_lblEmergencyItem_0.Enabled = True
			txtEmergencyGroup.Enabled = True
			txtEmergencyGroup.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			_lblEmergencyItem_1.Enabled = True
			txtEmergencyChannel.Enabled = True
			txtEmergencyChannel.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			_lblEmergencyItem_2.Enabled = True
			_lblEmergencyItem_6.Enabled = True
			cboEmergencyTime.Enabled = True
			cboEmergencyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			_lblEmergencyItem_3.Enabled = True
			_lblEmergencyItem_7.Enabled = True
			txtEmergencyKeyTime.Enabled = True
			txtEmergencyKeyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			_lblEmergencyItem_4.Enabled = True
			_lblEmergencyItem_8.Enabled = True
			txtEmergencyIntervalTime.Enabled = True
			txtEmergencyIntervalTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			_lblEmergencyItem_5.Enabled = True
			updEmergencySpeaker.Enabled = True
			updEmergencySpeaker.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		Else
			' Unchecking only disables the detail controls; their texts and stored values are
			' kept.
			mtypP25SetRM71BS(mintGroupSelect).M_EmergencyAlarm_Send = "0"
			_lblEmergencyItem_0.Enabled = False
			txtEmergencyGroup.Enabled = False
			txtEmergencyGroup.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_1.Enabled = False
			txtEmergencyChannel.Enabled = False
			txtEmergencyChannel.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_2.Enabled = False
			_lblEmergencyItem_6.Enabled = False
			cboEmergencyTime.Enabled = False
			cboEmergencyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_3.Enabled = False
			_lblEmergencyItem_7.Enabled = False
			txtEmergencyKeyTime.Enabled = False
			txtEmergencyKeyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_4.Enabled = False
			_lblEmergencyItem_8.Enabled = False
			txtEmergencyIntervalTime.Enabled = False
			txtEmergencyIntervalTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			_lblEmergencyItem_5.Enabled = False
			updEmergencySpeaker.Enabled = False
			updEmergencySpeaker.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		End If
	End Sub
	
	''' <summary>
	''' Each handler from here to chkTelephoneDialing_Send_Click maps one check box to one member:
	''' checked stores "1", unchecked stores "0", and nothing else on the form changes.
	''' </summary>
	Private Sub chkEmergencyAlarm_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmergencyAlarm_Receive.Click
		If chkEmergencyAlarm_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_EmergencyAlarm_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_EmergencyAlarm_Receive = "0"
		End If
	End Sub
	
	Private Sub chkCallAlert_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCallAlert_Send.Click
		If chkCallAlert_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_CallAlert_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_CallAlert_Send = "0"
		End If
	End Sub
	
	Private Sub chkCallAlert_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCallAlert_Receive.Click
		If chkCallAlert_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_CallAlert_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_CallAlert_Receive = "0"
		End If
	End Sub
	
	Private Sub chkRadioCheck_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioCheck_Send.Click
		If chkRadioCheck_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_RadioCheck_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_RadioCheck_Send = "0"
		End If
	End Sub
	
	Private Sub chkRadioCheck_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioCheck_Receive.Click
		If chkRadioCheck_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_RadioCheck_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_RadioCheck_Receive = "0"
		End If
	End Sub
	
	Private Sub chkRadioInhibit_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioInhibit_Send.Click
		If chkRadioInhibit_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_RadioInhibit_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_RadioInhibit_Send = "0"
		End If
	End Sub
	
	Private Sub chkRadioInhibit_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioInhibit_Receive.Click
		If chkRadioInhibit_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_RadioInhibit_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_RadioInhibit_Receive = "0"
		End If
	End Sub
	
	Private Sub chkRadioUninhibit_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioUninhibit_Send.Click
		If chkRadioUninhibit_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_RadioUninhibit_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_RadioUninhibit_Send = "0"
		End If
	End Sub
	
	Private Sub chkRadioUninhibit_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioUninhibit_Receive.Click
		If chkRadioUninhibit_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_RadioUninhibit_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_RadioUninhibit_Receive = "0"
		End If
	End Sub
	
	Private Sub chkStatusUpdate_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStatusUpdate_Send.Click
		If chkStatusUpdate_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_StatusUpdate_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_StatusUpdate_Send = "0"
		End If
	End Sub
	
	Private Sub chkStatusUpdate_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStatusUpdate_Receive.Click
		If chkStatusUpdate_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_StatusUpdate_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_StatusUpdate_Receive = "0"
		End If
	End Sub
	
	Private Sub chkStatusRequest_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStatusRequest_Send.Click
		If chkStatusRequest_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_StatusRequest_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_StatusRequest_Send = "0"
		End If
	End Sub
	
	Private Sub chkStatusRequest_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStatusRequest_Receive.Click
		If chkStatusRequest_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_StatusRequest_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_StatusRequest_Receive = "0"
		End If
	End Sub
	
	Private Sub chkShortMessage_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkShortMessage_Send.Click
		If chkShortMessage_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_ShortMessage_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_ShortMessage_Send = "0"
		End If
	End Sub
	
	Private Sub chkShortMessage_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkShortMessage_Receive.Click
		If chkShortMessage_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_ShortMessage_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_ShortMessage_Receive = "0"
		End If
	End Sub
	
	Private Sub chkRadioMonitor_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioMonitor_Send.Click
		If chkRadioMonitor_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_RadioMonitor_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_RadioMonitor_Send = "0"
		End If
	End Sub
	
	Private Sub chkRadioMonitor_Receive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioMonitor_Receive.Click
		If chkRadioMonitor_Receive.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_RadioMonitor_Receive = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_RadioMonitor_Receive = "0"
		End If
	End Sub
	
	''' <summary>
	''' Telephone dialing has only a send box and a send member, so it has no receive handler.
	''' </summary>
	Private Sub chkTelephoneDialing_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTelephoneDialing_Send.Click
		If chkTelephoneDialing_Send.CheckState Then
			mtypP25SetRM71BS(mintGroupSelect).M_TelephoneDialing_Send = "1"
		Else
			mtypP25SetRM71BS(mintGroupSelect).M_TelephoneDialing_Send = "0"
		End If
	End Sub
	
	''' <summary>
	''' Puts the caret at the end of the text: a selection start past the last character is clamped
	''' to the text length.
	''' </summary>
	Private Sub txtRadioInhibitPassword_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRadioInhibitPassword.Enter
		txtRadioInhibitPassword.SelectionStart = txtRadioInhibitPassword.MaxLength
		
	End Sub
	
	''' <summary>
	''' Pads the password to four characters, validates it, and then either stores the padded text
	''' or calls SetCondition and returns focus, so each attempt to leave repeats the check.
	''' </summary>
	Private Sub txtRadioInhibitPassword_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRadioInhibitPassword.Leave
		Dim intMLen As Integer
		Dim i_Renamed As Integer
		Dim blnErrCheck As Boolean

        ' Len is read once when the loop starts, so the loop adds 4 minus Len zeros. "7" runs 0 To
        ' 2 and becomes "0007", an empty box becomes "0000", and four or more characters add
        ' nothing.
        For intMLen = 0 To 3 - Len(txtRadioInhibitPassword.Text)
            txtRadioInhibitPassword.Text = "0" & txtRadioInhibitPassword.Text
        Next

        'Input Data Check ?
        blnErrCheck = InputDataCheck(i_Renamed)
        ' InputDataCheck gets i_Renamed without it ever being assigned, so it receives 0, as in
        ' every other handler here. On success the stored value is the padded text, not what was
        ' typed.
        If blnErrCheck Then
            mtypP25SetRM71BS(mintGroupSelect).M_RadioInhibitPassword = txtRadioInhibitPassword.Text
        Else
            ' On failure nothing is stored for this field before focus is pulled back into the
            ' box.
            SetCondition()
            txtRadioInhibitPassword.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only digits and backspace (code 8) pass. Any other character sets KeyAscii to 0, and Handled
    ''' then discards it. Pasted text does not pass through this filter, but the Leave check still
    ''' runs on it.
    ''' </summary>
    Private Sub txtRadioInhibitPassword_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtRadioInhibitPassword.KeyPress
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
    ''' Selecting all the text on mouse up lets the next keystroke replace the whole value.
    ''' </summary>
    Private Sub txtRadioInhibitPassword_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtRadioInhibitPassword.MouseUp
        txtRadioInhibitPassword.SelectionStart = 0
        txtRadioInhibitPassword.SelectionLength = Len(txtRadioInhibitPassword.Text)
    End Sub

    ''' <summary>
    ''' Filters keys for the group box, which accepts a decimal number, a "$"-prefixed hex number,
    ''' or text containing "(". Backspace always passes. The scan leaves j_Renamed at the zero-based
    ''' position of the first "(", or at the text length if there is none, and sets blnError when it
    ''' finds one.
    ''' </summary>
    Private Sub txtEmergencyGroup_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtEmergencyGroup.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim i_Renamed As Integer
        Dim j_Renamed As Integer
        Dim blnError As Boolean

        If KeyAscii <> 8 Then
            ' After '(' ? DECIMAL Set
            blnError = False
            i_Renamed = Len(txtEmergencyGroup.Text)

            j_Renamed = 0
            ' Example: for "12(3)" the scan stops with j_Renamed = 2 and blnError True; for "$1F"
            ' it runs out with j_Renamed = 3 and blnError False.
            While i_Renamed > 0
                If Mid(txtEmergencyGroup.Text, j_Renamed + 1, 1) = "(" Then
                    blnError = True
                    Exit While
                Else
                    j_Renamed = j_Renamed + 1
                End If
                i_Renamed = i_Renamed - 1
            End While

            ' This branch covers an empty box, a box starting with "(", or any keystroke that
            ' replaces a selection. Here the key may start a new value, so only digits and "$" are
            ' allowed. MaxLength is reset to 5 when there is no "(" and to 12 when there is one.
            If j_Renamed = 0 Or (j_Renamed <> 0 And txtEmergencyGroup.SelectionLength <> 0) Then

                If InStr("0123456789$", Chr(KeyAscii)) = 0 Then
                    KeyAscii = 0
                Else
                    'If Decimal Input Key ?

                    If Not blnError Then
                        ' Both branches set 5, so a leading "$" and a leading digit get the same
                        ' limit.
                        If Chr(KeyAscii) = "$" Then
                            txtEmergencyGroup.MaxLength = 5
                        Else
                            txtEmergencyGroup.MaxLength = 5
                        End If
                    Else
                        txtEmergencyGroup.MaxLength = 12
                    End If
                End If

            Else

                ' This branch is typing without a selection into non-empty text. A "$" first
                ' character allows hex digits, anything else allows decimal digits, and both only
                ' while j_Renamed is below 5. For example, "$1F" (j_Renamed 3) accepts "a", but
                ' "12345" (j_Renamed 5) rejects every key. With a "(" present, j_Renamed counts
                ' only the characters before it.
                If Mid(txtEmergencyGroup.Text, 1, 1) = "$" Then
                    If j_Renamed < 5 Then
                        If InStr("0123456789ABCDEFabcdef", Chr(KeyAscii)) = 0 Then
                            KeyAscii = 0
                        End If
                    Else
                        KeyAscii = 0
                    End If
                Else
                    If j_Renamed < 5 Then
                        If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                            KeyAscii = 0
                        End If
                    Else
                        KeyAscii = 0
                    End If
                End If

            End If

        End If

        ' KeyAscii 0 marks a rejected key; setting Handled keeps it out of the box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs after the key has reached the box. Enter (13) runs the same validation as Leave. Up
    ''' (38) and Down (40) select the whole text. That arrow check is a separate If from the A to F
    ''' and Enter branches.
    ''' </summary>
    Private Sub txtEmergencyGroup_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEmergencyGroup.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim i_Renamed As Integer
        Dim blnErrCheck As Boolean
        Dim intCurPos As Integer

        ' Setting Text moves the caret, so its position is saved first and restored after the
        ' whole text is upper-cased. Earlier lower-case hex digits are converted as well.
        If 65 <= KeyCode And KeyCode <= 70 Then ' A to F
            intCurPos = txtEmergencyGroup.SelectionStart
            txtEmergencyGroup.Text = txtEmergencyGroup.Text.ToUpper()
            txtEmergencyGroup.SelectionStart = intCurPos
        ElseIf KeyCode = 13 Then
            'Input Data Check ?
            blnErrCheck = InputDataCheck(i_Renamed)
            'Enter
            If blnErrCheck Then
                ' On a passing check with gstrRadioSelect 0, the box is rewritten with
                ' ConvDecString(mstrEmergencyGroup, 4). The value stored is mstrEmergencyGroup,
                ' not the typed text. For any other gstrRadioSelect value nothing is written.
                If gstrRadioSelect = 0 Then
                    txtEmergencyGroup.Text = ConvDecString(mstrEmergencyGroup, 4)
                    mtypP25SetRM71BS(mintGroupSelect).M_EmergencyGroup = mstrEmergencyGroup
                End If
            Else
                SetCondition()
                txtEmergencyGroup.Focus()
            End If
        End If

        If KeyCode = 38 Or KeyCode = 40 Then
            txtEmergencyGroup.SelectionStart = 0
            txtEmergencyGroup.SelectionLength = Len(txtEmergencyGroup.Text)
        End If

    End Sub

    ''' <summary>
    ''' Does the same validation and store as Enter in KeyUp, plus a default for an empty box.
    ''' </summary>
    Private Sub txtEmergencyGroup_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEmergencyGroup.Leave
        Dim i_Renamed As Integer
        Dim blnErrCheck As Boolean
        'Input Data Check ?

        blnErrCheck = InputDataCheck(i_Renamed)

        If blnErrCheck Then
            If gstrRadioSelect = 0 Then
                ' The empty test reads the box text, but the value shown and stored is
                ' mstrEmergencyGroup, so an empty box ends up holding group "1".
                If txtEmergencyGroup.Text = "" Then mstrEmergencyGroup = "1"

                txtEmergencyGroup.Text = ConvDecString(mstrEmergencyGroup, 4)
                mtypP25SetRM71BS(mintGroupSelect).M_EmergencyGroup = mstrEmergencyGroup
            End If
        Else
            SetCondition()
            txtEmergencyGroup.Focus()
        End If

    End Sub

    Private Sub txtEmergencyGroup_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtEmergencyGroup.MouseUp
        txtEmergencyGroup.SelectionStart = 0
        txtEmergencyGroup.SelectionLength = Len(txtEmergencyGroup.Text)
    End Sub


    ''' <summary>
    ''' Digits and backspace only. The channel text is later stored as typed, without padding or
    ''' reformatting.
    ''' </summary>
    Private Sub txtEmergencyChannel_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtEmergencyChannel.KeyPress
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
    ''' Unlike the password, the channel is stored only when gstrRadioSelect is 0. On failure
    ''' SetCondition runs and focus returns to the box.
    ''' </summary>
    Private Sub txtEmergencyChannel_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEmergencyChannel.Leave
        Dim i_Renamed As Integer
        Dim blnErrCheck As Boolean

        'Input Data Check ?
        blnErrCheck = InputDataCheck(i_Renamed)

        If blnErrCheck Then
            If gstrRadioSelect = 0 Then
                mtypP25SetRM71BS(mintGroupSelect).M_EmergencyChannel = txtEmergencyChannel.Text
            End If
        Else
            SetCondition()
            txtEmergencyChannel.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Exits at once while mblnInitializing is set, so filling the combo from code neither
    ''' validates nor overwrites the stored time.
    ''' </summary>
    Private Sub cboEmergencyTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEmergencyTime.SelectedIndexChanged
        Dim i_Renamed As Integer
        Dim blnErrCheck As Boolean

        If mblnInitializing Then Exit Sub
        'Input Data Check ?
        blnErrCheck = InputDataCheck(i_Renamed)

        If blnErrCheck Then
            If gstrRadioSelect = 0 Then
                ' SelectedIndex is an Integer and is converted implicitly under Option Strict Off,
                ' so the third entry gives 2 and no selection gives -1.
                mtypP25SetRM71BS(mintGroupSelect).M_EmergencyTime = cboEmergencyTime.SelectedIndex
            End If
        Else
            ' No Focus call follows here, unlike in the text box handlers.
            SetCondition()
        End If
    End Sub

    ''' <summary>
    ''' Stores the up-down index with no validation, no gstrRadioSelect test and no mblnInitializing
    ''' check, so it writes on every selection change, including changes made from code.
    ''' </summary>
    Private Sub updEmergencySpeaker_SelectedItemChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updEmergencySpeaker.SelectedItemChanged
        mtypP25SetRM71BS(mintGroupSelect).M_EmergencySpeaker = updEmergencySpeaker.SelectedIndex
    End Sub

    ''' <summary>
    ''' Key time also accepts "." so a fractional value can be typed. Digits, the dot and backspace
    ''' are the only keys let through.
    ''' </summary>
    Private Sub txtEmergencyKeyTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtEmergencyKeyTime.KeyPress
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

    ''' <summary>
    ''' Stores the key time text as typed when validation passes and gstrRadioSelect is 0; otherwise
    ''' it calls SetCondition and refocuses.
    ''' </summary>
    Private Sub txtEmergencyKeyTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEmergencyKeyTime.Leave
        Dim i_Renamed As Integer
        Dim blnErrCheck As Boolean

        'Input Data Check ?
        blnErrCheck = InputDataCheck(i_Renamed)

        If blnErrCheck Then
            If gstrRadioSelect = 0 Then
                mtypP25SetRM71BS(mintGroupSelect).M_EmergencyKeyTime = txtEmergencyKeyTime.Text
            End If
        Else
            SetCondition()
            txtEmergencyKeyTime.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Interval time accepts whole numbers only: digits and backspace.
    ''' </summary>
    Private Sub txtEmergencyIntervalTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtEmergencyIntervalTime.KeyPress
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
    ''' Follows the same pattern as key time: store on a passing check when gstrRadioSelect is 0,
    ''' otherwise call SetCondition and refocus.
    ''' </summary>
    Private Sub txtEmergencyIntervalTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEmergencyIntervalTime.Leave
        Dim i_Renamed As Integer
        Dim blnErrCheck As Boolean

        'Input Data Check ?
        blnErrCheck = InputDataCheck(i_Renamed)

        If blnErrCheck Then
            If gstrRadioSelect = 0 Then
                mtypP25SetRM71BS(mintGroupSelect).M_EmergencyIntervalTime = txtEmergencyIntervalTime.Text
            End If
        Else
            SetCondition()
            txtEmergencyIntervalTime.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the label flips txtMFID between enabled and disabled; no stored value changes here.
    ''' </summary>
    Private Sub lblMFID_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblMFID.Click
        If txtMFID.Enabled = False Then
            txtMFID.Enabled = True
        Else
            txtMFID.Enabled = False
        End If
    End Sub

End Class
