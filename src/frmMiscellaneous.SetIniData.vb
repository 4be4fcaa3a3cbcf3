' Converts the form's working Miscellaneous settings, held mostly as list indices in
' mtypMiscellRM71BS or mtypMiscell, into the text values stored in gMiscelRM71BS or gMiscel for
' the INI write. When gstrRadioSelect is 0 it fills ten per-group records and reads each group's
' squelch-mode bit from gbytMemoryMap, stepping mGROUP_DATA bytes per group; otherwise it fills
' the single gMiscel record and reads that bit from a fixed offset. Most values are turned into
' text with VB6.GetItemString on the matching control, so those controls must already hold their
' item lists. Indices above a fixed limit or the control's current item count fall back to item 0.
' The function returns True whenever it completes.
Option Strict Off
Option Explicit On
Partial Friend Class frmMiscellaneous
    Inherits System.Windows.Forms.Form

    '=================================================
    ' Miscellaneous Form data write
    '=================================================
    Public Function subSetIniData() As Boolean
        ' Group index for the per-group branch, running 0 through 9, so gMiscelRM71BS and
        ' mtypMiscellRM71BS must both accept indices up to 9.
        Dim ibytLoopc As Integer

        '    ini file write
        ' Common mode
        Dim bRet As Boolean

        ' Choosing this branch fills all ten group records; the other branch fills only the single
        ' gMiscel record.
        If gstrRadioSelect = 0 Then
            For ibytLoopc = 0 To 9
                ' Each group's settings block lies mGROUP_DATA bytes after the previous one, and
                ' bit 0 of the byte at offset &H202 in that block selects the squelch mode. For
                ' group 2 the byte read is gbytMemoryMap(&H202 + 2 * mGROUP_DATA). A set bit
                ' selects the fixed list and a clear bit selects the variable list.
                If (gbytMemoryMap(&H202 + mGROUP_DATA * ibytLoopc) And &H1) = &H1 Then
                    ' Only one squelch field carries a value at a time. The inactive field is
                    ' blanked so the record shows which mode is active.
                    gMiscelRM71BS(ibytLoopc).Mis_SquelchSetVar = ""
                    ' VB6.GetItemString returns the text of the control's item at the given index.
                    ' That converts the stored index back into the text shown in the list.
                    gMiscelRM71BS(ibytLoopc).Mis_SquelchSetFix = VB6.GetItemString(cboSquelchSetFix, mtypMiscellRM71BS(ibytLoopc).M_SquelchSetFix)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_SquelchSetFix = ""
                    gMiscelRM71BS(ibytLoopc).Mis_SquelchSetVar = VB6.GetItemString(cboSquelchSetVer, mtypMiscellRM71BS(ibytLoopc).M_SquelchSetVar)
                End If
                ' The time-out value is copied directly without a control lookup, so the record
                ' keeps whatever form the working copy holds.
                gMiscelRM71BS(ibytLoopc).Mis_TtlTime = mtypMiscellRM71BS(ibytLoopc).M_TtlTime
                gMiscelRM71BS(ibytLoopc).Mis_KeyOnBeep = VB6.GetItemString(updKeyONBeep, mtypMiscellRM71BS(ibytLoopc).M_KeyOnBeep)
                gMiscelRM71BS(ibytLoopc).Mis_PttOnBeep = VB6.GetItemString(updPTTONBeep, mtypMiscellRM71BS(ibytLoopc).M_PttOnBeep)
                gMiscelRM71BS(ibytLoopc).Mis_PttOffBeep = VB6.GetItemString(updPTTOFFBeep, mtypMiscellRM71BS(ibytLoopc).M_PttOffBeep)
                gMiscelRM71BS(ibytLoopc).Mis_PowOffTime = VB6.GetItemString(cboPOWOFFTime, mtypMiscellRM71BS(ibytLoopc).M_PowOffTime)
                ' TX inhibit indices of 8 or more are replaced with item 0, so only indices 0 to 7
                ' are looked up in cboTXInhibit.
                If mtypMiscellRM71BS(ibytLoopc).M_TxInhibit >= 8 Then
                    gMiscelRM71BS(ibytLoopc).Mis_TxInhibit = VB6.GetItemString(cboTXInhibit, 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_TxInhibit = VB6.GetItemString(cboTXInhibit, mtypMiscellRM71BS(ibytLoopc).M_TxInhibit)
                End If
                gMiscelRM71BS(ibytLoopc).Mis_PowerSaveTime = VB6.GetItemString(cboPowerSaveTime, mtypMiscellRM71BS(ibytLoopc).M_PowerSaveTime)
                gMiscelRM71BS(ibytLoopc).Mis_CtcssMute = VB6.GetItemString(updCTSSMute, mtypMiscellRM71BS(ibytLoopc).M_CtcssMute)
                gMiscelRM71BS(ibytLoopc).Mis_DecOutAlways = VB6.GetItemString(updDecodeoutalways, mtypMiscellRM71BS(ibytLoopc).M_DecOutAlways)
                gMiscelRM71BS(ibytLoopc).Mis_TxPowerChange = VB6.GetItemString(updTXPowerChange, mtypMiscellRM71BS(ibytLoopc).M_TxPowerChange)
                gMiscelRM71BS(ibytLoopc).Mis_PowerOnResume = VB6.GetItemString(updPoweronResume, mtypMiscellRM71BS(ibytLoopc).M_PowerOnResume)
                gMiscelRM71BS(ibytLoopc).Mis_ToneSystemChange = VB6.GetItemString(updToneSystemChange, mtypMiscellRM71BS(ibytLoopc).M_ToneSystemChange)
                gMiscelRM71BS(ibytLoopc).Mis_InfomationDisplay = VB6.GetItemString(updInformationDisplay, mtypMiscellRM71BS(ibytLoopc).M_InfomationDisplay)
                gMiscelRM71BS(ibytLoopc).Mis_CHNameDelay = VB6.GetItemString(cboCHNameDelay, mtypMiscellRM71BS(ibytLoopc).M_CHNameDelay)
                gMiscelRM71BS(ibytLoopc).Mis_AutoVoiceMute = VB6.GetItemString(updAutoVoiceMute, mtypMiscellRM71BS(ibytLoopc).M_AutoVoiceMute)
                gMiscelRM71BS(ibytLoopc).Mis_LowBatteryAlarm = VB6.GetItemString(updLowBatteryAlarm, mtypMiscellRM71BS(ibytLoopc).M_LowBatteryAlarm)
                ' Each of the three key-lock flags becomes "DIS" only when its working value is
                ' exactly 1. A value of 0, or any other value, gives "ENA".
                If mtypMiscellRM71BS(ibytLoopc).M_PttKey = 1 Then gMiscelRM71BS(ibytLoopc).Mis_PttKey = "DIS" Else gMiscelRM71BS(ibytLoopc).Mis_PttKey = "ENA"
                If mtypMiscellRM71BS(ibytLoopc).M_CellKey = 1 Then gMiscelRM71BS(ibytLoopc).Mis_CellKey = "DIS" Else gMiscelRM71BS(ibytLoopc).Mis_CellKey = "ENA"
                If mtypMiscellRM71BS(ibytLoopc).M_MuteKey = 1 Then gMiscelRM71BS(ibytLoopc).Mis_MuteKey = "DIS" Else gMiscelRM71BS(ibytLoopc).Mis_MuteKey = "ENA"
                ' The starting channel and message are copied through unchanged rather than looked
                ' up in a list.
                gMiscelRM71BS(ibytLoopc).Mis_StartingChannel = mtypMiscellRM71BS(ibytLoopc).M_StartingChannel
                gMiscelRM71BS(ibytLoopc).Mis_StartingMessage = mtypMiscellRM71BS(ibytLoopc).M_StartingMessage
                ' The "#0.0" format always gives one decimal place and at least one digit before
                ' the point. For example, 3 becomes "3.0" and 0.5 becomes "0.5".
                gMiscelRM71BS(ibytLoopc).Mis_AutoTxResetTime = VB6.Format(mtypMiscellRM71BS(ibytLoopc).M_AutoTxResetTime, "#0.0")
                gMiscelRM71BS(ibytLoopc).Mis_AutoTxResetTimeDig = VB6.Format(mtypMiscellRM71BS(ibytLoopc).M_AutoTxResetTimeDig, "#0.0")
                ' The hang time is blanked first. That way an empty working value leaves the
                ' record empty instead of keeping a value stored by an earlier call.
                gMiscelRM71BS(ibytLoopc).Mis_HangTime = ""
                If mtypMiscellRM71BS(ibytLoopc).M_HangTime <> "" Then
                    gMiscelRM71BS(ibytLoopc).Mis_HangTime = VB6.Format(mtypMiscellRM71BS(ibytLoopc).M_HangTime, "#0.0")
                End If
                ' The hang-time mode follows the same rule as the hang time: blank unless the
                ' working copy has text, and then copied without formatting.
                gMiscelRM71BS(ibytLoopc).Mis_HangTimeMode = ""
                If mtypMiscellRM71BS(ibytLoopc).M_HangTimeMode <> "" Then
                    gMiscelRM71BS(ibytLoopc).Mis_HangTimeMode = mtypMiscellRM71BS(ibytLoopc).M_HangTimeMode
                End If
                ' The VOX reset time is formatted the same way as the auto TX reset times, to one
                ' decimal place.
                gMiscelRM71BS(ibytLoopc).Mis_VOXResetTime = VB6.Format(mtypMiscellRM71BS(ibytLoopc).M_VOXResetTime, "#0.0")
                ' Setting the result inside the loop has no effect on the outcome, because the
                ' result is set to True again after both branches.
                bRet = True
                '' New Added.
                If mtypMiscellRM71BS(ibytLoopc).M_F0KeyAssign >= 11 Then
                    ' For each of the three programmable keys, an index of 11 or more falls back
                    ' to the first item, so only indices 0 to 10 reach the list. cboKeyAssign(0),
                    ' (1) and (2) serve the F0, F1 and OPT keys in that order.
                    gMiscelRM71BS(ibytLoopc).Mis_F0KeyAssign = VB6.GetItemString(cboKeyAssign(0), 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_F0KeyAssign = VB6.GetItemString(cboKeyAssign(0), mtypMiscellRM71BS(ibytLoopc).M_F0KeyAssign)
                End If
                If mtypMiscellRM71BS(ibytLoopc).M_F1KeyAssign >= 11 Then
                    gMiscelRM71BS(ibytLoopc).Mis_F1KeyAssign = VB6.GetItemString(cboKeyAssign(1), 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_F1KeyAssign = VB6.GetItemString(cboKeyAssign(1), mtypMiscellRM71BS(ibytLoopc).M_F1KeyAssign)
                End If
                If mtypMiscellRM71BS(ibytLoopc).M_OptKeyAssign >= 11 Then
                    gMiscelRM71BS(ibytLoopc).Mis_OPTKeyAssign = VB6.GetItemString(cboKeyAssign(2), 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_OPTKeyAssign = VB6.GetItemString(cboKeyAssign(2), mtypMiscellRM71BS(ibytLoopc).M_OptKeyAssign)
                End If

                '' Added support for Style G
                If mtypMiscellRM71BS(ibytLoopc).M_RepeaterMode >= 2 Then
                    ' Repeater mode has only indices 0 and 1 passed through; any value of 2 or
                    ' more is written as item 0.
                    gMiscelRM71BS(ibytLoopc).Mis_RepeaterMode = VB6.GetItemString(CboRepeaterMode, 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_RepeaterMode = VB6.GetItemString(CboRepeaterMode, mtypMiscellRM71BS(ibytLoopc).M_RepeaterMode)
                End If

                ''-new
                If mtypMiscellRM71BS(ibytLoopc).M_VotingTone > CboVotingTone.Items.Count - 1 Then
                    gMiscelRM71BS(ibytLoopc).Mis_VotingTone = VB6.GetItemString(CboVotingTone, 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_VotingTone = VB6.GetItemString(CboVotingTone, mtypMiscellRM71BS(ibytLoopc).M_VotingTone)
                End If
                If mtypMiscellRM71BS(ibytLoopc).M_CTCSScutoff > CboCTCSScutoff.Items.Count - 1 Then
                    gMiscelRM71BS(ibytLoopc).Mis_CTCSScutoff = VB6.GetItemString(CboCTCSScutoff, 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_CTCSScutoff = VB6.GetItemString(CboCTCSScutoff, mtypMiscellRM71BS(ibytLoopc).M_CTCSScutoff)
                End If
                ' CboCTCSSdeviation(0), (1) and (2) supply the wide, narrow and 4KHz deviation
                ' texts. Each is checked against its own item count.
                If mtypMiscellRM71BS(ibytLoopc).M_CTCSSdeviationWide > CboCTCSSdeviation(0).Items.Count - 1 Then
                    gMiscelRM71BS(ibytLoopc).Mis_CTCSSdeviationWide = VB6.GetItemString(CboCTCSSdeviation(0), 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_CTCSSdeviationWide = VB6.GetItemString(CboCTCSSdeviation(0), mtypMiscellRM71BS(ibytLoopc).M_CTCSSdeviationWide)
                End If
                If mtypMiscellRM71BS(ibytLoopc).M_CTCSSdeviationNarrow > CboCTCSSdeviation(1).Items.Count - 1 Then
                    gMiscelRM71BS(ibytLoopc).Mis_CTCSSdeviationNarrow = VB6.GetItemString(CboCTCSSdeviation(1), 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_CTCSSdeviationNarrow = VB6.GetItemString(CboCTCSSdeviation(1), mtypMiscellRM71BS(ibytLoopc).M_CTCSSdeviationNarrow)
                End If
                If mtypMiscellRM71BS(ibytLoopc).M_CTCSSdeviation4KHz > CboCTCSSdeviation(2).Items.Count - 1 Then
                    gMiscelRM71BS(ibytLoopc).Mis_CTCSSdeviation4KHz = VB6.GetItemString(CboCTCSSdeviation(2), 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_CTCSSdeviation4KHz = VB6.GetItemString(CboCTCSSdeviation(2), mtypMiscellRM71BS(ibytLoopc).M_CTCSSdeviation4KHz)
                End If
                ' The voting interval uses the same item-count fallback as the voting tone.
                If mtypMiscellRM71BS(ibytLoopc).M_VotingInterval > CboVotingInterval.Items.Count - 1 Then
                    gMiscelRM71BS(ibytLoopc).Mis_VotingInterval = VB6.GetItemString(CboVotingInterval, 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_VotingInterval = VB6.GetItemString(CboVotingInterval, mtypMiscellRM71BS(ibytLoopc).M_VotingInterval)
                End If
                ' The transmission time is the last per-group field. Any index past the end of
                ' CboTransmissionTime becomes item 0.
                If mtypMiscellRM71BS(ibytLoopc).M_TransmissionTime > CboTransmissionTime.Items.Count - 1 Then
                    gMiscelRM71BS(ibytLoopc).Mis_TransmissionTime = VB6.GetItemString(CboTransmissionTime, 0)
                Else
                    gMiscelRM71BS(ibytLoopc).Mis_TransmissionTime = VB6.GetItemString(CboTransmissionTime, mtypMiscellRM71BS(ibytLoopc).M_TransmissionTime)
                End If
            Next
        Else
            If gstrRadioSelect = 0 Then
                If (gbytMemoryMap(&H2D) And &H1) = &H1 Then
                    gMiscel.Mis_SquelchSetVar = ""
                    gMiscel.Mis_SquelchSetFix = VB6.GetItemString(cboSquelchSetFix, mtypMiscell.M_SquelchSetFix)
                Else
                    gMiscel.Mis_SquelchSetFix = ""
                    gMiscel.Mis_SquelchSetVar = VB6.GetItemString(cboSquelchSetVer, mtypMiscell.M_SquelchSetVar)
                End If
            Else
                ' For the single record, bit 0 of the fixed byte at &H321 picks the squelch mode.
                ' A set bit fills the fixed field and a clear bit fills the variable field, and
                ' the other field is blanked as in the per-group branch.
                If (gbytMemoryMap(&H321) And &H1) = &H1 Then
                    gMiscel.Mis_SquelchSetVar = ""
                    gMiscel.Mis_SquelchSetFix = VB6.GetItemString(cboSquelchSetFix, mtypMiscell.M_SquelchSetFix)
                Else
                    gMiscel.Mis_SquelchSetFix = ""
                    gMiscel.Mis_SquelchSetVar = VB6.GetItemString(cboSquelchSetVer, mtypMiscell.M_SquelchSetVar)
                End If
            End If
            ' The single-record fields follow the same order and rules as the per-group loop. This
            ' branch does not set hang time, hang-time mode or the second auto TX reset time, so
            ' those fields of gMiscel are left as they were.
            gMiscel.Mis_TtlTime = mtypMiscell.M_TtlTime
            gMiscel.Mis_KeyOnBeep = VB6.GetItemString(updKeyONBeep, mtypMiscell.M_KeyOnBeep)
            gMiscel.Mis_PttOnBeep = VB6.GetItemString(updPTTONBeep, mtypMiscell.M_PttOnBeep)
            gMiscel.Mis_PttOffBeep = VB6.GetItemString(updPTTOFFBeep, mtypMiscell.M_PttOffBeep)
            gMiscel.Mis_PowOffTime = VB6.GetItemString(cboPOWOFFTime, mtypMiscell.M_PowOffTime)
            ' The same TX inhibit limit applies here: indices of 8 or more become item 0.
            If mtypMiscell.M_TxInhibit >= 8 Then
                gMiscel.Mis_TxInhibit = VB6.GetItemString(cboTXInhibit, 0)
            Else
                gMiscel.Mis_TxInhibit = VB6.GetItemString(cboTXInhibit, mtypMiscell.M_TxInhibit)
            End If
            gMiscel.Mis_PowerSaveTime = VB6.GetItemString(cboPowerSaveTime, mtypMiscell.M_PowerSaveTime)
            gMiscel.Mis_CtcssMute = VB6.GetItemString(updCTSSMute, mtypMiscell.M_CtcssMute)
            gMiscel.Mis_DecOutAlways = VB6.GetItemString(updDecodeoutalways, mtypMiscell.M_DecOutAlways)
            gMiscel.Mis_TxPowerChange = VB6.GetItemString(updTXPowerChange, mtypMiscell.M_TxPowerChange)
            gMiscel.Mis_PowerOnResume = VB6.GetItemString(updPoweronResume, mtypMiscell.M_PowerOnResume)
            gMiscel.Mis_ToneSystemChange = VB6.GetItemString(updToneSystemChange, mtypMiscell.M_ToneSystemChange)
            gMiscel.Mis_InfomationDisplay = VB6.GetItemString(updInformationDisplay, mtypMiscell.M_InfomationDisplay)
            gMiscel.Mis_CHNameDelay = VB6.GetItemString(cboCHNameDelay, mtypMiscell.M_CHNameDelay)
            gMiscel.Mis_AutoVoiceMute = VB6.GetItemString(updAutoVoiceMute, mtypMiscell.M_AutoVoiceMute)
            gMiscel.Mis_LowBatteryAlarm = VB6.GetItemString(updLowBatteryAlarm, mtypMiscell.M_LowBatteryAlarm)
            ' As in the per-group branch, only a working value of exactly 1 marks a key as "DIS";
            ' every other value gives "ENA".
            If mtypMiscell.M_PttKey = 1 Then gMiscel.Mis_PttKey = "DIS" Else gMiscel.Mis_PttKey = "ENA"
            If mtypMiscell.M_CellKey = 1 Then gMiscel.Mis_CellKey = "DIS" Else gMiscel.Mis_CellKey = "ENA"
            If mtypMiscell.M_MuteKey = 1 Then gMiscel.Mis_MuteKey = "DIS" Else gMiscel.Mis_MuteKey = "ENA"
            gMiscel.Mis_StartingChannel = mtypMiscell.M_StartingChannel
            gMiscel.Mis_StartingMessage = mtypMiscell.M_StartingMessage
            ' The two reset times are formatted with "#0.0", giving text such as "2.0" or "10.5".
            gMiscel.Mis_AutoTxResetTime = VB6.Format(mtypMiscell.M_AutoTxResetTime, "#0.0")
            gMiscel.Mis_VOXResetTime = VB6.Format(mtypMiscell.M_VOXResetTime, "#0.0")
            bRet = True
            '' New Added.
            If mtypMiscell.M_F0KeyAssign >= 11 Then
                ' Key assignments here use the same limit of 0 to 10 and the same three
                ' cboKeyAssign entries as the per-group branch.
                gMiscel.Mis_F0KeyAssign = VB6.GetItemString(cboKeyAssign(0), 0)
            Else
                gMiscel.Mis_F0KeyAssign = VB6.GetItemString(cboKeyAssign(0), mtypMiscell.M_F0KeyAssign)
            End If
            If mtypMiscell.M_F1KeyAssign >= 11 Then
                gMiscel.Mis_F1KeyAssign = VB6.GetItemString(cboKeyAssign(1), 0)
            Else
                gMiscel.Mis_F1KeyAssign = VB6.GetItemString(cboKeyAssign(1), mtypMiscell.M_F1KeyAssign)
            End If
            If mtypMiscell.M_OptKeyAssign >= 11 Then
                gMiscel.Mis_OPTKeyAssign = VB6.GetItemString(cboKeyAssign(2), 0)
            Else
                gMiscel.Mis_OPTKeyAssign = VB6.GetItemString(cboKeyAssign(2), mtypMiscell.M_OptKeyAssign)

            End If

            ''   Added support of new repeater mode for Style G
            If mtypMiscell.M_RepeaterMode >= 2 Then
                ' Repeater mode values of 2 or more fall back to item 0, matching the per-group
                ' branch.
                gMiscel.Mis_RepeaterMode = VB6.GetItemString(CboRepeaterMode, 0)
            Else
                gMiscel.Mis_RepeaterMode = VB6.GetItemString(CboRepeaterMode, mtypMiscell.M_RepeaterMode)
            End If

            ' These limits come from each control's current Items.Count. A list with 3 items
            ' accepts indices 0 to 2, and larger indices become item 0.
            If mtypMiscell.M_VotingTone > CboVotingTone.Items.Count - 1 Then
                gMiscel.Mis_VotingTone = VB6.GetItemString(CboVotingTone, 0)
            Else
                gMiscel.Mis_VotingTone = VB6.GetItemString(CboVotingTone, mtypMiscell.M_VotingTone)
            End If
            If mtypMiscell.M_CTCSScutoff > CboCTCSScutoff.Items.Count - 1 Then
                gMiscel.Mis_CTCSScutoff = VB6.GetItemString(CboCTCSScutoff, 0)
            Else
                gMiscel.Mis_CTCSScutoff = VB6.GetItemString(CboCTCSScutoff, mtypMiscell.M_CTCSScutoff)
            End If
            ' The wide, narrow and 4KHz deviations are looked up in CboCTCSSdeviation(0), (1) and
            ' (2) respectively.
            If mtypMiscell.M_CTCSSdeviationWide > CboCTCSSdeviation(0).Items.Count - 1 Then
                gMiscel.Mis_CTCSSdeviationWide = VB6.GetItemString(CboCTCSSdeviation(0), 0)
            Else
                gMiscel.Mis_CTCSSdeviationWide = VB6.GetItemString(CboCTCSSdeviation(0), mtypMiscell.M_CTCSSdeviationWide)
            End If
            If mtypMiscell.M_CTCSSdeviationNarrow > CboCTCSSdeviation(1).Items.Count - 1 Then
                gMiscel.Mis_CTCSSdeviationNarrow = VB6.GetItemString(CboCTCSSdeviation(1), 0)
            Else
                gMiscel.Mis_CTCSSdeviationNarrow = VB6.GetItemString(CboCTCSSdeviation(1), mtypMiscell.M_CTCSSdeviationNarrow)
            End If
            If mtypMiscell.M_CTCSSdeviation4KHz > CboCTCSSdeviation(2).Items.Count - 1 Then
                gMiscel.Mis_CTCSSdeviation4KHz = VB6.GetItemString(CboCTCSSdeviation(2), 0)
            Else
                gMiscel.Mis_CTCSSdeviation4KHz = VB6.GetItemString(CboCTCSSdeviation(2), mtypMiscell.M_CTCSSdeviation4KHz)
            End If
            If mtypMiscell.M_VotingInterval > CboVotingInterval.Items.Count - 1 Then
                gMiscel.Mis_VotingInterval = VB6.GetItemString(CboVotingInterval, 0)
            Else
                gMiscel.Mis_VotingInterval = VB6.GetItemString(CboVotingInterval, mtypMiscell.M_VotingInterval)
            End If
            ' The transmission time is the last field copied into gMiscel. An index past the end
            ' of the list falls back to the first entry.
            If mtypMiscell.M_TransmissionTime > CboTransmissionTime.Items.Count - 1 Then
                gMiscel.Mis_TransmissionTime = VB6.GetItemString(CboTransmissionTime, 0)
            Else
                gMiscel.Mis_TransmissionTime = VB6.GetItemString(CboTransmissionTime, mtypMiscell.M_TransmissionTime)
            End If
        End If
        '    ini file write
        bRet = True
        ' The result is True on every path that reaches here. A failure such as a bad list index
        ' raises an exception instead of returning False.
        subSetIniData = bRet
    End Function
End Class
