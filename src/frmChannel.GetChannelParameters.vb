' Decodes the channel records held in the byte image gbytMemoryMap into display strings in
' gstrChanPara and divider counts in typCounter, choosing one of three byte layouts by
' gstrRadioSelect. For "0", each 48-byte record at 4608 + i*48 fills two rows, an even row and an
' odd row, and adds digital fields when byte 101 equals 1. The other layouts fill one row per
' index and read gstrChanParaTxRx to treat each row as RX or TX, so that array must already be
' filled. Some of their settings are packed one or two bits per channel into shared bytes, so bit
' masks and byte addresses are walked forward as rows go by. Each row's frequency text comes from
' strCalcFrequency after that row's counters are set, and the finished table is then passed
' through blnChanDataChange.
Option Strict Off
Option Explicit On
Partial Friend Class frmChannel
    Inherits System.Windows.Forms.Form
#Region "Digital ID"
	''' <summary>
	''' Fills every row of gstrChanPara and typCounter in one pass. Rows whose record is marked
	''' empty get their text columns cleared and their counters zeroed. Afterwards it calls
	''' blnChanDataChange with mintEventAction at 1 and stores that call's outcome in gblnResult.
	''' </summary>
	Public Function blnGetChanPara() As Boolean
        Dim bytDCSTemp As Byte
        Dim intLimit As Short, intInitAdd As Short, intHighAdd As Short, intLowAdd As Short, intHiAddress As Short
        Dim bytTemp As Byte
        Dim W_PHONE_PRES As Short
        ' These are moving masks for the packed per-channel bits. intChanBit and intRxBit select
        ' one bit of a byte, moving one bit per row. intChanField selects a two-bit field, moving
        ' two bits per row. Each starts at the lowest bit.
        Dim intChanBit As Short = 1
        Dim intChanField As Short = 1
        Dim intRxBit As Short = 1
        Dim j As Integer
        Dim i As Short
        Dim P_PHONE_PAGE_LEVEL As Short
        Dim P_CTL_EXP_LEVEL As Short
        Dim P_OFFSET_ADDRESS As Short
        ' These are byte addresses in gbytMemoryMap for the packed per-channel settings. They are
        ' locals, not constants, because the loop below adds one to each of them whenever its mask
        ' runs past bit 7, so each byte covers a run of channels.
        Dim EMERGENCY_ALARM_RX As Short = 982
        Dim EMERGENCY_ALARM_TX As Short = 996
        Dim W_12_5KHZ_BW As Short = 1856
        Dim P_TX_RX_SW As Short = 1952
        W_PHONE_PRES = 1920
        P_OFFSET_ADDRESS = 2048
        P_PHONE_PAGE_LEVEL = 1984
        P_CTL_EXP_LEVEL = 2000
        Dim intTempAdd As Short
        Dim intAdd As Integer
        Dim Temp As Double
        ' Sets up the loop bounds for the chosen layout. Only "0" sets intInitAdd and the 0..499
        ' record range. "1" and "2" set intLimit, the last row index, and intHiAddress, the row at
        ' which addressing jumps to the second block at byte 1024.
        If gstrRadioSelect = "0" Then
            intLimit = 999
            intInitAdd = 4608
            intLowAdd = 0
            intHighAdd = 499
            intHiAddress = mGROUP_DATA
        ElseIf gstrRadioSelect = "1" Then
            ' Bit 1 of byte 801 selects the smaller "1" layout. In that layout rows 0..199 are
            ' used and the second block starts at row 100; otherwise rows 0..399 are used and the
            ' second block starts at row 200.
            If (gbytMemoryMap(801) And &H2) = &H2 Then
                intLimit = 199
                intHiAddress = 100
            Else
                intLimit = 399
                intHiAddress = 200
            End If
        ElseIf gstrRadioSelect = "2" Then
            intLimit = 197
            intHiAddress = 200
        End If
		If gstrRadioSelect = "0" Then
            ' Each pass decodes one 48-byte record into rows i*2 and i*2+1. For example, i = 2
            ' gives intAdd = 4608 + 96 = 4704 and fills rows 4 and 5. The even row uses bytes
            ' +0..+6, the name at +16..+23 and the digital bytes +24..+31, +34..+41 and +43..+44.
            ' The odd row uses bytes +8..+12, +32..+33 and +42.
            For i = intLowAdd To intHighAdd
                intAdd = intInitAdd + i * 48
				' A record whose first two bytes are both zero counts as an empty even row, so
				' every column this branch could fill is blanked and the counters are zeroed. This
				' stops text from an earlier load from staying on screen.
				If gbytMemoryMap(intAdd + 0) = 0 And gbytMemoryMap(intAdd + 1) = 0 Then
                    gstrChanPara(i * 2, 0) = ""
                    gstrChanPara(i * 2, 1) = ""
                    gstrChanPara(i * 2, 2) = ""
                    gstrChanPara(i * 2, 14) = ""
                    gstrChanPara(i * 2, 3) = ""
                    gstrChanPara(i * 2, 4) = ""
                    gstrChanPara(i * 2, 5) = ""
                    gstrChanPara(i * 2, 7) = ""
                    gstrChanPara(i * 2, 8) = ""
                    gstrChanPara(i * 2, 10) = ""
                    gstrChanPara(i * 2, 11) = ""
                    gstrChanPara(i * 2, 12) = ""
                    gstrChanPara(i * 2, 13) = ""
                    gstrChanPara(i * 2, 9) = ""
                    gstrChanPara(i * 2, 15) = ""
                    gstrChanPara(i * 2, 16) = ""
                    gstrChanPara(i * 2, 17) = ""
                    gstrChanPara(i * 2, 18) = ""
                    gstrChanPara(i * 2, 19) = ""
                    gstrChanPara(i * 2, 20) = ""
                    gstrChanPara(i * 2, 21) = ""
                    gstrChanPara(i * 2, 24) = ""
                    gstrChanPara(i * 2, 25) = ""
                    typCounter(i * 2).PROGRAMBLE = 0
                    typCounter(i * 2).SWALLOW = 0
                Else
                    ' Bit 0 of byte 0 selects "64" or "128" for column 0.
                    If (gbytMemoryMap(intAdd + 0) And 1) = 1 Then
                        gstrChanPara(i * 2, 0) = "64"
                    Else
                        gstrChanPara(i * 2, 0) = "128"
                    End If
                    ' "12.50" is set first so that step codes 6 and 7, which no case matches,
                    ' still end with a value. Codes 0 to 5 from the low three bits of byte 4
                    ' overwrite it.
                    gstrChanPara(i * 2, 1) = "12.50"
                    Select Case gbytMemoryMap(intAdd + 4) And &H7
                        Case 0
                            gstrChanPara(i * 2, 1) = "2.50"
                        Case 1
                            gstrChanPara(i * 2, 1) = "5.00"
                        Case 2
                            gstrChanPara(i * 2, 1) = "6.25"
                        Case 3
                            gstrChanPara(i * 2, 1) = "7.50"
                        Case 4
                            gstrChanPara(i * 2, 1) = "10.00"
                        Case 5
                            gstrChanPara(i * 2, 1) = "12.50"
                    End Select
                    If (gbytMemoryMap(intAdd + 0) And 2) = 2 Then
                        gstrChanPara(i * 2, 9) = "Flat"
                    Else
                        gstrChanPara(i * 2, 9) = "Norm"
                    End If
                    ' Bit 2 of byte 0 decides whether byte 3 is a CTC code or a DCS code. The
                    ' column of the type not chosen is blanked, so only one of columns 7 and 10
                    ' holds text.
                    Select Case (gbytMemoryMap(intAdd + 0) And &H4) / 4
                        Case 0
                            gstrChanPara(i * 2, 10) = ""
                            ' Byte 3 is matched against the 52 entries of mbytCTCTxInnerCode. A
                            ' match at position j takes its text from mstrFixedCTC(j + 1), one
                            ' place later. If no entry matches, column 7 keeps whatever it held
                            ' before.
                            For j = 0 To 51
                                If mbytCTCTxInnerCode(j) = gbytMemoryMap(intAdd + 3) Then
                                    gstrChanPara(i * 2, 7) = mstrFixedCTC(j + 1)
                                    Exit For
                                End If
                            Next j
                        Case 1
                            gstrChanPara(i * 2, 7) = ""
                            bytDCSTemp = gbytMemoryMap(intAdd + 3)
                            ' DCS codes above 100 carry a flag, so 100 is removed before the
                            ' lookup, and the same test sets column 11 further down. For example,
                            ' byte 3 = 123 looks up entry 22 and sets column 11 to "ON"; byte 3 =
                            ' 23 looks up entry 22 and leaves column 11 blank.
                            If bytDCSTemp > 100 Then bytDCSTemp = bytDCSTemp - 100
                            gstrChanPara(i * 2, 10) = mstrFixedDCS(bytDCSTemp - 1)
                    End Select
                    ' Column 8 is blanked first and then matched from byte 6 with the same CTC
                    ' table. If nothing matches, it stays empty.
                    gstrChanPara(i * 2, 8) = ""
                    For j = 0 To 51
                        If mbytCTCTxInnerCode(j) = gbytMemoryMap(intAdd + 6) Then
                            gstrChanPara(i * 2, 8) = mstrFixedCTC(j + 1)
                            Exit For
                        End If
                    Next j
                    ' Bits 3 and 4 of byte 0 are shifted down to a value from 0 to 3, which picks
                    ' the duplex text for column 4.
                    Select Case (gbytMemoryMap(intAdd + 0) And &H18) / 8
                        Case 0
                            gstrChanPara(i * 2, 4) = "Simp"
                        Case 1
                            gstrChanPara(i * 2, 4) = "Semi"
                        Case 2
                            gstrChanPara(i * 2, 4) = "Dupl"
                        Case 3
                            gstrChanPara(i * 2, 4) = "Rpt"
                        Case Else
                            gstrChanPara(i * 2, 4) = ""
                    End Select
                    ' PROGRAMBLE combines the top three bits of byte 0, as bits 8..10, with all of
                    ' byte 1. For example, byte 0 = &HA0 and byte 1 = &H34 give (160 And 224) / 32
                    ' * 256 = 1280, plus 52, which is 1332.
                    typCounter(i * 2).PROGRAMBLE = 0
                    bytTemp = gbytMemoryMap(intAdd + 0)
                    typCounter(i * 2).PROGRAMBLE = typCounter(i * 2).PROGRAMBLE + ((bytTemp And &HE0) / 32 * 256)
                    bytTemp = gbytMemoryMap(intAdd + 1)
                    typCounter(i * 2).PROGRAMBLE = typCounter(i * 2).PROGRAMBLE + (bytTemp And &HFF)
                    ' SWALLOW is the low seven bits of byte 2, so &H85 gives 5. Both counters must
                    ' be in place before strCalcFrequency is called with this row's index.
                    typCounter(i * 2).SWALLOW = 0
                    bytTemp = gbytMemoryMap(intAdd + 2)
                    typCounter(i * 2).SWALLOW = typCounter(i * 2).SWALLOW + (bytTemp And &H7F)
                    ' The even row passes 1 as the second argument to strCalcFrequency, the value
                    ' that RX rows pass in the other layouts. The odd row passes 0, like TX rows.
                    gstrChanPara(i * 2, 2) = strCalcFrequency(i * 2, 1)
                    If ((gbytMemoryMap(intAdd + 0) And &H4) = 4) And (gbytMemoryMap(intAdd + 3) > 100) Then
                        gstrChanPara(i * 2, 11) = "ON"
                    Else
                        gstrChanPara(i * 2, 11) = ""
                    End If
                    ' Bits 3 and 4 of byte 4 pick the bandwidth text. Value 3 leaves column 3
                    ' blank.
                    Select Case (gbytMemoryMap(intAdd + 4) And &H18) / 8
                        Case 0
                            gstrChanPara(i * 2, 3) = "Wide"
                        Case 1
                            gstrChanPara(i * 2, 3) = "Nrw"
                        Case 2
                            gstrChanPara(i * 2, 3) = "4KHz"
                        Case Else
                            gstrChanPara(i * 2, 3) = ""
                    End Select
                    ' Bits 5, 6 and 7 of byte 4 set columns 5, 13 and 12. For the odd row, bit 5
                    ' of byte 12 goes to column 6 as "Low"/"High" instead.
                    If (gbytMemoryMap(intAdd + 4) And &H20) = &H20 Then
                        gstrChanPara(i * 2, 5) = "ON"
                    Else
                        gstrChanPara(i * 2, 5) = "OFF"
                    End If
                    If (gbytMemoryMap(intAdd + 4) And &H40) = &H40 Then
                        gstrChanPara(i * 2, 13) = "ON"
                    Else
                        gstrChanPara(i * 2, 13) = ""
                    End If
                    If (gbytMemoryMap(intAdd + 4) And &H80) = &H80 Then
                        gstrChanPara(i * 2, 12) = "ON"
                    Else
                        gstrChanPara(i * 2, 12) = ""
                    End If
					' Columns 15 to 25 are decoded only when byte 101 of the image equals 1.
					' Otherwise they keep their earlier contents, except on empty rows, where they
					' were blanked above.
					If 1 = gbytMemoryMap(101) Then
                        ' Bits 0 and 1 of byte 24 give the even row's mode. The odd row uses bits
                        ' 2 and 3 of the same byte. Value 3 matches no case and leaves column 15
                        ' unchanged.
                        Select Case gbytMemoryMap(intAdd + 24) And &H3
							Case 0
                                gstrChanPara(i * 2, 15) = "Analog"
							Case 1
                                gstrChanPara(i * 2, 15) = "Digital"
							Case 2
                                gstrChanPara(i * 2, 15) = "Mixed"
						End Select
                        ' When column 20 of this row already holds "Unencryption", column 24 is
                        ' left as it is. Otherwise bit 6 of byte 24 picks between the two fixed
                        ' texts.
                        If gstrChanPara(i * 2, 20) = "Unencryption" Then
                        ElseIf (gbytMemoryMap(intAdd + 24) And &H40) = &H40 Then
                            gstrChanPara(i * 2, 24) = "IMBE-ON LSD-ON LC-ON"
                        Else
                            gstrChanPara(i * 2, 24) = "IMBE-ON LSD-ON LC-OFF"
                        End If
                        ' Bits 0 and 1 of byte 25 select the text for column 25. A value of 2
                        ' gives "with beep", 1 gives "without beep", and 0 or 3 give "OFF".
                        If (gbytMemoryMap(intAdd + 25) And &H3) = &H2 Then
                            gstrChanPara(i * 2, 25) = "ON (w/ Beep)"
                        ElseIf (gbytMemoryMap(intAdd + 25) And &H3) = &H1 Then
                            gstrChanPara(i * 2, 25) = "ON (w/o Beep)"
                        Else
                            gstrChanPara(i * 2, 25) = "OFF"
                        End If
                        ' Each pair of bytes is read high byte first as a 16-bit number. The
                        ' number is turned into a string by implicit conversion, which Option
                        ' Strict Off allows. For example, &H01 and &H2C give "300".
                        gstrChanPara(i * 2, 21) = gbytMemoryMap(intAdd + 26) * &H100 + gbytMemoryMap(intAdd + 27)
                        gstrChanPara(i * 2, 18) = gbytMemoryMap(intAdd + 28) * &H100 + gbytMemoryMap(intAdd + 29)
                        gstrChanPara(i * 2, 16) = gbytMemoryMap(intAdd + 30) * &H100 + gbytMemoryMap(intAdd + 31)
                        gstrChanPara(i * 2, 17) = gbytMemoryMap(intAdd + 43) * &H100 + gbytMemoryMap(intAdd + 44)
                        gstrChanPara(i * 2, 19) = ""
                        ' Up to eight bytes from offset 34 are appended as characters. Reading
                        ' stops early at the first &HFF byte.
                        For j = 0 To 7
                            If &HFFS = gbytMemoryMap(intAdd + 34 + j) Then Exit For
                            gstrChanPara(i * 2, 19) = gstrChanPara(i * 2, 19) & Chr(gbytMemoryMap(intAdd + 34 + j))
                        Next
                    End If
                End If
                ' The odd row is judged empty on its own, from bytes 8 and 9, so an empty even row
                ' can sit beside a filled odd row in the same record.
                If gbytMemoryMap(intAdd + 8) = 0 And gbytMemoryMap(intAdd + 9) = 0 Then
                    gstrChanPara(i * 2 + 1, 0) = ""
                    gstrChanPara(i * 2 + 1, 1) = ""
                    gstrChanPara(i * 2 + 1, 2) = ""
                    gstrChanPara(i * 2 + 1, 3) = ""
                    gstrChanPara(i * 2 + 1, 6) = ""
                    gstrChanPara(i * 2 + 1, 7) = ""
                    gstrChanPara(i * 2 + 1, 8) = ""
                    gstrChanPara(i * 2 + 1, 10) = ""
                    gstrChanPara(i * 2 + 1, 11) = ""
                    gstrChanPara(i * 2 + 1, 13) = ""
                    gstrChanPara(i * 2 + 1, 9) = ""
                    gstrChanPara(i * 2 + 1, 15) = ""
                    gstrChanPara(i * 2 + 1, 16) = ""
                    gstrChanPara(i * 2 + 1, 17) = ""
                    gstrChanPara(i * 2 + 1, 26) = ""
                    typCounter(i * 2 + 1).PROGRAMBLE = 0
                    typCounter(i * 2 + 1).SWALLOW = 0
                Else
                    If (gbytMemoryMap(intAdd + 8) And 1) = 1 Then
                        gstrChanPara(i * 2 + 1, 0) = "64"
                    Else
                        gstrChanPara(i * 2 + 1, 0) = "128"
                    End If
                    gstrChanPara(i * 2 + 1, 1) = "12.50"
                    Select Case gbytMemoryMap(intAdd + 12) And &H7
                        Case 0
                            gstrChanPara(i * 2 + 1, 1) = "2.50"
                        Case 1
                            gstrChanPara(i * 2 + 1, 1) = "5.00"
                        Case 2
                            gstrChanPara(i * 2 + 1, 1) = "6.25"
                        Case 3
                            gstrChanPara(i * 2 + 1, 1) = "7.50"
                        Case 4
                            gstrChanPara(i * 2 + 1, 1) = "10.00"
                        Case 5
                            gstrChanPara(i * 2 + 1, 1) = "12.50"
                    End Select
                    If (gbytMemoryMap(intAdd + 8) And 2) = 2 Then
                        gstrChanPara(i * 2 + 1, 9) = "Flat"
                    Else
                        gstrChanPara(i * 2 + 1, 9) = "Norm"
                    End If
                    ' The odd row decodes its tone exactly as the even row does, but uses byte 11
                    ' and bit 2 of byte 8, so its columns 7, 10 and 11 are independent of the even
                    ' row.
                    Select Case (gbytMemoryMap(intAdd + 8) And &H4) / 4
                        Case 0
                            gstrChanPara(i * 2 + 1, 10) = ""
                            For j = 0 To 51
                                If mbytCTCTxInnerCode(j) = gbytMemoryMap(intAdd + 11) Then
                                    gstrChanPara(i * 2 + 1, 7) = mstrFixedCTC(j + 1)
                                    Exit For
                                End If
                            Next j
                        Case 1
                            gstrChanPara(i * 2 + 1, 7) = ""
                            bytDCSTemp = gbytMemoryMap(intAdd + 11)
                            If bytDCSTemp > 100 Then bytDCSTemp = bytDCSTemp - 100
                            gstrChanPara(i * 2 + 1, 10) = mstrFixedDCS(bytDCSTemp - 1)
                    End Select
                    ' The counters use the same bit layout as the even row, shifted to bytes 8, 9
                    ' and 10. For example, bytes &H20, &H10 and &H03 give PROGRAMBLE 256 + 16 =
                    ' 272 and SWALLOW 3.
                    typCounter(i * 2 + 1).PROGRAMBLE = 0
                    bytTemp = gbytMemoryMap(intAdd + 8)
                    typCounter(i * 2 + 1).PROGRAMBLE = typCounter(i * 2 + 1).PROGRAMBLE + ((bytTemp And &HE0) / 32 * 256)
                    bytTemp = gbytMemoryMap(intAdd + 9)
                    typCounter(i * 2 + 1).PROGRAMBLE = typCounter(i * 2 + 1).PROGRAMBLE + (bytTemp And &HFF)
                    typCounter(i * 2 + 1).SWALLOW = 0
                    bytTemp = gbytMemoryMap(intAdd + 10)
                    typCounter(i * 2 + 1).SWALLOW = typCounter(i * 2 + 1).SWALLOW + (bytTemp And &H7F)
                    gstrChanPara(i * 2 + 1, 2) = strCalcFrequency(i * 2 + 1, 0)
                    If ((gbytMemoryMap(intAdd + 8) And &H4) = 4) And (gbytMemoryMap(intAdd + 11) > 100) Then
                        gstrChanPara(i * 2 + 1, 11) = "ON"
                    Else
                        gstrChanPara(i * 2 + 1, 11) = ""
                    End If
                    Select Case (gbytMemoryMap(intAdd + 12) And &H18) / 8
                        Case 0
                            gstrChanPara(i * 2 + 1, 3) = "Wide"
                        Case 1
                            gstrChanPara(i * 2 + 1, 3) = "Nrw"
                        Case 2
                            gstrChanPara(i * 2 + 1, 3) = "4KHz"
                        Case Else
                            gstrChanPara(i * 2 + 1, 3) = ""
                    End Select
                    If (gbytMemoryMap(intAdd + 12) And &H20) = &H20 Then
                        gstrChanPara(i * 2 + 1, 6) = "Low"
                    Else
                        gstrChanPara(i * 2 + 1, 6) = "High"
                    End If
                    If (gbytMemoryMap(intAdd + 12) And &H40) = &H40 Then
                        gstrChanPara(i * 2 + 1, 13) = "ON"
                    Else
                        gstrChanPara(i * 2 + 1, 13) = ""
                    End If
					If 1 = gbytMemoryMap(101) Then
                        ' The odd row's mode comes from bits 2 and 3 of byte 24. For example, &H08
                        ' And &HC gives 8, and 8 / 4 = 2, which is "Mixed".
                        Select Case (gbytMemoryMap(intAdd + 24) And &HC) / 4
							Case 0
                                gstrChanPara(i * 2 + 1, 15) = "Analog"
							Case 1
                                gstrChanPara(i * 2 + 1, 15) = "Digital"
							Case 2
                                gstrChanPara(i * 2 + 1, 15) = "Mixed"
						End Select
                        gstrChanPara(i * 2 + 1, 16) = gbytMemoryMap(intAdd + 32) * &H100 + gbytMemoryMap(intAdd + 33)
                        ' Bit 0 of byte 42 sets column 26 to "ON" or "OFF" for the odd row.
                        If (gbytMemoryMap(intAdd + 42) And &H1) = &H1 Then
                            gstrChanPara(i * 2 + 1, 26) = "ON"
                        Else
                            gstrChanPara(i * 2 + 1, 26) = "OFF"
                        End If
                    End If
                End If
                ' The name in column 14 is rebuilt on every pass. It is cleared first so a shorter
                ' name leaves no old characters behind, and it is left empty when the even row is
                ' empty.
                gstrChanPara(i * 2, 14) = ""
                If gbytMemoryMap(intAdd + 0) = 0 And gbytMemoryMap(intAdd + 1) = 0 Then
                    GoTo NextAdd
                End If
                For j = 0 To 7
                    If &HFFS = gbytMemoryMap(intAdd + 16 + j) Then Exit For
                    gstrChanPara(i * 2, 14) = gstrChanPara(i * 2, 14) & Chr(gbytMemoryMap(intAdd + 16 + j))
                Next
NextAdd:
            Next i
        Else
            ' In this layout each index i is one row. Whether it is RX or TX comes from
            ' gstrChanParaTxRx(i), which picks the frequency argument, which of columns 5 and 6 is
            ' written, and which packed bit is read.
            For i = 0 To intLimit
                If gstrRadioSelect = 0 Then
                    ' This gives even rows a 12-byte stride from intInitAdd, and odd rows 8 bytes
                    ' past their even partner. For example, i = 3 uses intInitAdd + 24 + 8.
                    If (i Mod 2) = 0 Then
                        intAdd = i * 12 + intInitAdd
                    Else
                        intAdd = (i - 1) * 12 + intInitAdd + 8
                    End If
                ElseIf gstrRadioSelect = 1 Then
                    ' Row 200 restarts the single-bit mask at bit 0 and moves the emergency bits
                    ' to a second pair of bytes. Only the 0..399 range reaches this row.
                    If i = 200 Then
                        intChanBit = 1
                        EMERGENCY_ALARM_RX = 1824
                        EMERGENCY_ALARM_TX = 1838
                    End If
                    ' Rows below intHiAddress are four bytes apart from address 0, and later rows
                    ' continue four bytes apart from 1024. With intHiAddress = 200, row 250 uses
                    ' 1024 + 50 * 4 = 1224. For "2", intLimit 197 stays below 200, so every row
                    ' uses i * 4.
                    If i < intHiAddress Then
                        intAdd = i * 4
                    Else
                        intAdd = 1024 + (i - intHiAddress) * 4
                    End If
                Else
                    If i < intHiAddress Then
                        intAdd = i * 4
                    Else
                        intAdd = 1024 + (i - intHiAddress) * 4
                    End If
                End If
                ' Bytes 0 and 1 equal to 255 and 63 (or 249 and 63 for "2") mark an empty row for
                ' "1" and "2". Zeros mark one for "0". An empty row has its text columns cleared
                ' and its counters zeroed, while columns 8 and 14 onward are left alone.
                If (gstrRadioSelect = 2) And (gbytMemoryMap(intAdd + 0) = 255) And (gbytMemoryMap(intAdd + 0 + 1) = 63) Then
                    gstrChanPara(i, 0) = ""
                    gstrChanPara(i, 1) = ""
                    gstrChanPara(i, 2) = ""
                    gstrChanPara(i, 3) = ""
                    gstrChanPara(i, 4) = ""
                    gstrChanPara(i, 5) = ""
                    gstrChanPara(i, 6) = ""
                    gstrChanPara(i, 7) = ""
                    gstrChanPara(i, 9) = ""
                    gstrChanPara(i, 10) = ""
                    gstrChanPara(i, 11) = ""
                    gstrChanPara(i, 12) = ""
                    gstrChanPara(i, 13) = ""
                    typCounter(i).PROGRAMBLE = 0
                    typCounter(i).SWALLOW = 0
                ElseIf (gstrRadioSelect = 2) And (gbytMemoryMap(intAdd + 0) = 249) And (gbytMemoryMap(intAdd + 0 + 1) = 63) Then
                    gstrChanPara(i, 0) = ""
                    gstrChanPara(i, 1) = ""
                    gstrChanPara(i, 2) = ""
                    gstrChanPara(i, 3) = ""
                    gstrChanPara(i, 4) = ""
                    gstrChanPara(i, 5) = ""
                    gstrChanPara(i, 6) = ""
                    gstrChanPara(i, 7) = ""
                    gstrChanPara(i, 9) = ""
                    gstrChanPara(i, 10) = ""
                    gstrChanPara(i, 11) = ""
                    gstrChanPara(i, 12) = ""
                    gstrChanPara(i, 13) = ""
                    typCounter(i).PROGRAMBLE = 0
                    typCounter(i).SWALLOW = 0
                ElseIf (gstrRadioSelect = 0) And (gbytMemoryMap(intAdd + 0) = 0) And (gbytMemoryMap(intAdd + 1) = 0) Then
                    gstrChanPara(i, 0) = ""
                    gstrChanPara(i, 1) = ""
                    gstrChanPara(i, 2) = ""
                    gstrChanPara(i, 3) = ""
                    gstrChanPara(i, 4) = ""
                    gstrChanPara(i, 5) = ""
                    gstrChanPara(i, 6) = ""
                    gstrChanPara(i, 7) = ""
                    gstrChanPara(i, 9) = ""
                    gstrChanPara(i, 10) = ""
                    gstrChanPara(i, 11) = ""
                    gstrChanPara(i, 12) = ""
                    gstrChanPara(i, 13) = ""
                    typCounter(i).PROGRAMBLE = 0
                    typCounter(i).SWALLOW = 0
                ElseIf (gstrRadioSelect = 1) And (gbytMemoryMap(intAdd + 0) = 255) And (gbytMemoryMap(intAdd + 0 + 1) = 63) Then
                    gstrChanPara(i, 0) = ""
                    gstrChanPara(i, 1) = ""
                    gstrChanPara(i, 2) = ""
                    gstrChanPara(i, 3) = ""
                    gstrChanPara(i, 4) = ""
                    gstrChanPara(i, 5) = ""
                    gstrChanPara(i, 6) = ""
                    gstrChanPara(i, 7) = ""
                    gstrChanPara(i, 9) = ""
                    gstrChanPara(i, 10) = ""
                    gstrChanPara(i, 11) = ""
                    gstrChanPara(i, 12) = ""
                    gstrChanPara(i, 13) = ""
                    typCounter(i).PROGRAMBLE = 0
                    typCounter(i).SWALLOW = 0
                Else
                    ' Bit 0 of byte 0 maps to "64"/"128" for "0" and "2", but to "32"/"64" for
                    ' "1".
                    If gstrRadioSelect = 2 Then
                        If (gbytMemoryMap(intAdd + 0) And 1) = 1 Then
                            gstrChanPara(i, 0) = "64"
                        Else
                            gstrChanPara(i, 0) = "128"
                        End If
                    ElseIf gstrRadioSelect = 0 Then
                        If (gbytMemoryMap(intAdd + 0) And 1) = 1 Then
                            gstrChanPara(i, 0) = "64"
                        Else
                            gstrChanPara(i, 0) = "128"
                        End If
                    Else
                        If (gbytMemoryMap(intAdd + 0) And 1) = 1 Then
                            gstrChanPara(i, 0) = "32"
                        Else
                            gstrChanPara(i, 0) = "64"
                        End If
                    End If
                    If gstrRadioSelect = 2 Then
                        gstrChanPara(i, 1) = "12.50"
                        ' Step codes for "2" are packed two rows per byte from P_OFFSET_ADDRESS,
                        ' the low nibble for RX rows and the high nibble for TX rows. For example,
                        ' row 7 reads byte 2048 + 3 = 2051. The code list here has no "7.50", and
                        ' codes 5 to 15 keep "12.50".
                        intTempAdd = i \ 2
                        intTempAdd = P_OFFSET_ADDRESS + intTempAdd
                        If gstrChanParaTxRx(i) = "RX" Then
                            bytDCSTemp = gbytMemoryMap(intTempAdd) And &HF
                        ElseIf gstrChanParaTxRx(i) = "TX" Then
                            bytDCSTemp = gbytMemoryMap(intTempAdd) And &HF0
                            bytDCSTemp = bytDCSTemp \ 16
                        End If
                        Select Case bytDCSTemp
                            Case 0
                                gstrChanPara(i, 1) = "2.50"
                            Case 1
                                gstrChanPara(i, 1) = "5.00"
                            Case 2
                                gstrChanPara(i, 1) = "6.25"
                            Case 3
                                gstrChanPara(i, 1) = "10.00"
                            Case 4
                                gstrChanPara(i, 1) = "12.50"
                        End Select
                    ElseIf gstrRadioSelect = 0 Then
                        gstrChanPara(i, 1) = "12.50"
                        bytDCSTemp = gbytMemoryMap(intAdd + 4) And &H7
                        Select Case bytDCSTemp
                            Case 0
                                gstrChanPara(i, 1) = "2.50"
                            Case 1
                                gstrChanPara(i, 1) = "5.00"
                            Case 2
                                gstrChanPara(i, 1) = "6.25"
                            Case 3
                                gstrChanPara(i, 1) = "7.50"
                            Case 4
                                gstrChanPara(i, 1) = "10.00"
                            Case 5
                                gstrChanPara(i, 1) = "12.50"
                        End Select
                    Else
                        ' For "1", bits 1 and 2 of byte 0 are tested unshifted, so the cases are
                        ' 0, 2, 4 and 6.
                        Select Case gbytMemoryMap(intAdd + 0) And &H6
                            Case 0
                                gstrChanPara(i, 1) = "5.00"
                            Case 2
                                gstrChanPara(i, 1) = "6.25"
                            Case 4
                                gstrChanPara(i, 1) = "10.00"
                            Case 6
                                gstrChanPara(i, 1) = "12.50"
                        End Select
                    End If
                    If gstrRadioSelect = 0 Then
                        typCounter(i).PROGRAMBLE = 0
                        ' The three bytes pass through bytBitReverse before masking. For "0",
                        ' PROGRAMBLE is (b0 And 7) * 256 + b1.
                        bytTemp = bytBitReverse(gbytMemoryMap(intAdd + 0))
                        typCounter(i).PROGRAMBLE = typCounter(i).PROGRAMBLE + ((bytTemp And &H7) * 256)
                        bytTemp = bytBitReverse(gbytMemoryMap(intAdd + 1))
                        typCounter(i).PROGRAMBLE = typCounter(i).PROGRAMBLE + (bytTemp And &HFF)
                    Else
                        ' The other layouts use (b0 And &H1F) * 64 + (b1 And &HFC) / 4. For
                        ' example, b0 = 3 and b1 = 40 give 192 + 10 = 202. SWALLOW below drops bit
                        ' 0 of b2, so b2 = 10 gives 5.
                        typCounter(i).PROGRAMBLE = 0
                        bytTemp = bytBitReverse(gbytMemoryMap(intAdd + 0))
                        typCounter(i).PROGRAMBLE = typCounter(i).PROGRAMBLE + ((bytTemp And &H1F) * 64)
                        bytTemp = bytBitReverse(gbytMemoryMap(intAdd + 1))
                        typCounter(i).PROGRAMBLE = typCounter(i).PROGRAMBLE + (bytTemp And &HFC) / 4
                    End If
                    typCounter(i).SWALLOW = 0
                    bytTemp = bytBitReverse(gbytMemoryMap(intAdd + 2))
                    typCounter(i).SWALLOW = typCounter(i).SWALLOW + (bytTemp And &HFE) / 2
                    ' RX rows pass 1 and TX rows pass 0 to strCalcFrequency. A row marked neither
                    ' keeps its old column 2.
                    If gstrChanParaTxRx(i) = "RX" Then
                        gstrChanPara(i, 2) = strCalcFrequency(i, 1)
                    ElseIf gstrChanParaTxRx(i) = "TX" Then
                        gstrChanPara(i, 2) = strCalcFrequency(i, 0)
                    End If
                    ' Bandwidth comes from its own source for each layout. "0" uses bits 3 and 4
                    ' of byte 4, "1" uses bit 7 of byte 1, and "2" uses a two-bit field at
                    ' P_TX_RX_SW for RX rows, with TX rows left blank.
                    Select Case gstrRadioSelect
                        Case 0
                            bytDCSTemp = gbytMemoryMap(intAdd + 4) And &H18
                            bytDCSTemp = bytDCSTemp / 8
                            Select Case bytDCSTemp
                                Case 0
                                    gstrChanPara(i, 3) = "Wide"
                                Case 1
                                    gstrChanPara(i, 3) = "Nrw"
                                Case 2
                                    gstrChanPara(i, 3) = "4KHz"
                                Case Else
                                    gstrChanPara(i, 3) = ""
                            End Select
                        Case 1
                            If (gbytMemoryMap(intAdd + 1) And &H80) = &H80 Then
                                gstrChanPara(i, 3) = "Nrw"
                            Else
                                gstrChanPara(i, 3) = "Wide"
                            End If
                        Case 2
                            If gstrChanParaTxRx(i) = "RX" Then
                                ' Masking with 3 * intChanField and dividing by intChanField pulls
                                ' out this channel's two-bit field. For example, intChanField = 16
                                ' and a byte of &H20 give 32 And 48 = 32, and 32 / 16 = 2, which
                                ' is "4KHz".
                                Temp = (gbytMemoryMap(P_TX_RX_SW) And (3 * intChanField)) / intChanField
                                If Temp = 0 Then
                                    gstrChanPara(i, 3) = "Wide"
                                ElseIf Temp = 1 Then
                                    gstrChanPara(i, 3) = "Nrw"
                                ElseIf Temp = 2 Then
                                    gstrChanPara(i, 3) = "4KHz"
                                Else
                                    gstrChanPara(i, 3) = ""
                                End If
                            Else
                                gstrChanPara(i, 3) = ""
                            End If
                    End Select
                    ' Only RX rows for "2" get a duplex text, read from the two-bit field at
                    ' W_PHONE_PRES in the same way. Every other row gets a blank column 4.
                    If gstrRadioSelect = 2 And gstrChanParaTxRx(i) = "RX" Then
                        Temp = (gbytMemoryMap(W_PHONE_PRES) And (3 * intChanField)) / intChanField
                        If Temp = 0 Then
                            gstrChanPara(i, 4) = "Simp"
                        ElseIf Temp = 1 Then
                            gstrChanPara(i, 4) = "Semi"
                        ElseIf Temp = 2 Then
                            gstrChanPara(i, 4) = "Dupl"
                        ElseIf Temp = 3 Then
                            gstrChanPara(i, 4) = "Rpt"
                        Else
                            gstrChanPara(i, 4) = ""
                        End If
                    Else
                        gstrChanPara(i, 4) = ""
                    End If
                    ' The same bit feeds column 5 on RX rows and column 6 on TX rows: bit 5 of
                    ' byte 4 for "0", otherwise bit 6 of byte 1. The column that does not apply is
                    ' not touched.
                    If gstrChanParaTxRx(i) = "RX" Then
                        If gstrRadioSelect = 0 Then
                            bytDCSTemp = gbytMemoryMap(intAdd + 4) And &H20
                            bytDCSTemp = bytDCSTemp / 32
                            If bytDCSTemp = 0 Then
                                gstrChanPara(i, 5) = "OFF"
                            Else
                                gstrChanPara(i, 5) = "ON"
                            End If
                        Else
                            If (gbytMemoryMap(intAdd + 1) And &H40) = &H40 Then
                                gstrChanPara(i, 5) = "ON"
                            Else
                                gstrChanPara(i, 5) = "OFF"
                            End If
                        End If
                    End If
                    If gstrChanParaTxRx(i) = "TX" Then
                        If gstrRadioSelect = 0 Then
                            bytDCSTemp = gbytMemoryMap(intAdd + 4) And &H20
                            bytDCSTemp = bytDCSTemp / 32
                            If bytDCSTemp = 0 Then
                                gstrChanPara(i, 6) = "High"
                            Else
                                gstrChanPara(i, 6) = "Low"
                            End If
                        Else
                            If (gbytMemoryMap(intAdd + 1) And &H40) = &H40 Then
                                gstrChanPara(i, 6) = "Low"
                            Else
                                gstrChanPara(i, 6) = "High"
                            End If
                        End If
                    End If
                    ' Here the CTC/DCS selector is bit 2 of byte 0 for "0" and bit 7 of byte 2
                    ' otherwise. The low seven bits of byte 3 index the text tables directly, with
                    ' no search table as in the two-row layout.
                    If gstrRadioSelect = 0 Then
                        bytDCSTemp = (gbytMemoryMap(intAdd + 0) And &H4) / 4
                    Else
                        bytDCSTemp = (gbytMemoryMap(intAdd + 2) And &H80) / 128
                    End If
                    Select Case bytDCSTemp
                        Case 0
                            gstrChanPara(i, 10) = ""
                            gstrChanPara(i, 7) = mstrFixedCTC(gbytMemoryMap(intAdd + 3) And &H7F)
                        Case 1
                            gstrChanPara(i, 7) = ""
                            gstrChanPara(i, 10) = mstrFixedDCS(gbytMemoryMap(intAdd + 3) And &H7F)
                    End Select
                    ' Bit 7 of byte 3, masked off for the lookup above, sets column 11.
                    If (gbytMemoryMap(intAdd + 3) And &H80) = &H80 Then
                        gstrChanPara(i, 11) = "ON"
                    Else
                        gstrChanPara(i, 11) = ""
                    End If
                    ' Column 12 is written only on RX rows. For "1" it reads the moving bit
                    ' intRxBit in the byte at W_12_5KHZ_BW, and for "0" it reads bit 7 of byte 4.
                    If gstrChanParaTxRx(i) = "RX" Then
                        If (gstrRadioSelect = 1) And (gbytMemoryMap(W_12_5KHZ_BW) And intRxBit) = intRxBit Then
                            gstrChanPara(i, 12) = "ON"
                        ElseIf (gstrRadioSelect = 0) Then
                            bytDCSTemp = (gbytMemoryMap(intAdd + 4) And &H80) / 128
                            If bytDCSTemp = 0 Then
                                gstrChanPara(i, 12) = ""
                            Else
                                gstrChanPara(i, 12) = "ON"
                            End If
                        Else
                            gstrChanPara(i, 12) = ""
                        End If
                    End If
                    ' For "1", the emergency flag is this channel's bit in the RX or TX byte. "2"
                    ' uses bit 7 of byte 1, and "0" uses bit 6 of byte 4.
                    If (gstrRadioSelect = 1) And (gstrChanParaTxRx(i) = "RX") And (gbytMemoryMap(EMERGENCY_ALARM_RX) And intChanBit) = intChanBit Then
                        gstrChanPara(i, 13) = "ON"
                    ElseIf (gstrRadioSelect = 1) And (gstrChanParaTxRx(i) = "TX") And (gbytMemoryMap(EMERGENCY_ALARM_TX) And intChanBit) = intChanBit Then
                        gstrChanPara(i, 13) = "ON"
                    ElseIf (gstrRadioSelect = 2) And (gbytMemoryMap(intAdd + 1) And &H80) = &H80 Then
                        gstrChanPara(i, 13) = "ON"
                    ElseIf (gstrRadioSelect = 0) And (gbytMemoryMap(intAdd + 4) And &H40) = &H40 Then
                        gstrChanPara(i, 13) = "ON"
                    Else
                        gstrChanPara(i, 13) = ""
                    End If
                    ' For "2", column 9 comes from the per-channel bit in one of two bytes, one
                    ' byte for RX rows and the other for TX rows. For "0" it comes from bit 1 of
                    ' byte 0, and for "1" it stays blank.
                    Select Case gstrRadioSelect
                        Case 0
                            If (gbytMemoryMap(intAdd + 0) And &H2) = &H2 Then
                                gstrChanPara(i, 9) = "Flat"
                            Else
                                gstrChanPara(i, 9) = "Norm"
                            End If
                        Case 2
                            If gstrChanParaTxRx(i) = "RX" Then
                                If (gbytMemoryMap(P_PHONE_PAGE_LEVEL) And intChanBit) = intChanBit Then
                                    gstrChanPara(i, 9) = "Flat"
                                Else
                                    gstrChanPara(i, 9) = "Norm"
                                End If
                            Else
                                If (gbytMemoryMap(P_CTL_EXP_LEVEL) And intChanBit) = intChanBit Then
                                    gstrChanPara(i, 9) = "Flat"
                                Else
                                    gstrChanPara(i, 9) = "Norm"
                                End If
                            End If
                        Case Else
                            gstrChanPara(i, 9) = ""
                    End Select
                End If
                ' The RX mask moves one bit after each RX row for "1", including empty ones. After
                ' eight such rows it wraps to bit 0 and the address steps from 1856 to 1857.
                If (gstrRadioSelect = 1) And (gstrChanParaTxRx(i) = "RX") Then
                    intRxBit = intRxBit * 2
                    If intRxBit > 128 Then
                        intRxBit = 1
                        W_12_5KHZ_BW = W_12_5KHZ_BW + 1
                    End If
                End If
                ' The shared masks move only after TX rows, so any RX rows before a TX row read
                ' the same bit or field as that TX row. intChanBit covers eight TX rows per byte
                ' before the four addresses step.
                If (gstrRadioSelect <> 0) Then
                    If gstrChanParaTxRx(i) = "TX" Then
                        intChanBit = intChanBit * 2
                        If intChanBit > 128 Then
                            intChanBit = 1
                            EMERGENCY_ALARM_RX = EMERGENCY_ALARM_RX + 1
                            EMERGENCY_ALARM_TX = EMERGENCY_ALARM_TX + 1
                            P_PHONE_PAGE_LEVEL = P_PHONE_PAGE_LEVEL + 1
                            P_CTL_EXP_LEVEL = P_CTL_EXP_LEVEL + 1
                        End If
                    End If
                    If gstrChanParaTxRx(i) = "TX" Then
                        ' The two-bit field moves two bits per TX row: 1, 4, 16, 64. The next step
                        ' gives 256, which wraps it back to 1 and advances P_TX_RX_SW and
                        ' W_PHONE_PRES, so each byte holds four channels' fields.
                        intChanField = intChanField * 4
                        If intChanField > 128 Then
                            intChanField = 1
                            P_TX_RX_SW = P_TX_RX_SW + 1
                            W_PHONE_PRES = W_PHONE_PRES + 1
                        End If
                    End If
                End If
            Next i
        End If
        ' mintEventAction is held at 1 only while blnChanDataChange runs and is reset to 0
        ' afterwards. The result of that call goes to gblnResult, not to this function's return
        ' value.
        mintEventAction = 1
        gblnResult = blnChanDataChange
        mintEventAction = 0

        '-----------
        ' normal exit
        '-----------
        blnGetChanPara = True
        ' Reaching this point always returns True. Decoding problems show up as blank or unchanged
        ' columns rather than as a False result.
        Exit Function

    End Function
#End Region
End Class
