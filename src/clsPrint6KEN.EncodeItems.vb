Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class clsPrint6KEN
    ''' <summary>
    ''' Prints one numbered item of the encoder section, chosen by PrintNo among the items the
    ''' active encode type shows. It returns True when such an item exists and False once PrintNo is
    ''' past the last one. The item count is 27 for type 0, 13 for type 2, 16 for type 4 and 11 for
    ''' type 6. intStrCnt returns the width of what this call printed.
    ''' </summary>
    Public Function blnPrintEncode(ByVal PrintNo As Short, ByVal intSelectText As Short, ByRef intStrCnt As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        'Function  :出力位置表印刷

        Dim strMsg As String

        ' The result stays True on every Exit Function path. Only falling past all items sets it
        ' to False.
        blnPrintEncode = True

        ' intCnt counts only items whose type gate passed, so the numbers printed for any one type
        ' run 1, 2, 3... without gaps. Adding or moving a gated block renumbers every later item
        ' for the types it covers.
        Dim intCnt As Short
        ' intCnt restarts at 0 on every call, so each request walks every earlier gate again from
        ' the top. The call for type 0 item 27 tests all the gates before the last one, including
        ' the gate only type 2 passes, before it matches. A Short holds the count easily, since no
        ' type counts past 27. A caller that prints a whole section asks for 1, 2, 3 and so on
        ' until one call returns False.
        intCnt = 0

        ' The mask keeps the low three bits of the map byte, giving an encode type from 0 to 7.
        ' Every gate in this function tests only 0, 2, 4 or 6. For an odd type no item matches,
        ' and every call returns False without printing.
        Select Case gbytMemoryMap(810) And &H7S

            ' Only types 0 and 4 show this item, and it is item 1 for both.
            Case 0, 4

                '音声用ｴﾝｺｰﾀﾞ
                intCnt = intCnt + 1
                ' intCnt is at least 1 here, so a PrintNo of 0 or less never matches and ends in
                ' False.
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        ' The number is right-aligned in three characters and followed by a space
                        ' before the label text. Item 7 becomes "  7 " and item 27 becomes " 27 ".
                        ' Any count up to 999 fits without widening the label.
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(520)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            ' In the highlighted layout the label always gets 3, and the value
                            ' gets a number that varies per item and is also added into intStrCnt.
                            ' The plain layout always uses 12 for the label and 50 for the value.
                            ' Keep each item's PrintString argument and its intStrCnt addend
                            ' equal.
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            ' A negative intSelectText also lands in this branch, because the test
                            ' above is "> 0", so it gets 12 for the label and 50 for the value.
                            ' The page-break test further down needs intSelectText to be exactly
                            ' 0, though. A negative value therefore uses the plain numbers but
                            ' never stops on a break, and it never writes cbytEncodePos.
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        ' intStrCnt restarts with each label, at its length plus the 3 passed to
                        ' PrintString. A label of " 12 " followed by a 10-character text is 14
                        ' long, so intStrCnt becomes 17.
                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        ' Pending window messages are processed before HasMorePages is read. Other
                        ' event handlers on this thread can run at this point and see the shared
                        ' print state half updated.
                        System.Windows.Forms.Application.DoEvents()
                        ' When intSelectText is above zero this test is skipped, so the function
                        ' goes straight on to the value and leaves cbytEncodePos as it was. Only
                        ' the plain layout can pause partway through an item. HasMorePages is read
                        ' as it stands after PrintString and DoEvents have run. This function
                        ' never assigns it, so whatever sets it does so outside these lines.
                        If intSelectText = 0 Then
                            ' A page break stops the item only when intSelectText is 0. Setting 1
                            ' makes the next call print the label again (1 < 2) and then the
                            ' value, so the label that met the break is repeated on the new page.
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    ' This is reached right after the label, or on a resume where cbytEncodePos is
                    ' 2.
                    If cbytEncodePos < 3 Then
                        ' The value is wrapped in square brackets, so its length is always two
                        ' more than the text of the field. A field reading 100 gives "[100]", five
                        ' characters. The field is read at the moment this line runs. A resume at
                        ' position 2 prints what the field holds then, not what it held when the
                        ' label was printed.
                        strMsg = "[" & gEncode.Enc_5ToneSet & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            ' The highlighted call is taken whenever intSelectText is positive.
                            ' This function passes intSelectText unchanged to every PrintString
                            ' call for both the label and the value, and compares it only with
                            ' zero itself.
                            Call PrintString(strMsg, 5, intSelectText, e)
                        Else
                            ' intStrCnt below still adds the highlighted-layout number, 5, even
                            ' when this branch passes 50 to PrintString. In the plain layout,
                            ' then, intStrCnt reflects neither the 12 used for the label nor the
                            ' 50 used for the value.
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        ' This adds the value's length plus the same spacing passed to PrintString
                        ' in the highlighted layout. For example, "[5]" adds 3 + 5 = 8. When the
                        ' label was skipped on a resume at 2, intStrCnt is not reset here, so the
                        ' value is added to whatever the caller passed in.
                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 5

                        System.Windows.Forms.Application.DoEvents()
                        ' If no break is pending, control falls through to the Exit Function below
                        ' with cbytEncodePos unchanged. When an item's label and value both fit on
                        ' one page, this function never writes cbytEncodePos at all. A value of 0
                        ' or 1 then lets the next item print from its label.
                        If intSelectText = 0 Then
                            ' Setting 2 makes the next call for this PrintNo skip the label and
                            ' print the value again. The label is not repeated on the new page.
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    ' Every item whose number matches returns True, even when cbytEncodePos is 3
                    ' or more and nothing was printed. The caller must bring cbytEncodePos back
                    ' below 2 before asking for the next item, or that item's label is skipped.
                    Exit Function
                End If

        End Select
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 2.
            intCnt = intCnt + 1
            ' A PrintNo of 2 for type 2, 4 or 6 does not stop at this gate, because those types
            ' skip the whole If. For type 4 it is matched at the first item that all even types
            ' show. For types 2 and 6 it is matched at the item right after that one.
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    ' Item 2 formats as "2", is padded to "  2", and then gets a space and
                    ' resource 521. The label is four characters longer than the resource text. In
                    ' the highlighted layout intStrCnt then starts at that length plus 3.
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(521)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        ' Trace of a break after the label, with intSelectText 0 and PrintNo 2. If
                        ' HasMorePages is True here, cbytEncodePos becomes 1 and the call returns
                        ' True. The next call with PrintNo 2 passes the "< 2" test again, prints "
                        ' 2 " and the label once more, and sets intStrCnt afresh from the label
                        ' before it goes on to the value.
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    ' This value gets spacing 6 in the highlighted layout. A value printed as
                    ' "[4]" adds 3 + 6 = 9 to intStrCnt. After a label of "  2 " and a
                    ' 10-character resource, intStrCnt is 14 + 3 = 17, and it becomes 26 once the
                    ' value is added.
                    strMsg = "[" & gEncode.Enc_EncodeDigit & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 6, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 6

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        ' If the break comes after the value instead, cbytEncodePos becomes 2. A
                        ' later call with PrintNo 2 skips the label, prints the value, and adds it
                        ' to the intStrCnt passed in. If no break follows, that call returns True
                        ' with cbytEncodePos still at 2, because nothing on the no-break path
                        ' lowers it.
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                ' Reaching this Exit Function returns True. The result was set at entry and
                ' nothing on this path clears it. None of the items after this one is examined, so
                ' a call prints at most one item.
                Exit Function
            End If

        End If
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 3.
            intCnt = intCnt + 1
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(522)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    strMsg = "[" & gEncode.Enc_EncodeNo & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        ' Spacing 8 is the largest number any value passes to PrintString in the
                        ' highlighted layout, and the same 8 is added below. A value of "[100]"
                        ' adds 5 + 8 = 13 to intStrCnt.
                        Call PrintString(strMsg, 8, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 8

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If

        ' Each gate masks gbytMemoryMap(810) again instead of reusing a saved copy. All gates in
        ' one call agree on the type only as long as that entry does not change during the call,
        ' including across the DoEvents calls that come before the later gates are reached.
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 4, 1, 2 and 1 for types 0, 2, 4 and 6.
            Case 0, 2, 4, 6

                'エンコードタイプ
                intCnt = intCnt + 1
                ' The number this item gets follows from what was counted before it. Type 0
                ' arrives with intCnt at 3, after the first item and two type-0-only items. Type 4
                ' arrives at 1, after the first item. Types 2 and 6 arrive at 0, so for them a
                ' PrintNo of 1 ends here.
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(523)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' This value passes 7 to PrintString in the highlighted layout and adds
                        ' the same 7 below. A value of "[50]" adds 4 + 7 = 11 to intStrCnt.
                        strMsg = "[" & gEncode.Enc_TonePeriod & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 7, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 7

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 5, 2, 3 and 2 for types 0, 2, 4 and 6.
            Case 0, 2, 4, 6

                intCnt = intCnt + 1
                ' This gate follows straight after the previous gate that all even types pass,
                ' with nothing in between. For every even type its number is therefore exactly one
                ' higher than that item's number.
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(524)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' Spacing 6 goes with this value, so "[100]" adds 5 + 6 = 11 to intStrCnt.
                        ' After the label that reset intStrCnt, the value is the only other addend
                        ' on a call that prints the whole item.
                        strMsg = "[" & gEncode.Enc_EncodeDelay & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 6, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 6

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        '最初のトーン
        Select Case gbytMemoryMap(810) And &H7S

            ' Only types 0 and 2 show this item, numbered 6 and 3. Type 4 skips it, so its next
            ' item is 4.
            Case 0, 2

                intCnt = intCnt + 1
                ' Type 4 passes through this Select without counting, so its intCnt stays at 3.
                ' The next block, shown only for types 0 and 4, becomes its item 4. Type 6 skips
                ' this block too and carries 2 into the rest of the function.
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(525)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' This value uses 3 for both the PrintString call and the intStrCnt addend
                        ' in the highlighted layout. A value of "[10]" adds 4 + 3 = 7.
                        strMsg = "[" & gEncode.Enc_FirstToneTime & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ 0
        Select Case gbytMemoryMap(810) And &H7S

            ' Only types 0 and 4 show this item, numbered 7 and 4.
            Case 0, 4

                intCnt = intCnt + 1
                ' Types 2 and 6 skip this block. For type 2, the next item it counts is the first
                ' of the long run of gates that all even types pass, further down, and that item
                ' is its number 4.
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(526)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' This value uses 3, the same number the label uses. In the highlighted
                        ' layout, a "  7 " label with a 10-character resource and a value of "[2]"
                        ' gives intStrCnt = 14 + 3 = 17 after the label and 17 + 3 + 3 = 23 after
                        ' the value.
                        strMsg = "[" & gEncode.Enc_RepeatToneNo & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 8.
            intCnt = intCnt + 1
            ' This gate starts a run of six type-0-only items, numbered 8 to 13, each a separate
            ' If on the same masked value. These six are among the eleven items that type 0 shows
            ' and type 4 does not. That difference is why type 0 counts 27 and type 4 counts 16.
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(527)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    ' Spacing 6 goes with this value. A value of "[30]" adds 4 + 6 = 10 to
                    ' intStrCnt after the label's own share.
                    strMsg = "[" & gEncode.Enc_CallingTime & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 6, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 6

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 9.
            intCnt = intCnt + 1
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(528)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    ' Spacing 5 here means a value of "[1]" adds 3 + 5 = 8, the same sum the first
                    ' item gets for a value of the same width.
                    strMsg = "[" & gEncode.Enc_EncodeFormat & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 5, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 5

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 10.
            intCnt = intCnt + 1
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    ' Item 10 is padded to " 10" and becomes " 10 " before resource 529. From this
                    ' item on, type 0 labels carry two-digit numbers, but the padding keeps every
                    ' label prefix at four characters.
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(529)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    strMsg = "[" & gEncode.Enc_APauseTime & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 6, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    ' A value of "[250]" adds 5 + 6 = 11 here. Added to a label total of 17,
                    ' intStrCnt ends at 28 for the item.
                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 6

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 11.
            intCnt = intCnt + 1
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(530)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    ' Spacing 6 goes with this value as well, so a one-character field gives
                    ' "[x]"-width 3 plus 6, which is 9, on top of the label's total.
                    strMsg = "[" & gEncode.Enc_REncodeNo & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 6, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 6

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 12.
            intCnt = intCnt + 1
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(531)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    strMsg = "[" & gEncode.Enc_RFirstToneTime & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        ' This value passes 1 in the highlighted layout, the smallest number any
                        ' value uses, and intStrCnt below adds the same 1. A value of "[20]" adds
                        ' 4 + 1 = 5.
                        Call PrintString(strMsg, 1, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 1

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 13.
            intCnt = intCnt + 1
            ' Item 13 is the last of the type-0-only run. Type 0 leaves this gate with intCnt at
            ' 13 and reaches the next gate that all even types pass as item 14.
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(532)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    strMsg = "[" & gEncode.Enc_BPauseTime & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 6, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 6

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        ' From here to the gate numbered 21 for type 0, eight gates that every even type passes
        ' run back to back. Each even type counts them in the same order, so its numbers rise by
        ' one from each gate to the next.
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 14, 4, 5 and 3 for types 0, 2, 4 and
            ' 6.
            Case 0, 2, 4, 6

                intCnt = intCnt + 1
                ' Type 6 shows nothing between the second all-type gate and this one, so for type
                ' 6 this is item 3. Type 2 has counted one more item in between and type 4 two
                ' more.
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(533)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' Spacing 4 goes with this value, so "[100]" adds 5 + 4 = 9 to intStrCnt.
                        strMsg = "[" & gEncode.Enc_AniEncodeNo & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 4, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 4

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 15, 5, 6 and 4 for types 0, 2, 4 and
            ' 6.
            Case 0, 2, 4, 6

                'エンコードタイプ
                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(534)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' This value uses 3 for both its PrintString number and its intStrCnt
                        ' addend. A two-character field adds 4 + 3 = 7.
                        strMsg = "[" & gEncode.Enc_AniEncodeMode & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 16, 6, 7 and 5 for types 0, 2, 4 and
            ' 6.
            Case 0, 2, 4, 6

                'エンコードタイプ
                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        ' Resource 535 supplies this label. The "sec" text added to the value
                        ' below is the only fixed text, besides the brackets, that this function
                        ' adds to any value. This value is therefore three characters longer than
                        ' the bracketed form of the same field.
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(535)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' The unit is appended inside the brackets. A value of 3 prints "[3sec]",
                        ' 6 characters, which adds 7 to intStrCnt with the spacing of 1.
                        strMsg = "[" & gEncode.Enc_AniIntervalTime & "sec]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 1, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 1

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 17, 7, 8 and 6 for types 0, 2, 4 and
            ' 6.
            Case 0, 2, 4, 6

                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(536)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' Spacing 5 goes with this value, so "[99]" adds 4 + 5 = 9 to intStrCnt.
                        strMsg = "[" & gEncode.Enc_EmergencyNo & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 5, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 5

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 18, 8, 9 and 7 for types 0, 2, 4 and
            ' 6.
            Case 0, 2, 4, 6

                'エンコードタイプ
                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(537)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' Spacing 4 goes with this value. A single-character field adds 3 + 4 = 7
                        ' after the label's total.
                        strMsg = "[" & gEncode.Enc_EmergencyMode & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 4, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 4

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 19, 9, 10 and 8 for types 0, 2, 4 and
            ' 6.
            Case 0, 2, 4, 6

                'エンコードタイプ
                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(538)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        strMsg = "[" & gEncode.Enc_EmergencyChannel & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            ' A spacing of 1 with a value such as "[12]" adds 4 + 1 = 5 to
                            ' intStrCnt.
                            Call PrintString(strMsg, 1, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 1

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 20, 10, 11 and 9 for types 0, 2, 4 and
            ' 6.
            Case 0, 2, 4, 6

                'エンコードタイプ
                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(539)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' Spacing 4 again. A value of "[600]" adds 5 + 4 = 9, so with a label
                        ' total of 17 intStrCnt ends at 26.
                        strMsg = "[" & gEncode.Enc_EmergencyTime & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 4, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 4

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ
        Select Case gbytMemoryMap(810) And &H7S

            ' All even types show this item. It is numbered 21, 11, 12 and 10 for types 0, 2, 4
            ' and 6.
            Case 0, 2, 4, 6

                intCnt = intCnt + 1
                ' For type 6 this is item 10. After it, type 6 passes only the final gate that all
                ' even types share, because it skips every other gate below.
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(540)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' This value uses 3 for both numbers. A value of "[1]" adds 3 + 3 = 6.
                        strMsg = "[" & gEncode.Enc_EmergencyAlarm & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 22.
            intCnt = intCnt + 1
            ' Type 0 reaches 22 here. Types 2, 4 and 6 stand at 11, 12 and 10 and pass this gate
            ' without counting.
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(541)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    ' This value passes 1 and adds 1. A value of "[5]" adds 3 + 1 = 4 to
                    ' intStrCnt.
                    strMsg = "[" & gEncode.Enc_CallRepeaterNo & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 1, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 1

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        'エンコードタイプ 0
        Select Case gbytMemoryMap(810) And &H7S

            ' Only types 0 and 4 show this item, numbered 23 and 13.
            Case 0, 4

                intCnt = intCnt + 1
                ' Type 4 takes up the count here, having skipped the type-0-only item just above,
                ' and goes on from 12. This is the first of three gates in a row that types 0 and
                ' 4 share.
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(542)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        strMsg = "[" & gEncode.Enc_TransferChannel & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            ' Spacing 2 goes with this value, so "[16]" adds 4 + 2 = 6 to
                            ' intStrCnt.
                            Call PrintString(strMsg, 2, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 2

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ 0
        Select Case gbytMemoryMap(810) And &H7S

            ' Only types 0 and 4 show this item, numbered 24 and 14.
            Case 0, 4

                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(543)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' Spacing 6 goes with this value. A value of "[123]" adds 5 + 6 = 11.
                        strMsg = "[" & gEncode.Enc_TransferNo & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 6, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 6

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ 0
        Select Case gbytMemoryMap(810) And &H7S

            ' Only types 0 and 4 show this item, numbered 25 and 15.
            Case 0, 4

                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(544)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        ' Spacing 2 goes with this value. A one-character field adds 3 + 2 = 5
                        ' after the label.
                        strMsg = "[" & gEncode.Enc_LcdClearbyPtt & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 2, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 2

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    Exit Function
                End If

        End Select
        'エンコードタイプ 0
        If (gbytMemoryMap(810) And &H7S) = 0 Then
            ' Only type 0 shows this item, as item 26.
            intCnt = intCnt + 1
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    ' Item 26 is the last item only type 0 shows. After it, type 0 skips the gate
                    ' that only type 2 passes and reaches the final gate as item 27.
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(545)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    strMsg = "[" & gEncode.Enc_DtmfEncode & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        ' Spacing 7 goes with this value, so "[1]" adds 3 + 7 = 10 to intStrCnt.
                        Call PrintString(strMsg, 7, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 7

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        'エンコードタイプ 2
        '98.02.11
        If (gbytMemoryMap(810) And &H7S) = 2 Then
            'なぜか5音でも割り込みエンコードが出力されるため、エンコードタイプ2の時だけ印字する。
            intCnt = intCnt + 1
            ' Only type 2 passes this gate, and there the item is number 12. Types 0, 4 and 6
            ' never count it, so their later numbers do not shift.
            If intCnt = PrintNo Then

                '印字位置を変更。
                If cbytEncodePos < 2 Then
                    ' Type 2 reaches this gate with intCnt at 11, so the label reads " 12 "
                    ' followed by resource 546.
                    strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(546)

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 3, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 12, intSelectText, e)
                    End If

                    intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 3

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                    End If

                End If

                If cbytEncodePos < 3 Then
                    ' This value passes 1 and adds 1. A value of "[8]" adds 3 + 1 = 4.
                    strMsg = "[" & gEncode.Enc_AttachDecodeNo & "]"

                    '改行時背景色リセット (1=リセットしない, 0=リセット)
                    cblnLineBackFlg = True

                    '印字データがある場合は白黒反転
                    If intSelectText > 0 Then
                        Call PrintString(strMsg, 1, intSelectText, e)
                    Else
                        Call PrintString(strMsg, 50, intSelectText, e)
                    End If

                    intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 1

                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                    End If

                End If

                Exit Function
            End If

        End If
        'エンコードタイプ 0
        Select Case gbytMemoryMap(810) And &H7S

            ' This is the last item for every even type, numbered 27, 13, 16 and 11 for types 0,
            ' 2, 4 and 6. Its number equals the type's item count, so the next PrintNo falls
            ' through to False.
            Case 0, 2, 4, 6

                intCnt = intCnt + 1
                If intCnt = PrintNo Then

                    '印字位置を変更。
                    If cbytEncodePos < 2 Then
                        ' Resource 548 supplies this label. The earlier items load 520 through 546
                        ' in the order they appear.
                        strMsg = VB6.Format(intCnt, "##0") : strMsg = Microsoft.VisualBasic.Right("  " & strMsg, 3) & " " & VB6.LoadResString(548)

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            Call PrintString(strMsg, 3, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 12, intSelectText, e)
                        End If

                        ' The label width here adds 1 where every other item adds 3, and the value
                        ' below adds 3 while passing 1 to PrintString. The total intStrCnt still
                        ' comes to label length + value length + 4.
                        intStrCnt = Microsoft.VisualBasic.Len(strMsg) + 1

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 1 : Exit Function
                        End If

                    End If

                    If cbytEncodePos < 3 Then
                        strMsg = "[" & gEncode.Enc_EmergencySpeaker & "]"

                        '改行時背景色リセット (1=リセットしない, 0=リセット)
                        cblnLineBackFlg = True

                        '印字データがある場合は白黒反転
                        If intSelectText > 0 Then
                            ' This value passes 1 to PrintString but adds 3 below. With a value of
                            ' "[1]" and a 14-character label, intStrCnt is 15 after the label and
                            ' 21 after the value.
                            Call PrintString(strMsg, 1, intSelectText, e)
                        Else
                            Call PrintString(strMsg, 50, intSelectText, e)
                        End If

                        intStrCnt = intStrCnt + Microsoft.VisualBasic.Len(strMsg) + 3

                        System.Windows.Forms.Application.DoEvents()
                        If intSelectText = 0 Then
                            If e.HasMorePages Then cbytEncodePos = 2 : Exit Function
                        End If

                    End If

                    ' As with every other item, True is returned here. For type 0, the next call,
                    ' with PrintNo 28, passes through every gate without a match and ends in
                    ' False.
                    Exit Function
                End If

        End Select

        ' This line is reached only when no gate matched PrintNo. That happens when PrintNo is 0
        ' or less, when it exceeds the type's item count (27, 13, 16 or 11), or when the type is
        ' odd. The False result tells the caller the section is finished.
        blnPrintEncode = False
    End Function
End Class
