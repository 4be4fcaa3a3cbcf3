' Prints pages either onto a PrintPageEventArgs surface or into a sequential text file, chosen by
' whether the file number passed in is zero. PrintInit must run first: in graphics mode it sets
' the row height, rows per page, printable width and start position, and in text mode it opens the
' file and returns its number through intSelectText. PrintHeader then draws the page number and a
' rule, and PrintString lays out body text, calling NewPage when the page is full. All of them
' share the class cursor fields cintCurrentX, cintCurrentY and cintLineBack, the one-call
' overprint flag cblnLineBackFlg, and the text buffer cstrTextOutBuff.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class clsPrint6KEN

    '複数ページノープリントヘッド出力

    '******************************************
    '印字行出力
    '引数 strLineData   As String   '印字データ編集
    '     intStartPos   AS INTEGER  '印字位置
    '     intFileNo     AS INTEGER  'テキスト出力の際にファイル番号を引数に渡す
    '     e As System.Drawing.Printing.PrintPageEventArgs
    '******************************************
    Private Sub PrintString(ByVal strLineData As String, ByVal intStartPos As Short, ByVal intFileNo As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Text mode holds the current line in cstrTextOutBuff and writes it only when the next
        ' normal line starts, so an overprint call is appended to the same line. Graphics mode
        ' wraps the string at clngPrnW and moves cintCurrentY down one row for each piece drawn.
        Dim intLoopCnt As Short
        Dim strWorkBuff As String
        Dim font As New System.Drawing.Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints * frmPrintOut.PrintFontScale, FontStyle.Regular)

        ' A negative count would make New String throw.
        If intStartPos < 0 Then
            intStartPos = 0
        End If

        If 0 < intFileNo Then
            If cblnLineBackFlg = False Then
                ' The first call after PrintInit writes the still-empty buffer, so the file starts
                ' with a blank line.
                PrintLine(intFileNo, cstrTextOutBuff)
                cstrTextOutBuff = ""
                cstrTextOutBuff = cstrTextOutBuff + New String(" "c, intStartPos) + strLineData
            Else
                cstrTextOutBuff = cstrTextOutBuff + New String(" "c, intStartPos) + strLineData
            End If
        Else
            strWorkBuff = strLineData
            While Len(strWorkBuff) <> 0

                ' Four rows are kept free: with clngMaxLine 30, a new page is requested once the
                ' next row would pass 26 rows. The rest of the string is not drawn in this call,
                ' and cblnNoInit is left set for the caller.
                If (cblnLineBackFlg = False) And
                    (cintCurrentY + clngFonH) > (clngFonH * (clngMaxLine - 4)) Then
                    NewPage(e)
                    cblnNoInit = True
                    font.Dispose()
                    Exit Sub
                End If

                ' Each pass measures a prefix one character longer, converts its width to text
                ' units and adds the start column. When the total passes clngPrnW, the prefix
                ' without its last character is drawn.
                For intLoopCnt = 1 To Len(strWorkBuff)
                    If ((intStartPos + e.Graphics.MeasureString(Left(strWorkBuff, intLoopCnt), font).Width / frmPrintOut.PrintTextUnit) > clngPrnW) Then
                        If cblnLineBackFlg = True Then
                            If intStartPos < clngPrnW Then                      'ライン逆行
                                ' In overprint mode the text is drawn on the row stored in
                                ' cintLineBack, which is the row of the previous call, so it lands
                                ' on top of that line.
                                cintCurrentY = cintLineBack
                                cintCurrentX = intStartPos
                                cintLineBack = cintCurrentY
                                e.Graphics.DrawString(Left(strWorkBuff, intLoopCnt - 1), font, Brushes.Black, cintCurrentX * frmPrintOut.PrintTextUnit, cintCurrentY * frmPrintOut.PrintTextUnit)
                                ' The height is divided by PrintFontScale to undo the scale
                                ' applied when the font was built.
                                cintCurrentY = cintCurrentY + Fix(font.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale)
                                strWorkBuff = Right(strWorkBuff, Len(strWorkBuff) - (intLoopCnt - 1))
                                Exit For
                            Else
                                ' If the start column already lies past clngPrnW, the piece
                                ' restarts at the margin and the scan continues.
                                intStartPos = cintLeftMargin
                            End If
                        Else
                            If intStartPos < clngPrnW Then                      'ライン順行
                                cintCurrentX = intStartPos
                                cintLineBack = cintCurrentY
                                e.Graphics.DrawString(Left(strWorkBuff, intLoopCnt - 1), font, Brushes.Black, cintCurrentX * frmPrintOut.PrintTextUnit, cintCurrentY * frmPrintOut.PrintTextUnit)
                                cintCurrentY = cintCurrentY + Fix(font.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale)
                                strWorkBuff = Right(strWorkBuff, Len(strWorkBuff) - (intLoopCnt - 1))
                                Exit For
                            Else
                                intStartPos = cintLeftMargin
                            End If
                        End If
                    End If
                Next

                ' This test uses the shortened buffer. With 6 characters that overflow at the 5th,
                ' 4 are drawn and 2 remain; intLoopCnt is 5, which is more than 2, so the
                ' remainder is drawn at once on the next row.
                If intLoopCnt > Len(strWorkBuff) Then
                    If cblnLineBackFlg = True Then                          'ライン逆行
                        cintCurrentY = cintLineBack
                    End If

                    cintCurrentX = intStartPos
                    cintLineBack = cintCurrentY
                    e.Graphics.DrawString(strWorkBuff, font, Brushes.Black, cintCurrentX * frmPrintOut.PrintTextUnit, cintCurrentY * frmPrintOut.PrintTextUnit)
                    cintCurrentY = cintCurrentY + Fix(font.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale)

                    strWorkBuff = ""
                End If
            End While
        End If
        ' Overprint applies to one call only, so the caller must set the flag again before each
        ' overlay.
        cblnLineBackFlg = False
        font.Dispose()

    End Sub
    '******************************************
    'NewPage
    '機能 改ページ
    '引数 なし
    '******************************************
    Private Sub NewPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Setting HasMorePages makes the print document raise PrintPage again, and the next header
        ' shows the incremented number.
        e.HasMorePages = True
        cintPageNum = cintPageNum + 1

    End Sub

    '******************************************
    'プリントヘッド出力
    '引数 intFileNo as Short 'テキスト出力の際にファイル番号を引数に渡す
    '******************************************
    Private Function PrintHeader(ByVal intFileNo As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean

        Dim strOutString As String
        Dim font As New System.Drawing.Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints * frmPrintOut.PrintFontScale, FontStyle.Bold Or FontStyle.Italic)

        On Error GoTo LABEL_PAGE_ERR

        If intFileNo = 0 Then

            ' The page label is right-aligned so that its right edge falls at clngPrnW.
            cintCurrentX = clngPrnW - e.Graphics.MeasureString(CStr(cintPageNum) & "Page", font).Width / frmPrintOut.PrintTextUnit
            cintCurrentY = clngFonH
            e.Graphics.DrawString(CStr(cintPageNum) & "Page", font, Brushes.Black, cintCurrentX * frmPrintOut.PrintTextUnit, cintCurrentY * frmPrintOut.PrintTextUnit)

            Using penRule As New Pen(Color.Black, 0.2)
                ' The rule is drawn two row heights down, with coordinates that are not scaled by
                ' PrintTextUnit.
                e.Graphics.DrawLine(penRule, 10, clngFonH * 2, clngPrnW, clngFonH * 2)
            End Using

            cintCurrentY = clngFonH * 2
            ' Printing a blank at the margin moves cintCurrentY one row below the rule, so body
            ' text starts under it.
            strOutString = " "
            Call PrintString(strOutString, cintLeftMargin, intFileNo, e)

        End If
        PrintHeader = True

        font.Dispose()

        Exit Function

