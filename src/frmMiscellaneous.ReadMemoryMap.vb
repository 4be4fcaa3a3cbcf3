Partial Class frmMiscellaneous
    Inherits System.Windows.Forms.Form

#Region "Memory to Form"
    ''' <summary>
    ''' Copies raw bytes from the shared gbytMemoryMap buffer into the string fields of either the
    ''' ten-entry mtypMiscellRM71BS array or the single mtypMiscell record. It also sets which
    ''' squelch combo is enabled. The starting-channel checks write back into gbytMemoryMap, so
    ''' calling this method can change the buffer as well as read it. Most fields are first given a
    ''' default ("0" or an empty string) and then overwritten from the map.
    ''' </summary>
    Private Sub ReadMemoryMap()

        ' Index holds a byte offset in the starting-channel checks, but it holds a 0-15 nibble in
        ' the auto power-off step. Grp is the absolute address built from Index.
        Dim Index As Integer
        Dim Grp As Integer
        ' i walks the ten group records, 0 to 9. Each record reads its bytes at a fixed base plus
        ' mGROUP_DATA times i, so every group has its own block at the same relative offsets.
        Dim i As Short

        ' A string comparison picks the per-group path, which fills mtypMiscellRM71BS(0..9). Every
        ' other value goes to the Else path, which fills mtypMiscell from fixed addresses and
        ' branches again on the numeric value of gstrRadioSelect.
        If gstrRadioSelect = CStr(0) Then
            '** RM'71BS
            For i = 0 To 9
                '*** SquelchSetVar Setting Data
                mtypMiscellRM71BS(i).M_SquelchSetVar = CStr(0)
                ' The fixed squelch level is the low nibble of the group's byte at 528, giving
                ' 0-15. For example, 0x27 And 15 gives 7. The variable level is forced to "0" for
                ' every group.
                mtypMiscellRM71BS(i).M_SquelchSetFix = CStr(gbytMemoryMap(528 + mGROUP_DATA * i) And 15)
                ' Bit 0 of the group byte at 514 is the squelch select flag. The same byte carries
                ' the other group flags as bits 1 to 7, which are read further down.
                mtypMiscellRM71BS(i).M_SquelchSelect = CStr(gbytMemoryMap(514 + mGROUP_DATA * i) And 1)

            Next i

            '*** Disable Squelch Level Up/Down Controls where Setting Data is Fixed
            cboSquelchSetVer.Enabled = False
            ' This path only supports a fixed squelch level, so the variable combo is disabled and
            ' greyed and the fixed combo is enabled and white. FromOle reads an OLE BGR value, and
            ' both constants give the same colour in either byte order.
            cboSquelchSetVer.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            cboSquelchSetFix.Enabled = True
            cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

            '*** TTL Setting(40ms  to 100ms)Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_TtlTime = "0"
                ' The whole byte is taken with no mask or range check, so any value from 0 to 255
                ' can reach the field.
                mtypMiscellRM71BS(i).M_TtlTime = CStr(gbytMemoryMap(529 + mGROUP_DATA * i))

            Next i

            '*** Key On Timeout Beep Data
            For i = 0 To 9
                ' Masking one bit and dividing by its weight turns the flag into 0 or 1. CStr of
                ' the Double then gives "0" or "1". Byte 512 holds the three beep flags in bits 0,
                ' 1 and 2.
                mtypMiscellRM71BS(i).M_KeyOnBeep = CStr(CDbl((gbytMemoryMap(512 + mGROUP_DATA * i) And 1) / 1))

            Next i

            '*** PTT On Beep Data
            For i = 0 To 9
                ' Bit 1 of byte 512: a value of 2 after the mask divides to 1.
                mtypMiscellRM71BS(i).M_PttOnBeep = CStr(CDbl((gbytMemoryMap(512 + mGROUP_DATA * i) And 2) / 2))

            Next i

            '*** PTT Off Beep Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_PttOffBeep = CStr(0)
                ' Bit 2 of byte 512: a value of 4 after the mask divides to 1.
                mtypMiscellRM71BS(i).M_PttOffBeep = CStr(CDbl((gbytMemoryMap(512 + mGROUP_DATA * i) And 4) / 4))

            Next i

            '*** Auto Power Off Time Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_PowOffTime = CStr(0)
                ' Low nibble of byte 531, giving 0-15 with no offset. The Else path handles the
                ' single-record layout differently.
                mtypMiscellRM71BS(i).M_PowOffTime = CStr(gbytMemoryMap(531 + mGROUP_DATA * i) And 15)

            Next i

            '*** TX Inhibit Time Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_TxInhibit = CStr(0)
                ' Whole byte, 0-255.
                mtypMiscellRM71BS(i).M_TxInhibit = CStr(gbytMemoryMap(540 + mGROUP_DATA * i))

            Next i

            '*** BL Power Save Timer Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_PowerSaveTime = CStr(0)
                ' Whole byte, 0-255.
                mtypMiscellRM71BS(i).M_PowerSaveTime = CStr(gbytMemoryMap(530 + mGROUP_DATA * i))

            Next i

            '*** Ctcss Mute Data
            For i = 0 To 9
                ' No map byte is read, so this field stays "0" for each group.
                mtypMiscellRM71BS(i).M_CtcssMute = CStr(0)                                                              'data all not set
            Next i

            '*** Decode Output Always Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_DecOutAlways = CStr(0)
                ' Bit 2 of the group flag byte at 514: 4 / 4 gives 1.
                mtypMiscellRM71BS(i).M_DecOutAlways = CStr(CDbl((gbytMemoryMap(514 + mGROUP_DATA * i) And 4) / 4))

            Next i

            '*** TX Power Change On/Off Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_TxPowerChange = CStr(0)
                ' Bit 4 of byte 514: 16 / 16 gives 1.
                mtypMiscellRM71BS(i).M_TxPowerChange = CStr(CDbl((gbytMemoryMap(514 + mGROUP_DATA * i) And 16) / 16))

            Next i

            '*** Power On Resume On/Off Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_PowerOnResume = CStr(0)
                ' Bit 1 of byte 514.
                mtypMiscellRM71BS(i).M_PowerOnResume = CStr(CDbl((gbytMemoryMap(514 + mGROUP_DATA * i) And 2) / 2))

            Next i

            '*** Tone System Change On/Off Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_ToneSystemChange = CStr(0)
                ' Bit 5 of byte 514.
                mtypMiscellRM71BS(i).M_ToneSystemChange = CStr(CDbl((gbytMemoryMap(514 + mGROUP_DATA * i) And 32) / 32))

            Next i

            '*** Infomation Display Change On/Off Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_InfomationDisplay = CStr(0)
                ' Bit 6 of byte 514.
                mtypMiscellRM71BS(i).M_InfomationDisplay = CStr(CDbl((gbytMemoryMap(514 + mGROUP_DATA * i) And 64) / 64))

            Next i

            '*** CHI Name Display Delay Change On/Off Data
            For i = 0 To 9
                ' Not read from the map: stays "0" for each group.
                mtypMiscellRM71BS(i).M_CHNameDelay = CStr(0)                                                              'data all not set
            Next i

            '*** Auto Voice Mute ON/OFF Data ( TX )
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_AutoVoiceMute = CStr(0)
                ' Bit 3 of byte 514.
                mtypMiscellRM71BS(i).M_AutoVoiceMute = CStr(CDbl((gbytMemoryMap(514 + mGROUP_DATA * i) And 8) / 8))

            Next i

            '*** Low Battery Alarm ON/OFF Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_LowBatteryAlarm = CStr(0)
                ' Bit 7 of byte 514: a value of 128 after the mask divides to 1.
                mtypMiscellRM71BS(i).M_LowBatteryAlarm = CStr(CDbl((gbytMemoryMap(514 + mGROUP_DATA * i) And 128) / 128))

            Next i

            '*** PTT Key Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_PttKey = CStr(0)
                ' Byte 513 holds three key flags in bits 0 to 2. This is bit 0.
                mtypMiscellRM71BS(i).M_PttKey = CStr(CDbl((gbytMemoryMap(513 + mGROUP_DATA * i) And 1) / 1))

            Next i

            '*** CELL Key Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_CellKey = CStr(0)
                mtypMiscellRM71BS(i).M_CellKey = CStr(CDbl((gbytMemoryMap(513 + mGROUP_DATA * i) And 2) / 2))

            Next i

            '*** MUTE Key Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_MuteKey = CStr(0)
                mtypMiscellRM71BS(i).M_MuteKey = CStr(CDbl((gbytMemoryMap(513 + mGROUP_DATA * i) And 4) / 4))

            Next i

            '*** Starting Channel Data
            For i = 0 To 9
                ' An empty string means no starting channel. A two-byte value of zero is treated
                ' as "none", so the field is only filled when either byte is non-zero.
                mtypMiscellRM71BS(i).M_StartingChannel = ""

                ' Copy from the memory map array
                If gbytMemoryMap(634 + mGROUP_DATA * i) <> 0 Or gbytMemoryMap(635 + mGROUP_DATA * i) <> 0 Then
                    ' The two bytes form a big-endian channel number. For example, 634 = 0x01 and
                    ' 635 = 0x05 give 1 * 256 + 5 = 261.
                    mtypMiscellRM71BS(i).M_StartingChannel = CStr(gbytMemoryMap(634 + mGROUP_DATA * i) * 256 + gbytMemoryMap(635 + mGROUP_DATA * i))

                    '*** check to see if channel is deleted
                End If
            Next i

            ' A second pass checks each stored channel against the channel table. It must run
            ' after the loop above, because it relies on M_StartingChannel already being filled
            ' for every group.
            For i = 0 To 9
                If mtypMiscellRM71BS(i).M_StartingChannel <> "" Then
                    ' Each channel entry is 48 bytes long and channel 1 is the first entry.
                    ' Channel 261 gives Index = 260 * 48 = 12480.
                    Index = (Val(mtypMiscellRM71BS(i).M_StartingChannel) - 1) * 48
                    ' The table starts at 0x1200 (4608), so channel 261 points at 4608 + 12480 =
                    ' 17088.
                    Grp = &H1200 + Index

                    ' OrElse stops before indexing when the entry's second byte would fall past
                    ' the end of the array. After that, both reads are in range. An entry whose
                    ' first two bytes are zero is treated as an empty channel.
                    If Grp + 1 > UBound(gbytMemoryMap) OrElse (gbytMemoryMap(Grp + 0) = 0 And gbytMemoryMap(Grp + 1) = 0) Then
                        mtypMiscellRM71BS(i).M_StartingChannel = ""
                        ' Both group bytes are zeroed in the shared map, so the cleared channel is
                        ' also cleared in the buffer the form writes back from.
                        gbytMemoryMap(634 + mGROUP_DATA * i) = 0
                        gbytMemoryMap(635 + mGROUP_DATA * i) = 0
                    End If
                End If
            Next i

            '*** Auto Tx Reset Time Data
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_AutoTxResetTime = ""
                ' The byte is stored in tenths. The / operator returns a Double, so 25 becomes
                ' "2.5" and 30 becomes "3". The decimal separator follows the current culture.
                mtypMiscellRM71BS(i).M_AutoTxResetTime = CStr(gbytMemoryMap(534 + mGROUP_DATA * i) / 10)

            Next i

            '*** Auto Tx Reset Time Data for Digital Mode
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_AutoTxResetTimeDig = ""
                ' Same tenths scaling, from the group's byte at 541.
                mtypMiscellRM71BS(i).M_AutoTxResetTimeDig = CStr(gbytMemoryMap(541 + mGROUP_DATA * i) / 10)
            Next

            '*** Hang Time Data for Analog Mode
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_HangTime = ""
                ' Tenths scaling from the group's byte at 800.
                mtypMiscellRM71BS(i).M_HangTime = CStr(gbytMemoryMap(800 + mGROUP_DATA * i) / 10)
            Next

            '*** Hang Time Mode for Analog Mode
            For i = 0 To 9
                mtypMiscellRM71BS(i).M_HangTimeMode = CStr(0)                                                          'data all not set
                ' Whole byte at 801 with no range check.
                mtypMiscellRM71BS(i).M_HangTimeMode = CStr(gbytMemoryMap(801 + mGROUP_DATA * i))
            Next

            For i = 0 To 9
                mtypMiscellRM71BS(i).M_VOXResetTime = ""                                                               'data all not see

                ' Tenths, from the group's byte at 539.
                mtypMiscellRM71BS(i).M_VOXResetTime = CStr(gbytMemoryMap(539 + mGROUP_DATA * i) / 10)
            Next i

            For i = 0 To 9
                mtypMiscellRM71BS(i).M_RepeaterMode = CStr(0)                                                          'data all not set

                ' Whole byte at 532. Unlike the single-record path, nothing checks this value
                ' against a combo's item count.
                mtypMiscellRM71BS(i).M_RepeaterMode = CStr(gbytMemoryMap(532 + mGROUP_DATA * i))
            Next i

            For i = 0 To 9
                mtypMiscellRM71BS(i).M_VotingTone = CStr(0)                                                             'data all not set

                ' Whole byte at 536, with no combo-count check.
                mtypMiscellRM71BS(i).M_VotingTone = CStr(gbytMemoryMap(536 + mGROUP_DATA * i))
            Next i

            For i = 0 To 9
                mtypMiscellRM71BS(i).M_CTCSScutoff = CStr(0)                                                            'data all not set

                ' Whole byte at 535, with no combo-count check.
                mtypMiscellRM71BS(i).M_CTCSScutoff = CStr(gbytMemoryMap(535 + mGROUP_DATA * i))
            Next i

            For i = 0 To 9
                mtypMiscellRM71BS(i).M_CTCSSdeviationWide = CStr(0)                                                             'data all not set
                ' The deviation values come from the fixed addresses 35, 37 and 39, not from the
                ' group block, so all ten groups receive the same three values. Bits 5 to 7
                ' divided by 32 give 0-7; for example, 0xA0 And 224 = 160, and 160 / 32 = 5. The
                ' value is kept only if it is a valid index into the matching CboCTCSSdeviation
                ' combo; otherwise it stays "0".
                If ((gbytMemoryMap(35) And 224) / 32) < CboCTCSSdeviation(0).Items.Count Then
                    mtypMiscellRM71BS(i).M_CTCSSdeviationWide = CStr((gbytMemoryMap(35) And 224) / 32)
                End If

                mtypMiscellRM71BS(i).M_CTCSSdeviationNarrow = CStr(0)                                                           'data all not set
                If ((gbytMemoryMap(37) And 224) / 32) < CboCTCSSdeviation(1).Items.Count Then
                    mtypMiscellRM71BS(i).M_CTCSSdeviationNarrow = CStr((gbytMemoryMap(37) And 224) / 32)
                End If

                mtypMiscellRM71BS(i).M_CTCSSdeviation4KHz = CStr(0)                                                             'data all not set
                If ((gbytMemoryMap(39) And 224) / 32) < CboCTCSSdeviation(2).Items.Count Then
                    mtypMiscellRM71BS(i).M_CTCSSdeviation4KHz = CStr((gbytMemoryMap(39) And 224) / 32)
                End If
            Next

            For i = 0 To 9
                mtypMiscellRM71BS(i).M_VotingInterval = CStr(0)                                                           'data all not set
                ' Whole byte at 537, copied without a bounds check.
                mtypMiscellRM71BS(i).M_VotingInterval = CStr(gbytMemoryMap(537 + mGROUP_DATA * i))
            Next

            For i = 0 To 9
                mtypMiscellRM71BS(i).M_TransmissionTime = CStr(1)
                ' The default "1" is always replaced here by the byte at 538, whatever its value.
                mtypMiscellRM71BS(i).M_TransmissionTime = CStr(gbytMemoryMap(538 + mGROUP_DATA * i))
            Next

        Else
            '<<<<< fix bug #1653 M_SquelchSetVar and M_SquelchSetFix don't follow the user's selection >>>>>
            '*** SquelchSetVar Setting Data
            ' FR5000V
            If gstrRadioSelect = 0 Then

                '<<<<< fix bug #1660 >>>>>
                If (Mid(gstrIniMis(CInt(gstrRadioSelect)), 1, 1) = 1) Then

                    ' Bit 0 of byte 45 selects fixed (1) or variable (0) squelch. The selected
                    ' mode's combo is enabled and white and takes the level from the low nibble of
                    ' byte 44. The other combo is greyed, disabled and set to "0", and the
                    ' matching optSquelchSet button is checked.
                    If (gbytMemoryMap(45) And 1) = 1 Then
                        cboSquelchSetVer.Enabled = False
                        cboSquelchSetVer.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        mtypMiscell.M_SquelchSetVar = CStr(0)
                        optSquelchSet(1).Checked = True

                        cboSquelchSetFix.Enabled = True
                        cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                        mtypMiscell.M_SquelchSetFix = CStr(gbytMemoryMap(44) And 15)
                    Else
                        cboSquelchSetFix.Enabled = False
                        cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        mtypMiscell.M_SquelchSetFix = CStr(0)
                        optSquelchSet(0).Checked = True

                        cboSquelchSetVer.Enabled = True
                        cboSquelchSetVer.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                        mtypMiscell.M_SquelchSetVar = CStr(gbytMemoryMap(44) And 15)
                    End If
                Else
                    ' When the first character of the ini entry is not "1", the controls are left
                    ' unchanged and both fields receive the same level from the low nibble of byte
                    ' 44.
                    mtypMiscell.M_SquelchSetFix = CStr(gbytMemoryMap(44) And 15)
                    mtypMiscell.M_SquelchSetVar = CStr(gbytMemoryMap(44) And 15)

                End If
                ' FR5000U
            ElseIf gstrRadioSelect = 1 Then

                '<<<<< fix bug #1660 >>>>>
                If (Mid(gstrIniMis(CInt(gstrRadioSelect)), 1, 1) = 1) Then

                    ' For this model, bit 0 of byte 801 selects the squelch mode. The level is in
                    ' bits 4 to 6 of the same byte.
                    If (gbytMemoryMap(801) And 1) = 1 Then
                        cboSquelchSetVer.Enabled = False
                        cboSquelchSetVer.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        mtypMiscell.M_SquelchSetVar = CStr(0)
                        optSquelchSet(1).Checked = True

                        cboSquelchSetFix.Enabled = True
                        cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                        ' (801 And 112) / 16 gives 0-7. For example, 0x35 And 112 = 48, and 48 /
                        ' 16 = 3.
                        mtypMiscell.M_SquelchSetFix = CStr((gbytMemoryMap(801) And 112) / 16)
                    Else
                        cboSquelchSetFix.Enabled = False
                        cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        mtypMiscell.M_SquelchSetFix = CStr(0)
                        optSquelchSet(0).Checked = True

                        cboSquelchSetVer.Enabled = True
                        cboSquelchSetVer.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                        mtypMiscell.M_SquelchSetVar = CStr((gbytMemoryMap(801) And 112) / 16)
                    End If

                    '<<<<< fix bug #1660 >>>>>
                Else
                    mtypMiscell.M_SquelchSetFix = CStr((gbytMemoryMap(801) And 112) / 16)
                    mtypMiscell.M_SquelchSetVar = CStr((gbytMemoryMap(801) And 112) / 16)
                End If
            Else
                ' Any other selection gets no squelch data: both fields are "0" and the controls
                ' are left unchanged.
                mtypMiscell.M_SquelchSetVar = CStr(0)
                mtypMiscell.M_SquelchSetFix = CStr(0)
            End If

            '*** TTL Setting(40ms  to 100ms)Data
            mtypMiscell.M_TtlTime = CStr(0)
            If gstrRadioSelect = 0 Then
                ' The whole byte at 188 is used for selection 0; every other selection reads byte
                ' 956.
                mtypMiscell.M_TtlTime = CStr(gbytMemoryMap(188))
            Else
                mtypMiscell.M_TtlTime = CStr(gbytMemoryMap(956))   'fix bug #1586
            End If

            '*** Key On Timeout Beep Data
            mtypMiscell.M_KeyOnBeep = CStr(0)
            ' Byte 809 holds the three beep flags in bits 4, 5 and 6 for every selection. Bit 0 of
            ' the same byte is the low-battery flag read for selection 2.
            mtypMiscell.M_KeyOnBeep = CStr(CDbl((gbytMemoryMap(809) And 16) / 16))

            '*** PTT On Beep Data
            mtypMiscell.M_PttOnBeep = CStr(0)
            mtypMiscell.M_PttOnBeep = CStr(CDbl((gbytMemoryMap(809) And 32) / 32))

            '*** PTT Off Beep Data
            mtypMiscell.M_PttOffBeep = CStr(0)
            mtypMiscell.M_PttOffBeep = CStr(CDbl((gbytMemoryMap(809) And 64) / 64))

            '*** Auto Power Off Time Data
            mtypMiscell.M_PowOffTime = CStr(0)
            If gstrRadioSelect = 0 Then
                ' The high nibble of byte 61 is stored one higher than the field value, and 0 maps
                ' to 15. For example, 0x30 gives 3, which becomes "2", and 0x00 gives "15".
                Index = CShort(CDbl((gbytMemoryMap(61) And 240) / 16))

                If Index = 0 Then         'fix bug #1584 when read value is 0, change it to 15
                    mtypMiscell.M_PowOffTime = CStr(15)
                Else
                    mtypMiscell.M_PowOffTime = CStr(Index - 1)
                End If
            ElseIf gstrRadioSelect = 1 Then
                ' Selection 1 uses the raw high nibble of byte 829 with no shift. Other selections
                ' keep "0".
                mtypMiscell.M_PowOffTime = CStr(CDbl((gbytMemoryMap(829) And 240) / 16))
            End If          'end bug#1584

            '*** TX Inhibit Time Data
            mtypMiscell.M_TxInhibit = CStr(0)
            If gstrRadioSelect = 0 Then
                ' Low nibble, 0-15: byte 82 for selection 0, otherwise byte 850.
                mtypMiscell.M_TxInhibit = CStr(gbytMemoryMap(82) And 15)            'fix bug #1587
            Else
                mtypMiscell.M_TxInhibit = CStr(gbytMemoryMap(850) And 15)            'end bug#1587
            End If

            '*** BL Power Save Timer Data
            mtypMiscell.M_PowerSaveTime = CStr(0)
            If gstrRadioSelect = 0 Then
                ' High nibble, 0-15. Selections other than 0 and 1 keep "0".
                mtypMiscell.M_PowerSaveTime = CStr(CDbl((gbytMemoryMap(83) And 240) / 16))          'fix bug #1589
            ElseIf gstrRadioSelect = 1 Then
                mtypMiscell.M_PowerSaveTime = CStr(CDbl((gbytMemoryMap(851) And 240) / 16))          'fix bug #1589
            End If

            '*** Ctcss Mute Data
            mtypMiscell.M_CtcssMute = CStr(0)                                                              'data all not set
            If gstrRadioSelect = 1 Then
                ' Only selection 1 reads bit 0 of byte 1010. The others stay "0".
                mtypMiscell.M_CtcssMute = CStr(gbytMemoryMap(1010) And 1)
            End If

            '*** Decode Output Always Data                                                                'fix bug #1590
            mtypMiscell.M_DecOutAlways = CStr(0)
            If gstrRadioSelect = 0 Then
                ' Any non-zero result of the mask counts as True, so bit 2 of byte 45 switches
                ' this on.
                If (gbytMemoryMap(45) And 4) Then
                    mtypMiscell.M_DecOutAlways = CStr(1)
                End If
            Else
                ' For the other selections the sense is reversed: the field becomes 1 only when
                ' the low nibble of byte 848 is zero and the updDecodeoutalways control is
                ' enabled.
                If updDecodeoutalways.Enabled = True And (gbytMemoryMap(848) And 15) = 0 Then
                    mtypMiscell.M_DecOutAlways = CStr(1)
                End If
            End If

            '*** TX Power Change On/Off Data
            mtypMiscell.M_TxPowerChange = CStr(0)
            If gstrRadioSelect = 0 Then
                ' Bit 4 of byte 45 for selection 0; otherwise bit 0 of byte 835.
                mtypMiscell.M_TxPowerChange = CStr(CDbl((gbytMemoryMap(45) And 16) / 16))
            Else
                mtypMiscell.M_TxPowerChange = CStr(gbytMemoryMap(835) And 1)
            End If

            '*** Power On Resume On/Off Data
            mtypMiscell.M_PowerOnResume = CStr(0)
            If gstrRadioSelect = 0 Then
                ' Bit 1 of byte 45 for selection 0; otherwise bit 0 of byte 800.
                mtypMiscell.M_PowerOnResume = CStr(CDbl((gbytMemoryMap(45) And 2) / 2))
            Else
                mtypMiscell.M_PowerOnResume = CStr(gbytMemoryMap(800) And 1)
            End If

            '*** Tone System Change On/Off Data
            mtypMiscell.M_ToneSystemChange = CStr(0)
            If gstrRadioSelect = 0 Then
                ' Bit 1 of byte 186 or, for other selections, of byte 954.
                mtypMiscell.M_ToneSystemChange = CStr(CDbl((gbytMemoryMap(186) And 2) / 2))
            Else
                mtypMiscell.M_ToneSystemChange = CStr(CDbl((gbytMemoryMap(954) And 2) / 2))
            End If

            '*** Infomation Display Change On/Off Data
            mtypMiscell.M_InfomationDisplay = CStr(0)
            If gstrRadioSelect = 0 Then
                mtypMiscell.M_InfomationDisplay = CStr(CDbl((gbytMemoryMap(186) And 8) / 8))
            Else
                mtypMiscell.M_InfomationDisplay = CStr((gbytMemoryMap(954) And 8) / 8)
            End If

            '*** CHI Name Display Delay Change On/Off Data                  ' fix bug #1594
            mtypMiscell.M_CHNameDelay = CStr(0)                             ' Fill default to zero
            If gstrRadioSelect = 1 Then                                     ' Start copying for UHF only !
                ' A value of 0xFF is treated as "not set" and leaves the field at zero. Any other
                ' value, including values above 15, is copied whole.
                If gbytMemoryMap(957) <> &HFF Then                          ' If mem address contains non-default
                    mtypMiscell.M_CHNameDelay = CStr(gbytMemoryMap(957))    ' Copy value
                End If                                                      ' End of copying
                '                                                           ' Else, leave default (zero)
            End If                                                          ' Finish

            '*** Auto Voice Mute ON/OFF Data ( TX )                            ' fix bug #1595 - some default position changed
            mtypMiscell.M_AutoVoiceMute = CStr(0)
            If gstrRadioSelect = 0 Then
                ' Selection 1 is skipped and keeps "0".
                mtypMiscell.M_AutoVoiceMute = CStr(CDbl((gbytMemoryMap(45) And 8) / 8))
            ElseIf gstrRadioSelect = 2 Then
                mtypMiscell.M_AutoVoiceMute = CStr(gbytMemoryMap(1006) And 1)
            End If                                                  ' finish fix bug #1595

            '*** Low Battery Alarm ON/OFF Data
            mtypMiscell.M_LowBatteryAlarm = CStr(0)
            If gstrRadioSelect = 2 Then
                ' Only selection 2 reads bit 0 of byte 809.
                mtypMiscell.M_LowBatteryAlarm = CStr(gbytMemoryMap(809) And 1)
            End If

            '*** PTT Key Data
            mtypMiscell.M_PttKey = CStr(0)
            If gstrRadioSelect = 0 Then
                ' The three key flags are bits 0 to 2 of byte 170 for selection 0, or of byte 938
                ' otherwise.
                mtypMiscell.M_PttKey = CStr(gbytMemoryMap(170) And 1)
            Else
                mtypMiscell.M_PttKey = CStr(gbytMemoryMap(938) And 1)
            End If

            '*** CELL Key Data
            mtypMiscell.M_CellKey = CStr(0)
            If gstrRadioSelect = 0 Then
                mtypMiscell.M_CellKey = CStr(CDbl((gbytMemoryMap(170) And 2) / 2))
            Else
                mtypMiscell.M_CellKey = CStr(CDbl((gbytMemoryMap(938) And 2) / 2))
            End If

            '*** MUTE Key Data
            mtypMiscell.M_MuteKey = CStr(0)
            If gstrRadioSelect = 0 Then
                mtypMiscell.M_MuteKey = CStr(CDbl((gbytMemoryMap(170) And 4) / 4))
            Else
                mtypMiscell.M_MuteKey = CStr(CDbl((gbytMemoryMap(938) And 4) / 4))
            End If

            '*** Starting Channel Data
            mtypMiscell.M_StartingChannel = ""
            If gstrRadioSelect = 0 Then
                ' Selection 0 uses 0 to mean no starting channel. The other selections use 0xFF
                ' for that.
                If gbytMemoryMap(39) <> 0 Then                           ' fix bug #1597
                    mtypMiscell.M_StartingChannel = CStr(gbytMemoryMap(39))
                End If

            Else
                If gbytMemoryMap(952) <> &HFF Then                       ' fix bug #1598
                    mtypMiscell.M_StartingChannel = CStr(gbytMemoryMap(952))
                End If

            End If

            If mtypMiscell.M_StartingChannel <> "" Then
                If gstrRadioSelect = 0 Then

                    '** Calculate Index & Pointer to Entry
                    Index = (Val(mtypMiscell.M_StartingChannel) - 1) * 24
                    ' Entries are 24 bytes long and start at 0x300. For example, channel 3 gives
                    ' 0x300 + 2 * 24 = 0x330.
                    Grp = &H300 + Index

                    '** If Entire Entry equals Zero then
                    If gbytMemoryMap(Grp + 0) = 0 And _
                                 gbytMemoryMap(Grp + 1) = 0 Then

                        '** Set to Null
                        mtypMiscell.M_StartingChannel = ""
                        ' The cleared channel is also zeroed in the map so that it stays cleared
                        ' when the map is written back.
                        gbytMemoryMap(39) = 0

                    End If
                Else
                    ' Channel numbers above mintReplaceAddr are checked in a second table. Lower
                    ' numbers are checked in the table that starts at address 0. When bit 1 of
                    ' byte 801 is set, a channel above 100 is dropped from the field, and byte 952
                    ' is left as it is.
                    If Val(mtypMiscell.M_StartingChannel) > mintReplaceAddr Then

                        '<<<<< Check if we are restricted to 100 memory channels only >>>>>
                        If ((gbytMemoryMap(801) And 2) = 2) And _
                                        (Val(mtypMiscell.M_StartingChannel) > 100) Then

                            '<<<<< The channel is > 100 and don't match to memory map >>>>>
                            mtypMiscell.M_StartingChannel = ""
                        Else
                            '<<<<< Check the entry in B0 map >>>>>
                            If gbytMemoryMap(&H400 + (Val(mtypMiscell.M_StartingChannel) - (mintReplaceAddr + 1)) * 8) = &HFF Then

                                '** Set to Null
                                mtypMiscell.M_StartingChannel = ""
                                ' Channel mintReplaceAddr + 1 maps to 0x400, and each further
                                ' channel adds 8 bytes. An entry whose first byte is 0xFF is
                                ' empty, so the channel is cleared in both the field and the map.
                                gbytMemoryMap(952) = &HFF

                            End If
                        End If
                    Else
                        '<<<<< Check the entry in B1 map>>>>>
                        If gbytMemoryMap((Val(mtypMiscell.M_StartingChannel) - 1) * 8) = &HFF Then

                            '** Set to Null
                            mtypMiscell.M_StartingChannel = ""
                            ' Entries here are 8 bytes long from address 0. For example, channel 5
                            ' checks address (5 - 1) * 8 = 32.
                            gbytMemoryMap(952) = &HFF

                        End If
                    End If
                End If
            End If

            '*** Starting Message
            mtypMiscell.M_StartingMessage = ""

            '*** Auto Tx Reset Time Data
            mtypMiscell.M_AutoTxResetTime = ""
            If gstrRadioSelect = 2 Then
                ' Tenths, and only for selection 2. For example, 45 becomes "4.5".
                mtypMiscell.M_AutoTxResetTime = CStr(gbytMemoryMap(958) / 10)
            End If

            '*** VOX Reset Time Data
            mtypMiscell.M_VOXResetTime = ""
            If gstrRadioSelect = 0 Then
                ' Tenths, and only for selection 0.
                mtypMiscell.M_VOXResetTime = CStr(gbytMemoryMap(167) / 10)
            End If

            'add repeater, tone system, voting for CELL FR5000
            ' fix bug #1603
            mtypMiscell.M_F0KeyAssign = "0"
            If gstrRadioSelect = 0 Then
                ' The low nibble is accepted only when it is between 0 and 10. Values 11 to 15
                ' leave the field at "0".
                If (gbytMemoryMap(86) And 15) < 11 Then
                    mtypMiscell.M_F0KeyAssign = CStr(gbytMemoryMap(86) And 15)
                End If
            End If

            mtypMiscell.M_F1KeyAssign = "0"
            If gstrRadioSelect = 0 Then
                If (gbytMemoryMap(87) And 15) < 11 Then
                    mtypMiscell.M_F1KeyAssign = CStr(gbytMemoryMap(87) And 15)
                End If
            End If

            mtypMiscell.M_OptKeyAssign = "0"
            If gstrRadioSelect = 0 Then
                If (gbytMemoryMap(88) And 15) < 11 Then
                    mtypMiscell.M_OptKeyAssign = CStr(gbytMemoryMap(88) And 15)
                End If
            End If

            '*** Repeater Mode
            mtypMiscell.M_RepeaterMode = "0"

            If gstrRadioSelect = 2 Then
                ' Only 0 or 1 is accepted. Any larger byte leaves "0".
                If gbytMemoryMap(857) < 2 Then
                    mtypMiscell.M_RepeaterMode = CStr(gbytMemoryMap(857))
                End If
            End If

            '*** Voting Tone
            mtypMiscell.M_VotingTone = "0"

            If gstrRadioSelect = 2 Then
                ' The value must be a valid index into CboVotingTone, so loading the combo later
                ' cannot go out of range.
                If gbytMemoryMap(998) < CboVotingTone.Items.Count Then
                    mtypMiscell.M_VotingTone = CStr(gbytMemoryMap(998))
                End If
            End If

            '*** CTCSS Cutoff
            mtypMiscell.M_CTCSScutoff = "0"

            If gstrRadioSelect = 2 Then
                ' The same combo-count guard, against CboCTCSScutoff.
                If gbytMemoryMap(996) < CboCTCSScutoff.Items.Count Then
                    mtypMiscell.M_CTCSScutoff = CStr(gbytMemoryMap(996))
                End If
            End If


            '*** CTCSS Deviation Wide modulation
            mtypMiscell.M_CTCSSdeviationWide = "0"

            If gstrRadioSelect = 2 Then
                ' Bits 5 to 7 of byte 867 give 0-7, and the value is kept only below the item
                ' count of the first deviation combo.
                If ((gbytMemoryMap(867) And 224) / 32) < CboCTCSSdeviation(0).Items.Count Then
                    mtypMiscell.M_CTCSSdeviationWide = CStr((gbytMemoryMap(867) And 224) / 32)
                End If
            End If


            '*** CTCSS Deviation Narrow modulation
            mtypMiscell.M_CTCSSdeviationNarrow = "0"

            If gstrRadioSelect = 2 Then
                ' Bits 5 to 7 of byte 869, checked against the second deviation combo.
                If ((gbytMemoryMap(869) And 224) / 32) < CboCTCSSdeviation(1).Items.Count Then
                    mtypMiscell.M_CTCSSdeviationNarrow = CStr((gbytMemoryMap(869) And 224) / 32)
                End If
            End If


            '*** CTCSS Deviation 4KHz modulation
            mtypMiscell.M_CTCSSdeviation4KHz = "0"

            If gstrRadioSelect = 2 Then
                ' Bits 5 to 7 of byte 871, checked against the third deviation combo.
                If ((gbytMemoryMap(871) And 224) / 32) < CboCTCSSdeviation(2).Items.Count Then
                    mtypMiscell.M_CTCSSdeviation4KHz = CStr((gbytMemoryMap(871) And 224) / 32)
                End If
            End If

            '*** Voting Interval Time
            mtypMiscell.M_VotingInterval = "0"

            If gstrRadioSelect = 2 Then
                ' Whole byte at 1000, kept only if CboVotingInterval has that many items.
                If gbytMemoryMap(1000) < CboVotingInterval.Items.Count Then
                    mtypMiscell.M_VotingInterval = CStr(gbytMemoryMap(1000))
                End If
            End If

            '*** Transmission Time Limit
            mtypMiscell.M_TransmissionTime = "1"

            If gstrRadioSelect = 2 Then
                ' Unlike the per-group path, the default "1" is kept when the byte at 1001 is not
                ' a valid CboTransmissionTime index.
                If gbytMemoryMap(1001) < CboTransmissionTime.Items.Count Then
                    mtypMiscell.M_TransmissionTime = CStr(gbytMemoryMap(1001))
                End If
            End If

        End If

    End Sub
#End Region

End Class
