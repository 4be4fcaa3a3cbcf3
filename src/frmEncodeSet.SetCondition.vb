' Copies stored encode settings into the encode form's controls. When gstrRadioSelect is 0, the
' values come from the mtypEncodeSetRM71BS entry for the current group mintGroupSelect, and a
' per-group single-tone flag decides whether the single-tone time combo is usable. Otherwise they
' come from the single mtypEncodeSet record, and the tone period is also set from the encode menu.
' mblnActionFlg stays True around the whole fill. Option Strict Off lets the numeric fields go
' straight into Text and SelectedIndex through implicit conversion.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmEncodeSet
    Inherits System.Windows.Forms.Form

    Private Sub SetCondition()

        ' Raised before any control is touched and lowered only at the very end, so every
        ' assignment below happens while it is True.
        mblnActionFlg = True
        ' The group branch indexes mtypEncodeSetRM71BS by mintGroupSelect, so that value must be a
        ' valid index into the array.
        If gstrRadioSelect = 0 Then
            '//A.Setting History START//
            cbo5ToneSet.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_5ToneSet
            ' Each stored value must lie within its combo's item range; an index past the last
            ' item makes the SelectedIndex assignment throw.
            cboEncodeDigit.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeDigit
            txtEncodeNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeNo
            cboEncodeDelay.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeDelay
            cboFrstToneTime.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_FirstToneTime
            cboRepeatToneNo.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_RepeatToneNo
            cboCallingTime.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_CallingTime
            cboEncodeFormat.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeFormat
            cboApauseTime.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_APauseTime
            txtREncodeNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_REncodeNo
            cboRFirstToneTime.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_RFirstToneTime
            cboBpauseTime.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_BPauseTime
            txtAniEncodeNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_AniEncodeNo
            cboAniEncodeMode.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_AniEncodeMode
            txtAniIntervalTime.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_AniIntervalTime
            txtEmergencyNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyNo
            cboEmergencyMode.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyMode
            txtEmergencyChannel.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyChannel
            cboEmergencyTime.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyTime
            cboEmergencyAlarm.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyAlarm
            updCallRepeaterNo.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_CallRepeaterNo
            txtTransferChannel.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_TransferChannel
            txtTranferNo.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_TransferNo
            updLcdClearbyPtt.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_LcdClearbyPtt
            updDtmfEncode.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_DtmfEncode
            updAttachDecodeNo.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_AttachDecodeNo
            updAutoANIencode.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_AutoANIencode
            updEmergencySpeaker.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencySpeaker
            txtEmergencyKeyTime.Text = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyKeyTime
            cboSingleToneEncodeTime.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_SingleTone
            ' The stored menu value picks which option button in the optEncodeMenu control array
            ' gets checked, so it must be a valid index into that array.
            optEncodeMenu(mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeMenu).Checked = True

            ' The per-group flag decides the single-tone combo's state. If it is off, the index
            ' set above is overridden: for example, a stored E_SingleTone of 2 is shown as 0, with
            ' the combo disabled and greyed.
            If mblnSingleTone(mintGroupSelect) Then
                chkSingleTone.CheckState = System.Windows.Forms.CheckState.Checked
                cboSingleToneEncodeTime.Enabled = True
                ' &HFFFFFF is white as an OLE colour, the enabled look, against the grey &HC0C0C0
                ' used when disabled.
                cboSingleToneEncodeTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                cboSingleToneEncodeTime.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_SingleTone
            Else
                chkSingleTone.CheckState = System.Windows.Forms.CheckState.Unchecked
                cboSingleToneEncodeTime.Enabled = False
                cboSingleToneEncodeTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                cboSingleToneEncodeTime.SelectedIndex = 0
            End If
            '<A.Setting History END>

        Else
            ' In this branch the menu option button is checked first, whereas the group branch
            ' checks it after filling the other controls.
            optEncodeMenu(mtypEncodeSet.E_EncodeMenu).Checked = True
            cbo5ToneSet.SelectedIndex = mtypEncodeSet.E_5ToneSet
            cboEncodeDigit.SelectedIndex = mtypEncodeSet.E_EncodeDigit
            txtEncodeNo.Text = mtypEncodeSet.E_EncodeNo
            cboEncodeDelay.SelectedIndex = mtypEncodeSet.E_EncodeDelay
            cboFrstToneTime.SelectedIndex = mtypEncodeSet.E_FirstToneTime
            cboRepeatToneNo.SelectedIndex = mtypEncodeSet.E_RepeatToneNo
            cboCallingTime.SelectedIndex = mtypEncodeSet.E_CallingTime
            cboEncodeFormat.SelectedIndex = mtypEncodeSet.E_EncodeFormat
            cboApauseTime.SelectedIndex = mtypEncodeSet.E_APauseTime
            txtREncodeNo.Text = mtypEncodeSet.E_REncodeNo
            cboRFirstToneTime.SelectedIndex = mtypEncodeSet.E_RFirstToneTime
            cboBpauseTime.SelectedIndex = mtypEncodeSet.E_BPauseTime
            txtAniEncodeNo.Text = mtypEncodeSet.E_AniEncodeNo
            cboAniEncodeMode.SelectedIndex = mtypEncodeSet.E_AniEncodeMode
            txtAniIntervalTime.Text = mtypEncodeSet.E_AniIntervalTime
            txtEmergencyNo.Text = mtypEncodeSet.E_EmergencyNo
            cboEmergencyMode.SelectedIndex = mtypEncodeSet.E_EmergencyMode
            txtEmergencyChannel.Text = mtypEncodeSet.E_EmergencyChannel
            cboEmergencyTime.SelectedIndex = mtypEncodeSet.E_EmergencyTime
            cboEmergencyAlarm.SelectedIndex = mtypEncodeSet.E_EmergencyAlarm
            updCallRepeaterNo.SelectedIndex = mtypEncodeSet.E_CallRepeaterNo
            txtTransferChannel.Text = mtypEncodeSet.E_TransferChannel
            txtTranferNo.Text = mtypEncodeSet.E_TransferNo
            updLcdClearbyPtt.SelectedIndex = mtypEncodeSet.E_LcdClearbyPtt
            updDtmfEncode.SelectedIndex = mtypEncodeSet.E_DtmfEncode
            updAttachDecodeNo.SelectedIndex = mtypEncodeSet.E_AttachDecodeNo
            updAutoANIencode.SelectedIndex = mtypEncodeSet.E_AutoANIencode
            updEmergencySpeaker.SelectedIndex = mtypEncodeSet.E_EmergencySpeaker
            txtEmergencyKeyTime.Text = mtypEncodeSet.E_EmergencyKeyTime

            ' Unlike the group branch, this one sets no enabled state or colour on the single-tone
            ' combo. It only selects the stored index.
            cboSingleToneEncodeTime.SelectedIndex = mtypEncodeSet.E_SingleTone

            ' Only menus 0 and 4 take the five-tone period, and 2 and 6 the DTMF period. Any other
            ' value, for example 3, leaves cboTonePeriod as it was. The group branch never touches
            ' cboTonePeriod.
            Select Case mtypEncodeSet.E_EncodeMenu
                Case 0, 4
                    cboTonePeriod.SelectedIndex = mtypEncodeSet.E_5TonTonePeriod
                Case 2, 6
                    cboTonePeriod.SelectedIndex = mtypEncodeSet.E_DtmfTonePeriod
            End Select

        End If
        ' Runs after either branch, so these six controls always end with no selected item (index
        ' -1), whatever was assigned to them above.
        updCallRepeaterNo.SelectedIndex = -1
        updLcdClearbyPtt.SelectedIndex = -1
        updDtmfEncode.SelectedIndex = -1
        updAttachDecodeNo.SelectedIndex = -1
        updAutoANIencode.SelectedIndex = -1
        updEmergencySpeaker.SelectedIndex = -1
        ' Lowered only after the resets above, so they also happen while the flag is still True.
        mblnActionFlg = False
    End Sub
End Class
