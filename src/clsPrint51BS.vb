Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Prints the settings report in one of two modes chosen by intSelectText: 0 draws on the printer
''' page in e, and any other value writes a text file. Printing can resume across pages. When a line
''' does not fit, PrintString flags a new page, and each step records in mintPos (and in the
''' sub-counters) how far it got. The next PrintPage call then skips the finished steps and repeats
''' the one that did not fit. All of this state lives in fields, so the same instance must serve
''' every page callback of one job, and only one job at a time.
''' </summary>
Friend Class clsPrint51BS
  
  '** Print
    Private mintPageNum As Short              'ページ番号
    ''' <summary>
    ''' In text mode the number of leading spaces (3), on the printer an X position (10); both are
    ''' set by PrintInit.
    ''' </summary>
    Private mintLeftMargin As Short           '左マージン
    ''' <summary>
    ''' Y of the row drawn last, which line-back calls draw on again.
    ''' </summary>
    Private mintLineBack As Short             '行戻り
    ''' <summary>
    ''' Row pitch: font height plus 10. Used for the page-break limit and the header position.
    ''' </summary>
    Private mlngFonH As Integer               'Font高さ
    Private mlngPrnH As Integer               'Printページ高さ
    ''' <summary>
    ''' Right edge for wrapping and rules, in the same units as X.
    ''' </summary>
    Private mlngPrnW As Integer               'Printページ幅
    ''' <summary>
    ''' Lines per page derived from the page height; the page-break limit keeps four of them free.
    ''' </summary>
    Private mlngMaxLine As Integer            '１ページ最大行数
    ''' <summary>
    ''' One-shot: set it just before a PrintString call to put that text on the current row;
    ''' PrintString clears it.
    ''' </summary>
    Private mblnLineBackFlg As Boolean        '行戻りFLAG:True=行戻り


    ''' <summary>
    ''' The text line being built. It is written to the file when the next line starts and at the
    ''' end of the job.
    ''' </summary>
    Private mstrTextOutBuff As String         'TextOut バッファ
    Private mintCurrentX As Integer
    Private mintCurrentY As Integer


    ''' <summary>
    ''' True while a job is between pages, so the next PrintPage call skips PrintInit.
    ''' </summary>
    Private mblnNoInit As Boolean          'True 'ページの途中なのでPrintINITはしないように制御

    '** Print Setting 
    Private mintCnt As Integer            'カウンタ
    ''' <summary>
    ''' Row of the channel-name table to resume from.
    ''' </summary>
    Private mintChanNameCnt As Integer    'CHANNEL NAME カウンタ
    ''' <summary>
    ''' Last completed step of the current job; every step numbered above it runs on the next call.
    ''' </summary>
    Private mintPos As Integer            '印字開始位置記録
    ''' <summary>
    ''' Phase within ChannelPrint, or progress within one row of the name table.
    ''' </summary>
    Private mintPosSub As Integer         '印字開始位置記録
    ''' <summary>
    ''' Last finished field within the current channel pair or name column.
    ''' </summary>
    Private mintPosSub_2 As Integer       '印字開始位置カウンタ
    ''' <summary>
    ''' Whether the encode column still had items at the last completed item number.
    ''' </summary>
    Private mblnEncodeFlg As Boolean      'ENCODE設定値あり2=True
    Private mblnDecodeFlg As Boolean      'DECODE設定値あり2=True
    ''' <summary>
    ''' Last Miscellaneous item number printed, so numbering continues after a page break.
    ''' </summary>
    Private mintMiscelCnt As Integer      'MISCELLANEOUS カウンタ
    Private mintSpace As Integer          'スペース保管領域
    ''' <summary>
    ''' 0 or 1 means the item's label is still to print; 2 means only its value remains.
    ''' </summary>
    Private mbytEncodePos As Byte         'ENCODE印字開始位置記録
    Private mbytDecodePos As Byte         'DECODE印字開始位置記録

    ''' <summary>
    ''' With mblnNoInit False, the first print call runs PrintInit.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mblnNoInit = False
    End Sub
   

    ''' <summary>
    ''' Call this once per PrintPage event, on the same instance. It returns False both when it
    ''' stops for a page break and on failure, and True only after the last step has run. On success
    ''' mintPos and mblnNoInit are reset for the next job. In text mode the whole report is written
    ''' in one call, because the text path never starts a new page.
    ''' </summary>
    Public Function blnPrintAllData(ByVal strFileName As String, ByVal intSelectText As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean

        '**********************************************************************************
        '*  機能      :   印字処理メインルーチン
        '*  返り値    :   True/False
        '*  機能説明  :
        '*  備考      :
        '**********************************************************************************

        On Error GoTo ErrorHandler

        ' intCntNo is reused by three loops in turn: the two kill-password bytes, the paired
        ' encode/decode item number, and the row of the channel-name table. It is a fresh local on
        ' every page call, so each loop first reloads it from a field.
        Dim intCntNo As Short
        ' intCntSub first holds the memory-map offset of the kill password (992 or 1012), and
        ' later the column index 0 to 3 inside one row of the channel-name table.
        Dim intCntSub As Short
        Dim strPrint As String
        ' blnEncodeFlg and blnDecodeFlg are the encode/decode loop's working copies of
        ' mblnEncodeFlg and mblnDecodeFlg. They reach the fields only after both columns of an
        ' item number have printed, which is what lets a page break repeat an unfinished number.
        Dim blnEncodeFlg As Boolean
        ' k receives the zero-based channel index for one column of the name table: the row plus
        ' 25 times the column. Row 3, column 2 gives 53, which prints as channel 54.
        Dim k As Short
        Dim m As Short       '汎用ｶｳﾝﾀ
        ' n carries the running Miscellaneous item number between the label steps. Because locals
        ' start fresh on every page call, it is reloaded from mintMiscelCnt before the first
        ' numbered item.
        Dim n As Short       '汎用ｶｳﾝﾀ
        ' p is passed ByRef to blnPrintEncode, which writes the text-mode width of the encode
        ' entry into it. blnPrintDecode then receives it as its start position and turns it into
        ' the gap that moves the decode label to column 42.
        Dim p As Short       '汎用ｶｳﾝﾀ
        Dim blnDecodeFlg As Boolean
        Dim strHex As String
        Dim strBcd As String

        ' Each settings form below is created, asked to load its stored settings through
        ' subSetIniData, and closed again. All of this happens before anything is printed on this
        ' call.
        Dim frmMis_frm As FR9000.frmMiscellaneous
        Dim frmCHselect_frm As FR9000.frmChannel
        Dim frmDecodeSet_frm As FR9000.frmDecodeSet
        Dim frmEncodeSet_frm As FR9000.frmEncodeSet
        Dim frmChanNm_frm As FR9000.frmChannelName
        Dim frmSC_frm As FR9000.frmScanSet

        Dim strFVer As System.Version
        strFVer = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version()

        '**********************************************************************************
        'ローカル変数設定
        strHex = "1234567890ABCDEF"
        strBcd = "123456789D0*#ABC"

        'Miscellaneous INI
        frmMis_frm = New FR9000.frmMiscellaneous
        ' The form is created only to call subSetIniData and is closed at once; the printed values
        ' are read from gMiscel, gEncode, gDecode and gScan below. This loading runs again on
        ' every page callback, not just the first.
        gblnResult = frmMis_frm.subSetIniData()
        frmMis_frm.Close()

        '2006.02.28
        'CHANNEL DATA

        frmCHselect_frm = New FR9000.frmChannel
        ' Creating and closing the form is the whole of this step; no member is called on it.
        frmCHselect_frm.Close()

        'Decode Set INI
        frmDecodeSet_frm = New FR9000.frmDecodeSet
        ' gblnResult is overwritten by each load in turn, and this function does not test it, so
        ' the outcome of a load does not decide whether printing goes on.
        gblnResult = frmDecodeSet_frm.subSetIniData()
        frmDecodeSet_frm.Close()

        'Encode Set INI
        frmEncodeSet_frm = New FR9000.frmEncodeSet
        ' Same load-and-close pattern for the encode settings. The encode items and the
        ' single-tone value later print from gEncode fields.
        gblnResult = frmEncodeSet_frm.subSetIniData()
        frmEncodeSet_frm.Close()

        'Channel Name Set INI
        frmChanNm_frm = New FR9000.frmChannelName
        ' Same pattern for the channel-name settings. The channel-name table near the end prints
        ' from gstrChannelName.
        gblnResult = frmChanNm_frm.subSetIniData()
        frmChanNm_frm.Close()

        'Scan Set Name Set INI
        frmSC_frm = New FR9000.frmScanSet
        ' Last of the loads. The ten scan steps later print from gScan fields.
        gblnResult = frmSC_frm.subSetIniData()
        frmSC_frm.Close()

        ' DoEvents lets the window process messages between steps. It follows nearly every printed
        ' line in this class.
        System.Windows.Forms.Application.DoEvents()

        'Check Point / File Behivor Reset Init
        If mblnNoInit = False Then
            'Printer Init 
            If PrintInit(strFileName, intSelectText, e) = False Then
                ' PrintInit has already shown its own message. Returning here leaves the result
                ' False, and mintPos keeps the value it had.
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()
        End If

        '見出し設定
        If PrintHeader(intSelectText, e) = False Then
            ' PrintHeader has already shown its own message, so nothing of the body is printed on
            ' this call and the result stays False.
            Exit Function
        End If
        System.Windows.Forms.Application.DoEvents()

        ' Every block below follows one pattern. It runs only while mintPos is below its own
        ' number. If its line started a new page, it stores its number minus one and leaves.
        ' PrintString draws nothing on the call that breaks the page, so the next page call
        ' repeats exactly that step. Example: the title overflows and mintPos becomes 1; the next
        ' call skips nothing and prints the title first. Keep the numbers strictly increasing when
        ' a step is added.
        If mintPos < 2 Then
            'タイトル
            strPrint = Compatibility.VB6.LoadResString(292) & "   "
            ' The title joins resource 292, the executing assembly's name and its three-part
            ' version. With version 1.4.2 the text ends "Version 1.4.2".
            strPrint = strPrint & " Data printer(" & System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & ")    Version " & CStr(strFVer.Major) & "." & CStr(strFVer.Minor) & "." & CStr(strFVer.Build)
            ' The bracketed title name is added only when gstrPrintTitleName holds text; an empty
            ' name leaves the title without it.
            If gstrPrintTitleName <> "" Then
                strPrint = strPrint & "  << " & gstrPrintTitleName & " >>"
            End If
            ' Drawn at mintLeftMargin, which is X 10 on the printer and three leading spaces in
            ' the text file.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            ' Only the printer path checks for a page break. In text mode PrintString never calls
            ' NewPage, so every step runs within the same call.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 1
                    Exit Function
                End If
            End If
        End If

        If mintPos < 3 Then
            '現在の日付と時間
            strPrint = "Date/Time" & "    " & Today & "    " & TimeOfDay
            ' Date and time are taken when this step runs, so after a resume they show the time of
            ' the page that printed them.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 2
                    Exit Function
                End If
            End If
        End If

        If mintPos < 4 Then
            'スペース
            strPrint = " "
            ' A single space is a non-empty string, so PrintString draws it and moves down one
            ' row. An empty string would not move the printer row, because the drawing loop runs
            ' only while the text has length.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 3
                    Exit Function
                End If
            End If
        End If

        If mintPos < 5 Then
            '罫線設定
            If intSelectText > 0 Then
                ' In text mode the rule is 76 dashes written after the three-space margin, so the
                ' line is 79 characters long.
                strPrint = New String("-", 76)
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()
            Else
                ' On the printer the rule is drawn at the current Y without moving it, and the
                ' blank line printed next moves past it. In text mode 76 dashes are written as
                ' their own line.
                Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    mintPos = 4
                    Exit Function
                End If
            End If
        End If

        If mintPos < 6 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 5
                    Exit Function
                End If
            End If
        End If

        ' The eight bytes at 2038-2045 are printed as characters, one per byte.
        If mintPos < 7 Then
            'HEAD DATA TOP PART
            strPrint = "SEL No=" & Chr(gbytMemoryMap(2038)) & Chr(gbytMemoryMap(2039)) & Chr(gbytMemoryMap(2040)) & Chr(gbytMemoryMap(2041)) & Chr(gbytMemoryMap(2042)) & Chr(gbytMemoryMap(2043)) & Chr(gbytMemoryMap(2044)) & Chr(gbytMemoryMap(2045))


            'KILL PW  BCD4byte,10byte,14byte:992  18byte=1012
            intCntSub = 1012

            ' CDbl raises an error for a non-numeric gstrRadioSelect, which sends the whole call
            ' to ErrorHandler. With the value 2 the kill password is read from offset 992,
            ' otherwise from 1012.
            If CDbl(gstrRadioSelect) = 2 Then
                intCntSub = 992
            End If

            ' 255 in the first byte marks an unset password, and the field is left blank.
            If gbytMemoryMap(intCntSub) = 255 Then
                ' With 255 in the first byte no digits are decoded; the field after the equals
                ' sign is filled with spaces instead.
                strPrint = strPrint & "      Kill Password =     "
            Else
                ' Digits are appended right after this label, so a password of 1234 gives "Kill
                ' Password = 1234".
                strPrint = strPrint & "      Kill Password = "
                ' Two BCD bytes hold up to four digits, low nibble first, and a nibble of F ends
                ' the number. Example: the bytes &H21, &HF3 print "123".
                For intCntNo = intCntSub To intCntSub + 1
                    ' The low-nibble test comes before anything from the byte is added, so a first
                    ' byte of &H2F adds no digits at all.
                    If (gbytMemoryMap(intCntNo) And &HF) = &HF Then Exit For
                    ' Concatenating the masked byte appends its decimal value, so a low nibble of
                    ' 3 adds the single character "3".
                    strPrint = strPrint & (gbytMemoryMap(intCntNo) And &HF)
                    ' This test runs after the low digit was appended, so a byte such as &HF4
                    ' keeps its "4" and then ends the number.
                    If (gbytMemoryMap(intCntNo) And &HF0) = &HF0 Then Exit For
                    ' Dividing the masked high nibble by 16 gives its digit; &H20 / 16 = 2.
                    strPrint = strPrint & ((gbytMemoryMap(intCntNo) And &HF0) / 16)
                Next
            End If
            ' The third byte is printed in decimal after a slash, and only when it is non-zero.
            If gbytMemoryMap(intCntSub + 2) <> 0 Then
                ' The slash is appended only when the third byte is non-zero, so a zero there
                ' leaves the row without " / ".
                strPrint = strPrint & " / "
                strPrint = strPrint & gbytMemoryMap(intCntSub + 2)
            End If

            ' Byte 1016 selects the gtypRM51BS entry. The format always shows a sign and three
            ' decimals, so 21.4 prints as "+ 21.400" and -10.7 as "- 10.700".
            strPrint = strPrint & "   IF = " & VB6.Format(gtypRM51BS(gbytMemoryMap(1016)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"

            ' SEL number, kill password and IF all go on one row. If the text is wider than the
            ' page, PrintString carries the rest onto the next row at the same X.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)

            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 6
                    Exit Function
                End If
            End If
        End If

        ' Any non-zero byte at &H358 prints 12MHz.
        If mintPos < 8 Then
            '
            If gbytMemoryMap(&H358) = &H0 Then
                'TX REFERENCE
                strPrint = "TX Reference = 10MHz"
            Else
                strPrint = "TX Reference = 12MHz"
            End If
            System.Windows.Forms.Application.DoEvents()
            ' Values other than 0 and 1 leave the 30MHz IF empty.
            If gbytMemoryMap(&H3A9) = 0 Then
                'IF（30MHz）
                strPrint = strPrint & "  30MHz IF = 21.6MHz"
            ElseIf gbytMemoryMap(&H3A9) = 1 Then
                strPrint = strPrint & "  30MHz IF = 73.37MHz"
            Else
                strPrint = strPrint & "  30MHz IF = "
            End If

            ' TX reference and 30MHz IF share one row, for example "TX Reference = 10MHz  30MHz IF
            ' = 21.6MHz".
            PrintString(strPrint, mintLeftMargin, intSelectText, e)

            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 7
                    Exit Function
                End If
            End If
        End If

        If mintPos < 9 Then
            'スペース
            strPrint = " "
            ' On the printer a blank row costs one font height. In the text file it becomes a line
            ' of three margin spaces followed by the space itself.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)

            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 8
                    Exit Function
                End If
            End If
        End If


        ''
        If mintPos < 10 Then
            '罫線設定
            If intSelectText > 0 Then
                strPrint = New String("-", 76)
                ' In text mode the dashes are written as a line of their own, so, unlike the
                ' printer branch, the rule takes up a row.
                PrintString(strPrint, mintLeftMargin, intSelectText, e)

            Else
                Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                    ' This rule separates the header data from the Miscellaneous menu that follows
                    ' the next blank row.
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    mintPos = 9
                    Exit Function
                End If

            End If

        End If

        If mintPos < 11 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)

            System.Windows.Forms.Application.DoEvents()


            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 10
                    Exit Function
                End If
            End If


        End If

        If mintPos < 12 Then
            'MISCELLANEOUS
            strPrint = "< " & Compatibility.VB6.LoadResString(321) & "  Menu >"
            ' The section heading wraps resource 321 in angle brackets, with two spaces before
            ' "Menu".
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 11
                    Exit Function
                End If
            End If
            ' mintMiscelCnt is zeroed only after the section heading has printed, so when n is
            ' reloaded the first item gets number 1.
            mintMiscelCnt = 0
        End If

        ' n carries the running item number from block to block. It is reloaded from mintMiscelCnt
        ' because a resumed call starts with a fresh local. mintMiscelCnt is updated only after a
        ' label has printed, so a label that breaks the page gets the same number on the next
        ' page.
        n = mintMiscelCnt

        If mintPos < 13 Then
            'タイムアウト
            n = n + 1
            ' "##0" gives the number without padding, so 7 becomes "7"; the next line pads it to a
            ' fixed width.
            strPrint = VB6.Format(n, "##0")
            ' Right-aligns the number in three characters followed by a space: 7 gives "  7 " and
            ' 12 gives " 12 ".
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 402 is the label; its value is added to this same row by the next step.
            strPrint = strPrint & Compatibility.VB6.LoadResString(402)
            ' Printed without line-back, so the label starts a new row. This is where a
            ' Miscellaneous item can trigger a page break.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 12
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 14 Then
            'タイムアウト値
            strPrint = "[" & gMiscel.Mis_TtlTime & " Sec]"
            ' The flag puts the value on the label's row and has to be set before each call,
            ' because PrintString clears it. In text mode 18 is the number of spaces appended
            ' after the label; on the printer 60 is the absolute X of the value column.
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' In text mode the value follows 3 margin spaces, the 4-character number field,
                ' the label and 18 spaces. A 10-character label puts the value 35 characters into
                ' the line.
                PrintString(strPrint, 18, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 13
                    Exit Function
                End If
            End If
        End If

        If mintPos < 15 Then
            'キーON BEEP
            n = n + 1
            ' Same numbering as the first item. A resumed page reloads n from mintMiscelCnt, so
            ' this label still gets 2 when the break fell just before it.
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & Compatibility.VB6.LoadResString(403)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 14
                    Exit Function
                End If
            End If

            ' Saved only after the label printed. If the label had broken the page, mintMiscelCnt
            ' would still hold 1, and the repeated step would number it 2 again.
            mintMiscelCnt = n
        End If

        If mintPos < 16 Then
            ' Value steps read gMiscel directly and do not touch n, so they can be repeated after
            ' a break without changing the numbering.
            strPrint = "[" & gMiscel.Mis_KeyOnBeep & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 15 after the label. Each value step picks its own gap, which is how the
                ' text-mode values are lined up across labels of different lengths.
                PrintString(strPrint, 15, intSelectText, e)
            Else
                ' On the printer every Miscellaneous value starts at X 60, whatever the label's
                ' width.
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 15
                    Exit Function
                End If
            End If
        End If


        If mintPos < 17 Then
            'PTT ON BEEP
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 404 labels the third item. Its number comes from n, so it reads 3 only if
            ' both earlier labels printed in order.
            strPrint = strPrint & Compatibility.VB6.LoadResString(404)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 16
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 18 Then
            strPrint = "[" & gMiscel.Mis_PttOnBeep & "]"
            mblnLineBackFlg = True
            ' Same value layout: gap 15 in text mode, X 60 on the printer, on the row of the label
            ' just printed.
            If intSelectText > 0 Then
                PrintString(strPrint, 15, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 17
                    Exit Function
                End If
            End If
        End If

        If mintPos < 19 Then
            'PTT OFF BEEP
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 405 labels item 4.
            strPrint = strPrint & Compatibility.VB6.LoadResString(405)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 18
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 20 Then
            strPrint = "[" & gMiscel.Mis_PttOffBeep & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' A gap of 14 in text mode, one less than the two items above, places this value
                ' one character further left after its label.
                PrintString(strPrint, 14, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 19
                    Exit Function
                End If
            End If
        End If

        If mintPos < 21 Then
            'TX INHIBIT
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 407 labels item 5. Resource numbers are not consecutive with the item
            ' numbers; n alone decides the printed number.
            strPrint = strPrint & Compatibility.VB6.LoadResString(407)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 20
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 22 Then
            strPrint = "[" & gMiscel.Mis_TxInhibit & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 16 after the label.
                PrintString(strPrint, 16, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 21
                    Exit Function
                End If
            End If
        End If

        If mintPos < 23 Then
            'DECODE OUT IN ALWAYS
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 410 labels item 6.
            strPrint = strPrint & Compatibility.VB6.LoadResString(410)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 22
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 24 Then
            strPrint = "[" & gMiscel.Mis_DecOutAlways & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 9, so this label is about nine characters longer than the one with gap
                ' 18, if both values are to start in the same column.
                PrintString(strPrint, 9, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 23
                    Exit Function
                End If
            End If
        End If

        If mintPos < 25 Then
            'TX POWER CHANGE
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 412 labels item 7.
            strPrint = strPrint & Compatibility.VB6.LoadResString(412)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 24
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 26 Then
            strPrint = "[" & gMiscel.Mis_TxPowerChange & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 11 after the label; the printer still uses X 60.
                PrintString(strPrint, 11, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 25
                    Exit Function
                End If
            End If
        End If

        If mintPos < 27 Then
            'POWER ON RESUME
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 413 labels item 8.
            strPrint = strPrint & Compatibility.VB6.LoadResString(413)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 26
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 28 Then
            strPrint = "[" & gMiscel.Mis_PowerOnResume & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 11, the same as the item before.
                PrintString(strPrint, 11, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 27
                    Exit Function
                End If
            End If
        End If

        If mintPos < 29 Then
            'KEY SETTING
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 435 labels item 9. It is out of sequence with the neighbouring resource
            ' numbers, but still takes the next value of n.
            strPrint = strPrint & Compatibility.VB6.LoadResString(435)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 28
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 30 Then
            ' The three key settings go into one bracket, for example "[PTT=A/ CALL=B/ MUTE=C]",
            ' each name followed by "=" and its value.
            strPrint = "[PTT" & "=" & gMiscel.Mis_PttKey
            strPrint = strPrint & "/ CALL" & "=" & gMiscel.Mis_CellKey
            strPrint = strPrint & "/ MUTE" & "=" & gMiscel.Mis_MuteKey & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 13; the combined value is long enough that on the printer PrintString
                ' may carry part of it to a new row at X 60.
                PrintString(strPrint, 13, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 29
                    Exit Function
                End If
            End If
        End If

        If mintPos < 31 Then
            'CHANNEL START SELECT
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 414 labels item 10.
            strPrint = strPrint & Compatibility.VB6.LoadResString(414)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 30
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 32 Then
            strPrint = "[" & gMiscel.Mis_StartingChannel & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 10 after the label.
                PrintString(strPrint, 10, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 31
                    Exit Function
                End If
            End If
        End If
        If mintPos < 33 Then
            'STARTING MESSAGE
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 415 labels item 11.
            strPrint = strPrint & Compatibility.VB6.LoadResString(415)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 32
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 34 Then
            strPrint = "[" & gMiscel.Mis_StartingMessage & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 10, the same as the starting-channel value above.
                PrintString(strPrint, 10, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 33
                    Exit Function
                End If
            End If
        End If

        If mintPos < 35 Then
            'TONE SYSTEM CHANGE
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 416 labels item 12.
            strPrint = strPrint & Compatibility.VB6.LoadResString(416)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 34
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 36 Then
            strPrint = "[" & gMiscel.Mis_ToneSystemChange & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 8 after the label.
                PrintString(strPrint, 8, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 35
                    Exit Function
                End If
            End If
        End If

        If mintPos < 37 Then
            'INFOMATION DISPLAY TIME
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 417 labels item 13.
            strPrint = strPrint & Compatibility.VB6.LoadResString(417)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 36
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 38 Then
            strPrint = "[" & gMiscel.Mis_InfomationDisplay & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 8.
                PrintString(strPrint, 8, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 37
                    Exit Function
                End If
            End If
        End If

        If mintPos < 39 Then
            'AUTO VOICE MUTE SETTING
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 419 labels item 14.
            strPrint = strPrint & Compatibility.VB6.LoadResString(419)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 38
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 40 Then
            strPrint = "[" & gMiscel.Mis_AutoVoiceMute & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 11.
                PrintString(strPrint, 11, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 39
                    Exit Function
                End If
            End If
        End If

        If mintPos < 41 Then
            'AUTO Tx RESET TIME
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 420 labels item 15.
            strPrint = strPrint & Compatibility.VB6.LoadResString(420)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 40
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 42 Then
            ' An empty reset time takes the first branch and prints "[]"; any other value gets
            ' "sec" before the closing bracket, such as "[30sec]".
            If gMiscel.Mis_AutoTxResetTime = "" Then
                strPrint = "[" & "]"
            Else
                ' An empty reset time prints as [] without the unit.
                strPrint = "[" & gMiscel.Mis_AutoTxResetTime & "sec]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 8 after the label.
                PrintString(strPrint, 8, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 41
                    Exit Function
                End If
            End If
        End If

        If mintPos < 43 Then
            'LOW BATTERY ALARM
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 421 labels item 16.
            strPrint = strPrint & Compatibility.VB6.LoadResString(421)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 42
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 44 Then
            strPrint = "[" & gMiscel.Mis_LowBatteryAlarm & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 9.
                PrintString(strPrint, 9, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 43
                    Exit Function
                End If
            End If
        End If

        If mintPos < 45 Then
            'REPEATER MODE
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 425 labels item 17.
            strPrint = strPrint & Compatibility.VB6.LoadResString(425)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 44
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 46 Then
            strPrint = "[" & gMiscel.Mis_RepeaterMode & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 13.
                PrintString(strPrint, 13, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 45
                    Exit Function
                End If
            End If
        End If

        If mintPos < 47 Then
            'VOTING TONE
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 426 labels item 18.
            strPrint = strPrint & Compatibility.VB6.LoadResString(426)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 46
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 48 Then
            strPrint = "[" & gMiscel.Mis_VotingTone & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 15.
                PrintString(strPrint, 15, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 47
                    Exit Function
                End If
            End If
        End If

        If mintPos < 49 Then
            'CTCSS DEVIATION
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 427 labels item 19.
            strPrint = strPrint & Compatibility.VB6.LoadResString(427)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 48
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 50 Then
            strPrint = "[" & gMiscel.Mis_CTCSScutoff & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 8; this value comes from Mis_CTCSScutoff.
                PrintString(strPrint, 8, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 49
                    Exit Function
                End If
            End If
        End If

        If mintPos < 51 Then
            'CTCSS wide
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 428 labels item 20.
            strPrint = strPrint & Compatibility.VB6.LoadResString(428)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 50
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 52 Then
            strPrint = "[" & gMiscel.Mis_CTCSSdeviationWide & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 4, among the smallest in this section, which suits a long label.
                PrintString(strPrint, 4, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 51
                    Exit Function
                End If
            End If
        End If

        If mintPos < 53 Then
            'CTCSS narrow
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 429 labels item 21.
            strPrint = strPrint & Compatibility.VB6.LoadResString(429)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 52
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 54 Then
            strPrint = "[" & gMiscel.Mis_CTCSSdeviationNarrow & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 2, the smallest in this section.
                PrintString(strPrint, 2, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 53
                    Exit Function
                End If
            End If
        End If

        If mintPos < 55 Then
            'CTCSS 4KHz
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 430 labels item 22.
            strPrint = strPrint & Compatibility.VB6.LoadResString(430)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 54
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 56 Then
            strPrint = "[" & gMiscel.Mis_CTCSSdeviation4KHz & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 4.
                PrintString(strPrint, 4, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 55
                    Exit Function
                End If
            End If
        End If

        If mintPos < 57 Then
            'VOTING INTERVAL
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 431 labels item 23.
            strPrint = strPrint & Compatibility.VB6.LoadResString(431)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 56
                    Exit Function
                End If
            End If
            mintMiscelCnt = n
        End If

        If mintPos < 58 Then
            strPrint = "[" & gMiscel.Mis_VotingInterval & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 11.
                PrintString(strPrint, 11, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 57
                    Exit Function
                End If
            End If
        End If

        If mintPos < 59 Then
            'TRANSMISSION TIME
            n = n + 1
            strPrint = VB6.Format(n, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' Resource 432 labels the last Miscellaneous item, number 24 when all earlier labels
            ' printed.
            strPrint = strPrint & Compatibility.VB6.LoadResString(432)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 58
                    Exit Function
                End If
            End If
            ' The counter is cleared here rather than saved; the value block that follows does not
            ' use n.
            mintMiscelCnt = 0
        End If

        If mintPos < 60 Then
            strPrint = "[" & gMiscel.Mis_TransmissionTime & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 9. After this value prints, the step also clears the fields
                ' ChannelPrint resumes from.
                PrintString(strPrint, 9, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 59
                    Exit Function
                End If
            End If
            ' Clears the positions ChannelPrint resumes from. This happens only after the last
            ' Miscellaneous value has printed, so a ChannelPrint interrupted by a page break keeps
            ' its state.
            mintCnt = 0
            mintPosSub = 0
            mintPosSub_2 = 0
        End If

        ' ChannelPrint resumes itself from mintPosSub, mintCnt and mintPosSub_2. This step only
        ' records 60 so the next page comes back here.
        If mintPos < 61 Then
            'CHANNEL THE NO PRINT
            ChannelPrint(intSelectText, e)
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 60
                    Exit Function
                End If
            End If
        End If

        If mintPos < 62 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 61
                    Exit Function
                End If
            End If
        End If

        '罫線
        If mintPos < 63 Then
            '罫線設定
            If intSelectText > 0 Then
                ' A plain rule closes the channel table in text mode; the printer branch draws it
                ' at the current Y instead.
                strPrint = New String("-", 76)
                PrintString(strPrint, mintLeftMargin, intSelectText, e)

            Else
                Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    mintPos = 62
                    Exit Function
                End If
            End If
        End If

        If mintPos < 64 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 63
                    Exit Function
                End If
            End If
        End If

        ' Only bits 0-2 of &H32A select the encode system.
        If mintPos < 65 Then
            ' ENCODE Start
            Select Case gbytMemoryMap(&H32A) And &H7
                ' Bits 0-2 give eight possible values; 0, 2, 4, 6 and 7 each have a resource
                ' label. Resources 501 and 502 are used for 4 and 2 in that order.
                Case 0
                    strPrint = "Encode=" & Compatibility.VB6.LoadResString(500)
                Case 2
                    strPrint = "Encode=" & Compatibility.VB6.LoadResString(502)
                Case 4
                    strPrint = "Encode=" & Compatibility.VB6.LoadResString(501)
                Case 6
                    strPrint = "Encode=" & Compatibility.VB6.LoadResString(503)
                Case 7
                    strPrint = "Encode=" & Compatibility.VB6.LoadResString(504)
                Case Else
                    ' Values 1, 3 and 5 print "Encode=" with nothing after it.
                    strPrint = "Encode="
            End Select

            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 64
                    Exit Function
                End If
            End If
        End If  'ENCODE

        If mintPos < 66 Then
            ' DECODE Start
            Select Case gbytMemoryMap(&H342) And &H7
                ' Together with the last Case, these cases cover all eight values of the masked
                ' byte, so strPrint is always replaced in this step.
                Case 0
                    strPrint = "Decode=" & Compatibility.VB6.LoadResString(900)
                Case 3
                    strPrint = "Decode=" & Compatibility.VB6.LoadResString(901)
                Case 4
                    strPrint = "Decode=" & Compatibility.VB6.LoadResString(902)
                ' Decode systems other than 0, 3 and 4 all share one label.
                Case 1, 2, 5, 6, 7
                    strPrint = "Decode=" & Compatibility.VB6.LoadResString(903)
            End Select
            ' The decode label goes on the encode label's row: 20 spaces after it in text mode, X
            ' 95 on the printer.
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text mode adds 20 spaces after the encode label; the printer places the decode
                ' label at X 95 on the same row.
                PrintString(strPrint, 20, intSelectText, e)
            Else
                PrintString(strPrint, 95, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 65
                    Exit Function
                End If
            End If
            ' The paired encode/decode list numbers its items from 1 and starts with both columns
            ' assumed to have items. The loop turns each flag off when its function reports no
            ' item with that number.
            mintCnt = 0
            ' Both columns start assumed present. blnPrintEncode or blnPrintDecode then reports
            ' False for the first number past its last item.
            mblnEncodeFlg = True
            mblnDecodeFlg = True
            mbytEncodePos = 0
            mbytDecodePos = 0
        End If

        If mintPos < 67 Then

            ' The local flags are copied back to the fields only after both columns have printed
            ' for an item number. A page break therefore leaves mintCnt, mblnEncodeFlg and
            ' mblnDecodeFlg at the last completed number, and the next page repeats the
            ' interrupted one.
            intCntNo = mintCnt
            ' mintCnt is the last item number both columns finished, so the loop below starts at
            ' the next one: 0 on a fresh start, so item 1 is printed first.
            blnEncodeFlg = mblnEncodeFlg
            blnDecodeFlg = mblnDecodeFlg

            ' Each pass handles one item number for both columns. The loop ends when both columns
            ' have run out, or on a page break.
            Do
                '設定エンコード項目内有無確認
                mintCnt = intCntNo
                ' mintCnt was set from the old value first, so on a break inside this pass it
                ' still names the previous, completed number.
                intCntNo = intCntNo + 1
                ' p receives the text-mode width of the encode entry, so the decode entry can be
                ' padded to a fixed column. It is zeroed for every item, so when there is no
                ' encode entry the decode entry gets the full gap of 42.
                p = 0

                'ENCODE設定がある？ 付随情報も印字
                If blnEncodeFlg = True Then

                    ' Returns False once intCntNo passes the last encode item of the configured
                    ' system. After that it is not called again in this loop.
                    blnEncodeFlg = blnPrintEncode(intCntNo, intSelectText, p, e)

                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            ' Leaves mbytEncodePos at 1 or 2, so the repeated item knows whether
                            ' its label is already on the page.
                            Exit Do
                        End If
                    End If
                    ' Clearing the sub-position makes the next item start with its label. The
                    ' page-break exit above skips it, so on resume the function knows whether the
                    ' label was already drawn.
                    mbytEncodePos = 0
                End If

                'DECODE設定がある？ 付随情報も印字
                If blnDecodeFlg = True Then

                    ' When this row has an encode entry, blnEncodeFlg makes the decode label share
                    ' its line. A line-back label never breaks a page, so a decode page break can
                    ' only happen after the encode column has ended. On resume, encode is asked
                    ' again for that number and prints nothing.
                    blnDecodeFlg = blnPrintDecode(intCntNo, blnEncodeFlg, intSelectText, p, e)

                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            Exit Do
                        End If
                    End If
                    ' Cleared only after a decode item finishes without a break, so the next
                    ' item's label is printed from the start.
                    mbytDecodePos = 0
                End If
                ' Copied back only after both columns are done for this number, matching mintCnt,
                ' which was already advanced at the top of the pass.
                mblnEncodeFlg = blnEncodeFlg
                mblnDecodeFlg = blnDecodeFlg

                ' The list ends when both columns have run out. Encode systems other than 0 and 2,
                ' and decode systems other than 0 and 3, have no items, so the loop ends on the
                ' first pass.
                If blnEncodeFlg = False And blnDecodeFlg = False Then
                    Exit Do
                End If

            Loop
            ' The loop's Exit Do on a break falls through to here, which records 66 so the next
            ' page returns to the loop.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 66
                    Exit Function
                End If
            End If
        End If

        If mintPos < 68 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 67
                    Exit Function
                End If
            End If
        End If

        If mintPos < 69 Then
            'SINGLE TONE 
            strPrint = Compatibility.VB6.LoadResString(510)
            If intSelectText > 0 Then
                ' Text position 3 and printer X 12 are the same positions the numbered encode
                ' labels use.
                PrintString(strPrint, 3, intSelectText, e)
            Else
                PrintString(strPrint, 12, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 68
                    Exit Function
                End If
            End If
        End If

        If mintPos < 70 Then
            ' The single-tone value comes from gEncode, not from the memory map.
            strPrint = "[" & gEncode.Enc_SingleTone & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, 2, intSelectText, e)
            Else
                ' On the printer this value sits at X 55, unlike the X 60 column of the
                ' Miscellaneous values.
                PrintString(strPrint, 55, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 69
                    Exit Function
                End If
            End If
        End If

        '一段上げる
        If mintPos < 71 Then
            'スペース
            strPrint = " "
            ' Blank row, then a rule, then another blank row, the same separator used between the
            ' other sections.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 70
                    Exit Function
                End If
            End If
        End If

        If mintPos < 72 Then
            '罫線設定
            If intSelectText > 0 Then
                strPrint = New String("-", 76)
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
            Else
                Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    mintPos = 71
                    Exit Function
                End If
            End If
        End If

        If mintPos < 73 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 72
                    Exit Function
                End If
            End If
        End If

        ' The scan section heading is a fixed string, not a resource.
        If mintPos < 74 Then
            'SCAN SET　MENU
            strPrint = "< Scan Set Menu >"
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 73
                    Exit Function
                End If
            End If
        End If

        ' Scan items carry fixed numbers in their text rather than a running counter.
        If mintPos < 75 Then
            'NO．１ SCAN OFF DWITCH
            strPrint = " 1 " & Compatibility.VB6.LoadResString(700)
            ' " 1 " is three characters, so the label starts where the padded Miscellaneous
            ' numbers leave their labels.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 74
                    Exit Function
                End If
            End If
        End If

        If mintPos < 76 Then
            ' Both branches print "[]" when the value is empty; a value appears inside the
            ' brackets unchanged.
            If gScan.SCAN_AllScanPchLOW = "" Then
                strPrint = "[" & "]"
            Else
                strPrint = "[" & gScan.SCAN_AllScanPchLOW & "]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 9; printer X 60, the same value column as the Miscellaneous section.
                PrintString(strPrint, 9, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 75
                    Exit Function
                End If
            End If
        End If

        If mintPos < 77 Then
            ' SCAN LOW
            strPrint = " 2 " & Compatibility.VB6.LoadResString(701)
            ' Resource 701 labels scan item 2.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 76
                    Exit Function
                End If
            End If
        End If

        If mintPos < 78 Then
            If gScan.SCAN_AllScanPchHIGH = "" Then
                strPrint = "[" & "]"
            Else
                strPrint = "[" & gScan.SCAN_AllScanPchHIGH & "]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 8.
                PrintString(strPrint, 8, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 77
                    Exit Function
                End If
            End If
        End If

        If mintPos < 79 Then
            ' SCAN HIGH
            strPrint = " 3 " & Compatibility.VB6.LoadResString(702)
            ' Resource 702 labels scan item 3.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 78
                    Exit Function
                End If
            End If
        End If

        If mintPos < 80 Then
            If gScan.SCAN_PrgScanPchLOW = "" Then
                strPrint = "[" & "]"
            Else
                strPrint = "[" & gScan.SCAN_PrgScanPchLOW & "]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 9.
                PrintString(strPrint, 9, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 79
                    Exit Function
                End If
            End If
        End If

        If mintPos < 81 Then
            ' SCAN PRIORITY LOW
            strPrint = " 4 " & Compatibility.VB6.LoadResString(703)
            ' Resource 703 labels scan item 4.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 80
                    Exit Function
                End If
            End If
        End If

        If mintPos < 82 Then
            If gScan.SCAN_PrgScanPchHIGH = "" Then
                strPrint = "[" & "]"
            Else
                strPrint = "[" & gScan.SCAN_PrgScanPchHIGH & "]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 8.
                PrintString(strPrint, 8, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 81
                    Exit Function
                End If
            End If
        End If

        If mintPos < 83 Then
            ' SCAN PRIORITY HIGH
            strPrint = " 5 " & Compatibility.VB6.LoadResString(704)
            ' Resource 704 labels scan item 5.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 82
                    Exit Function
                End If
            End If
        End If

        If mintPos < 84 Then
            ' With no empty test, an empty ScanTime still prints "[]", the same text the tested
            ' steps produce.
            strPrint = "[" & gScan.SCAN_ScanTime & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 17, the widest in the scan section, which suits a short label.
                PrintString(strPrint, 17, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 83
                    Exit Function
                End If
            End If
        End If

        If mintPos < 85 Then
            ' SCAN DECODE QUIT　TIME
            strPrint = " 6 " & Compatibility.VB6.LoadResString(705)
            ' Resource 705 labels scan item 6.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 84
                    Exit Function
                End If
            End If
        End If

        If mintPos < 86 Then
            strPrint = "[" & gScan.SCAN_ScanDecodeQuit & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 10.
                PrintString(strPrint, 10, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 85
                    Exit Function
                End If
            End If
        End If

        If mintPos < 87 Then
            ' SCAN DELAY TIME
            strPrint = " 7 " & Compatibility.VB6.LoadResString(706)       'SCAN DELAY TIME
            ' Resource 706 labels scan item 7.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 86
                    Exit Function
                End If
            End If
        End If

        If mintPos < 88 Then
            If gScan.SCAN_ScanStartDelayTime = "" Then
                strPrint = "[" & "]"
            Else
                ' An empty delay prints as [] without the unit.
                strPrint = "[" & gScan.SCAN_ScanStartDelayTime & "sec]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 5.
                PrintString(strPrint, 5, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 87
                    Exit Function
                End If
            End If
        End If

        If mintPos < 89 Then
            ' PRIORITY CHECK JUMP TIME
            strPrint = " 8 " & Compatibility.VB6.LoadResString(707)       'PRIORITY CHECK JUMP TIME
            ' Resource 707 labels scan item 8.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 88
                    Exit Function
                End If
            End If
        End If

        If mintPos < 90 Then
            If gScan.SCAN_PchWatchIntTime = "" Then
                strPrint = "[" & "]"
            Else
                ' A non-empty watch interval gets "sec" before the closing bracket, as the delay
                ' time above does.
                strPrint = "[" & gScan.SCAN_PchWatchIntTime & "sec]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 2.
                PrintString(strPrint, 2, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 89
                    Exit Function
                End If
            End If
        End If

        If mintPos < 91 Then
            ' REMOTE SCAN CONTROL
            strPrint = " 9 " & Compatibility.VB6.LoadResString(708)       'REMOTE SCAN CONTROL
            ' Resource 708 labels scan item 9.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 90
                    Exit Function
                End If
            End If
        End If

        If mintPos < 92 Then
            strPrint = "[" & gScan.SCAN_RemoteScanControl & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 7.
                PrintString(strPrint, 7, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 91
                    Exit Function
                End If
            End If
        End If

        If mintPos < 93 Then
            ' "10 " is three characters like " 9 ", so the tenth label starts in the same column
            ' as the single-digit ones.
            strPrint = "10 " & Compatibility.VB6.LoadResString(709)
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 92
                    Exit Function
                End If
            End If
        End If

        If mintPos < 94 Then
            ' Text gap 7, the same as the item above.
            strPrint = "[" & gScan.SCAN_RemoteScanChannel & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, 7, intSelectText, e)
            Else
                PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 93
                    Exit Function
                End If
            End If
        End If

        'CHANNEL NAME
        If (gbytMemoryMap(&H321) And &H2) = &H2 Then

            ' The whole channel-name section, steps 95 to 107, runs only when bit 1 of byte &H321
            ' is set. Otherwise printing goes straight to step 108, and mintPos never takes the
            ' values 94 to 106.
            If mintPos < 95 Then
                'スペース
                strPrint = " "
                ' First of the separator rows; the test above skips it, together with the rest of
                ' the name table, when the bit is clear.
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 94
                        Exit Function
                    End If
                End If
            End If

            '罫線設定
            If mintPos < 96 Then
                If intSelectText > 0 Then
                    ' The text-mode rule here is a single line of 76 dashes, as in the other
                    ' separators.
                    strPrint = New String("-", 76)
                    PrintString(strPrint, mintLeftMargin, intSelectText, e)
                Else
                    Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                        e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                    End Using
                    If e.HasMorePages = True Then
                        mintPos = 95
                        Exit Function
                    End If
                End If
            End If

            'スペース
            If mintPos < 97 Then

                strPrint = " "
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 96
                        Exit Function
                    End If
                End If
            End If

            'CHANNEL NAME タイトル
            If mintPos < 98 Then
                ' The table heading is a fixed string.
                strPrint = "< Channel Name >"
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 97
                        Exit Function
                    End If
                End If
            End If

            '項目タイトル1段目
            'CHAN No.
            If mintPos < 99 Then
                ' "Chan" starts a new row; the other seven heading words are added to it with
                ' line-back.
                strPrint = "Chan"
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 98
                        Exit Function
                    End If
                End If
            End If

            'CHAN NAME
            If mintPos < 100 Then
                strPrint = "Name"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    ' In text mode the headings line up with the data rows. The first "Name"
                    ' starts at character 10, where each name starts, and the next "Chan" ends at
                    ' character 26, where the right-aligned numbers of the second column end.
                    PrintString(strPrint, 3, intSelectText, e)
                Else
                    PrintString(strPrint, 25, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 99
                        Exit Function
                    End If
                End If
            End If

            'CHAN No.
            If mintPos < 101 Then
                strPrint = "Chan"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    ' Text gap 9 after "Name"; together with the 3-space gap before each "Name",
                    ' each column group is 20 characters wide, matching the data rows.
                    PrintString(strPrint, 9, intSelectText, e)
                Else
                    PrintString(strPrint, 50, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 100
                        Exit Function
                    End If
                End If
            End If

            'CHAN NAME
            If mintPos < 102 Then
                strPrint = "Name"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strPrint, 3, intSelectText, e)
                Else
                    PrintString(strPrint, 65, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 101
                        Exit Function
                    End If
                End If
            End If

            'CHAN No.
            If mintPos < 103 Then
                strPrint = "Chan"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strPrint, 9, intSelectText, e)
                Else
                    ' Printer X 90 for the third "Chan", 40 after the second at 50.
                    PrintString(strPrint, 90, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 102
                        Exit Function
                    End If
                End If
            End If

            'CHAN NAME
            If mintPos < 104 Then
                strPrint = "Name"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strPrint, 3, intSelectText, e)
                Else
                    ' Printer X 105, 40 after the "Name" at 65.
                    PrintString(strPrint, 105, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 103
                        Exit Function
                    End If
                End If
            End If

            'CHAN No.
            If mintPos < 105 Then
                strPrint = "Chan"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strPrint, 9, intSelectText, e)
                Else
                    ' Printer X 130 for the last "Chan".
                    PrintString(strPrint, 130, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 104
                        Exit Function
                    End If
                End If
            End If

            'CHAN NAME
            If mintPos < 106 Then
                strPrint = "Name"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strPrint, 3, intSelectText, e)
                Else
                    ' Printer X 145 for the last "Name", matching the name X 25 + 40 × 3 used by
                    ' the data rows.
                    PrintString(strPrint, 145, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 105
                        Exit Function
                    End If
                End If
                ' Cleared only after the whole heading row has printed, so an interrupted heading
                ' does not reset the table's resume state.
                mintChanNameCnt = 0
                ' mintPosSub is shared with ChannelPrint. By this point ChannelPrint has set it
                ' back to 0, and here it is cleared again for the name table.
                mintPosSub = 0
            End If

            'CHANNEL PRINT
            If mintPos < 107 Then

                ' The table has 25 rows and four columns, and row r lists zero-based names r,
                ' r+25, r+50 and r+75. Row 0 therefore shows channels 1, 26, 51 and 76. A resumed
                ' call starts at the row saved in mintChanNameCnt.
                For intCntNo = mintChanNameCnt To 24

                    ' Recording the row before any field prints means a break anywhere in this row
                    ' resumes at the same row.
                    mintChanNameCnt = intCntNo

                    ' mintPosSub tracks progress within one row: below 2 the number is still to
                    ' print, below 3 the first name, below 4 the other three columns. It is
                    ' cleared at the end of each row.
                    If mintPosSub < 2 Then                                        'CHANNEL NO プリントをしたか？
                        ' Channel numbers are one-based in print: row 0 shows "  1".
                        strPrint = VB6.Format(intCntNo + 1, "##0")
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3)
                        ' Column 0 uses the same positions as the other columns' formula: X 11 for
                        ' the number and 25 for the name on the printer. In text mode it gets four
                        ' leading spaces.
                        PrintString(strPrint, CType(mintLeftMargin + 1, Short), intSelectText, e)

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                ' 1 means nothing of this row is on the page yet, so the next page
                                ' starts again with the number.
                                mintPosSub = 1
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub < 3 Then                                        'CHANNEL_NAME プリントをしたか？

                        ' The "!@@@@@@@@" format left-aligns the name in eight characters, padding
                        ' with spaces on the right.
                        strPrint = VB6.Format(gstrChannelName(intCntNo), "!@@@@@@@@")

                        mblnLineBackFlg = True
                        ' Text mode places each name with a gap computed from its length; the
                        ' printer uses a fixed X.
                        If intSelectText > 0 Then
                            ' In text mode the gap before the name is 8 minus its length plus 3,
                            ' which is 3 spaces for an eight-character result.
                            PrintString(strPrint, CType(8 - Len(strPrint) + 3, Short), intSelectText, e)
                        Else
                            ' The printer margin is 10, so the first name sits at X 25.
                            PrintString(strPrint, CType(mintLeftMargin + 15, Short), intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                ' 2 means the number is drawn, so the next page starts this row
                                ' with the first name.
                                mintPosSub = 2
                                Exit For
                            End If
                        End If
                        ' mintCnt now means the column to resume. It starts at 1 because column 0
                        ' has just been printed.
                        mintCnt = 1
                        ' Clearing mintPosSub_2 makes column 1 start with its number.
                        mintPosSub_2 = 0
                    End If

                    If mintPosSub < 4 Then          'CHAN　NO ～　CHANNEL_NAME　まで（１ＣＨＡＮＮＥＬ）
                        ' Starts at mintCnt, so a resumed row skips the columns that are already
                        ' drawn.
                        For intCntSub = mintCnt To 3
                            ' Saved before any field of the column prints, so a break resumes at
                            ' this column.
                            mintCnt = intCntSub
                            ' k is the zero-based channel index for column intCntSub of this row.
                            ' Indexes past the end of gstrChannelName end the row early.
                            k = intCntNo + (intCntSub * 25)
                            ''
                            If k > UBound(gstrChannelName) Then Exit For

                            If mintPosSub_2 < 2 Then                  'CHANNEL NO プリントをしたか？
                                ' Column numbers are one-based: k = 27 prints "28".
                                strPrint = VB6.Format(k + 1, "##0")
                                strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3)

                                mblnLineBackFlg = True
                                If intSelectText > 0 Then
                                    ' Text gap 6 after the previous 8-character name puts the
                                    ' right-aligned number so that it ends at character 26, 46 or
                                    ' 66.
                                    PrintString(strPrint, 6, intSelectText, e)
                                Else
                                    ' Printer columns are 40 apart: numbers at X 51, 91 and 131
                                    ' and names at X 65, 105 and 145 for columns 1 to 3.
                                    PrintString(strPrint, (11 + (40 * intCntSub)), intSelectText, e)
                                End If
                                If intSelectText = 0 Then
                                    If e.HasMorePages = True Then
                                        ' Exit For leaves only the column loop; the check after
                                        ' the loop then leaves the row loop too.
                                        mintPosSub_2 = 1
                                        Exit For
                                    End If
                                End If
                            End If

                            If mintPosSub_2 < 3 Then                            'CHANNEL_NAME プリントをした
                                strPrint = VB6.Format(gstrChannelName(k), "!@@@@@@@@")

                                mblnLineBackFlg = True
                                If intSelectText > 0 Then
                                    ' The format always returns at least eight characters, so the
                                    ' gap is 3 for every name of eight characters or fewer.
                                    PrintString(strPrint, CType(8 - Len(strPrint) + 3, Short), intSelectText, e)
                                Else
                                    ' Names at X 65, 105 and 145 for columns 1 to 3.
                                    PrintString(strPrint, (25 + (40 * intCntSub)), intSelectText, e)      'CHANNEL_NAME
                                End If
                                System.Windows.Forms.Application.DoEvents()
                                If intSelectText = 0 Then
                                    If e.HasMorePages = True Then
                                        ' 2 means this column's number is drawn, so the next page
                                        ' resumes at its name.
                                        mintPosSub_2 = 2
                                        Exit For
                                    End If
                                End If
                                ' Clearing mintPosSub_2 makes the next column start with its
                                ' number.
                                mintPosSub_2 = 0
                            End If
                        Next

                        ' This check repeats the column loop's break so that the row loop is left
                        ' as well, with mintPosSub 3 so the next page returns to the columns.
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub = 3
                                Exit For
                            End If
                        End If
                    End If
                    ' Reached after a complete row; the next row starts with its number.
                    mintPosSub = 0
                Next
                ' After a break inside the table the row loop has been left, and this records 106
                ' so the next page comes back into it.
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 106
                        Exit Function
                    End If
                End If
            End If

        End If  'CHANNEL NAME

        ' Runs whether or not the name table was printed.
        If mintPos < 108 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 107
                    Exit Function
                End If
            End If
        End If

        '罫線
        If mintPos < 109 Then
            '罫線設定
            If intSelectText > 0 Then
                ' Text mode shows the closing double rule as two lines of 76 dashes.
                strPrint = New String("-", 76)
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
            Else
                Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                    ' The double rule is two lines one unit apart.
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY + 1, mlngPrnW, mintCurrentY + 1)
                End Using
                If e.HasMorePages = True Then
                    mintPos = 108
                    Exit Function
                End If
            End If

        End If

        If mintPos < 110 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 109
                    Exit Function
                End If
            End If
        End If

        ' In text mode the last line is still held in the buffer and is written here before the
        ' file is closed.
        If intSelectText > 0 Then
            ' The last built line has not been written yet, because each line is written only when
            ' the next one starts.
            If mstrTextOutBuff <> "" Then PrintLine(intSelectText, mstrTextOutBuff)
            ' PrintInit replaced intSelectText with the FreeFile number, so this closes the file
            ' that PrintInit opened.
            FileClose(intSelectText)
        End If

        ' Reached only after every step has run; on the printer this is the call for the last
        ' page.
        blnPrintAllData = True

        '記録変数リセット
        mblnNoInit = False
        ' Zeroing mintPos and clearing mblnNoInit lets the next job run PrintInit and start from
        ' the top.
        mintPos = 0
        ' Skips the error handler below.
        Exit Function

' The error is only shown; the return value stays False.
ErrorHandler:
        '** Print Dataファイル書き込み中にエラー発生

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & VB6.LoadResString(10076))

        ' After the message the function ends with its default False, and the resume fields keep
        ' the values they had when the error was raised.
        Err.Clear()
    End Function

    ''' <summary>
    ''' A shorter report holding the header data, the encode and decode systems, and the channel
    ''' table. It uses the same resume fields as blnPrintAllData, but its mintPos values stand for
    ''' different steps, so a job must keep calling the same function.
    ''' </summary>
    Public Function blnPrintChannelData(ByVal strFileName As String, ByVal intSelectText As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean


        '**********************************************************************************
        '*  機能      :   RM51 Data 印字処理メインルーチン
        '*  返り値    :   True/False
        '*  機能説明  :
        '*  備考      :
        '**********************************************************************************

        On Error GoTo ErrorHandler

        ' intCntNo walks the kill-password bytes; intCntSub holds their offset.
        Dim intCntNo As Short
        Dim intCntSub As Short
        Dim strPrint As String
        Dim strHex As String
        Dim strBcd As String

        Dim frmCHselect_frm As FR9000.frmChannel

        Dim frmDecodeSet_frm As FR9000.frmDecodeSet

        Dim strFVer As System.Version
        ' Same version read as in the full report, used for the title.
        strFVer = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version()

        '**********************************************************************************
        'ローカル変数設定
        strHex = "1234567890ABCDEF"
        strBcd = "123456789D0*#ABC"


        '2006.02.28
        'CHANNEL DATA
        frmCHselect_frm = New FR9000.frmChannel
        ' As in the full report, the channel form is only created and closed.
        frmCHselect_frm.Close()

        'Decode Set INI
        frmDecodeSet_frm = New FR9000.frmDecodeSet
        ' As in the full report, settings are loaded again on every page callback.
        gblnResult = frmDecodeSet_frm.subSetIniData()
        ' Only the decode settings are loaded here; the Miscellaneous, encode, channel-name and
        ' scan loads of the full report are not made.
        frmDecodeSet_frm.Close()

        'Check Point / File Behivor Reset Init
        If mblnNoInit = False Then
            'Printer Init 
            If PrintInit(strFileName, intSelectText, e) = False Then
                ' PrintInit shows its own message on failure; returning leaves the result False.
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()
        End If

        '見出し設定
        If PrintHeader(intSelectText, e) = False Then
            ' PrintHeader shows its own message on failure.
            Exit Function
        End If
        System.Windows.Forms.Application.DoEvents()

        ' Steps 1 to 5 (title, date/time, blank, rule, blank) are the same as in the full report.
        If mintPos < 2 Then
            'タイトル
            strPrint = Compatibility.VB6.LoadResString(292) & "   "
            strPrint = strPrint & " Data printer(" & System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & ")    Version " & CStr(strFVer.Major) & "." & CStr(strFVer.Minor) & "." & CStr(strFVer.Build)
            If gstrPrintTitleName <> "" Then
                strPrint = strPrint & "  << " & gstrPrintTitleName & " >>"
            End If
            ' At mintLeftMargin, X 10 on the printer or three spaces in text mode.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 1
                    Exit Function
                End If
            End If
        End If

        If mintPos < 3 Then
            '現在の日付と時間
            strPrint = "Date/Time" & "    " & Today & "    " & TimeOfDay
            ' The date and time are taken when this step runs.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 2
                    Exit Function
                End If
            End If
        End If

        If mintPos < 4 Then
            'スペース
            strPrint = " "
            ' A one-space string so the printer row advances.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 3
                    Exit Function
                End If
            End If
        End If

        If mintPos < 5 Then
            '罫線設定
            If intSelectText > 0 Then
                ' 76 dashes as a text line; the printer branch draws a rule at the current Y.
                strPrint = New String("-", 76)
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()
            Else
                Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                End Using
            End If
            ' Here the page-break check follows both branches, guarded by the printer test.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 4
                    Exit Function
                End If
            End If
        End If

        ' Blank row before the header data.
        If mintPos < 6 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 5
                    Exit Function
                End If
            End If
        End If

        If mintPos < 7 Then
            'HEAD DATA TOP PART
            strPrint = "SEL No=" & Chr(gbytMemoryMap(2038)) & Chr(gbytMemoryMap(2039)) & Chr(gbytMemoryMap(2040)) & Chr(gbytMemoryMap(2041)) & Chr(gbytMemoryMap(2042)) & Chr(gbytMemoryMap(2043)) & Chr(gbytMemoryMap(2044)) & Chr(gbytMemoryMap(2045))

            'KILL PW  BCD4byte,10byte,14byte:992  18byte=1012
            intCntSub = 1012

            ' As in the full report, a non-numeric gstrRadioSelect raises an error here and sends
            ' the call to ErrorHandler.
            If CDbl(gstrRadioSelect) = 2 Then
                intCntSub = 992
            End If


            ' 255 in the first byte leaves the password blank.
            If gbytMemoryMap(intCntSub) = 255 Then
                strPrint = strPrint & "      Kill Password =     "
            Else
                strPrint = strPrint & "      Kill Password = "
                ' Same BCD decoding as in the full report: low nibble first, F ends the number.
                For intCntNo = intCntSub To intCntSub + 1
                    If (gbytMemoryMap(intCntNo) And &HF) = &HF Then Exit For
                    strPrint = strPrint & (gbytMemoryMap(intCntNo) And &HF)
                    If (gbytMemoryMap(intCntNo) And &HF0) = &HF0 Then Exit For
                    strPrint = strPrint & ((gbytMemoryMap(intCntNo) And &HF0) / 16)
                Next
            End If

            ' Unlike the full report, the slash is always appended here, and the third byte
            ' follows only when it is non-zero.
            strPrint = strPrint & " / "
            If gbytMemoryMap(intCntSub + 2) <> 0 Then
                strPrint = strPrint & gbytMemoryMap(intCntSub + 2)
            End If


            ' SEL number and kill password share one row; the IF moves to the next step.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 6
                    Exit Function
                End If
            End If
        End If

        If mintPos < 8 Then
            '
            strPrint = "IF = " & VB6.Format(gtypRM51BS(gbytMemoryMap(1016)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            ' Any non-zero byte at &H358 prints 12MHz.
            If gbytMemoryMap(&H358) = &H0 Then
                strPrint = strPrint & "     " & "TX Reference = 10MHz"
            Else
                strPrint = strPrint & "     " & "TX Reference = 12MHz"
            End If
            ' A new row, so this step can break the page.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 7
                    Exit Function
                End If
            End If
        End If

        If mintPos < 9 Then
            ' ENCODE Start
            Select Case gbytMemoryMap(&H32A) And &H7
                ' Same mapping of the encode system to resources as in the full report.
                Case 0
                    strPrint = "Encode=" & VB6.LoadResString(500)
                Case 2
                    strPrint = "Encode=" & VB6.LoadResString(502)
                Case 4
                    strPrint = "Encode=" & VB6.LoadResString(501)
                Case 6
                    strPrint = "Encode=" & VB6.LoadResString(503)
                Case 7
                    strPrint = "Encode=" & VB6.LoadResString(504)
                Case Else
                    strPrint = "Encode="
            End Select

            ' The encode label starts a new row; the decode label is added to it in the next step.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 8
                    Exit Function
                End If
            End If
        End If  'ENCODE

        If mintPos < 10 Then
            ' DECODE Start
            Select Case gbytMemoryMap(&H342) And &H7
                ' Same complete mapping of all eight decode values as in the full report.
                Case 0
                    strPrint = "Decode=" & VB6.LoadResString(900)
                Case 3
                    strPrint = "Decode=" & VB6.LoadResString(901)
                Case 4
                    strPrint = "Decode=" & VB6.LoadResString(902)
                Case 1, 2, 5, 6, 7
                    strPrint = "Decode=" & VB6.LoadResString(903)
            End Select
            ' The decode label shares the encode row.
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Text gap 10 here, against 20 in the full report; the printer uses X 50 instead
                ' of 95.
                PrintString(strPrint, 10, intSelectText, e)
            Else
                PrintString(strPrint, 50, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 9
                    Exit Function
                End If
            End If
        End If

        If mintPos < 11 Then
            ' DECODE Start
            Select Case gbytMemoryMap(&H342) And &H7
                ' The decode number is added on the same row only for decode systems 0 and 3.
                Case 0, 3
                    ' Resource 910, the label of the first decode item, is followed here by "="
                    ' and the decode number.
                    strPrint = VB6.LoadResString(910) & "=" & gDecode.Dec_DecodeNo
                    mblnLineBackFlg = True
                    If intSelectText > 0 Then
                        PrintString(strPrint, 5, intSelectText, e)
                    Else
                        ' On the printer the decode number goes at X 100 on the same row.
                        PrintString(strPrint, 100, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
            End Select

            ' Other decode systems print nothing in this step, but it still records its number on
            ' a page break.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 10
                    Exit Function
                End If
            End If
            ' Clears ChannelPrint's resume state once the step before it has finished.
            mintCnt = 0
            ' Cleared only after the decode step has completed, so a ChannelPrint interrupted on
            ' an earlier page keeps its position.
            mintPosSub = 0
            mintPosSub_2 = 0
        End If  'DECODE

        ' ChannelPrint resumes from its own fields; this step only records 11 for the next page.
        If mintPos < 12 Then
            'CHANNEL THE NO PRINT
            ChannelPrint(intSelectText, e)
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 11
                    Exit Function
                End If
            End If
        End If

        ' Blank row after the channel table.
        If mintPos < 13 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 12
                    Exit Function
                End If
            End If
        End If

        If mintPos < 14 Then
            '罫線設定
            If intSelectText > 0 Then
                ' Text mode shows the double rule as two lines of dashes.
                strPrint = New String("-", 76)
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                PrintString(strPrint, mintLeftMargin, intSelectText, e)
            Else
                ' On the printer the double rule is two lines one unit apart.
                Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                    e.Graphics.DrawLine(penRule, 10, mintCurrentY + 1, mlngPrnW, mintCurrentY + 1)
                End Using
                If e.HasMorePages = True Then
                    mintPos = 13
                    Exit Function
                End If
            End If
        End If

        ' Final blank row.
        If mintPos < 15 Then
            'スペース
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 14
                    Exit Function
                End If
            End If
        End If

        ' Writes the buffered last line, then closes the file PrintInit opened with the number it
        ' put into intSelectText.
        If intSelectText > 0 Then
            If mstrTextOutBuff <> "" Then PrintLine(intSelectText, mstrTextOutBuff)
            FileClose(intSelectText)
        End If

        ' Reached only after every step of this report has run.
        blnPrintChannelData = True

        '記録変数リセット
        mblnNoInit = False
        ' Reset so the next job starts from the title.
        mintPos = 0
        Exit Function

' Errors end here: a message is shown and the result stays False.
ErrorHandler:
        '** Print Dataファイル書き込み中にエラー発生

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & VB6.LoadResString(10076))

        ' The resume fields keep their values from the moment of the error.
        Err.Clear()
    End Function

    ''' <summary>
    ''' Prints the channel table in two phases held in mintPosSub: below 2 the column heading, below
    ''' 3 the rows; 1 and 2 mean a page break inside that phase. gstrChanPara is read two rows at a
    ''' time, and a pair is shown when either row has text in column 0. mintCnt holds the pair's
    ''' first index and mintPosSub_2 the last finished field, so a page break resumes at the field
    ''' that did not fit. mintPosSub is left at 0 once the table is done.
    ''' </summary>
    Private Sub ChannelPrint(ByVal intSelectText As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' i walks gstrChanPara two rows at a time.
        Dim i As Short       '汎用ｶｳﾝ
        ' k holds the text-mode gap that right-aligns the frequency, carried over page breaks
        ' through mintSpace.
        Dim k As Short       '汎用ｶｳ
        Dim strPrint As String

        ' The heading phase: mintPosSub 0 on first entry, or 1 after a break inside the heading.
        If mintPosSub < 2 Then
            ' The heading is printed once, just before the first non-empty pair; if no pair has
            ' text it is not printed. The Exit For after that pair ends this phase.
            For i = mintCnt To UBound(gstrChanPara) Step 2
                ' Saving the pair index means a break inside the heading resumes the search at
                ' this same pair.
                mintCnt = i
                System.Windows.Forms.Application.DoEvents()

                ' A pair is listed if either of its two rows has column 0 filled.
                If gstrChanPara(i, 0) <> "" Or gstrChanPara(i + 1, 0) <> "" Then
                    ' mintPosSub_2 counts heading fields here, from the blank row (below 2) to
                    ' PM/FM (below 15).
                    If mintPosSub_2 < 2 Then
                        '罫線設定
                        strPrint = " "
                        ' A blank row before the rule that opens the channel table.
                        PrintString(strPrint, mintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 1
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 3 Then
                        '罫線設定
                        If intSelectText > 0 Then
                            ' Text mode writes 76 dashes; the printer draws the rule without
                            ' moving Y.
                            strPrint = New String("-", 76)
                            PrintString(strPrint, mintLeftMargin, intSelectText, e)
                        Else
                            Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                                e.Graphics.DrawLine(penRule, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                            End Using
                            ' On the printer this check sits inside the rule branch, as in the
                            ' main report.
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 2
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 4 Then
                        'スペース
                        strPrint = " "
                        PrintString(strPrint, mintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 3
                                Exit For
                            End If
                        End If
                    End If

                    ' The first heading word starts a new row; the other ten are added to it with
                    ' line-back.
                    If mintPosSub_2 < 5 Then                                     'CH　No.タイトル
                        strPrint = "C.H/No"
                        ' At the margin, so the heading row can break the page here.
                        PrintString(strPrint, mintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 4
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 6 Then                                     'FREQUENCY
                        strPrint = "Frequency"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            ' On the printer the frequency heading is at X 31, while the frequency
                            ' values start at X 27.
                            PrintString(strPrint, 31, intSelectText, e)          '"1234567890/012.34567"
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 5
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 7 Then                                     'BandWidth     
                        strPrint = "W/N"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 5, intSelectText, e)
                        Else
                            ' W/N at X 57, the same X as the bandwidth values.
                            PrintString(strPrint, 57, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 6
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 8 Then                                     'MODE
                        strPrint = "Mode"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            ' Mode at X 71, matching its values.
                            PrintString(strPrint, 71, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 7
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 9 Then                                     'SCAN
                        strPrint = "Scan"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            ' Scan at X 86, matching its values.
                            PrintString(strPrint, 86, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 8
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 10 Then                                    'TX POWER
                        strPrint = "TX/P"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            ' TX/P at X 99; the TX power values start at X 101.
                            PrintString(strPrint, 99, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 9
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 11 Then                                     'CTCSS
                        strPrint = "CTC/Hz"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            ' CTC/Hz at X 112; the values start at X 114.
                            PrintString(strPrint, 112, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 10
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 12 Then                                     'DCS
                        strPrint = "DCS"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            ' DCS at X 130, matching gstrChanPara column 10.
                            PrintString(strPrint, 130, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 11
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 13 Then                                    'INV
                        strPrint = "INV"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            ' INV at X 142 heads gstrChanPara column 11, printed at X 144.
                            PrintString(strPrint, 142, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 12
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 14 Then                                    'SCR
                        strPrint = "SCR"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            ' SCR at X 155 heads column 13 at X 158.
                            PrintString(strPrint, 155, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 13
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 15 Then                                    'PM/FM
                        strPrint = "PM/FM"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            ' PM/FM at X 169 heads column 9 at X 172.
                            PrintString(strPrint, 169, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 14
                                Exit For
                            End If
                        End If
                        ' Cleared after the last heading field so the row phase starts at its
                        ' first field.
                        mintPosSub_2 = 0
                    End If
                    ' The heading is printed only once, so the search stops at the first pair with
                    ' text.
                    Exit For
                End If
            Next

            ' On a break, mintPosSub 1 keeps the heading phase for the next page.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPosSub = 1
                    ' The ErrorHandler label only marks the end of the sub and holds no handler
                    ' code. The caller sees HasMorePages and saves its own step.
                    GoTo ErrorHandler
                End If
            End If
            ' The row phase restarts from index 0. In the heading phase mintCnt only pointed at
            ' the first non-empty pair.
            mintCnt = 0
            ' The row phase starts its fields from the channel number.
            mintPosSub_2 = 0
            ' mintSpace starts at 0 for the first pair.
            mintSpace = 0
        End If

        ' Runs on a fresh table, after the heading phase finished in this call, or when mintPosSub
        ' is 2 after a break inside the rows.
        If mintPosSub < 3 Then


            ' Resumes at the pair saved in mintCnt.
            For i = mintCnt To UBound(gstrChanPara) Step 2
                ' Saved before any field prints, so a break resumes at this pair.
                mintCnt = i

                ' Pairs with column 0 empty in both rows are skipped entirely.
                If gstrChanPara(i, 0) <> "" Or gstrChanPara(i + 1, 0) <> "" Then

                    ' Restores the gap computed before a break, so the fields after it can
                    ' continue with the same k.
                    k = mintSpace

                    If mintPosSub_2 < 2 Then
                        ' The printed number comes from gstrChanParaNo, not from the index i.
                        strPrint = VB6.Format(gstrChanParaNo(i), "##0")
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "

                        ' The channel number starts the first row of a pair. Together with the
                        ' second row's label, it is the only field here that can break a page.
                        mblnLineBackFlg = False
                        ' At the margin on a new row, so the pair's first row starts here.
                        PrintString(strPrint, mintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                ' 1 means nothing of this pair is on the page yet.
                                mintPosSub_2 = 1
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 3 Then                        ' チャンネル情報
                        ' The first row's label from gstrChanParaTxRx.
                        strPrint = gstrChanParaTxRx(i)

                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' In text mode the label follows the 4-character number field with no
                            ' gap, so it starts at character 7.
                            PrintString(strPrint, 0, intSelectText, e)
                        Else
                            ' X 16 on the printer.
                            PrintString(strPrint, 16, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 2
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 4 Then                        ' 周波数
                        ' Formats the value as a number with five decimals; 145.125 gives
                        ' "145.12500".
                        strPrint = VB6.Format(gstrChanPara(i, 2), "####0.00000")
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text mode right-aligns the frequency in nine characters: "145.12500"
                            ' gets a gap of 2 and "12.50000" a gap of 3.
                            k = 9 - Len(strPrint)
                            PrintString(strPrint, CType(k + 2, Short), intSelectText, e)
                        Else
                            ' On the printer the frequency is left-aligned at X 27.
                            PrintString(strPrint, 27, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 3
                                Exit For
                            End If
                        End If
                        ' Saved only after the frequency printed.
                        mintSpace = k
                    End If

                    If mintPosSub_2 < 5 Then
                        ' The MHz unit is left out when the frequency field is empty.
                        If gstrChanPara(i, 2) <> "" Then
                            ' With gap 0 in text mode the unit follows the number directly, for
                            ' example "145.12500MHz".
                            strPrint = "MHz"
                            mblnLineBackFlg = True
                            If intSelectText > 0 Then
                                PrintString(strPrint, 0, intSelectText, e)
                            Else
                                PrintString(strPrint, 43, intSelectText, e)
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End If
                        ' This check sits outside the empty test, so a break is recorded whether
                        ' or not MHz was drawn.
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 4
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 6 Then                    'BANDWIDTH W/N
                        ' k is zeroed, so mintSpace is 0 after this field.
                        k = 0
                        strPrint = gstrChanPara(i, 3)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Empty fields are replaced by spaces of the column's width, so later
                            ' columns stay aligned in the text file.
                            If Len(strPrint) = 0 Then
                                ' Three spaces hold the W/N column's place in text mode.
                                strPrint = "   "
                            End If
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            ' X 57 on the printer.
                            PrintString(strPrint, 57, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 5
                                Exit For
                            End If
                        End If
                        ' mintSpace becomes 0 here.
                        mintSpace = k
                    End If

                    If mintPosSub_2 < 7 Then                        ' MODE
                        strPrint = gstrChanPara(i, 4)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                ' Four spaces hold the mode column's place.
                                strPrint = "    "
                            End If
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            PrintString(strPrint, 71, intSelectText, e)     'MODE
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 6
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 8 Then                        'SCAN
                        strPrint = gstrChanPara(i, 5)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' An empty scan field becomes three spaces.
                            If Len(strPrint) = 0 Then
                                strPrint = "   "
                            ElseIf Len(strPrint) = 2 Then
                                ' A two-character value is padded to three, so "ON" becomes "ON ".
                                strPrint = strPrint & " "
                            End If
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            PrintString(strPrint, 86, intSelectText, e)     'SCAN
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 7
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 9 Then                        'TX POWER
                        strPrint = gstrChanPara(i, 6)
                        mblnLineBackFlg = True
                        strPrint = "   "
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            ' On the printer this field is drawn at X 101.
                            PrintString(strPrint, 101, intSelectText, e)    'L(H) XX
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 8
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 10 Then                       'CTCSS 
                        strPrint = gstrChanPara(i, 7)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' An empty CTCSS field becomes five spaces.
                            If Len(strPrint) = 0 Then
                                strPrint = "     "
                            ElseIf Len(strPrint) = 4 Then
                                ' A four-character value such as "88.5" gets one trailing space,
                                ' making five.
                                strPrint = strPrint & " "
                            End If
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 114, intSelectText, e)      'CTCSS
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 9
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 11 Then                       'DCS
                        ' DCS is column 10 of gstrChanPara.
                        strPrint = gstrChanPara(i, 10)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                strPrint = "   "
                            End If
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 130, intSelectText, e)      'DCS
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 10
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 12 Then                       'BWC
                        ' Column 11 prints at X 144 on the printer.
                        strPrint = gstrChanPara(i, 11)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                ' An empty field becomes one space.
                                strPrint = " "
                            End If
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 144, intSelectText, e)      'BWC
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 11
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 13 Then                    'SCR
                        ' Column 13 prints at X 158.
                        strPrint = gstrChanPara(i, 13)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                strPrint = " "
                            End If
                            PrintString(strPrint, 4, intSelectText, e)
                        Else
                            PrintString(strPrint, 158, intSelectText, e)      'SCR
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 12
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 14 Then                       'PLL LOCK
                        ' Column 9 prints last on the row, at X 172.
                        strPrint = gstrChanPara(i, 9)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                strPrint = "  "
                            End If
                            ' Text gap 4 for the last field of the first row.
                            PrintString(strPrint, 4, intSelectText, e)
                        Else
                            PrintString(strPrint, 172, intSelectText, e)      'PLL LOCK
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 13
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 15 Then                         ' チャンネル情報（Ａ）
                        ' k is zeroed for the second row.
                        k = 0
                        strPrint = gstrChanParaTxRx(i + 1)
                        ' Clearing the flag starts the second row of the pair on a new line, so
                        ' this label can break the page.
                        mblnLineBackFlg = False
                        If intSelectText > 0 Then
                            ' On a new line, 7 spaces put this label at character 7, directly
                            ' under the first row's label.
                            PrintString(strPrint, 7, intSelectText, e)
                        Else
                            PrintString(strPrint, 16, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 14
                                Exit For
                            End If
                        End If
                        ' mintSpace becomes 0.
                        mintSpace = k
                    End If

                    If mintPosSub_2 < 16 Then                         ' 周波数（Ａ）
                        ' The second row's frequency uses the same five-decimal format.
                        strPrint = VB6.Format(gstrChanPara(i + 1, 2), "####0.00000")
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            k = 9 - Len(strPrint)
                            ' Same right-alignment rule: gap 2 for a nine-character value.
                            PrintString(strPrint, CType((k + 2), Short), intSelectText, e)
                        Else
                            PrintString(strPrint, 27, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 15
                                Exit For
                            End If
                        End If
                        ' Saved after the second frequency printed.
                        mintSpace = k
                    End If

                    If mintPosSub_2 < 17 Then
                        ' The unit is left out when the second row's frequency is empty.
                        If gstrChanPara(i + 1, 2) <> "" Then
                            strPrint = "MHz"
                            mblnLineBackFlg = True
                            If intSelectText > 0 Then
                                PrintString(strPrint, 0, intSelectText, e)
                            Else
                                PrintString(strPrint, 43, intSelectText, e)
                            End If
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 16
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 18 Then                   'BW
                        k = 0
                        mblnLineBackFlg = True
                        ' In text mode these 17 spaces stand in for the W/N, mode and scan fields,
                        ' which the second row does not show. On the first row those take 3+3, 2+4
                        ' and 2+3 characters, also 17. On the printer the spaces are drawn at X 0,
                        ' and the later fields use absolute X.
                        strPrint = "                 "
                        PrintString(strPrint, 0, intSelectText, e)
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 17
                                Exit For
                            End If
                        End If
                        ' mintSpace becomes 0.
                        mintSpace = k
                    End If

                    If mintPosSub_2 < 19 Then                        'TX POWER
                        ' The second row's TX power comes from column 6 of the next row.
                        strPrint = gstrChanPara(i + 1, 6)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                ' An empty value becomes two spaces.
                                strPrint = strPrint & "  "
                            End If
                            ' Text gap 4.
                            PrintString(strPrint, 4, intSelectText, e)
                        Else
                            PrintString(strPrint, 101, intSelectText, e) 'L(H) XX
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 18
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 20 Then                       'CTCSS
                        ' Second-row CTCSS, padded to five characters like the first row.
                        strPrint = gstrChanPara(i + 1, 7)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                strPrint = "     "
                            ElseIf Len(strPrint) = 4 Then
                                strPrint = strPrint & " "
                            End If
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 114, intSelectText, e) 'CTCSS
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 19
                                Exit For
                            End If
                        End If
                    End If

                    If mintPosSub_2 < 21 Then                      'DCS
                        ' Second-row DCS, column 10.
                        strPrint = gstrChanPara(i + 1, 10)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                strPrint = "   "
                            End If
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 130, intSelectText, e) 'DCS
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 20
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 22 Then                       'BWC
                        ' Second-row column 11.
                        strPrint = gstrChanPara(i + 1, 11)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                strPrint = " "
                            End If
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 144, intSelectText, e) 'BWC
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 21
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 23 Then                 'SCR
                        ' Second-row column 13.
                        strPrint = gstrChanPara(i + 1, 13)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                strPrint = " "
                            End If
                            PrintString(strPrint, 4, intSelectText, e)
                        Else
                            PrintString(strPrint, 158, intSelectText, e) 'SCR
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 22
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 24 Then                       'PLL LOCK
                        ' Second-row column 9, the last field of the pair.
                        strPrint = gstrChanPara(i + 1, 9)
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                strPrint = "  "
                            End If
                            PrintString(strPrint, 4, intSelectText, e)
                        Else
                            PrintString(strPrint, 172, intSelectText, e) 'PLL LOCK
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 23
                                Exit For
                            End If
                        End If
                        ' Clearing mintPosSub_2 makes the next pair start with its channel number.
                        mintPosSub_2 = 0
                        ' mintSpace restarts at 0 for the next pair.
                        mintSpace = 0
                    End If
                End If
            Next
            ' 2 keeps the row phase for the next page. 0 marks the table done and frees mintPosSub
            ' for the channel-name table.
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mintPosSub = 2
            Else
                mintPosSub = 0
            End If
        End If
ErrorHandler:

    End Sub


    ''' <summary>
    ''' Writes one piece of text. In text mode intStartPos is the number of spaces placed before the
    ''' text. A call without line-back first writes out the buffered line, so each line reaches the
    ''' file only when the next one starts; the very first call therefore writes an empty line. On
    ''' the printer intStartPos is an absolute X position. With mblnLineBackFlg set, the text goes
    ''' on the row of the previous call; otherwise it goes on a new row. After every call
    ''' mblnLineBackFlg is False, so it must be set again before each line-back call.
    ''' </summary>
    Private Sub PrintString(ByVal strLineData As String, ByVal intStartPos As Short, ByVal intFileNo As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '**********************************************************************************
        '*  機能      :   印字処理ルーチン
        '*  返り値    :   無し
        '*  機能説明  :
        '*  備考      :   文字列の印字をする
        '**********************************************************************************
        Dim intCnt As Short              '汎用カウンタ
        ' A new font is made on each call, the form's font scaled by PrintFontScale, and it is
        ' disposed at the end or before the page-break exit.
        Dim fontRes As New System.Drawing.Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints * frmPrintOut.PrintFontScale, System.Drawing.FontStyle.Regular)
        Dim strLine As String


        ' Text mode: no width check and no page break; one call adds to or starts one line.
        If intFileNo > 0 Then
            If Not mblnLineBackFlg Then
                ' PrintLine writes the buffer followed by a line end.
                PrintLine(intFileNo, mstrTextOutBuff)
                mstrTextOutBuff = ""
                ' The new line starts with intStartPos spaces; the title at margin 3 begins with
                ' three spaces.
                mstrTextOutBuff = mstrTextOutBuff & New String(" ", intStartPos) & strLineData
            Else
                ' Line-back appends the gap and the text, so a value's column depends on
                ' everything already on the line.
                mstrTextOutBuff = mstrTextOutBuff & New String(" ", intStartPos) & strLineData
            End If
        Else
            ' strLine shrinks as its pieces are drawn.
            strLine = strLineData
            ' Each pass draws one row; text wider than the page needs more than one pass.
            Do While Len(strLine)

                ' The page counts as full when one more mlngFonH would pass mlngFonH ×
                ' (mlngMaxLine − 4), which leaves four pitches free at the bottom. Example: with
                ' mlngFonH 14 and 23 lines the limit is 266, so a new row starting past 252 breaks
                ' the page. Rows advance by the plain font height, about 10 units less than
                ' mlngFonH, so more rows fit than mlngMaxLine suggests. Only calls without
                ' line-back are checked, so a line-back call never starts a page.
                If Not mblnLineBackFlg And (mintCurrentY + mlngFonH > mlngFonH * (mlngMaxLine - 4)) Then
                    ' Nothing is drawn on this call. Setting mblnNoInit stops the next page's call
                    ' from running PrintInit, which would zero mintPos and start the report over.
                    NewPage(e)
                    'INITする場合と、がぶんは改ページが続くよう
                    mblnNoInit = True
                    ' Disposed here because this exit skips the dispose at the end.
                    fontRes.Dispose()
                    Exit Sub
                End If
                ' Measures ever longer prefixes until one passes the right edge.
                For intCnt = 1 To Len(strLine)
                    ' The measured width is divided by PrintTextUnit to get position units. With
                    ' intStartPos 60 and mlngPrnW 200, a prefix wider than 140 overflows.
                    If (intStartPos + e.Graphics.MeasureString(Microsoft.VisualBasic.Left(strLine, intCnt), fontRes).Width / frmPrintOut.PrintTextUnit) > mlngPrnW Then
                        ' Reached only once a prefix has overflowed.
                        If (mblnLineBackFlg) Then
                            If (intStartPos < mlngPrnW) Then  '        '行戻りがある場合
                                ' Line-back draws on the row saved in mintLineBack, which is the Y
                                ' of the previous call's row.
                                mintCurrentY = mintLineBack
                                ' The start X stays at intStartPos.
                                mintCurrentX = intStartPos
                                mintLineBack = mintCurrentY  'UPDATE
                                e.Graphics.DrawString(Left(strLine, intCnt - 1), fontRes, System.Drawing.Brushes.Black, mintCurrentX * frmPrintOut.PrintTextUnit, mintCurrentY * frmPrintOut.PrintTextUnit)
                                ' Y moves down by the font height divided by PrintFontScale,
                                ' truncated to whole units.
                                mintCurrentY = mintCurrentY + (Conversion.Fix(fontRes.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale))
                                strLine = Right(strLine, Len(strLine) - (intCnt - 1))
                                Exit For
                            Else
                                ' A start position already past the right edge is moved to the
                                ' left margin, and measuring continues.
                                intStartPos = mintLeftMargin
                            End If
                        Else                                         '行戻りがない場合
                            ' Without line-back the prefix goes on the current row.
                            If (intStartPos < mlngPrnW) Then
                                mintCurrentX = intStartPos
                                ' mintLineBack records this row for a later line-back call.
                                mintLineBack = mintCurrentY  'UPDATE
                                ' Draws the longest prefix that fits, intCnt − 1 characters.
                                e.Graphics.DrawString(Left(strLine, intCnt - 1), fontRes, System.Drawing.Brushes.Black, mintCurrentX * frmPrintOut.PrintTextUnit, mintCurrentY * frmPrintOut.PrintTextUnit)
                                mintCurrentY = mintCurrentY + (Conversion.Fix(fontRes.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale))
                                ' The rest goes round the loop to the next row, again at
                                ' intStartPos, with the page check applied first.
                                strLine = Right(strLine, Len(strLine) - (intCnt - 1))
                                Exit For
                            Else
                                ' A start already past the edge is moved to the left margin.
                                intStartPos = mintLeftMargin
                            End If
                        End If
                    End If
                Next
                ' After a full For loop the counter is Len + 1, which means the whole remainder
                ' fits.
                If intCnt > Len(strLine) Then
                    If (mblnLineBackFlg) Then
                        ' With line-back, the text goes back up to the previous row.
                        mintCurrentY = mintLineBack
                    End If
                    ' Unlike the rows above, the text is drawn at intStartPos.
                    mintCurrentX = intStartPos
                    ' mintLineBack is updated on every draw, so the next line-back call lands on
                    ' this row.
                    mintLineBack = mintCurrentY 'UPDATE
                    ' Scaled by PrintTextUnit to page coordinates.
                    e.Graphics.DrawString(strLine, fontRes, System.Drawing.Brushes.Black, mintCurrentX * frmPrintOut.PrintTextUnit, mintCurrentY * frmPrintOut.PrintTextUnit)
                    ' Advances Y, so the next call without line-back starts below.
                    mintCurrentY = mintCurrentY + (Conversion.Fix(fontRes.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale))
                    strLine = ""
                    Exit Do
                End If
            Loop
        End If
        mblnLineBackFlg = False
        ' Disposes the per-call font.
        fontRes.Dispose()

    End Sub

    ''' <summary>
    ''' Only flags that another page follows. The framework then raises PrintPage again, and the
    ''' caller resumes from its saved position. The page number is counted here for the next header.
    ''' </summary>
    Private Sub NewPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The framework raises PrintPage again while this is True.
        e.HasMorePages = True
        ' The header on the next page shows this number, for example "2Page".
        mintPageNum = mintPageNum + 1

    End Sub

    ''' <summary>
    ''' Draws the page number right-aligned at the top, a rule under it, then one blank row. It runs
    ''' at the start of every page call and does nothing in text mode.
    ''' </summary>
    Private Function PrintHeader(ByVal intFileNo As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean

        '**********************************************************************************
        '*  機能      :   見出し印字処理ルーチン
        '*  返り値    :   True/False
        '*  機能説明  :
        '*  備考      :   見出しの印字をする
        '**********************************************************************************

        On Error GoTo ErrorHandler

        Dim strErr As String
        ' The header uses bold italic at the same scaled size as the body text.
        Dim fontRes As New System.Drawing.Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints * frmPrintOut.PrintFontScale, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Dim strPrint As String

        ' Text mode has no header and returns True.
        If intFileNo = 0 Then

            ' Right-aligns by subtracting the text width from the right edge mlngPrnW.
            mintCurrentX = mlngPrnW - e.Graphics.MeasureString(mintPageNum & "Page", fontRes).Width / frmPrintOut.PrintTextUnit
            ' The page number row is one pitch down.
            mintCurrentY = mlngFonH
            e.Graphics.DrawString(mintPageNum & "Page", fontRes, System.Drawing.Brushes.Black, mintCurrentX * frmPrintOut.PrintTextUnit, mintCurrentY * frmPrintOut.PrintTextUnit)
            Using penRule As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                ' The rule under the page number is drawn at 2 × mlngFonH.
                e.Graphics.DrawLine(penRule, 10, mlngFonH * 2, mlngPrnW, mlngFonH * 2)
            End Using
            ' The body starts two pitches down, and the blank row that follows moves past the
            ' rule.
            mintCurrentY = mlngFonH * 2
            strPrint = " "
            ' Moves Y one row below the rule before the body starts.
            PrintString(strPrint, mintLeftMargin, intFileNo, e)
        End If

ExitHere:
        ' Reached after the header is drawn, or right away in text mode.
        PrintHeader = True
        fontRes.Dispose()
        Exit Function

ErrorHandler:
        ' A warning sound plays only when sound is on.
        If gintSoundOnOff <> 0 Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
        End If
        ' Resource 10071 is the message shown.
        strErr = VB6.LoadResString(10071)
        gintResult = MsgBox(strErr, vbOKOnly + vbCritical, "PrintHeader")
        ' The caller stops on False.
        PrintHeader = False
    End Function

    ''' <summary>
    ''' Runs once per job. intSelectText is ByRef: a non-zero value is replaced by the number from
    ''' FreeFile, so the caller's local variable holds the real file number from here on. A file
    ''' with the same name is deleted first, then the file is opened for output with writes locked.
    ''' On the printer this measures the row pitch and page size instead. Both modes zero mintPos,
    ''' mintCnt and mintPosSub.
    ''' </summary>
    Private Function PrintInit(ByVal strFileName As String, ByRef intSelectText As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        '**********************************************************************************
        '*  機能      :   Printerの初期設定を行う
        '*  返り値    :   真/偽
        '*  機能説明  :
        '*  備考      :   文字列の印字をする
        '**********************************************************************************

        On Error GoTo ErrorHandler

        ' The pitch is measured with the form's font at its own size, without PrintFontScale.
        Dim fontRes As New System.Drawing.Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints, System.Drawing.FontStyle.Regular)
        ' Late-bound FileSystemObject, allowed because Option Strict is Off.
        Dim fsoFs As Object
        Dim fsoF As Object
        Dim strErr As String

        If intSelectText <> 0 Then
            '同じファイル名称の取り込みファイルが存在すれば（削除する）
            If Dir(strFileName) <> "" Then
                fsoFs = CreateObject("Scripting.FileSystemObject")
                fsoF = fsoFs.GetFile(strFileName)
                ' Deletes the old file before the new one is opened.
                fsoF.Delete()
                fsoFs = Nothing
                fsoF = Nothing
            End If
            'TEXT FILE　OPEN
            intSelectText = FreeFile
            ' Output mode creates the file; LockWrite stops others from writing to it while it is
            ' open.
            FileOpen(intSelectText, strFileName, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
            ' Clears any text left in the buffer from an earlier job.
            mstrTextOutBuff = ""
            ' In text mode the left margin is three spaces.
            mintLeftMargin = 3

        Else
            ' Row pitch is the font height plus 10. Assigning to an Integer rounds it to a whole
            ' number.
            mlngFonH = fontRes.GetHeight(e.Graphics) + 10
            ' Example: a page 1100 high converts to 279; with mlngFonH at 14, Int((279 + 50) / 14)
            ' gives 23 lines.
            mlngMaxLine = Int((ConvMillimeters(e.PageBounds.Height) + 50) / mlngFonH)

            ' With the example numbers, 14 × 23 = 322.
            mlngPrnH = mlngFonH * mlngMaxLine
            ' The right edge sits 15 units inside the page: a width of 850 converts to 215, giving
            ' 200.
            mlngPrnW = ConvMillimeters(e.PageBounds.Width) - 15

            ' The page number restarts at 1 only here, at the start of a job.
            mintPageNum = 1
            ' On the printer the margin is X 10, the same X where the rules start.
            mintLeftMargin = 10

            ' Clears any leftover line-back request.
            mblnLineBackFlg = False
            ' The line-back row starts at 0.
            mintLineBack = 0
        End If
        ' mintPosSub_2, mintChanNameCnt and mintMiscelCnt are not reset here; the report steps
        ' clear each of them before use.
        mintCnt = 0
        mintPos = 0
        mintPosSub = 0

        ' Disposes the measuring font.
        fontRes.Dispose()

        PrintInit = True

        Exit Function


ErrorHandler:
        If gintSoundOnOff <> 0 Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
        End If
        ' The message depends on the mode: 10072 for the file, 10071 for the printer.
        If intSelectText > 0 Then
            strErr = VB6.LoadResString(10072)
        Else
            strErr = VB6.LoadResString(10071)
        End If
        gintResult = MsgBox(strErr, vbOKOnly + vbCritical, "PrintInit")
        ' The caller returns on False.
        PrintInit = False

        Exit Function
    End Function

    ''' <summary>
    ''' Takes a size in hundredths of an inch, as PageBounds gives it, and returns whole
    ''' millimetres, since 1/100 inch is 0.254 mm. Example: 850 × 2.54 / 10 = 215.9, truncated to
    ''' 215.
    ''' </summary>
    Private Function ConvMillimeters(ByVal intInchesData As Integer) As Integer

        '**********************************************************************************
        '*  機能      :   CM*10to 0.1MM 変換
        '*  返り値    :   なし
        '*  機能説明  :
        '*  備考      :
        '**********************************************************************************
        ConvMillimeters = Fix(intInchesData * 2.54 / 10)
    End Function
 
    ''' <summary>
    ''' Prints encode item PrintNo for the system held in bits 0-2 of &amp;H32A. The items form a
    ''' fixed sequence. Each Select adds 1 to intEnc_System only when that item applies to the
    ''' system, so numbering has no gaps within a system. System 2 skips the items meant only for 0.
    ''' Returns True when item PrintNo exists, whether it was printed fully or interrupted, and
    ''' False when PrintNo is past the last item. intStrCnt returns the text-mode width of label
    ''' plus value, including their gaps.
    ''' </summary>
    Public Function blnPrintEncode(ByVal PrintNo As Short, ByVal intSelectText As Short, ByRef intStrCnt As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean

        '**********************************************************************************
        '*  機能      :   ENCODED情報の印字をする
        '*  返り値    :   True/False
        '*  機能説明  :
        '*  備考      :
        '**********************************************************************************
        On Error GoTo ErrorHandler

        ' intEnc_System counts the items that apply to the system so far, and so gives each one
        ' its printed number.
        Dim intEnc_System As Short          '汎用ｶｳﾝﾀ
        ' m holds the system code, 0 to 7.
        Dim m As Short                      '汎用ｶｳﾝﾀ
        Dim strPrint As String

        ' Default True; False is set only after every block has been passed.
        blnPrintEncode = True

        intEnc_System = 0

        ' Only bits 0-2 are kept.
        m = CShort(gbytMemoryMap(&H32A) And &H7)


        ' Item 1 applies to system 0 only.
        Select Case m
            Case 0
                ' On system 2 this block is skipped, so its first shared item becomes number 1.
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    ' Below 2 means the label is still to print.
                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 520 labels system 0's item 1, with the number padded to three
                        ' characters.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(520)

                        If intSelectText > 0 Then
                            ' Text position 3; intStrCnt then counts the characters up to the end
                            ' of the label.
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            ' On the printer the label is at X 12.
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        ' Width so far is the label length plus its 3-space gap; a 20-character
                        ' label gives 23.
                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                ' 1 means the label is not on the page yet.
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    ' Below 3 means the value is still to print.
                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_5ToneSet & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 7 after the label.
                            PrintString(strPrint, 7, intSelectText, e)
                        Else
                            ' On the printer encode values are at X 50.
                            PrintString(strPrint, 50, intSelectText, e)
                        End If

                        ' Adds the value and its gap: "[5]" with a gap of 7 turns 23 into 33.
                        intStrCnt = intStrCnt + Len(strPrint) + 7
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            ' 2 means only the value is left.
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    ' The item exists, so the function returns True even when the value is all
                    ' that was left to print.
                    Exit Function
                End If
        End Select
        ' Item 2 applies to systems 0 and 2, as number 2 and number 1.
        Select Case m
            Case 0, 2
                ' Shared items count for both systems.
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 523.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(523)

                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_TonePeriod & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 9; the same gap is added to intStrCnt.
                            PrintString(strPrint, 9, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' The width counts the gap, so "[100]" adds 5 + 9.
                        intStrCnt = intStrCnt + Len(strPrint) + 9
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Item 3: number 3 on system 0, number 2 on system 2.
        Select Case m
            Case 0, 2
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 524.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(524)

                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_EncodeDelay & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 8
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Item 4: number 4 on system 0, number 3 on system 2.
        Select Case m
            Case 0, 2
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 525.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(525)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_FirstToneTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 5.
                            PrintString(strPrint, 5, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 5
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' Items 5 to 11 apply to system 0 only.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 526, number 5.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(526)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_RepeatToneNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 5.
                            PrintString(strPrint, 5, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 5
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' Number 6, system 0 only.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 527.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(527)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_CallingTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 8
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' Number 7, system 0 only.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 528.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(528)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_EncodeFormat & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 7.
                            PrintString(strPrint, 7, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 7
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 8, system 0 only.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 529.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(529)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_APauseTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 8
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 9, system 0 only.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 530.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(530)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_REncodeNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 8
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 10, system 0 only.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 531.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(531)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_RFirstToneTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 3.
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 3
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' Number 11, system 0 only.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 532.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(532)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_BPauseTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 8
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Shared again: number 12 on system 0, number 4 on system 2.
        Select Case m
            Case 0, 2
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 533.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(533)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_AniEncodeNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 6.
                            PrintString(strPrint, 6, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 6
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 13 on system 0, number 5 on system 2.
        Select Case m
            Case 0, 2
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 534.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(534)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_AniEncodeMode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 5.
                            PrintString(strPrint, 5, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 5
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 14 on system 0, number 6 on system 2.
        Select Case m
            Case 0, 2
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 535.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(535)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        ' An empty interval prints "[]"; otherwise "sec" is added, as in
                        ' "[10sec]".
                        If gEncode.Enc_AniIntervalTime = "" Then     'AutoANIEncodeTime
                            strPrint = "[" & "]"
                        Else
                            strPrint = "[" & gEncode.Enc_AniIntervalTime & "sec]"
                        End If
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 3.
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 3
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select


        ' Number 15, system 0 only.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 545.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(545)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_DtmfEncode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 9.
                            PrintString(strPrint, 9, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 9
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select


        ' Number 16, system 0 only; resource 541 follows 545 in print order.
        Select Case m
            Case 0
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 541.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(541)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If
                    'STEP_CALL RESET
                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_CallRepeaterNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 3.
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 3
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select


        Select Case m
            ' This item applies only to system 2, so it takes the next number after the shared
            ' items.
            Case 2
                ' On system 2 this is number 7.
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 546.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(546)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If


                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_AttachDecodeNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 3.
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 3
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Last item: number 17 on system 0, number 8 on system 2.
        Select Case m
            Case 0, 2
                intEnc_System = intEnc_System + 1
                If intEnc_System = PrintNo Then

                    If mbytEncodePos < 2 Then
                        strPrint = VB6.Format(intEnc_System, "##0")
                        ' Resource 547.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(547)
                        If intSelectText > 0 Then
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 12, intSelectText, e)
                        End If

                        intStrCnt = Len(strPrint) + 3
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                Exit Function
                            End If
                        End If
                    End If


                    If mbytEncodePos < 3 Then
                        strPrint = "[" & gEncode.Enc_AutoANIencode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 5.
                            PrintString(strPrint, 5, intSelectText, e)
                        Else
                            PrintString(strPrint, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strPrint) + 5
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytEncodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select


        ' Reached when PrintNo is past the last item, or on systems 1 and 3 to 7, which no block
        ' applies to.
        blnPrintEncode = False

        ' Skips the handler.
        Exit Function

' On an error a message is shown, and the function returns whatever value its result held at that
' moment.
ErrorHandler:
        '** Encoded情報印字処理中にエラー発生

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & VB6.LoadResString(10076))

        ' Clears the error.
        Err.Clear()

    End Function
 
    ''' <summary>
    ''' Prints decode item PrintNo for the system in bits 0-2 of &amp;H342; only systems 0 and 3
    ''' have items. The numbering, return value and mbytDecodePos follow the same rules as
    ''' blnPrintEncode. intStartPos arrives as the text-mode width of the encode entry on the same
    ''' row.
    ''' </summary>
    Public Function blnPrintDecode(ByVal PrintNo As Short, ByVal blnEncodeFlg As Boolean, ByVal intSelectText As Short, ByVal intStartPos As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean


        '**********************************************************************************
        '*  機能      :   DECODED情報の印字をする
        '*  返り値    :   True/False
        '*  機能説明  :
        '*  備考      :   
        '**********************************************************************************
        On Error GoTo ErrorHandler

        ' intDec_System counts the decode items that apply to the system, as in blnPrintEncode.
        Dim intDec_System As Short        '汎用ｶｳﾝﾀ
        Dim strPrint As String

        ' False is set only after every block has been passed.
        blnPrintDecode = True

        intDec_System = 0

        ' Gap before the decode label in text mode, so it starts at column 42. An encode part 33
        ' wide gives 9 spaces. One wider than 42 gives none. With no encode entry (0) the gap is
        ' 42.
        If intStartPos > 42 Then
            intStartPos = 0
        Else
            intStartPos = 42 - intStartPos
        End If


        ' Items 1 to 6 apply to systems 0 and 3.
        Select Case gbytMemoryMap(&H342) And &H7
            ' Item 1 on both systems.
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 910, number 1.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(910)

                        ' The decode label shares the encode entry's line only when there is one.
                        ' Otherwise it starts its own row and may break the page.
                        If blnEncodeFlg = True Then
                            ' Otherwise the flag stays clear, the label starts a new row, and it
                            ' can break the page.
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            ' In text mode the label follows the computed gap, at column 42.
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            ' On the printer the decode label is always at X 97 and its value at X
                            ' 135, whatever the encode entry's width.
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                ' 1 means the label is not on the page yet.
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_DecodeNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 9.
                            PrintString(strPrint, 9, intSelectText, e)
                        Else
                            ' On the printer decode values are at X 135.
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            ' 2 means only the value is left.
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    ' Leaves with True.
                    Exit Function
                End If
        End Select

        ' Item 2 on both systems.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 911.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(911)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_BeepTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 10.
                            PrintString(strPrint, 10, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e) 'ＢＥＥＰＴＩＭＥ
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If


                    Exit Function
                End If
        End Select


        ' Item 3.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 912.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(912)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_GroupNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 10.
                            PrintString(strPrint, 10, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If


                    Exit Function
                End If
        End Select


        ' Item 4.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 913.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(913)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If


                    If mbytDecodePos < 3 Then

                        strPrint = "[" & gDecode.Dec_GroupMode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 9.
                            PrintString(strPrint, 9, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If


                    Exit Function
                End If
        End Select
        ' Item 5.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 914.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(914)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_GroupDigit & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If

                    Exit Function
                End If
        End Select
        ' Item 6.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 915.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(915)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_MonitorOutMode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 3.
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If

                    Exit Function
                End If
        End Select
        ' Item 7 on system 0 only.
        Select Case gbytMemoryMap(&H342) And &H7
            ' Number 7 on system 0.
            Case 0
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 916.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(916)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()


                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_AnswerNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 9.
                            PrintString(strPrint, 9, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' Item 7 on system 3 only.
        Select Case gbytMemoryMap(&H342) And &H7
            ' Number 7 on system 3.
            Case 3

                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 917.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(917)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If


                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_AnswerTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select


        ' Number 8 on both systems.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 918.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(918)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＡＲからでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If


                    If mbytDecodePos < 3 Then
                        ' An empty reset time prints "[]"; otherwise "sec" is added.
                        If gDecode.Dec_AutoResetTime = "" Then
                            strPrint = "[" & "]"
                        Else
                            ' For example "[5sec]".
                            strPrint = "[" & gDecode.Dec_AutoResetTime & "sec]"
                        End If
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 4.
                            PrintString(strPrint, 4, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If

                    Exit Function
                End If
        End Select

        ' Number 9 on both systems.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 919.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(919)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_AutoResetMode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 4.
                            PrintString(strPrint, 4, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 10 on both systems.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 920.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(920)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If

                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_ResetNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 10.
                            PrintString(strPrint, 10, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE Sub Tone Select
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select


        ' Number 11 on both systems.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 921.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(921)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()


                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_DisplayDigit & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 6.
                            PrintString(strPrint, 6, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE 1st Tone Select
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' Number 12, system 0 only.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 923.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(923)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_FixDisplayDigit & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 2.
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' Number 13, system 0 only.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 924.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(924)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If


                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_LimitedDecode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 5.
                            PrintString(strPrint, 5, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE  1 Digit Select
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Shared again: number 14 on system 0, number 12 on system 3.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 925.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(925)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If


                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_AniReceive & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE << MSG ANI ENCODE 1 >>
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' Number 15 on system 0, number 13 on system 3.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 926.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(926)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_AniDisplayDigit & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 2.
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE Fixed 1st Digit
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 16 on system 0, number 14 on system 3.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 927.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(927)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_EmgCallReceive & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 3.
                            PrintString(strPrint, 3, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 17 on system 0, number 15 on system 3.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 928.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(928)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_EmgReceive & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 2.
                            PrintString(strPrint, 2, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE （SINGLE TONE）
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Number 18 on system 0, number 16 on system 3.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then

                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 929.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(929)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strPrint = "[" & gDecode.Dec_KillNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 11.
                            PrintString(strPrint, 11, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)  'DECODE  Kill No.
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then mbytDecodePos = 2
                        End If
                    End If
                    Exit Function
                End If
        End Select
        ' Last item: number 19 on system 0, number 17 on system 3.
        Select Case gbytMemoryMap(&H342) And &H7
            Case 0, 3
                intDec_System = intDec_System + 1
                If intDec_System = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strPrint = VB6.Format(intDec_System, "##0")
                        ' Resource 930.
                        strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " " & Compatibility.VB6.LoadResString(930)

                        If blnEncodeFlg = True Then
                            mblnLineBackFlg = True
                        End If

                        If intSelectText > 0 Then
                            PrintString(strPrint, intStartPos, intSelectText, e)
                        Else
                            PrintString(strPrint, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        '罫線設定後ページＥＮＤでいったん改ページ
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    'KILL STATUS START
                    If mbytDecodePos < 3 Then
                        'KILL OFF（N0.20）MSG

                        If (gbytMemoryMap(&H351) And &HF0) = &HA0 Then
                            ' Kill status comes from the high nibble of byte &H351: &HA0 means ON,
                            ' anything else OFF. The result is also stored in
                            ' gDecode.Dec_KillStatus.
                            gDecode.Dec_KillStatus = "ON"
                        Else
                            ' Any high nibble other than &HA prints OFF.
                            gDecode.Dec_KillStatus = "OFF"
                        End If

                        ' For example "[ON]".
                        strPrint = "[" & gDecode.Dec_KillStatus & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Text gap 8.
                            PrintString(strPrint, 8, intSelectText, e)
                        Else
                            PrintString(strPrint, 135, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            ' On a break this item leaves with True.
                            If e.HasMorePages Then
                                ' 2 means only the value is left.
                                mbytDecodePos = 2
                                Exit Function
                            End If
                        End If
                    End If
                End If
        End Select


        ' Reached when PrintNo is past the last decode item. It is also reached after the kill
        ' status item prints without a page break, because that item has no Exit Function. Either
        ' way the caller stops asking for decode items.
        blnPrintDecode = False


        ' Skips the handler.
        Exit Function

ErrorHandler:
        '** Decoded情報印字処理中にエラー発生

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & VB6.LoadResString(10076))

        ' Clears the error after the message; the result is whatever value it held when the error
        ' was raised.
        Err.Clear()
    End Function

    Private Structure mCOUNTER_
        Dim PROGRAMBLE As Short
        Dim SWALLOW As Byte
    End Structure

End Class
