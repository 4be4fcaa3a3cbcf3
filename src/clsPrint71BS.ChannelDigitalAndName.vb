' Prints two tables for one group of 50 channel pairs: the digital-definition table and the
' channel-name table, each field written through PrintString with the page event args e. Both
' routines are resumable state machines. mbytChannelPos picks the stage: blank line and header,
' then data rows, then an optional closing blank line. mbytChannelPosSub picks the field within
' the current header or row. When really printing (intSelectText 0) and e.HasMorePages is True
' after a field, the routine stores the step to redo and returns, so it must be called again on
' the next page with these fields left as they are. mintCntSt and mintCntEd bound the pair loop,
' and mintCnt holds the pair being printed when a page ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support

Partial Public Class clsPrint71BS

    '====================================================================================================
    '   機能      :チャンネルデータのデジタル定義データを印刷する
    '   引数      :intSelectText       I   印刷・プレビュー切り替えフラグ
    '   戻り値    :無し
    '   機能説明  :
    '   備考      :
    '====================================================================================================
    Private Sub PrintChannelDigi(ByVal intSelectText As Short, ByVal intGroupSelect As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim intCnt As Integer
        Dim strBuffer As String

        ' Stage 1 runs whenever mbytChannelPos is below 3. That includes a resume at 2 after a
        ' page break inside the header, and in that case the leading blank line is printed again
        ' before the caption steps continue.
        If mbytChannelPos < 3 Then
            strBuffer = " "
            PrintString(strBuffer, mintLeftMargin, intSelectText, e)
            ' DoEvents after each field lets the window handle pending messages during a long
            ' print job; the same pattern follows every PrintString call below.
            System.Windows.Forms.Application.DoEvents()
            ' Page breaks are checked only when intSelectText is 0. In preview every field is
            ' emitted and the routine never stops early.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 2
                    Exit Sub
                End If
            End If
            ' Group g maps to the even indices 100g through 100g+98, where index i and i+1 are the
            ' two entries of one pair. For g = 1 the loop runs 100, 102 … 198, which is 50 pairs.
            mintCntSt = (0 + 50 * intGroupSelect) * 2
            mintCntEd = (49 + 50 * intGroupSelect) * 2
        End If

        If mbytChannelPos < 3 Then
            ' The header is printed at most once. The loop finds the first pair where either entry
            ' has a non-empty column 0, prints the captions and leaves, so a group with no such
            ' pair gets no header at all.
            For intCnt = mintCntSt To mintCntEd Step 2
                mintCnt = intCnt
                If (gstrChanPara(intCnt, 0) <> "") Or (gstrChanPara(intCnt + 1, 0) <> "") Then

                    ' Each caption step is guarded by a threshold on mbytChannelPosSub. On a page
                    ' break it saves one less than that threshold, so the resume skips the
                    ' captions already printed and reprints the interrupted one. The thresholds
                    ' jump (5 to 7, 8 to 12), but only their order matters.
                    If mbytChannelPosSub < 2 Then
                        strBuffer = "CH"
                        PrintString(strBuffer, mintLeftMargin + 1, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 1
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 4 Then
                        strBuffer = "AN/DG"
                        ' mblnLineBackFlg is set before each caption after "CH", in the same way
                        ' that data fields after the first one on a line set it in stage 2.
                        mblnLineBackFlg = True
                        ' Preview (intSelectText above 0) passes small per-field values, while
                        ' printing passes fixed column positions, here 5 against 29. Every field
                        ' in both routines follows this split.
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 5, intSelectText, e)                       'A/D, e)G
                        Else
                            PrintString(strBuffer, 29, intSelectText, e)                       'A/D, e)G
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 3
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 5 Then
                        strBuffer = "NAC"
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 3, intSelectText, e)                       'NAC
                        Else
                            PrintString(strBuffer, 53, intSelectText, e)                       'NAC
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 4
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 7 Then
                        strBuffer = "THRU"
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 8, intSelectText, e)                       'THRU
                        Else
                            PrintString(strBuffer, 73, intSelectText, e)                       'THRU
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 6
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 8 Then
                        strBuffer = "TGID"
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 2, intSelectText, e)                       'TGID
                        Else
                            PrintString(strBuffer, 90, intSelectText, e)                       'TGID
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 7
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 9 Then
                        strBuffer = "TG NAME"
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 10, intSelectText, e)                       'TG NAME
                        Else
                            PrintString(strBuffer, 113, intSelectText, e)                       'TG NAME
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 8
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 12 Then
                        strBuffer = "ENCRYPTED FIELDS"
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 2, intSelectText, e)                       'ENCRYPTED FIELDS
                        Else
                            PrintString(strBuffer, 142, intSelectText, e)                       'ENCRYPTED FIELDS
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 11
                                Exit For
                            End If
                        End If
                    End If

                    ' Reached only after all captions have printed, so a complete header ends the
                    ' search at the first pair with data.
                    Exit For
                End If
            Next

            ' A break on any caption arrives here via Exit For. Setting mbytChannelPos to 2 makes
            ' the next call re-enter stage 1 with the saved caption step.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 2
                    Exit Sub
                End If
            End If

            ' With the header finished, the field step is cleared and the same range is
            ' recomputed, so stage 2 walks the group from its first pair. mintSpace is zeroed here
            ' as well.
            mbytChannelPosSub = 0
            mintSpace = 0
            mintCntSt = (0 + 50 * intGroupSelect) * 2
            mintCntEd = (49 + 50 * intGroupSelect) * 2
        End If

        ' Stage 2 prints two lines per pair with data: the first entry (index i) with its number,
        ' then the second entry (i+1) below it. A pair whose entries both have an empty column 0
        ' is skipped. If only one entry is empty, its fields still print, as blanks or defaults.
        If mbytChannelPos < 4 Then
            For intCnt = mintCntSt To mintCntEd Step 2
                mintCnt = intCnt
                If (gstrChanPara(intCnt, 0) <> "") Or (gstrChanPara(intCnt + 1, 0) <> "") Then

                    If mbytChannelPosSub < 2 Then
                        'No.
                        strBuffer = VB6.Format(gstrChanParaNo(intCnt), "##0")
                        ' The number is formatted without padding and then right-aligned to 3
                        ' characters: 5 becomes "  5", 42 becomes " 42" and 123 stays "123".
                        strBuffer = VB.Right("  " & strBuffer, 3)
                        ' mblnLineBackFlg is cleared before the first field of each output line
                        ' and set before every later field on that line. The second entry's TX/RX,
                        ' which starts its own line, clears it again.
                        mblnLineBackFlg = False
                        PrintString(strBuffer, mintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 1
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 3 Then
                        'TX/RX
                        strBuffer = gstrChanParaTxRx(intCnt)
                        mblnLineBackFlg = True
                        ' For a Short, 1 <= intSelectText is the same test as the 0 <
                        ' intSelectText used everywhere else.
                        If 1 <= intSelectText Then
                            PrintString(strBuffer, 1, intSelectText, e)                       'TX/RX
                        Else
                            PrintString(strBuffer, 18, intSelectText, e)                       'TX/RX
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 2
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 4 Then
                        strBuffer = gstrChanPara(intCnt, 15)
                        ' Column 15 is left-aligned in 7 characters by appending the missing
                        ' spaces. "AN" gains 5 spaces, and a 7-character value gains none.
                        strBuffer = strBuffer & Mid("       ", 1, 7 - VB.Len(strBuffer))                  'A/D, e)G
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 2, intSelectText, e)                       'A/D, e)G
                        Else
                            PrintString(strBuffer, 29, intSelectText, e)                       'A/D, e)G
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 3
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 5 Then
                        If gstrChanPara(intCnt, 16) <> "" Then
                            ' ConvDecString's result for argument 3 is right-aligned in 10
                            ' characters, so a 3-character result gets 7 leading spaces. An empty
                            ' column 16 prints 10 spaces, which keeps the later fields in place.
                            strBuffer = ConvDecString(gstrChanPara(intCnt, 16), 3)
                            strBuffer = Mid("          ", 1, 10 - VB.Len(strBuffer)) & strBuffer
                        Else
                            strBuffer = "          "
                        End If
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 3, intSelectText, e)                       'NAC(16)
                        Else
                            PrintString(strBuffer, 49, intSelectText, e)                       'NAC(16)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 4
                                Exit For
                            End If
                        End If
                    End If       'NAC(16)

                    If mbytChannelPosSub < 8 Then
                        ' Column 18 gets the same right alignment as NAC, but with 4 passed to
                        ' ConvDecString and a 12-character field. An empty column prints 12
                        ' spaces.
                        If gstrChanPara(intCnt, 18) <> "" Then
                            strBuffer = ConvDecString(gstrChanPara(intCnt, 18), 4)
                            strBuffer = Mid("            ", 1, 12 - VB.Len(strBuffer)) & strBuffer
                        Else
                            strBuffer = "            "
                        End If
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 8, intSelectText, e)                       'THRU(18)
                        Else
                            PrintString(strBuffer, 84, intSelectText, e)                       'THRU(18)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                ' For example, a break here saves 7. On the next call 7 fails the
                                ' checks for below 2, 3, 4 and 5 and passes the check for below 8,
                                ' so THRU is printed again and the rest of the row follows.
                                mbytChannelPosSub = 7
                                Exit For
                            End If
                        End If
                    End If    'THRU(18)

                    If mbytChannelPosSub < 9 Then
                        strBuffer = gstrChanPara(intCnt, 19)
                        ' Column 19 is left-aligned in 8 characters, using the same append-spaces
                        ' scheme as column 15.
                        strBuffer = strBuffer & Mid("        ", 1, 8 - VB.Len(strBuffer))                  'TGID,(Option)
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 2, intSelectText, e)                       'TGID,(Option)
                        Else
                            PrintString(strBuffer, 113, intSelectText, e)                       'TGID,(Option)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 8
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 12 Then
                        ' Only the exact string "IMBE-ON LSD-ON LC-ON" gives "1/1/1". Any other
                        ' value, including the empty column of a missing entry, gives "1/1/0".
                        If gstrChanPara(intCnt, 24) = "IMBE-ON LSD-ON LC-ON" Then                 'ENCRYPTED FIELDS (Digi)
                            strBuffer = "1/1/1"
                        Else                                                                      'ENCRYPTED FIELDS (Digi)
                            strBuffer = "1/1/0"
                        End If
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 5, intSelectText, e)                       'ENCRYPTED FIELDS
                        Else
                            PrintString(strBuffer, 148, intSelectText, e)                       'ENCRYPTED FIELDS
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 11
                                Exit For
                            End If
                        End If
                    End If

                    ' This starts the pair's second line, with TX/RX taken from entry i+1;
                    ' clearing mblnLineBackFlg marks the new line. In preview it passes 7, where
                    ' the first entry passes 1.
                    If mbytChannelPosSub < 14 Then
                        'TX/RX
                        strBuffer = gstrChanParaTxRx(intCnt + 1)
                        mblnLineBackFlg = False
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 7, intSelectText, e)                       'TX/RX
                        Else
                            PrintString(strBuffer, 18, intSelectText, e)                       'TX/RX
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 13
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 15 Then
                        ' Same 7-character left alignment as the first entry's column 15, but read
                        ' from entry i+1.
                        strBuffer = gstrChanPara(intCnt + 1, 15)
                        strBuffer = strBuffer & Mid("       ", 1, 7 - VB.Len(strBuffer))                      'A/D, e)G
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 2, intSelectText, e)                       'A/D, e)G
                        Else
                            PrintString(strBuffer, 29, intSelectText, e)                       'A/D, e)G
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 14
                                Exit For
                            End If
                        End If
                    End If

                    If mbytChannelPosSub < 16 Then
                        ' Same NAC handling as the first line, applied to entry i+1: right-aligned
                        ' in 10 characters, or 10 spaces when the column is empty.
                        If gstrChanPara(intCnt + 1, 16) <> "" Then
                            strBuffer = ConvDecString(gstrChanPara(intCnt + 1, 16), 3)                        'NAC(16)
                            strBuffer = Mid("          ", 1, 10 - VB.Len(strBuffer)) & strBuffer
                        Else
                            strBuffer = "          "
                        End If
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 3, intSelectText, e)                       'NAC(16)
                        Else
                            PrintString(strBuffer, 49, intSelectText, e)                       'NAC(16)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 15
                                Exit For
                            End If
                        End If
                    End If            'NAC(16)

                    If mbytChannelPosSub < 18 Then
                        ' The second entry prints column 26 in place of the first entry's THRU and
                        ' column 19 fields. In preview, an empty value becomes 3 spaces and a
                        ' 2-character value gets one trailing space, so those cases come out 3
                        ' wide. Other lengths pass through unchanged, and printing mode adds no
                        ' padding.
                        strBuffer = gstrChanPara(intCnt + 1, 26)                         'TGID,(Option)
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            If (VB.Len(strBuffer) = 0) Then                          'TGID,(Option)
                                strBuffer = "   "
                            ElseIf (VB.Len(strBuffer) = 2) Then
                                strBuffer = strBuffer & " "
                            End If
                            PrintString(strBuffer, 2, intSelectText, e)                       'TGID,(Option)
                        Else
                            PrintString(strBuffer, 73, intSelectText, e)                       'TGID,(Option)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 17
                                Exit For
                            End If
                        End If
                    End If                                                                    'TGID,(Option)

                    ' The field step resets after a complete pair, so the next pair starts with
                    ' its number. A page break skips this line and keeps the step for the resume.
                    mbytChannelPosSub = 0

                End If
            Next

            ' After a break inside a row, mbytChannelPos 3 makes the next call skip stage 1 and
            ' run stage 2 from the saved field step. mintCnt holds the pair that was cut off.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 3
                    Exit Sub
                End If
            End If

            ' The whole group is printed. Setting mbytChannelPos to 0 means a later call starts
            ' over with the blank line and the header.
            mbytChannelPos = 0
        End If

        ' This block is entered only when mbytChannelPos is 6 on entry, because the stages above
        ' leave it at 0, 2 or 3. A break here sets it to 5, and with 5 on entry this routine
        ' prints nothing.
        If mbytChannelPos = 6 Then
            strBuffer = " "
            PrintString(strBuffer, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 5
                End If
            End If
        End If
    End Sub

    '====================================================================================================
    '   機能      :チャンネルデータのチャンネル名を印刷する
    '   引数      :intSelectText       I   印刷・プレビュー切り替えフラグ
    '   戻り値    :無し
    '   機能説明  :
    '   備考      :
    '====================================================================================================
    Private Sub PrintChannelName(ByVal intSelectText As Short, ByVal intGroupSelect As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Same staged layout as the digital table, but with two header captions and two fields per
        ' row. The loop counter here is a Short rather than an Integer.
        Dim intCnt As Short
        Dim strBuffer As String

        ' Stage 1 prints the leading blank line and sets the group's range exactly as the digital
        ' table does. A resume at mbytChannelPos 2 passes through here again and reprints the
        ' blank line.
        If mbytChannelPos < 3 Then
            strBuffer = " "
            PrintString(strBuffer, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 2
                    Exit Sub
                End If
            End If
            mintCntSt = (0 + 50 * intGroupSelect) * 2
            mintCntEd = (49 + 50 * intGroupSelect) * 2
        End If

        If mbytChannelPos < 3 Then
            ' The header is printed once, for the first pair where either entry has a non-empty
            ' column 0; a group with no data gets no header.
            For intCnt = mintCntSt To mintCntEd Step 2
                mintCnt = intCnt
                If (gstrChanPara(intCnt, 0) <> "") Or (gstrChanPara(intCnt + 1, 0) <> "") Then

                    If mbytChannelPosSub < 2 Then
                        strBuffer = "CH"
                        PrintString(strBuffer, mintLeftMargin + 1, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 1
                                Exit For
                            End If
                        End If
                    End If

                    ' A break on "CH NAME" saves 2, so the resume skips "CH" and reprints only
                    ' this caption.
                    If mbytChannelPosSub < 3 Then
                        strBuffer = "CH NAME"
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 5, intSelectText, e)
                        Else
                            PrintString(strBuffer, 33, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 2
                                Exit For
                            End If
                        End If
                    End If

                    ' Both captions are done, so the search ends at the first pair with data.
                    Exit For
                End If
            Next

            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 2
                    Exit Sub
                End If
            End If

            ' Clear the field step and rebuild the range so the rows start from the group's first
            ' pair.
            mbytChannelPosSub = 0
            mintSpace = 0
            mintCntSt = (0 + 50 * intGroupSelect) * 2
            mintCntEd = (49 + 50 * intGroupSelect) * 2
        End If

        ' One output line per pair with data, holding the number and the first entry's name.
        If mbytChannelPos < 4 Then
            For intCnt = mintCntSt To mintCntEd Step 2
                mintCnt = intCnt
                If (gstrChanPara(intCnt, 0) <> "") Or (gstrChanPara(intCnt + 1, 0) <> "") Then

                    If mbytChannelPosSub < 2 Then
                        'No.
                        strBuffer = VB6.Format(gstrChanParaNo(intCnt), "##0")
                        ' The number is right-aligned to 3 characters: 7 becomes "  7".
                        strBuffer = VB.Right("  " & strBuffer, 3)
                        mblnLineBackFlg = False
                        PrintString(strBuffer, mintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 1
                                Exit For
                            End If
                        End If
                    End If

                    ' Only entry i's column 14 is printed; entry i+1's name is not printed even
                    ' when entry i is the empty one. Unlike the digital fields, the name is not
                    ' padded to a width.
                    If mbytChannelPosSub < 3 Then
                        strBuffer = gstrChanPara(intCnt, 14)
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            PrintString(strBuffer, 5, intSelectText, e)                       'CH Name
                        Else
                            PrintString(strBuffer, 29, intSelectText, e)                       'CH Name
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytChannelPosSub = 2
                                Exit For
                            End If
                        End If
                    End If

                    ' The step resets after a finished row; a break keeps it so the interrupted
                    ' field is redone on the next page.
                    mbytChannelPosSub = 0
                End If
            Next

            ' A break inside a row sets mbytChannelPos to 3, so the next call goes straight to the
            ' rows.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 3
                    Exit Sub
                End If
            End If

            ' The group is complete, and the next call begins again at stage 1.
            mbytChannelPos = 0
        End If

        ' Runs only when the caller has set mbytChannelPos to 6; a page break during this blank
        ' line leaves it at 5.
        If mbytChannelPos = 6 Then
            strBuffer = " "
            PrintString(strBuffer, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 5
                End If
            End If
        End If
    End Sub

End Class
