' Prints a radio configuration report, either to a printer page or to an open text file. The
' report has header lines, then channel, miscellaneous, encode/decode, scan or P25, and CWID
' sections for each group, then an optional channel-steering section. For printer output,
' blnPrintAllData is called once per PrintPage event and resumes where the previous call stopped.
' mintPos records the stage reached, and each stage runs only while mintPos is below that stage's
' threshold. When a stage fills the page (intSelectText is 0 and e.HasMorePages is set), the
' method stores a value that makes the next call re-enter that stage, and returns. The section
' position counters and mintGrCnt carry progress within a section and across groups between calls.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Partial Public Class clsPrint71BS
	Inherits System.Object

    Private Const mGROUP_DATA As Integer = 384 '1グループデータ数

    Private Const intSpaceText As Integer = 40
    Private Const intSpacePrinter As Integer = 70

    '出力データカウンタ
    Private mbytEncodePos As Byte
    ''' <summary>
    ''' These are resume positions within each section's item list. blnPrintAllData zeroes a
    ''' section's counter only after the ruled line before that section has been output, so a
    ''' section interrupted by a page break keeps its progress.
    ''' </summary>
    Private mbytDecodePos As Byte
    Private mbytChannelPos As Byte
    Private mbytChannelPosSub As Byte
    Private mbytMiscelPos As Byte
    Private mbytEncDecPos As Byte
    Private mbytScanPos As Byte
    Private mbytP25Pos As Byte
    Private mbytCWIDPos As Byte
    Private mbytChannelSteeringPos As Byte

    '印字関連
    Private mintPageNum As Short
    Private mintLeftMargin As Short
    Private mintLineBack As Short
    Private mintCurrentX As Integer
    Private mintCurrentY As Integer
    ''' <summary>
    ''' mintGrCnt holds the group being printed and persists between calls, so a resumed call
    ''' restarts the group loop at that group rather than at the first selected one.
    ''' </summary>
    Private mintGrCnt As Integer
    ''' <summary>
    ''' This is the zero-based range of groups to print: 0 to 9 for all groups, or a single group
    ''' when one is selected.
    ''' </summary>
    Private mintGrCntSt As Integer
    Private mintGrCntEd As Integer
    Private mintCnt As Integer
    Private mintCntSt As Integer
    Private mintCntEd As Integer
    Private mintChanNameCnt As Integer
    ''' <summary>
    ''' mintPos is the stage to resume from. For example, a value of 7 skips the header lines and
    ''' the earlier parts of the group, and re-enters PrintChannel without resetting its counters.
    ''' </summary>
    Private mintPos As Integer
    Private mintPosSub As Integer
    Private mintPosSub_2 As Integer
    Private mintMiscelCnt As Integer
    Private mintSpace As Integer
    Private mlngFonH As Integer
    Private mlngPrnH As Integer
    Private mlngPrnW As Integer
    Private mlngMaxLine As Integer
    Private mblnLineBackFlg As Boolean
    ''' <summary>
    ''' Once set, mblnNoInit makes later calls skip PrintInit.
    ''' </summary>
    Private mblnNoInit As Boolean
    Private mblnEncodeFlg As Boolean
    Private mblnDecodeFlg As Boolean
    ''' <summary>
    ''' mstrTextOutBuff holds text pending for file output; it is written with PrintLine just before
    ''' the file is closed.
    ''' </summary>
    Private mstrTextOutBuff As String

    ''' <summary>
    ''' Returns True only after every section has been output and the run state has been reset. It
    ''' returns False (the default value) when it stops at a page break, when PrintInit or
    ''' PrintHeader fails, or after a runtime error, so printer callers must check e.HasMorePages to
    ''' tell a page break from a failure. An intSelectText of 0 means printer output; a positive
    ''' value is used as a VB file number. An intGroupSelect of 0 selects all ten groups, and n
    ''' selects group n.
    ''' </summary>
    Public Function blnPrintAllData(ByVal strFileName As String, ByVal intSelectText As Short, ByVal intGroupSelect As Byte, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean

        Dim strBuff As String
        Dim strTitleName As String

        ' Any runtime error jumps to the handler at the end, which shows a message and returns
        ' False.
        On Error GoTo Err_subPrintAll

        Dim frmMisc As frmMiscellaneous
        Dim frmDecodeSet As frmDecodeSet
        Dim frmEncodeSet As frmEncodeSet
        Dim frmScanSet As frmScanSet
        Dim frmP25Set As frmP25Set
        Dim frmCWID As frmCWID
        Dim frmChan As frmChannel
        Dim frmChannelSteering As frmChannelSteering

        Dim intGroup As Short
        Dim intRxFreqBand As Short

        Dim ver As Version = System.Reflection.Assembly.GetExecutingAssembly.GetName().Version

        '--- Memory Data Initialize ---------------------------------------------------
        frmMisc = New frmMiscellaneous
        ' Each settings form is created, loads its settings through subSetIniData, and is closed
        ' at once; DoEvents lets queued window messages run between the steps. Each call
        ' overwrites gblnResult, so only the last result remains.
        gblnResult = frmMisc.subSetIniData()
        frmMisc.Close()
        System.Windows.Forms.Application.DoEvents()

        ' frmChannel is created and closed without a subSetIniData call.
        frmChan = New frmChannel
        frmChan.Close()

        frmDecodeSet = New frmDecodeSet
        gblnResult = frmDecodeSet.subSetIniData()
        frmDecodeSet.Close()
        System.Windows.Forms.Application.DoEvents()

        frmEncodeSet = New frmEncodeSet
        gblnResult = frmEncodeSet.subSetIniData()
        frmEncodeSet.Close()
        System.Windows.Forms.Application.DoEvents()

        frmScanSet = New frmScanSet
        gblnResult = frmScanSet.subSetIniData()
        frmScanSet.Close()
        System.Windows.Forms.Application.DoEvents()

        frmP25Set = New frmP25Set
        gblnResult = frmP25Set.subSetIniData()
        frmP25Set.Close()
        System.Windows.Forms.Application.DoEvents()

        frmCWID = New frmCWID
        gblnResult = frmCWID.subSetIniData()
        frmCWID.Close()
        System.Windows.Forms.Application.DoEvents()

        frmChannelSteering = New frmChannelSteering
        gblnResult = frmChannelSteering.subSetIniData()
        frmChannelSteering.Close()
        System.Windows.Forms.Application.DoEvents()

        '--- End Memory Data Initialize -----------------------------------------------

        'フラグはずっと終わるまで保持
        '----------------------------------------
        If Not mblnNoInit Then
            ' PrintInit runs on the first call of a run only; if it returns False, this call ends
            ' with False.
            If PrintInit(strFileName, intSelectText, e) = False Then
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()
        End If

        ' PrintHeader runs on every call, including resumed page calls.
        If (PrintHeader(intSelectText, e)) = False Then
            Exit Function
        End If
        System.Windows.Forms.Application.DoEvents()

        '----------------------------------------
        '対象機種、ファームバージョン、
        'シリアルナンバー、ユーザーメッセージ等を出力
        '----------------------------------------
        If mintPos < 2 Then
            ' strTitleName starts as Nothing, which VB concatenation treats as empty text, so
            ' without a title name the line begins with "Date".
            If gstrPrintTitleName <> "" Then
                strTitleName = "<<< " & gstrPrintTitleName & " >>>    "
            End If

            strTitleName = strTitleName & "Date " & Today() & "    Time " & TimeOfDay()
            PrintString(strTitleName, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages Then
                mintPos = 1
                Exit Function
            End If
            mintPosSub = 0
        End If

        If mintPos < 3 Then
            ' Byte 97 selects the frequency band text. For example, 6 gives "146 - 174", which
            ' prints as "Frequency Band = 146 - 174 MHz".
            intRxFreqBand = gbytMemoryMap(97)
            Select Case intRxFreqBand
                Case 0
                    strTitleName = "30 - 40"
                Case 1
                    strTitleName = "35 - 45"
                Case 2
                    strTitleName = "40 - 50"
                Case 3
                    strTitleName = "66 - 88"
                Case 5
                    strTitleName = "136 - 156"
                Case 6
                    strTitleName = "146 - 174"
                Case 7
                    strTitleName = "176 - 204"
                Case 8
                    strTitleName = "200 - 230"
                Case 9
                    strTitleName = "225 - 255"
                Case 10
                    strTitleName = "250 - 280"
                Case 11
                    strTitleName = "300 - 335"
                Case 12
                    strTitleName = "335 - 370"
                Case 13
                    strTitleName = "365 - 400"
                Case 14
                    strTitleName = "400 - 435"
                Case 15
                    strTitleName = "420 - 455"
                Case 16
                    strTitleName = "440 - 475"
                Case 17
                    strTitleName = "465 - 500"
                Case 18
                    strTitleName = "485 - 520"
                Case 19
                    strTitleName = "RX:762-776 MHz, TX:792-825 MHz"
                Case 20
                    strTitleName = "RX:792-825 MHz, TX:762-776 MHz"
                Case 21
                    strTitleName = "RX:851-870 MHz, TX:792-825 MHz"
                Case 22
                    strTitleName = "RX:792-825 MHz, TX:851-870 MHz"
            End Select

            ' The firmware text is built from ten bytes turned into characters, but only when the
            ' first two bytes are nonzero; otherwise strBuff stays Nothing and the version prints
            ' empty.
            If gbytFirmware(0) <> 0 And gbytFirmware(1) <> 0 Then
                strBuff = Chr(CInt(gbytFirmware(0))) & Chr(CInt(gbytFirmware(1))) & Chr(CInt(gbytFirmware(2))) & Chr(CInt(gbytFirmware(3))) & Chr(CInt(gbytFirmware(4))) & _
                          Chr(CInt(gbytFirmware(5))) & Chr(CInt(gbytFirmware(6))) & Chr(CInt(gbytFirmware(7))) & Chr(CInt(gbytFirmware(8))) & Chr(CInt(gbytFirmware(9)))
            End If
            ' The software version is the executing assembly's Major.Minor.Build.
            strTitleName = VB6.LoadResString(190) & "    Frequency Band = " & strTitleName & " MHz" & "    Software Version = " & ver.Major & "." & ver.Minor & "." & ver.Build & "    Firmware Version = " & strBuff
            PrintString(strTitleName, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages Then
                mintPos = 2
                Exit Function
            End If
        End If

        '----------------------------------------
        '共通スイッチ、モード設定等を出力
        '----------------------------------------
        If mintPos < 4 Then
            strTitleName = "Serial No = "
            ' The serial number is read from up to 8 bytes (120–127) as characters and stops at
            ' the first 255, which ends the field.
            For intGroup = 120 To 127
                If gbytMemoryMap(intGroup) = 255 Then Exit For
                strTitleName = strTitleName & Chr(CInt(gbytMemoryMap(intGroup)))
            Next
            strTitleName = strTitleName & "    Starting Message = "
            ' The starting message uses up to 16 bytes (128–143) with the same 255 terminator.
            For intGroup = 128 To 143
                If gbytMemoryMap(intGroup) = 255 Then Exit For
                strTitleName = strTitleName & Chr(CInt(gbytMemoryMap(intGroup)))
            Next

            strTitleName = strTitleName & "    DSP = "
            If gbytMemoryMap(101) = 0 Then
                strTitleName = strTitleName & "Not Used"

            Else
                strTitleName = strTitleName & "Used"
            End If

            ' Password bytes 154–157 are appended as decimal numbers, not characters, with nothing
            ' between them; for example, 1, 2, 3, 255 gives "123". A 255 in byte 154 leaves the
            ' value empty.
            If gbytMemoryMap(154) = 255 Then
                strTitleName = strTitleName & "    Kill Password = "
            Else
                strTitleName = strTitleName & "    Kill Password = "
                For intGroup = 154 To 157
                    If gbytMemoryMap(intGroup) = 255 Then Exit For
                    strTitleName = strTitleName & gbytMemoryMap(intGroup)
                Next
            End If

            ' A nonzero byte 158 is appended as a number after a slash.
            If gbytMemoryMap(158) <> 0 Then
                strTitleName = strTitleName & " / "
                strTitleName = strTitleName & gbytMemoryMap(158)
            End If

            If gbytMemoryMap(99) = 0 Then
                strTitleName = strTitleName & "    TX Reference = External 10 MHz"
            Else
                strTitleName = strTitleName & "    TX Reference = Internal 12 MHz"
            End If

            ' Byte 98 picks the IF text; 0 and any value above 6 print 48.50 MHz, the same as 3.
            Select Case gbytMemoryMap(98)
                Case 1
                    strTitleName = strTitleName & "    IF = 21.60 MHz"
                Case 2
                    strTitleName = strTitleName & "    IF = -21.60 MHz"
                Case 3
                    strTitleName = strTitleName & "    IF = 48.50 MHz"
                Case 4
                    strTitleName = strTitleName & "    IF = -48.50 MHz"
                Case 5
                    strTitleName = strTitleName & "    IF = 73.35 MHz"
                Case 6
                    strTitleName = strTitleName & "    IF = -73.35 MHz"
                Case Else
                    strTitleName = strTitleName & "    IF = 48.50 MHz"
            End Select

            PrintString(strTitleName, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages Then
                mintPos = 3
                Exit Function
            End If

            '出力開始グループの設定
            If intGroupSelect = 0 Then
                mintGrCntSt = 0
                mintGrCntEd = 9
            Else
                mintGrCntSt = intGroupSelect - 1
                mintGrCntEd = intGroupSelect - 1
            End If

            mintPosSub = 0
        End If

        ' On a resumed call, the loop starts from the interrupted group; for example, with all
        ' groups selected and mintGrCnt = 4, it runs groups 4 to 9.
        If mintGrCntSt < mintGrCnt Then
            mintGrCntSt = mintGrCnt
        End If

        ' Each group passes through stages 4 to 16 in a fixed order: ruled line, group title,
        ' ruled line, channels, then the remaining sections, each followed by its own page-break
        ' check.
        For intGroup = CShort(mintGrCntSt) To CShort(mintGrCntEd)
            mintGrCnt = intGroup

            If mintPos < 5 Then
                PrintRuledLine(intSelectText, 1, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 4
                    Exit Function
                End If
            End If

            If mintPos < 6 Then
                strTitleName = "<< Group " & intGroup + 1 & " >>"
                PrintString(strTitleName, mintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 5
                    Exit Function
                End If
            End If

            If mintPos < 7 Then
                PrintRuledLine(intSelectText, 1, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 6
                    Exit Function
                End If

                ' The channel counters are cleared here, behind the ruled line's stage, so a
                ' PrintChannel call re-entered at mintPos 7 continues from its saved position.
                mbytChannelPos = 0
                mbytChannelPosSub = 0

            End If
            If mintPos < 8 Then
                PrintChannel(intSelectText, intGroup, e)
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 7
                    Exit Function
                End If
                ' The channel counters are cleared again once the channel list is complete.
                mbytChannelPos = 0
                mbytChannelPosSub = 0

            End If

            If mintPos < 9 Then
                PrintRuledLine(intSelectText, 0, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 8
                    Exit Function
                End If

                mbytMiscelPos = 0

            End If
            If mintPos < 10 Then
                PrintMiscel(intSelectText, intGroup, e)
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 9
                    Exit Function
                End If

            End If

            If mintPos < 11 Then
                PrintRuledLine(intSelectText, 0, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 10
                    Exit Function
                End If

                ' The encode/decode and P25 counters are reset together because only one of those
                ' sections runs for a group.
                mbytEncDecPos = 0
                mbytP25Pos = 0
            End If

            ' When gintDSPUse is 0, the encode/decode and scan sections are printed; any other
            ' value prints the P25 section in their place.
            If gintDSPUse = 0 Then
                If mintPos < 12 Then
                    PrintEncodeDecode(intSelectText, intGroup, e)
                    If intSelectText = 0 AndAlso e.HasMorePages Then
                        mintPos = 11
                        Exit Function
                    End If
                End If

                If mintPos < 13 Then
                    PrintRuledLine(intSelectText, 0, e)
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 AndAlso e.HasMorePages Then
                        mintPos = 12
                        Exit Function
                    End If
                    mintPosSub = 0
                    ' Each group's scan section starts from its first item.
                    mbytScanPos = 0

                End If

                If mintPos < 14 Then
                    PrintScanSet(intSelectText, intGroup, e)
                    If intSelectText = 0 AndAlso e.HasMorePages Then
                        mintPos = 13
                        Exit Function
                    End If

                End If
            Else

                If mintPos < 15 Then
                    PrintP25Set(intSelectText, intGroup, e)
                    If intSelectText = 0 AndAlso e.HasMorePages Then
                        mintPos = 14
                        Exit Function
                    End If

                End If
            End If

            If mintPos < 16 Then
                PrintRuledLine(intSelectText, 0, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 15
                    Exit Function
                End If
                mintPosSub = 0
                ' Each group's CWID section starts from its first item.
                mbytCWIDPos = 0
            End If
            If mintPos < 17 Then

                PrintCWID(intSelectText, intGroup, e)
                If intSelectText = 0 AndAlso e.HasMorePages Then
                    mintPos = 16
                    Exit Function
                End If
                ' Once CWID is done, mintPos drops back to 3, so every stage of the next group
                ' passes its check.
                mintPos = 3
            End If

            ' Between groups on printer output, NewPage is called and mblnNoInit is set; text
            ' output runs straight on to the next group.
            If mintGrCnt < mintGrCntEd And intSelectText = 0 Then
                NewPage(e)
                mblnNoInit = True
            End If
        Next

        ' Channel steering is printed once after all groups, and only in Master or Slave mode. At
        ' this point intGroup holds the loop's exit value, one past the last group.
        If mintPos < 18 AndAlso (gChannelSteeringRM71BS.Mode = "Master" Or gChannelSteeringRM71BS.Mode = "Slave") Then
            PrintChannelSteering(intSelectText, intGroup, e)
            If intSelectText = 0 AndAlso e.HasMorePages Then
                mintPos = 17
                Exit Function
            End If

        End If

        ' For file output, any remaining buffered text is written and file number intSelectText is
        ' closed.
        If 0 < intSelectText Then
            If mstrTextOutBuff <> "" Then
                PrintLine(CInt(intSelectText), mstrTextOutBuff)
            End If
            FileClose(CInt(intSelectText))
        End If

        ' The run state is reset so that the next call starts a fresh report with PrintInit.
        mblnNoInit = False

        mintPos = 0
        mbytChannelSteeringPos = 0

        blnPrintAllData = True

        Exit Function

Err_subPrintAll:
        ' The message box title combines the error source with resource string 10076; Err.Clear
        ' discards the error and the function returns False.
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & VB6.LoadResString(10076))
        Err.Clear()
        Exit Function

    End Function

End Class
