Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class clsPrint71BS

    ''' <summary>
    ''' Prints the one settings line numbered PrintNo for group intGroupSelect. A call prints at
    ''' most one line, made of a numbered label and then the stored value in brackets. It returns
    ''' True when that line was handled, and False when PrintNo is past the group's last line or the
    ''' group type has no lines. The shared field mbytDecodePos carries the page-break position
    ''' between calls, so the caller must keep it between pages.
    ''' </summary>
    Private Function blnPrintDecode(ByVal PrintNo As Short, ByVal blnEncodeFlg As Boolean, ByVal intSelectText As Short, ByVal intStartPos As Short, ByRef intGroupSelect As Byte, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        ' Error trapping starts before any other statement, so any runtime error below goes to L0
        ' and is shown there rather than passed to the print event. That includes an index past
        ' the bounds of gbytMemoryMap or gDecodeRM71BS for the given intGroupSelect.
        On Error GoTo L0
        ' True is the default result. Every early exit keeps it, and so does the error handler at
        ' L0, so a failed print looks to the caller the same as a printed line.
        blnPrintDecode = True
        Dim Dmp_Pos As Short
        ' strDecode is reused within one call: first it holds the numbered label, then it is
        ' overwritten with the bracketed value before that is printed.
        Dim strDecode As String

        ' Because the first increment makes Dmp_Pos 1, a PrintNo of 0 or below can never match.
        ' Such a call walks through every block without printing and ends at Return False.
        Dmp_Pos = 0

        ' Converts the caller's value into a start column for the label in selected-text mode. For
        ' example, 10 becomes 42 - 10 = 32, and 42 becomes 0. Anything above 42 is clamped to 0
        ' rather than going negative.
        If intStartPos > 42 Then
            ' intStartPos is passed ByVal, so this clamp and the subtraction below change only
            ' this call's copy, never the caller's variable.
            intStartPos = 0
        Else
            ' A negative input moves the column the other way. For example, -5 gives 42 + 5 = 47.
            ' The result is used only for labels in selected-text mode; values there use fixed
            ' per-line positions.
            intStartPos = 42 - intStartPos
        End If

        ' The group type is read from the byte at 561 plus mGROUP_DATA times the group index, so
        ' each group's record is mGROUP_DATA bytes long. For example, group 0 reads offset 561 and
        ' group 3 reads 561 + 3 * mGROUP_DATA. Only types 1 and 2 produce lines. Any other value
        ' falls through every block to Return False.
        Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
            ' Both types share this first line. With type 2 and PrintNo 1, Dmp_Pos becomes 1 and
            ' the label "  1" plus resource 910 prints, followed by the Dec_DecodeNo value.
            Case 1, 2
                ' Dmp_Pos counts only the lines that apply to this group type, so the printed
                ' numbers have no gaps. Each block either prints and exits when its count equals
                ' PrintNo, or passes on to the next block. The block order therefore fixes the
                ' line numbers, and adding or removing a block renumbers every line after it.
                Dmp_Pos = Dmp_Pos + 1
                ' When this comparison fails, nothing but Dmp_Pos has changed. Walking past
                ' unmatched blocks therefore prints nothing and leaves mbytDecodePos and
                ' mblnLineBackFlg as they were.
                If Dmp_Pos = PrintNo Then
                    ' Below 2 means the label of this line has not yet been printed on the current
                    ' page. A later call with mbytDecodePos at 2 resumes at the value.
                    If mbytDecodePos < 2 Then
                        ' The "##0" format writes the number without leading padding. For example,
                        ' 7 becomes "7" and 14 becomes "14", and the next step aligns them.
                        strDecode = VB6.Format(Dmp_Pos, "##0")
                        strDecode = Right("  " & strDecode, 3) & " " & LoadResString(910)
                        ' The label sets mblnLineBackFlg only when blnEncodeFlg is True, while the
                        ' value sets it on every print. The flag is set before the PrintString
                        ' call that follows it.
                        If blnEncodeFlg = True Then mblnLineBackFlg = True
                        ' Any positive intSelectText selects this branch, and the value is passed
                        ' on to PrintString unchanged. A negative value takes the Else branch, but
                        ' it fails the "= 0" test below, so it prints at columns 97 and 135
                        ' without ever recording a page break.
                        If intSelectText > 0 Then
                            ' The label starts at the column derived from intStartPos above. For
                            ' example, a caller value of 10 places it at 32.
                            PrintString(strDecode, intStartPos, intSelectText, e)
                        Else
                            ' With intSelectText at 0, the label goes at fixed column 97 and the
                            ' value at column 135, and intStartPos is ignored.
                            PrintString(strDecode, 97, intSelectText, e)
                        End If
                        ' DoEvents lets queued window messages run between the label and the
                        ' value. Any handler that changes the shared globals can therefore change
                        ' what later parts of the same page print.
                        System.Windows.Forms.Application.DoEvents()

                        ' Page overflow is checked only when intSelectText is 0. In selected-text
                        ' mode no resume state is written, and the line is always treated as
                        ' finished.
                        If intSelectText = 0 Then
                            ' e.HasMorePages is read right after PrintString and DoEvents, so
                            ' whatever value it holds at that moment decides whether the label
                            ' counts as cut off by the page end.
                            If e.HasMorePages = True Then
                                ' Marks the page break. mbytDecodePos = 1 is still below 2, so on
                                ' the next page this same line is called again and its label is
                                ' printed again before the value.
                                mbytDecodePos = 1
                                ' Leaving here skips the value print for this page. The next
                                ' page's call with the same PrintNo finds mbytDecodePos at 1 and
                                ' redoes both the label and the value.
                                Exit Function
                            End If
                        End If
                    End If

                    ' The value is printed while mbytDecodePos is below 3. After a break at the
                    ' label (1) or a fresh start, label and value both print. After a break at the
                    ' value (2), only the value is printed again on the next page.
                    If mbytDecodePos < 3 Then
                        ' The stored field is inserted as it stands between square brackets, with
                        ' no padding or unit. For example, a stored 5 prints as "[5]".
                        strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_DecodeNo & "]"
                        mblnLineBackFlg = True
                        ' intSelectText is tested again instead of reusing the label's branch,
                        ' because on a resumed page with mbytDecodePos at 2 the label part above
                        ' did not run at all.
                        If intSelectText > 0 Then
                            ' In selected-text mode, each line passes its own value position (9
                            ' here, other numbers in later blocks). Changing one of these affects
                            ' only that line.
                            PrintString(strDecode, 9, intSelectText, e)
                        Else
                            ' Column 135 is used by the value of every line in fixed-column mode,
                            ' so values form one column whatever the length of the label text.
                            PrintString(strDecode, 135, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            ' mbytDecodePos is only ever raised here, to 1 or 2, and is not set
                            ' back to 0 after a line prints completely. If it still holds 2 when a
                            ' different PrintNo is passed, that line's label is skipped too.
                            If e.HasMorePages = True Then
                                ' Setting 2 makes the next call with the same PrintNo skip the
                                ' label and print only the value again. The Exit Function just
                                ' below ends the call either way.
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    ' The matching line has been handled, so the call ends with the True set at
                    ' entry, whether or not a page break was recorded.
                    Exit Function
                Else
                    ' Both this Exit Select and the Case Else below lead straight into the next
                    ' Select block; neither returns from the function.
                    Exit Select
                End If
            Case Else
                Exit Select
        End Select

        ' Each block reads the type byte again. Nothing between blocks changes it within one call,
        ' because PrintString and DoEvents run only inside the block that matches, and that block
        ' always exits. With PrintNo 2, the first block raises Dmp_Pos to 1 and misses, then this
        ' block raises it to 2 and matches.
        Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
            Case 1, 2
                Dmp_Pos = Dmp_Pos + 1
                If Dmp_Pos = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strDecode = VB6.Format(Dmp_Pos, "##0")
                        strDecode = Right("  " & strDecode, 3) & " " & LoadResString(911)
                        If blnEncodeFlg = True Then mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, intStartPos, intSelectText, e)
                        Else
                            PrintString(strDecode, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                ' Every block repeats the same label, value and page-break
                                ' pattern. Only the resource number, the field shown and the value
                                ' position in selected-text mode differ.
                                Exit Function
                            End If
                        End If
                    End If

                    ' If mbytDecodePos holds 3 or more on entry, both the label and the value are
                    ' skipped here. The matching block still exits with True, so that line prints
                    ' nothing on this call.
                    If mbytDecodePos < 3 Then
                        ' Dec_BeepTime is printed bare, with no unit added, unlike the auto-reset
                        ' time further down, which gets " sec".
                        strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_BeepTime & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, 10, intSelectText, e)
                        Else
                            PrintString(strDecode, 135, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                Else
                    Exit Select
                End If
            Case Else
                Exit Select
        End Select

        Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
            Case 1, 2
                Dmp_Pos = Dmp_Pos + 1
                If Dmp_Pos = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strDecode = VB6.Format(Dmp_Pos, "##0")
                        strDecode = Right("  " & strDecode, 3) & " " & LoadResString(912)
                        If blnEncodeFlg = True Then mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, intStartPos, intSelectText, e)
                        Else
                            PrintString(strDecode, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_GroupNo & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, 10, intSelectText, e)
                        Else
                            PrintString(strDecode, 135, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                Else
                    Exit Select
                End If
            Case Else
                Exit Select
        End Select


        Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
            Case 1, 2
                Dmp_Pos = Dmp_Pos + 1
                If Dmp_Pos = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strDecode = VB6.Format(Dmp_Pos, "##0")
                        strDecode = Right("  " & strDecode, 3) & " " & LoadResString(913)
                        If blnEncodeFlg = True Then mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, intStartPos, intSelectText, e)
                        Else
                            PrintString(strDecode, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                ' This exit returns True after printing only the label, just as a
                                ' finished line does. Only the value left in mbytDecodePos shows
                                ' that the line is incomplete.
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_GroupMode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, 9, intSelectText, e)
                        Else
                            PrintString(strDecode, 135, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                Else
                    Exit Select
                End If
            Case Else
                Exit Select
        End Select

        Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
            Case 1, 2
                Dmp_Pos = Dmp_Pos + 1
                If Dmp_Pos = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strDecode = VB6.Format(Dmp_Pos, "##0")
                        strDecode = Right("  " & strDecode, 3) & " " & LoadResString(914)
                        If blnEncodeFlg = True Then mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, intStartPos, intSelectText, e)
                        Else
                            PrintString(strDecode, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_GroupDigit & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, 8, intSelectText, e)
                        Else
                            PrintString(strDecode, 135, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                Else
                    Exit Select
                End If
            Case Else
                Exit Select
        End Select

        Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
            Case 1, 2
                Dmp_Pos = Dmp_Pos + 1
                If Dmp_Pos = PrintNo Then
                    If mbytDecodePos < 2 Then
                        strDecode = VB6.Format(Dmp_Pos, "##0")
                        strDecode = Right("  " & strDecode, 3) & " " & LoadResString(915)
                        If blnEncodeFlg = True Then mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, intStartPos, intSelectText, e)
                        Else
                            PrintString(strDecode, 97, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 1
                                Exit Function
                            End If
                        End If
                    End If

                    If mbytDecodePos < 3 Then
                        strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_MonitorOutMode & "]"
                        mblnLineBackFlg = True
                        If intSelectText > 0 Then
                            PrintString(strDecode, 3, intSelectText, e)
                        Else
                            PrintString(strDecode, 135, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 Then
                            If e.HasMorePages = True Then
                                mbytDecodePos = 2
                            End If
                        End If
                    End If
                    Exit Function
                Else
                    Exit Select
                End If
            Case Else
                Exit Select
        End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(916)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_AnswerNo & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 9, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

' Type 2 only. It takes number 7 in place of the answer number.
Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    ' For a type 1 group this case fails and Dmp_Pos stays at 7, so type 1 never prints resource
    ' 917 and its next line is 8.
    Case 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(917)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                ' Dec_AnswerTime is printed as stored, without the " sec" suffix that the
                ' auto-reset time line adds.
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_AnswerTime & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 8, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(918)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                ' An empty auto-reset time prints as "[]" with no unit. Any other value gets "
                ' sec" appended, for example 30 gives "[30 sec]".
                If gDecodeRM71BS(intGroupSelect).Dec_AutoResetTime = "" Then
                    strDecode = "[" & "" & "]"
                Else
                    strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_AutoResetTime & " sec]"
                End If
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    ' In selected-text mode this value uses position 4, which is shared with the
                    ' auto-reset mode line that follows.
                    PrintString(strDecode, 4, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(919)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_AutoResetMode & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 4, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(920)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_ResetNo & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 10, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(921)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_DisplayDigit & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 6, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

' Only type 1 has this line and the next one, numbered 12 and 13. Type 1 therefore has 19 lines
' and type 2 has 17. The lines from resource 925 onward are numbered from 14 for type 1 and from
' 12 for type 2.
Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    ' With type 1 and PrintNo 12, Dmp_Pos reaches 12 here and resource 923 prints with
    ' Dec_FixDisplayDigit. For type 2, the same PrintNo matches the resource 925 line further down
    ' instead.
    Case 1
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(923)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_FixDisplayDigit & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 2, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

' Type 1 only, as number 13. Type 2 skips this block without advancing Dmp_Pos.
Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(924)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_LimitedDecode & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 5, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(925)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_AniReceive & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 8, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(926)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_AniDisplayDigit & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 2, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(927)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_EmgCallReceive & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 3, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(928)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_EmgReceive & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 2, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(929)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_KillNo & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 11, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select

Select Case gbytMemoryMap(561 + (mGROUP_DATA * intGroupSelect))
    Case 1, 2
        Dmp_Pos = Dmp_Pos + 1
        If Dmp_Pos = PrintNo Then
            If mbytDecodePos < 2 Then
                strDecode = VB6.Format(Dmp_Pos, "##0")
                strDecode = Right("  " & strDecode, 3) & " " & LoadResString(930)
                If blnEncodeFlg = True Then mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, intStartPos, intSelectText, e)
                Else
                    PrintString(strDecode, 97, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 1
                        Exit Function
                    End If
                End If
            End If

            If mbytDecodePos < 3 Then
                ' The kill status is not read from the group record. It is worked out from
                ' memory-map bytes 16 and 17 being the characters "L" and "K". It is written back
                ' into Dec_KillStatus on every print, so every group shows the same value and the
                ' stored field is overwritten.
                If gbytMemoryMap(16) = Asc("L") And gbytMemoryMap(17) = Asc("K") Then
                    gDecodeRM71BS(intGroupSelect).Dec_KillStatus = "ON"
                Else
                    gDecodeRM71BS(intGroupSelect).Dec_KillStatus = "OFF"
                End If
                ' The field is read back right after being written, so the brackets here always
                ' hold "ON" or "OFF", never a value loaded earlier.
                strDecode = "[" & gDecodeRM71BS(intGroupSelect).Dec_KillStatus & "]"
                mblnLineBackFlg = True
                If intSelectText > 0 Then
                    PrintString(strDecode, 8, intSelectText, e)
                Else
                    PrintString(strDecode, 135, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                ' As in the other blocks, a break at the value records 2 and exits with True.
                ' Without a break, the Exit Function below also ends the call with True.
                If intSelectText = 0 Then
                    If e.HasMorePages = True Then
                        mbytDecodePos = 2
                        Exit Function
                    End If
                End If
            End If
            Exit Function
        Else
            Exit Select
        End If
    Case Else
        Exit Select
End Select


        ' Reached when no block matched PrintNo. In that case the caller gets False.
        Return False
' Any runtime error lands here. A message box shows the error text, the error is cleared, and the
' function returns True because of the default set at entry. mbytDecodePos keeps whatever it held
' before the error.
L0:
        ' The caption joins Err.Source with resource 10076. The message box is modal, so the print
        ' handler waits until the user closes it.
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & LoadResString(10076))
        Err.Clear()
        ' The caller gets the True set at entry and so moves on past this line. mblnLineBackFlg,
        ' and for the last line Dec_KillStatus, keep whatever the failing step had already set.
        Exit Function
    End Function


End Class
