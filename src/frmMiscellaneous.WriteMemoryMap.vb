' Copies the miscellaneous settings held in this form's records into the byte array gbytMemoryMap.
' When gstrRadioSelect is 0 it loops over ten groups in mtypMiscellRM71BS and places each value at
' a fixed base offset plus mGROUP_DATA times the group index. Otherwise it writes the single
' mtypMiscell record to fixed addresses. Each setting is written only while its control on the
' form is enabled, so the records must be filled and the controls enabled or disabled before this
' runs. Flags and small fields are merged by masking the byte to clear the field and then adding
' the shifted value, which leaves neighbouring bits intact. Empty time strings are rewritten as
' "0.0" in the records themselves as a side effect.
Option Strict Off
Option Explicit On
Partial Friend Class frmMiscellaneous
	Inherits System.Windows.Forms.Form

	
	'**********************************************************************************
	'
	'   Sub Routine: WriteMemoryMap
	'   Purpose: The purpose of this function is to compile and write the user specified
	'       settings on this form into global memory.
	'   Date Created: February 7, 2001
	'   Last Modified on October 20, 2005
	'
	'**********************************************************************************
    Private Sub WriteMemoryMap()
        ' shtCounter indexes the ten groups in the per-group branch; shtNumber is only used by the
        ' power-off time conversion.
        Dim shtCounter, shtNumber As Short

        ' A value of 0 selects the per-group layout: every setting is repeated for groups 0 to 9,
        ' each group's copy sitting mGROUP_DATA bytes after the previous one, so group 3's squelch
        ' fix byte is at 528 + 3 * mGROUP_DATA.
        If gstrRadioSelect = 0 Then
            'Group RM71BS settings
            For shtCounter = 0 To 9
                gbytMemoryMap(528 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_SquelchSetFix
                ' Bit 0 of byte 514 holds the squelch selection; And &HFE clears that bit and the
                ' addition sets it, so the added value must be 0 or 1 or it would carry into
                ' higher bits. Several blocks below each touch one bit of this byte, so its other
                ' bits survive.
                gbytMemoryMap(514 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(514 + mGROUP_DATA * shtCounter) And &HFE) + CByte(mtypMiscellRM71BS(shtCounter).M_SquelchSelect)
            Next shtCounter

            ' Each block below is gated on its control's Enabled state; when a control is
            ' disabled, the matching bytes for all ten groups keep exactly what the map already
            ' held.
            If txtTTLTime.Enabled = True Then
                'Monitor Time
                For shtCounter = 0 To 9
                    gbytMemoryMap(529 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_TtlTime
                Next shtCounter
            End If

            If updKeyONBeep.Enabled = True Then
                'KeyON Beep
                For shtCounter = 0 To 9
                    ' Byte 512 packs three beep flags: key-on beep in bit 0 here, PTT-on in bit 1
                    ' and PTT-off in bit 2 in the next two blocks. Each mask clears only its own
                    ' bit, so the three blocks do not disturb one another.
                    gbytMemoryMap(512 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(512 + mGROUP_DATA * shtCounter) And &HFE) + mtypMiscellRM71BS(shtCounter).M_KeyOnBeep * &H1
                Next shtCounter
            End If

            If updPTTONBeep.Enabled = True Then
                'PTT ON Beep
                For shtCounter = 0 To 9
                    gbytMemoryMap(512 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(512 + mGROUP_DATA * shtCounter) And &HFD) + mtypMiscellRM71BS(shtCounter).M_PttOnBeep * &H2
                Next shtCounter
            End If

            If updPTTOFFBeep.Enabled = True Then
                'PTT OFF Beep
                For shtCounter = 0 To 9
                    gbytMemoryMap(512 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(512 + mGROUP_DATA * shtCounter) And &HFB) + mtypMiscellRM71BS(shtCounter).M_PttOffBeep * &H4
                Next shtCounter
            End If

            ' Power-off time, TX inhibit and power save time are copied per group as whole bytes
            ' at offsets 531, 540 and 530.
            If cboPOWOFFTime.Enabled = True Then
                For shtCounter = 0 To 9
                    'Power Off Time
                    gbytMemoryMap(531 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_PowOffTime
                Next shtCounter
            End If

            If cboTXInhibit.Enabled = True Then
                For shtCounter = 0 To 9
                    'TX Inhibit
                    gbytMemoryMap(540 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_TxInhibit
                Next shtCounter
            End If

            If cboPowerSaveTime.Enabled = True Then
                For shtCounter = 0 To 9
                    'Power Save Time
                    gbytMemoryMap(530 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_PowerSaveTime
                Next shtCounter
            End If

            ' Decode-out-always is bit 2 of byte 514, alongside squelch select (bit 0), power-on
            ' resume (bit 1), auto voice mute (bit 3), TX power change (bit 4), tone system change
            ' (bit 5), information display (bit 6) and low battery alarm (bit 7).
            If updDecodeoutalways.Enabled = True Then
                For shtCounter = 0 To 9
                    'Decode Out Always
                    gbytMemoryMap(514 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(514 + mGROUP_DATA * shtCounter) And &HFB) + mtypMiscellRM71BS(shtCounter).M_DecOutAlways * &H4
                Next shtCounter
            End If

            ' For example, with byte 514 at &H47 and TX power change 1, &H47 And &HEF stays &H47
            ' and adding &H10 gives &H57.
            If updTXPowerChange.Enabled = True Then
                For shtCounter = 0 To 9
                    'Tx Power Change
                    gbytMemoryMap(514 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(514 + mGROUP_DATA * shtCounter) And &HEF) + mtypMiscellRM71BS(shtCounter).M_TxPowerChange * &H10
                Next shtCounter
            End If

            If updPoweronResume.Enabled = True Then
                For shtCounter = 0 To 9
                    'Power ON Resume
                    gbytMemoryMap(514 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(514 + mGROUP_DATA * shtCounter) And &HFD) + mtypMiscellRM71BS(shtCounter).M_PowerOnResume * &H2
                Next shtCounter
            End If

            If updToneSystemChange.Enabled = True Then
                For shtCounter = 0 To 9
                    'Tone System Change
                    gbytMemoryMap(514 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(514 + mGROUP_DATA * shtCounter) And &HDF) + mtypMiscellRM71BS(shtCounter).M_ToneSystemChange * 32
                Next shtCounter
            End If

            If updInformationDisplay.Enabled = True Then
                For shtCounter = 0 To 9
                    'Information Display ON
                    gbytMemoryMap(514 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(514 + mGROUP_DATA * shtCounter) And &HBF) + mtypMiscellRM71BS(shtCounter).M_InfomationDisplay * 64
                Next shtCounter
            End If

            If updAutoVoiceMute.Enabled = True Then
                For shtCounter = 0 To 9
                    'Auto Voice Mute
                    gbytMemoryMap(514 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(514 + mGROUP_DATA * shtCounter) And &HF7) + mtypMiscellRM71BS(shtCounter).M_AutoVoiceMute * 8
                Next shtCounter
            End If

            ' Unlike the other flag bytes, byte 513 is overwritten whole: PTT key lands in bit 0,
            ' cell key in bit 1 and mute key in bit 2, and bits 3 to 7 become zero. PTT 1, cell 0,
            ' mute 1 gives 5.
            If fraKeyLockMode.Enabled = True Then
                For shtCounter = 0 To 9
                    'Key Lock Mode
                    gbytMemoryMap(513 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_PttKey + mtypMiscellRM71BS(shtCounter).M_CellKey * 2 + mtypMiscellRM71BS(shtCounter).M_MuteKey * 4
                Next shtCounter
            End If

            If txtStartingChannel.Enabled = True Then
                For shtCounter = 0 To 9
                    'Starting Channel
                    If mtypMiscellRM71BS(shtCounter).M_StartingChannel = "" Then
                        ' An empty starting channel stores zero in both bytes.
                        gbytMemoryMap(634 + mGROUP_DATA * shtCounter) = 0
                        gbytMemoryMap(635 + mGROUP_DATA * shtCounter) = 0
                    Else
                        ' The channel number is stored big-endian across two bytes: high byte at
                        ' 634, low byte at 635. Channel 300 (&H12C) gives 1 at 634 and &H2C (44)
                        ' at 635. The masks keep only 16 bits, so larger numbers lose their upper
                        ' bits, and the division is exact because the masked value is a multiple
                        ' of 256.
                        gbytMemoryMap(634 + mGROUP_DATA * shtCounter) = (CLng(mtypMiscellRM71BS(shtCounter).M_StartingChannel) And &HFF00) / 256
                        gbytMemoryMap(635 + mGROUP_DATA * shtCounter) = CLng(mtypMiscellRM71BS(shtCounter).M_StartingChannel) And &HFF
                    End If
                Next shtCounter
            End If

            If txtAutoTXResetTime.Enabled = True Then
                For shtCounter = 0 To 9
                    'Auto TX Reset Time
                    If mtypMiscellRM71BS(shtCounter).M_AutoTxResetTime = "" Then
                        ' The empty string is replaced in the record itself, not just for this
                        ' write, so the record reads "0.0" afterwards.
                        mtypMiscellRM71BS(shtCounter).M_AutoTxResetTime = "0.0"
                    End If

                    ' Times are kept in tenths, so "2.5" becomes 25. The Double result is
                    ' implicitly converted to a byte, which rounds and throws OverflowException
                    ' above 255, so entries above 25.5 cannot be stored.
                    gbytMemoryMap(534 + mGROUP_DATA * shtCounter) = Val(mtypMiscellRM71BS(shtCounter).M_AutoTxResetTime) * 10
                Next shtCounter
            End If

            If txtAutoTXResetTimeDig.Enabled = True Then
                For shtCounter = 0 To 9
                    'Auto TX Reset Time
                    If mtypMiscellRM71BS(shtCounter).M_AutoTxResetTimeDig = "" Then
                        mtypMiscellRM71BS(shtCounter).M_AutoTxResetTimeDig = "0.0"
                    End If

                    ' The digital auto TX reset time uses the same tenths encoding at offset 541.
                    gbytMemoryMap(541 + mGROUP_DATA * shtCounter) = Val(mtypMiscellRM71BS(shtCounter).M_AutoTxResetTimeDig) * 10
                Next shtCounter
            End If

            If txtHangTime.Enabled = True Then
                For shtCounter = 0 To 9
                    ' Hang time is scaled by ten like the reset times but has no empty check; Val
                    ' returns 0 for an empty string, so an empty hang time still writes 0 while
                    ' the record is left unchanged.
                    gbytMemoryMap(800 + mGROUP_DATA * shtCounter) = Val(mtypMiscellRM71BS(shtCounter).M_HangTime) * 10 'Hang Time
                Next shtCounter

                For shtCounter = 0 To 9
                    ' Hang time mode goes into the next byte, 801, in its own loop and shares the
                    ' hang time text box's Enabled gate.
                    gbytMemoryMap(801 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_HangTimeMode 'Hang Time Mode
                Next shtCounter
            End If

            If updLowBatteryAlarm.Enabled = True Then
                For shtCounter = 0 To 9
                    'Low Battery Alarm
                    gbytMemoryMap(514 + mGROUP_DATA * shtCounter) = (gbytMemoryMap(514 + mGROUP_DATA * shtCounter) And &H7F) + mtypMiscellRM71BS(shtCounter).M_LowBatteryAlarm * &H80
                Next shtCounter
            End If

            If txtVOXResetTime.Enabled = True Then
                For shtCounter = 0 To 9
                    'VOX Reset Time
                    If mtypMiscellRM71BS(shtCounter).M_VOXResetTime = "" Then
                        mtypMiscellRM71BS(shtCounter).M_VOXResetTime = "0.0"
                    End If

                    ' VOX reset time follows the same empty-to-"0.0" rule and tenths encoding, at
                    ' offset 539.
                    gbytMemoryMap(539 + mGROUP_DATA * shtCounter) = Val(mtypMiscellRM71BS(shtCounter).M_VOXResetTime) * 10
                Next shtCounter
            End If

            If CboRepeaterMode.Enabled = True Then
                'Repeater Mode
                For shtCounter = 0 To 9
                    ' Repeater mode, voting tone, CTCSS cutoff, voting interval and transmission
                    ' time are copied per group as whole bytes at offsets 532, 536, 535, 537 and
                    ' 538.
                    gbytMemoryMap(532 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_RepeaterMode
                Next shtCounter
            End If

            If CboVotingTone.Enabled = True Then
                'Voting Tone
                For shtCounter = 0 To 9
                    gbytMemoryMap(536 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_VotingTone
                Next shtCounter
            End If

            If CboCTCSScutoff.Enabled = True Then
                'CTCSS cutoff
                For shtCounter = 0 To 9
                    gbytMemoryMap(535 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_CTCSScutoff
                Next shtCounter
            End If

            ' CTCSS deviation is not per group. Only entry 0 of the record array is read, and its
            ' value goes once into bits 5 to 7 of byte 35 (wide), 37 (narrow) or 39 (4 kHz). And
            ' &H1F keeps bits 0 to 4 and times 32 shifts the value up, so a deviation of 3 adds 96
            ' (&H60); values must be 0 to 7 to fit.
            If CboCTCSSdeviation(0).Enabled = True Then
                gbytMemoryMap(35) = (gbytMemoryMap(35) And &H1F) + mtypMiscellRM71BS(0).M_CTCSSdeviationWide * 32
            End If

            If CboCTCSSdeviation(1).Enabled = True Then
                gbytMemoryMap(37) = (gbytMemoryMap(37) And &H1F) + mtypMiscellRM71BS(0).M_CTCSSdeviationNarrow * 32
            End If

            If CboCTCSSdeviation(2).Enabled = True Then
                gbytMemoryMap(39) = (gbytMemoryMap(39) And &H1F) + mtypMiscellRM71BS(0).M_CTCSSdeviation4KHz * 32
            End If

            If CboVotingInterval.Enabled = True Then
                'Voting Interval
                For shtCounter = 0 To 9
                    gbytMemoryMap(537 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_VotingInterval
                Next shtCounter
            End If

            If CboTransmissionTime.Enabled = True Then
                'Transmission Time
                For shtCounter = 0 To 9
                    gbytMemoryMap(538 + mGROUP_DATA * shtCounter) = mtypMiscellRM71BS(shtCounter).M_TransmissionTime
                Next shtCounter
            End If


        Else
            'Group RM75 settings
            'Squelch set
            If optSquelchSet(0).Enabled And optSquelchSet(0).Checked Then
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(45) = gbytMemoryMap(45) And &HFE
                    gbytMemoryMap(44) = mtypMiscell.M_SquelchSetVar
                Else
                    ' For the variable squelch option, bit 0 of byte 801 is cleared, then bits 4
                    ' to 6 receive the squelch level. And &H8F keeps bits 7 and 0 to 3, and times
                    ' &H10 shifts the level up, so level 5 adds &H50; the level must be 0 to 7 to
                    ' stay in those bits.
                    gbytMemoryMap(801) = gbytMemoryMap(801) And &HFE
                    gbytMemoryMap(801) = (gbytMemoryMap(801) And &H8F) + (mtypMiscell.M_SquelchSetVar * &H10)
                End If

            ElseIf optSquelchSet(1).Enabled And optSquelchSet(1).Checked Then
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(45) = (gbytMemoryMap(45) And &HFE) + 1
                    gbytMemoryMap(44) = mtypMiscell.M_SquelchSetFix
                Else
                    ' Fixed squelch sets bit 0 of 801 to 1 and stores the fixed level in bits 4 to
                    ' 6 the same way, so bit 0 tells the two modes apart.
                    gbytMemoryMap(801) = (gbytMemoryMap(801) And &HFE) + 1
                    gbytMemoryMap(801) = (gbytMemoryMap(801) And &H8F) + (mtypMiscell.M_SquelchSetFix * &H10)
                End If
            End If

            If txtTTLTime.Enabled = True Then
                'Monitor Time
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(188) = Val(mtypMiscell.M_TtlTime)
                Else
                    ' Monitor time is parsed from text with Val and stored as a whole byte at 956,
                    ' with any fraction rounded by the implicit byte conversion.
                    gbytMemoryMap(956) = Val(mtypMiscell.M_TtlTime)
                End If
            End If

            ' Byte 809 holds the low battery alarm in bit 0 and the key-on, PTT-on and PTT-off
            ' beeps in bits 4, 5 and 6. Each block clears only its own bit, so the blocks are
            ' independent.
            If updKeyONBeep.Enabled = True Then
                'KeyON Beep
                gbytMemoryMap(809) = (gbytMemoryMap(809) And &HEF) + mtypMiscell.M_KeyOnBeep * &H10
            End If

            If updPTTONBeep.Enabled = True Then
                'PTT ON Beep
                gbytMemoryMap(809) = (gbytMemoryMap(809) And &HDF) + mtypMiscell.M_PttOnBeep * &H20
            End If

            If updPTTOFFBeep.Enabled = True Then
                'PTT OFF Beep
                gbytMemoryMap(809) = (gbytMemoryMap(809) And &HBF) + mtypMiscell.M_PttOffBeep * &H40
            End If

            If cboPOWOFFTime.Enabled = True Then
                'Power Off Time
                If gstrRadioSelect = 0 Then
                    'if selected time = 15, set to 0 delay, otherwise add 1 position
                    'to delay for less than zero.
                    shtNumber = CShort(mtypMiscell.M_PowOffTime)
                    If shtNumber = 15 Then
                        shtNumber = 0
                    Else
                        shtNumber = shtNumber + 1
                    End If
                    gbytMemoryMap(61) = (gbytMemoryMap(61) And &HF) + (shtNumber * &H10)
                Else
                    ' Power-off time fills the upper nibble of 829 and takes values 0 to 15, while
                    ' And &HF preserves the lower nibble.
                    gbytMemoryMap(829) = (gbytMemoryMap(829) And &HF) + (mtypMiscell.M_PowOffTime * &H10)
                End If
            End If

            If cboTXInhibit.Enabled = True Then
                'TX Inhibit
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(82) = (gbytMemoryMap(82) And &HF0) + mtypMiscell.M_TxInhibit
                Else
                    ' TX inhibit takes the lower nibble of 850 and keeps the upper one; values
                    ' above 15 would spill into the upper nibble.
                    gbytMemoryMap(850) = (gbytMemoryMap(850) And &HF0) + mtypMiscell.M_TxInhibit
                End If
            End If

            If cboPowerSaveTime.Enabled = True Then
                'Power Save Time
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(83) = (gbytMemoryMap(83) And &HF) + (mtypMiscell.M_PowerSaveTime * &H10)
                Else
                    ' Power save time takes the upper nibble of 851 and keeps the lower one, with
                    ' the same 0 to 15 range.
                    gbytMemoryMap(851) = (gbytMemoryMap(851) And &HF) + (mtypMiscell.M_PowerSaveTime * &H10)
                End If
            End If

            If updCTSSMute.Enabled AndAlso Not gstrRadioSelect = 0 Then
                ' CTCSS mute replaces byte 1010 whole.
                gbytMemoryMap(1010) = mtypMiscell.M_CtcssMute
            End If

            If updDecodeoutalways.Enabled = True Then
                'Decode Out Always
                If gstrRadioSelect = 0 Then
                    If mtypMiscell.M_DecOutAlways = 0 Then
                        gbytMemoryMap(45) = gbytMemoryMap(45) And &HFB
                    Else
                        gbytMemoryMap(45) = gbytMemoryMap(45) Or &H4
                    End If
                Else
                    ' The sense is inverted here: a zero decode-out-always sets the lower nibble
                    ' of 848 to &HF, any other value clears it, and the upper nibble is kept in
                    ' both cases. With 848 at &HA3, zero gives &HAF and one gives &HA0.
                    If mtypMiscell.M_DecOutAlways = 0 Then
                        gbytMemoryMap(848) = (gbytMemoryMap(848) And &HF0) + 15
                    Else
                        gbytMemoryMap(848) = gbytMemoryMap(848) And &HF0
                    End If
                End If
            End If

            If updTXPowerChange.Enabled = True Then
                'Tx Power Change
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(45) = (gbytMemoryMap(45) And &HEF) + mtypMiscell.M_TxPowerChange * &H10
                Else
                    ' TX power change is bit 0 of 835, and the added value must be 0 or 1.
                    gbytMemoryMap(835) = (gbytMemoryMap(835) And &HFE) + mtypMiscell.M_TxPowerChange
                End If
            End If

            If updPoweronResume.Enabled = True Then
                'Power ON Resume
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(45) = (gbytMemoryMap(45) And &HFD) + mtypMiscell.M_PowerOnResume * &H2
                Else
                    ' Power-on resume is bit 0 of byte 800, with the same 0 or 1 rule.
                    gbytMemoryMap(800) = (gbytMemoryMap(800) And &HFE) + mtypMiscell.M_PowerOnResume
                End If
            End If

            If updToneSystemChange.Enabled = True Then
                'Tone System Change
                'Purpose: Enable or disable the CTCSS subaudible tone function
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(186) = (gbytMemoryMap(186) And &HFD) + mtypMiscell.M_ToneSystemChange * &H2
                Else
                    ' Tone system change is bit 1 of 954 and information display is bit 3 of the
                    ' same byte, and each mask clears only its own bit.
                    gbytMemoryMap(954) = (gbytMemoryMap(954) And &HFD) + mtypMiscell.M_ToneSystemChange * &H2
                End If
            End If

            If updInformationDisplay.Enabled = True Then
                'Information Display ON
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(186) = (gbytMemoryMap(186) And &HF7) + mtypMiscell.M_InfomationDisplay * &H8
                Else
                    gbytMemoryMap(954) = (gbytMemoryMap(954) And &HF7) + mtypMiscell.M_InfomationDisplay * &H8
                End If
            End If

            If cboCHNameDelay.Enabled = True Then
                ' A delay of "0" is encoded as &HFF. Any other text is converted to a byte
                ' implicitly, so "3" stores 3, and non-numeric text throws InvalidCastException.
                If mtypMiscell.M_CHNameDelay = "0" Then
                    gbytMemoryMap(957) = &HFF
                Else
                    gbytMemoryMap(957) = mtypMiscell.M_CHNameDelay
                End If
            End If

            If updAutoVoiceMute.Enabled = True Then
                'Auto Voice Mute
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(45) = (gbytMemoryMap(45) And &HF7) + mtypMiscell.M_AutoVoiceMute * &H8
                Else
                    ' Auto voice mute is bit 0 of 1006.
                    gbytMemoryMap(1006) = (gbytMemoryMap(1006) And &HFE) + mtypMiscell.M_AutoVoiceMute
                End If
            End If

            If fraKeyLockMode.Enabled = True Then
                'Key Lock Mode
                If gstrRadioSelect = 0 Then
                    gbytMemoryMap(170) = CShort(CShort((gbytMemoryMap(170) And &HF8) + mtypMiscell.M_PttKey) + mtypMiscell.M_CellKey * 2) + mtypMiscell.M_MuteKey * 4
                Else
                    ' Bits 0 to 2 of 938 take the PTT, cell and mute keys while And &HF8 keeps
                    ' bits 3 to 7; PTT 1, cell 1, mute 0 adds 3.
                    gbytMemoryMap(938) = CShort(CShort((gbytMemoryMap(938) And &HF8) + mtypMiscell.M_PttKey) + mtypMiscell.M_CellKey * 2) + mtypMiscell.M_MuteKey * 4
                End If
            End If

            If txtStartingChannel.Enabled = True Then
                'Starting Channel
                If gstrRadioSelect = 0 Then
                    If mtypMiscell.M_StartingChannel = "" Then
                        gbytMemoryMap(39) = 0
                    Else
                        gbytMemoryMap(39) = mtypMiscell.M_StartingChannel 'Physical byte 0x27
                    End If
                Else
                    ' An empty starting channel becomes &HFF rather than 0. Otherwise the text is
                    ' converted to one byte, so channels above 255 throw OverflowException.
                    If mtypMiscell.M_StartingChannel = "" Then
                        gbytMemoryMap(952) = &HFF
                    Else
                        gbytMemoryMap(952) = mtypMiscell.M_StartingChannel
                    End If
                End If
            End If

            If txtAutoTXResetTime.Enabled = True Then
                'Auto TX Reset Time
                If mtypMiscell.M_AutoTxResetTime = "" Then
                    mtypMiscell.M_AutoTxResetTime = "0.0"
                End If
                ' Auto TX reset time is stored in tenths at 958, after an empty entry has been
                ' rewritten to "0.0" in the record.
                gbytMemoryMap(958) = Val(mtypMiscell.M_AutoTxResetTime) * 10
            End If

            If updLowBatteryAlarm.Enabled = True Then
                'Low Battery Alarm
                gbytMemoryMap(809) = (gbytMemoryMap(809) And &HFE) + mtypMiscell.M_LowBatteryAlarm
            End If

            If txtVOXResetTime.Enabled = True Then
                'VOX Reset Time
                If mtypMiscell.M_VOXResetTime = "" Then
                    mtypMiscell.M_VOXResetTime = "0.0"
                End If
                ' The VOX reset time, in tenths, and the three key assignments below at 86, 87 and
                ' 88 use fixed addresses with no radio check.
                gbytMemoryMap(167) = Val(mtypMiscell.M_VOXResetTime) * 10
            End If

            If cboKeyAssign(0).Enabled = True Then
                'F0 Key Assign
                gbytMemoryMap(86) = mtypMiscell.M_F0KeyAssign
            End If

            If cboKeyAssign(1).Enabled = True Then
                'F1 Key Assign
                gbytMemoryMap(87) = mtypMiscell.M_F1KeyAssign
            End If

            If cboKeyAssign(2).Enabled = True Then
                'OPT Key Assign
                gbytMemoryMap(88) = mtypMiscell.M_OptKeyAssign
            End If

            ' Repeater mode, voting tone, CTCSS cutoff, voting interval and transmission time are
            ' written as whole bytes at 857, 998, 996, 1000 and 1001.
            If CboRepeaterMode.Enabled = True Then
                'Repeater Mode
                gbytMemoryMap(857) = mtypMiscell.M_RepeaterMode
            End If

            If CboVotingTone.Enabled = True Then
                'Voting Tone
                gbytMemoryMap(998) = mtypMiscell.M_VotingTone
            End If

            If CboCTCSScutoff.Enabled = True Then
                'CTCSS cutoff
                gbytMemoryMap(996) = mtypMiscell.M_CTCSScutoff
            End If

            If CboCTCSSdeviation(0).Enabled = True Then
                ' The three CTCSS deviations go into bits 5 to 7 of 867, 869 and 871 with the same
                ' And &H1F and times 32 packing as the per-group layout, so each value must be 0
                ' to 7.
                gbytMemoryMap(867) = (gbytMemoryMap(867) And &H1F) + mtypMiscell.M_CTCSSdeviationWide * 32
            End If

            If CboCTCSSdeviation(1).Enabled = True Then
                gbytMemoryMap(869) = (gbytMemoryMap(869) And &H1F) + mtypMiscell.M_CTCSSdeviationNarrow * 32
            End If

            If CboCTCSSdeviation(2).Enabled = True Then
                gbytMemoryMap(871) = (gbytMemoryMap(871) And &H1F) + mtypMiscell.M_CTCSSdeviation4KHz * 32
            End If

            If CboVotingInterval.Enabled = True Then
                'Voting Interval
                gbytMemoryMap(1000) = mtypMiscell.M_VotingInterval
            End If

            If CboTransmissionTime.Enabled = True Then
                'Transmission Time
                gbytMemoryMap(1001) = mtypMiscell.M_TransmissionTime
            End If
        End If
    End Sub
End Class
