' Handles keys, buttons, group selection and help for the encode settings form, and checks its
' entries before they are kept. Escape in any of the handled controls or the Exit button closes
' the form, and every close runs WriteMemoryMap. Entering txtEndForcus runs InputDataCheck, which
' on success writes and closes and on failure calls SetCondition. InputDataCheck reads the shared
' gbytMemoryMap, gstrRadioSelect, mintGroupSelect and mintReplaceAddr, so the group combo must
' update mintGroupSelect before the check runs for radio type 0.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
	
	'Const
    Private Const mGROUP_DATA As Integer = 384
	
	'Local variable

    Private Sub cboRFirstToneTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboRFirstToneTime.KeyPress
        ' Escape closes the form; the same pattern repeats in the other KeyPress handlers below.
        ' Handled is set only when KeyAscii is 0, so the Escape key itself is not marked handled.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
                GoTo EventExitSub
        End Select
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub cboSingleToneEncodeTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboSingleToneEncodeTime.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
                GoTo EventExitSub
        End Select
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub cboTonePeriod_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboTonePeriod.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
                GoTo EventExitSub
        End Select
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub chkSingleTone_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles chkSingleTone.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
                GoTo EventExitSub
        End Select
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        ' The clicked button is found by its control array index, and only index 1 acts.
        Dim Index As Short = CmdAction.GetIndex(eventSender)
        Select Case Index
            Case 1 'Exit
                Me.Close()
        End Select
    End Sub

    Private Sub CmdAction_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CmdAction.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = CmdAction.GetIndex(eventSender)
        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
                GoTo EventExitSub
        End Select
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub frmEncodeSet_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Runs on every close, including Escape and the Exit button, so those paths store too; the
        ' txtEndForcus path calls WriteMemoryMap itself and then again here.
        WriteMemoryMap()
    End Sub

	Private Sub mnuExit_Click()
		
		' Focusing txtEndForcus fires its Enter handler, which validates the inputs before the
		' form closes.
		txtEndForcus.Focus()
	End Sub

    Private Sub txtEndForcus_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEndForcus.Enter
        ' Leftover text in the field is cleared and the check is skipped for this entry, so
        ' validation runs only when the field is entered empty.
        If txtEndForcus.Text <> "" Then
            txtEndForcus.Text = ""
            Exit Sub
        End If

        ' Writes and closes only when every check passes; otherwise SetCondition runs and the form
        ' stays open.
        If InputDataCheck() = True Then
            WriteMemoryMap()
            Me.Close()
        Else
            SetCondition()
        End If
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        ' Ignores the change events fired while the form is being filled.
        If mblnInitializing = True Then
            Exit Sub
        End If

        ' The combo lists 1-based group numbers, stored zero-based, so item "3" gives 2.
        mintGroupSelect = CInt(cboGroup.SelectedItem) - 1
        ' The flag stays True only for the duration of this SetCondition call, so SetCondition can
        ' tell a group change from other calls.
        mblnGroupSelect = True
        SetCondition()
        mblnGroupSelect = False
    End Sub

    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        With CommonDialog1
            ' With CancelError set, a cancel or any other error jumps to ErrorHandler, and the
            ' handler exits without a message.
            CommonDialog1.CancelError = True
            On Error GoTo ErrorHandler
            ' The help file is looked up in the application folder under the global file name,
            ' opened at the "Encode Set Menu" key.
            .HelpFile = VB6.GetPath & "\" & gstrhelpfileName
            .HelpCommand = MSComDlg.HelpConstants.cdlHelpKey
            .HelpKey = "Encode Set Menu"
            .ShowHelp()
        End With
        Exit Sub

