' Prints a group's encode settings one entry per call, for use inside a PrintPage handler.
' blnPrintEncode walks eighteen entries in a fixed order and counts those whose gate byte in
' gbytMemoryMap is 1, 2 or 3. It prints only the entry whose count equals PrintNo, as a
' number-and-label part followed by a bracketed value from gEncodeRM71BS for the group. The shared
' field mbytEncodePos records how far an entry got when the page filled, so the next call resumes
' that entry on the new page. Nothing here lowers mbytEncodePos, so it must be back below 2 before
' a new entry's number part can print.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class clsPrint71BS

    ' Encode print gates. Each entry below reads the byte at mGROUP_DATA * group + its constant,
    ' so the constant is an offset into gbytMemoryMap, not into a table of item states. The
    ' one byte of a group that tells which encode items apply is its encode type at 560
    ' (0 NON, 1 5Tone Encode, 2 DTMF Encode, 3 5Tone ANI, 4 DTMF ANI), the byte frmEncodeSet
    ' reads to check its menu button, so every entry points there.
    Private Const mENG_5TONE_SET As Integer = 560
    Private Const mENG_TONE_PERIOD As Integer = 560
    Private Const mENG_ENCODE_DELAY As Integer = 560
    Private Const mENG_1TONE_TIME_FIRST As Integer = 560
    Private Const mENG_REPEAT_TONE_NO As Integer = 560
    Private Const mENG_CALLING_TIME As Integer = 560
    Private Const mENG_ENCODE_FORMAT As Integer = 560
    Private Const mENG_APAUSETIME As Integer = 560
    Private Const mENG_REPEATER_ENCODE_NO As Integer = 560
    Private Const mENG_1TONE_TIME_REPEATER As Integer = 560
    Private Const mENG_BPAUSETIME As Integer = 560
    Private Const mENG_AandI_ENCODE_NO As Integer = 560
    Private Const mENG_AandI_ENCODE_MODE As Integer = 560
    Private Const mENG_AandI_INTERVALTIME As Integer = 560
    Private Const mENG_DTMF_ENCODE As Integer = 560
    Private Const mENG_CALL_REPEATER_NO As Integer = 560
    Private Const mENG_ATTACHDECODE_NO As Integer = 560
    ''' <summary>
    ''' Every gate constant holds the same offset, so all eighteen entries test one and the same
    ''' byte per group. No entry can be hidden on its own: the group's encode type either lists the
    ''' whole set or none of it. The one exception is Attach Decode No., whose gate accepts a
    ''' narrower set of values.
    ''' </summary>
    Private Const mENG_AUTO_ANI_ENCODE As Integer = 560
    ' Encode types that list the items. NON lists none, as decode NON lists no decode lines.
    ' This radio's editor offers 5Tone Encode and DTMF Encode (its ANI buttons are disabled);
    ' 5Tone ANI, which a read image may still hold, fills the third value. Attach Decode No.
    ' is listed for DTMF Encode alone, as the other radios' prints do.
    Private Const mENG_DATA_ERROR As Integer = 3
    ''' <summary>
    ''' With these values, byte 1 lists seventeen entries numbered 1 to 17, and byte 3 does the
    ''' same. Byte 2 lists eighteen: Attach Decode No. takes number 17 and Auto ANI Encode becomes
    ''' 18. Bytes 0 and 4 list nothing, so the NON and DTMF ANI types print no encode entries.
    ''' </summary>
    Private Const mENG_DATA_NOTSET As Integer = 1
    Private Const mENG_DATA_SET As Integer = 2

    ''' <summary>
    ''' PrintNo is the 1-based position among the entries listed for the group, not among all
    ''' eighteen. intSelectText above 0 picks the small PrintString values and never splits an entry
    ''' across pages; 0 picks 12 and 50 and honours e.HasMorePages. intStrCnt comes back as the
    ''' printed length plus the small offsets, in either layout. intGroupSelect selects both the
    ''' memory-map block and the gEncodeRM71BS element and is only read here.
    ''' </summary>
    Private Function blnPrintEncode(ByVal PrintNo As Short, ByVal intSelectText As Short, ByRef intStrCnt As Integer, ByRef intGroupSelect As Byte, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        ' Any run-time error goes to ErrorHandler, for example an intGroupSelect beyond the bounds
        ' of gEncodeRM71BS or gbytMemoryMap. That path shows a message box and still returns True.
        On Error GoTo ErrorHandler

        Dim strWord As String 'PRINTの文字列
        Dim blnAns As Boolean 'リターン値
        Dim shtPosCount As Short
        Dim shtErrorNum As Short

        ' blnAns is set once and never changed afterwards, so every Return below and the error
        ' path hand back True.
        blnAns = True 'リターン値初期化
        ' Starting the count at 0 makes the first listed entry number 1, which is what a PrintNo
        ' of 1 selects.
        shtPosCount = 0 'PRINTシンボル位置

        '5トーンセットコード
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_5TONE_SET)
            ' The byte at mGROUP_DATA * intGroupSelect plus the constant is the group's encode
            ' type (560): group 0 reads 560, group 2 reads 560 + 2 * mGROUP_DATA. Only these
            ' three types count. Any other value hides the entry, it takes no number, and every
            ' later entry moves up by one.
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Only the entry whose count equals PrintNo prints. Each earlier listed entry just
                ' raises the count and falls through, so every call scans the gates again from the
                ' top.
                If shtPosCount = PrintNo Then
                    ' mbytEncodePos 0 or 1 means the number part is still owed. After a page break
                    ' it is left at 1, so the whole number part is printed again on the next page.
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        ' Worked example: PrintNo 1 formats as "1", and Right("  1", 3) keeps "
                        ' 1". The line therefore starts with two spaces, the digit and a space
                        ' before the label. With at most eighteen entries, the three-wide field
                        ' never cuts a digit.
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(520) 'NO.
                        ' Above 0, PrintString gets 3 for every number part. At 0 it gets 12 for
                        ' every number part and 50 for every value part, so all entries share the
                        ' same two values in that layout.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        ' DoEvents lets queued window messages run between the printed parts of an
                        ' entry.
                        System.Windows.Forms.Application.DoEvents()
                        ' intStrCnt is assigned here, not added to, so it measures only the
                        ' current entry. Worked example: a 5-character label makes strWord 3 + 1 +
                        ' 5 = 9 characters, so intStrCnt becomes 12.
                        intStrCnt = Len(strWord) + 3
                        ' Only the 0 layout stops part-way through an entry. When the page is full
                        ' after the number part, mbytEncodePos becomes 1 and the call returns at
                        ' once. The value part is left for a later call with the same PrintNo,
                        ' which repeats the number part first.
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    ' Values 0, 1 and 2 of mbytEncodePos all reach the value part. At 2 the number
                    ' part above was skipped, so only the value goes onto the new page.
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        ' The value is printed as stored, wrapped in brackets; an empty value
                        ' gives "[]".
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_5ToneSet & "]"
                        ' mblnLineBackFlg is raised before every value part in both layouts, and
                        ' this method never clears it.
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 7, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: the value "ABC" gives "[ABC]", 5 characters, so
                        ' intStrCnt grows by 5 + 7 = 12. The 7 matches the offset passed above in
                        ' the above-0 layout and is added even when 50 was passed.
                        intStrCnt = intStrCnt + Len(strWord) + 7
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            ' The Return just below follows at once, so no early exit is needed
                            ' here. The stored 2 makes the next call skip the number part and
                            ' print only this value again.
                            mbytEncodePos = 2
                        End If
                    End If
                    ' Once PrintNo is reached the method returns, whether or not a part was
                    ' printed, so the gates after this one are never read in that call.
                    Return blnAns
                End If
        End Select

        'トーン周期
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_TONE_PERIOD)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                ' Same two-stage pattern as the block above; only the label resource, the value,
                ' and the position and length offset differ.
                shtPosCount = shtPosCount + 1
                ' Both gates read the same byte, so this entry is number 2 whenever it is listed,
                ' and PrintNo 2 lands here.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(523) 'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' As in the first entry, the length restarts here, so an earlier entry's
                        ' count never carries into this one.
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_TonePeriod & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 9, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Offset 9, used again only by DTMF Encode. A 4-character "[12]" adds 4 +
                        ' 9 = 13 to intStrCnt.
                        intStrCnt = intStrCnt + Len(strWord) + 9
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'エンコードディレィ
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_ENCODE_DELAY)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Listed as number 3 whenever the group's byte is 1, 2 or 3, because the two gates
                ' before it read the same byte.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(524)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        ' The delay is printed exactly as stored, with no unit added. Only A&I
                        ' Interval Time appends a unit.
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_EncodeDelay & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 8, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Offset 8, shared with Calling Time, A Pause Time, Repeater Encode No.
                        ' and B Pause Time. A 6-character "[1000]" adds 14.
                        intStrCnt = intStrCnt + Len(strWord) + 8
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        '１トーンタイム==最初のトーン
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_1TONE_TIME_FIRST)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' This entry is number 4 in every listing, since all three gates above it pass or
                ' fail together with this one.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(525)    ' NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        ' Here intStrCnt is set before DoEvents rather than after it; the stored
                        ' length is the same either way.
                        intStrCnt = Len(strWord) + 3
                        System.Windows.Forms.Application.DoEvents()
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_FirstToneTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 5, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Offset 5, shared with Repeat Tone No., A&I Encode Mode and Auto ANI
                        ' Encode. A 5-character "[100]" adds 10.
                        intStrCnt = intStrCnt + Len(strWord) + 5
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'リピートトーン数
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_REPEAT_TONE_NO)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 5 when listed. The page-break handling is the same as for every other
                ' entry, so a split still resumes through mbytEncodePos 1 or 2.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(526)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_RepeatToneNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 5, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: "[3]" is 3 characters, so intStrCnt grows by 3 + 5 = 8
                        ' on top of the number part's length.
                        intStrCnt = intStrCnt + Len(strWord) + 5
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'コール音時間
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_CALLING_TIME)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 6 when listed. The number part's offset is 3 in every entry; only the
                ' value part's offset varies, here 8.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(527)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_CallingTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 8, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: a value "20" gives "[20]", so intStrCnt grows by 4 + 8 =
                        ' 12.
                        intStrCnt = intStrCnt + Len(strWord) + 8
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'エンコードフォーマット
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_ENCODE_FORMAT)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 7 when listed, for any of the three accepted byte values.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(528) 'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_EncodeFormat & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 7, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Offset 7, used again only by the first entry. "[AB]" would add 4 + 7 =
                        ' 11.
                        intStrCnt = intStrCnt + Len(strWord) + 7
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'Ａポーズタイム
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_APAUSETIME)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 8 when listed. The number part restarts intStrCnt as in every entry.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(529)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_APauseTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 8, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Offset 8, the same as Encode Delay, so both entries add equal lengths
                        ' for equal values.
                        intStrCnt = intStrCnt + Len(strWord) + 8
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'リピータのエンコードナンバー
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_REPEATER_ENCODE_NO)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 9 when listed. An entry left part-printed here resumes on the next call,
                ' because mbytEncodePos is shared across all eighteen blocks.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(530)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_REncodeNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 8, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: "[7]" adds 3 + 8 = 11.
                        intStrCnt = intStrCnt + Len(strWord) + 8
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        '１トーンタイムリピータ
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_1TONE_TIME_REPEATER)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 10 when listed, as every gate above it reads the same byte.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(531)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_RFirstToneTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Offset 3, the smallest value offset, shared with A&I Interval Time,
                            ' Call Repeater No. and Attach Decode No. Here the value part gets the
                            ' same value as the number part.
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'Ｂポーズタイム
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_BPAUSETIME)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 11 when listed.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(532)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_BPauseTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 8, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: "[15]" adds 4 + 8 = 12.
                        intStrCnt = intStrCnt + Len(strWord) + 8
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'Ａ＆Ｉエンコードナンバー
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_AandI_ENCODE_NO)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 12 when listed.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(533)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_AniEncodeNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' Offset 6 is used by this entry alone.
                            Call PrintString(strWord, 6, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: "[123]" adds 5 + 6 = 11.
                        intStrCnt = intStrCnt + Len(strWord) + 6
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'Ａ＆Ｉエンコードモード
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_AandI_ENCODE_MODE)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 13 when listed.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(534)    'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_AniEncodeMode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 5, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: "[1]" adds 3 + 5 = 8.
                        intStrCnt = intStrCnt + Len(strWord) + 5
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'Ａ＆Ｉインターバルタイム
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_AandI_INTERVALTIME)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 14 when listed. Its number part works like every other entry's, though
                ' its value part adds a unit.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_No)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(535)
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        ' An empty time prints bare brackets, so no unit follows an empty value.
                        ' The value "5" prints "[5 sec]", 7 characters, and intStrCnt grows by 7 +
                        ' 3 = 10.
                        If gEncodeRM71BS(intGroupSelect).Enc_AniIntervalTime = "" Then
                            strWord = "[]"
                        Else
                            strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_AniIntervalTime & " sec]"
                        End If
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = intStrCnt + Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'ＤＴＭＦ エンコード
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_DTMF_ENCODE)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 15 when listed, even when the group's type is a 5Tone one, since the gate
                ' accepts bytes 1, 2 and 3 alike.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(545) 'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_DtmfEncode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 9, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Offset 9, as for Tone Period. "[123]" adds 5 + 9 = 14.
                        intStrCnt = intStrCnt + Len(strWord) + 9
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'コールリピーターNo
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_CALL_REPEATER_NO)
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' Number 16 when listed.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(541) 'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_CallRepeaterNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: "[4]" adds 3 + 3 = 6.
                        intStrCnt = intStrCnt + Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'アタッチデコードNo
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_ATTACHDECODE_NO)
            ' Only byte 2 lists this entry. Bytes 1 and 3 skip it without raising shtPosCount, so
            ' Auto ANI Encode below takes number 17 instead of 18.
            Case mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                ' When listed, this is always number 17, the sixteen gates above having all passed
                ' on the same byte.
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(546) 'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_AttachDecodeNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: "[2]" adds 3 + 3 = 6.
                        intStrCnt = intStrCnt + Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select

        'オートA＆Iエンコード
        Select Case gbytMemoryMap(mGROUP_DATA * intGroupSelect + mENG_AUTO_ANI_ENCODE)
            ' This last gate accepts all three values again. It is number 17 when the byte is 1 or
            ' 3 and number 18 when it is 2.
            Case mENG_DATA_ERROR, mENG_DATA_NOTSET, mENG_DATA_SET
                shtPosCount = shtPosCount + 1
                If shtPosCount = PrintNo Then
                    If mbytEncodePos < 2 Then ' 1(enc_NoOn)
                        strWord = VB6.Format(CStr(shtPosCount), "##0")
                        strWord = Right("  " & strWord, 3) & " " & VB6.LoadResString(547) 'NO.
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 3, intSelectText, e)
                        Else
                            Call PrintString(strWord, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        intStrCnt = Len(strWord) + 3
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 1
                            Return blnAns
                        End If
                    End If
                    If mbytEncodePos < 3 Then ' 2(enc_data)
                        strWord = "[" & gEncodeRM71BS(intGroupSelect).Enc_AutoANIencode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strWord, 5, intSelectText, e)
                        Else
                            Call PrintString(strWord, 50, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Worked example: "[ON]" adds 4 + 5 = 9.
                        intStrCnt = intStrCnt + Len(strWord) + 5
                        If (intSelectText = 0) AndAlso (e.HasMorePages) Then
                            mbytEncodePos = 2
                        End If
                    End If
                    Return blnAns
                End If
        End Select
        ' Reached when PrintNo is larger than the number of listed entries, or 0 or less, or when
        ' the byte is outside 1 to 3. Exit Function returns the function's own return variable,
        ' which is never assigned here, so the caller gets False, unlike every Return above.
        Exit Function
ErrorHandler: 'エラー
        ' The message shows Err.Description, titled with Err.Source and a resource string.
        ' Err.Clear then drops the error before True is returned.
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & VB6.LoadResString(10076))
        Err.Clear()
        Return blnAns
    End Function
End Class
