' Decodes the radio's raw configuration bytes in gbytMemoryMap into the form's encode settings and
' a few of its controls. When gstrRadioSelect is "0", it fills ten per-group records in
' mtypEncodeSetRM71BS, each read at a stride of mGROUP_DATA bytes. Otherwise it fills the single
' mtypEncodeSet record from fixed addresses that depend on the radio type. Dialled numbers are
' built by rendering bytes or nibbles as hex digits; for encode menus 2 and 6 they are then
' remapped character by character from mstr5ToneTable to mstrDTMFTable. Tone periods become list
' indexes through mint5TonTonePeriod and mintDtmfTonePeriod, and channel references are checked
' against the channel records held in the same map.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Mostly reads the map, but it writes 255 back into bytes 828 and 936 when they point at an
	''' empty channel. It also sets mstrFixData and checks one optEncodeMenu button. Many record
	''' fields are strings filled from numbers, which relies on implicit conversion under Option
	''' Strict Off. The encode menu is decoded before any number because every number conversion
	''' below tests it.
	''' </summary>
	Private Sub ReadMemoryMap()
		Dim i As Short
        ' Integer rather than Short because in the per-group branch j also holds a channel record
        ' address. For example, channel 700 gives 4608 + 699 * 48 = 38160, which is past the Short
        ' limit of 32767.
        Dim j As Integer
        Dim k As Short
        Dim end_a As Short
        Dim start_a As Short
        Dim str1 As String


        ' This is a string comparison; every other radio value takes the single-record branch.
        If gstrRadioSelect = "0" Then
            For i = 0 To 9
                ' Cleared up front, although the period lookups further down always overwrite both
                ' fields.
                mtypEncodeSetRM71BS(i).E_5TonTonePeriod = 0
                mtypEncodeSetRM71BS(i).E_DtmfTonePeriod = 0
            Next i
            For i = 0 To 9
                'default for group name
                mtypEncodeSetRM71BS(i).E_EncodeMenu = CStr(7)

                ' Stored codes 0 to 4 pick menu option 7, 0, 2, 4 or 6. Any other value keeps
                ' the default menu option 7 set just above.
                Select Case gbytMemoryMap(560 + mGROUP_DATA * i)
                    Case 0 : mtypEncodeSetRM71BS(i).E_EncodeMenu = CStr(7) 'default
                    Case 1 : mtypEncodeSetRM71BS(i).E_EncodeMenu = CStr(0)
                    Case 2 : mtypEncodeSetRM71BS(i).E_EncodeMenu = CStr(2)
                    Case 3 : mtypEncodeSetRM71BS(i).E_EncodeMenu = CStr(4)
                    Case 4 : mtypEncodeSetRM71BS(i).E_EncodeMenu = CStr(6)
                End Select
            Next i
            For i = 0 To 9
                ' Raw bytes stored unchanged. Menu, set and digit all come from the same group
                ' block as the code at 560.
                mtypEncodeSetRM71BS(i).E_5ToneSet = gbytMemoryMap(562 + mGROUP_DATA * i)
                mtypEncodeSetRM71BS(i).E_EncodeDigit = gbytMemoryMap(569 + mGROUP_DATA * i)
            Next i

            For i = 0 To 9
                ' Both the field and str1 are reset for each group because the loops below only
                ' append to them.
                mtypEncodeSetRM71BS(i).E_EncodeNo = "" : str1 = ""
                ' Sixteen bytes per group are scanned for the number.
                start_a = 640 + mGROUP_DATA * i : end_a = 655 + mGROUP_DATA * i

                For j = start_a To end_a
                    ' &HFF ends the number, so a group whose first byte is &HFF gets an empty
                    ' number.
                    If &HFF = gbytMemoryMap(j) Then Exit For
                    ' VB.Hex writes no leading zero, so byte 5 gives "5" and &H1A gives "1A". A
                    ' byte from 0 to 15 therefore yields one digit.
                    str1 = str1 & VB.Hex(gbytMemoryMap(j))
                Next j
                ' Only menus 2 and 6 (stored codes 2 and 4) are translated. A digit not found in
                ' mstr5ToneTable is dropped. Because the inner loop does not stop at a match, a
                ' digit that occurs twice in the table appends two characters.
                If (CDbl(mtypEncodeSetRM71BS(i).E_EncodeMenu) = 2 Or CDbl(mtypEncodeSetRM71BS(i).E_EncodeMenu) = 6) Then
                    For j = 1 To Len(str1)
                        For k = 1 To Len(mstr5ToneTable)
                            If Mid(str1, j, 1) = Mid(mstr5ToneTable, k, 1) Then
                                mtypEncodeSetRM71BS(i).E_EncodeNo = mtypEncodeSetRM71BS(i).E_EncodeNo & Mid(mstrDTMFTable, k, 1)
                            End If
                        Next k
                    Next j
                Else
                    ' All other menus keep the hex digits as they are.
                    mtypEncodeSetRM71BS(i).E_EncodeNo = str1
                End If
            Next i
            For i = 0 To 9
                ' Linear search of the stored period values; the matching position is saved as
                ' text and serves as the list index.
                For j = 0 To UBound(mint5TonTonePeriod)
                    If mint5TonTonePeriod(j) = gbytMemoryMap(563 + mGROUP_DATA * i) Then
                        mtypEncodeSetRM71BS(i).E_5TonTonePeriod = CStr(j)
                        Exit For
                    End If
                Next j
                ' After a For loop runs to completion, j is UBound + 1, while Exit For leaves j at
                ' the match. For example, with four entries a match at 2 leaves j = 2, and no
                ' match leaves j = 4, which gives 0.
                If j > UBound(mint5TonTonePeriod) Then mtypEncodeSetRM71BS(i).E_5TonTonePeriod = 0
            Next i  'i
            For i = 0 To 9
                For j = 0 To UBound(mintDtmfTonePeriod)
                    If mintDtmfTonePeriod(j) = gbytMemoryMap(564 + mGROUP_DATA * i) Then
                        mtypEncodeSetRM71BS(i).E_DtmfTonePeriod = CStr(j)
                        Exit For
                    End If
                Next j
                If j > UBound(mintDtmfTonePeriod) Then mtypEncodeSetRM71BS(i).E_DtmfTonePeriod = 0
            Next i  'i
            For i = 0 To 9
                ' Timing and format bytes are copied unchanged.
                mtypEncodeSetRM71BS(i).E_EncodeDelay = gbytMemoryMap(570 + mGROUP_DATA * i)
                mtypEncodeSetRM71BS(i).E_FirstToneTime = gbytMemoryMap(571 + mGROUP_DATA * i)
                mtypEncodeSetRM71BS(i).E_RepeatToneNo = gbytMemoryMap(572 + mGROUP_DATA * i)
                mtypEncodeSetRM71BS(i).E_CallingTime = gbytMemoryMap(573 + mGROUP_DATA * i)
                mtypEncodeSetRM71BS(i).E_EncodeFormat = gbytMemoryMap(568 + mGROUP_DATA * i)
                mtypEncodeSetRM71BS(i).E_APauseTime = gbytMemoryMap(574 + mGROUP_DATA * i)
            Next i
            For i = 0 To 9
                mtypEncodeSetRM71BS(i).E_REncodeNo = "" : str1 = ""

                ' The repeat number has only eight bytes, with the same &HFF stop and the same
                ' translation.
                start_a = 672 + mGROUP_DATA * i : end_a = 679 + mGROUP_DATA * i
                For j = start_a To end_a
                    If &HFF = gbytMemoryMap(j) Then Exit For
                    str1 = str1 & VB.Hex(gbytMemoryMap(j))
                Next j
                If (CDbl(mtypEncodeSetRM71BS(i).E_EncodeMenu) = 2 Or CDbl(mtypEncodeSetRM71BS(i).E_EncodeMenu) = 6) Then
                    For j = 1 To Len(str1)
                        For k = 1 To Len(mstr5ToneTable)
                            If Mid(str1, j, 1) = Mid(mstr5ToneTable, k, 1) Then
                                mtypEncodeSetRM71BS(i).E_REncodeNo = mtypEncodeSetRM71BS(i).E_REncodeNo & Mid(mstrDTMFTable, k, 1)
                            End If
                        Next k
                    Next j
                Else
                    mtypEncodeSetRM71BS(i).E_REncodeNo = str1
                End If
            Next i

            For i = 0 To 9
                mtypEncodeSetRM71BS(i).E_RFirstToneTime = gbytMemoryMap(575 + mGROUP_DATA * i)
                mtypEncodeSetRM71BS(i).E_BPauseTime = gbytMemoryMap(576 + mGROUP_DATA * i)
            Next i
            For i = 0 To 9
                mtypEncodeSetRM71BS(i).E_AniEncodeNo = "" : str1 = ""
                ' The ANI number is eight bytes, read in the same way as the numbers above.
                start_a = 664 + mGROUP_DATA * i : end_a = 671 + mGROUP_DATA * i
                For j = start_a To end_a
                    If &HFF = gbytMemoryMap(j) Then Exit For
                    str1 = str1 & VB.Hex(gbytMemoryMap(j))
                Next j
                If (CDbl(mtypEncodeSetRM71BS(i).E_EncodeMenu) = 2 Or CDbl(mtypEncodeSetRM71BS(i).E_EncodeMenu) = 6) Then
                    For j = 1 To Len(str1)
                        For k = 1 To Len(mstr5ToneTable)
                            If Mid(str1, j, 1) = Mid(mstr5ToneTable, k, 1) Then
                                mtypEncodeSetRM71BS(i).E_AniEncodeNo = mtypEncodeSetRM71BS(i).E_AniEncodeNo & Mid(mstrDTMFTable, k, 1)
                            End If
                        Next k
                    Next j
                Else
                    mtypEncodeSetRM71BS(i).E_AniEncodeNo = str1
                End If
            Next i

            For i = 0 To 9
                ' A stored 0 means mode 3; other values shift down by one, so 1 gives 0, 2 gives 1
                ' and 3 gives 2.
                j = gbytMemoryMap(577 + mGROUP_DATA * i)
                If j = 0 Then
                    mtypEncodeSetRM71BS(i).E_AniEncodeMode = 3
                Else
                    mtypEncodeSetRM71BS(i).E_AniEncodeMode = j - 1
                End If
                mtypEncodeSetRM71BS(i).E_AniIntervalTime = gbytMemoryMap(578 + mGROUP_DATA * i)
            Next i
            For i = 0 To 9
                mtypEncodeSetRM71BS(i).E_EmergencyNo = "" : str1 = ""
                start_a = 680 + mGROUP_DATA * i : end_a = 687 + mGROUP_DATA * i
                For j = start_a To end_a
                    If &HFF = gbytMemoryMap(j) Then Exit For
                    str1 = str1 & VB.Hex(gbytMemoryMap(j))
                Next j

                If (CDbl(mtypEncodeSetRM71BS(i).E_EncodeMenu) = 2 Or CDbl(mtypEncodeSetRM71BS(i).E_EncodeMenu) = 6) Then
                    For j = 1 To Len(str1)
                        For k = 1 To Len(mstr5ToneTable)
                            If Mid(str1, j, 1) = Mid(mstr5ToneTable, k, 1) Then
                                mtypEncodeSetRM71BS(i).E_EmergencyNo = mtypEncodeSetRM71BS(i).E_EmergencyNo & Mid(mstrDTMFTable, k, 1)
                            End If
                        Next k
                    Next j
                Else
                    mtypEncodeSetRM71BS(i).E_EmergencyNo = str1
                End If
            Next i
            For i = 0 To 9
                ' Same remap as the ANI mode: 0 gives 3, otherwise the stored value minus 1.
                j = gbytMemoryMap(588 + mGROUP_DATA * i)
                If j = 0 Then
                    mtypEncodeSetRM71BS(i).E_EmergencyMode = 3
                Else
                    mtypEncodeSetRM71BS(i).E_EmergencyMode = j - 1
                End If
            Next i
            For i = 0 To 9
                ' The channel number is big-endian, with the high byte at 632 and the low byte at
                ' 633; both zero means no channel. OrElse below stops before the record is read
                ' when its address lies outside the map.
                If gbytMemoryMap(632 + mGROUP_DATA * i) = 0 And gbytMemoryMap(633 + mGROUP_DATA * i) = 0 Then
                    mtypEncodeSetRM71BS(i).E_EmergencyChannel = ""
                Else
                    ' Channel n has a 48-byte record at &H1200 + (n - 1) * 48, so bytes 1 and 2 give
                    ' channel 258 at 4608 + 257 * 48 = 16944.
                    j = &H1200 + (gbytMemoryMap(632 + mGROUP_DATA * i) * 256 + gbytMemoryMap(633 + mGROUP_DATA * i) - 1) * 48
                    ' A record whose first two bytes are zero, or that would lie past the end of the
                    ' map, counts as an unused channel.
                    If j + 1 > UBound(gbytMemoryMap) OrElse (gbytMemoryMap(j + 0) = &H0 And gbytMemoryMap(j + 1) = &H0) Then
                        mtypEncodeSetRM71BS(i).E_EmergencyChannel = ""
                    Else
                        ' The channel number is stored, not its address, so bytes 1 and 2 give
                        ' "258".
                        mtypEncodeSetRM71BS(i).E_EmergencyChannel = CStr(gbytMemoryMap(632 + mGROUP_DATA * i) * 256 + gbytMemoryMap(633 + mGROUP_DATA * i))
                    End If
                End If
            Next i
            For i = 0 To 9
                ' A stored 0 maps to 15; any other value maps to the value minus 1.
                j = gbytMemoryMap(587 + mGROUP_DATA * i)
                If j = 0 Then
                    mtypEncodeSetRM71BS(i).E_EmergencyTime = 15
                Else
                    mtypEncodeSetRM71BS(i).E_EmergencyTime = j - 1
                End If
                mtypEncodeSetRM71BS(i).E_EmergencyAlarm = gbytMemoryMap(589 + mGROUP_DATA * i)
                ' Byte 516 packs four flags: bit 0 auto ANI, bit 1 call repeater, bit 2 DTMF
                ' encode and bit 3 attach decode. Byte 518 holds the speaker flag in bit 0 and
                ' call receive in bit 1. Masking and then dividing by the bit's value gives 0 or
                ' 1; for example, 516 = 6 gives (6 And 2) / 2 = 1.
                mtypEncodeSetRM71BS(i).E_CallRepeaterNo = (gbytMemoryMap(516 + mGROUP_DATA * i) And 2) / 2
                mtypEncodeSetRM71BS(i).E_EmergencySpeaker = gbytMemoryMap(518 + mGROUP_DATA * i) And 1
                mtypEncodeSetRM71BS(i).E_EmergencyCallReceive = (gbytMemoryMap(518 + mGROUP_DATA * i) And 2) / 2
            Next i
            For i = 0 To 9
                ' These settings are not read from the group data; every group gets the same fixed
                ' values.
                mtypEncodeSetRM71BS(i).E_TransferNo = ""
                mtypEncodeSetRM71BS(i).E_LcdClearbyPtt = "0"
            Next i
            For i = 0 To 9
                mtypEncodeSetRM71BS(i).E_DtmfEncode = (gbytMemoryMap(516 + mGROUP_DATA * i) And 4) / 4
                mtypEncodeSetRM71BS(i).E_AttachDecodeNo = (gbytMemoryMap(516 + mGROUP_DATA * i) And 8) / 8
            Next i

            For i = 0 To 9
                mtypEncodeSetRM71BS(i).E_AutoANIencode = (gbytMemoryMap(516 + mGROUP_DATA * i) And 1)
            Next i


            For i = 0 To 9
                ' Zero means single tone is off. Otherwise the time index is the byte minus 1, and
                ' mblnSingleTone records the on state, because this branch does not touch the
                ' single-tone controls.
                j = gbytMemoryMap(591 + mGROUP_DATA * i)
                If j <> 0 Then
                    mtypEncodeSetRM71BS(i).E_SingleTone = j - 1
                    mblnSingleTone(i) = True
                Else
                    mtypEncodeSetRM71BS(i).E_SingleTone = 0
                    mblnSingleTone(i) = False
                End If
            Next i
            'fixed code

            Select Case gbytMemoryMap(560 + mGROUP_DATA * mintGroupSelect)
                ' The test uses the raw stored code of the selected group, not the mapped menu.
                ' Codes 1 and 3 (menus 0 and 4) give "F". Codes 2 and 4 (menus 2 and 6, the ones
                ' whose numbers are remapped) give "C". The menu string indexes optEncodeMenu
                ' through implicit conversion.
                Case 1, 3
                    mstrFixData = "F"
                    optEncodeMenu(mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeMenu).Checked = True
                Case 2, 4
                    mstrFixData = "C"
                    optEncodeMenu(mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeMenu).Checked = True
                Case 0
                    mstrFixData = ""
                    optEncodeMenu(mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeMenu).Checked = True
                Case Else
                    ' For codes above 4 no option button is checked, so whichever was checked
                    ' before stays checked.
                    mstrFixData = ""
            End Select

        Else
            mtypEncodeSet.E_5TonTonePeriod = 0
            mtypEncodeSet.E_DtmfTonePeriod = 0

            If gstrRadioSelect = 0 Then
                mtypEncodeSet.E_EncodeMenu = CStr(7)
                ' The low nibble of byte 42 holds the same menu code as the per-group byte, with
                ' the same mapping.
                Select Case gbytMemoryMap(42) And 15
                    Case 0 : mtypEncodeSet.E_EncodeMenu = CStr(7)
                    Case 1 : mtypEncodeSet.E_EncodeMenu = CStr(0)
                    Case 2 : mtypEncodeSet.E_EncodeMenu = CStr(2)
                    Case 3 : mtypEncodeSet.E_EncodeMenu = CStr(4)
                    Case 4 : mtypEncodeSet.E_EncodeMenu = CStr(6)
                End Select
            Else
                ' A stored 0, 2, 4, 6 or 7 is the menu itself. A stored 1, 3 or 5 leaves
                ' E_EncodeMenu holding whatever value it had before this call.
                Select Case gbytMemoryMap(810) And 7
                    Case 0, 2, 4, 6, 7 : mtypEncodeSet.E_EncodeMenu = CStr(gbytMemoryMap(810) And 7)
                    Case Else
                End Select
            End If

            If gstrRadioSelect = 0 Then
                ' The set number comes from the high nibble of 42 (&H53 gives 5) or from bits 3 to
                ' 5 of 810 ((&H1A And 56) / 8 = 3).
                mtypEncodeSet.E_5ToneSet = CStr((gbytMemoryMap(42) And 240) / 16)
                mtypEncodeSet.E_EncodeDigit = CStr(gbytMemoryMap(76) And 15)
            Else
                mtypEncodeSet.E_5ToneSet = CStr((gbytMemoryMap(810) And 56) / 8)
                mtypEncodeSet.E_EncodeDigit = CStr(gbytMemoryMap(844) And 15)
            End If

            mtypEncodeSet.E_EncodeNo = ""
            str1 = ""
            ' Each byte gives two digits, low nibble first, so byte &H21 gives "1" and then "2".
            ' These eight digits are not stored yet; the 970 block below extends them.
            If gstrRadioSelect = 1 Then  'allows for 8 digits
                For i = 812 To 815
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
            ElseIf gstrRadioSelect = 0 Then
                ' Eight bytes give sixteen digits, which are converted and stored straight away.
                For i = 192 To 199
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i

                If (CDbl(mtypEncodeSet.E_EncodeMenu) = 2 Or CDbl(mtypEncodeSet.E_EncodeMenu) = 6) Then
                    For i = 1 To Len(str1)
                        For j = 1 To Len(mstr5ToneTable)
                            If Mid(str1, i, 1) = Mid(mstr5ToneTable, j, 1) Then
                                mtypEncodeSet.E_EncodeNo = mtypEncodeSet.E_EncodeNo & Mid(mstrDTMFTable, j, 1)
                            End If
                        Next j
                    Next i
                Else
                    mtypEncodeSet.E_EncodeNo = str1
                End If
            End If

            ' For radio 1, str1 still holds the eight digits from 812 to 815. Byte 970 adds only
            ' its high nibble, and 971 to 973 add two digits each, so E_EncodeNo gets 8 + 1 + 6 =
            ' 15 digits. Radio types other than 0 and 1 leave E_EncodeNo empty.
            If gstrRadioSelect = 1 Then
                For i = 970 To 973
                    If i <> 970 Then str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15)) 'added if for 8 digits
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
                If (CDbl(mtypEncodeSet.E_EncodeMenu) = 2 Or CDbl(mtypEncodeSet.E_EncodeMenu) = 6) Then
                    For i = 1 To Len(str1)
                        For j = 1 To Len(mstr5ToneTable)
                            If Mid(str1, i, 1) = Mid(mstr5ToneTable, j, 1) Then
                                mtypEncodeSet.E_EncodeNo = mtypEncodeSet.E_EncodeNo & Mid(mstrDTMFTable, j, 1)
                            End If
                        Next j
                    Next i
                Else
                    mtypEncodeSet.E_EncodeNo = str1
                End If
            End If

            ' The address depends on the radio type: the low nibble of 84 for radio 0 and of 852
            ' otherwise. As in the group loops, i ends at UBound + 1 when no entry matches, and
            ' the check after the loop turns that into 0.
            For i = 0 To UBound(mint5TonTonePeriod)
                If gstrRadioSelect = 0 Then
                    If mint5TonTonePeriod(i) = (gbytMemoryMap(84) And 15) Then
                        mtypEncodeSet.E_5TonTonePeriod = CStr(i)
                        Exit For
                    End If
                Else
                    If mint5TonTonePeriod(i) = (gbytMemoryMap(852) And 15) Then
                        mtypEncodeSet.E_5TonTonePeriod = CStr(i)
                        Exit For
                    End If
                End If
            Next i
            If i > UBound(mint5TonTonePeriod) Then mtypEncodeSet.E_5TonTonePeriod = 0
            For i = 0 To UBound(mintDtmfTonePeriod)
                If gstrRadioSelect = 0 Then
                    If mintDtmfTonePeriod(i) = (gbytMemoryMap(191) And 15) Then
                        mtypEncodeSet.E_DtmfTonePeriod = CStr(i)
                        Exit For
                    End If
                Else
                    If mintDtmfTonePeriod(i) = (gbytMemoryMap(960) And 15) Then
                        mtypEncodeSet.E_DtmfTonePeriod = CStr(i)
                        Exit For
                    End If
                End If
            Next i
            If i > UBound(mintDtmfTonePeriod) Then mtypEncodeSet.E_DtmfTonePeriod = 0

            ' Several settings share a byte. 43 holds the delay in its low nibble and the
            ' first-tone time in its high nibble. 76 holds the encode digit in bits 0 to 3 and the
            ' calling time in bits 4 and 5, so &H35 gives digit 5 and calling time 3.
            If gstrRadioSelect = 0 Then
                mtypEncodeSet.E_EncodeDelay = CStr(gbytMemoryMap(43) And 15)
                mtypEncodeSet.E_FirstToneTime = CStr((gbytMemoryMap(43) And 240) / 16)
                mtypEncodeSet.E_RepeatToneNo = CStr((gbytMemoryMap(78) And 240) / 16)
                mtypEncodeSet.E_CallingTime = CStr((gbytMemoryMap(76) And 48) / 16)
                mtypEncodeSet.E_EncodeFormat = CStr(gbytMemoryMap(185))
                mtypEncodeSet.E_APauseTime = CStr(gbytMemoryMap(77) And 3)
            Else
                mtypEncodeSet.E_EncodeDelay = CStr(gbytMemoryMap(811) And 15)
                mtypEncodeSet.E_FirstToneTime = CStr((gbytMemoryMap(811) And 240) / 16)
                mtypEncodeSet.E_RepeatToneNo = CStr((gbytMemoryMap(846) And 240) / 16)
                mtypEncodeSet.E_CallingTime = CStr((gbytMemoryMap(844) And 48) / 16)
                mtypEncodeSet.E_EncodeFormat = CStr(gbytMemoryMap(953) And 7)
                mtypEncodeSet.E_APauseTime = CStr(gbytMemoryMap(845) And 3)
            End If

            ' Four bytes give eight digits, low nibble first, as for the encode number.
            mtypEncodeSet.E_REncodeNo = "" : str1 = ""
            If gstrRadioSelect = 0 Then
                For i = 204 To 207
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
            Else
                For i = 820 To 823
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
            End If
            If (CDbl(mtypEncodeSet.E_EncodeMenu) = 2 Or CDbl(mtypEncodeSet.E_EncodeMenu) = 6) Then
                For i = 1 To Len(str1)
                    For j = 1 To Len(mstr5ToneTable)
                        If Mid(str1, i, 1) = Mid(mstr5ToneTable, j, 1) Then
                            mtypEncodeSet.E_REncodeNo = mtypEncodeSet.E_REncodeNo & Mid(mstrDTMFTable, j, 1)
                        End If
                    Next j
                Next i
            Else
                mtypEncodeSet.E_REncodeNo = str1
            End If
            If gstrRadioSelect = 0 Then
                ' Byte 77 also holds the A pause in bits 0 and 1 and the ANI mode in bits 2 and 3.
                ' Byte 78 holds the B pause in bits 0 and 1 and the repeat count in its high
                ' nibble.
                mtypEncodeSet.E_RFirstToneTime = CStr((gbytMemoryMap(77) And 240) / 16)
                mtypEncodeSet.E_BPauseTime = CStr(gbytMemoryMap(78) And 3)
            Else
                mtypEncodeSet.E_RFirstToneTime = CStr((gbytMemoryMap(845) And 240) / 16)
                mtypEncodeSet.E_BPauseTime = CStr(gbytMemoryMap(846) And 3)
            End If
            mtypEncodeSet.E_AniEncodeNo = "" : str1 = ""
            If gstrRadioSelect = 0 Then
                For i = 200 To 203
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
            Else
                For i = 816 To 819
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
            End If

            If (CDbl(mtypEncodeSet.E_EncodeMenu) = 2 Or CDbl(mtypEncodeSet.E_EncodeMenu) = 6) Then
                For i = 1 To Len(str1)
                    For j = 1 To Len(mstr5ToneTable)
                        If Mid(str1, i, 1) = Mid(mstr5ToneTable, j, 1) Then
                            mtypEncodeSet.E_AniEncodeNo = mtypEncodeSet.E_AniEncodeNo & Mid(mstrDTMFTable, j, 1)
                        End If
                    Next j
                Next i
            Else
                mtypEncodeSet.E_AniEncodeNo = str1
            End If

            If gstrRadioSelect = 0 Then
                ' Radio 0 remaps 0 to 3 and otherwise subtracts 1. Other radios store bits 2 and 3
                ' of 845 unchanged.
                i = (gbytMemoryMap(77) And 12) / 4
                If i = 0 Then
                    mtypEncodeSet.E_AniEncodeMode = 3
                Else
                    mtypEncodeSet.E_AniEncodeMode = i - 1
                End If
                mtypEncodeSet.E_AniIntervalTime = gbytMemoryMap(247)
            Else
                mtypEncodeSet.E_AniEncodeMode = CStr((gbytMemoryMap(845) And 12) / 4)
                If gstrRadioSelect = 2 Then
                    ' The address of the interval byte differs between radio 2 and the other
                    ' types.
                    mtypEncodeSet.E_AniIntervalTime = gbytMemoryMap(995)
                Else
                    mtypEncodeSet.E_AniIntervalTime = gbytMemoryMap(1015)
                End If
            End If

            mtypEncodeSet.E_EmergencyNo = "" : str1 = ""
            If gstrRadioSelect = 0 Then
                For i = 208 To 211
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
            Else
                For i = 824 To 827
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
            End If

            If (CDbl(mtypEncodeSet.E_EncodeMenu) = 2 Or CDbl(mtypEncodeSet.E_EncodeMenu) = 6) Then
                For i = 1 To Len(str1)
                    For j = 1 To Len(mstr5ToneTable)
                        If Mid(str1, i, 1) = Mid(mstr5ToneTable, j, 1) Then
                            mtypEncodeSet.E_EmergencyNo = mtypEncodeSet.E_EmergencyNo & Mid(mstrDTMFTable, j, 1)
                        End If
                    Next j
                Next i
            Else
                mtypEncodeSet.E_EmergencyNo = str1
            End If
            If gstrRadioSelect = 0 Then
                ' Bits 4 and 5 of byte 62, with the same 0-to-3 remap as the ANI mode.
                i = (gbytMemoryMap(62) And 48) / 16
                If i = 0 Then
                    mtypEncodeSet.E_EmergencyMode = 3
                Else
                    mtypEncodeSet.E_EmergencyMode = i - 1
                End If
            Else
                mtypEncodeSet.E_EmergencyMode = CStr((gbytMemoryMap(846) And 12) / 4)
            End If

            If gstrRadioSelect = 0 Then
                ' Byte 38 is a one-byte channel number. Channel n has a 24-byte record at 768 + (n
                ' - 1) * 24, so channel 3 is checked at 816.
                If gbytMemoryMap(38) = 0 Then    'channel 0?
                    mtypEncodeSet.E_EmergencyChannel = ""
                Else
                    'this for EP50 only
                    i = 768 + (gbytMemoryMap(38) - 1) * 24
                    If (gbytMemoryMap(i + 0) = &H0 And gbytMemoryMap(i + 1) = &H0) Then
                        mtypEncodeSet.E_EmergencyChannel = ""
                    Else
                        mtypEncodeSet.E_EmergencyChannel = CStr(gbytMemoryMap(38))
                    End If
                End If
            Else
                ' 255 marks no channel.
                If gbytMemoryMap(828) = 255 Then    'chan 255
                    mtypEncodeSet.E_EmergencyChannel = ""
                Else
                    ' Channels above mintReplaceAddr use 8-byte records starting at 1024, so
                    ' channel mintReplaceAddr + 1 is at 1024. Lower channels use 8-byte records
                    ' from 0, with channel 1 at 0 and channel 2 at 8. A record whose first byte is
                    ' 255 is unused.
                    If gbytMemoryMap(828) > mintReplaceAddr Then
                        ' When bit 1 of byte 801 is set, channels above 100 are not accepted.
                        If (gbytMemoryMap(801) And 2) = 2 And gbytMemoryMap(828) > 100 Then
                            mtypEncodeSet.E_EmergencyChannel = ""
                        ElseIf gbytMemoryMap(1024 + (gbytMemoryMap(828) - (mintReplaceAddr + 1)) * 8) = 255 Then
                            ' Writing 255 back into the shared map clears the empty reference for
                            ' any later code that reads or sends the map.
                            gbytMemoryMap(828) = 255
                            mtypEncodeSet.E_EmergencyChannel = ""
                        Else
                            mtypEncodeSet.E_EmergencyChannel = CStr(gbytMemoryMap(828))
                        End If
                    Else
                        If gbytMemoryMap((gbytMemoryMap(828) - 1) * 8) = 255 Then
                            gbytMemoryMap(828) = 255
                            mtypEncodeSet.E_EmergencyChannel = ""
                        Else
                            mtypEncodeSet.E_EmergencyChannel = CStr(gbytMemoryMap(828))
                        End If
                    End If
                End If
            End If

            If gstrRadioSelect = 0 Then
                i = gbytMemoryMap(62) And 15
                If i = 0 Then
                    mtypEncodeSet.E_EmergencyTime = 15
                Else
                    mtypEncodeSet.E_EmergencyTime = i - 1
                End If
                mtypEncodeSet.E_EmergencyAlarm = CStr((gbytMemoryMap(62) And 192) / 64)
                mtypEncodeSet.E_CallRepeaterNo = CStr((gbytMemoryMap(170) And 32) / 32)
                mtypEncodeSet.E_EmergencySpeaker = CStr(gbytMemoryMap(63) And 1)
                ' Stored in tenths: 25 gives "2.5" and 5 gives "0.5".
                mtypEncodeSet.E_EmergencyKeyTime = CStr(VB6.Format(gbytMemoryMap(90) / 10, "#0.0"))
            Else
                ' Other radios store the time raw, without the 0-to-15 remap used for radio 0.
                mtypEncodeSet.E_EmergencyTime = CStr(gbytMemoryMap(829) And 15)
                mtypEncodeSet.E_EmergencyAlarm = CStr((gbytMemoryMap(849) And 12) / 4)
                mtypEncodeSet.E_CallRepeaterNo = CStr(gbytMemoryMap(935) And 1)
                mtypEncodeSet.E_EmergencySpeaker = "0"
                ' Only radio 1 reads a speaker flag; other types keep "0".
                If gstrRadioSelect = 1 Then mtypEncodeSet.E_EmergencySpeaker = CStr(gbytMemoryMap(959) And 1)  '852fix
                mtypEncodeSet.E_EmergencyKeyTime = "0.0"
            End If

            ' The transfer channel uses the same 255 marker and the same record checks as the
            ' emergency channel, through byte 936. Other radio types leave E_TransferChannel and
            ' E_TransferNo unchanged.
            If gstrRadioSelect = 1 Then
                If gbytMemoryMap(936) = 255 Then    'chan 255
                    mtypEncodeSet.E_TransferChannel = ""
                Else
                    If gbytMemoryMap(936) > mintReplaceAddr Then
                        If (gbytMemoryMap(801) And 2) = 2 And gbytMemoryMap(936) > 100 Then
                            mtypEncodeSet.E_TransferChannel = ""
                        ElseIf gbytMemoryMap(1024 + (gbytMemoryMap(936) - (mintReplaceAddr + 1)) * 8) = 255 Then
                            gbytMemoryMap(936) = 255
                            mtypEncodeSet.E_TransferChannel = ""
                        Else
                            mtypEncodeSet.E_TransferChannel = CStr(gbytMemoryMap(936))
                        End If
                    Else
                        If gbytMemoryMap((gbytMemoryMap(936) - 1) * 8) = 255 Then
                            gbytMemoryMap(936) = 255
                            mtypEncodeSet.E_TransferChannel = ""
                        Else
                            mtypEncodeSet.E_TransferChannel = CStr(gbytMemoryMap(936))
                        End If
                    End If
                End If

                mtypEncodeSet.E_TransferNo = "" : str1 = ""
                ' Four bytes give eight digits, low nibble first.
                For i = 948 To 951
                    str1 = str1 & VB.Hex(CShort(gbytMemoryMap(i) And 15))
                    str1 = str1 & VB.Hex(CDbl((gbytMemoryMap(i) And 240) / 16))
                Next i
                If (CDbl(mtypEncodeSet.E_EncodeMenu) = 2 Or CDbl(mtypEncodeSet.E_EncodeMenu) = 6) Then
                    For i = 1 To Len(str1)
                        For j = 1 To Len(mstr5ToneTable)
                            If Mid(str1, i, 1) = Mid(mstr5ToneTable, j, 1) Then
                                mtypEncodeSet.E_TransferNo = mtypEncodeSet.E_TransferNo & Mid(mstrDTMFTable, j, 1)
                            End If
                        Next j
                    Next i
                Else
                    mtypEncodeSet.E_TransferNo = str1
                End If

                ' Byte 954 also supplies the DTMF encode flag in bit 2 and the attach decode flag
                ' in bit 6 below.
                mtypEncodeSet.E_LcdClearbyPtt = CStr(gbytMemoryMap(954) And 1)
            Else
                mtypEncodeSet.E_LcdClearbyPtt = "0"
            End If

            If gstrRadioSelect = 0 Then
                ' A byte of &H44 sets both DTMF encode and attach decode to 1.
                mtypEncodeSet.E_DtmfEncode = (gbytMemoryMap(186) And 4) / 4
                mtypEncodeSet.E_AttachDecodeNo = (gbytMemoryMap(186) And 64) / 64
            Else
                mtypEncodeSet.E_DtmfEncode = (gbytMemoryMap(954) And 4) / 4
                mtypEncodeSet.E_AttachDecodeNo = (gbytMemoryMap(954) And 64) / 64
            End If

            If gstrRadioSelect = 2 Then
                ' Only radio 2 stores an auto-ANI flag; every other type gets "0".
                mtypEncodeSet.E_AutoANIencode = CStr(gbytMemoryMap(844) And 1)
            Else
                mtypEncodeSet.E_AutoANIencode = "0"
            End If

            If gstrRadioSelect = 0 Then
                ' Bits 5 to 7 of 79: 0 means off, otherwise the time index is the value minus 1,
                ' so &HA0 gives 5 and then 4. The checkbox, the combo's enabled state and its
                ' background are set here directly.
                i = (gbytMemoryMap(79) And 224) / 32
                If i <> 0 Then
                    chkSingleTone.CheckState = System.Windows.Forms.CheckState.Checked
                    cboSingleToneEncodeTime.Enabled = True
                    cboSingleToneEncodeTime.BackColor = System.Drawing.ColorTranslator.FromOle(16777215)
                    mtypEncodeSet.E_SingleTone = i - 1
                Else
                    chkSingleTone.CheckState = System.Windows.Forms.CheckState.Unchecked
                    cboSingleToneEncodeTime.Enabled = False
                    cboSingleToneEncodeTime.BackColor = System.Drawing.ColorTranslator.FromOle(12632256)
                    mtypEncodeSet.E_SingleTone = 0
                End If
            Else
                ' For other radios, bit 5 of 847 switches single tone on and bits 6 and 7 are the
                ' time index unchanged, so &HA0 gives index 2.
                If (gbytMemoryMap(847) And 32) = 32 Then
                    chkSingleTone.CheckState = System.Windows.Forms.CheckState.Checked
                    cboSingleToneEncodeTime.Enabled = True
                    cboSingleToneEncodeTime.BackColor = System.Drawing.ColorTranslator.FromOle(16777215)
                    mtypEncodeSet.E_SingleTone = CStr((gbytMemoryMap(847) And 192) / 64)
                Else
                    chkSingleTone.CheckState = System.Windows.Forms.CheckState.Unchecked
                    cboSingleToneEncodeTime.Enabled = False
                    cboSingleToneEncodeTime.BackColor = System.Drawing.ColorTranslator.FromOle(12632256)
                    mtypEncodeSet.E_SingleTone = 0
                End If
            End If

            'fixed code
            If gstrRadioSelect = 0 Then
                ' Same code-to-letter choice as the per-group branch, taken from the low nibble of
                ' byte 42.
                Select Case gbytMemoryMap(42) And 15
                    Case 1, 3
                        mstrFixData = "F"
                        optEncodeMenu(mtypEncodeSet.E_EncodeMenu).Checked = True
                    Case 2, 4
                        mstrFixData = "C"
                        optEncodeMenu(mtypEncodeSet.E_EncodeMenu).Checked = True
                    Case 0
                        mstrFixData = ""
                        optEncodeMenu(mtypEncodeSet.E_EncodeMenu).Checked = True
                    Case Else
                        mstrFixData = ""
                End Select
            Else
                ' Here the stored menu value itself decides: 0 and 4 give "F", 2 and 6 give "C",
                ' and 7 gives "". For 1, 3 and 5 no option button is checked.
                Select Case gbytMemoryMap(810) And 7
                    Case 0, 4
                        mstrFixData = "F"
                        optEncodeMenu(mtypEncodeSet.E_EncodeMenu).Checked = True

                    Case 2, 6
                        mstrFixData = "C"
                        optEncodeMenu(mtypEncodeSet.E_EncodeMenu).Checked = True
                    Case 7
                        mstrFixData = ""
                        optEncodeMenu(mtypEncodeSet.E_EncodeMenu).Checked = True
                    Case Else
                        mstrFixData = ""
                End Select
            End If
        End If
	End Sub

End Class
