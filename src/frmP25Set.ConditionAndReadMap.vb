' Decodes ten per-group radio setting records from the shared byte image gbytMemoryMap into the
' mtypP25SetRM71BS array, then shows one group's settings on the form. ReadMemoryMap walks groups
' 0 to 9, each record starting mGROUP_DATA bytes after the previous one, and stores every value as
' text, with flags as "0" or "1" and numbers as decimal strings. SetCondition copies the entry at
' mintGroupSelect into the controls and enables or greys out the dependent controls. ReadMemoryMap
' must run first so the array holds decoded data. Both methods act only when gstrRadioSelect
' converts to the number 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmP25Set
    Inherits System.Windows.Forms.Form

#Region "Private Constant Declarations"
#End Region
#Region "Private Variable Declarations"
#End Region
#Region "Private Structure"
#End Region
#Region "Private Sub SetCondition()"
    ''' <summary>
    ''' Fills the controls from the group entry at mintGroupSelect, which ReadMemoryMap fills only
    ''' for indexes 0 to 9. cboEmergencyTime and updEmergencySpeaker take the stored text through
    ''' Val as a SelectedIndex, so those values must be valid item indexes or the assignment throws.
    ''' The key time is formatted "#0.0", so a stored "3" shows as 3.0 and "2.5" as 2.5.
    ''' </summary>
    Private Sub SetCondition()
        ' The flag is set to True before any control is changed and is not reset anywhere in this
        ' method.
        mblnActionFlg = True
        ' CDbl throws if gstrRadioSelect is not numeric text, so it must hold a number before this
        ' method is called. Any other value leaves the form unchanged.
        If CDbl(gstrRadioSelect) = 0 Then
            'MFID
            txtMFID.Text = ConvDecString(mtypP25SetRM71BS(mintGroupSelect).M_MFID, 2)
            'Unit ID
            txtUnitID.Text = ConvDecString(mtypP25SetRM71BS(mintGroupSelect).M_UnitID, 6)
            'SBC Function
            If mtypP25SetRM71BS(mintGroupSelect).M_SBCFunction = "1" Then
                ' Only the exact text "1" counts as on here; ReadMemoryMap writes only "0" or "1"
                ' for this field.
                chkSBCFunction.Checked = True
                txtRadioInhibitPassword.Enabled = True
            Else
                ' Any value other than "1", including an empty string, clears the box and disables
                ' the password field.
                chkSBCFunction.Checked = False
                txtRadioInhibitPassword.Enabled = False
            End If
            ' The box is set again from the numeric value: Val("1") gives 1, which is Checked, and
            ' non-numeric text gives 0, which is Unchecked.
            chkSBCFunction.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_SBCFunction))
            ' The password is shown exactly as read, four characters taken from raw bytes.
            txtRadioInhibitPassword.Text = mtypP25SetRM71BS(mintGroupSelect).M_RadioInhibitPassword


            'Emergency Alarm Send
            chkEmergencyAlarm_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_EmergencyAlarm_Send))
            'Emergency Alarm Receive
            chkEmergencyAlarm_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_EmergencyAlarm_Receive))
            'Call Alert Send
            chkCallAlert_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_CallAlert_Send))
            'Call Alert Receive
            chkCallAlert_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_CallAlert_Receive))
            'Radio Check Send
            chkRadioCheck_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_RadioCheck_Send))
            'Radio Check Receive
            chkRadioCheck_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_RadioCheck_Receive))
            'Radio Inhibit Send
            chkRadioInhibit_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_RadioInhibit_Send))
            'Radio Inhibit Receive
            chkRadioInhibit_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_RadioInhibit_Receive))
            'Radio Uninhibit Send
            chkRadioUninhibit_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_RadioUninhibit_Send))
            'Radio Uninhibit Receive
            chkRadioUninhibit_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_RadioUninhibit_Receive))
            'Status Update Send
            chkStatusUpdate_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_StatusUpdate_Send))
            'Status Update Receive
            chkStatusUpdate_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_StatusUpdate_Receive))
            'Status Request Send
            chkStatusRequest_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_StatusRequest_Send))
            'Status Request Receive
            chkStatusRequest_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_StatusRequest_Receive))
            'Short Message Send
            chkShortMessage_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_ShortMessage_Send))
            'Short Message Receive
            chkShortMessage_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_ShortMessage_Receive))
            'Radio Monitor Send
            chkRadioMonitor_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_RadioMonitor_Send))
            'Radio Monitor Receive
            chkRadioMonitor_Receive.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_RadioMonitor_Receive))
            'Telephone Dialing Send
            chkTelephoneDialing_Send.CheckState = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_TelephoneDialing_Send))
            'Emergency ALARM Group
            txtEmergencyGroup.Text = ConvDecString(mtypP25SetRM71BS(mintGroupSelect).M_EmergencyGroup, 4)
            'Emergency ALARM Access Channel
            txtEmergencyChannel.Text = mtypP25SetRM71BS(mintGroupSelect).M_EmergencyChannel
            'Emergency ALARM Tx Time
            cboEmergencyTime.SelectedIndex = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_EmergencyTime))
            'Emergency ALARM Key Time
            txtEmergencyKeyTime.Text = VB6.Format(mtypP25SetRM71BS(mintGroupSelect).M_EmergencyKeyTime, "#0.0")
            'Emergency ALARM Interval Time
            txtEmergencyIntervalTime.Text = mtypP25SetRM71BS(mintGroupSelect).M_EmergencyIntervalTime
            'Emergency ALARM Speaker
            updEmergencySpeaker.SelectedIndex = CInt(Val(mtypP25SetRM71BS(mintGroupSelect).M_EmergencySpeaker))
            'SBC Function
            If chkSBCFunction.CheckState Then
                ' This branch runs when the SBC box state is nonzero. With Option Strict Off the
                ' state converts to Boolean, so Indeterminate (2) is treated as on, the same as
                ' Checked.
                lblRadioInhibitPassword.Enabled = True
                txtRadioInhibitPassword.Enabled = True
                ' FromOle(&HFFFFFF) gives white, used for every enabled input here; disabled
                ' inputs get &HC0C0C0, a light gray.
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
                ' Only the send box exists for telephone dialing, so this row has no receive
                ' control to enable.
                chkTelephoneDialing_Send.Enabled = True
                'Emergency Alarm Send
                If chkEmergencyAlarm_Send.CheckState Then
                    ' The emergency detail controls are enabled only when SBC is on and emergency
                    ' alarm send is checked; both conditions come from the values just loaded.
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
                    ' With SBC on but emergency send off, the detail fields keep their loaded
                    ' values but are disabled and grayed.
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
            Else
                ' With SBC off, every SBC row and every emergency detail control is disabled,
                ' whatever the emergency send box holds.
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
                ' These lines repeat the gray-out of the emergency send-off branch, so with SBC
                ' off the detail controls end up disabled regardless of their stored flags.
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
        End If
    End Sub
