' Encodes the per-channel settings held as strings in gstrChanPara into the byte image
' gbytMemoryMap, using one of three layouts chosen by gstrRadioSelect. Layout 0 packs each pair of
' rows 2i and 2i+1 into one 48-byte block starting at 4608. Layouts 1 and 2 give each row a 4-byte
' record and also spread per-row flags across shared flag bytes, whose bit masks and byte
' addresses move forward as rows are visited. Every row with a frequency is passed to
' strReCalcCounter, and typCounter for that row is read and packed right after the call. The
' routine writes only into gbytMemoryMap and reads model bytes from it.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Reads bytes 97, 101, 801 and 1016 of gbytMemoryMap, so those must hold the model settings
	''' before this runs. It rewrites the channel areas in place, so any byte it neither clears nor
	''' sets keeps its earlier value. With Option Strict Off, the Double results of Val, Fix and "/"
	''' are narrowed implicitly into Short locals and map bytes, so a value outside the target's
	''' range raises an overflow at run time instead of being cut down.
	''' </summary>
	Function blnPutChanPara() As Boolean
		' Holds the value passed to strReCalcCounter: the column-2 number times 1,000,000, with 50
		' added on the 6.25 retry.
		Dim Fstr10HZ As Double
		Dim dblBaseValue, dblBaseCoefficent As Double
		Dim dblFreq, dblDelta As Double
		Dim dblTxFreq, dblTxDelta As Double
		Dim dblRxFreq, dblRxDelta As Double
		Dim i As Short
		Dim strAlphaID As String
		Dim k As Short
		Dim bKeyin As Boolean
		
		Dim ChanFreqLow As Short
		Dim ChanFreqHigh As Short
        Dim iLP As Short
        Dim iRxPower As Short
        Dim ChanNOStart As Short
        Dim ChanNOEnd As Short

        ' Each starts at 1 and is shifted left as rows are visited in layouts 1 and 2, selecting
        ' one bit (two bits for MaskforChanMode1) in a shared flag byte; after passing 128 it
        ' returns to 1 and the matching byte address moves to the next byte.
        Dim MaskforChanMode As Short
        ' Not a bit mask: the row index at which layouts 1 and 2 stop placing 4-byte records from
        ' address 0 and continue from 1024.
        Dim MaskforChanMode10Hz As Short
        Dim MaskforChanMode1 As Short
        Dim MaskforChanMode2 As Short

        Dim ChanNum As Short
        Dim FreqNum As Short
        Dim Succeed As Boolean

        Dim ChanStartAdd As Integer

        ' Current addresses of the shared flag bytes. The loop advances them as the masks roll
        ' over, so during the loop they point at the byte in use, not at a fixed base.
        Dim RX_TXModeAdd16 As Short
        Dim RX_TXModeAdd19 As Short
        Dim TX_RX_RXE_TXE_Add16 As Short
        Dim TX_RX_RXE_TXE_Add19 As Short
        Dim RX_TXModeAdd03Ver4 As Short
        Dim RX_TXModeAdd45 As Short
        Dim TX_RX_RXE_TXE_Add03Ver4 As Short
        Dim TX_RX_RXE_TXE_Add45 As Short

        MaskforChanMode = 1
        MaskforChanMode1 = 1
        MaskforChanMode2 = 1

        '****for check the frequency step both on Rx or Tx.
        RX_TXModeAdd16 = 982
        RX_TXModeAdd19 = 996
        'for bandwidth address
        TX_RX_RXE_TXE_Add16 = 1856
        TX_RX_RXE_TXE_Add19 = 1952
        RX_TXModeAdd03Ver4 = 1920
        TX_RX_RXE_TXE_Add45 = 2048
        TX_RX_RXE_TXE_Add03Ver4 = 1984
        RX_TXModeAdd45 = 2000

        ' The byte at 1952 is cleared for every layout. In layout 2 the two-bit fields written
        ' there are also cleared one by one just before each write.
        gbytMemoryMap(TX_RX_RXE_TXE_Add19) = 0

        ' Layout 2 clears only the first byte at 1920, 1984 and 2000 here. Later bytes at 1984 and
        ' 2000 are zeroed when MaskforChanMode rolls over into them, and the fields at 1920 are
        ' cleared bit by bit before they are written.
        If gstrRadioSelect = 2 Then
            gbytMemoryMap(RX_TXModeAdd03Ver4) = 0
            gbytMemoryMap(TX_RX_RXE_TXE_Add03Ver4) = 0
            gbytMemoryMap(RX_TXModeAdd45) = 0
        ElseIf gstrRadioSelect = 1 Then
            For iLP = 0 To 31
                gbytMemoryMap(TX_RX_RXE_TXE_Add16 + iLP) = 0
            Next
            For iLP = 0 To 13
                gbytMemoryMap(RX_TXModeAdd16 + iLP) = 0
                gbytMemoryMap(RX_TXModeAdd19 + iLP) = 0
            Next
        End If

        'Find the model of the radio
        Select Case gstrRadioSelect
            Case 0
                ChanFreqLow = 4608
                ChanNOStart = 0
                ChanNOEnd = 499
            Case 1
                'Set the model start address for 54 or 99 ch model
                If (gbytMemoryMap(801) And &H2) = &H2 Then
                    ChanFreqHigh = 199
                    MaskforChanMode10Hz = 100
                Else
                    ChanFreqHigh = 399
                    MaskforChanMode10Hz = 200
                End If
            Case 2
                ChanFreqHigh = 197
                MaskforChanMode10Hz = 200
        End Select

        'program each channel data
        If gstrRadioSelect = 0 Then
            For i = ChanNOStart To ChanNOEnd

                ChanStartAdd = ChanFreqLow + i * 48
                ' Clears the bytes this block's rows fill by adding bit values. Bytes 24 to 33 and
                ' 42 also take bits from row 2i+1's digital settings, so they must be zeroed here,
                ' before either row adds into them.
                gbytMemoryMap(ChanStartAdd + 0) = 0
                gbytMemoryMap(ChanStartAdd + 1) = 0
                gbytMemoryMap(ChanStartAdd + 2) = 0
                gbytMemoryMap(ChanStartAdd + 3) = 0
                gbytMemoryMap(ChanStartAdd + 4) = 0
                gbytMemoryMap(ChanStartAdd + 5) = 0
                gbytMemoryMap(ChanStartAdd + 6) = 0
                gbytMemoryMap(ChanStartAdd + 7) = 0
                gbytMemoryMap(ChanStartAdd + 24) = 0 'analog/digital/mixe
                gbytMemoryMap(ChanStartAdd + 25) = 0
                gbytMemoryMap(ChanStartAdd + 26) = 0
                gbytMemoryMap(ChanStartAdd + 27) = 0
                gbytMemoryMap(ChanStartAdd + 28) = 0
                gbytMemoryMap(ChanStartAdd + 29) = 0
                gbytMemoryMap(ChanStartAdd + 30) = 0
                gbytMemoryMap(ChanStartAdd + 31) = 0
                gbytMemoryMap(ChanStartAdd + 32) = 0
                gbytMemoryMap(ChanStartAdd + 33) = 0
                gbytMemoryMap(ChanStartAdd + 42) = 0

                ' A row whose column 2 evaluates to 0 is left cleared; only the block name below
                ' is still written. Val reads the leading number and stops at the first character
                ' it can't parse, so empty or non-numeric text also counts as 0.
                If 0 <> Val(gstrChanPara(i * 2, 2)) Then
                    ' Byte 0 is built by adding separate bit fields, so each addition must land on
                    ' bits that are still 0. Bit 0 takes "64", bit 1 Flat, bit 2 a DCS match, bits
                    ' 3-4 the duplex mode and bits 5-7 the counter's high bits.
                    If gstrChanPara(i * 2, 0) = "64" Then
                        gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 1
                    End If
                    ' The step code goes in bits 0-2 of byte 4, numbered 0 to 5 in list order. A
                    ' step string not in the list, including a different format such as "6.250",
                    ' adds nothing and reads back the same as "2.50".
                    Select Case gstrChanPara(i * 2, 1)
                        Case "2.50"
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 0
                        Case "5.00"
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 1
                        Case "6.25"
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 2
                        Case "7.50"
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 3
                        Case "10.00"
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 4
                        Case "12.50"
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 5
                    End Select
                    If gstrChanPara(i * 2, 9) = "Flat" Then
                        gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 2
                    End If
                    ' Looks up column 7 in mstrFixedCTC(1..52) and stores the code-table entry at
                    ' k - 1. This loop has no Exit For, so a name listed twice stores its last
                    ' match. No match leaves byte 3 at 0.
                    If gstrChanPara(i * 2, 7) <> "" Then
                        For k = 1 To 52
                            If mstrFixedCTC(k) = gstrChanPara(i * 2, 7) Then
                                gbytMemoryMap(ChanStartAdd + 3) = mbytCTCTxInnerCode(k - 1)
                            End If
                        Next
                    End If
                    ' Column 8 uses the same lookup for byte 6 but stops at the first match.
                    If gstrChanPara(i * 2, 8) <> "" Then
                        For k = 1 To 52
                            If mstrFixedCTC(k) = gstrChanPara(i * 2, 8) Then
                                gbytMemoryMap(ChanStartAdd + 6) = mbytCTCTxInnerCode(k - 1)
                                Exit For
                            End If
                        Next
                    End If
                    ' A match in mstrFixedDCS(0..82) sets bit 2 of byte 0 and overwrites byte 3
                    ' with k + 1 (1 to 83), replacing any column-7 code. Column 11 "ON" adds 100,
                    ' so k = 22 gives 23 or 123.
                    If gstrChanPara(i * 2, 10) <> "" Then
                        For k = 0 To 82
                            If mstrFixedDCS(k) = gstrChanPara(i * 2, 10) Then
                                gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 4
                                gbytMemoryMap(ChanStartAdd + 3) = k + 1
                                If gstrChanPara(i * 2, 11) = "ON" Then
                                    gbytMemoryMap(ChanStartAdd + 3) = gbytMemoryMap(ChanStartAdd + 3) + 100
                                End If
                                Exit For
                            End If
                        Next
                    End If
                    ' The duplex mode goes in bits 3-4 of byte 0: Semi 1, Dupl 2, Rpt 3, stored as
                    ' 8, 16 and 24. Any other text leaves 0.
                    Select Case gstrChanPara(i * 2, 4)
                        Case "Semi"
                            gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 8
                        Case "Dupl"
                            gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 16
                        Case "Rpt"
                            gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 24
                    End Select

                    ' strReCalcCounter gets the row and the column-2 number times 1,000,000, so
                    ' 151.0125 gives 151012500. If it returns False and the step is 6.25, it is
                    ' called again with 50 added. The counter fields are packed below whatever the
                    ' second result is.
                    Fstr10HZ = Val(gstrChanPara(i * 2, 2)) * 1000000
                    If Not strReCalcCounter(i * 2, Fstr10HZ) AndAlso gstrChanPara(i * 2, 1) = "6.25" Then
                        Fstr10HZ = Val(gstrChanPara(i * 2, 2)) * 1000000 + 50
                        gblnResult = strReCalcCounter(i * 2, Fstr10HZ)
                    End If
                    ' Bits 8-10 of PROGRAMBLE go into bits 5-7 of byte 0, its low 8 bits into byte
                    ' 1, and SWALLOW's low 7 bits into byte 2. For PROGRAMBLE = 1443 (&H5A3): 1443
                    ' And 1792 = 1280, /256 = 5, times 32 = 160 added to byte 0, and 1443 And 255
                    ' = 163 goes to byte 1. The "/" is exact because the masked value is a
                    ' multiple of 256.
                    gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + (typCounter(i * 2).PROGRAMBLE And 1792) / 256 * 32
                    gbytMemoryMap(ChanStartAdd + 1) = gbytMemoryMap(ChanStartAdd + 1) + (typCounter(i * 2).PROGRAMBLE And 255)
                    gbytMemoryMap(ChanStartAdd + 2) = gbytMemoryMap(ChanStartAdd + 2) + (typCounter(i * 2).SWALLOW And 127)

                    ' Above the step code, byte 4 takes bandwidth in bits 3-4 (Nrw 8, 4KHz 16). It
                    ' then takes one bit each for column 5 (32), column 13 (64) and column 12
                    ' (128).
                    Select Case gstrChanPara(i * 2, 3)
                        Case "Nrw"
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 8
                        Case "4KHz"
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 16
                    End Select
                    If gstrChanPara(i * 2, 5) = "ON" Then
                        gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 32
                    End If
                    If gstrChanPara(i * 2, 13) = "ON" Then
                        gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 64
                    End If
                    If gstrChanPara(i * 2, 12) = "ON" Then
                        gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 128
                    End If

                    ' Byte 5 is clamp(Fix((base - 10 * value) / coefficient), 0, 31). With byte 97
                    ' = 19 and a value of 770.0: 7760 - 7700 = 60, 60 / 4.375 = 13.71, and Fix
                    ' gives 13.
                    dblTxFreq = Val(gstrChanPara(i * 2, 2))
                    dblTxFreq *= 10
                    ' Byte 97 values 19 to 22 use fixed base/coefficient pairs; any other value
                    ' indexes gtypRM71BS, so it must lie within that array's bounds. The same
                    ' value picks a different pair here than in the odd-row table below: 19 gives
                    ' 7760/4.375 here but 8250/10.3125 there.
                    Select Case Val(gbytMemoryMap(97))
                        Case 19
                            dblBaseValue = 7760
                            dblBaseCoefficent = 4.375
                        Case 20
                            dblBaseValue = 8250
                            dblBaseCoefficent = 10.3125
                        Case 21
                            dblBaseValue = 8700
                            dblBaseCoefficent = 5.9375
                        Case 22
                            dblBaseValue = 8250
                            dblBaseCoefficent = 10.3125
                        Case Else
                            dblBaseValue = gtypRM71BS(Val(gbytMemoryMap(97))).MODEL_BAND_BASE
                            dblBaseCoefficent = gtypRM71BS(Val(gbytMemoryMap(97))).MODEL_BAND_COEF
                    End Select
                    dblTxDelta = dblBaseValue - dblTxFreq
                    ' Fix truncates toward zero. A delta of -10 gives Fix(-2.29) = -2, which the
                    ' clamp turns into 0. A delta of 400 gives 400 / 4.375 = 91.4, which clamps to
                    ' 31.
                    iLP = Fix(dblTxDelta / dblBaseCoefficent)
                    If iLP < 0 Then
                        iLP = 0
                    ElseIf 31 < iLP Then
                        iLP = 31
                    End If
                    gbytMemoryMap(ChanStartAdd + 5) = iLP 'tx power set

                    ' The digital fields in bytes 24 to 44 are filled only when byte 101 is 1.
                    ' Otherwise they stay as cleared above. Bytes 43 and 44 are not among the
                    ' cleared bytes, so they keep their earlier contents unless column 17 is
                    ' written.
                    If gbytMemoryMap(101) = 1 Then
                        ' Column 15 sets bits 0-1 of byte 24 (Digital 1, Mixed 2). Row 2i+1 uses
                        ' bits 2-3 of the same byte.
                        Select Case gstrChanPara(i * 2, 15)
                            Case "Digital"
                                gbytMemoryMap(ChanStartAdd + 24) = gbytMemoryMap(ChanStartAdd + 24) + 1
                            Case "Mixed"
                                gbytMemoryMap(ChanStartAdd + 24) = gbytMemoryMap(ChanStartAdd + 24) + 2
                        End Select
                        ' Any encryption setting other than "Unencryption" adds 48 (bits 4-5). The
                        ' exact text "IMBE-ON LSD-ON LC-ON" adds 112 (bits 4-6) instead.
                        If gstrChanPara(i * 2, 20) <> "Unencryption" And gstrChanPara(i * 2, 2) <> "" Then
                            If gstrChanPara(i * 2, 24) = "IMBE-ON LSD-ON LC-ON" Then
                                gbytMemoryMap(ChanStartAdd + 24) = gbytMemoryMap(ChanStartAdd + 24) + 112
                            Else
                                gbytMemoryMap(ChanStartAdd + 24) = gbytMemoryMap(ChanStartAdd + 24) + 48
                            End If
                        End If
                        ' Bits 0-1 of byte 25 are cleared, then "ON (w/ Beep)" adds 2 and "ON (w/o
                        ' Beep)" adds 1. Any other text leaves 0.
                        gbytMemoryMap(ChanStartAdd + 25) = gbytMemoryMap(ChanStartAdd + 25) And 252
                        If gstrChanPara(i * 2, 25) = "ON (w/ Beep)" Then
                            gbytMemoryMap(ChanStartAdd + 25) = gbytMemoryMap(ChanStartAdd + 25) + 2
                        ElseIf gstrChanPara(i * 2, 25) = "ON (w/o Beep)" Then
                            gbytMemoryMap(ChanStartAdd + 25) = gbytMemoryMap(ChanStartAdd + 25) + 1
                        End If
                        gbytMemoryMap(ChanStartAdd + 26) = 0
                        ' Unlike Val, CInt throws on non-numeric text, and a number above 255
                        ' overflows the byte.
                        If gstrChanPara(i * 2, 21) <> "" Then
                            gbytMemoryMap(ChanStartAdd + 27) = CInt(gstrChanPara(i * 2, 21))
                        Else
                            gbytMemoryMap(ChanStartAdd + 27) = 0
                        End If
                        ' Columns 18, 16 and 17 are 16-bit numbers stored high byte first. For
                        ' 4660 (&H1234): 4660 And 65280 = 4608, /256 = 18 goes into byte 28, 30 or
                        ' 43, and 4660 And 255 = 52 goes into the next byte. The masks drop any
                        ' bits above 16.
                        If "" <> gstrChanPara(i * 2, 18) Then
                            gbytMemoryMap(ChanStartAdd + 28) = (CInt(gstrChanPara(i * 2, 18)) And 65280) / 256
                            gbytMemoryMap(ChanStartAdd + 29) = CInt(gstrChanPara(i * 2, 18)) And 255
                        End If
                        If "" <> gstrChanPara(i * 2, 16) Then
                            gbytMemoryMap(ChanStartAdd + 30) = (CInt(gstrChanPara(i * 2, 16)) And 65280) / 256
                            gbytMemoryMap(ChanStartAdd + 31) = CInt(gstrChanPara(i * 2, 16)) And 255
                        End If
                        If "" <> gstrChanPara(i * 2, 17) Then
                            gbytMemoryMap(ChanStartAdd + 43) = (CInt(gstrChanPara(i * 2, 17)) And 65280) / 256
                            gbytMemoryMap(ChanStartAdd + 44) = CInt(gstrChanPara(i * 2, 17)) And 255
                        End If
                        ' Column 19 goes into bytes 34-41 as character codes, followed by one 255
                        ' marker and then zeros. "AB" gives 65, 66, 255, 0, 0, 0, 0, 0. With eight
                        ' or more characters all eight bytes hold characters, there is no 255
                        ' marker, and characters past the eighth are dropped.
                        strAlphaID = gstrChanPara(i * 2, 19)
                        bKeyin = False
                        For k = 0 To 7
                            If Not bKeyin Then
                                If k < Len(strAlphaID) Then
                                    gbytMemoryMap(ChanStartAdd + 34 + k) = Asc(Mid(strAlphaID, k + 1, 1))
                                Else
                                    gbytMemoryMap(ChanStartAdd + 34 + k) = 255
                                    bKeyin = True
                                End If
                            Else
                                gbytMemoryMap(ChanStartAdd + 34 + k) = 0
                            End If
                        Next
                    End If
                End If

                ' Row 2i+1 follows the same pattern in bytes 8 to 15, with bytes 8 and 12 in the
                ' roles of bytes 0 and 4. It has no duplex mode and no column-8 tone, its column-7
                ' lookup stops at the first match, and bit 5 of byte 12 comes from column 6 "Low"
                ' rather than column 5.
                gbytMemoryMap(ChanStartAdd + 8) = 0
                gbytMemoryMap(ChanStartAdd + 9) = 0
                gbytMemoryMap(ChanStartAdd + 10) = 0
                gbytMemoryMap(ChanStartAdd + 11) = 0
                gbytMemoryMap(ChanStartAdd + 12) = 0
                gbytMemoryMap(ChanStartAdd + 13) = 0
                gbytMemoryMap(ChanStartAdd + 14) = 0
                gbytMemoryMap(ChanStartAdd + 15) = 0

                If 0 <> Val(gstrChanPara(i * 2 + 1, 2)) Then
                    If gstrChanPara(i * 2 + 1, 0) = "64" Then
                        gbytMemoryMap(ChanStartAdd + 8) = gbytMemoryMap(ChanStartAdd + 8) + 1
                    End If
                    Select Case gstrChanPara(i * 2 + 1, 1)
                        Case "2.50"
                            gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 0
                        Case "5.00"
                            gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 1
                        Case "6.25"
                            gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 2
                        Case "7.50"
                            gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 3
                        Case "10.00"
                            gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 4
                        Case "12.50"
                            gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 5
                    End Select
                    If gstrChanPara(i * 2 + 1, 9) = "Flat" Then
                        gbytMemoryMap(ChanStartAdd + 8) = gbytMemoryMap(ChanStartAdd + 8) + 2
                    End If
                    If gstrChanPara(i * 2 + 1, 7) <> "" Then
                        For k = 1 To 52
                            If mstrFixedCTC(k) = gstrChanPara(i * 2 + 1, 7) Then
                                gbytMemoryMap(ChanStartAdd + 11) = mbytCTCTxInnerCode(k - 1)
                                Exit For
                            End If
                        Next
                    End If
                    ' Same DCS encoding as row 2i, but into bits of byte 8 and the value in byte
                    ' 11, replacing any column-7 code.
                    If gstrChanPara(i * 2 + 1, 10) <> "" Then
                        For k = 0 To 82
                            If mstrFixedDCS(k) = gstrChanPara(i * 2 + 1, 10) Then
                                gbytMemoryMap(ChanStartAdd + 8) = gbytMemoryMap(ChanStartAdd + 8) + 4
                                gbytMemoryMap(ChanStartAdd + 11) = k + 1
                                If gstrChanPara(i * 2 + 1, 11) = "ON" Then
                                    gbytMemoryMap(ChanStartAdd + 11) = gbytMemoryMap(ChanStartAdd + 11) + 100
                                End If
                                Exit For
                            End If
                        Next
                    End If

                    ' Same counter retry and packing as row 2i, into bytes 8, 9 and 10.
                    Fstr10HZ = Val(gstrChanPara(i * 2 + 1, 2)) * 1000000
                    If Not strReCalcCounter(i * 2 + 1, Fstr10HZ) AndAlso gstrChanPara(i * 2 + 1, 1) = "6.25" Then
                        Fstr10HZ = Val(gstrChanPara(i * 2 + 1, 2)) * 1000000 + 50
                        gblnResult = strReCalcCounter(i * 2 + 1, Fstr10HZ)
                    End If
                    gbytMemoryMap(ChanStartAdd + 8) = gbytMemoryMap(ChanStartAdd + 8) + (typCounter(i * 2 + 1).PROGRAMBLE And 1792) / 256 * 32
                    gbytMemoryMap(ChanStartAdd + 9) = gbytMemoryMap(ChanStartAdd + 9) + (typCounter(i * 2 + 1).PROGRAMBLE And 255)
                    gbytMemoryMap(ChanStartAdd + 10) = gbytMemoryMap(ChanStartAdd + 10) + (typCounter(i * 2 + 1).SWALLOW And 127)

                    Select Case gstrChanPara(i * 2 + 1, 3)
                        Case "Nrw"
                            gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 8
                        Case "4KHz"
                            gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 16
                    End Select
                    If gstrChanPara(i * 2 + 1, 6) = "Low" Then
                        gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 32
                    End If
                    If gstrChanPara(i * 2 + 1, 13) = "ON" Then
                        gbytMemoryMap(ChanStartAdd + 12) = gbytMemoryMap(ChanStartAdd + 12) + 64
                    End If

                    ' The odd-row value is inverted: 31 - Fix((base - 10 * value) / coefficient),
                    ' clamped to 0-31, goes into byte 13. With byte 97 = 19 (8250, 10.3125) and
                    ' 800.0: 8250 - 8000 = 250, /10.3125 = 24.24, Fix gives 24, and 31 - 24 = 7. A
                    ' value above the base makes iLP negative, so the result clamps to 31.
                    dblRxFreq = Val(gstrChanPara(i * 2 + 1, 2)) * 10
                    Select Case Val(gbytMemoryMap(97))
                        Case 19
                            dblBaseValue = 8250
                            dblBaseCoefficent = 10.3125
                        Case 20
                            dblBaseValue = 7760
                            dblBaseCoefficent = 4.375
                        Case 21
                            dblBaseValue = 8250
                            dblBaseCoefficent = 10.3125
                        Case 22
                            dblBaseValue = 8700
                            dblBaseCoefficent = 5.9375
                        Case Else
                            dblBaseValue = gtypRM71BS(Val(gbytMemoryMap(97))).MODEL_BAND_BASE
                            dblBaseCoefficent = gtypRM71BS(Val(gbytMemoryMap(97))).MODEL_BAND_COEF
                    End Select
                    dblRxDelta = dblBaseValue - dblRxFreq
                    iLP = Fix(dblRxDelta / dblBaseCoefficent)
                    iRxPower = 31 - iLP
                    If iRxPower < 0 Then
                        iRxPower = 0
                    ElseIf 31 < iRxPower Then
                        iRxPower = 31
                    End If
                    gbytMemoryMap(ChanStartAdd + 13) = iRxPower

                    ' When byte 101 is 1, column 15 adds to bits 2-3 of byte 24 (Digital 4, Mixed
                    ' 8). Column 16 goes high byte first into bytes 32 and 33, and column 26 "ON"
                    ' sets bit 0 of byte 42.
                    If gbytMemoryMap(101) = 1 Then
                        Select Case gstrChanPara(i * 2 + 1, 15)
                            Case "Digital"
                                gbytMemoryMap(ChanStartAdd + 24) = gbytMemoryMap(ChanStartAdd + 24) + 4
                            Case "Mixed"
                                gbytMemoryMap(ChanStartAdd + 24) = gbytMemoryMap(ChanStartAdd + 24) + 8
                        End Select
                        If "" <> gstrChanPara(i * 2 + 1, 16) Then
                            gbytMemoryMap(ChanStartAdd + 32) = (CInt(gstrChanPara(i * 2 + 1, 16)) And 65280) / 256
                            gbytMemoryMap(ChanStartAdd + 33) = CInt(gstrChanPara(i * 2 + 1, 16)) And 255
                        End If
                        If gstrChanPara(i * 2 + 1, 26) = "ON" Then
                            gbytMemoryMap(ChanStartAdd + 42) = gbytMemoryMap(ChanStartAdd + 42) + 1
                        End If
                    End If
                End If

                ' The block name always comes from column 14 of row 2i and is written to bytes
                ' 16-23 in the same format as the column-19 text. This happens even when neither
                ' row has a frequency.
                strAlphaID = gstrChanPara(i * 2, 14)
                bKeyin = False
                For k = 0 To 7
                    If Not bKeyin Then
                        If k < Len(strAlphaID) Then
                            gbytMemoryMap(ChanStartAdd + 16 + k) = Asc(Mid(strAlphaID, k + 1, 1))
                        Else
                            gbytMemoryMap(ChanStartAdd + 16 + k) = 255
                            bKeyin = True
                        End If
                    Else
                        gbytMemoryMap(ChanStartAdd + 16 + k) = 0
                    End If
                Next
            Next
        Else
            ' Layouts 1 and 2 give one row per 4-byte record. Rows are visited in order so that
            ' the running masks and flag-byte addresses stay tied to row positions.
            For i = 0 To ChanFreqHigh
                If gstrRadioSelect = 0 Then
                    If i Mod 2 = 0 Then
                        ChanStartAdd = i * 12 + ChanFreqLow
                    Else
                        ChanStartAdd = (i - 1) * 12 + ChanFreqLow + 8
                    End If
                ElseIf gstrRadioSelect = 1 Then
                    ' Reached only when layout 1 has 400 rows. The two flag-byte addresses restart
                    ' at 1824 and 1838, which are cleared, and the mask restarts at 1. With the
                    ' split at 200, row 399 lands at 1024 + 199 * 4 = 1820 and ends at 1823, just
                    ' below 1824.
                    If i = 200 Then
                        MaskforChanMode = 1
                        RX_TXModeAdd16 = 1824
                        RX_TXModeAdd19 = 1838
                        gbytMemoryMap(RX_TXModeAdd16) = 0
                        gbytMemoryMap(RX_TXModeAdd19) = 0
                    End If
                    ' Rows below the split go to i * 4 from address 0; later rows go to 1024 + (i
                    ' - split) * 4. With the split at 100, row 150 starts at 1024 + 50 * 4 = 1224.
                    If i < MaskforChanMode10Hz Then
                        ChanStartAdd = i * 4
                    Else
                        ChanStartAdd = 1024 + (i - MaskforChanMode10Hz) * 4
                    End If
                ElseIf gstrRadioSelect = 2 Then
                    If i < MaskforChanMode10Hz Then
                        ChanStartAdd = i * 4
                    Else
                        ChanStartAdd = 1024 + (i - MaskforChanMode10Hz) * 4
                    End If
                End If

                FreqNum = CShort(Val(gstrChanPara(i, 2)))
                ChanNum = i Mod 197

                ' A row with no frequency gets a fixed record: 249, 63, 127, 0 in layout 2 and
                ' 255, 63, 127, 0 in layout 1. In layout 2 its power byte is also cleared. The row
                ' still advances the masks at the end of the loop, so later rows keep their bit
                ' positions.
                If Val(gstrChanPara(i, 2)) = 0 Then
                    If gstrRadioSelect = 2 Then
                        gbytMemoryMap(ChanStartAdd + 0) = 249
                        gbytMemoryMap(ChanStartAdd + 1) = 63
                        gbytMemoryMap(ChanStartAdd + 2) = 127
                        gbytMemoryMap(ChanStartAdd + 3) = 0
                    ElseIf gstrRadioSelect = 0 Then
                        gbytMemoryMap(ChanStartAdd + 0) = 0
                        gbytMemoryMap(ChanStartAdd + 1) = 0
                        gbytMemoryMap(ChanStartAdd + 2) = 0
                        gbytMemoryMap(ChanStartAdd + 3) = 0
                        gbytMemoryMap(ChanStartAdd + 4) = 0
                        gbytMemoryMap(ChanStartAdd + 5) = 0
                        gbytMemoryMap(ChanStartAdd + 6) = 0
                        gbytMemoryMap(ChanStartAdd + 7) = 0
                    Else
                        gbytMemoryMap(ChanStartAdd + 0) = 255
                        gbytMemoryMap(ChanStartAdd + 1) = 63
                        gbytMemoryMap(ChanStartAdd + 2) = 127
                        gbytMemoryMap(ChanStartAdd + 3) = 0
                    End If
                    If gstrRadioSelect = 2 Then
                        ' i <> Fix(i / 2) * 2 is true for odd i. Row 7 clears byte 1816 + 3 = 1819
                        ' and row 6 clears 2416 + 3 = 2419, so each pair of rows shares the index
                        ' i \ 2 in two separate tables.
                        If i <> Fix(i / 2) * 2 Then
                            gbytMemoryMap(Fix(i / 2) + 1816) = 0
                        Else
                            gbytMemoryMap(Fix(i / 2) + 2416) = 0
                        End If
                    End If
                Else
                    ' The record is cleared before bits are added, so the additions below stay in
                    ' separate fields as long as each field gets at most one value.
                    gbytMemoryMap(ChanStartAdd + 0) = 0
                    gbytMemoryMap(ChanStartAdd + 1) = 0
                    gbytMemoryMap(ChanStartAdd + 2) = 0
                    gbytMemoryMap(ChanStartAdd + 3) = 0
                    If gstrRadioSelect = 0 Then
                        gbytMemoryMap(ChanStartAdd + 4) = 0
                        gbytMemoryMap(ChanStartAdd + 5) = 0
                        gbytMemoryMap(ChanStartAdd + 6) = 0
                        gbytMemoryMap(ChanStartAdd + 7) = 0
                    End If

                    ' Bit 0 of byte 0 is set for "64" in layout 2 but for "32" in layout 1.
                    If gstrRadioSelect = 2 Then
                        If gstrChanPara(i, 0) = "64" Then
                            gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 1
                        End If
                    ElseIf gstrRadioSelect = 0 Then
                        If gstrChanPara(i, 0) = "64" Then
                            gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 1
                        End If
                    ElseIf gstrChanPara(i, 0) = "32" Then
                        gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 1
                    End If

                    If gstrRadioSelect = 2 Then
                        ' Layout 2 keeps step codes outside the record, in one byte per pair of
                        ' rows at 2048 + i \ 2, with iLP reused as the address. An RX row's code
                        ' goes in the low nibble and a TX row's in the high nibble. Masking with
                        ' 240 or 15 first keeps the partner's half: byte 51 (&H33) with an RX step
                        ' of 12.50 gives 48 Or 4 = 52. 7.50 and unlisted steps give 0.
                        iLP = TX_RX_RXE_TXE_Add45 + i \ 2
                        If gstrChanParaTxRx(i) = "RX" Then
                            gbytMemoryMap(iLP) = gbytMemoryMap(iLP) And 240
                            Select Case gstrChanPara(i, 1)
                                Case "2.50"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 0
                                Case "5.00"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 1
                                Case "6.25"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 2
                                Case "10.00"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 3
                                Case "12.50"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 4
                            End Select
                        ElseIf gstrChanParaTxRx(i) = "TX" Then
                            gbytMemoryMap(iLP) = gbytMemoryMap(iLP) And 15
                            Select Case gstrChanPara(i, 1)
                                Case "2.50"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 0
                                Case "5.00"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 16
                                Case "6.25"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 32
                                Case "10.00"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 48
                                Case "12.50"
                                    gbytMemoryMap(iLP) = gbytMemoryMap(iLP) Or 64
                            End Select
                        End If
                    ElseIf gstrRadioSelect = 0 Then
                        Select Case gstrChanPara(i, 1)
                            Case "2.50"
                                gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 0
                            Case "5.00"
                                gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 1
                            Case "6.25"
                                gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 2
                            Case "7.50"
                                gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 3
                            Case "10.00"
                                gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 4
                            Case "12.50"
                                gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 5
                        End Select
                    Else
                        ' Layout 1 puts the step in bits 1-2 of byte 0: 6.25 gives 2, 10.00 gives
                        ' 4 and 12.50 gives 6. 2.50, 5.00 and any other text give 0.
                        Select Case gstrChanPara(i, 1)
                            Case "6.25"
                                gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 2
                            Case "10.00"
                                gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 4
                            Case "12.50"
                                gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 6
                        End Select
                    End If

                    ' Same counter call and 6.25 retry as in layout 0; typCounter(i) is read right
                    ' after.
                    Fstr10HZ = Val(gstrChanPara(i, 2)) * 1000000
                    If Not strReCalcCounter(i, Fstr10HZ) AndAlso gstrChanPara(i, 1) = "6.25" Then
                        Fstr10HZ = Val(gstrChanPara(i, 2)) * 1000000 + 50
                        gblnResult = strReCalcCounter(i, Fstr10HZ)
                    End If

                    If gstrRadioSelect = 0 Then
                        gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + CShort(typCounter(i).PROGRAMBLE And 7) * 32
                        gbytMemoryMap(ChanStartAdd + 1) = gbytMemoryMap(ChanStartAdd + 1) + CShort(typCounter(i).PROGRAMBLE And 2040) / 8
                    Else
                        ' Layouts 1 and 2 put the low 5 bits of PROGRAMBLE in bits 3-7 of byte 0
                        ' and its bits 5-10 in bits 0-5 of byte 1. For 1443: 1443 And 31 = 3,
                        ' times 8 = 24, and 1443 And 2016 = 1440, /32 = 45. Bits 6-7 of byte 1
                        ' stay free for the flags added below.
                        gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + CShort(typCounter(i).PROGRAMBLE And 31) * 8
                        gbytMemoryMap(ChanStartAdd + 1) = gbytMemoryMap(ChanStartAdd + 1) + CShort(typCounter(i).PROGRAMBLE And 2016) / 32
                    End If
                    ' SWALLOW's low 7 bits fill byte 2, leaving bit 7 free for the DCS flag added
                    ' below.
                    gbytMemoryMap(ChanStartAdd + 2) = gbytMemoryMap(ChanStartAdd + 2) + (typCounter(i).SWALLOW And 127)

                    ' Layout 2 power values go into the two per-pair tables, with base and
                    ' coefficient from gtypRM51BS indexed by byte 1016. Odd rows store 31 -
                    ' Fix((base - 10 * value) / coefficient) at 1816 + i \ 2. Even rows store the
                    ' Fix value itself at 2416 + i \ 2. Both are clamped to 0-31.
                    If gstrRadioSelect = 2 Then
                        If i <> Fix(i / 2) * 2 Then
                            dblRxFreq = Val(gstrChanPara(i, 2))
                            dblRxFreq *= 10
                            dblRxDelta = gtypRM51BS(Val(CStr(gbytMemoryMap(1016)))).MODEL_BAND_BASE - dblRxFreq
                            iLP = Fix(dblRxDelta / gtypRM51BS(Val(CStr(gbytMemoryMap(1016)))).MODEL_BAND_COEF)
                            iRxPower = 31 - iLP
                            If iRxPower < 0 Then
                                iRxPower = 0
                            ElseIf iRxPower > 31 Then
                                iRxPower = 31
                            End If
                            gbytMemoryMap(Fix(i / 2) + 1816) = iRxPower
                        Else
                            dblFreq = Val(gstrChanPara(i, 2))
                            dblFreq *= 10
                            dblDelta = gtypRM51BS(Val(CStr(gbytMemoryMap(1016)))).MODEL_BAND_BASE - dblFreq
                            iLP = Fix(dblDelta / gtypRM51BS(Val(CStr(gbytMemoryMap(1016)))).MODEL_BAND_COEF)
                            If iLP < 0 Then
                                iLP = 0
                            ElseIf iLP > 31 Then
                                iLP = 31
                            End If
                            gbytMemoryMap(Fix(i / 2) + 2416) = iLP
                        End If
                    ElseIf gstrRadioSelect = 0 And Not (i = Fix(i / 2) * 2) Then
                        dblRxFreq = Val(gstrChanPara(i, 2))
                        dblRxFreq *= 10
                        dblRxDelta = gtypRM59KS(Val(CStr(gbytMemoryMap(14)))).MODEL_BAND_BASE - dblRxFreq
                        iLP = Fix(dblRxDelta / gtypRM59KS(Val(CStr(gbytMemoryMap(14)))).MODEL_BAND_COEF)
                        iRxPower = 31 - iLP
                        If iRxPower < 0 Then
                            iRxPower = 0
                        ElseIf iRxPower > 31 Then
                            iRxPower = 31
                        End If
                        gbytMemoryMap(ChanStartAdd + 5) = iRxPower
                    End If

                    Select Case gstrRadioSelect
                        Case 0
                            Select Case gstrChanPara(i, 3)
                                Case "Nrw"
                                    gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 8
                                Case "4KHz"
                                    gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 16
                            End Select
                        Case 1
                            ' Layout 1 clears bit 7 of byte 1 and sets it for Nrw. 4KHz has no bit
                            ' in this layout.
                            gbytMemoryMap(ChanStartAdd + 1) = gbytMemoryMap(ChanStartAdd + 1) And 127
                            If gstrChanPara(i, 3) = "Nrw" Then
                                gbytMemoryMap(ChanStartAdd + 1) = gbytMemoryMap(ChanStartAdd + 1) + 128
                            End If
                        Case 2
                            If gstrChanParaTxRx(i) = "RX" Then
                                ' Layout 2 RX rows write a two-bit bandwidth field into the
                                ' current byte from 1952. Not Imp(a, m) equals a And Not m, so
                                ' with MaskforChanMode1 = 16 the mask 16 + 32 = 48 clears bits
                                ' 4-5; Nrw then adds 16 and 4KHz adds 32. The field position moves
                                ' on only after TX rows.
                                gbytMemoryMap(TX_RX_RXE_TXE_Add19) = Not VB6.Support.Imp(gbytMemoryMap(TX_RX_RXE_TXE_Add19), MaskforChanMode1 + MaskforChanMode1 * 2)
                                Select Case gstrChanPara(i, 3)
                                    Case "Nrw"
                                        gbytMemoryMap(TX_RX_RXE_TXE_Add19) = gbytMemoryMap(TX_RX_RXE_TXE_Add19) + 1 * MaskforChanMode1
                                    Case "4KHz"
                                        gbytMemoryMap(TX_RX_RXE_TXE_Add19) = gbytMemoryMap(TX_RX_RXE_TXE_Add19) + 2 * MaskforChanMode1
                                End Select
                            End If
                    End Select

                    If gstrRadioSelect = 2 And gstrChanParaTxRx(i) = "RX" Then
                        ' Layout 2 RX rows write the duplex mode into the same two-bit field
                        ' position in the bytes from 1920: Semi 1, Dupl 2, Rpt 3, each times
                        ' MaskforChanMode1.
                        gbytMemoryMap(RX_TXModeAdd03Ver4) = Not VB6.Support.Imp(gbytMemoryMap(RX_TXModeAdd03Ver4), MaskforChanMode1 + MaskforChanMode1 * 2)
                        Select Case gstrChanPara(i, 4)
                            Case "Semi"
                                gbytMemoryMap(RX_TXModeAdd03Ver4) = gbytMemoryMap(RX_TXModeAdd03Ver4) + 1 * MaskforChanMode1
                            Case "Dupl"
                                gbytMemoryMap(RX_TXModeAdd03Ver4) = gbytMemoryMap(RX_TXModeAdd03Ver4) + 2 * MaskforChanMode1
                            Case "Rpt"
                                gbytMemoryMap(RX_TXModeAdd03Ver4) = gbytMemoryMap(RX_TXModeAdd03Ver4) + 3 * MaskforChanMode1
                        End Select
                    End If

                    ' In layouts 1 and 2, bit 6 of byte 1 means column 5 "ON" on an RX row but
                    ' column 6 "Low" on a TX row.
                    If gstrChanParaTxRx(i) = "RX" And gstrChanPara(i, 5) = "ON" Then
                        If gstrRadioSelect = 0 Then
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 32
                        Else
                            gbytMemoryMap(ChanStartAdd + 1) = gbytMemoryMap(ChanStartAdd + 1) + 64
                        End If
                    End If
                    If gstrChanParaTxRx(i) = "TX" And gstrChanPara(i, 6) = "Low" Then
                        If gstrRadioSelect = 0 Then
                            gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 32
                        Else
                            gbytMemoryMap(ChanStartAdd + 1) = gbytMemoryMap(ChanStartAdd + 1) + 64
                        End If
                    End If

                    ' Column 7 is searched in mstrFixedCTC(1..55), and k itself is added to byte
                    ' 3. With no Exit For, a name listed twice adds both indices.
                    If gstrChanPara(i, 7) <> "" Then
                        For k = 1 To 55
                            If mstrFixedCTC(k) = gstrChanPara(i, 7) Then
                                gbytMemoryMap(ChanStartAdd + 3) = gbytMemoryMap(ChanStartAdd + 3) + k
                            End If
                        Next
                    End If

                    If gstrChanPara(i, 10) <> "" Then
                        If gstrRadioSelect = 0 Then
                            For k = 0 To 82
                                If mstrFixedDCS(k) = gstrChanPara(i, 10) Then
                                    gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 4
                                    gbytMemoryMap(ChanStartAdd + 3) = gbytMemoryMap(ChanStartAdd + 3) + k
                                    If gstrChanPara(i, 11) = "ON" Then
                                        gbytMemoryMap(ChanStartAdd + 3) = gbytMemoryMap(ChanStartAdd + 3) + 128
                                    End If
                                End If
                            Next
                        Else
                            ' In layouts 1 and 2, a match in mstrFixedDCS(0..104) sets bit 7 of
                            ' byte 2 and adds k to byte 3, plus 128 when column 11 is "ON". When
                            ' columns 7 and 10 both match, byte 3 holds the sum of the two values.
                            For k = 0 To 104
                                If mstrFixedDCS(k) = gstrChanPara(i, 10) Then
                                    gbytMemoryMap(ChanStartAdd + 2) = gbytMemoryMap(ChanStartAdd + 2) + 128
                                    gbytMemoryMap(ChanStartAdd + 3) = gbytMemoryMap(ChanStartAdd + 3) + k
                                    If gstrChanPara(i, 11) = "ON" Then
                                        gbytMemoryMap(ChanStartAdd + 3) = gbytMemoryMap(ChanStartAdd + 3) + 128
                                    End If
                                End If
                            Next
                        End If
                    End If

                    ' In layout 1, column 12 "ON" sets the current MaskforChanMode2 bit in the
                    ' bytes from 1856. That mask moves after every RX row, eight rows per byte.
                    If gstrRadioSelect = 1 And gstrChanPara(i, 12) = "ON" Then
                        gbytMemoryMap(TX_RX_RXE_TXE_Add16) = gbytMemoryMap(TX_RX_RXE_TXE_Add16) Or MaskforChanMode2
                    ElseIf gstrRadioSelect = 0 And gstrChanPara(i, 12) = "ON" Then
                        gbytMemoryMap(TX_RX_RXE_TXE_Add16) = gbytMemoryMap(TX_RX_RXE_TXE_Add16) Or MaskforChanMode2
                    End If

                    ' In layout 1, column 13 "ON" sets the current MaskforChanMode bit in the byte
                    ' from 982 for RX rows or from 996 for TX rows (1824 and 1838 from row 200
                    ' on). In layout 2 it sets bit 7 of byte 1 instead.
                    If gstrRadioSelect = 1 And gstrChanParaTxRx(i) = "RX" And gstrChanPara(i, 13) = "ON" Then
                        gbytMemoryMap(RX_TXModeAdd16) = gbytMemoryMap(RX_TXModeAdd16) Or MaskforChanMode
                    ElseIf gstrRadioSelect = 1 And gstrChanParaTxRx(i) = "TX" And gstrChanPara(i, 13) = "ON" Then
                        gbytMemoryMap(RX_TXModeAdd19) = gbytMemoryMap(RX_TXModeAdd19) Or MaskforChanMode
                    ElseIf gstrRadioSelect = 2 And gstrChanPara(i, 13) = "ON" Then
                        gbytMemoryMap(ChanStartAdd + 1) = gbytMemoryMap(ChanStartAdd + 1) Or 128
                    ElseIf gstrRadioSelect = 0 And gstrChanPara(i, 13) = "ON" Then
                        gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 64
                    End If

                    ' In layout 2, Flat rows set the current MaskforChanMode bit in the bytes from
                    ' 1984 for RX rows and from 2000 for TX rows.
                    If gstrRadioSelect = 2 And gstrChanParaTxRx(i) = "RX" And gstrChanPara(i, 9) = "Flat" Then
                        gbytMemoryMap(TX_RX_RXE_TXE_Add03Ver4) = gbytMemoryMap(TX_RX_RXE_TXE_Add03Ver4) Or MaskforChanMode
                    ElseIf gstrRadioSelect = 2 And gstrChanParaTxRx(i) = "TX" And gstrChanPara(i, 9) = "Flat" Then
                        gbytMemoryMap(RX_TXModeAdd45) = gbytMemoryMap(RX_TXModeAdd45) Or MaskforChanMode
                    ElseIf gstrRadioSelect = 0 And gstrChanPara(i, 9) = "Flat" Then
                        gbytMemoryMap(ChanStartAdd + 0) = gbytMemoryMap(ChanStartAdd + 0) + 2
                    End If
                End If

                ' This runs for empty rows too, which keeps each RX row's bit at a fixed place. In
                ' layout 1 the ninth RX row uses bit 0 of byte 1857.
                If gstrRadioSelect = 1 And gstrChanParaTxRx(i) = "RX" Then
                    MaskforChanMode2 = MaskforChanMode2 * 2
                    If MaskforChanMode2 > 128 Then
                        MaskforChanMode2 = 1
                        TX_RX_RXE_TXE_Add16 = TX_RX_RXE_TXE_Add16 + 1
                    End If
                ElseIf gstrRadioSelect = 0 And gstrChanParaTxRx(i) = "RX" And gstrChanPara(i, 12) = "ON" Then
                    gbytMemoryMap(ChanStartAdd + 4) = gbytMemoryMap(ChanStartAdd + 4) + 128
                End If

                ' In layouts 1 and 2, MaskforChanMode doubles after each TX row, giving one bit
                ' per RX/TX pair and eight pairs per byte. When it passes 128, all four addresses
                ' it indexes move to the next byte, and the newly reached bytes used by the
                ' current layout are zeroed.
                If gstrRadioSelect <> 0 Then
                    If gstrChanParaTxRx(i) = "TX" Then
                        MaskforChanMode = MaskforChanMode * 2
                        If MaskforChanMode > 128 Then
                            MaskforChanMode = 1
                            RX_TXModeAdd16 = RX_TXModeAdd16 + 1
                            RX_TXModeAdd19 = RX_TXModeAdd19 + 1
                            TX_RX_RXE_TXE_Add03Ver4 = TX_RX_RXE_TXE_Add03Ver4 + 1
                            RX_TXModeAdd45 = RX_TXModeAdd45 + 1
                            If gstrRadioSelect = 1 Then
                                gbytMemoryMap(RX_TXModeAdd16) = 0
                                gbytMemoryMap(RX_TXModeAdd19) = 0
                            ElseIf gstrRadioSelect = 2 Then
                                gbytMemoryMap(TX_RX_RXE_TXE_Add03Ver4) = 0
                                gbytMemoryMap(RX_TXModeAdd45) = 0
                            End If
                        End If
                    End If
                    ' MaskforChanMode1 moves two bits per TX row (1, 4, 16, 64), giving four
                    ' two-bit fields per byte. After 64 it becomes 256, so it resets to 1 and the
                    ' bytes from 1952 and 1920 advance. Only layout 1 zeroes the new bytes; layout
                    ' 2 clears each field just before writing it.
                    If gstrChanParaTxRx(i) = "TX" Then
                        MaskforChanMode1 = MaskforChanMode1 * 4
                        If MaskforChanMode1 > 128 Then
                            MaskforChanMode1 = 1
                            TX_RX_RXE_TXE_Add19 = TX_RX_RXE_TXE_Add19 + 1
                            RX_TXModeAdd03Ver4 = RX_TXModeAdd03Ver4 + 1
                            If gstrRadioSelect <> 2 Then
                                gbytMemoryMap(TX_RX_RXE_TXE_Add19) = 0
                                gbytMemoryMap(RX_TXModeAdd03Ver4) = 0
                            End If
                        End If
                    End If
                End If
            Next
        End If

        ' Succeed is set only here, so the function returns True whatever the lookups or counter
        ' calculations found. The second counter attempt's result is left only in gblnResult.
        Succeed = True

        Return Succeed
    End Function
End Class
