Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Imports System.Drawing.Printing

''' <summary>
''' Renders the report one page per call of blnPrintAllData or blnPrintChannelData, either to a
''' printer (intSelectText = 0) or to a text file (any other value). A printed page stops as soon as
''' a row no longer fits. The fields below remember how far the report got, so the next call resumes
''' at that point. Both reports share these fields, so one report must finish before the other
''' starts.
''' </summary>
Friend Class clsPrint59KS
    '
    ''変数定義
    Private cintPageNum As Short                      'ページ番号
    ''' <summary>
    ''' In text output this is a number of leading spaces (3), not a distance.
    ''' </summary>
    Private cintLeftMargin As Short                      '左余白(㎜単位)
    ''' <summary>
    ''' Holds the Y of the row drawn last. A line-back string is drawn at this Y so that it shares
    ''' that row.
    ''' </summary>
    Private cintLineBack As Short                      '一行戻しのためのY座標保管領域
    ''' <summary>
    ''' clngFonH is the row pitch used by the page-end test and the header, clngMaxLine is the
    ''' number of rows allowed per page, and clngPrnW is the right edge used for rules, wrapping and
    ''' the page number. clngPrnH is pitch times rows. All four are set only in the printer branch
    ''' of PrintInit, and text output never reads them.
    ''' </summary>
    Private clngFonH, clngPrnH, clngPrnW, clngMaxLine As Integer    'フォントの高さ、印刷領域、印刷幅、1ページの行数
    ''' <summary>
    ''' This is a one-shot flag. Set it to True just before a PrintString call to append to the
    ''' current row instead of starting a new one. PrintString clears it again.
    ''' </summary>
    Private cblnLineBackFlg As Boolean             '一行戻しフラグ
    ''' <summary>
    ''' Holds the text row being built. It is written to the file only when the next row starts, or
    ''' at the end of the report.
    ''' </summary>
    Private cstrTextOutBuff As String                     'イメージバッファ(TEXT出力用)
    ''' <summary>
    ''' These are printer positions. PrintHeader puts Y near the top at the start of each page call.
    ''' Each PrintString that starts a new row moves Y down by the font height, and rules are drawn
    ''' at whatever Y the previous row left. X only copies the start position of the last string
    ''' drawn.
    ''' </summary>
    Private cintCurrentX, cintCurrentY As Integer             '現在のＸ、Ｙ座標
    ''' <summary>
    ''' True once a page has been cut short, so that the next page call skips PrintInit.
    ''' </summary>
    Private mblnNoInit As Boolean
    ''' <summary>
    ''' mintPos is the number of the last top-level step that finished. Step N runs only while
    ''' mintPos &lt; N. A step that hits the page end stores N - 1 so that it is replayed on the
    ''' next page. mintPosSub and mintPosSub_2 do the same one and two levels down. mintCnt and
    ''' mintChanNameCnt keep the loop index that was reached.
    ''' </summary>
    Private mintCnt, mintChanNameCnt, mintPos, mintPosSub, mintPosSub_2 As Integer
    ''' <summary>
    ''' Records whether the encode side of the paired encode/decode listing still has items. The
    ''' listing step copies it into a local at the start of each page call and writes the local back
    ''' only after a full row. A row cut by a page break is therefore replayed with the flags it
    ''' started with.
    ''' </summary>
    Private mblnEncodeFlg As Boolean
    ''' <summary>
    ''' The decode counterpart of mblnEncodeFlg. It is kept the same way, and both are set True
    ''' together just before the paired listing starts.
    ''' </summary>
    Private mblnDecodeFlg As Boolean
    ''' <summary>
    ''' The last menu item number printed, so numbering continues across pages.
    ''' </summary>
    Private mintMiscelCnt As Integer
    ''' <summary>
    ''' The pending column padding for text output in ChannelPrint, saved across a resume.
    ''' </summary>
    Private mintSpace As Integer
    Private mintMAddress As Integer
    ''' <summary>
    ''' The step reached within the current encode item and decode item. Below 2 the label is
    ''' replayed; below 3 the bracketed value is replayed.
    ''' </summary>
    Private mbytEncodePos As Byte
    ''' <summary>
    ''' The listing loop sets each of these back to 0 once its item has finished. A non-zero value
    ''' therefore survives into the next call only when that item was cut by a page break.
    ''' </summary>
    Private mbytDecodePos As Byte
    'Callの時系列プリント用
    Private Structure COUNTER_
        Dim PROGRAMBLE As Short
        Dim SWALLOW As Byte
    End Structure
    ''' <summary>
    ''' A dynamic array declared without bounds, so it needs a ReDim before any element is read or
    ''' written.
    ''' </summary>
    Private typCounter() As COUNTER_
    Private Enum RXTX_
        TX
        RX
    End Enum
    Private Enum SIZE_
        MAP_59KS = 509
        MAP_51BS = 197
    End Enum

    'メニュー選択による全てのデータの印刷
    Public Function blnPrintAllData(ByVal strFileName As String, ByVal intSelectText As Short, ByVal e As Printing.PrintPageEventArgs) As Boolean
        ' The forms are held only long enough to create them, load their settings and close them
        ' before anything is output.
        Dim Frm As frmChannel
        Dim Frm2 As frmChannelName
        Dim Frm3 As frmDecodeSet
        Dim Frm4 As frmEncodeSet
        Dim Frm5 As frmMiscellaneous
        Dim Frm6 As frmScanSet
        ' Several steps share these locals. intK is the menu number, then the encode/decode row,
        ' then the code-table row, and finally the name-table column. i is both a loop counter and
        ' the encode width handed to blnPrintDecode. None of them survives between page calls,
        ' which is why each loop restarts from a saved field.
        Dim intK, intL, intM, intPrgCh, intBit, i As Short
        ' Byte offsets into gbytMemoryMap: intChNo for the code-table digits and intChNo2 for the
        ' code-table names.
        Dim intChNo, intChNo2 As Integer
        Dim strTitle As String
        Dim str1ToF, str1ToF9 As String
        Dim blnEncodeFlg, blnDecodeFlg As Boolean
        Dim ver As Version

        '変数初期化
        '---<Modify V2.8A begin>---
        Dim asm As Reflection.Assembly
        ' The version is read on every call, but only the title step uses it.
        asm = Reflection.Assembly.GetExecutingAssembly()
        ver = asm.GetName.Version
        '---<Modify V2.8A end>---

        str1ToF = "1234567890ABCDEF"
        ' The two strings pair up by position: the character at a position in str1ToF maps to the
        ' character at the same position in str1ToF9. Each has 16 characters, one per possible
        ' nibble value, so every nibble finds a match.
        str1ToF9 = "123456789D0*#ABC"
        '---<Modify V2.8A begin>---
        Frm5 = New frmMiscellaneous
        ' Each settings form is created, asked for its stored settings through subSetIniData, and
        ' closed. This runs at the top of every page call, before the resume checks, so it repeats
        ' on each page and not only the first. Each result lands in gblnResult, and the method
        ' goes on to print whatever the result.
        gblnResult = Frm5.subSetIniData
        Frm5.Close()
        ' frmChannel is created and closed with no call in between.
        Frm = New frmChannel
        Frm.Close()
        Frm3 = New frmDecodeSet
        gblnResult = Frm3.subSetIniData
        Frm3.Close()
        Frm4 = New frmEncodeSet
        gblnResult = Frm4.subSetIniData
        Frm4.Close()
        Frm2 = New frmChannelName
        gblnResult = Frm2.subSetIniData
        Frm2.Close()
        Frm6 = New frmScanSet
        gblnResult = Frm6.subSetIniData
        Frm6.Close()
        '---<Modify V2.8A end>---
        Application.DoEvents()

        '初期処理
        If mblnNoInit = False Then
            ' mblnNoInit is False on the first page call of a report and after a report finishes,
            ' so PrintInit runs only then. A failed PrintInit has already shown its message, and
            ' the jump returns False. intSelectText is ByVal here, so the file number PrintInit
            ' returns lives only for this call. Text output never reaches a page end, so the whole
            ' file is written in this one call.
            If Not PrintInit(strFileName, intSelectText, e) Then GoTo L0
            Application.DoEvents()
        End If
        'ヘッダー部印刷
        If PrintHeader(intSelectText, e) = False Then Exit Function
        ' PrintHeader has already run on this call, and on a resumed page call too. For printer
        ' output it moved Y below the page-number rule before any step draws. A False result above
        ' exits with the function still False, the same outcome as the jump to L0.
        Application.DoEvents()
        'ヘッダー部印刷
        If mintPos < 2 Then
            ' The title is resource string 290, then the running assembly's name in parentheses,
            ' then its version.
            strTitle = VB6.LoadResString(290) & "   "
            ' Only Major.Minor.Build of the assembly version is shown; Revision is dropped.
            strTitle = strTitle & " Data printer(" & _
                Reflection.Assembly.GetExecutingAssembly.GetName.Name & ")" & _
                "    Version " & _
                ver.Major & "." & _
                ver.Minor & "." & _
                ver.Build
            ' The extra title is added only when gstrPrintTitleName holds text, and it is wrapped
            ' in double angle brackets.
            If gstrPrintTitleName <> "" Then strTitle = strTitle & "  << " & gstrPrintTitleName & " >>"
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                ' Only NewPage sets HasMorePages in this class, and only when PrintString refused
                ' a new row. True here therefore means the title was not drawn and must come first
                ' on the next page.
                If e.HasMorePages = True Then
                    mintPos = 1
                    ' The jump skips all later steps and the closing code. mblnNoInit stays True
                    ' and the function returns False, so the next page call resumes from the
                    ' stored step instead of starting over.
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 3 Then
            ' The date and time are read when this step runs, so a replay of this row on the next
            ' page shows the time of that later call. Concatenation converts both values to text
            ' in the current culture's formats.
            strTitle = "Date/Time    " & Today & "    " & TimeOfDay
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 2
                    GoTo L0
                End If
            End If
        End If

        ' Step 3 puts a blank row between the date line and the first rule.
        If mintPos < 4 Then
            ' A single space is used, not an empty string. PrintString draws nothing and keeps Y
            ' for an empty string, so "" would give no blank row.
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 3
                    GoTo L0
                End If
            End If
        End If

        ' Step 4 draws the rule under the header rows. On paper it runs from X 10 to the right
        ' edge clngPrnW at the current Y, drawn with a black pen 0.2 wide.
        If mintPos < 5 Then
            If intSelectText > 0 Then
                ' Text output uses 76 dashes for the rule. Printer output draws a line at the
                ' current Y without moving Y, so the blank row that follows provides the gap below
                ' it.
                strTitle = New String("-", 76)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Else
                'ラインを引く
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY, clngPrnW, cintCurrentY)
                If e.HasMorePages = True Then
                    mintPos = 4
                    GoTo L0
                End If
            End If
        End If

        ' Step 5 adds the blank row that gives the gap below the rule, because drawing the rule
        ' did not move Y.
        If mintPos < 6 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 5
                    GoTo L0
                End If
            End If
        End If

        ' The identity row joins three parts: eight characters taken from bytes 232 to 239, the
        ' PIN or blanks from bytes 160 to 162 with the extra number in byte 163, and the IF value
        ' of the model selected by byte 14.
        If mintPos < 7 Then
            ' ''''<SELNo><PIN><IF>
            strTitle = "SEL No=" & Chr(gbytMemoryMap(232)) & Chr(gbytMemoryMap(233)) & Chr(gbytMemoryMap(234)) & _
                        Chr(gbytMemoryMap(235)) & Chr(gbytMemoryMap(236)) & Chr(gbytMemoryMap(237)) & _
                        Chr(gbytMemoryMap(238)) & Chr(gbytMemoryMap(239))

            ' When byte 160 is 255, blanks take the place of the PIN digits.
            If gbytMemoryMap(160) = 255 Then
                ' Text output puts two spaces before PIN and the printer puts seven. The seven
                ' blanks after the equals sign are as wide as the space and six digits a full PIN
                ' would use.
                If intSelectText > 0 Then
                    strTitle = strTitle & "  PIN =       "
                Else
                    strTitle = strTitle & "       PIN =       "
                End If
            Else
                If intSelectText > 0 Then
                    strTitle = strTitle & "  PIN = "
                Else
                    strTitle = strTitle & "       PIN = "
                End If
                ' PIN digits are packed two per byte in bytes 160 to 162, low nibble first. They
                ' end at the first nibble equal to F, so there are at most six digits. Example:
                ' 160 = &H21 and 161 = &HF3 give "123".
                intBit = 160
                Do While intBit <= 162
                    If (gbytMemoryMap(intBit) And &HF) = &HF Then Exit Do
                    strTitle = strTitle & (gbytMemoryMap(intBit) And &HF)
                    If (gbytMemoryMap(intBit) And &HF0) = &HF0 Then Exit Do
                    ' Masking first leaves a multiple of 16, so the division gives a whole number
                    ' and no decimal point reaches the text. For example, &H30 gives 3.
                    strTitle = strTitle & (gbytMemoryMap(intBit) And &HF0) / 16
                    intBit = intBit + 1
                Loop
            End If

            ' A non-zero byte 163 is shown in decimal after a slash, so 5 adds " / 5". Zero adds
            ' nothing.
            If gbytMemoryMap(163) <> 0 Then
                strTitle = strTitle & " / "
                strTitle = strTitle & CStr(gbytMemoryMap(163))
            End If

            ' Byte 14 indexes gtypRM59KS. The format keeps a spaced sign: 45.1 prints as "+
            ' 45.100" and -21.4 prints as "- 21.400".
            If intSelectText > 0 Then
                ' The value of byte 14 is used directly as the index, so it has to lie within the
                ' bounds of gtypRM59KS.
                strTitle = strTitle & "  IF = " & _
                            VB6.Format(gtypRM59KS(gbytMemoryMap(14)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            Else
                strTitle = strTitle & "    IF = " & _
                            VB6.Format(gtypRM59KS(gbytMemoryMap(14)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            End If
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 6
                    GoTo L0
                End If
            End If
        End If

        ' Steps 7 to 9 repeat the blank, rule and blank pattern that frames each section of the
        ' report.
        If mintPos < 8 Then
            ' ''''1 byteSpace処理
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 7
                    GoTo L0
                End If
            End If
        End If

        ' Step 8 draws the second rule; in text output it is another 76 dashes.
        If mintPos < 9 Then
            If intSelectText > 0 Then
                strTitle = New String("-", 76)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Else
                'ラインを引く
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY, clngPrnW, cintCurrentY)
                If e.HasMorePages = True Then
                    mintPos = 8
                    GoTo L0
                End If
            End If
        End If

        ' Step 9 gives the gap below the second rule, before the menu heading.
        If mintPos < 10 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 9
                    GoTo L0
                End If
            End If
        End If

        ' The section heading puts resource 321 and the word Menu inside angle brackets.
        If mintPos < 11 Then
            strTitle = "< " & VB6.LoadResString(321) & "  Menu >"
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 10
                    GoTo L0
                End If
            End If
            ' Menu numbering restarts here, and only once the section title has printed.
            mintMiscelCnt = 0
        End If

        ' intK restarts from the last stored number, so items printed on an earlier page keep
        ' their numbers. mintMiscelCnt is stored only after a label prints. A label cut by a page
        ' break is therefore given the same number when it is replayed.
        intK = mintMiscelCnt
        ' Bit 0 of byte 45 chooses between two layouts that reuse step numbers 11 to 13. When the
        ' bit is set, labels 400 and 401 print, then Mis_SquelchSetFix goes on the row of 401.
        ' When it is clear, label 400 prints with Mis_SquelchSetVar on its row, then label 401
        ' prints alone. The bit is read again on every page call.
        If (gbytMemoryMap(45) And &H1) = &H1 Then         'Squelch Level Setting.
            ' Step 11 in this layout prints label 400 by itself, with its value added only after
            ' label 401.
            If mintPos < 12 Then
                ' intK goes up before the label is built. The first menu item after the heading is
                ' therefore numbered 1, because mintMiscelCnt was just set to 0.
                intK = intK + 1
                strTitle = VB6.Format(intK, "##0")
                ' Right-aligns the number in 3 characters: 7 gives "  7" and 12 gives " 12".
                strTitle = Right$("  " & strTitle, 3) & " "
                strTitle = strTitle & VB6.LoadResString(400)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
                Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 11
                        GoTo L0
                    End If
                End If
                mintMiscelCnt = intK
            End If

            ' Step 12 prints label 401 as its own row. The fixed squelch value printed by step 13
            ' is then added to this row.
            If mintPos < 13 Then
                intK = intK + 1
                strTitle = VB6.Format(intK, "##0")
                strTitle = Right$("  " & strTitle, 3) & " "
                strTitle = strTitle & VB6.LoadResString(401)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
                Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 12
                        GoTo L0
                    End If
                End If
                mintMiscelCnt = intK
            End If

            ' Each value is printed as a line-back string on its label's row. In text output the
            ' second argument is the number of spaces after the label, chosen per label; in
            ' printer output it is X 60 for every value.
            If mintPos < 14 Then
                ' The fixed squelch value is printed inside square brackets as it is stored.
                strTitle = "[" & gMiscel.Mis_SquelchSetFix & "]"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    ' No gap is used because in the file the value follows label 401 directly. In
                    ' the other layout, label 400 is padded to 25 characters first.
                    PrintString(strTitle, 0, intSelectText, e)
                Else
                    PrintString(strTitle, 60, intSelectText, e)
                End If
                Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 13
                        GoTo L0
                    End If
                End If
            End If
        Else
            ' Without the bit, step 11 prints label 400 padded out. The variable squelch value
            ' then joins that row in step 12.
            If mintPos < 12 Then
                intK = intK + 1
                strTitle = VB6.Format(intK, "##0")
                strTitle = Right$("  " & strTitle, 3) & " "
                strTitle = strTitle & VB6.LoadResString(400)
                ' Pads the label to 25 characters, so in text output the value that follows starts
                ' at column 25.
                strTitle = strTitle & Space(25 - Len(strTitle))
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
                Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 11
                        GoTo L0
                    End If
                End If
                mintMiscelCnt = intK
            End If

            If mintPos < 13 Then
                ' In the file this value lands at column 25 because the label was already padded
                ' to that width, so it needs no gap of its own.
                strTitle = "[" & gMiscel.Mis_SquelchSetVar & "]"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strTitle, 0, intSelectText, e)
                Else
                    PrintString(strTitle, 60, intSelectText, e)
                End If
                Application.DoEvents()
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 12
                        GoTo L0
                    End If
                End If
            End If

            ' Label 401 stands alone in this layout and carries no value.
            If mintPos < 14 Then
                intK = intK + 1
                strTitle = VB6.Format(intK, "##0")
                strTitle = Right$("  " & strTitle, 3) & " "
                strTitle = strTitle & VB6.LoadResString(401)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mintPos = 13
                        GoTo L0
                    End If
                End If
                mintMiscelCnt = intK
            End If
        End If

        ' From step 14 on, both layouts run the same steps.
        If mintPos < 15 Then
            ' Both layouts printed two labels before this one, so item 402 is number 3 in either
            ' layout.
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(402)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 14
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        ' Each value step from here on follows the label step before it and is drawn on that
        ' label's row.
        If mintPos < 16 Then
            ' The unit goes inside the brackets after a space, so a value of 30 prints as "[30
            ' Sec]".
            strTitle = "[" & gMiscel.Mis_TtlTime & " Sec]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                ' In the file, the gap after each label is a fixed number per item and does not
                ' depend on the label's length. A longer or shorter label resource therefore moves
                ' its value's column. On paper every value starts at X 60, whatever the label's
                ' length.
                PrintString(strTitle, 13, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 15
                    GoTo L0
                End If
            End If
        End If

        ' Item 406 is the next numbered label. Its number is stored only once the label has been
        ' drawn.
        If mintPos < 17 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(406)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 16
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 18 Then
            ' The power-off time is shown as stored, with no unit added.
            strTitle = "[" & gMiscel.Mis_PowOffTime & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 9, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 17
                    GoTo L0
                End If
            End If
        End If

        ' Item 407 follows. A page break on this label stores step 18 and replays the label with
        ' the same number.
        If mintPos < 19 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(407)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 18
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 20 Then
            ' The transmit-inhibit setting goes inside brackets 11 spaces after its label in the
            ' file.
            strTitle = "[" & gMiscel.Mis_TxInhibit & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 11, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 19
                    GoTo L0
                End If
            End If
        End If

        ' Item 408 follows, with its value on the same row.
        If mintPos < 21 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(408)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 20
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 22 Then
            ' The power-save time is bracketed without a unit, 6 spaces after the label in the
            ' file.
            strTitle = "[" & gMiscel.Mis_PowerSaveTime & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 6, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 21
                    GoTo L0
                End If
            End If
        End If

        ' Item 410 is the next label; the resource numbers skip 409.
        If mintPos < 23 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(410)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 22
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 24 Then
            ' This value goes 4 spaces after its label in the file, or at X 60 on paper.
            strTitle = "[" & gMiscel.Mis_DecOutAlways & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 4, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 23
                    GoTo L0
                End If
            End If
        End If

        ' Item 411 is the label for the VOX reset time.
        If mintPos < 25 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(411)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 24
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 26 Then
            ' An empty value prints as "[]" without the unit.
            If gMiscel.Mis_VOXResetTime = "" Then
                strTitle = "[]"
            Else
                ' Here the unit is written straight after the value, with no space: 5 prints as
                ' "[5sec]".
                strTitle = "[" & gMiscel.Mis_VOXResetTime & "sec]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 7, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 25
                    GoTo L0
                End If
            End If
        End If

        ' Item 412 is the label for the transmit power change setting.
        If mintPos < 27 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(412)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 26
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 28 Then
            ' The value is bracketed as stored, 6 spaces after its label in the file.
            strTitle = "[" & gMiscel.Mis_TxPowerChange & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 6, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 27
                    GoTo L0
                End If
            End If
        End If

        ' Item 413 is the label for the power-on resume setting.
        If mintPos < 29 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(413)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 28
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 30 Then
            ' The power-on resume value goes 6 spaces after its label in the file, or at X 60 on
            ' paper.
            strTitle = "[" & gMiscel.Mis_PowerOnResume & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 6, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 29
                    GoTo L0
                End If
            End If
        End If

        ' Item 435 is printed next, out of resource order, as the key assignment line.
        If mintPos < 31 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(435)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 30
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 32 Then
            ' The three key assignments share one pair of brackets, joined by a slash and a space.
            ' Values A, B and C print as "[PTT=A/ CALL=B/ MUTE=C]".
            strTitle = "[PTT=" & gMiscel.Mis_PttKey
            strTitle = strTitle & "/ CALL=" & gMiscel.Mis_CellKey
            strTitle = strTitle & "/ MUTE=" & gMiscel.Mis_MuteKey & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 8, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 31
                    GoTo L0
                End If
            End If
        End If

        ' Item 414 is the label for the starting channel.
        If mintPos < 33 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(414)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 32
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 34 Then
            ' The starting channel value is bracketed as stored, 5 spaces after its label.
            strTitle = "[" & gMiscel.Mis_StartingChannel & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 5, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 33
                    GoTo L0
                End If
            End If
        End If

        ' Item 415 is the label for the starting message.
        If mintPos < 35 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(415)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 34
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 36 Then
            ' The starting message is bracketed as stored, 5 spaces after its label in the file.
            strTitle = "[" & gMiscel.Mis_StartingMessage & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 5, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 35
                    GoTo L0
                End If
            End If
        End If

        ' Item 416 is the label for the tone system change setting.
        If mintPos < 37 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(416)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 36
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 38 Then
            ' The tone system change value goes 3 spaces after its label in the file.
            strTitle = "[" & gMiscel.Mis_ToneSystemChange & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 3, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 37
                    GoTo L0
                End If
            End If
        End If

        ' Item 417 is the label for the information display setting.
        If mintPos < 39 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(417)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 38
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 40 Then
            ' The information display value goes 3 spaces after its label in the file.
            strTitle = "[" & gMiscel.Mis_InfomationDisplay & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 3, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 39
                    GoTo L0
                End If
            End If
        End If

        ' Item 419 is the label for automatic voice mute; the resource numbers skip 418.
        If mintPos < 41 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(419)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 40
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 42 Then
            ' The value goes 6 spaces after its label in the file, or at X 60 on paper.
            strTitle = "[" & gMiscel.Mis_AutoVoiceMute & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 6, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 41
                    GoTo L0
                End If
            End If
        End If

        ' Items 422, 423 and 424 are the three key-assignment labels that end the menu section.
        If mintPos < 43 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(422)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 42
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 44 Then
            ' The F0 key assignment goes 9 spaces after its label in the file.
            strTitle = "[" & gMiscel.Mis_F0KeyAssign & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 9, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 43
                    GoTo L0
                End If
            End If
        End If

        ' Item 423 is the F1 key label. It is numbered one above the F0 item.
        If mintPos < 45 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(423)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 44
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 46 Then
            ' The F1 key assignment goes 8 spaces after its label in the file.
            strTitle = "[" & gMiscel.Mis_F1KeyAssign & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 8, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 45
                    GoTo L0
                End If
            End If
        End If

        ' Item 424 is the last menu label.
        If mintPos < 47 Then
            intK = intK + 1
            strTitle = VB6.Format(intK, "##0")
            strTitle = Right$("  " & strTitle, 3) & " "
            strTitle = strTitle & VB6.LoadResString(424)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 46
                    GoTo L0
                End If
            End If
            mintMiscelCnt = intK
        End If

        If mintPos < 48 Then
            ' The OPT key assignment goes 4 spaces after its label in the file. It is the last
            ' value of the menu section.
            strTitle = "[" & gMiscel.Mis_OPTKeyAssign & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 4, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 47
                    GoTo L0
                End If
            End If
            ' Clears the counters that ChannelPrint resumes from. This happens only after the last
            ' menu value has printed.
            mintMiscelCnt = 0
            mintCnt = 0
            mintPosSub = 0
            mintPosSub_2 = 0
        End If

        ' ChannelPrint keeps its own position in mintPosSub, mintCnt and mintPosSub_2. When it
        ' stops at a page end, this step stores 48 and runs again on the next page, and
        ' ChannelPrint carries on from its saved row and field instead of starting over.
        If mintPos < 49 Then
            'Channel Print
            ChannelPrint(intSelectText, e)
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 48
                    GoTo L0
                End If
            End If
        End If

        ' The blank row and the rule that follow close the channel table before the encode/decode
        ' part begins.
        If mintPos < 50 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 49
                    GoTo L0
                End If
            End If
        End If

        ' Step 51 draws the rule between the channel table and the encode/decode part.
        If mintPos < 51 Then
            If intSelectText > 0 Then
                strTitle = New String("-", 76)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Else
                'ラインを引く
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY, clngPrnW, cintCurrentY)
            End If
            ' Step 52 prints the strTitle that is set here.
            strTitle = " "
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 50
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 52 Then
            ' Step 52 gives the gap below the rule before the encode title.
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 51
                    GoTo L0
                End If
            End If
        End If

        ' Step 53 opens the encode/decode part with the encode type name.
        If mintPos < 53 Then
            ' The low nibble of byte 42 selects the encode type, and only 0 to 4 have a name. The
            ' same value chooses the encode items in blnPrintEncode and the encode sections below.
            Select Case gbytMemoryMap(42) And &HF        'No.500
                Case 0
                    ' The resource numbers do not follow type order: type 0 shows 504 and type 3
                    ' shows 501.
                    strTitle = "Encode=" & VB6.LoadResString(504)
                Case 1
                    strTitle = "Encode=" & VB6.LoadResString(500)
                Case 2
                    strTitle = "Encode=" & VB6.LoadResString(502)
                Case 3
                    strTitle = "Encode=" & VB6.LoadResString(501)
                Case 4
                    strTitle = "Encode=" & VB6.LoadResString(503)
                Case Else
                    strTitle = "Encode=?????"
            End Select

            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 52
                    GoTo L0
                End If
            End If
        End If

        ' Step 54 adds the decode type to the same row and prepares the paired listing.
        If mintPos < 54 Then
            ' The low 3 bits of byte 66 select the decode type, and only 0 to 2 have a name.
            Select Case gbytMemoryMap(66) And &H7
                Case 0
                    strTitle = "Decode=" & VB6.LoadResString(903)
                Case 1
                    strTitle = "Decode=" & VB6.LoadResString(900)
                Case 2
                    strTitle = "Decode=" & VB6.LoadResString(901)
                Case Else
                    strTitle = "Decode=?????"
            End Select
            ' The decode type shares the Encode row: X 95 on paper, or 24 spaces after the encode
            ' text in the file.
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 24, intSelectText, e)
            Else
                PrintString(strTitle, 95, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 53
                    GoTo L0
                End If
            End If
            ' Starts the paired encode/decode listing at row 1 with both sides still open.
            mintCnt = 0
            mblnEncodeFlg = True
            mblnDecodeFlg = True
            mbytEncodePos = 0
            mbytDecodePos = 0
        End If

        ' Step 55 is the paired listing. It is one step in mintPos, with its own row and item
        ' positions kept in mintCnt, mbytEncodePos and mbytDecodePos.
        If mintPos < 55 Then
            ' Each pass prints row intK + 1, with the encode item on the left and the decode item
            ' on the right of the same row. A side that returns False has no item at that number
            ' and is not asked again. The loop ends when both sides are done. mintCnt keeps the
            ' row being printed, and the flags are stored only after a complete row, so a page
            ' break replays the whole row on the next page. Example: encode type 4 and decode type
            ' 2 each have 12 items, giving 12 rows.
            intK = mintCnt
            blnEncodeFlg = mblnEncodeFlg
            blnDecodeFlg = mblnDecodeFlg
            Do While True
                ' mintCnt holds the last complete row, one below the row being printed. If row 5
                ' is cut, mintCnt is 4, so the next page call starts with intK = 4 and the
                ' increment brings it back to row 5.
                mintCnt = intK
                intK = intK + 1
                ' i receives the text width of the encode part of the row. It stays 0 when encode
                ' prints nothing there, and blnPrintDecode pads to column 46 from it.
                i = 0
                If blnEncodeFlg = True Then
                    blnEncodeFlg = blnPrintEncode(intK, intSelectText, i, e)
                    If intSelectText = 0 Then
                        ' A break inside the encode item leaves the loop before the reset below.
                        ' mbytEncodePos stays at 1 or 2, so the replay resumes the item at that
                        ' point.
                        If e.HasMorePages = True Then
                            Exit Do
                        End If
                    End If
                    ' The item finished on this page, so the next item starts from its label.
                    mbytEncodePos = 0
                End If
                If blnDecodeFlg = True Then
                    ' blnEncodeFlg has just been updated when it is passed here. A decode item on
                    ' a row where encode had nothing left therefore opens its own row instead of
                    ' joining an empty one.
                    blnDecodeFlg = blnPrintDecode(intK, blnEncodeFlg, intSelectText, i, e)
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            Exit Do
                        End If
                    End If
                    mbytDecodePos = 0
                End If
                mblnEncodeFlg = blnEncodeFlg
                mblnDecodeFlg = blnDecodeFlg
                ' With encode type 1 (25 items) and decode type 1 (15 items), decode prints its
                ' last item on row 15 and returns False there. Rows 16 to 25 then hold only encode
                ' items, and the loop ends on row 26, when encode also returns False without
                ' printing.
                If blnEncodeFlg = False And blnDecodeFlg = False Then
                    Exit Do
                End If
            Loop
            ' After the loop, HasMorePages is True only when an item was cut. The normal way out
            ' of the loop is both flags False.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 54
                    GoTo L0
                End If
            End If
            ' The encode sections below use mintPosSub as their own step counter, so it starts at
            ' 0 here.
            mintPosSub = 0
        End If
        '
        ''Encode部の印刷
        If mintPos < 56 Then
            ' The single-tone setting is shown for every encode type except 0.
            If (gbytMemoryMap(42) And &HF) <> 0 Then
                ' The single-tone block has three sub-steps: a blank row, the label, and the value
                ' on the label's row.
                If mintPosSub < 2 Then
                    strTitle = " "
                    PrintString(strTitle, cintLeftMargin, intSelectText, e)
                    Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mintPosSub = 1
                            mintPos = 55
                            GoTo L0
                        End If
                    End If
                End If
                If mintPosSub < 3 Then
                    ' Resource 510 labels the single-tone setting. It goes at X 12 on paper and
                    ' after 5 spaces in the file.
                    strTitle = VB6.LoadResString(510)
                    If intSelectText > 0 Then
                        PrintString(strTitle, 5, intSelectText, e)
                    Else
                        PrintString(strTitle, 12, intSelectText, e)
                    End If
                    Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mintPosSub = 2
                            mintPos = 55
                            GoTo L0
                        End If
                    End If
                End If
                If mintPosSub < 4 Then
                    ' The value joins the label's row: at X 55 on paper, or 2 spaces after the
                    ' label in the file.
                    strTitle = "[" & gEncode.Enc_SingleTone & "]"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        PrintString(strTitle, 2, intSelectText, e)
                    Else
                        PrintString(strTitle, 55, intSelectText, e)
                    End If
                    Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mintPosSub = 3
                            mintPos = 55
                            GoTo L0
                        End If
                    End If
                End If
            End If
            ' Cleared so the code-table section starts at its first sub-step. A break above jumps
            ' past this line and keeps the sub-step for the replay.
            mintPosSub = 0
        End If
        'DTMF=&H1の時のデータ
        If mintPos < 57 Then
            ' The code table is printed only for encode types 1 and 2. It has 16 rows, each with a
            ' code read from byte 384 onward and a name read from byte 512 onward. After a break,
            ' Exit Select keeps mintPosSub, and the check below stores mintPos = 56.
            Select Case gbytMemoryMap(42) And &HF
                Case 1, 2
                    ' intPrgCh keeps the type, so the digit loop below can tell type 1 from type
                    ' 2.
                    intPrgCh = gbytMemoryMap(42) And &HF
                    ' The code-table section opens with a blank row, a rule, another blank row and
                    ' the heading. mintPosSub numbers these four sub-steps and the rows that
                    ' follow.
                    If mintPosSub < 2 Then
                        strTitle = " "
                        PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub = 1
                                Exit Select
                            End If
                        End If
                    End If
                    If mintPosSub < 3 Then
                        If intSelectText > 0 Then
                            strTitle = New String("-", 76)
                            PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Else
                            'ラインを引く
                            e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                                        10, cintCurrentY, clngPrnW, cintCurrentY)
                            If e.HasMorePages = True Then
                                mintPosSub = 2
                                Exit Select
                            End If
                        End If
                    End If
                    If mintPosSub < 4 Then
                        strTitle = " "
                        PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub = 3
                                Exit Select
                            End If
                        End If
                    End If
                    If mintPosSub < 5 Then
                        ' The heading puts resource 324 and the word No inside angle brackets.
                        strTitle = "< " & VB6.LoadResString(324) & " No >"
                        PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub = 4
                                Exit Select
                            End If
                        End If
                        ' Rows are numbered 1 to 16.
                        mintCnt = 1
                        mintPosSub_2 = 0
                    End If
                    ' The table rows count as one sub-step of mintPosSub. The position inside a
                    ' row is kept in mintPosSub_2, and the row itself in mintCnt.
                    If mintPosSub < 6 Then
                        ' Each row reads 8 bytes (16 digits) from intChNo, and each printed name
                        ' reads 8 bytes from intChNo2.
                        intChNo = 384
                        intChNo2 = 512
                        intK = mintCnt
                        Do While intK <= 16
                            mintCnt = intK
                            ' The offsets are worked out again from the row number on each pass,
                            ' so a resumed row reads the same bytes. Row 3 reads its digits from
                            ' bytes 400 to 407 and its name from bytes 528 to 535.
                            intChNo = 384 + (intK - 1) * 8
                            intChNo2 = 512 + (intK - 1) * 8
                            ' Each row has five sub-steps, tracked in mintPosSub_2: the row
                            ' number, the opening bracket with the digits, the closing bracket,
                            ' the bracketed name, and its closing bracket.
                            If mintPosSub_2 < 2 Then
                                strTitle = VB6.Format(intK, "##0")
                                strTitle = Right$("  " & strTitle, 3)
                                If intSelectText > 0 Then
                                    ' The row number goes after 3 spaces in the file, or at X 12
                                    ' on paper, right-aligned in three characters.
                                    PrintString(strTitle, 3, intSelectText, e)
                                Else
                                    PrintString(strTitle, 12, intSelectText, e)
                                End If
                                Application.DoEvents()
                                If intSelectText = 0 Then
                                    If e.HasMorePages = True Then
                                        mintPosSub_2 = 1
                                        Exit Do
                                    End If
                                End If
                            End If
                            If mintPosSub_2 < 3 Then
                                cblnLineBackFlg = True
                                strTitle = "["
                                ' Type 1 shows each nibble as a hex digit, low nibble first: byte
                                ' &H21 gives "12".
                                If intPrgCh = 1 Then
                                    ' Eight bytes give sixteen digits, two per pass; i counts
                                    ' digits and the loop stops after 16.
                                    i = 0
                                    Do While i <= &HF
                                        ' Hex of a single nibble is one character from 0 to F, so
                                        ' each byte adds exactly two characters.
                                        strTitle = strTitle & Hex(gbytMemoryMap(intChNo) And &HF)
                                        strTitle = strTitle & Hex((gbytMemoryMap(intChNo) And &HF0) / 16)
                                        intChNo = intChNo + 1
                                        i = i + 2
                                    Loop
                                Else
                                    ' Type 2 maps each nibble through the two strings. Its hex
                                    ' digit is found in str1ToF, and the character at that
                                    ' position in str1ToF9 is printed. Nibble 0 gives "D", &HA
                                    ' gives "0", &HB gives "*", and 1 to 9 stay as they are.
                                    i = 0
                                    Do While i <= &HF
                                        strTitle = strTitle & _
                                        Mid$(str1ToF9, InStr(str1ToF, Hex(gbytMemoryMap(intChNo) And &HF)), 1)
                                        ' The same table turns &HC into "#", and &HD, &HE and &HF
                                        ' into "A", "B" and "C".
                                        strTitle = strTitle & _
                                        Mid$(str1ToF9, InStr(str1ToF, Hex((gbytMemoryMap(intChNo) And &HF0) / 16)), 1)
                                        intChNo = intChNo + 1
                                        i = i + 2
                                    Loop
                                End If
                                ' The opening bracket and digits go 2 spaces after the row number
                                ' in the file, or at X 20 on paper.
                                If intSelectText > 0 Then
                                    PrintString(strTitle, 2, intSelectText, e)
                                Else
                                    PrintString(strTitle, 20, intSelectText, e)
                                End If
                                Application.DoEvents()
                                If intSelectText = 0 Then
                                    If e.HasMorePages = True Then
                                        mintPosSub_2 = 2
                                        Exit Do
                                    End If
                                End If
                            End If
                            If mintPosSub_2 < 4 Then
                                cblnLineBackFlg = True
                                strTitle = "]"
                                If intSelectText > 0 Then
                                    PrintString(strTitle, 0, intSelectText, e)
                                Else
                                    ' On paper the closing bracket goes at a fixed X of 61, after
                                    ' the digits; in the file it follows them directly.
                                    PrintString(strTitle, 61, intSelectText, e)
                                End If
                                Application.DoEvents()
                                If intSelectText = 0 Then
                                    If e.HasMorePages = True Then
                                        mintPosSub_2 = 3
                                        Exit Do
                                    End If
                                End If
                            End If
                            If mintPosSub_2 < 5 Then
                                cblnLineBackFlg = True
                                strTitle = "["
                                ' The name is printed only when its first two bytes are both
                                ' non-zero; otherwise 8 blanks hold its place.
                                If gbytMemoryMap(intChNo2) <> 0 And _
                                    gbytMemoryMap(intChNo2 + 1) <> 0 Then
                                    i = 0
                                    Do While i <= &H7
                                        strTitle = strTitle & Chr(gbytMemoryMap(intChNo2))
                                        intChNo2 = intChNo2 + 1
                                        i = i + 1
                                    Loop
                                Else
                                    ' Eight spaces keep the name brackets as wide as a printed
                                    ' name, so the column stays the same width.
                                    strTitle = strTitle & "        "
                                End If
                                If intSelectText > 0 Then
                                    PrintString(strTitle, 2, intSelectText, e)
                                Else
                                    ' The name opens 2 spaces after the digits in the file, or at
                                    ' X 66 on paper.
                                    PrintString(strTitle, 66, intSelectText, e)
                                End If
                                Application.DoEvents()
                                If intSelectText = 0 Then
                                    If e.HasMorePages = True Then
                                        mintPosSub_2 = 4
                                        Exit Do
                                    End If
                                End If
                            End If
                            If mintPosSub_2 < 6 Then
                                cblnLineBackFlg = True
                                strTitle = "]"
                                If intSelectText > 0 Then
                                    PrintString(strTitle, 0, intSelectText, e)
                                Else
                                    ' On paper the name's closing bracket goes at X 90; in the
                                    ' file it follows the name directly.
                                    PrintString(strTitle, 90, intSelectText, e)
                                End If
                                Application.DoEvents()
                                If intSelectText = 0 Then
                                    If e.HasMorePages = True Then
                                        mintPosSub_2 = 5
                                        Exit Do
                                    End If
                                End If
                                ' The row is finished, so the next row starts from its number.
                                mintPosSub_2 = 0
                            End If
                            ' This is reached only after a full row. A break leaves the loop
                            ' before this line, so mintCnt still names the cut row.
                            intK = intK + 1
                        Loop
                        ' mintPosSub = 5 makes the replay skip the heading steps and go straight
                        ' back into the rows.
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub = 5
                            End If
                        End If
                    End If
            End Select

            ' Both a completed table and a type other than 1 or 2 fall through to the next step
            ' with HasMorePages still False.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 56
                    GoTo L0
                End If
            End If
        End If
        ' Steps 57 to 59 put a blank row, a rule and a blank row between the encode part and the
        ' scan menu.
        If mintPos < 58 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 57
                    GoTo L0
                End If
            End If
        End If
        ' Step 58 draws the rule; in text output it is a row of 76 dashes.
        If mintPos < 59 Then
            If intSelectText > 0 Then
                strTitle = New String("-", 76)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Else
                'ラインを引く
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY, clngPrnW, cintCurrentY)
                If e.HasMorePages = True Then
                    mintPos = 58
                    GoTo L0
                End If
            End If
        End If
        'Scan Set Menu 印刷
        If mintPos < 60 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 59
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 61 Then
            ' The scan heading is a fixed string, not a resource.
            strTitle = "< Scan Set Menu >"
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 60
                    GoTo L0
                End If
            End If
        End If
        'Scan All Scan P/ch LOW
        If mintPos < 62 Then
            ' The scan items carry their numbers, 1 to 8, inside the label text. Their numbering
            ' therefore does not depend on how many menu items came before.
            strTitle = " 1 " & VB6.LoadResString(700)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 61
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 63 Then
            ' An empty setting prints as bare brackets; any other value is bracketed as stored.
            If gScan.SCAN_AllScanPchLOW = "" Then
                strTitle = "[]"
            Else
                strTitle = "[" & gScan.SCAN_AllScanPchLOW & "]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 9, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 62
                    GoTo L0
                End If
            End If
        End If
        'Scan All Scan P/ch HIGH
        If mintPos < 64 Then
            ' Item 2 is the upper scan limit, resource 701.
            strTitle = " 2 " & VB6.LoadResString(701)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 63
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 65 Then
            ' The upper limit goes 8 spaces after its label in the file, one fewer than the lower
            ' limit.
            If gScan.SCAN_AllScanPchHIGH = "" Then
                strTitle = "[]"
            Else
                strTitle = "[" & gScan.SCAN_AllScanPchHIGH & "]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 8, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 64
                    GoTo L0
                End If
            End If
        End If
        'Prg Scan P/ch LOW
        If mintPos < 66 Then
            ' Items 3 and 4 give the programmed-scan limits, in the same form as items 1 and 2.
            strTitle = " 3 " & VB6.LoadResString(702)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 65
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 67 Then
            ' The programmed-scan lower limit is bracketed 9 spaces after its label in the file.
            If gScan.SCAN_PrgScanPchLOW = "" Then
                strTitle = "[]"
            Else
                strTitle = "[" & gScan.SCAN_PrgScanPchLOW & "]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 9, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 66
                    GoTo L0
                End If
            End If
        End If
        'Prg Scan P/ch HIGH
        If mintPos < 68 Then
            ' Item 4, resource 703, is the programmed-scan upper limit.
            strTitle = " 4 " & VB6.LoadResString(703)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 67
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 69 Then
            ' The programmed-scan upper limit goes 8 spaces after its label in the file.
            If gScan.SCAN_PrgScanPchHIGH = "" Then
                strTitle = "[]"
            Else
                strTitle = "[" & gScan.SCAN_PrgScanPchHIGH & "]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 8, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 68
                    GoTo L0
                End If
            End If
        End If
        'Scan Time
        If mintPos < 70 Then
            ' Item 5 is the scan time, resource 704.
            strTitle = " 5 " & VB6.LoadResString(704)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 69
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 71 Then
            ' With no unit, bracketing an empty value already gives "[]", the same result the
            ' empty tests on the other scan items produce.
            strTitle = "[" & gScan.SCAN_ScanTime & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 17, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 70
                    GoTo L0
                End If
            End If
        End If
        'Scan Decode Quit
        If mintPos < 72 Then
            ' Item 6 is the decode-quit setting, resource 705.
            strTitle = " 6 " & VB6.LoadResString(705)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 71
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 73 Then
            ' The decode-quit value is bracketed as stored, 10 spaces after its label in the file.
            strTitle = "[" & gScan.SCAN_ScanDecodeQuit & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 10, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 72
                    GoTo L0
                End If
            End If
        End If
        'Scan Start Delay Time
        If mintPos < 74 Then
            ' Item 7 is the scan start delay, resource 706.
            strTitle = " 7 " & VB6.LoadResString(706)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 73
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 75 Then
            If gScan.SCAN_ScanStartDelayTime = "" Then
                strTitle = "[]"
            Else
                ' The unit is added only when there is a value, so an empty setting shows "[]"
                ' rather than "[sec]".
                strTitle = "[" & gScan.SCAN_ScanStartDelayTime & "sec]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 5, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 74
                    GoTo L0
                End If
            End If
        End If
        'Scan Pch. Watch Interval Time
        If mintPos < 76 Then
            ' Item 8 is the last scan item, the watch interval time.
            strTitle = " 8 " & VB6.LoadResString(707)
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 75
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 77 Then
            ' As with the delay time, an empty interval prints without the sec unit.
            If gScan.SCAN_PchWatchIntTime = "" Then
                strTitle = "[]"
            Else
                strTitle = "[" & gScan.SCAN_PchWatchIntTime & "sec]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 2, intSelectText, e)
            Else
                PrintString(strTitle, 60, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 76
                    GoTo L0
                End If
            End If
        End If

        ' Steps 77 to 79 close the scan menu with a blank row, a rule and a blank row.
        If mintPos < 78 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 77
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 79 Then
            If intSelectText > 0 Then
                strTitle = New String("-", 76)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Else
                'ラインを引く
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY, clngPrnW, cintCurrentY)
                If e.HasMorePages = True Then
                    mintPos = 78
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 80 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 79
                    GoTo L0
                End If
            End If
        End If
        'Channel Name ﾒﾆｭｰ
        If mintPos < 81 Then
            ' The channel name section follows, with a heading, a title row and a table of 64
            ' rows.
            strTitle = "< Channel Name >"
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 80
                    GoTo L0
                End If
            End If
        End If
        'タイトル印刷
        If mintPos < 82 Then
            ' The title row repeats Chan and Name four times, one pair per column of the table
            ' below. On paper the pairs start at X 10, 50, 90 and 130, with each Name 15 to the
            ' right of its Chan.
            strTitle = "Chan"
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 81
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 83 Then
            strTitle = "Name"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                ' In the file, Name follows Chan after 3 spaces, and the next Chan comes 9 spaces
                ' after Name.
                PrintString(strTitle, 3, intSelectText, e)
            Else
                PrintString(strTitle, 25, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 82
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 84 Then
            strTitle = "Chan"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 9, intSelectText, e)
            Else
                ' The second Chan title sits at X 50 on paper, 40 to the right of the first, like
                ' the table columns below it.
                PrintString(strTitle, 50, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 83
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 85 Then
            strTitle = "Name"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 3, intSelectText, e)
            Else
                ' The second Name title is at X 65 on paper, 15 to the right of its Chan, as in
                ' the first pair.
                PrintString(strTitle, 65, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 84
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 86 Then
            strTitle = "Chan"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 9, intSelectText, e)
            Else
                PrintString(strTitle, 90, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 85
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 87 Then
            strTitle = "Name"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 3, intSelectText, e)
            Else
                PrintString(strTitle, 105, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 86
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 88 Then
            strTitle = "Chan"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 9, intSelectText, e)
            Else
                PrintString(strTitle, 130, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 87
                    GoTo L0
                End If
            End If
        End If
        If mintPos < 89 Then
            strTitle = "Name"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strTitle, 3, intSelectText, e)
            Else
                PrintString(strTitle, 145, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 88
                    GoTo L0
                End If
            End If
            ' Resets the row and step counters for the name table below.
            mintChanNameCnt = 0
            mintPosSub = 0
        End If

        If mintPos < 90 Then
            ' intL resumes from the saved row, so a page break partway through the table restarts
            ' at the cut row.
            intL = mintChanNameCnt
            ' Prints 64 rows of up to four columns. Row intL shows names intL, intL + 64, intL +
            ' 128 and intL + 192, numbered from 1, so row 0 lists 1, 65, 129 and 193. Columns past
            ' UBound(gstrChannelName) are left empty.
            Do While intL <= 63
                mintChanNameCnt = intL
                If mintPosSub < 2 Then
                    strTitle = VB6.Format(intL + 1, "##0")
                    strTitle = Right$("  " & strTitle, 3)
                    ' Column 0's number goes one unit right of the margin on paper. In the file,
                    ' where the margin is 3, it gets one extra space, which makes 4.
                    PrintString(strTitle, cintLeftMargin + 1, intSelectText, e)
                    '
                    strTitle = VB6.Format(gstrChannelName(intL), "!@@@@@@@@")
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mintPosSub = 1
                            Exit Do
                        End If
                    End If
                End If
                If mintPosSub < 3 Then
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        ' With an 8-character field, this text gap comes to 3 spaces.
                        PrintString(strTitle, 8 - Len(strTitle) + 3, intSelectText, e)
                    Else
                        PrintString(strTitle, cintLeftMargin + 15, intSelectText, e)
                    End If
                    '
                    Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mintPosSub = 2
                            Exit Do
                        End If
                    End If
                    ' Column 0 of the row is done, so the inner loop starts at column 1.
                    mintCnt = 1
                    mintPosSub_2 = 0
                End If
                If mintPosSub < 4 Then
                    intK = mintCnt
                    Do While intK <= 3
                        mintCnt = intK
                        ' Column k of row intL holds name index intL + 64k. Row 5 therefore lists
                        ' indexes 5, 69, 133 and 197, shown as numbers 6, 70, 134 and 198.
                        intM = mintChanNameCnt + (intK * 64)
                        If intM > UBound(gstrChannelName) Then
                            ' Later columns have higher indexes, so the first column past the end
                            ' ends the row.
                            Exit Do
                        End If
                        If mintPosSub_2 < 2 Then
                            strTitle = VB6.Format(intM + 1, "##0")
                            strTitle = Right$("  " & strTitle, 3)
                            cblnLineBackFlg = True
                            If intSelectText > 0 Then
                                ' In the file, each later column's number follows the previous
                                ' name after 6 spaces.
                                PrintString(strTitle, 6, intSelectText, e)
                            Else
                                ' On paper the columns are 40 apart: the number at 11 + 40k and
                                ' the name at 25 + 40k. Column 0 gets the same 11 and 25 through
                                ' cintLeftMargin + 1 and cintLeftMargin + 15.
                                PrintString(strTitle, 11 + (40 * intK), intSelectText, e)
                            End If
                            If intSelectText = 0 Then
                                If e.HasMorePages = True Then
                                    mintPosSub_2 = 1
                                    Exit Do
                                End If
                            End If
                        End If
                        If mintPosSub_2 < 3 Then
                            ' The name is padded to eight characters the same way as column 0, so
                            ' the gap that follows it is 3 spaces.
                            strTitle = VB6.Format(gstrChannelName(intM), "!@@@@@@@@")
                            cblnLineBackFlg = True
                            If intSelectText > 0 Then
                                PrintString(strTitle, 8 - Len(strTitle) + 3, intSelectText, e)
                            Else
                                PrintString(strTitle, 25 + (40 * intK), intSelectText, e)
                            End If
                            Application.DoEvents()
                            If intSelectText = 0 Then
                                If e.HasMorePages = True Then
                                    mintPosSub_2 = 1
                                    Exit Do
                                End If
                            End If
                            ' The column is finished, so the next column starts with its number.
                            mintPosSub_2 = 0
                        End If
                        intK = intK + 1
                    Loop
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mintPosSub = 3
                            Exit Do
                        End If
                    End If
                    ' The row is finished; the next row starts again from column 0.
                    mintPosSub = 0
                End If
                ' The table ends after row 63, which holds the names numbered 64, 128, 192 and
                ' 256, where those exist.
                intL = intL + 1
            Loop
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 89
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 91 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 90
                    GoTo L0
                End If
            End If
        End If

        ' The report ends with a double rule: two dash rows in the file, or two lines one unit
        ' apart on paper.
        If mintPos < 92 Then
            If intSelectText > 0 Then
                strTitle = New String("-", 76)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Else
                'ラインを引く
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY, clngPrnW, cintCurrentY)
                ' The second line sits one unit below the first. Y is not moved, so the blank row
                ' that follows gives the gap.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY + 1, clngPrnW, cintCurrentY + 1)
                If e.HasMorePages = True Then
                    mintPos = 91
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 93 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 92
                    GoTo L0
                End If
            End If
        End If

        ' Writes the last buffered text row, which PrintString holds until a new row begins, then
        ' closes the file.
        If intSelectText > 0 Then
            If cstrTextOutBuff <> "" Then PrintLine(intSelectText, cstrTextOutBuff)
            ' Closing the file number from PrintInit releases the write lock taken when the file
            ' was opened.
            FileClose(intSelectText)
        End If

        ' Leaves the state ready for a new report: the next call runs PrintInit and starts again
        ' at step 1.
        mblnNoInit = False
        mintPos = 0
        blnPrintAllData = True

' Reached directly after a page break or a failed PrintInit, in which case the function returns
' False.
L0:
    End Function

    'メニュー選択によるCH信号データの印刷
    Public Function blnPrintChannelData(ByVal strFileName As String, ByVal intSelectText As Short, _
    ByVal e As Printing.PrintPageEventArgs) As Boolean
        ' The channel-only report covers the header, the encode and decode type, and the channel
        ' table. It uses the same one-page-per-call stepping and return value as blnPrintAllData,
        ' with its own step numbers in the shared mintPos.
        Dim Frm As frmChannel
        ' This report loads only the decode settings, because it prints no menu, encode items or
        ' scan data.
        Dim Frm3 As frmDecodeSet
        Dim intBit As Short
        Dim strTitle, str1ToF, str1ToF9 As String
        Dim ver As Version

        '変数初期化
        Dim asm As Reflection.Assembly
        asm = Reflection.Assembly.GetExecutingAssembly()
        ver = asm.GetName.Version

        str1ToF = "1234567890ABCDEF"
        str1ToF9 = "123456789D0*#ABC"

        ' frmChannel is created and closed with no call in between, as in the full report.
        Frm = New frmChannel
        Frm.Close()
        Frm3 = New frmDecodeSet
        gblnResult = Frm3.subSetIniData
        Frm3.Close()

        '初期処理
        If mblnNoInit = False Then
            ' As in the full report, PrintInit runs only on the first page call of the report. A
            ' failure returns False through L0.
            If Not PrintInit(strFileName, intSelectText, e) Then GoTo L0
            Application.DoEvents()
        End If
        'ヘッダー部印刷
        If PrintHeader(intSelectText, e) = False Then Exit Function
        ' PrintHeader has run on this page call. For printer output, Y now sits just below the
        ' page-number rule.
        Application.DoEvents()
        'ヘッダー部印刷
        If mintPos < 2 Then
            strTitle = VB6.LoadResString(290) & "   "
            strTitle = strTitle & " Data printer(" & _
                Reflection.Assembly.GetExecutingAssembly.GetName.Name & ")" & _
                "    Version " & _
                ver.Major & "." & _
                ver.Minor & "." & _
                ver.Build
            If gstrPrintTitleName <> "" Then strTitle = strTitle & "  << " & gstrPrintTitleName & " >>"
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 1
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 3 Then
            ' The time stamp is taken when this step runs, so a replayed row shows the time of the
            ' later call.
            strTitle = "Date/Time    " & Today & "    " & TimeOfDay
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 2
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 4 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 3
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 5 Then
            If intSelectText > 0 Then
                strTitle = New String("-", 76)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Else
                'ラインを引く
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY, clngPrnW, cintCurrentY)
                If e.HasMorePages = True Then
                    mintPos = 4
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 6 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 5
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 7 Then
            ' ''''<SELNo><PIN><IF>
            strTitle = "SEL No=" & Chr(gbytMemoryMap(232)) & Chr(gbytMemoryMap(233)) & Chr(gbytMemoryMap(234)) & _
                        Chr(gbytMemoryMap(235)) & Chr(gbytMemoryMap(236)) & Chr(gbytMemoryMap(237)) & _
                        Chr(gbytMemoryMap(238)) & Chr(gbytMemoryMap(239))
            ' In both outputs, the spacing before PIN is one character less than in the full
            ' report.
            If gbytMemoryMap(160) = 255 Then
                If intSelectText > 0 Then
                    strTitle = strTitle & " PIN =       "
                Else
                    strTitle = strTitle & "      PIN =       "
                End If
            Else
                If intSelectText > 0 Then
                    strTitle = strTitle & " PIN = "
                Else
                    strTitle = strTitle & "      PIN = "
                End If
                ' The PIN digits are read the same way as in the full report: low nibble first,
                ' ending at an F nibble or after byte 162.
                intBit = 160
                Do While intBit <= 162
                    If (gbytMemoryMap(intBit) And &HF) = &HF Then Exit Do
                    strTitle = strTitle & (gbytMemoryMap(intBit) And &HF)
                    If (gbytMemoryMap(intBit) And &HF0) = &HF0 Then Exit Do
                    strTitle = strTitle & (gbytMemoryMap(intBit) And &HF0) / 16
                    intBit = intBit + 1
                Loop
            End If
            ' A non-zero byte 163 is added after a slash, as in the full report.
            If gbytMemoryMap(163) <> 0 Then
                strTitle = strTitle & " / "
                strTitle = strTitle & CStr(gbytMemoryMap(163))
            End If
            ' The IF text also has one space less before it than in the full report. The value is
            ' formatted the same way.
            If intSelectText > 0 Then
                strTitle = strTitle & " IF = " & _
                            VB6.Format(gtypRM59KS(gbytMemoryMap(14)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            Else
                strTitle = strTitle & "   IF = " & _
                            VB6.Format(gtypRM59KS(gbytMemoryMap(14)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            End If
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 6
                    GoTo L0
                End If
            End If
        End If

        ' Step 7 prints the encode type name that starts this row.
        If mintPos < 8 Then
            Select Case gbytMemoryMap(42) And &HF    'No.500
                Case 0
                    strTitle = "Encode=" & VB6.LoadResString(504)
                Case 1
                    strTitle = "Encode=" & VB6.LoadResString(500)
                Case 2
                    strTitle = "Encode=" & VB6.LoadResString(502)
                Case 3
                    strTitle = "Encode=" & VB6.LoadResString(501)
                Case 4
                    strTitle = "Encode=" & VB6.LoadResString(503)
                Case Else
                    strTitle = "Encode=?????"
            End Select
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 7
                    GoTo L0
                End If
            End If
        End If

        ' The decode type shares the encode row but sits closer than in the full report: at X 50
        ' on paper, or 10 spaces in the file.
        If mintPos < 9 Then
            Select Case gbytMemoryMap(66) And &H7                   'No.500
                Case 0
                    strTitle = "Decode=" & VB6.LoadResString(903)
                Case 1
                    strTitle = "Decode=" & VB6.LoadResString(900)
                Case 2
                    strTitle = "Decode=" & VB6.LoadResString(901)
                Case Else
                    strTitle = "Decode=?????"
            End Select
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                ' Gap 10 follows the encode text, which is not padded, so the decode text's column
                ' moves with the length of the encode name.
                PrintString(strTitle, 10, intSelectText, e)
            Else
                PrintString(strTitle, 50, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 8
                    GoTo L0
                End If
            End If
        End If

        ' The decode number is added to the row only for decode types 1 and 2. This step also
        ' clears the ChannelPrint counters.
        If mintPos < 10 Then
            ' The decode number joins the same row after the decode type: at X 100 on paper, or 5
            ' spaces in the file.
            Select Case gbytMemoryMap(66) And &H7
                Case 1, 2
                    strTitle = VB6.LoadResString(910) & "=" & gDecode.Dec_DecodeNo
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        PrintString(strTitle, 5, intSelectText, e)
                    Else
                        PrintString(strTitle, 100, intSelectText, e)
                    End If
                    Application.DoEvents()
            End Select
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 9
                    GoTo L0
                End If
            End If
            mintCnt = 0
            mintPosSub = 0
            mintPosSub_2 = 0
        End If

        ' Step 10 prints the channel table. A cut table stores 10 and is replayed, with
        ' ChannelPrint resuming from its own saved position.
        If mintPos < 11 Then
            'Channel Print
            ChannelPrint(intSelectText, e)
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 10
                    GoTo L0
                End If
            End If
        End If

        ' The closing blank row, double rule and blank row match the end of the full report.
        If mintPos < 12 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 11
                    GoTo L0
                End If
            End If
        End If

        ' Two dash rows in the file, or two lines one unit apart on paper, end the report.
        If mintPos < 13 Then
            If intSelectText > 0 Then
                strTitle = New String("-", 76)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
                PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Else
                'ラインを引く
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY, clngPrnW, cintCurrentY)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                            10, cintCurrentY + 1, clngPrnW, cintCurrentY + 1)
                If e.HasMorePages = True Then
                    mintPos = 12
                    GoTo L0
                End If
            End If
        End If

        If mintPos < 14 Then
            strTitle = " "
            PrintString(strTitle, cintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPos = 13
                    GoTo L0
                End If
            End If
        End If

        ' The last buffered text row is flushed, then the file is closed.
        If intSelectText > 0 Then
            If cstrTextOutBuff <> "" Then PrintLine(intSelectText, cstrTextOutBuff)
            FileClose(intSelectText)
        End If

        ' The state is left ready for the next report, so PrintInit runs again and the steps start
        ' at 1.
        mblnNoInit = False
        mintPos = 0
        ' Only this path returns True. A page break or a failed PrintInit leaves through L0 with
        ' False.
        blnPrintChannelData = True

L0:
    End Function

    'メニュー選択によるEncode設定データの印刷
    Public Function blnPrintEncode(ByVal PrintNo As Short, ByVal intSelectText As Short, ByRef intStrCnt As Integer, ByVal e As Drawing.Printing.PrintPageEventArgs) As Boolean
        ' Prints encode item number PrintNo for the encode type in the low nibble of byte 42. Each
        ' Select block below is one item and applies only to the types in its Case. i counts the
        ' items that apply, so the order of the blocks fixes the numbering. Returns True when item
        ' PrintNo was handled or cut by a page break, with mbytEncodePos recording where it
        ' stopped. Returns False when the type has fewer than PrintNo items: type 4 has 12, so
        ' PrintNo = 13 returns False, and type 0 has none.
        Dim i As Short
        Dim strTitle As String
        i = 0
        blnPrintEncode = True
        ' The type is read again at the start of each block, so the same byte decides both which
        ' items exist and their numbering.
        Select Case gbytMemoryMap(42) And &HF
            ' The first item belongs only to types 1 and 3, and it is number 1 for both.
            Case 1, 3
                i = i + 1
                If i = PrintNo Then
                    ' Step 1 prints the label. It is skipped only when a previous page already
                    ' drew the label and the value was then cut.
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        ' The label is the right-aligned item number, a space and the resource
                        ' text. The number comes from i, so it always matches PrintNo.
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(520)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        ' intStrCnt counts the characters put on the text row: 3 leading spaces
                        ' plus the label here, and the gap plus the value below. Example: a
                        ' 15-character label and "[12]" with a gap of 7 give 18 + 11 = 29.
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                ' A cut label leaves through L0 with the function still True. The
                                ' caller therefore treats the item as present and replays it on
                                ' the next page.
                                GoTo L0
                            End If
                        End If
                    End If

                    ' Step 2 prints the bracketed value on the label's row.
                    If mbytEncodePos < 3 Then
                        strTitle = "[" & gEncode.Enc_5ToneSet & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' The value goes 5 spaces after the label in the file, or at X 50 on
                            ' paper. In the file the gap counts from the label's end, so the
                            ' value's column moves with the label's length.
                            PrintString(strTitle, 5, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        ' The gap and the bracketed value are added to the width, so intStrCnt
                        ' ends holding the full text width of the encode part.
                        intStrCnt = intStrCnt + Len(strTitle) + 5
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    ' Exit Function keeps the True result, and the caller asks for the next number
                    ' on the next row.
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; this is item 2 of type 1.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(521)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The encode digit value goes 6 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_EncodeDigit & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 6, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 6
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; item 3.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(522)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The encode number goes 8 spaces after its label in the file, and the
                        ' width adds the same 8.
                        strTitle = "[" & gEncode.Enc_EncodeNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 8, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 8
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' This block applies to all four named types. It is item 4 for type 1, item 1 for
            ' types 2 and 4, and item 2 for type 3.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(523)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The tone period goes 7 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_TonePeriod & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 7, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 7
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' All four types: item 5 for type 1, 2 for types 2 and 4, and 3 for type 3.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(524)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The encode delay goes 6 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_EncodeDelay & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 6, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 6
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Types 1 and 2 only: item 6 for type 1 and item 3 for type 2.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(525)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The first tone time goes 3 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_FirstToneTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Types 1 and 3 only: item 7 for type 1 and item 4 for type 3.
            Case 1, 3
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(526)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The repeat tone number goes 3 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_RepeatToneNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Blocks 527 to 532 apply to type 1 only and are its items 8 to 13.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(527)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The calling time goes 6 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_CallingTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 6, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 6
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; item 9.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(528)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The encode format goes 5 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_EncodeFormat & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 5, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 5
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; item 10.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(529)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The A pause time goes 6 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_APauseTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 6, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 6
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; item 11.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(530)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' This value also goes 6 spaces after its label, and the width adds the
                        ' same 6.
                        strTitle = "[" & gEncode.Enc_REncodeNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 6, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 6
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; item 12.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(531)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The gap here is only 1 space in the file, so the width adds 1.
                        strTitle = "[" & gEncode.Enc_RFirstToneTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 1, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 1
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; item 13, the last type 1 item before the blocks shared by all types.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(532)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The B pause time goes 6 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_BPauseTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 6, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 6
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Blocks 533 to 549 apply to all four types. This first one is item 14 for type 1, 4
            ' for type 2, 5 for type 3 and 3 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(533)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The ANI encode number goes 4 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_AniEncodeNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 4, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 4
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 15 for type 1, 5 for type 2, 6 for type 3 and 4 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(534)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The ANI encode mode goes 3 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_AniEncodeMode & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 16 for type 1, 6 for type 2, 7 for type 3 and 5 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(535)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The unit sec is written straight after the interval inside the brackets,
                        ' and the gap is 1 space.
                        strTitle = "[" & gEncode.Enc_AniIntervalTime & "sec]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 1, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 1
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 17 for type 1, 7 for type 2, 8 for type 3 and 6 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(536)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The emergency number goes 5 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_EmergencyNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 5, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 5
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 18 for type 1, 8 for type 2, 9 for type 3 and 7 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(537)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The emergency mode goes 4 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_EmergencyMode & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 4, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 4
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 19 for type 1, 9 for type 2, 10 for type 3 and 8 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(538)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The emergency channel goes 1 space after its label in the file.
                        strTitle = "[" & gEncode.Enc_EmergencyChannel & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 1, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 1
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 20 for type 1, 10 for type 2, 11 for type 3 and 9 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(539)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The emergency time goes 4 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_EmergencyTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 4, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 4
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 21 for type 1, 11 for type 2, 12 for type 3 and 10 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(540)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The emergency alarm goes 3 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_EmergencyAlarm & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 22 for type 1, 12 for type 2, 13 for type 3 and 11 for type 4.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(548)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        ' Adding 1 here and 3 below gives the same row width as the 3-space lead
                        ' and the 1-space gap actually used.
                        intStrCnt = Len(strTitle) + 1
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The emergency speaker value goes 1 space after its label in the file.
                        strTitle = "[" & gEncode.Enc_EmergencySpeaker & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 1, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Item 23 for type 1, 13 for type 2, 14 for type 3, and 12 for type 4, where it is the
            ' last item.
            Case 1, 2, 3, 4
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(549)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The unit sec is written straight after the key time inside the brackets.
                        strTitle = "[" & gEncode.Enc_EmergencyKeyTime & "sec]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 1, intSelectText, e)
                        Else
                            ' On paper this value goes at X 53, unlike the X 50 used by the other
                            ' encode values.
                            PrintString(strTitle, 53, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 1
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; item 24.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(541)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The repeater number goes 1 space after its label in the file.
                        strTitle = "[" & gEncode.Enc_CallRepeaterNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 1, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 1
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 1 only; item 25, the last item of type 1.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(545)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The DTMF encode value goes 7 spaces after its label in the file.
                        strTitle = "[" & gEncode.Enc_DtmfEncode & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 7, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 7
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(42) And &HF
            ' Type 2 only; item 14, the last item of type 2.
            Case 2
                i = i + 1
                If i = PrintNo Then
                    If mbytEncodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(546)
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 12, intSelectText, e)
                        End If
                        intStrCnt = Len(strTitle) + 3
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytEncodePos < 3 Then
                        ' The attached decode number goes 1 space after its label in the file.
                        strTitle = "[" & gEncode.Enc_AttachDecodeNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 1, intSelectText, e)
                        Else
                            PrintString(strTitle, 50, intSelectText, e)
                        End If
                        intStrCnt = intStrCnt + Len(strTitle) + 1
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytEncodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        ' This is reached only when no block matched PrintNo, so the type has fewer items than
        ' that. Nothing was printed, and intStrCnt is left as the caller set it.
        blnPrintEncode = False

L0:
    End Function
    'メニュー選択によるDecode設定データの印刷
    Public Function blnPrintDecode(ByVal PrintNo As Short, ByVal blnEncodeFlg As Boolean, _
     ByVal intSelectText As Short, ByVal intStartPos As Short, ByVal e As Drawing.Printing.PrintPageEventArgs) As Boolean
        ' Prints decode item PrintNo for the decode type in the low 3 bits of byte 66, numbered as
        ' in blnPrintEncode. Type 1 has 15 items, type 2 has 12 and type 0 has none. intStartPos
        ' arrives as the encode text width and becomes the gap that puts the decode label at
        ' column 46 of the text row: a width of 29 gives 17 spaces. A width above 46 gives a
        ' negative gap, which PrintString raises to 0. When blnEncodeFlg is True the label joins
        ' the encode row. Otherwise it opens its own row, which is the only case where it can cut
        ' the page.
        Dim i As Short
        Dim strTitle As String
        ' True is the default so that a label cut by a page break, which leaves through L0, still
        ' counts as an item that exists.
        blnPrintDecode = True
        i = 0
        intStartPos = 46 - intStartPos

        ' Like the encode blocks, each Select is one item for the listed types, counted in order
        ' by i.
        Select Case gbytMemoryMap(66) And &H7
            ' Item 1 for both decode types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(910)
                        ' The label joins the encode row only when encode printed an item on this
                        ' row; otherwise it starts a new row.
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            ' On paper each decode label goes at X 97, whatever the width of the
                            ' encode text on the row.
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The value shares the label's row: at X 135 on paper, or after a fixed
                        ' gap in the file.
                        strTitle = "[" & gDecode.Dec_DecodeNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 8, intSelectText, e)
                        Else
                            ' X 135 is used for every decode value on paper.
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 2 for both types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(911)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The beep time goes 9 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_BeepTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 9, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 3 for both types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(912)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The group number goes 9 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_GroupNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 9, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 4 for both types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(913)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The group mode goes 8 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_GroupMode & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 8, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 5 for both types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(914)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The group digit goes 7 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_GroupDigit & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 7, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 6 for both types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(915)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The monitor-out mode goes 2 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_MonitorOutMode & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Type 1 only; item 7 of type 1.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(916)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The answer number goes 8 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_AnswerNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 8, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Type 2 only; item 7 of type 2, taking the place the answer number holds in type 1.
            Case 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(917)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The answer time goes 7 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_AnswerTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 7, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 8 for both types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(918)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The auto-reset time goes 3 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_AutoResetTime & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 9 for both types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(919)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The auto-reset mode goes 3 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_AutoResetMode & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 10 for both types.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(920)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The reset number goes 9 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_ResetNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 9, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Type 1 only; item 11.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(921)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The display digit goes 5 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_DisplayDigit & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 5, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Type 1 only; item 12. The resource numbers skip 922.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(923)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The fixed display digit goes 1 space after its label in the file.
                        strTitle = "[" & gDecode.Dec_FixDisplayDigit & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 1, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Type 1 only; item 13.
            Case 1
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(924)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The limited decode value goes 4 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_LimitedDecode & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 4, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' Item 14 for type 1 and item 11 for type 2.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(929)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The kill number goes 10 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_KillNo & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 10, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                End If
        End Select

        Select Case gbytMemoryMap(66) And &H7
            ' The last item: item 15 for type 1 and item 12 for type 2. There is no Exit Function
            ' after it.
            Case 1, 2
                i = i + 1
                If i = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strTitle = VB6.Format(i, "##0")
                        strTitle = Right$("  " & strTitle, 3) & " " & VB6.LoadResString(930)
                        If blnEncodeFlg = True Then cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, intStartPos, intSelectText, e)
                        Else
                            PrintString(strTitle, 97, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                GoTo L0
                            End If
                        End If
                    End If
                    If mbytDecodePos < 3 Then
                        ' The kill status is worked out from bytes 64 and 65 and written into
                        ' gDecode.Dec_KillStatus before it is printed.
                        If gbytMemoryMap(64) = &H4C And gbytMemoryMap(65) = &H4B Then
                            gDecode.Dec_KillStatus = "ON"
                        Else
                            gDecode.Dec_KillStatus = "OFF"
                        End If
                        ' The kill status is bracketed, 7 spaces after its label in the file.
                        strTitle = "[" & gDecode.Dec_KillStatus & "]"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 7, intSelectText, e)
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                                ' Unlike the other value steps, this one jumps to L0 on a break,
                                ' so the function returns True instead of reaching the False
                                ' below.
                                GoTo L0
                            End If
                        End If
                    End If
                End If
        End Select

        ' Also reached after the last item has printed, so the caller stops asking for decode
        ' items from that row on.
        blnPrintDecode = False

L0:
    End Function
    'カウンターをチャンネル上に印刷する
    Private Sub ChannelPrint(ByVal intSelectText As Short, ByVal e As Drawing.Printing.PrintPageEventArgs)
        ' Prints the channel table. gstrChanPara rows are taken in pairs, intK and intK + 1, so
        ' the first dimension must hold an even number of rows. A pair is left out only when
        ' column 0 is empty in both of its rows. Phase one (mintPosSub < 2) prints the column
        ' heading once, just before the first pair that is printed, and prints nothing when every
        ' pair is empty. Phase two prints the pairs. When resuming, mintCnt is the first row of
        ' the pair and mintPosSub_2 is the field within it.
        Dim intK, intDif As Short
        Dim strTitle As String
        ' Phase one: searching for the first pair that has data and printing the heading above it.
        If mintPosSub < 2 Then
            ' Step 2 visits the first row of each pair, and intK + 1 is the second row. With rows
            ' 0 to 7 the pairs are (0,1), (2,3), (4,5) and (6,7).
            For intK = mintCnt To UBound(gstrChanPara) Step 2
                ' Saving the pair lets a page call cut inside the heading resume the search at the
                ' same pair.
                mintCnt = intK
                Application.DoEvents()
                'カウンターなしのときは印刷なし
                If gstrChanPara(intK, 0) <> "" Or gstrChanPara(intK + 1, 0) <> "" Then                    'No.375 05/06/2011

                    ' The heading block is a blank row, a rule, a blank row and the column titles
                    ' on one row. mintPosSub_2 numbers these sub-steps, so a cut heading resumes
                    ' where it stopped.
                    If mintPosSub_2 < 2 Then
                        strTitle = " "
                        PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 1
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 3 Then
                        If intSelectText > 0 Then
                            strTitle = New String("-", 76)
                            PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Else
                            'ラインを引く
                            e.Graphics.DrawLine(New Pen(Color.Black, 0.2), _
                                        10, cintCurrentY, clngPrnW, cintCurrentY)
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 2
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 4 Then
                        strTitle = " "
                        PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 3
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 5 Then
                        ' C.H/No starts the title row, and each following title is a line-back
                        ' string on it.
                        strTitle = "C.H/No"
                        PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 4
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 6 Then
                        strTitle = "Frequency"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 3, intSelectText, e)
                        Else
                            ' On paper the titles sit at X 10, 29, 57, 72, 87, 102, 122, 133, 146,
                            ' 157 and 172. In the file each follows the previous title after a
                            ' fixed gap.
                            PrintString(strTitle, 29, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 5
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 7 Then
                        strTitle = "W/N"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 5, intSelectText, e)
                        Else
                            PrintString(strTitle, 57, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 6
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 8 Then
                        strTitle = "Scan"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 72, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 7
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 9 Then
                        strTitle = "TX/P"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 87, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 8
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 10 Then
                        strTitle = "CTC/Hz"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 102, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 9
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 11 Then
                        strTitle = "DCS"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 122, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 10
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 12 Then
                        strTitle = "INV"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 133, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 11
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 13 Then
                        strTitle = "SH"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 146, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 12
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 14 Then
                        strTitle = "SCR"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 157, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 13
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 15 Then
                        strTitle = "PM/FM"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 172, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 14
                                Exit For
                            End If
                        End If
                        ' The heading is done, so the sub-step counter is cleared before phase two
                        ' uses it for the fields of a pair.
                        mintPosSub_2 = 0
                    End If
                    ' Phase one only looks for the first pair that will be printed.
                    Exit For
                End If                                      'No.375 05/06/2011
            Next
            ' A break in the heading stores phase 1 and leaves through L0. This skips the resets
            ' below, so mintCnt and mintPosSub_2 still point at the cut heading.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPosSub = 1
                    GoTo L0
                End If
            End If
            ' Phase two starts again from the first row, so the pairs skipped in phase one are
            ' tested again.
            mintCnt = 0
            mintPosSub_2 = 0
            mintSpace = 0
        End If

        ' Phase two: printing each pair that has data, one row per line of the pair.
        If mintPosSub < 3 Then
            ' The loop starts at mintCnt: 0 after phase one, or the cut pair when the call
            ' resumes.
            For intK = mintCnt To UBound(gstrChanPara) Step 2
                mintCnt = intK
                'カウンターなしのときは印刷なし
                If gstrChanPara(intK, 0) <> "" Or gstrChanPara(intK + 1, 0) <> "" Then              'No.375 05/06/2011
                    ' In text output, intDif carries the width of fields left out, so the next
                    ' printed field keeps its column. mintSpace saves it across a resume.
                    intDif = mintSpace
                    ' ''<ChannelNo>,<T.x/Rx>,<Frequency>
                    If mintPosSub_2 < 2 Then
                        ' The pair's number comes from gstrChanParaNo of its first row. It is
                        ' right-aligned in three characters and followed by a space.
                        strTitle = VB6.Format(gstrChanParaNo(intK), "##0")
                        strTitle = Right$("  " & strTitle, 3) & " "
                        ' Only this step and the second row's Tx/Rx start a new row. They are
                        ' therefore the only places a page can break, and a pair can be split
                        ' between its two rows.
                        cblnLineBackFlg = False
                        PrintString(strTitle, cintLeftMargin, intSelectText, e)
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 1
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 3 Then
                        ' The first row's Tx/Rx text follows the number directly in the file and
                        ' sits at X 16 on paper.
                        strTitle = gstrChanParaTxRx(intK)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strTitle, 0, intSelectText, e)
                        Else
                            PrintString(strTitle, 16, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 2
                                Exit For
                            End If
                        End If
                    End If
                    If mintPosSub_2 < 4 Then
                        ' The frequency is formatted with five decimals. On paper it starts at X
                        ' 27.
                        strTitle = VB6.Format(gstrChanPara(intK, 2), "####0.00000")
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Right-aligns the frequency in a 9-character field after 2 spaces:
                            ' "145.50000" gets 2 spaces and "45.50000" gets 3.
                            intDif = 9 - Len(strTitle)
                            PrintString(strTitle, intDif + 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 27, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 3
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 5 Then
                        ' The unit is shown only when the frequency field is filled.
                        If gstrChanPara(intK, 2) <> "" Then
                            ' In the file the unit follows the frequency directly; on paper it
                            ' goes at X 43.
                            strTitle = "MHz"
                            cblnLineBackFlg = True
                            If intSelectText > 0 Then
                                PrintString(strTitle, 0, intSelectText, e)
                            Else
                                PrintString(strTitle, 43, intSelectText, e)
                            End If
                            Application.DoEvents()
                        End If
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 4
                                Exit For
                            End If
                        End If
                    End If
                    ' ''<TGroup>,<RCode>,<ICode>,<Tcode>,<DgroupNo>
                    If mintPosSub_2 < 6 Then
                        intDif = 0
                        ' Column 3 is the first of the code fields. When it is empty it counts as
                        ' 6 characters wide.
                        strTitle = gstrChanPara(intK, 3)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Empty fields are not written in text output. Their width (6 here) is
                            ' added to intDif and spent as extra spaces before the next field that
                            ' is written.
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 6
                            Else
                                ' In the file, a non-empty field gets the carried width plus its
                                ' own gap of 3 spaces.
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            ' On paper each field has a fixed X a few units right of its heading:
                            ' 57, 72, 89, 104, 123, 135, 148, 160 and 175. Fields print in the
                            ' column order 3, 5, 6, 7, 9, 10, 11, 12, 8, so column 8 falls under
                            ' PM/FM.
                            PrintString(strTitle, 57, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 5
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 7 Then
                        ' Column 5 counts as 5 characters wide when empty, and its gap is 2
                        ' spaces.
                        strTitle = gstrChanPara(intK, 5)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 5
                            ElseIf Len(strTitle) = 2 Then   'Rcode
                                ' A two-character code gets a trailing space so it takes three
                                ' characters, like a longer code would: "12" becomes "12 ".
                                strTitle = strTitle & " "
                                PrintString(strTitle, intDif + 2, intSelectText, e)
                                intDif = 0
                            Else
                                PrintString(strTitle, intDif + 2, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 72, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 6
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 8 Then
                        ' Column 6 counts as 6 characters wide when empty, and its gap is 4
                        ' spaces.
                        strTitle = gstrChanPara(intK, 6)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 6
                            Else
                                PrintString(strTitle, intDif + 4, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 89, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 7
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 9 Then
                        ' Column 7 counts as 8 characters wide when empty, and its gap is 3
                        ' spaces.
                        strTitle = gstrChanPara(intK, 7)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 8
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                ' After column 7 the next field is padded as if this one were 5
                                ' wide: "88.5" leaves 1 extra space.
                                intDif = 5 - Len(strTitle)
                            End If
                        Else
                            PrintString(strTitle, 104, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 8
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    '
                    If mintPosSub_2 < 10 Then                           'NO.355 20/05/11
                        ' Column 9 counts as 6 characters wide when empty, and its gap is 3
                        ' spaces.
                        strTitle = gstrChanPara(intK, 9)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 6
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 123, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 9
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 11 Then
                        ' Column 10 counts as 4 characters wide when empty.
                        strTitle = gstrChanPara(intK, 10)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                ' For example, if column 7 holds five characters and columns 9 and
                                ' 10 are both empty, intDif grows to 0 + 6 + 4 = 10, and column 11
                                ' is written after 10 + 3 = 13 spaces.
                                intDif = intDif + 4
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 10
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 12 Then
                        ' Column 11 counts as 4 characters wide when empty, and its gap is 3
                        ' spaces.
                        strTitle = gstrChanPara(intK, 11)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 4
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 148, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 11
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 13 Then
                        ' Column 12 counts as 5 characters wide when empty, and its gap is 4
                        ' spaces.
                        strTitle = gstrChanPara(intK, 12)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 5
                            Else
                                PrintString(strTitle, intDif + 4, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 160, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 12
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 14 Then
                        ' Column 8 comes last on the row and is printed under PM/FM. It counts as
                        ' 5 characters wide when empty, with a gap of 4 spaces.
                        strTitle = gstrChanPara(intK, 8)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 5
                            Else
                                PrintString(strTitle, intDif + 4, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 175, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 13
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    '
                    ' ''<ChannelNo>,<T.x/Rx>,<Frequency>
                    If mintPosSub_2 < 15 Then
                        ' This is the second row of the pair. It has no channel number, its Tx/Rx
                        ' is indented 7 spaces in text, and the padding starts again from 0.
                        intDif = 0
                        ' The second row's Tx/Rx opens a new row: 7 spaces in the file, or at X 16
                        ' on paper, under the first row's Tx/Rx.
                        strTitle = gstrChanParaTxRx(intK + 1)
                        cblnLineBackFlg = False
                        If intSelectText > 0 Then
                            PrintString(strTitle, 7, intSelectText, e)
                        Else
                            PrintString(strTitle, 16, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 14
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 16 Then
                        ' The second row's frequency uses the same format and right-alignment as
                        ' the first row's.
                        strTitle = VB6.Format(gstrChanPara(intK + 1, 2), "####0.00000")
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            intDif = 9 - Len(strTitle)
                            PrintString(strTitle, intDif + 2, intSelectText, e)
                        Else
                            PrintString(strTitle, 27, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 15
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 17 Then
                        ' As on the first row, the unit appears only when the frequency field is
                        ' filled.
                        If gstrChanPara(intK + 1, 2) <> "" Then
                            strTitle = "MHz"
                            cblnLineBackFlg = True
                            If intSelectText > 0 Then
                                PrintString(strTitle, 0, intSelectText, e)
                            Else
                                PrintString(strTitle, 43, intSelectText, e)
                            End If
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 16
                                Exit For
                            End If
                        End If
                    End If
                    ' ''<TGroup>,<RCode>,<ICode>,<Tcode>,<DgroupNo>
                    If mintPosSub_2 < 18 Then
                        ' The padding for the second row's code fields starts from 0, however wide
                        ' the frequency was.
                        intDif = 0
                        strTitle = gstrChanPara(intK + 1, 3)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 6
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 57, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 17
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 19 Then
                        ' Column 5 of the second row uses the same widths as on the first row.
                        strTitle = gstrChanPara(intK + 1, 5)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 5
                            Else
                                ' As on the first row, a two-character code gets a trailing space.
                                If Len(strTitle) = 2 Then strTitle = strTitle & " "
                                PrintString(strTitle, intDif + 2, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 72, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 18
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 20 Then
                        ' Column 6 of the second row: 6 characters wide when empty, with a gap of
                        ' 4 spaces.
                        strTitle = gstrChanPara(intK + 1, 6)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 6
                            Else
                                PrintString(strTitle, intDif + 4, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 89, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 19
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 21 Then
                        ' Column 7 of the second row carries 5 minus its length forward, as on the
                        ' first row.
                        strTitle = gstrChanPara(intK + 1, 7)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 8
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 5 - Len(strTitle)
                            End If
                        Else
                            PrintString(strTitle, 104, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 20
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    '
                    If mintPosSub_2 < 22 Then                           'NO.355 20/05/11
                        ' Column 9 of the second row: 6 characters wide when empty.
                        strTitle = gstrChanPara(intK + 1, 9)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 6
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 123, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 21
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 23 Then
                        ' Column 10 of the second row: 4 characters wide when empty.
                        strTitle = gstrChanPara(intK + 1, 10)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 4
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 135, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 22
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 24 Then
                        ' Column 11 of the second row: 4 characters wide when empty.
                        strTitle = gstrChanPara(intK + 1, 11)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 4
                            Else
                                PrintString(strTitle, intDif + 3, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 148, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 23
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 25 Then
                        ' Column 12 of the second row: 5 characters wide when empty, with a gap of
                        ' 4 spaces.
                        strTitle = gstrChanPara(intK + 1, 12)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 5
                            Else
                                PrintString(strTitle, intDif + 4, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 160, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 24
                                Exit For
                            End If
                        End If
                        mintSpace = intDif
                    End If
                    If mintPosSub_2 < 26 Then
                        ' Column 8 ends the second row, under PM/FM, as it does on the first row.
                        strTitle = gstrChanPara(intK + 1, 8)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strTitle) = 0 Then
                                intDif = intDif + 5
                            Else
                                PrintString(strTitle, intDif + 4, intSelectText, e)
                                intDif = 0
                            End If
                        Else
                            PrintString(strTitle, 175, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mintPosSub_2 = 25
                                Exit For
                            End If
                        End If
                        ' The pair is finished, so the next pair starts at its first field.
                        mintPosSub_2 = 0
                        mintSpace = 0
                    End If
                    '
                    'カウンターなしのときは印刷なし
                End If                                              'No.375 05/06/2011
            Next
            ' mintPosSub = 2 replays only phase two; it is set to 0 after the last pair.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPosSub = 2
                Else
                    mintPosSub = 0
                End If
            End If
        End If

L0:
    End Sub
    'PrintStr 文字列の印刷
    Private Sub PrintString(ByVal strLineData As String, ByVal intStartPos As Short, _
     ByVal intFileNo As Short, ByVal e As Drawing.Printing.PrintPageEventArgs)
        ' Outputs one string. For text output (intFileNo > 0), when cblnLineBackFlg is False the
        ' buffered row is written to the file and a new row starts with intStartPos spaces
        ' followed by the string. When the flag is True, the spaces and the string are appended to
        ' the buffered row, so intStartPos is a gap rather than a column. The very first new row
        ' writes the still-empty buffer, so the file begins with an empty line. For printer
        ' output, intStartPos is the X position. A line-back string goes on the row saved in
        ' cintLineBack; any other string goes on a new row at cintCurrentY. An empty string draws
        ' nothing and leaves Y unchanged.
        Dim i As Short
        Dim strTemp As String
        Dim Font As Font
        ' A font is built from gfrmPrintOut's font name and point size on each call and disposed
        ' before returning, including on the page-end exit. Text output builds it too but never
        ' uses it.
        Font = New Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints, FontStyle.Regular)
        ' Negative gaps produced by the callers' width arithmetic are raised to 0.
        If intStartPos < 0 Then
            intStartPos = 0
        End If
        'FILE用印刷ならローカルファイルへ出力
        If intFileNo > 0 Then
            ' A new text row first writes out the previous row, then starts the buffer again with
            ' the gap and the string.
            If cblnLineBackFlg = False Then
                PrintLine(intFileNo, cstrTextOutBuff)
                ' The buffer holds one unfinished row at a time.
                cstrTextOutBuff = ""
                cstrTextOutBuff = cstrTextOutBuff & New String(" ", intStartPos) & strLineData
            Else
                ' A line-back string only extends the buffered row. Nothing reaches the file until
                ' the next new row or the closing flush.
                cstrTextOutBuff = cstrTextOutBuff & New String(" ", intStartPos) & strLineData
            End If
        Else
            '印刷データがブランクならリターン
            strTemp = strLineData
            ' Each pass draws the largest leading part that fits between the start X and the right
            ' edge, and keeps the rest for the next pass.
            Do Until Len(strTemp) = 0
                'ページ終了かどうか
                If cblnLineBackFlg = False Then
                    ' Page end is reached when the new row would pass clngMaxLine - 4 row pitches.
                    ' The string is not drawn at all. HasMorePages is set, and the caller stores
                    ' its step so the string is replayed first on the next page. Example: with
                    ' clngFonH 15 and clngMaxLine 23, any row starting below Y 270 breaks, because
                    ' Y + 15 > 285. Line-back strings skip this test, so they always stay on their
                    ' row.
                    If cintCurrentY + clngFonH > clngFonH * (clngMaxLine - 4) Then
                        ' NewPage sets HasMorePages, which the caller reads as soon as this call
                        ' returns.
                        NewPage(e)
                        ' This keeps the next page call from running PrintInit, which would reset
                        ' the resume counters to zero.
                        mblnNoInit = True
                        Font.Dispose()
                        GoTo L0
                    End If
                End If

                '印刷データより大きなフォントか？
                For i = 1 To Len(strTemp)
                    ' This finds the first prefix that would pass the right edge clngPrnW. The
                    ' characters before it are drawn, and the rest stays in strTemp for the next
                    ' pass of the outer loop.
                    If intStartPos + e.Graphics.MeasureString(Left(strTemp, i), Font).Width > clngPrnW Then
                        ' A line-back string that does not fit is drawn on the saved row from the
                        ' requested X. The rest continues on a new row from the left margin as an
                        ' ordinary row.
                        If cblnLineBackFlg = True Then
                            If intStartPos < clngPrnW Then
                                cintCurrentY = cintLineBack
                                cintCurrentX = intStartPos
                                cintLineBack = cintCurrentY
                                e.Graphics.DrawString(Left(strTemp, i - 1), Font, Brushes.Black, cintCurrentX, cintCurrentY)
                                strTemp = Right(strTemp, Len(strTemp) - (i - 1))
                                cintCurrentY = cintCurrentY + Fix(Font.GetHeight(e.Graphics))
                                ' Wrapped parts start at the left margin.
                                intStartPos = cintLeftMargin
                                cblnLineBackFlg = False
                                ' Setting i to 0 makes the fit test below fail, so the outer loop
                                ' makes another pass for the rest of the string.
                                i = 0
                                Exit For
                            Else
                                intStartPos = cintLeftMargin
                            End If
                        Else
                            ' An ordinary row that is too wide keeps its first part on this row
                            ' and wraps the rest to the next row at the left margin.
                            If intStartPos < clngPrnW Then
                                cintCurrentX = intStartPos
                                cintLineBack = cintCurrentY
                                e.Graphics.DrawString(Left(strTemp, i - 1), Font, Brushes.Black, cintCurrentX, cintCurrentY)
                                strTemp = Right(strTemp, Len(strTemp) - (i - 1))
                                cintCurrentY = cintCurrentY + Fix(Font.GetHeight(e.Graphics))
                                intStartPos = cintLeftMargin
                                i = 0
                                Exit For
                            Else
                                intStartPos = cintLeftMargin
                            End If
                        End If
                    End If
                Next
                '
                ''印刷!!
                If i > Len(strTemp) Then
                    ' A line-back string is drawn on the previous row. Y still ends one font
                    ' height below that row, which is where the previous string had left it, so
                    ' the following row is not shifted.
                    If cblnLineBackFlg = True Then
                        cintCurrentY = cintLineBack
                    End If
                    cintCurrentX = intStartPos
                    ' Saving this row's Y lets the next line-back string land on it.
                    cintLineBack = cintCurrentY
                    e.Graphics.DrawString(strTemp, Font, Brushes.Black, cintCurrentX, cintCurrentY)
                    ' Y advances by the bare font height. clngFonH, which adds 10, is only used
                    ' for the page-end test and the header.
                    cintCurrentY = cintCurrentY + Fix(Font.GetHeight(e.Graphics))
                    ' Emptying the remaining text ends the outer loop after the final part is
                    ' drawn.
                    strTemp = ""
                End If
            Loop
        End If
        ' This clears the one-shot flag. The page-end exit jumps past this line, but that exit is
        ' only taken when the flag is already False.
        cblnLineBackFlg = False
        Font.Dispose()                      'フォントのオブジェクト変数は必ず解放する
L0:
    End Sub
    'NewPage 改ページ処理
    Private Sub NewPage(ByVal e As Drawing.Printing.PrintPageEventArgs)
        ' Asks for another PrintPage call. PrintHeader shows the new page number on that page.
        e.HasMorePages = True
        ' The counter goes up before the next page is drawn, so that page's header shows the new
        ' number. Text output never calls this method.
        cintPageNum = cintPageNum + 1
    End Sub
    'PrintHead ヘッダー部印刷
    Private Function PrintHeader(ByVal intFileNo As Short, ByVal e As Drawing.Printing.PrintPageEventArgs) As Boolean
        ' Runs at the start of every page call. For printer output it draws the page number
        ' right-aligned at Y = clngFonH, a rule at 2 × clngFonH, and then a blank row, which also
        ' sets cintLineBack. For text output it does nothing. On an error, the warning sound plays
        ' when sound is enabled, message 10071 is shown, and False is returned.
        On Error GoTo L0
        Dim strTemp, strError As String
        Dim Font As Font
        ' The page number is drawn in a bold italic version of the form's font.
        Font = New Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints, FontStyle.Bold Or FontStyle.Italic)

        If intFileNo = 0 Then
            ' X is the right edge minus the width of the text, so the page number ends at
            ' clngPrnW. On page 3 the text measured is "3Page".
            cintCurrentX = clngPrnW - e.Graphics.MeasureString(cintPageNum & "Page", Font).Width
            ' The page number sits one row pitch below the top of the page.
            cintCurrentY = clngFonH
            e.Graphics.DrawString(cintPageNum & "Page", Font, Brushes.Black, cintCurrentX, cintCurrentY)

            'ラインを引く
            Dim linePen As New Pen(Color.Black, 0.2)
            ' The rule under the page number runs from X 10 to the right edge at twice the row
            ' pitch. Unlike the rules in the report steps, its pen is disposed right after
            ' drawing.
            e.Graphics.DrawLine(linePen, _
                        10, clngFonH * 2, clngPrnW, clngFonH * 2)
            linePen.Dispose()

            ' Y restarts just below the rule on each page. The blank row drawn next moves it down
            ' by one font height before the first report step.
            cintCurrentY = clngFonH * 2

            strTemp = " "
            PrintString(strTemp, cintLeftMargin, intFileNo, e)
        End If

        Font.Dispose()

        ' A True result lets the report steps continue on this page.
        PrintHeader = True

        Exit Function

L0:
        ' On failure, the warning sound plays only when sound is switched on.
        If gintSoundOnOff Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
        End If
        strError = VB6.LoadResString(10071)
        ' The message box result is stored in gintResult, and the method then returns False.
        gintResult = MsgBox(strError, MsgBoxStyle.Information, "PrintHeader")
        PrintHeader = False
    End Function
    'PrintInit 初期処理
    Private Function PrintInit(ByVal strFileName As String, ByRef intSelectText As Short, ByVal e As Drawing.Printing.PrintPageEventArgs) As Boolean
        ' Prepares the first page. For text output, an existing file is deleted and a free file
        ' number is opened for writing. That number is returned through intSelectText, and the
        ' caller writes to it from then on. For printer output, the page is measured. In both
        ' cases mintCnt, mintPos and mintPosSub are reset; the other counters are reset by the
        ' steps that use them.
        On Error GoTo L0
        ' These are late-bound objects, which Option Strict Off allows. They are used only to
        ' delete an existing output file.
        Dim objFileSystem, objFileName As Object
        Dim strError As String
        Dim Font As Font
        ' The regular font is used only to measure the row pitch for printer output.
        Font = New Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints, FontStyle.Regular)
        If intSelectText <> 0 Then
            'FILE印刷の初期処理
            If Dir(strFileName, FileAttribute.Normal) <> "" Then
                ' The deletion goes through the Scripting.FileSystemObject COM component. A
                ' failure there goes to the error handler like any other failure.
                objFileSystem = CreateObject("Scripting.FileSystemObject")
                objFileName = objFileSystem.GetFile(strFileName)
                objFileName.Delete()
                objFileSystem = Nothing
                objFileName = Nothing
            End If
            ' FreeFile gives a number of at least 1, so intSelectText > 0 identifies text output
            ' from here on.
            intSelectText = FreeFile()
            ' The file is opened for output with write access and a write lock, which stops others
            ' writing to it while it is open.
            FileOpen(intSelectText, strFileName, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
            cstrTextOutBuff = ""                    'テキスト用イメージバッファ
            cintLeftMargin = 3
        Else
            ' The row pitch is the font height plus 10, rounded on conversion to Integer: a height
            ' of 4.6 gives 15.
            clngFonH = Font.GetHeight(e.Graphics()) + 10       'フォントの高さ＋下の余白
            ' Rows per page are worked out from the page height in millimetres plus 50. Example: a
            ' page 1169 hundredths of an inch high is 296 mm, and with clngFonH 15 this gives (296
            ' + 50) / 15 = 23.06, so 23 rows.
            clngMaxLine = Int((ConvMillimeters(e.PageBounds.Height) + 50) / clngFonH)
            ' clngPrnH is the usable height in row pitches: 23 rows of 15 give 345.
            clngPrnH = clngFonH * clngMaxLine
            ' The usable width is the page width in millimetres less 15: 827 hundredths gives 210
            ' - 15 = 195.
            clngPrnW = ConvMillimeters(e.PageBounds.Width) - 15
            ' Page numbering, the margin and the line-back state start fresh for each printed
            ' report.
            cintPageNum = 1                                     'ページ番号
            cintLeftMargin = 10                                 '左余白
            cblnLineBackFlg = False                             '一行戻しフラグ
            cintLineBack = 0                                    '一行戻しのためのY座標保管領域
        End If

        mintCnt = 0
        mintPos = 0
        mintPosSub = 0
        ' A True result lets the caller go on to the header and the first step.
        PrintInit = True

        Exit Function

L0:
        If gintSoundOnOff Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
        End If
        ' The message depends on the output kind: 10072 for text, 10071 for the printer. If the
        ' failure came after FreeFile, intSelectText already holds the new file number, which is
        ' still above 0.
        If intSelectText > 0 Then strError = VB6.LoadResString(10072) Else strError = VB6.LoadResString(10071)
        gintResult = MsgBox(strError, MsgBoxStyle.Information, "PrintInit")
        PrintInit = False
    End Function

    ''' <summary>
    ''' PageBounds is in hundredths of an inch; multiplying by 0.254 gives millimetres, truncated.
    ''' For example, 850 gives 215.
    ''' </summary>
    Private Function ConvMillimeters(ByVal intInchesData As Integer) As Integer
        ' Multiplying by 2.54 and dividing by 10 is the same 0.254 factor. Fix drops the fraction,
        ' so 1169 gives 296 rather than 297.
        ConvMillimeters = Fix(intInchesData * 2.54 / 10)
    End Function
End Class
