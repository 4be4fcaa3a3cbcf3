Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Class clsPrint6KEN
	
    '-----------------------------------------------------------------------
    '
    ' 機能       : デコード 印刷
    '
    ' 返り値     : bool 印刷完了
    '               True  = 終了
    '               False = 印刷中
    '
    '-----------------------------------------------------------------------
    Public Function blnPrintDecode(ByVal PrintNo As Short, ByVal blnEncodeFlg As Boolean, _
                         ByVal intSelectText As Short, ByVal intStartPos As Short, _
                         ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean

        ' Prints the one item numbered PrintNo, counting only the items shown for the model in
        ' gbytMemoryMap(834). Each item has a label part (number and resource text) and a value
        ' part (a gDecode field in brackets). Returns True whenever PrintNo matched an item,
        ' whether the item finished or stopped at a page break. With intSelectText = 0,
        ' e.HasMorePages tells those two cases apart. intStartPos is ByVal, so the change to it
        ' below stays inside this call.
        Dim blnRet As Boolean
        ' Reused for both parts of the matched item: first the numbered label, then the bracketed
        ' value. Each part assigns it again before printing, so no text carries over from the
        ' label into the value line, nor from one call to the next.
        Dim strOutBuff As String
        ' Counts shown items in block order, rising by one for each block whose Case matches. A
        ' full pass ends at 19 for model 0, at 17 for model 3 and at 0 for any other model value,
        ' and a Short holds all of these.
        Dim intCnt As Short

        '戻り時は完了とする
        blnRet = True

        ' Reset on every call because the item is found by counting from the top each time. A call
        ' for item 12 walks through eleven earlier blocks, counting them but printing nothing,
        ' before it prints.
        intCnt = 0

        ' The label column for intSelectText > 0 counts back from 46: passing 6 gives 40, and
        ' passing 0 gives 46. The value is unused when intSelectText is 0, where the label goes at
        ' 97.
        intStartPos = 46 - intStartPos

        'キー使用有無
        Select Case gbytMemoryMap(834) And &H7S
            ' Only the low three bits of gbytMemoryMap(834) select the model, so &H83 and &H03
            ' both give 3. Values 0 and 3 show items. Any other value skips every block, so no
            ' PrintNo matches and the call returns False. Each block reads the byte again, so a
            ' change between calls shifts the item numbers.
            Case 0, 3

                ' intCnt counts only the items shown for this model, so printed numbers run 1, 2,
                ' 3 with no gaps. Adding, removing or reordering a block renumbers every later
                ' item for that model.
                intCnt = intCnt + 1

                ' The number printed in front of the label is intCnt at this point, which always
                ' equals PrintNo, since the block is entered only on that match. Example: PrintNo
                ' 1 enters here for both models and prints "  1".
                If intCnt = PrintNo Then
                    'デコード番号
                    If cbytDecodePos < 2 Then
                        ' "##0" always yields at least one digit and no separators, so intCnt 1
                        ' gives "1" and intCnt 19 gives "19" before the padding below.
                        strOutBuff = VB6.Format(intCnt, "##0")
                        ' Right-aligns the number in three characters, then adds a space and the
                        ' label from resource 910. For example, 7 becomes "  7" and 12 becomes "
                        ' 12". A four-digit number would lose its leading digit, but intCnt never
                        ' goes past 19 here.
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(910) 'デコード番号

                        ' blnEncodeFlg changes nothing about the label's text or its position. Its
                        ' only effect in the label part is whether cblnLineBackFlg is set.
                        If blnEncodeFlg = True Then
                            ' With blnEncodeFlg False, the label leaves cblnLineBackFlg as it was.
                            ' It is only set, never cleared, in this routine.
                            cblnLineBackFlg = True
                        End If

                        ' With intSelectText > 0, the label goes at intStartPos and the value at a
                        ' small per-item position. Otherwise the fixed positions 97 and 135 are
                        ' used for every item. A negative intSelectText takes 97 and 135 but never
                        ' pauses, since the page checks test for 0 exactly.
                        If (intSelectText > 0) Then
                            ' intSelectText goes to PrintString unchanged, for the label and the
                            ' value alike. This label column is the same for every item in this
                            ' routine, since intStartPos is computed once before the first block.
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            ' This branch ignores intStartPos altogether, so a caller passing
                            ' intSelectText 0 can pass any start position without moving the
                            ' label.
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        ' Lets pending window messages run before e.HasMorePages is read.
                        System.Windows.Forms.Application.DoEvents()
                        ' Only intSelectText = 0 stops for a page break. When e.HasMorePages is
                        ' set after the label, the value is not printed in this call.
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            ' The call ends with True, and the next call for the same PrintNo
                            ' prints this label again, then the value.
                            cbytDecodePos = 1
                            ' Leaving here skips the value part and every later block, and blnRet
                            ' still holds True. Nothing in this routine sets e.HasMorePages; the
                            ' check reads whatever it holds after PrintString returns and pending
                            ' messages have run.
                            GoTo PrintDecode_End
                        End If
                    End If
                    ' Value part. Reached in the same call when the label printed without a page
                    ' break, or directly on a resume with cbytDecodePos = 2.
                    If cbytDecodePos < 3 Then
                        ' Built after the label's DoEvents, so a change made to
                        ' gDecode.Dec_DecodeNo by a message handler during that pump appears in
                        ' the value. The & operator turns a non-string field into text and treats
                        ' a Nothing string as empty, giving "[]".
                        strOutBuff = "[" & gDecode.Dec_DecodeNo & "]"
                        ' Set for every value line, whatever blnEncodeFlg is.
                        cblnLineBackFlg = True

                        ' The value column never depends on intStartPos. Only the label moves when
                        ' the caller changes the start position.
                        If (intSelectText > 0) Then
                            ' When intSelectText > 0, the value position differs per item (8 here,
                            ' 9 in the next item). Keep each position with its own item when
                            ' moving blocks.
                            Call PrintString(strOutBuff, 8, intSelectText, e)
                        Else
                            ' Every item's value shares column 135 when intSelectText is 0 or
                            ' below, so the per-item positions in the other branch matter only
                            ' when intSelectText is above 0.
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        ' The pump runs again after the value line, so the page check below
                        ' reflects this line and not only the label.
                        System.Windows.Forms.Application.DoEvents()
                        ' No jump is needed inside this If, since the GoTo after it leaves the
                        ' block in both cases. Example: with intSelectText 0, a value that sets
                        ' e.HasMorePages leaves cbytDecodePos at 2. The next call for PrintNo 1
                        ' then goes straight to the value part, because 2 is not below 2.
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            ' Page break after the value. The next call for this PrintNo skips the
                            ' label and prints the value again. This call still returns True.
                            cbytDecodePos = 2
                        End If
                    End If

                    ' The matched item ends the call with True whether or not a page break
                    ' occurred. Later blocks are not reached, so intCnt stops at PrintNo.
                    GoTo PrintDecode_End
                End If

        End Select

        'ビープ・鳴分
        Select Case gbytMemoryMap(834) And &H7S
            ' Item 2 for both models. It follows the same label, value and resume steps as item 1;
            ' only the resource, the gDecode field and the value position differ.
            Case 0, 3

                ' Reached only when PrintNo was not 1, since a match in the first block always
                ' ends the call. Both models count this block, so intCnt is 2 here whenever the
                ' model value is 0 or 3.
                intCnt = intCnt + 1

                ' Example for model 3: PrintNo 2 matches here, the same as for model 0, because
                ' both models counted item 1.
                If intCnt = PrintNo Then
                    'ビープ・鳴分
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        ' Example: PrintNo 2 gives "  2", a space and the resource 911 text.
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(911) 'ビープ・鳴分

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            ' The label goes to column 97 here too. Only intSelectText above 0
                            ' uses the column computed from intStartPos.
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            ' Resume trace: a later call with PrintNo 2 and cbytDecodePos 1 counts
                            ' past item 1 without printing and prints this label again at the same
                            ' column. It then reaches the value part, since 1 is below 3.
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    ' cbytDecodePos decides which parts print. Below 2, both parts print, page
                    ' breaks permitting; exactly 2 prints only the value; 3 or more prints
                    ' neither, and the call still ends True at the GoTo below with nothing
                    ' printed.
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_BeepTime & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            ' Column 9 here against 8 in item 1. Each item keeps its own value
                            ' column, and nothing computes it from the label length.
                            Call PrintString(strOutBuff, 9, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            ' This routine sets cbytDecodePos only to 1 or 2 and never lowers it.
                            ' Every block reads the same field, whichever item it belongs to.
                            cbytDecodePos = 2
                        End If
                    End If

                    ' Each matched item except the last leaves through a jump like this one. That
                    ' is why a finished item returns True and the False result comes only from the
                    ' fall-through at the end.
                    GoTo PrintDecode_End
                End If

        End Select
        '3号形は　１０字入り　全角２０文字
        'グループ番号
        Select Case gbytMemoryMap(834) And &H7S
            ' The note above about character counts is not applied here. The group number is
            ' printed as stored in gDecode.Dec_GroupNo, with no length limit or padding.
            Case 0, 3

                intCnt = intCnt + 1

                ' Trace for PrintNo 3, model 0, intSelectText 0, cbytDecodePos 0: blocks 1 and 2
                ' count to 2 without printing, and this test matches at 3. The label "  3" with
                ' resource 912 prints at 97, and the value goes to 135 unless a page break comes
                ' first.
                If intCnt = PrintNo Then
                    'グループ番号
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(912) 'グループ番号

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            ' Example: if this label fills the page with intSelectText 0, the call
                            ' returns True with cbytDecodePos 1. Dec_GroupNo is then not read
                            ' until a later call.
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_GroupNo & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 9, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If
                    GoTo PrintDecode_End
                End If

        End Select
        'グループモード
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3

                ' Item 4 for both models, reached only when PrintNo is not 1, 2 or 3.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    'グループモード
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(913) 'グループモード

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Example: if an earlier call for PrintNo 4 left cbytDecodePos at 2, this
                        ' call skips the label and lands here, printing only the bracketed group
                        ' mode.
                        strOutBuff = "[" & gDecode.Dec_GroupMode & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            ' Column 8 again, shared with item 1 and with model 0's item 7. The
                            ' value columns do not follow the item order.
                            Call PrintString(strOutBuff, 8, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '5号形はグループ桁数１桁
        'グループ桁数
        Select Case gbytMemoryMap(834) And &H7S
            ' The note above about one group digit is not enforced. A model value of 5 matches no
            ' Case here or anywhere in this routine, and for 0 and 3 the digit count is printed as
            ' stored.
            Case 0, 3

                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    'グループ桁数
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(914) 'グループ桁数

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_GroupDigit & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            ' Column 7 when intSelectText is above 0. Model 3's item 7, the number
                            ' response item and the last item use it too.
                            Call PrintString(strOutBuff, 7, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        'モニタ出力方式
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3

                ' Item 6 is the last number both models share before they split: each of the next
                ' two blocks counts for only one model.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    'モニタ出力方式
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(915) 'モニタ出力方式

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Dec_MonitorOutMode is read for both models.
                        strOutBuff = "[" & gDecode.Dec_MonitorOutMode & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            ' Column 2 when intSelectText is above 0. The emergency response value
                            ' later uses the same column.
                            Call PrintString(strOutBuff, 2, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '応答解除桁数
        Select Case gbytMemoryMap(834) And &H7S
            ' Model 0 only, where it is item 7. Model 3 skips this block and leaves it with 6
            ' counted.
            Case 0
                ' The count is 6 on entry, so PrintNo 7 matches here for model 0. A model 0
                ' PrintNo of 8 or more counts this item and moves on.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '応答解除桁数
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(916) '応答解除桁数

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Dec_AnswerNo is read only for model 0. Model 3 prints Dec_AnswerTime
                        ' under the same number instead.
                        strOutBuff = "[" & gDecode.Dec_AnswerNo & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 8, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If
        End Select
        '応答解除時間
        Select Case gbytMemoryMap(834) And &H7S
            ' Model 3 only, where it is item 7. From here both models number the next items 8
            ' through 11 alike.
            Case 3

                ' The count is 6 on entry, since the model 0 block above was skipped, so PrintNo 7
                ' matches here for model 3.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '応答解除時間
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(917) '応答解除時間

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Dec_AnswerTime is read only for model 3. Its column is 7 when
                        ' intSelectText is above 0, one left of model 0's column 8 for its item 7.
                        strOutBuff = "[" & gDecode.Dec_AnswerTime & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 7, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '自動解除時間
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3

                ' Both models arrive with 7 counted, since exactly one of the two blocks above
                ' counted. PrintNo 8 therefore matches here for either model.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '自動解除時間
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(918) '自動解除時間

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Item 8 carries the same number for both models, so from here the two
                        ' lists agree again until item 11.
                        strOutBuff = "[" & gDecode.Dec_AutoResetTime & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            ' Column 3 is shared with the next item, so items 8 and 9 line up when
                            ' intSelectText is above 0.
                            Call PrintString(strOutBuff, 3, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '自動解除モード
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3

                ' Item 9 for both models.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '自動解除モード
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(919) '自動解除モード

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_AutoResetMode & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 3, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '応答解除番号
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3

                ' Item 10 for both models.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '応答解除番号
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        ' Example: PrintNo 10 gives "10", padded to " 10", then the space and the
                        ' resource 920 text.
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(920) '応答解除番号

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Column 9, the same as items 2 and 3.
                        strOutBuff = "[" & gDecode.Dec_ResetNo & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 9, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '表示桁数
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3

                ' Item 11 is the last number both models share. After it, model 0 counts two extra
                ' items and model 3 none.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '表示桁数
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        ' Resource 921 for item 11. The next model 0 block loads 923.
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(921) '表示桁数

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Column 5 is used by this item alone.
                        strOutBuff = "[" & gDecode.Dec_DisplayDigit & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 5, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select

        '固定表示桁数
        Select Case gbytMemoryMap(834) And &H7S
            ' Model 0 only, item 12.
            Case 0
                ' Model 0 reaches 12 here. Model 3 keeps 11, so its PrintNo 12 goes on past this
                ' block and the next.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '固定表示桁数
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(923) '固定表示桁数

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Column 1 when intSelectText is above 0, the same column as the number
                        ' display and emergency display values.
                        strOutBuff = "[" & gDecode.Dec_FixDisplayDigit & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 1, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If
        End Select
        '制限デコード
        Select Case gbytMemoryMap(834) And &H7S
            ' Model 0 only, item 13. Model 3 reaches the next block with 11 counted, so from there
            ' on its numbers are two lower than model 0's.
            Case 0
                ' Model 0 reaches 13 here. This is the second and last block that only model 0
                ' counts after item 11.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '制限デコード
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        ' Example: model 0 with PrintNo 13 gives " 13" and the resource 924 text.
                        ' Model 3 never prints this label.
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(924) '制限デコード

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' Column 4 is used by this item alone.
                        strOutBuff = "[" & gDecode.Dec_LimitedDecode & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 4, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If
        End Select
        '番号応答
        Select Case gbytMemoryMap(834) And &H7S
            ' Item 14 for model 0 and 12 for model 3.
            Case 0, 3
                ' Model 0 arrives with 13 counted and model 3 with 11, so the same resource 925
                ' item is printed as 14 or as 12. The label number follows the model, not the
                ' resource.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '番号応答
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(925) '番号応答

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_AniReceive & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 7, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '番号表示
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3
                ' Item 15 for model 0, 13 for model 3.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '番号表示
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        ' Example: model 3 with PrintNo 13 gives " 13" and the resource 926 text,
                        ' which model 0 prints as " 15".
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(926) '番号表示

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_AniDisplayDigit & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 1, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        'エマージェンシー応答
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3
                ' Item 16 for model 0, 14 for model 3.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    'エマージェンシー応答
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(927) 'エマージェンシー応答

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_EmgCallReceive & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 2, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select

        'エマージェンシー表示
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3
                ' Item 17 for model 0, 15 for model 3.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    'エマージェンシー表示
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(928) 'エマージェンシー表示

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_EmgReceive & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 1, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '殺異音番号
        Select Case gbytMemoryMap(834) And &H7S
            Case 0, 3
                ' Item 18 for model 0, 16 for model 3, the last item before the status item.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '殺異音番号
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(929) '殺異音番号

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        strOutBuff = "[" & gDecode.Dec_KillNo & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            ' Column 10 is the largest value column in this routine.
                            Call PrintString(strOutBuff, 10, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                        End If
                    End If

                    GoTo PrintDecode_End
                End If

        End Select
        '殺異音状態
        Select Case gbytMemoryMap(834) And &H7S
            ' The last item: 19 for model 0 and 17 for model 3. PrintNo 20 for model 0, or 18 for
            ' model 3, returns False.
            Case 0, 3
                ' Once this line runs, intCnt has counted every shown item. A miss here means
                ' PrintNo lies beyond the list for this model.
                intCnt = intCnt + 1

                If intCnt = PrintNo Then
                    '殺異音状態
                    If cbytDecodePos < 2 Then
                        strOutBuff = VB6.Format(intCnt, "##0")
                        ' Example: model 0 prints " 19" and model 3 prints " 17", each followed by
                        ' the resource 930 text.
                        strOutBuff = Microsoft.VisualBasic.Right("  " & strOutBuff, 3) & " " & VB6.LoadResString(930) '殺異音状態

                        If blnEncodeFlg = True Then
                            cblnLineBackFlg = True
                        End If

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, intStartPos, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 97, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            ' A page break after the label behaves as in every other block:
                            ' cbytDecodePos becomes 1 and the call returns True.
                            cbytDecodePos = 1
                            GoTo PrintDecode_End
                        End If
                    End If
                    If cbytDecodePos < 3 Then
                        ' The status comes from the upper four bits of gbytMemoryMap(849), not
                        ' from a stored field. &HA0 through &HAF give ON, while &HB0 or &H0A give
                        ' OFF. Dec_KillStatus is overwritten every time this part runs.
                        If (gbytMemoryMap(849) And &HF0S) = &HA0S Then
                            gDecode.Dec_KillStatus = "ON"
                        Else
                            ' Any upper nibble other than A, including 0, gives OFF.
                            gDecode.Dec_KillStatus = "OFF"
                        End If

                        ' Only this item checks e.HasMorePages before printing its value. When the
                        ' flag is already set, for example when resuming with cbytDecodePos = 2
                        ' and the flag still on, the value is skipped and cbytDecodePos is left
                        ' unchanged. The call returns True, so a later call tries the value again.
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            GoTo PrintDecode_End
                        End If

                        ' The text is always "[ON]" or "[OFF]" here, since the status was set just
                        ' above.
                        strOutBuff = "[" & gDecode.Dec_KillStatus & "]"
                        cblnLineBackFlg = True

                        If (intSelectText > 0) Then
                            Call PrintString(strOutBuff, 7, intSelectText, e)
                        Else
                            Call PrintString(strOutBuff, 135, intSelectText, e)
                        End If

                        System.Windows.Forms.Application.DoEvents()
                        ' With a break here the result is True, matching how earlier items report
                        ' a printed value followed by a page break.
                        If intSelectText = 0 AndAlso e.HasMorePages Then
                            cbytDecodePos = 2
                            ' No jump follows when the value fits on the page, so a finished last
                            ' item falls through and returns False rather than True.
                            GoTo PrintDecode_End
                        End If
                    End If
                End If

        End Select

        ' Reached when PrintNo matched no shown item. That covers PrintNo of 0 or less, PrintNo
        ' past the last item, and any PrintNo when the model value is neither 0 nor 3. It is also
        ' reached from the last item when that item ends without a page break, or when
        ' cbytDecodePos is 3 or more there, because that block jumps to the end only on a page
        ' break.
        blnRet = False

' Every GoTo in the function targets this label, and blnRet is True at each of them. The only
' False comes from the assignment just above.
PrintDecode_End:
        ' blnRet keeps its starting True unless the fall-through above set it to False.
        blnPrintDecode = blnRet

    End Function
End Class
