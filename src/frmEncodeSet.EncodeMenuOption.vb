' Reacts to a choice among the encode-menu radio buttons by recording the chosen menu, then
' enabling or disabling the settings fields according to a per-radio, per-menu character mask in
' gstrIniEnc. It then switches the form between two code alphabets, held in mstr5ToneTable and
' mstrDTMFTable. It refreshes tooltips and the tone-period list for the new mode. It also rewrites
' the stored code numbers character by character from the old alphabet to the new one. The
' form-level state mstrFixData ("F", "C" or empty) remembers the current alphabet between calls,
' so the translation only happens when the mode actually changes. mblnActionFlg is held True for
' the whole update.
Option Strict Off
Option Explicit On
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shared handler for the optEncodeMenu radio-button array; CheckedChanged fires both for the
	''' button being cleared and for the one being set, and only the newly checked one does any
	''' work.
	''' </summary>
	Private Sub optEncodeMenu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEncodeMenu.CheckedChanged
        ' Late-bound Checked read, allowed by Option Strict Off; the button losing its check falls
        ' through and nothing changes.
        If eventSender.Checked Then
            ' Position of the sender within the optEncodeMenu control array; it is both the value
            ' stored in E_EncodeMenu and the Select Case key below.
            Dim Index As Short = optEncodeMenu.GetIndex(eventSender)
            ''select menu
            Dim intMenuRecord As Short
            ' During form setup no state is touched; this return happens before mblnActionFlg is
            ' raised, so the flag is left as the caller had it.
            If mblnInitializing = True Then Return
            ' Raised for the whole update and cleared only at the end, so it stays True while the
            ' combo box and text boxes below are refilled and rewritten.
            mblnActionFlg = True
            ' When gstrRadioSelect is 0, the per-group record selected by mintGroupSelect is used;
            ' otherwise the single mtypEncodeSet record is used. The same split is repeated for
            ' the tone period and the code numbers further down.
            If gstrRadioSelect = 0 Then
                mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeMenu = CStr(Index)
            Else
                mtypEncodeSet.E_EncodeMenu = CStr(Index)
            End If
            ' Finds which of options 0, 2, 4, 6 and 7 is checked, so it can pick the mask row;
            ' options 1, 3 and 5 are never matched. If one of those is checked, intMenuRecord
            ' keeps its default of 0 and row 0's mask is used. Example: option 6 checked gives
            ' intMenuRecord = 6.
            Dim intI As Short
            For intI = 0 To 7 'Menu Length
                If intI <> 1 And intI <> 3 And intI <> 5 Then
                    If optEncodeMenu(intI).Checked Then
                        intMenuRecord = intI
                    End If
                End If
            Next intI
            ' Each mask string holds one character per setting, read as a Boolean through CBool (a
            ' "0" disables, a nonzero digit enables). The string needs at least 30 characters,
            ' because Mid past the end yields an empty string, which CBool cannot convert.
            ' Example: with a mask starting "1011", labels 0, 2 and 3 are enabled and label 1 is
            ' disabled.
            For intI = 0 To 29 'SET
                lblEncodeSetting(intI).Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), intI + 1, 1))
            Next intI
            ' The same mask positions 1 to 29 drive the input controls that sit beside labels 0 to
            ' 28. Example: position 3 drives both lblEncodeSetting(2) and txtEncodeNo.
            cbo5ToneSet.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 1, 1))
            cboEncodeDigit.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 2, 1))
            txtEncodeNo.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 3, 1))
            cboTonePeriod.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 4, 1))
            cboEncodeDelay.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 5, 1))
            cboFrstToneTime.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 6, 1))
            cboRepeatToneNo.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 7, 1))
            cboCallingTime.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 8, 1))
            cboEncodeFormat.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 9, 1))
            cboApauseTime.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 10, 1))
            txtREncodeNo.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 11, 1))
            cboRFirstToneTime.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 12, 1))
            cboBpauseTime.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 13, 1))
            txtAniEncodeNo.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 14, 1))
            cboAniEncodeMode.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 15, 1))
            txtAniIntervalTime.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 16, 1))
            ' Label1 shares position 16 with txtAniIntervalTime, so the two always switch
            ' together.
            Label1.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 16, 1))
            txtEmergencyNo.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 17, 1))
            cboEmergencyMode.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 18, 1))
            txtEmergencyChannel.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 19, 1))
            cboEmergencyTime.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 20, 1))
            cboEmergencyAlarm.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 21, 1))
            updCallRepeaterNo.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 22, 1))
            txtTransferChannel.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 23, 1))
            txtTranferNo.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 24, 1))
            updLcdClearbyPtt.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 25, 1))
            updDtmfEncode.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 26, 1))
            updAttachDecodeNo.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 27, 1))
            updAutoANIencode.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 28, 1))
            ' Position 30 has no direct control assignment here; it reaches txtEmergencyKeyTime
            ' and Label2 only through lblEncodeSetting(29), handled next.
            updEmergencySpeaker.Enabled = CBool(Mid(gstrIniEnc(gstrRadioSelect, intMenuRecord), 29, 1))
            ' Reads back lblEncodeSetting(29), which the loop above just set from mask position
            ' 30, so this must stay after that loop.
            If lblEncodeSetting(29).Enabled = False Then
                txtEmergencyKeyTime.Enabled = False
                Label2.Enabled = False
            Else
                txtEmergencyKeyTime.Enabled = True
                Label2.Enabled = True
            End If
            ' These lines read Enabled, so they must follow the assignments above. &HC0C0C0 is a
            ' fixed grey. Enabled boxes take the system window colour (OLE &H80000005, which Mono's
            ' FromOle reads as near black), so they follow the colour scheme. Label1 and Label2 get
            ' no colour change.
            If cbo5ToneSet.Enabled = False Then cbo5ToneSet.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cbo5ToneSet.BackColor = System.Drawing.SystemColors.Window
            If cboEncodeDigit.Enabled = False Then cboEncodeDigit.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboEncodeDigit.BackColor = System.Drawing.SystemColors.Window
            If txtEncodeNo.Enabled = False Then txtEncodeNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtEncodeNo.BackColor = System.Drawing.SystemColors.Window
            If cboTonePeriod.Enabled = False Then cboTonePeriod.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboTonePeriod.BackColor = System.Drawing.SystemColors.Window
            If cboEncodeDelay.Enabled = False Then cboEncodeDelay.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboEncodeDelay.BackColor = System.Drawing.SystemColors.Window
            If cboFrstToneTime.Enabled = False Then cboFrstToneTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboFrstToneTime.BackColor = System.Drawing.SystemColors.Window
            If cboRepeatToneNo.Enabled = False Then cboRepeatToneNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboRepeatToneNo.BackColor = System.Drawing.SystemColors.Window
            If cboCallingTime.Enabled = False Then cboCallingTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboCallingTime.BackColor = System.Drawing.SystemColors.Window
            If cboEncodeFormat.Enabled = False Then cboEncodeFormat.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboEncodeFormat.BackColor = System.Drawing.SystemColors.Window
            If cboApauseTime.Enabled = False Then cboApauseTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboApauseTime.BackColor = System.Drawing.SystemColors.Window
            If txtREncodeNo.Enabled = False Then txtREncodeNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtREncodeNo.BackColor = System.Drawing.SystemColors.Window
            If cboRFirstToneTime.Enabled = False Then cboRFirstToneTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboRFirstToneTime.BackColor = System.Drawing.SystemColors.Window
            If cboBpauseTime.Enabled = False Then cboBpauseTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboBpauseTime.BackColor = System.Drawing.SystemColors.Window
            If txtAniEncodeNo.Enabled = False Then txtAniEncodeNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtAniEncodeNo.BackColor = System.Drawing.SystemColors.Window
            If cboAniEncodeMode.Enabled = False Then cboAniEncodeMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboAniEncodeMode.BackColor = System.Drawing.SystemColors.Window
            If txtAniIntervalTime.Enabled = False Then txtAniIntervalTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtAniIntervalTime.BackColor = System.Drawing.SystemColors.Window
            If txtEmergencyNo.Enabled = False Then txtEmergencyNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtEmergencyNo.BackColor = System.Drawing.SystemColors.Window
            If cboEmergencyMode.Enabled = False Then cboEmergencyMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboEmergencyMode.BackColor = System.Drawing.SystemColors.Window
            If txtEmergencyChannel.Enabled = False Then txtEmergencyChannel.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtEmergencyChannel.BackColor = System.Drawing.SystemColors.Window
            If cboEmergencyTime.Enabled = False Then cboEmergencyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboEmergencyTime.BackColor = System.Drawing.SystemColors.Window
            If cboEmergencyAlarm.Enabled = False Then cboEmergencyAlarm.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else cboEmergencyAlarm.BackColor = System.Drawing.SystemColors.Window
            If updCallRepeaterNo.Enabled = False Then updCallRepeaterNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else updCallRepeaterNo.BackColor = System.Drawing.SystemColors.Window
            If txtTransferChannel.Enabled = False Then txtTransferChannel.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtTransferChannel.BackColor = System.Drawing.SystemColors.Window
            If txtTranferNo.Enabled = False Then txtTranferNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtTranferNo.BackColor = System.Drawing.SystemColors.Window
            If updLcdClearbyPtt.Enabled = False Then updLcdClearbyPtt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else updLcdClearbyPtt.BackColor = System.Drawing.SystemColors.Window
            If updDtmfEncode.Enabled = False Then updDtmfEncode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else updDtmfEncode.BackColor = System.Drawing.SystemColors.Window
            If updAttachDecodeNo.Enabled = False Then updAttachDecodeNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else updAttachDecodeNo.BackColor = System.Drawing.SystemColors.Window
            If updAutoANIencode.Enabled = False Then updAutoANIencode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else updAutoANIencode.BackColor = System.Drawing.SystemColors.Window
            If updEmergencySpeaker.Enabled = False Then updEmergencySpeaker.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else updEmergencySpeaker.BackColor = System.Drawing.SystemColors.Window
            ' txtEmergencyKeyTime is coloured from the state derived from lblEncodeSetting(29)
            ' above, not from a mask position of its own.
            If txtEmergencyKeyTime.Enabled = False Then txtEmergencyKeyTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) Else txtEmergencyKeyTime.BackColor = System.Drawing.SystemColors.Window
            ' Only indices 0, 2, 4, 6 and 7 change the alphabet; for 1, 3 and 5 mstrFixData,
            ' mstrValidData and mstrValidTable keep whatever the previous call left, and the code
            ' numbers below are run through those same tables.
            Select Case Index
                ' Options 0 and 4 put the form in the "F" alphabet, which uses mstr5ToneTable.
                Case 0, 4
                    ' Coming from "C", mstrValidTable is the old DTMF alphabet and mstrValidData
                    ' the new one. The loops below therefore replace a character found at position
                    ' p of mstrDTMFTable with the character at position p of mstr5ToneTable.
                    If mstrFixData = "C" Then
                        mstrFixData = "F"
                        mstrValidData = mstr5ToneTable
                        mstrValidTable = mstrDTMFTable
                    Else
                        ' Already in "F" or in no mode: both tables are the same, so the character
                        ' lookup below returns each character unchanged and the stored numbers
                        ' stay as they are.
                        mstrFixData = "F"
                        mstrValidData = mstr5ToneTable
                        mstrValidTable = mstr5ToneTable
                    End If
                    ' The hint lists the characters accepted in this mode for all five code-number
                    ' boxes.
                    ToolTip1.SetToolTip(txtEncodeNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
                    ToolTip1.SetToolTip(txtREncodeNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
                    ToolTip1.SetToolTip(txtAniEncodeNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
                    ToolTip1.SetToolTip(txtEmergencyNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
                    ToolTip1.SetToolTip(txtTranferNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
                    ' Clearing the items also drops the current selection, so the saved index is
                    ' reapplied once the ten entries are back.
                    cboTonePeriod.Items.Clear()
                    cboTonePeriod.Items.Add("10 ms")
                    cboTonePeriod.Items.Add("20 ms")
                    cboTonePeriod.Items.Add("30 ms")
                    cboTonePeriod.Items.Add("40 ms")
                    cboTonePeriod.Items.Add("50 ms")
                    cboTonePeriod.Items.Add("60 ms")
                    cboTonePeriod.Items.Add("70 ms")
                    cboTonePeriod.Items.Add("80 ms")
                    cboTonePeriod.Items.Add("90 ms")
                    cboTonePeriod.Items.Add("100 ms")
                    ' ItemData for the ten entries comes from mintDtmfTonePeriod in both alphabet
                    ' modes, in list order, so entry i carries mintDtmfTonePeriod(i).
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 0, mintDtmfTonePeriod(0))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 1, mintDtmfTonePeriod(1))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 2, mintDtmfTonePeriod(2))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 3, mintDtmfTonePeriod(3))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 4, mintDtmfTonePeriod(4))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 5, mintDtmfTonePeriod(5))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 6, mintDtmfTonePeriod(6))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 7, mintDtmfTonePeriod(7))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 8, mintDtmfTonePeriod(8))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 9, mintDtmfTonePeriod(9))
                    ' The saved value is used directly as a list position, so it must lie in 0 to
                    ' 9 (or be -1 for no selection) or the assignment throws. In this mode it is
                    ' read from E_5TonTonePeriod.
                    If gstrRadioSelect = 0 Then cboTonePeriod.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_5TonTonePeriod Else cboTonePeriod.SelectedIndex = mtypEncodeSet.E_5TonTonePeriod
                ' Options 2 and 6 put the form in the "C" alphabet, which uses mstrDTMFTable.
                Case 2, 6
                    ' An empty mstrFixData is grouped with "F" here, so with no mode recorded the
                    ' stored numbers are treated as 5-tone text and translated into DTMF. The
                    ' matching "F" branch above instead treats empty as already 5-tone and leaves
                    ' the numbers alone.
                    If mstrFixData = "F" Or mstrFixData = "" Then
                        mstrFixData = "C"
                        mstrValidData = mstrDTMFTable
                        mstrValidTable = mstr5ToneTable
                    Else
                        ' Already in "C": same table on both sides, so the numbers pass through
                        ' unchanged.
                        mstrFixData = "C"
                        mstrValidData = mstrDTMFTable
                        mstrValidTable = mstrDTMFTable
                    End If
                    ToolTip1.SetToolTip(txtEncodeNo, "Valid Data = 1 2 3 4 5 6 7 8 9 0 * # A B C D")
                    ToolTip1.SetToolTip(txtREncodeNo, "Valid Data = 1 2 3 4 5 6 7 8 9 0 * # A B C D")
                    ToolTip1.SetToolTip(txtAniEncodeNo, "Valid Data = 1 2 3 4 5 6 7 8 9 0 * # A B C D")
                    ToolTip1.SetToolTip(txtEmergencyNo, "Valid Data = 1 2 3 4 5 6 7 8 9 0 * # A B C D")
                    ToolTip1.SetToolTip(txtTranferNo, "Valid Data = 1 2 3 4 5 6 7 8 9 0 * # A B C D")
                    cboTonePeriod.Items.Clear()
                    cboTonePeriod.Items.Add("10 ms")
                    cboTonePeriod.Items.Add("20 ms")
                    cboTonePeriod.Items.Add("30 ms")
                    cboTonePeriod.Items.Add("40 ms")
                    cboTonePeriod.Items.Add("50 ms")
                    cboTonePeriod.Items.Add("60 ms")
                    cboTonePeriod.Items.Add("70 ms")
                    cboTonePeriod.Items.Add("80 ms")
                    cboTonePeriod.Items.Add("90 ms")
                    cboTonePeriod.Items.Add("100 ms")
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 0, mintDtmfTonePeriod(0))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 1, mintDtmfTonePeriod(1))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 2, mintDtmfTonePeriod(2))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 3, mintDtmfTonePeriod(3))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 4, mintDtmfTonePeriod(4))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 5, mintDtmfTonePeriod(5))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 6, mintDtmfTonePeriod(6))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 7, mintDtmfTonePeriod(7))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 8, mintDtmfTonePeriod(8))
                    Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemData(cboTonePeriod, 9, mintDtmfTonePeriod(9))
                    ' Same list as the 5-tone case; only the saved index differs, coming from
                    ' E_DtmfTonePeriod.
                    If gstrRadioSelect = 0 Then cboTonePeriod.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_DtmfTonePeriod Else cboTonePeriod.SelectedIndex = mtypEncodeSet.E_DtmfTonePeriod
                ' Option 7 keeps the current alphabet and only resets the tone period.
                Case 7
                    ' Picks the first entry of whatever list the combo box currently holds,
                    ' without refilling it; this needs at least one item to be present.
                    cboTonePeriod.SelectedIndex = 0
                    ' Both tables are set to the current alphabet, so the translation below
                    ' returns each character unchanged.
                    If mstrFixData = "F" Then
                        mstrValidData = mstr5ToneTable
                        mstrValidTable = mstr5ToneTable
                    ElseIf mstrFixData = "C" Then
                        mstrValidData = mstrDTMFTable
                        mstrValidTable = mstrDTMFTable
                    Else
                        ' With no known mode, mstrValidData and mstrValidTable are not touched and
                        ' keep their values from the earlier call.
                        mstrFixData = ""
                    End If
            End Select

            Dim intPosition As Short
            Dim strTemp As String
            ' Translation pass. For each stored code number, each character is looked up in
            ' mstrValidTable; if found at position p, it is replaced by character p of
            ' mstrValidData, and if not found it is copied as is. Example: if '#' were the 12th
            ' character of mstrValidTable, it would become the 12th character of mstrValidData.
            If gstrRadioSelect = "0" Then
                ' In the per-group branch, each number is processed only when its text box is
                ' non-empty; an empty box leaves the stored field alone.
                If Len(txtEncodeNo.Text) Then
                    strTemp = ""
                    ' The loop count comes from the text box length, but the characters come from
                    ' the record field, so the two are expected to hold the same text.
                    For intI = 1 To Len(txtEncodeNo.Text)
                        intPosition = InStr(mstrValidTable, Mid(mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeNo, intI, 1))
                        ' InStr gives 0 for a character outside the old alphabet, and that
                        ' character is kept rather than dropped, so the length is preserved.
                        If intPosition = 0 Then
                            strTemp = strTemp & Mid(mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeNo, intI, 1)
                        Else
                            strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                        End If
                    Next intI
                    ' The record is updated first and the text box is then loaded from it, so the
                    ' two end up identical.
                    mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeNo = strTemp
                    txtEncodeNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeNo

                End If
                ' Same translation for the repeat code number.
                If Len(txtREncodeNo.Text) Then
                    strTemp = ""
                    For intI = 1 To Len(txtREncodeNo.Text)
                        intPosition = InStr(mstrValidTable, Mid(mtypEncodeSetRM71BS(mintGroupSelect).E_REncodeNo, intI, 1))
                        If intPosition = 0 Then
                            strTemp = strTemp & Mid(mtypEncodeSetRM71BS(mintGroupSelect).E_REncodeNo, intI, 1)
                        Else
                            strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                        End If
                    Next intI
                    mtypEncodeSetRM71BS(mintGroupSelect).E_REncodeNo = strTemp
                    txtREncodeNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_REncodeNo
                End If
                ' Same translation for the ANI code number.
                If Len(txtAniEncodeNo.Text) Then
                    strTemp = ""
                    For intI = 1 To Len(txtAniEncodeNo.Text)
                        intPosition = InStr(mstrValidTable, Mid(mtypEncodeSetRM71BS(mintGroupSelect).E_AniEncodeNo, intI, 1))
                        If intPosition = 0 Then
                            strTemp = strTemp & Mid(mtypEncodeSetRM71BS(mintGroupSelect).E_AniEncodeNo, intI, 1)
                        Else
                            strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                        End If
                    Next intI
                    mtypEncodeSetRM71BS(mintGroupSelect).E_AniEncodeNo = strTemp
                    txtAniEncodeNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_AniEncodeNo
                End If
                ' Same translation for the emergency code number.
                If Len(txtEmergencyNo.Text) Then
                    strTemp = ""
                    For intI = 1 To Len(txtEmergencyNo.Text)
                        intPosition = InStr(mstrValidTable, Mid(mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyNo, intI, 1))
                        If intPosition = 0 Then
                            strTemp = strTemp & Mid(mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyNo, intI, 1)
                        Else
                            strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                        End If
                    Next intI
                    mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyNo = strTemp
                    txtEmergencyNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyNo
                End If
                ' Unlike the other four, the per-group transfer number is not translated: if its
                ' box has text, both the field and the box are set to an empty string.
                If Len(txtTranferNo.Text) Then
                    strTemp = ""
                    mtypEncodeSetRM71BS(mintGroupSelect).E_TransferNo = strTemp
                    txtTranferNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_TransferNo
                End If
            Else
                ' Single-record branch: these loops run even when a text box is empty. The encode
                ' number is still sized by its text box, as in the per-group branch.
                strTemp = ""
                For intI = 1 To Len(txtEncodeNo.Text)
                    intPosition = InStr(mstrValidTable, Mid(mtypEncodeSet.E_EncodeNo, intI, 1))
                    If intPosition = 0 Then
                        strTemp = strTemp & Mid(mtypEncodeSet.E_EncodeNo, intI, 1)
                    Else
                        strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                    End If
                Next intI
                mtypEncodeSet.E_EncodeNo = strTemp
                txtEncodeNo.Text = mtypEncodeSet.E_EncodeNo

                strTemp = ""
                ' The remaining numbers are read over a fixed eight positions, so any characters
                ' after the eighth are not carried into the rewritten value.
                For intI = 1 To 8
                    intPosition = InStr(mstrValidTable, Mid(mtypEncodeSet.E_REncodeNo, intI, 1))
                    If intPosition = 0 Then
                        strTemp = strTemp & Mid(mtypEncodeSet.E_REncodeNo, intI, 1)
                    Else
                        strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                    End If
                Next intI
                mtypEncodeSet.E_REncodeNo = strTemp
                txtREncodeNo.Text = mtypEncodeSet.E_REncodeNo

                strTemp = ""
                For intI = 1 To 8
                    intPosition = InStr(mstrValidTable, Mid(mtypEncodeSet.E_AniEncodeNo, intI, 1))
                    If intPosition = 0 Then
                        strTemp = strTemp & Mid(mtypEncodeSet.E_AniEncodeNo, intI, 1)
                    Else
                        strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                    End If
                Next intI
                mtypEncodeSet.E_AniEncodeNo = strTemp
                txtAniEncodeNo.Text = mtypEncodeSet.E_AniEncodeNo

                strTemp = ""
                For intI = 1 To 8
                    intPosition = InStr(mstrValidTable, Mid(mtypEncodeSet.E_EmergencyNo, intI, 1))
                    If intPosition = 0 Then
                        strTemp = strTemp & Mid(mtypEncodeSet.E_EmergencyNo, intI, 1)
                    Else
                        strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                    End If
                Next intI
                mtypEncodeSet.E_EmergencyNo = strTemp
                txtEmergencyNo.Text = mtypEncodeSet.E_EmergencyNo

                ' Here the transfer number is translated like the others rather than cleared as in
                ' the per-group branch.
                strTemp = ""
                For intI = 1 To 8
                    intPosition = InStr(mstrValidTable, Mid(mtypEncodeSet.E_TransferNo, intI, 1))
                    If intPosition = 0 Then
                        strTemp = strTemp & Mid(mtypEncodeSet.E_TransferNo, intI, 1)
                    Else
                        strTemp = strTemp & Mid(mstrValidData, intPosition, 1)
                    End If
                Next intI
                mtypEncodeSet.E_TransferNo = strTemp
                txtTranferNo.Text = mtypEncodeSet.E_TransferNo
            End If
            ' Lowered only on this path; the early return for initialising and the unchecked path
            ' never reach it.
            mblnActionFlg = False
        End If

	End Sub
End Class
