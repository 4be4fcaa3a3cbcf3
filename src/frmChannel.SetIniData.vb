' Decodes a radio's raw memory image in gbytMemoryMap into per-channel display strings in
' gstrChanPara and counter values in typCounter, using one of three layouts chosen by
' gstrRadioSelect. A single pass visits each channel index and works out where that channel's
' record starts. An empty record clears its row; any other record is unpacked bit field by bit
' field into text columns. Some settings sit in packed flag bytes outside the records, so running
' bit masks and addresses carry from one channel to the next and advance only as RX or TX channels
' go by. gstrChanParaTxRx must already mark each channel as RX or TX, because many columns are
' read, or left untouched, on that basis.
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
#Region "Declaration"

#End Region

#Region "Sub/Function-Ini Data Parse Function"
    ''' <summary>
    ''' Returns True on every path, so the result tells the caller nothing. A gstrRadioSelect value
    ''' other than 0, 1 or 2 matches no Case below, which leaves gIniEnd, gIniOffset and gIniStart
    ''' at zero, and only index 0 is visited.
    ''' </summary>
    Public Function subSetIniData() As Boolean
        Dim bytTemp As Byte
        Dim sHex As Short
        Dim gIniEnd, gIniStart, gIniOffset As Short
        Dim i As Short
        Dim intA, intB, intC As Short
        Dim iniSTEP25Addr As Short
        Dim iniDevBaseAddr As Short
        Dim intZ As Short
        Dim sHIni0, sHIni1, sHIni2, sHIni3 As Short
        Dim iniStepBaseAddr As Short
        Dim intIniDCSChanPtr As Integer
        Dim dblBandwidth As Double
        Dim dblSpacing As Double

        ' intA and intC are single-bit masks, and intB marks the low bit of a two-bit field. They
        ' all start at bit 0 and move through packed flag bytes as channels are processed.
        intA = 1
        intB = 1
        intC = 1
        ' These are starting byte addresses of packed flag tables outside the channel records.
        ' Each one is stepped forward when its mask wraps, so one byte serves several channels.
        iniSTEP25Addr = 982
        iniDevBaseAddr = 996
        intZ = 1856
        sHIni0 = 1952
        sHIni1 = 1920
        ' iniStepBaseAddr is never advanced, because the model-2 step byte is located from i \ 2
        ' instead.
        iniStepBaseAddr = 2048
        sHIni2 = 1984
        sHIni3 = 2000

        ' FR9000 Radio Code
        Select Case gstrRadioSelect
            Case CStr(0) ' 30 Only
                gIniEnd = 509
                gIniOffset = mGROUP_DATA
                gIniStart = 768
            Case CStr(1) ' 20-25
                ' When the bit with value 2 in byte 801 is set, the layout has 200 channels and
                ' the second bank starts at index 100. Otherwise it has 400 channels split at 200.
                If (gbytMemoryMap(801) And 2) = 2 Then
                    gIniEnd = 199
                    gIniOffset = 100
                Else
                    gIniEnd = 399
                    gIniOffset = 200
                End If
            Case CStr(2) ' Explorer 
                gIniEnd = 197
                gIniOffset = 200
        End Select

        ' Each index is one channel row. Both the record pointer and the shared flag masks are
        ' recomputed or advanced inside the loop, so the channels must be processed in ascending
        ' order.
        For i = 0 To gIniEnd
            ' FR9000 Radio Code
            If gstrRadioSelect = 0 Then
                ' Note even/odd address share 1 bit.
                If i Mod 2 = 0 Then
                    intIniDCSChanPtr = i * 24 + gIniStart
                Else
                    ' Model 0 packs two channels into each 24-byte block, with the odd channel 8
                    ' bytes after the even one. For example, i=2 gives 768+48=816 and i=3 gives
                    ' 768+48+8=824.
                    intIniDCSChanPtr = (i - 1) * 24 + gIniStart + 8
                End If
            ElseIf gstrRadioSelect = 1 Then
                ' FR5000 Radio Code
                '*********************************************************************
                'The Step25KHZ switch
                '*********************************************************************
                ' Program starts
                If i = 200 Then
                    ' At index 200 the flag masks restart at bit 0 and point at the second bank's
                    ' tables. intC and intZ are not reset and keep counting across the boundary.
                    intA = 1
                    iniSTEP25Addr = 1824
                    iniDevBaseAddr = 1838
                End If
                If i < gIniOffset Then ' It is AP400 only ch 0-199
                    ' Each record is 4 bytes. Indexes below gIniOffset start at 0 and the rest
                    ' start at 1024. For example, with an offset of 100, i=150 gives
                    ' 1024+50*4=1224.
                    intIniDCSChanPtr = i * 4
                Else ' It is shared 25KHZ ch TX 200
                    intIniDCSChanPtr = 1024 + (i - gIniOffset) * 4
                End If
            Else
                'Its form is the same as AP400 only ch 0-199
                If i < gIniOffset Then
                    ' For model 2, gIniEnd (197) is below gIniOffset (200), so this branch is
                    ' taken for every channel and the 1024-based branch is never reached.
                    intIniDCSChanPtr = i * 4
                    ' It is shared 25KHZ ch TX 200
                Else
                    intIniDCSChanPtr = 1024 + (i - gIniOffset) * 4
                End If
            End If
            ' In models 1 and 2, a first byte of &HFF marks an empty slot. Column 8 is neither
            ' cleared nor written anywhere in this method, so it keeps whatever it held.
            If gbytMemoryMap(intIniDCSChanPtr + 0) = &HFF And Not gstrRadioSelect = 0 Then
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

                ' Zeroing the counters keeps values from an earlier load out of empty slots, since
                ' typCounter outlives this call.
                typCounter(i).PROGRAMBLE = 0
                typCounter(i).SWALLOW = 0
            ElseIf (gstrRadioSelect = 0 And gbytMemoryMap(intIniDCSChanPtr + 0) = 0 And gbytMemoryMap(intIniDCSChanPtr + 1) = 0) Then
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
                '********************************************************************************
                ' Here we do a calculation of the counter, and save a copy of the ICOM variables
                ' that make the 'Main Counter'. DIRECT BIT ASSIGNMENTS!!
                '********************************************************************************
                If gstrRadioSelect = 2 Then
                    ' Bit 0 of the first byte chooses between two column-0 strings. Model 1 uses
                    ' "32"/"64" instead of "64"/"128".
                    If (gbytMemoryMap(intIniDCSChanPtr + 0) And 1) = 1 Then
                        gstrChanPara(i, 0) = "64"
                    Else
                        gstrChanPara(i, 0) = "128"
                    End If
                ElseIf gstrRadioSelect = 0 Then
                    If (gbytMemoryMap(intIniDCSChanPtr + 0) And 1) = 1 Then
                        gstrChanPara(i, 0) = "64"
                    Else
                        gstrChanPara(i, 0) = "128"
                    End If
                Else
                    If (gbytMemoryMap(intIniDCSChanPtr + 0) And 1) = 1 Then ' Other info in the 3rd byte
                        gstrChanPara(i, 0) = "32"
                    Else
                        gstrChanPara(i, 0) = "64"
                    End If
                End If
                '*******************************************************
                'The Step25KHZ switch
                '********************************************************
                If gstrRadioSelect = 2 Then
                    gstrChanPara(i, 1) = ""
                    ' Two consecutive channels share one step byte. For example, i=5 reads
                    ' 2048+2=2050. RX takes the low nibble and TX takes the high nibble shifted
                    ' down by 4.
                    sHex = CShort(iniStepBaseAddr + i \ 2)
                    ' If a channel is marked neither RX nor TX, bytTemp keeps whatever value the
                    ' previous decode left in it. Codes above 4 leave column 1 blank.
                    If gstrChanParaTxRx(i) = "RX" Then
                        bytTemp = gbytMemoryMap(sHex) And &HF
                    ElseIf gstrChanParaTxRx(i) = "TX" Then
                        bytTemp = gbytMemoryMap(sHex) And &HF0
                        bytTemp = bytTemp \ 16
                    End If
                    Select Case bytTemp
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
                    ' The model-0 step code is in the low three bits of byte 4. Codes 6 and 7
                    ' match no Case and keep the "12.50" default.
                    bytTemp = gbytMemoryMap(intIniDCSChanPtr + 4) And &H7
                    Select Case bytTemp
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
                    ' Masking with 6 can only give 0, 2, 4 or 6, so every outcome is covered and
                    ' column 1 is always set.
                    Select Case gbytMemoryMap(intIniDCSChanPtr + 0) And 6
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
                    ' PROGRAMBLE is the low 3 bits of the reversed byte 0 times 256, plus the
                    ' whole reversed byte 1. For example, if bytBitReverse returns 5 and 200, the
                    ' result is 5*256+200=1480.
                    bytTemp = bytBitReverse(gbytMemoryMap(intIniDCSChanPtr + 0))
                    typCounter(i).PROGRAMBLE = typCounter(i).PROGRAMBLE + ((bytTemp And 7) * 256)
                    bytTemp = bytBitReverse(gbytMemoryMap(intIniDCSChanPtr + 1))
                    typCounter(i).PROGRAMBLE = typCounter(i).PROGRAMBLE + (bytTemp And 255)
                Else
                    typCounter(i).PROGRAMBLE = 0
                    bytTemp = bytBitReverse(gbytMemoryMap(intIniDCSChanPtr + 0))
                    ' Here PROGRAMBLE is the low 5 bits of the reversed byte 0 times 64, plus the
                    ' top 6 bits of the reversed byte 1. For example, 3 and 100 give 192+25=217.
                    ' Masking with 252 clears the low two bits, so the / division is exact.
                    typCounter(i).PROGRAMBLE = typCounter(i).PROGRAMBLE + ((bytTemp And 31) * 64)
                    bytTemp = bytBitReverse(gbytMemoryMap(intIniDCSChanPtr + 1))
                    typCounter(i).PROGRAMBLE = typCounter(i).PROGRAMBLE + (bytTemp And 252) / 4
                End If
                typCounter(i).SWALLOW = 0
                bytTemp = bytBitReverse(gbytMemoryMap(intIniDCSChanPtr + 2))
                ' SWALLOW is the top 7 bits of the reversed byte 2 shifted down by one, giving a
                ' value from 0 to 127.
                typCounter(i).SWALLOW = typCounter(i).SWALLOW + (bytTemp And &HFE) / 2
                ' The frequency text is produced only after both counters for channel i are set.
                ' RX passes 1 and TX passes 0, and any other marking leaves column 2 unchanged.
                If gstrChanParaTxRx(i) = "RX" Then
                    gstrChanPara(i, 2) = strCalcFrequency(i, 1)
                ElseIf gstrChanParaTxRx(i) = "TX" Then
                    gstrChanPara(i, 2) = strCalcFrequency(i, 0)
                End If
                '****************************************************
                'The Bandwidth (Default)
                '***************************************************
                Select Case gstrRadioSelect
                    Case CStr(0) '30 Only
                        ' Bits 3 and 4 of byte 4 hold the model-0 bandwidth code. Code 3 gives a
                        ' blank column.
                        bytTemp = gbytMemoryMap(intIniDCSChanPtr + 4) And &H18
                        bytTemp = bytTemp \ 8
                        Select Case bytTemp
                            Case 0
                                gstrChanPara(i, 3) = "Wide"
                            Case 1
                                gstrChanPara(i, 3) = "Nrw"
                            Case 2
                                gstrChanPara(i, 3) = "4KHz"
                            Case Else
                                gstrChanPara(i, 3) = "" ' Case 3 explore have no information
                        End Select
                    Case CStr(1) '20-25
                        ' Model 1 keeps bandwidth in bit 7 of byte 1.
                        If (gbytMemoryMap(intIniDCSChanPtr + 1) And &H80) = &H80 Then
                            ' Note Use different bit 7 logic here for bandwidth.
                            gstrChanPara(i, 3) = "Nrw"
                        Else
                            gstrChanPara(i, 3) = "Wide"
                        End If
                    Case CStr(2) ' Explorer
                        If gstrChanParaTxRx(i) = "RX" Then ' Both RX/TX belong to the same bank binary
                            ' 3 * intB is evaluated before And, selecting the two-bit field at the
                            ' current position in the sHIni0 byte. For example, with intB=16 and a
                            ' byte of &H20, the masked value is 32, and 32/16=2 gives "4KHz". TX
                            ' channels get a blank column.
                            dblBandwidth = (gbytMemoryMap(sHIni0) And 3 * intB) / intB
                            If dblBandwidth = 0 Then
                                gstrChanPara(i, 3) = "Wide"
                            ElseIf dblBandwidth = 1 Then
                                gstrChanPara(i, 3) = "Nrw"
                            ElseIf dblBandwidth = 2 Then
                                gstrChanPara(i, 3) = "4KHz"
                            Else
                                gstrChanPara(i, 3) = ""
                            End If
                        Else
                            gstrChanPara(i, 3) = ""
                        End If
                End Select
                '************************************************
                'Reading Channel spacing (Channel Spacing)
                '************************************************
                If gstrRadioSelect = 2 And gstrChanParaTxRx(i) = "RX" Then
                    ' Spacing uses the same two-bit position as bandwidth, but reads it from the
                    ' byte at sHIni1. Only model-2 RX channels get a value.
                    dblSpacing = (gbytMemoryMap(sHIni1) And 3 * intB) / intB
                    If dblSpacing = 0 Then
                        gstrChanPara(i, 4) = "Simp"
                    ElseIf dblSpacing = 1 Then
                        gstrChanPara(i, 4) = "Semi"
                    ElseIf dblSpacing = 2 Then
                        gstrChanPara(i, 4) = "Dupl"
                    ElseIf dblSpacing = 3 Then
                        gstrChanPara(i, 4) = "Rpt"
                    Else
                        gstrChanPara(i, 4) = ""
                    End If
                Else
                    gstrChanPara(i, 4) = "" 'Explore, FR9000, FR5000 didn't have this item in Channel menu, otherwise the value should be ""
                End If
                '*************************************************************************
                'Reading if Talk Back is included with this channel
                '*************************************************************************
                If gstrChanParaTxRx(i) = "RX" Then
                    If gstrRadioSelect = 0 Then
                        ' Model 0 keeps talk back in bit 5 of byte 4. The other models use bit 6
                        ' of byte 1.
                        bytTemp = gbytMemoryMap(intIniDCSChanPtr + 4) And &H20
                        bytTemp = bytTemp \ 32
                        If bytTemp = 0 Then
                            gstrChanPara(i, 5) = "OFF"
                        Else
                            gstrChanPara(i, 5) = "ON"
                        End If
                    Else
                        If (gbytMemoryMap(intIniDCSChanPtr + 1) And &H40) = &H40 Then 'The 1,  4bit
                            gstrChanPara(i, 5) = "ON" ' Note Use different bit 6 logic here for Talk Back.
                        Else
                            gstrChanPara(i, 5) = "OFF"
                        End If
                    End If
                End If

                If gstrChanParaTxRx(i) = "TX" Then
                    If gstrRadioSelect = 0 Then
                        '*************************************************************************
                        'reading the transmitter power for forward channel
                        '*************************************************************************
                        'This solution is not  very good in actuall program

                        bytTemp = gbytMemoryMap(intIniDCSChanPtr + 4) And &H20
                        ' This is the same bit that holds talk back for RX channels. For a TX
                        ' channel it is read as power, and a set bit means "Low". RX channels
                        ' leave column 6 untouched.
                        bytTemp = bytTemp \ 32

                        If bytTemp = 0 Then
                            gstrChanPara(i, 6) = "High"
                        Else
                            gstrChanPara(i, 6) = "Low"
                        End If
                    Else
                        If (gbytMemoryMap(intIniDCSChanPtr + 1) And &H40) = &H40 Then 'The 1,  4bit
                            gstrChanPara(i, 6) = "Low" ' Note Use different bit 6 logic here for power level.
                        Else
                            gstrChanPara(i, 6) = "High"
                        End If
                    End If
                End If

                If gstrRadioSelect = 0 Then ' Note use different bit 2 logic here for CT_CDCS.
                    ' The division reduces the chosen bit to 0 or 1. A result of 0 selects CTCSS
                    ' and a result of 1 selects DCS.
                    bytTemp = (gbytMemoryMap(intIniDCSChanPtr + 0) And &H4) / 4
                Else
                    bytTemp = (gbytMemoryMap(intIniDCSChanPtr + 2) And &H80) / 128
                End If
                Select Case bytTemp
                    Case 0 '10CTCSS
                        gstrChanPara(i, 10) = ""
                        ' The low 7 bits of byte 3 index the tone table, from 0 to 127. Clearing
                        ' the other column means only one tone type is shown per channel.
                        gstrChanPara(i, 7) = mstrFixedCTC(gbytMemoryMap(intIniDCSChanPtr + 3) And &H7F)
                    Case 1 '11DCS
                        gstrChanPara(i, 7) = ""
                        gstrChanPara(i, 10) = mstrFixedDCS(gbytMemoryMap(intIniDCSChanPtr + 3) And &H7F)
                End Select

                ' Bit 7 of byte 3 is independent of the tone code stored in the low seven bits of
                ' that byte.
                If (gbytMemoryMap(intIniDCSChanPtr + 3) And &H80) = &H80 Then
                    gstrChanPara(i, 11) = "ON"
                Else
                    gstrChanPara(i, 11) = ""
                End If

                'Reading the DCS Invert and Transmit Inhibit
                If gstrChanParaTxRx(i) = "RX" Then
                    ' Model 1 stores one bit per RX channel in bytes from 1856 onward, and intC
                    ' selects the bit. TX channels leave column 12 unchanged.
                    If gstrRadioSelect = 1 And (gbytMemoryMap(intZ) And intC) = intC Then
                        gstrChanPara(i, 12) = "ON" ' Note addresses shared differently.
                    ElseIf gstrRadioSelect = 0 Then
                        bytTemp = (gbytMemoryMap(intIniDCSChanPtr + 4) And &H80) / 128
                        If bytTemp = 0 Then
                            gstrChanPara(i, 12) = ""
                        Else
                            gstrChanPara(i, 12) = "ON"
                        End If
                    Else
                        gstrChanPara(i, 12) = ""
                    End If
                End If

                ' Model 1 RX reads the intA bit from the table at iniSTEP25Addr, and TX reads the
                ' same bit position from the table at iniDevBaseAddr. Because intA advances only
                ' after TX channels, an RX channel and the TX channel after it share a bit
                ' position.
                If gstrRadioSelect = 1 And gstrChanParaTxRx(i) = "RX" And (gbytMemoryMap(iniSTEP25Addr) And intA) = intA Then
                    gstrChanPara(i, 13) = "ON" ' Note 2 addresses both use bit 1.
                ElseIf gstrRadioSelect = 1 And gstrChanParaTxRx(i) = "TX" And (gbytMemoryMap(iniDevBaseAddr) And intA) = intA Then
                    gstrChanPara(i, 13) = "ON"
                ElseIf gstrRadioSelect = 2 And (gbytMemoryMap(intIniDCSChanPtr + 1) And &H80) = &H80 Then
                    gstrChanPara(i, 13) = "ON" ' Same logic as Astro.
                ElseIf gstrRadioSelect = 0 And (gbytMemoryMap(intIniDCSChanPtr + 4) And &H40) = &H40 Then
                    gstrChanPara(i, 13) = "ON"
                Else 'either CDCSS none is OK
                    gstrChanPara(i, 13) = "" ' Set Ctsubtone off as default.
                End If

                '*************************************************
                'The Channel Voice Privacy (programming)!!
                '*************************************************
                Select Case gstrRadioSelect
                    Case CStr(0) ' 30 Only
                        ' Only bit 1 of byte 0 is kept, so the value is 0 or 1 and Case Else
                        ' cannot be reached.
                        bytTemp = gbytMemoryMap(intIniDCSChanPtr + 0) And &H2
                        bytTemp = bytTemp \ 2
                        Select Case bytTemp
                            Case 0
                                gstrChanPara(i, 9) = "Norm"
                            Case 1
                                gstrChanPara(i, 9) = "Flat"
                            Case Else
                                gstrChanPara(i, 9) = "" ' Case 3 I don't know which one is suited this leave it there
                        End Select
                    ' Model 1 writes nothing here, so column 9 keeps its previous contents.
                    Case CStr(1) ' 20-25   Considered the difference with Astro and Explorer
                    Case CStr(2) ' Explorer
                        If gstrChanParaTxRx(i) = "RX" Then
                            ' RX reads the intA bit of the sHIni2 byte, and TX reads the same
                            ' position in the sHIni3 byte.
                            Select Case (gbytMemoryMap(sHIni2) And intA) \ intA
                                Case 0
                                    gstrChanPara(i, 9) = "Norm"
                                Case 1
                                    gstrChanPara(i, 9) = "Flat"
                                Case Else
                                    gstrChanPara(i, 9) = "" ' Case 3 I don't know which one is suited this leave it there just for future
                            End Select
                        ElseIf gstrChanParaTxRx(i) = "TX" Then ' Translate like Rx
                            Select Case (gbytMemoryMap(sHIni3) And intA) \ intA
                                Case 0
                                    gstrChanPara(i, 9) = "Norm"
                                Case 1
                                    gstrChanPara(i, 9) = "Flat"
                                Case Else
                                    gstrChanPara(i, 9) = "" ' Case 3 I don't know which one is suited this leave it there just for future
                            End Select
                        Else
                            gstrChanPara(i, 9) = ""
                        End If
                End Select
            End If
            '***************************************************************
            ' Slip the Memory map address pointer to next step 25kHz AP400
            '***************************************************************
            If gstrRadioSelect = 1 And gstrChanParaTxRx(i) = "RX" Then
                ' This runs for empty slots too, so each RX channel consumes a bit whether or not
                ' it is used. After 8 RX channels, 128 doubles to 256, which resets the mask and
                ' moves to the next byte.
                intC = intC * 2
                If intC > 128 Then
                    intC = 1
                    intZ = intZ + 1 ' Don over 8 bit
                End If
            End If
            If gstrRadioSelect <> 0 Then ' The other 2 3 model address is shared with Tx or Rx
                If gstrChanParaTxRx(i) = "TX" Then
                    ' intA moves only after a TX channel. After eight TX channels the mask wraps
                    ' and all four tables that use it move on one byte together.
                    intA = intA * 2
                    If intA > 128 Then
                        intA = 1
                        iniSTEP25Addr = iniSTEP25Addr + 1
                        iniDevBaseAddr = iniDevBaseAddr + 1
                        sHIni2 = sHIni2 + 1
                        sHIni3 = sHIni3 + 1
                    End If
                End If
                If gstrChanParaTxRx(i) = "TX" Then
                    ' intB steps through 1, 4, 16 and 64, so it wraps after four TX channels and
                    ' moves sHIni0 and sHIni1 to their next bytes.
                    intB = intB * 4 ' Rx/Tx use diffirent bit
                    If intB > 128 Then
                        intB = 1
                        sHIni0 = sHIni0 + 1
                        sHIni1 = sHIni1 + 1
                    End If
                End If
            End If

        Next i

        Return True
    End Function
#End Region
End Class