#End Region
#Region "メモリーマップの読み込み"
    ''' <summary>
    ''' Decodes groups 0 to 9 from gbytMemoryMap. Field offsets run from 770 to 793 plus mGROUP_DATA
    ''' times the group number, so the image must hold at least 794 + 9 * mGROUP_DATA bytes. Values
    ''' are stored as strings that SetCondition later converts back with Val or shows directly.
    ''' </summary>
    Private Sub ReadMemoryMap()
        Dim strHex As String
        Dim intNO As Integer

        ' Same numeric check on gstrRadioSelect as in SetCondition; for other values the array is
        ' left as it was.
        If CDbl(gstrRadioSelect) = 0 Then
            'MFID
            For intNO = 0 To 9
                ' The MFID is the single byte at offset 770 of each record, stored as its decimal
                ' value.
                mtypP25SetRM71BS(intNO).M_MFID = gbytMemoryMap(770 + mGROUP_DATA * intNO)
            Next intNO
            'Unit ID
            For intNO = 0 To 9
                ' The unit ID is a 24-bit big-endian number from bytes 772 to 774. For example,
                ' bytes 1, 2 and 3 give 65536 + 512 + 3 = 66051, kept as decimal text despite the
                ' variable name.
                strHex = CStr(gbytMemoryMap(772 + mGROUP_DATA * intNO) * 65536)
                strHex = CStr(CDbl(strHex) + gbytMemoryMap(773 + mGROUP_DATA * intNO) * 256)
                strHex = CStr(CDbl(strHex) + gbytMemoryMap(774 + mGROUP_DATA * intNO))
                mtypP25SetRM71BS(intNO).M_UnitID = strHex
            Next intNO
            'SBC Function
            For intNO = 0 To 9
                ' The "0" is overwritten at once by the decoded bit on the next line.
                mtypP25SetRM71BS(intNO).M_SBCFunction = "0"
                ' Bit 0 of byte 776 is the SBC flag. Masking with 1 and dividing by 2^0 gives 0 or
                ' 1, and CStr turns it into "0" or "1".
                mtypP25SetRM71BS(intNO).M_SBCFunction = CStr(((gbytMemoryMap(776 + mGROUP_DATA * intNO) And 1) / 2 ^ 0))
            Next intNO
            'Radio Inhibit Password
            For intNO = 0 To 9
                ' The password is four bytes, 790 to 793, each turned into one character with Chr,
                ' which maps bytes by the current code page. A zero byte becomes a Chr(0)
                ' character rather than ending the string.
                strHex = Chr(gbytMemoryMap(790 + mGROUP_DATA * intNO))
                strHex = strHex & Chr(gbytMemoryMap(791 + mGROUP_DATA * intNO))
                strHex = strHex & Chr(gbytMemoryMap(792 + mGROUP_DATA * intNO))
                strHex = strHex & Chr(gbytMemoryMap(793 + mGROUP_DATA * intNO))
                mtypP25SetRM71BS(intNO).M_RadioInhibitPassword = strHex
            Next intNO
            ' Bit k of a byte is read as (byte And 2^k) / 2^k, giving "0" or "1". Send flags use
            ' byte 778 bits 0 to 7 and byte 779 bits 0 and 1; receive flags use byte 780 bits 0 to
            ' 7 and byte 781 bit 0. For example, byte 778 = 5 sets emergency alarm send and radio
            ' check send to "1" and call alert send to "0". The speaker flag is bit 4 of byte 776,
            ' the same byte as the SBC flag.
            For intNO = 0 To 9
                'Emergency Alarm Send
                mtypP25SetRM71BS(intNO).M_EmergencyAlarm_Send = CStr(((gbytMemoryMap(778 + mGROUP_DATA * intNO) And 1) / 2 ^ 0))
                'Emergency Alarm Receive
                mtypP25SetRM71BS(intNO).M_EmergencyAlarm_Receive = CStr(((gbytMemoryMap(780 + mGROUP_DATA * intNO) And 1) / 2 ^ 0))
                'Call Alert Send
                mtypP25SetRM71BS(intNO).M_CallAlert_Send = CStr(((gbytMemoryMap(778 + mGROUP_DATA * intNO) And 2) / 2 ^ 1))
                'Call Alert Receive
                mtypP25SetRM71BS(intNO).M_CallAlert_Receive = CStr(((gbytMemoryMap(780 + mGROUP_DATA * intNO) And 2) / 2 ^ 1))
                'Radio Check Send
                mtypP25SetRM71BS(intNO).M_RadioCheck_Send = CStr(((gbytMemoryMap(778 + mGROUP_DATA * intNO) And 4) / 2 ^ 2))
                'Radio Check Receive
                mtypP25SetRM71BS(intNO).M_RadioCheck_Receive = CStr(((gbytMemoryMap(780 + mGROUP_DATA * intNO) And 4) / 2 ^ 2))
                'Radio Inhibit Send
                mtypP25SetRM71BS(intNO).M_RadioInhibit_Send = CStr(((gbytMemoryMap(778 + mGROUP_DATA * intNO) And 8) / 2 ^ 3))
                'Radio Inhibit Receive
                mtypP25SetRM71BS(intNO).M_RadioInhibit_Receive = CStr(((gbytMemoryMap(780 + mGROUP_DATA * intNO) And 8) / 2 ^ 3))
                'Radio Uninhibit Send
                mtypP25SetRM71BS(intNO).M_RadioUninhibit_Send = CStr(((gbytMemoryMap(778 + mGROUP_DATA * intNO) And 16) / 2 ^ 4))
                'Radio Uninhibit Receive
                mtypP25SetRM71BS(intNO).M_RadioUninhibit_Receive = CStr(((gbytMemoryMap(780 + mGROUP_DATA * intNO) And 16) / 2 ^ 4))
                'Status Update Send
                mtypP25SetRM71BS(intNO).M_StatusUpdate_Send = CStr(((gbytMemoryMap(778 + mGROUP_DATA * intNO) And 32) / 2 ^ 5))
                'Status Update Receive
                mtypP25SetRM71BS(intNO).M_StatusUpdate_Receive = CStr(((gbytMemoryMap(780 + mGROUP_DATA * intNO) And 32) / 2 ^ 5))
                'Status Request Send
                mtypP25SetRM71BS(intNO).M_StatusRequest_Send = CStr(((gbytMemoryMap(778 + mGROUP_DATA * intNO) And 64) / 2 ^ 6))
                'Status Request Receive
                mtypP25SetRM71BS(intNO).M_StatusRequest_Receive = CStr(((gbytMemoryMap(780 + mGROUP_DATA * intNO) And 64) / 2 ^ 6))
                'Short Message Send
                mtypP25SetRM71BS(intNO).M_ShortMessage_Send = CStr(((gbytMemoryMap(778 + mGROUP_DATA * intNO) And 128) / 2 ^ 7))
                'Short Message Receive
                mtypP25SetRM71BS(intNO).M_ShortMessage_Receive = CStr(((gbytMemoryMap(780 + mGROUP_DATA * intNO) And 128) / 2 ^ 7))
                'Radio Monitor Send
                mtypP25SetRM71BS(intNO).M_RadioMonitor_Send = CStr(((gbytMemoryMap(779 + mGROUP_DATA * intNO) And 1) / 2 ^ 0))
                'Radio Monitor Receive
                mtypP25SetRM71BS(intNO).M_RadioMonitor_Receive = CStr(((gbytMemoryMap(781 + mGROUP_DATA * intNO) And 1) / 2 ^ 0))
                'Telephone Dialing Send
                mtypP25SetRM71BS(intNO).M_TelephoneDialing_Send = CStr(((gbytMemoryMap(779 + mGROUP_DATA * intNO) And 2) / 2 ^ 1))
                'Emergency ALARM Group
                strHex = CStr(gbytMemoryMap(782 + mGROUP_DATA * intNO) * 256)
                ' The emergency group is a 16-bit big-endian value from bytes 782 and 783; bytes
                ' 18 and 52 give 18 * 256 + 52 = 4660.
                strHex = CStr(CDbl(strHex) + gbytMemoryMap(783 + mGROUP_DATA * intNO))
                mtypP25SetRM71BS(intNO).M_EmergencyGroup = strHex
                'Emergency ALARM Access Channel
                mtypP25SetRM71BS(intNO).M_EmergencyChannel = ""
                ' When both channel bytes are zero the channel stays an empty string, so the text
                ' box is left blank instead of showing 0.
                If gbytMemoryMap(784 + mGROUP_DATA * intNO) <> 0 Or gbytMemoryMap(785 + mGROUP_DATA * intNO) <> 0 Then
                    ' Otherwise the channel is the 16-bit big-endian value of bytes 784 and 785;
                    ' bytes 0 and 10 give "10".
                    mtypP25SetRM71BS(intNO).M_EmergencyChannel = CStr(gbytMemoryMap(784 + mGROUP_DATA * intNO) * 256 + gbytMemoryMap(785 + mGROUP_DATA * intNO))
                End If
                'Emergency ALARM Tx Time 
                mtypP25SetRM71BS(intNO).M_EmergencyTime = "0"
                ' The Tx time byte is stored raw and later used directly as the combo box index,
                ' so byte 2 selects the third item.
                mtypP25SetRM71BS(intNO).M_EmergencyTime = CStr(gbytMemoryMap(786 + mGROUP_DATA * intNO))
                'Emergency ALARM Key Time
                mtypP25SetRM71BS(intNO).M_EmergencyKeyTime = ""
                ' The key time byte is in tenths: 25 becomes "2.5" and 30 becomes "3", which
                ' SetCondition then shows as 3.0.
                mtypP25SetRM71BS(intNO).M_EmergencyKeyTime = CStr(gbytMemoryMap(787 + mGROUP_DATA * intNO) / 10 ^ 1)
                'Emergency ALARM Interval Time
                mtypP25SetRM71BS(intNO).M_EmergencyIntervalTime = "0"
                ' The interval time is the raw byte value at offset 788, shown unchanged in its
                ' text box.
                mtypP25SetRM71BS(intNO).M_EmergencyIntervalTime = CStr(gbytMemoryMap(788 + mGROUP_DATA * intNO))
                'Emergency ALARM Speaker
                mtypP25SetRM71BS(intNO).M_EmergencySpeaker = CStr(((gbytMemoryMap(776 + mGROUP_DATA * intNO) And 16) / 2 ^ 4))
            Next intNO
        End If
    End Sub
#End Region
End Class