ErrorHandler:
        Exit Sub
    End Sub

    Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        ' Opening the Help menu shows help at once, the same as clicking it.
        mnuHelp_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' Checks each enabled, non-empty field in turn and stops at the first failure, playing the
    ''' information sound when sound is on, showing a resource message and returning False. Empty or
    ''' disabled fields are skipped, so they never fail.
    ''' </summary>
    Private Function InputDataCheck() As Boolean

        Dim intN As Short
        Dim strTmp As String
        Dim intCheck As Short
        Dim intHelpSelect1 As Short
        Dim intHelpSelect2 As Short
        Dim intGroupChMin As Integer
        Dim intGroupChMax As Integer

        '****** Ani Interval Time ******
        If txtAniIntervalTime.Text <> "" And txtAniIntervalTime.Enabled = True Then
            ' Accepts 0 to 255; Val reads leading digits only, so "12ab" counts as 12.
            If Val(txtAniIntervalTime.Text) < 0 Or Val(txtAniIntervalTime.Text) > 255 Then
                If gintSoundOnOff Then
                    strTmp = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strTmp, 2)
                End If
                strTmp = VB6.LoadResString(10032)
                gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_AniIntervalTime")
                InputDataCheck = False
                Exit Function
            End If
        End If

        '****** Emergency Channel ******
        If CDbl(gstrRadioSelect) = 0 Then
            ' For radio type 0 the limit of 500 is used only by the transfer channel check; the
            ' emergency channel is limited to the 50 channels of the selected group.
            intHelpSelect2 = 500
            ' Group index 2 allows channels 101 to 150; index 0 allows 1 to 50.
            intGroupChMin = 1 + 50 * mintGroupSelect
            intGroupChMax = 50 + 50 * mintGroupSelect
        Else
            'Check CT400 Select Type(923/850MHz)
            If (gbytMemoryMap(801) And &H2) = &H2 Then
                ' Bit 1 of byte 801 set limits channels to 100, otherwise 200.
                intHelpSelect2 = 100
            Else
                intHelpSelect2 = 200
            End If
        End If

        If txtEmergencyChannel.Text <> "" And txtEmergencyChannel.Enabled = True Then
            If CDbl(gstrRadioSelect) = 0 Then
                ' Radio type 0 keeps the emergency channel inside the selected group's range.
                If Val(txtEmergencyChannel.Text) < intGroupChMin Or intGroupChMax < Val(txtEmergencyChannel.Text) Then
                    If gintSoundOnOff Then
                        strTmp = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strTmp, 2)
                    End If
                    strTmp = VB6.LoadResString(10032)
                    gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_EmergencyChannel")
                    InputDataCheck = False
                    Exit Function
                End If
            Else
                ' Other radio types accept 1 up to the limit chosen from byte 801.
                If Val(txtEmergencyChannel.Text) <= 0 Or Val(txtEmergencyChannel.Text) > intHelpSelect2 Then
                    If gintSoundOnOff Then
                        strTmp = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strTmp, 2)
                    End If
                    strTmp = VB6.LoadResString(10032)
                    gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_EmergencyChannel")
                    InputDataCheck = False
                    Exit Function
                End If
            End If

            If CDbl(gstrRadioSelect) = 0 Then
                ' For radio type 0 each channel record is 48 bytes from &H1200, so channel 3 gives
                ' &H1200 + 2 * 48 = 4704. A record whose first two bytes are both zero counts as
                ' empty.
                intCheck = &H1200 + (Val(txtEmergencyChannel.Text) - 1) * 48
                If gbytMemoryMap(intCheck + 0) = 0 And gbytMemoryMap(intCheck + 1) = 0 Then
                    If gintSoundOnOff Then
                        strTmp = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strTmp, 2)
                    End If
                    strTmp = VB6.LoadResString(10038)
                    gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_EmergencyChannel")
                    InputDataCheck = False
                    Exit Function
                End If
            Else
                ' Channels above mintReplaceAddr are numbered from 101 and read 8-byte records
                ' from offset 1024, so channel 105 reads byte 1024 + 4 * 8 = 1056. Lower channels
                ' read (channel - 1) * 8, so channel 3 reads byte 16. A first byte of &HFF counts
                ' as an empty channel.
                If Val(txtEmergencyChannel.Text) > mintReplaceAddr Then
                    If gbytMemoryMap(1024 + (Val(txtEmergencyChannel.Text) - 101) * 8) = &HFF Then
                        If gintSoundOnOff Then
                            strTmp = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strTmp, 2)
                        End If
                        strTmp = VB6.LoadResString(10038)
                        gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_EmergencyChannel")
                        InputDataCheck = False
                        Exit Function
                    End If
                Else
                    If gbytMemoryMap((Val(txtEmergencyChannel.Text) - 1) * 8) = &HFF Then
                        If gintSoundOnOff Then
                            strTmp = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strTmp, 2)
                        End If
                        strTmp = VB6.LoadResString(10038)
                        gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_EmergencyChannel")
                        InputDataCheck = False
                        Exit Function
                    End If
                End If
            End If
        End If

        '****** Transfer Channel ******
        If txtTransferChannel.Text <> "" And txtTransferChannel.Enabled = True Then
            ' The upper limit is 500 for radio type 0, and 100 or 200 otherwise, as chosen above.
            If Val(txtTransferChannel.Text) <= 0 Or Val(txtTransferChannel.Text) > intHelpSelect2 Then
                If gintSoundOnOff Then
                    strTmp = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strTmp, 2)
                End If
                strTmp = VB6.LoadResString(10032)
                gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_TransferChannel")
                InputDataCheck = False
                Exit Function
            ElseIf mintReplaceAddr < Val(txtTransferChannel.Text) Then
                If CDbl(gstrRadioSelect) = 0 Then
                    ' Radio type 0 reads channels above mintReplaceAddr from offset 4608, so
                    ' channel 110 reads 4608 + 9 * 8 = 4680; other radio types use offset 1024.
                    If gbytMemoryMap(4608 + (Val(txtTransferChannel.Text) - 101) * 8) = &HFF Then
                        If gintSoundOnOff Then
                            strTmp = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strTmp, 2)
                        End If
                        strTmp = VB6.LoadResString(10038)
                        gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_TransferChannel")
                        InputDataCheck = False
                        Exit Function
                    End If
                Else
                    If gbytMemoryMap(1024 + (Val(txtTransferChannel.Text) - 101) * 8) = &HFF Then
                        If gintSoundOnOff Then
                            strTmp = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strTmp, 2)
                        End If
                        strTmp = VB6.LoadResString(10038)
                        gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_TransferChannel")
                        InputDataCheck = False
                        Exit Function
                    End If
                End If
            Else
                If CDbl(gstrRadioSelect) = 0 Then
                    ' At or below mintReplaceAddr both radio types read the same 8-byte record at
                    ' (channel - 1) * 8, empty when its first byte is &HFF.
                    If gbytMemoryMap((Val(txtTransferChannel.Text) - 1) * 8) = &HFF Then
                        If gintSoundOnOff Then
                            strTmp = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strTmp, 2)
                        End If
                        strTmp = VB6.LoadResString(10038)
                        gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_TransferChannel")
                        InputDataCheck = False
                        Exit Function
                    End If
                Else
                    If gbytMemoryMap((Val(txtTransferChannel.Text) - 1) * 8) = &HFF Then
                        If gintSoundOnOff Then
                            strTmp = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strTmp, 2)
                        End If
                        strTmp = VB6.LoadResString(10038)
                        gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_TransferChannel")
                        InputDataCheck = False
                        Exit Function
                    End If
                End If
            End If
        End If

        '****** Emergency Key Time ******
        If txtEmergencyKeyTime.Text <> "" And txtEmergencyKeyTime.Enabled = True Then
            ' Formatting to one decimal runs before the character scan, so "2" becomes "2.0" and
            ' "12" becomes "12.0", which then fails the range check below.
            txtEmergencyKeyTime.Text = VB6.Format(txtEmergencyKeyTime.Text, "#0.0")
            ' Position of the first dot; any later dot fails the scan.
            intHelpSelect1 = InStr(txtEmergencyKeyTime.Text, ".")
            For intN = 1 To Len(txtEmergencyKeyTime.Text)
                Select Case Mid(txtEmergencyKeyTime.Text, intN, 1)
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    Case "."
                        ' A second decimal point shows message 10039 and clears the field.
                        If intHelpSelect1 <> intN Then
                            If gintSoundOnOff Then
                                strTmp = gstrMediaPath & gstrInformation
                                glngPlaySoundA = sndPlaySound(strTmp, 2)
                            End If
                            strTmp = VB6.LoadResString(10039)
                            gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_EmergencyKeyTime")
                            txtEmergencyKeyTime.Text = ""
                            InputDataCheck = False
                            Exit Function
                        End If
                    ' Any other character, such as a minus sign, shows 10032 and 10033 together
                    ' and clears the field, so negative values are rejected here before the range
                    ' check.
                    Case Else
                        If gintSoundOnOff Then
                            strTmp = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strTmp, 2)
                        End If
                        strTmp = VB6.LoadResString(10032) & vbCr & VB6.LoadResString(10033)
                        gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_EmergencyKeyTime")
                        txtEmergencyKeyTime.Text = ""
                        InputDataCheck = False
                        Exit Function
                End Select
            Next intN

            ' Accepts 0.0 to 9.9 seconds; an out-of-range value is cleared from the field, as the
            ' scan failures are.
            If Val(txtEmergencyKeyTime.Text) < 0 Or Val(txtEmergencyKeyTime.Text) > 9.9 Then
                If gintSoundOnOff Then
                    strTmp = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strTmp, 2)
                End If
                strTmp = VB6.LoadResString(10032)
                gintResult = MsgBox(strTmp, MsgBoxStyle.Information, "InputDataCheck_EmergencyKeyTime")
                txtEmergencyKeyTime.Text = ""
                InputDataCheck = False
                Exit Function
            End If
        End If

        'OK
        InputDataCheck = True
    End Function
End Class
