' Copies the decode-set settings held in the form's records into the shared byte image
' gbytMemoryMap, one field at a time. When gstrRadioSelect is "0" it loops over ten records of
' mtypDecodeSetRM71BS, each placed at a base offset plus mGROUP_DATA times the record index.
' Otherwise it writes the single mtypDecodeSet record to fixed addresses, and a second test of
' gstrRadioSelect picks one of two address sets. A field is written only while its control on the
' form is enabled, so bytes for disabled controls keep what the map already held. Most small
' fields are read-modify-write: the byte is masked to clear the field's bits and the shifted value
' is added, which relies on the map already holding the neighbouring fields.
Option Strict Off
Option Explicit On
Partial Friend Class frmDecodeSet
    Inherits System.Windows.Forms.Form
    '=========================================================================
    '  Decode Set Form
    '=========================================================================
#Region " Display Memory Data "
    '============================================================
    Private Sub WriteMemoryMap()
        'Purpose: Write Decode-Set Data to Memory Map
        Dim n As Short
        ' i and k bound the byte range of a code field. l is reused as a character position, a
        ' table index, an address and even a menu code, so each block resets it before use.
        Dim i, j, k, l As Short
        ' strTemp holds the digit string after any DTMF-to-5-tone translation, ready to be written
        ' into the map.
        Dim strTemp As String
        ' fFillFF records that the 255 end mark has been written, after which the remaining bytes
        ' of the field are zeroed.
        Dim fFillFF As Boolean
        '-----------------------------------------------------------------
        '       T-Seri Special
        '-----------------------------------------------------------------
        If modPublic.gstrRadioSelect = "0" Then 'RM71BS
            ' Ten records, each stored mGROUP_DATA bytes after the previous one.
            For n = 0 To 9
                ' The stored menu code differs from D_DecodeMenu: menu 0 is written as 1, menu 3
                ' as 2, and every other menu as 0. For example, D_DecodeMenu = 3 puts 2 at 561 +
                ' mGROUP_DATA * n.
                If mtypDecodeSetRM71BS(n).D_DecodeMenu = 0 Then
                    l = 1
                ElseIf mtypDecodeSetRM71BS(n).D_DecodeMenu = 3 Then
                    l = 2
                Else
                    l = 0
                End If
                gbytMemoryMap(561 + mGROUP_DATA * n) = l
            Next
            '----------------
            If Me.txtDecodeNo.Enabled = True Then
                For n = 0 To 9
                    strTemp = ""
                    ' For menu 3, each digit of D_DecodeNo is looked up in mstrDTMFTable and
                    ' replaced by the character at the same position in mstr5ToneTable. Characters
                    ' not found in the table are dropped, and only the first eight positions are
                    ' read.
                    If mtypDecodeSetRM71BS(n).D_DecodeMenu = 3 Then
                        For l = 0 To 7
                            ' When l equals the length, Mid returns an empty string that matches
                            ' no table character, so that pass adds nothing; the next position
                            ' exits the loop.
                            If l <= Len(mtypDecodeSetRM71BS(n).D_DecodeNo) Then
                                For k = 1 To Len(mstrDTMFTable)
                                    If Mid(mtypDecodeSetRM71BS(n).D_DecodeNo, l + 1, 1) = Mid(mstrDTMFTable, k, 1) Then
                                        strTemp = strTemp + Mid(mstr5ToneTable, k, 1)
                                    End If
                                Next k
                            Else
                                Exit For
                            End If
                        Next l
                    Else
                        ' Other menus store the digits as entered, without translation.
                        strTemp = mtypDecodeSetRM71BS(n).D_DecodeNo
                    End If
                    ' The decode number occupies eight bytes, 656 to 663 past the record base, one
                    ' hex digit per byte.
                    i = 656 + mGROUP_DATA * n
                    k = 663 + mGROUP_DATA * n
                    l = 1
                    fFillFF = False
                    ' Each byte takes one digit's hex value, and the first byte after the last
                    ' digit gets 255 as an end mark while the rest get 0. For example, "12A" gives
                    ' 1, 2, 10, 255, 0, 0, 0, 0. A string of eight or more digits fills all eight
                    ' bytes and writes no 255.
                    For j = i To k
                        If fFillFF = False Then
                            If (l - 1) < Len(strTemp) Then
                                gbytMemoryMap(j) = Val("&H" & Mid(strTemp, l, 1))
                            Else
                                gbytMemoryMap(j) = 255
                                fFillFF = True
                            End If
                        Else
                            gbytMemoryMap(j) = 0
                        End If
                        l = l + 1
                    Next j
                Next
            End If
            '----------------
            For n = 0 To 9
                ' These per-record fields are copied as whole bytes, each at its own offset inside
                ' the record.
                If Me.cboBeepTime.Enabled = True Then gbytMemoryMap(579 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_BeepTime
                If Me.cboGroupNo.Enabled = True Then
                    gbytMemoryMap(565 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_5TonGroupNo
                    gbytMemoryMap(566 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_DtmfGroupNo
                End If
                ' Group mode is bit 0 of byte 517: mask &HFE clears only that bit before the value
                ' is added, so D_GroupMode must be 0 or 1 to leave bits 1 and 2, written further
                ' down, intact.
                If Me.updGroupMode.Enabled = True Then gbytMemoryMap(517 + mGROUP_DATA * n) = (gbytMemoryMap(517 + mGROUP_DATA * n) And &HFE) + mtypDecodeSetRM71BS(n).D_GroupMode
                If Me.cboGroupDigit.Enabled = True Then gbytMemoryMap(567 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_GroupDijit
                If Me.cboMonitorOutMode.Enabled = True Then gbytMemoryMap(580 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_MonitorOutMode
            Next n
            '----------------
            If Me.txtAnswerNo.Enabled = True Then
                ' The answer number uses the same translation and eight-byte end-mark layout as
                ' the decode number, at 688 to 695 of each record. Translation still depends on
                ' D_DecodeMenu.
                For n = 0 To 9
                    strTemp = ""
                    If mtypDecodeSetRM71BS(n).D_DecodeMenu = 3 Then
                        For l = 0 To 7
                            If l <= Len(mtypDecodeSetRM71BS(n).D_AnswerNo) Then
                                For k = 1 To Len(mstrDTMFTable)
                                    If Mid(mtypDecodeSetRM71BS(n).D_AnswerNo, l + 1, 1) = Mid(mstrDTMFTable, k, 1) Then strTemp = strTemp + Mid(mstr5ToneTable, k, 1)
                                Next k
                            Else
                                Exit For
                            End If
                        Next l
                    Else
                        strTemp = mtypDecodeSetRM71BS(n).D_AnswerNo
                    End If
                    i = 688 + mGROUP_DATA * n
                    k = 695 + mGROUP_DATA * n
                    l = 1
                    fFillFF = False
                    For j = i To k
                        If fFillFF = False Then
                            If (l - 1) < Len(strTemp) Then
                                gbytMemoryMap(j) = Val("&H" & Mid(strTemp, l, 1))
                            Else
                                gbytMemoryMap(j) = 255
                                fFillFF = True
                            End If
                        Else
                            gbytMemoryMap(j) = 0
                        End If
                        l = l + 1
                    Next j
                Next
            End If
            '----------------
            For n = 0 To 9
                If Me.cboAnswerTime.Enabled = True Then gbytMemoryMap(584 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_AnswerTime
                ' Auto-reset time is held as text and converted with Val, so an empty or
                ' non-numeric entry stores 0.
                If Me.txtAutoResetTime.Enabled = True Then gbytMemoryMap(582 + mGROUP_DATA * n) = Val(mtypDecodeSetRM71BS(n).D_AutoResetTime)
                If Me.cboAutoResetMode.Enabled = True Then gbytMemoryMap(581 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_AutoResetMode
                If Me.cboResetNo.Enabled = True Then gbytMemoryMap(583 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_ResetNo
                If Me.cboDisplayDigit.Enabled = True Then gbytMemoryMap(585 + mGROUP_DATA * n) = CShort(mtypDecodeSetRM71BS(n).D_DisplayDijit)
            Next n
            '----------------
            If Me.txtFixDsplayDigit.Enabled = True Then
                ' Fixed display digits are never translated, whatever the menu. They fill 704 to
                ' 711 with the same one-digit-per-byte and 255 end-mark rule.
                For n = 0 To 9
                    strTemp = mtypDecodeSetRM71BS(n).D_FixDisplayDijit
                    i = 704 + mGROUP_DATA * n
                    k = 711 + mGROUP_DATA * n
                    l = 1
                    fFillFF = False
                    For j = i To k
                        If fFillFF = False Then
                            If (l - 1) < Len(strTemp) Then
                                gbytMemoryMap(j) = Val("&H" & Mid(strTemp, l, 1))
                            Else
                                gbytMemoryMap(j) = 255
                                fFillFF = True
                            End If
                        Else
                            gbytMemoryMap(j) = 0
                        End If
                        l = l + 1
                    Next j
                Next
            End If
            '----------------
            For n = 0 To 9
                ' Byte 517 also carries limited decode in bit 1 (times 2, mask &HFD) and ANI
                ' receive in bit 2 (times 4, mask &HFB), next to group mode in bit 0. Each mask
                ' clears only its own bit.
                If Me.updLimitedDecode.Enabled = True Then gbytMemoryMap(517 + mGROUP_DATA * n) = (gbytMemoryMap(517 + mGROUP_DATA * n) And &HFD) + mtypDecodeSetRM71BS(n).D_LimitedDecode * 2
                If Me.updAniReceive.Enabled = True Then gbytMemoryMap(517 + mGROUP_DATA * n) = (gbytMemoryMap(517 + mGROUP_DATA * n) And &HFB) + mtypDecodeSetRM71BS(n).D_AniReseive * 4
                If Me.cboAniDisplayDigit.Enabled = True Then gbytMemoryMap(586 + mGROUP_DATA * n) = mtypDecodeSetRM71BS(n).D_AniDisplayDijit
                ' Emergency call receive is bit 1 of byte 518. The emergency receive digit takes
                ' the low two bits of byte 590, and its upper six bits are kept.
                If Me.updCallReceive.Enabled = True Then gbytMemoryMap(518 + mGROUP_DATA * n) = (gbytMemoryMap(518 + mGROUP_DATA * n) And &HFD) + mtypDecodeSetRM71BS(n).D_EmgCallReceive * 2
                If Me.cboEmgReceiveDigit.Enabled = True Then gbytMemoryMap(590 + mGROUP_DATA * n) = (gbytMemoryMap(590 + mGROUP_DATA * n) And &HFC) + mtypDecodeSetRM71BS(n).D_EmgReceiveDijit
            Next n
            '----------------
            If Me.txtKillNo.Enabled = True Then
                For n = 0 To 9
                    strTemp = ""
                    If mtypDecodeSetRM71BS(n).D_DecodeMenu = 3 Then
                        For l = 0 To 7
                            If l <= Len(mtypDecodeSetRM71BS(n).D_KillNo) Then
                                For k = 1 To Len(mstrDTMFTable)
                                    If Mid(mtypDecodeSetRM71BS(n).D_KillNo, l + 1, 1) = Mid(mstrDTMFTable, k, 1) Then
                                        strTemp = strTemp + Mid(mstr5ToneTable, k, 1)
                                    End If
                                Next k
                            Else
                                Exit For
                            End If
                        Next l
                    Else
                        strTemp = mtypDecodeSetRM71BS(n).D_KillNo
                    End If
                    ' Kill number bytes 696 to 703 sit directly after the answer number and before
                    ' the fixed display digits at 704.
                    i = 696 + mGROUP_DATA * n
                    k = 703 + mGROUP_DATA * n
                    l = 1
                    fFillFF = False
                    For j = i To k
                        If fFillFF = False Then
                            If (l - 1) < Len(strTemp) Then
                                gbytMemoryMap(j) = Val("&H" & Mid(strTemp, l, 1))
                            Else
                                gbytMemoryMap(j) = 255
                                fFillFF = True
                            End If
                        Else
                            gbytMemoryMap(j) = 0
                        End If
                        l = l + 1
                    Next j
                Next
            End If
            '-----------------------------------------------------------------
            '       Not T-Seri
            '-----------------------------------------------------------------
        Else
            ' Here gstrRadioSelect is compared with the number 0, which Option Strict Off allows
            ' through implicit conversion. This test and the later ones pick between the low
            ' address set (45 to 227) and the high set (830 to 1011).
            If modPublic.gstrRadioSelect = 0 Then
                ' This is the same menu remapping as the multi-record case, stored in the low
                ' three bits of byte 66; mask &HF8 keeps bits 3 to 7, which hold beep time and
                ' monitor out mode.
                If mtypDecodeSet.D_DecodeMenu = 0 Then
                    l = 1
                ElseIf mtypDecodeSet.D_DecodeMenu = 3 Then
                    l = 2
                Else
                    l = 0
                End If
                gbytMemoryMap(66) = (gbytMemoryMap(66) And &HF8) + l
            Else
                ' The high set takes D_DecodeMenu unchanged in the low three bits of 834, so the
                ' code must stay within 0 to 7 to keep the beep-time bits intact.
                gbytMemoryMap(834) = (gbytMemoryMap(834) And &HF8) + mtypDecodeSet.D_DecodeMenu
            End If
            '----------------
            If Me.txtDecodeNo.Enabled = True Then
                strTemp = ""
                If modPublic.gstrRadioSelect = 0 Then
                    ' In the single-record layout, digits are packed two per byte into four bytes,
                    ' with the first digit in the low nibble and the second in the high nibble.
                    If mtypDecodeSet.D_DecodeMenu = 3 Then
                        For n = 1 To Len(mtypDecodeSet.D_DecodeNo)
                            For l = 1 To Len(mstrDTMFTable)
                                If Mid(mtypDecodeSet.D_DecodeNo, n, 1) = Mid(mstrDTMFTable, l, 1) Then strTemp = strTemp + Mid(mstr5ToneTable, l, 1)
                            Next l
                        Next
                    Else
                        strTemp = mtypDecodeSet.D_DecodeNo
                    End If
                    ' For example, "1234" stores &H21 at 212 and &H43 at 213. Digits past the
                    ' eighth are never read.
                    k = 1
                    For l = 212 To 215
                        gbytMemoryMap(l) = Val("&H" & Mid(strTemp, k, 1)) + Val("&H" & Mid(strTemp, k + 1, 1)) * 16
                        k = k + 2
                    Next l
                Else
                    ' The high address set translates for menu 4 as well as menu 3.
                    If mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then
                        For n = 1 To Len(mtypDecodeSet.D_DecodeNo)
                            For l = 1 To Len(mstrDTMFTable)
                                If Mid(mtypDecodeSet.D_DecodeNo, n, 1) = Mid(mstrDTMFTable, l, 1) Then strTemp = strTemp + Mid(mstr5ToneTable, l, 1)
                            Next l
                        Next
                    Else
                        strTemp = mtypDecodeSet.D_DecodeNo
                    End If
                    k = 1
                    For l = 830 To 833
                        gbytMemoryMap(l) = Val("&H" & Mid(strTemp, k, 1)) + Val("&H" & Mid(strTemp, k + 1, 1)) * 16
                        k = k + 2
                    Next l
                End If
            End If
            '----------------
            If modPublic.gstrRadioSelect = 0 Then
                ' Byte 66 (or 834) holds three fields: decode menu in bits 0 to 2, beep time in
                ' bits 3 to 5 (mask &HC7, times 8) and monitor out mode in bits 6 to 7 (mask &H3F,
                ' times 64). For example, beep time 2 adds 16.
                If Me.cboBeepTime.Enabled = True Then gbytMemoryMap(66) = (gbytMemoryMap(66) And &HC7) + mtypDecodeSet.D_BeepTime * 8
                If Me.cboGroupNo.Enabled = True Then
                    ' Both group numbers take the low nibble of their byte, and the high nibble is
                    ' kept.
                    gbytMemoryMap(79) = (gbytMemoryMap(79) And &HF0&) + mtypDecodeSet.D_5TonGroupNo
                    gbytMemoryMap(187) = (gbytMemoryMap(187) And &HF0&) + mtypDecodeSet.D_DtmfGroupNo
                End If
                ' Group mode is bit 5 of byte 45 here but bit 4 of byte 847 in the high set. Group
                ' digit is the high nibble of 82 or 850.
                If Me.updGroupMode.Enabled = True Then gbytMemoryMap(45) = (gbytMemoryMap(45) And &HDF&) + mtypDecodeSet.D_GroupMode * 32
                If Me.cboGroupDigit.Enabled = True Then gbytMemoryMap(82) = (gbytMemoryMap(82) And &HF&) + mtypDecodeSet.D_GroupDijit * 16
                If Me.cboMonitorOutMode.Enabled = True Then gbytMemoryMap(66) = (gbytMemoryMap(66) And &H3F) + mtypDecodeSet.D_MonitorOutMode * 64
            Else
                If Me.cboBeepTime.Enabled = True Then gbytMemoryMap(834) = (gbytMemoryMap(834) And &HC7) + mtypDecodeSet.D_BeepTime * 8
                If Me.cboGroupNo.Enabled = True Then
                    gbytMemoryMap(847) = (gbytMemoryMap(847) And &HF0) + mtypDecodeSet.D_5TonGroupNo
                    gbytMemoryMap(955) = (gbytMemoryMap(955) And &HF0) + mtypDecodeSet.D_DtmfGroupNo
                End If
                ' Byte 847 also holds the 5-tone group number in its low nibble. Mask &HEF clears
                ' only bit 4, so the group number written just above is kept.
                If Me.updGroupMode.Enabled = True Then gbytMemoryMap(847) = (gbytMemoryMap(847) And &HEF) + mtypDecodeSet.D_GroupMode * 16
                If Me.cboGroupDigit.Enabled = True Then gbytMemoryMap(850) = (gbytMemoryMap(850) And &HF) + mtypDecodeSet.D_GroupDijit * 16
                If Me.cboMonitorOutMode.Enabled = True Then gbytMemoryMap(834) = (gbytMemoryMap(834) And &H3F) + mtypDecodeSet.D_MonitorOutMode * 64
            End If
            '----------------
            If Me.txtAnswerNo.Enabled = True Then
                ' The answer number is packed at 216 to 219 or 836 to 839, with the same menu rule
                ' for translation as the decode number.
                strTemp = ""
                If gstrRadioSelect = 0 Then
                    If mtypDecodeSet.D_DecodeMenu = 3 Then
                        For n = 1 To Len(mtypDecodeSet.D_AnswerNo)
                            For l = 1 To Len(mstrDTMFTable)
                                If Mid(mtypDecodeSet.D_AnswerNo, n, 1) = Mid(mstrDTMFTable, l, 1) Then
                                    strTemp = strTemp + Mid(mstr5ToneTable, l, 1)
                                End If
                            Next l
                        Next
                    Else
                        strTemp = mtypDecodeSet.D_AnswerNo
                    End If
                    k = 1
                    For l = 216 To 219
                        gbytMemoryMap(l) = Val("&H" & Mid(strTemp, k, 1)) + Val("&H" & Mid(strTemp, k + 1, 1)) * 16
                        k = k + 2
                    Next l
                Else
                    If mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then
                        For n = 1 To Len(mtypDecodeSet.D_AnswerNo)
                            For l = 1 To Len(mstrDTMFTable)
                                If Mid(mtypDecodeSet.D_AnswerNo, n, 1) = Mid(mstrDTMFTable, l, 1) Then
                                    strTemp = strTemp + Mid(mstr5ToneTable, l, 1)
                                End If
                            Next l
                        Next
                    Else
                        strTemp = mtypDecodeSet.D_AnswerNo
                    End If
                    k = 1
                    For l = 836 To 839
                        gbytMemoryMap(l) = Val("&H" & Mid(strTemp, k, 1)) + Val("&H" & Mid(strTemp, k + 1, 1)) * 16
                        k = k + 2
                    Next l
                End If
            End If
            '----------------
            If gstrRadioSelect = 0 Then
                ' Byte 67 (or 835) holds answer time in bits 5 to 7 (mask &H1F) and auto-reset
                ' mode in bits 1 to 4 (mask &HE1). Both masks keep bit 0.
                If Me.cboAnswerTime.Enabled = True Then gbytMemoryMap(67) = (gbytMemoryMap(67) And &H1F) + mtypDecodeSet.D_AnswerTime * 32
                ' Auto-reset time takes the whole byte, from Val of its text.
                If Me.txtAutoResetTime.Enabled = True Then gbytMemoryMap(85) = Val(mtypDecodeSet.D_AutoResetTime)
                If Me.cboAutoResetMode.Enabled = True Then gbytMemoryMap(67) = (gbytMemoryMap(67) And &HE1) + (mtypDecodeSet.D_AutoResetMode * 2)
                ' Reset number is the low two bits of 81 or 849. Display digit is the low nibble
                ' of 166 or 934.
                If Me.cboResetNo.Enabled = True Then gbytMemoryMap(81) = (gbytMemoryMap(81) And &HFC) + mtypDecodeSet.D_ResetNo
                If Me.cboDisplayDigit.Enabled = True Then gbytMemoryMap(166) = (gbytMemoryMap(166) And &HF0) + mtypDecodeSet.D_DisplayDijit
            Else
                If Me.cboAnswerTime.Enabled = True Then gbytMemoryMap(835) = (gbytMemoryMap(835) And &H1F) + mtypDecodeSet.D_AnswerTime * 32
                If Me.txtAutoResetTime.Enabled = True Then gbytMemoryMap(853) = Val(mtypDecodeSet.D_AutoResetTime)
                If Me.cboAutoResetMode.Enabled = True Then gbytMemoryMap(835) = (gbytMemoryMap(835) And &HE1) + mtypDecodeSet.D_AutoResetMode * 2
                If Me.cboResetNo.Enabled = True Then gbytMemoryMap(849) = (gbytMemoryMap(849) And &HFC) + mtypDecodeSet.D_ResetNo
                If Me.cboDisplayDigit.Enabled = True Then gbytMemoryMap(934) = (gbytMemoryMap(934) And &HF0) + mtypDecodeSet.D_DisplayDijit
                ' Display number, written only in the high set, is the high nibble of 848.
                If Me.cboDisplayNo.Enabled = True Then gbytMemoryMap(848) = (gbytMemoryMap(848) And &HF) + mtypDecodeSet.D_DisplayNo * 16
            End If
            '----------------
            If Me.txtFixDsplayDigit.Enabled = True Then
                strTemp = ""
                ' Fixed display digits are packed like the other numbers but never translated, at
                ' 224 to 227 or 944 to 947.
                If modPublic.gstrRadioSelect = 0 Then
                    strTemp = mtypDecodeSet.D_FixDisplayDijit
                    k = 1
                    For l = 224 To 227
                        gbytMemoryMap(l) = Val("&H" & Mid(strTemp, k, 1)) + Val("&H" & Mid(strTemp, k + 1, 1)) * 16
                        k = k + 2
                    Next l
                Else
                    strTemp = mtypDecodeSet.D_FixDisplayDijit
                    k = 1
                    For l = 944 To 947
                        gbytMemoryMap(l) = Val("&H" & Mid(strTemp, k, 1)) + Val("&H" & Mid(strTemp, k + 1, 1)) * 16
                        k = k + 2
                    Next l
                End If
            End If
            '----------------
            If gstrRadioSelect = 0 Then
                ' Limited decode is bit 4 of byte 170 in the low set and bit 0 of byte 939 in the
                ' high set.
                If Me.updLimitedDecode.Enabled = True Then gbytMemoryMap(170) = (gbytMemoryMap(170) And &HEF) + (mtypDecodeSet.D_LimitedDecode * 16)
            Else
                If Me.updLimitedDecode.Enabled = True Then gbytMemoryMap(939) = (gbytMemoryMap(939) And &HFE) + (mtypDecodeSet.D_LimitedDecode)
                ' Byte 954 carries ANI receive in bit 7 (mask &H7F) and emergency call receive in
                ' bit 5 (mask &HDF).
                If Me.updAniReceive.Enabled = True Then gbytMemoryMap(954) = (gbytMemoryMap(954) And &H7F) + (mtypDecodeSet.D_AniReseive * 128)
                If Me.cboAniDisplayDigit.Enabled = True Then
                    ' The ANI display digit byte depends on the exact selection: 958 for 1 and 959
                    ' for 2. Any other selection writes nothing.
                    If gstrRadioSelect = 1 Then
                        gbytMemoryMap(958) = mtypDecodeSet.D_AniDisplayDijit
                    ElseIf gstrRadioSelect = 2 Then
                        gbytMemoryMap(959) = mtypDecodeSet.D_AniDisplayDijit
                    End If
                End If
                If Me.updCallReceive.Enabled = True Then gbytMemoryMap(954) = (gbytMemoryMap(954) And &HDF) + (mtypDecodeSet.D_EmgCallReceive * 32)
                If Me.cboEmgReceiveDigit.Enabled = True Then
                    ' The emergency receive digit sets the low two bits of 1007 for selection 2,
                    ' and of 1011 for every other selection that reaches here.
                    If gstrRadioSelect = 2 Then
                        gbytMemoryMap(1007) = (gbytMemoryMap(1007) And &HFC) + mtypDecodeSet.D_EmgReceiveDijit
                    Else
                        gbytMemoryMap(1011) = (gbytMemoryMap(1011) And &HFC) + mtypDecodeSet.D_EmgReceiveDijit
                    End If
                End If
            End If
            '----------------
            If Me.txtKillNo.Enabled = True Then
                ' The kill number is packed at 220 to 223 or 840 to 843 and translated under the
                ' same menu rule as the decode number.
                strTemp = ""
                If modPublic.gstrRadioSelect = 0 Then
                    If mtypDecodeSet.D_DecodeMenu = 3 Then
                        For n = 1 To Len(mtypDecodeSet.D_KillNo)
                            For l = 1 To Len(mstrDTMFTable)
                                If Mid(mtypDecodeSet.D_KillNo, n, 1) = Mid(mstrDTMFTable, l, 1) Then
                                    strTemp = strTemp + Mid(mstr5ToneTable, l, 1)
                                End If
                            Next l
                        Next
                    Else
                        strTemp = mtypDecodeSet.D_KillNo
                    End If
                    k = 1
                    For l = 220 To 223
                        gbytMemoryMap(l) = Val("&H" & Mid(strTemp, k, 1)) + Val("&H" & Mid(strTemp, k + 1, 1)) * 16
                        k = k + 2
                    Next l
                Else
                    If mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then
                        For n = 1 To Len(mtypDecodeSet.D_KillNo)
                            For l = 1 To Len(mstrDTMFTable)
                                If Mid(mtypDecodeSet.D_KillNo, n, 1) = Mid(mstrDTMFTable, l, 1) Then
                                    strTemp = strTemp + Mid(mstr5ToneTable, l, 1)
                                End If
                            Next l
                        Next
                    Else
                        strTemp = mtypDecodeSet.D_KillNo
                    End If
                    k = 1
                    For l = 840 To 843
                        gbytMemoryMap(l) = Val("&H" & Mid(strTemp, k, 1)) + Val("&H" & Mid(strTemp, k + 1, 1)) * 16
                        k = k + 2
                    Next l
                End If
            End If
        End If
    End Sub
#End Region
End Class