LABEL_PAGE_ERR:
        Dim strErrMsg As String
        ' On failure the method plays the warning sound if sound is on, shows the resource message
        ' and returns False.
        If gintSoundOnOff <> 0 Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)	'警告ファイル
        End If
        strErrMsg = LoadResString(10071)
        gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "PrintHeader")
        PrintHeader = False
    End Function


    '******************************************
    'プリントイニシャライズ処理
    '引数 strFileName AS STRING '　中央付近で宣言するから
    'intSelectText AS INTEGER　 'プリントオーダーシンク監視タイマー で宣言するから
    '******************************************
    Private Function PrintInit(ByVal strFileName As String, ByRef intSelectText As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        Dim fs As Object
        Dim TargetFile As Object
        Dim strErrMsg As String
        Dim font As New System.Drawing.Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints, FontStyle.Regular)

        On Error GoTo LABEL_PAGE_ERR

        ' A nonzero value selects text output. The new file number is written back through ByRef
        ' for later calls.
        If intSelectText Then
            If Dir(strFileName) <> "" Then	'第ｎ９－ｎ９９３
                ' Any existing file is deleted before it is opened again for output.
                fs = CreateObject("Scripting.FileSystemObject")
                TargetFile = fs.GetFile(strFileName)
                TargetFile.Delete()
                fs = Nothing
                TargetFile = Nothing
            End If
            intSelectText = FreeFile()
            FileOpen(intSelectText, strFileName, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite, -1)
            cstrTextOutBuff = ""
            ' The margin is in characters here, 3 spaces, while graphics mode uses 10 units.
            cintLeftMargin = 3
        Else
            ' The row height is the unscaled font height plus 10.
            clngFonH = font.GetHeight(e.Graphics) + 10

            ' PageBounds is in hundredths of an inch. For a height of 1169, ConvMillimeters gives
            ' 296, and 296 + 50 = 346; with clngFonH 20 that gives Int(17.3), so 17 rows.
            clngMaxLine = Int((ConvMillimeters(e.PageBounds.Height) + 50) / clngFonH)
            clngPrnH = clngFonH * clngMaxLine
            ' For a width of 850, ConvMillimeters gives 215, so the printable width is 200.
            clngPrnW = ConvMillimeters(e.PageBounds.Width) - 15
            cintCurrentX = e.MarginBounds.X
            cintCurrentY = e.MarginBounds.Y
            cintPageNum = 1
            cintLeftMargin = 10
            cblnLineBackFlg = False
            cintLineBack = 0
        End If

        PrintInit = True
        ' These counters are cleared in both modes.
        cintCnt = 0
        cintPos = 0
        cintPosSub = 0

        font.Dispose()

        Exit Function

LABEL_PAGE_ERR:
        If gintSoundOnOff <> 0 Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)	'警告ファイル
        End If
        ' Which message is shown depends on whether intSelectText is positive at the moment of the
        ' error.
        If intSelectText > 0 Then
            strErrMsg = LoadResString(10072)
        Else
            strErrMsg = LoadResString(10071)
        End If
        gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "PrintInit")
        PrintInit = False
    End Function
	Private Function ConvMillimeters(ByVal intInchesData As Integer) As Integer
		' ミリメートル出力
		'
		Dim intMMData As Integer

		' Multiplying by 0.254 turns hundredths of an inch into millimetres and then truncates:
		' 850 becomes 215.9, then 215. Inputs above 32767 make CShort throw.
		intMMData = Fix(CShort(intInchesData) * 2.54 / 10)

		Return intMMData
	End Function

    Private Structure COUNTER_
        Public PROGRAMBLE As Short
        Public SWALLOW As Byte
    End Structure

    Private Enum RXTX_ As Integer
        TX = 0
        RX = 1
    End Enum

    Private Enum SIZE_ As Integer
        MAP_59KS = 509
        MAP_6KEN_S = 199
        MAP_6KEN_L = 399
        MAP_51BS = 197
    End Enum

End Class
