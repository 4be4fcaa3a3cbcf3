Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing

Partial Public Class clsPrint71BS
	
    ''' <summary>
    ''' Prints one group's header, a blank line, then 19 numbered label/value pairs. Only
    ''' intSelectText = 0 can stop early on a full page; any other value, including a negative one,
    ''' prints everything in one call. So in text mode intSpaceCalc, which is local and set in each
    ''' label step, is always computed in the same call that uses it. After a resume straight into a
    ''' value step it is 0, but then only the printer branch is reached.
    ''' </summary>
    Private Sub PrintMiscel(ByVal intSelectText As Short, ByVal intGroupCount As Integer, ByVal e As PrintPageEventArgs)
        ' strPrint is rebuilt from nothing in every step, so no text carries over from one line to
        ' the next. Within a call, only intCount and intSpaceCalc pass state between steps.
        Dim strPrint As String
        ' Only label steps set this. Labels and values alternate, so each value step reads the gap
        ' left by its own label earlier in the same call.
        Dim intSpaceCalc As Integer = 0
        ' Short is wide enough here because one group never numbers past 19.
        Dim intCount As Short

        ' Header step. Example: intGroupCount 0 prints "< Group 1 ... Menu >", because the array
        ' index is zero-based and the printed number is one-based.
        If mbytMiscelPos < 2 Then
            ' In VB, + binds tighter than &, so the one-based group number is computed before it
            ' is joined. For example, intGroupCount 4 gives the text "5".
            strPrint = "< Group " & intGroupCount + 1 & " " & VB6.LoadResString(321) & "  Menu >"
            ' The header and every label are sent with mintLeftMargin as their position. Only
            ' value lines are given a different position.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            ' Lets Windows Forms process pending messages after each printed line. The same call
            ' follows every PrintString below.
            System.Windows.Forms.Application.DoEvents()
            ' For any intSelectText other than 0, this check is skipped. e.HasMorePages is then
            ' never read, and control falls through every step to the end.
            If intSelectText = 0 Then
                ' e.HasMorePages is read right after each PrintString call, and True is taken to
                ' mean the line did not fit on this page.
                If e.HasMorePages Then
                    ' The position stays at 1, so the header is printed again at the top of the
                    ' next page.
                    mbytMiscelPos = 1
                    Exit Sub
                End If
            End If
            ' Numbering restarts only after the header is on the page. A header that overflowed
            ' leaves the old count in place until it is reprinted.
            mintMiscelCnt = 0
        End If

        ' Blank separator line between the header and the first item.
        If mbytMiscelPos < 3 Then
            ' The separator is a single space sent through the same PrintString path, so it takes
            ' a line and can overflow a page like any other line.
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' On resume, position 2 fails the < 2 guard and passes the < 3 guard, so the
                    ' next call starts with this blank line. mintMiscelCnt was already reset to 0
                    ' once the header fitted, so the first label is still numbered 1.
                    mbytMiscelPos = 2
                    Exit Sub
                End If
            End If
        End If

        ' Resume numbering from the last completed label. A value step that overflowed does not
        ' change mintMiscelCnt, so the pair keeps its number on the next page.
        intCount = mintMiscelCnt
        ' Label step. Example: intCount 3 formats to "3", then "  3" keeps its last three
        ' characters and a space follows, giving "  3 " before the label. For a 22-character
        ' result, intSpaceCalc = 40 - 22 = 18. The count tops out at 19 here, so the
        ' three-character field never truncates.
        If mbytMiscelPos < 4 Then
            ' Item 1. On a normal pass after the header, mintMiscelCnt is 0, so this becomes 1. A
            ' resume at position 3 reloads the same 0 and also gives 1.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(401)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                ' The gap never drops below 1. Example: with intSpaceText 40, a 40-character label
                ' gives 1 rather than 0, and a 45-character label gives 1 rather than -5.
                intSpaceCalc = 1
            End If
            ' The label always starts at the left margin; its value is printed by the next step.
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' A resume at position 3 fails the first two guards and reruns this label.
                    ' Because mintMiscelCnt was not raised, intCount comes back as 0 and the label
                    ' is renumbered 1.
                    mbytMiscelPos = 3
                    Exit Sub
                End If
            End If
            ' Saved only after the label line fits, so an overflowed label is reprinted with the
            ' same number.
            mintMiscelCnt = intCount
        End If

        ' Value step paired with the label above. Text mode places the value after the
        ' intSpaceCalc gap; printer mode uses the fixed intSpacePrinter position.
        If mbytMiscelPos < 5 Then
            ' Each plain field is wrapped in brackets as it stands, so an empty field prints "[]".
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_SquelchSetFix & "]"
            ' This flag is raised before every value line. No label or header line in this method
            ' touches it, and nothing here lowers it.
            mblnLineBackFlg = True
            ' Only a positive intSelectText uses the label-dependent gap. Zero and negative values
            ' use intSpacePrinter, so their values line up in one column whatever the label
            ' lengths.
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 4 makes the next call begin with this value. intCount is reloaded
                    ' as 1 from mintMiscelCnt, so the following label is numbered 2, and this
                    ' value's label stays on the earlier page.
                    mbytMiscelPos = 4
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 6 Then
            ' Item 2, with positions 5 for the label and 6 for its value. After any resume past
            ' item 1, mintMiscelCnt is 1 here, so the number stays 2.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(402)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 5 fails every guard up to < 5, so the next call reruns only from
                    ' this label onward. intCount restarts at 1 and becomes 2 again.
                    mbytMiscelPos = 5
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 7 Then
            ' The " sec" suffix is added even when Mis_TtlTime is empty, unlike the hang time
            ' value further down.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_TtlTime & " sec]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 6 resumes at this value, with mintMiscelCnt 2. The next label, item
                    ' 3, is then numbered 3.
                    mbytMiscelPos = 6
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 8 Then
            ' Item 3, with positions 7 and 8. Each label step adds exactly 1 to the count loaded
            ' at the top, so the number depends only on how many labels have fitted.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(403)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Saving 7 reruns item 3's label. The label's own update of mintMiscelCnt
                    ' comes after this exit, so the number is not lost or skipped.
                    mbytMiscelPos = 7
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 9 Then
            ' Item 3's value, taken from Mis_KeyOnBeep.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_KeyOnBeep & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Resume at 8 prints this value first. intSpaceCalc is 0 at that point, but
                    ' only the intSpacePrinter branch can be reached after a resume.
                    mbytMiscelPos = 8
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 10 Then
            ' Item 4, with positions 9 and 10.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(404)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 9 reruns item 4's label with intCount reloaded as 3, giving 4
                    ' again.
                    mbytMiscelPos = 9
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 11 Then
            ' Item 4's value, from Mis_PttOnBeep.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_PttOnBeep & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 10 resumes at this value. mintMiscelCnt is 4, so item 5 follows
                    ' with number 5.
                    mbytMiscelPos = 10
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 12 Then
            ' Item 5, with positions 11 and 12.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(405)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 11 reruns item 5's label.
                    mbytMiscelPos = 11
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 13 Then
            ' Item 5's value, from Mis_PttOffBeep.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_PttOffBeep & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Worked resume: after saving 12, the next call fails every guard up to < 12
                    ' and passes < 13, so it prints only this value first. It then reloads
                    ' intCount as 5, and the next label prints as "  6 ".
                    mbytMiscelPos = 12
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 14 Then
            ' Item 6. Its label comes from resource 407, not 406, so the resource numbers are not
            ' consecutive with the item numbers.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(407)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 13 reruns item 6's label.
                    mbytMiscelPos = 13
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 15 Then
            ' Item 6's value, from Mis_TxInhibit.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_TxInhibit & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 14 resumes at this value, with mintMiscelCnt 6.
                    mbytMiscelPos = 14
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 16 Then
            ' Item 7, with positions 15 and 16. Its label comes from resource 410.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(410)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 15 reruns item 7's label with intCount reloaded as 6.
                    mbytMiscelPos = 15
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 17 Then
            ' Item 7's value, from Mis_DecOutAlways.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_DecOutAlways & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 16 resumes at this value. The next label is numbered 8.
                    mbytMiscelPos = 16
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 18 Then
            ' Item 8, with positions 17 and 18.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(412)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 17 reruns item 8's label.
                    mbytMiscelPos = 17
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 19 Then
            ' Item 8's value, from Mis_TxPowerChange.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_TxPowerChange & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 18 resumes at this value, with mintMiscelCnt 8.
                    mbytMiscelPos = 18
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 20 Then
            ' Item 9, with positions 19 and 20.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(413)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 19 reruns item 9's label.
                    mbytMiscelPos = 19
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 21 Then
            ' Item 9's value, from Mis_PowerOnResume.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_PowerOnResume & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 20 resumes at this value, with mintMiscelCnt 9.
                    mbytMiscelPos = 20
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 22 Then
            ' Item 10, with positions 21 and 22. Its label comes from resource 435, out of
            ' sequence with the neighbouring resources.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(435)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 21 reruns item 10's label.
                    mbytMiscelPos = 21
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 23 Then
            ' Three settings share one bracketed value, giving "[PTT=a/ CALL=b/ MON=c]".
            strPrint = "[PTT=" & gMiscelRM71BS(intGroupCount).Mis_PttKey
            ' The separators are fixed text, so empty keys still show their names, as in "[PTT=/
            ' CALL=/ MON=]". The three fields are printed as one line and break across pages as
            ' one line.
            strPrint = strPrint & "/ CALL=" & gMiscelRM71BS(intGroupCount).Mis_CellKey
            strPrint = strPrint & "/ MON=" & gMiscelRM71BS(intGroupCount).Mis_MuteKey & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 22 resumes at this combined value, with mintMiscelCnt 10.
                    mbytMiscelPos = 22
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 24 Then
            ' Item 11, with positions 23 and 24.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(414)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 23 reruns item 11's label.
                    mbytMiscelPos = 23
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 25 Then
            ' Item 11's value, from Mis_StartingChannel.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_StartingChannel & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 24 resumes at this value, with mintMiscelCnt 11.
                    mbytMiscelPos = 24
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 26 Then
            ' Item 12, with positions 25 and 26.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(416)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 25 reruns item 12's label.
                    mbytMiscelPos = 25
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 27 Then
            ' Item 12's value, from Mis_ToneSystemChange.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_ToneSystemChange & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 26 resumes at this value, with mintMiscelCnt 12.
                    mbytMiscelPos = 26
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 28 Then
            ' Item 13, with positions 27 and 28.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(417)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 27 reruns item 13's label.
                    mbytMiscelPos = 27
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 29 Then
            ' Item 13's value, from Mis_InfomationDisplay.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_InfomationDisplay & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 28 resumes at this value, with mintMiscelCnt 13.
                    mbytMiscelPos = 28
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 30 Then
            ' Item 14, with positions 29 and 30.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(419)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 29 reruns item 14's label.
                    mbytMiscelPos = 29
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 31 Then
            ' Item 14's value, from Mis_AutoVoiceMute.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_AutoVoiceMute & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 30 resumes at this value, with mintMiscelCnt 14.
                    mbytMiscelPos = 30
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 32 Then
            ' Item 15, with positions 31 and 32.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            ' This label and the one after it are literal text rather than loaded resource
            ' strings.
            strPrint = strPrint & "Repeater Hang Time"
            ' The literal label has a fixed length, so with the three-character number field and
            ' its space the label text is 22 characters. With intSpaceText 40 that gives a gap of
            ' 18.
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 31 reruns item 15's label.
                    mbytMiscelPos = 31
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 33 Then
            ' An empty hang time prints "[]" without the " sec" suffix.
            If gMiscelRM71BS(intGroupCount).Mis_HangTime = "" Then
                strPrint = "[]"
            Else
                ' A filled hang time gets the same " sec" suffix as item 2.
                strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_HangTime & " sec]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 32 resumes at this value, and the empty-value check is made again
                    ' on the rerun.
                    mbytMiscelPos = 32
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 34 Then
            ' Item 16, with positions 33 and 34.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & "Hang Time Type"
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 33 reruns item 16's label.
                    mbytMiscelPos = 33
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 35 Then
            ' An empty value prints "[]", and "0", "1" and "2" map to the names below. Any other
            ' value prints "[Silent]".
            If gMiscelRM71BS(intGroupCount).Mis_HangTimeMode = "" Then
                strPrint = "[]"
            ElseIf gMiscelRM71BS(intGroupCount).Mis_HangTimeMode = "0" Then
                ' Each comparison is an exact string match, so text such as " 0" or "00" falls
                ' through to "[Silent]".
                strPrint = "[Disabled]"
            ElseIf gMiscelRM71BS(intGroupCount).Mis_HangTimeMode = "1" Then
                strPrint = "[Standard]"
            ElseIf gMiscelRM71BS(intGroupCount).Mis_HangTimeMode = "2" Then
                strPrint = "[Muted]"
            Else
                strPrint = "[Silent]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 34 resumes at this value, with mintMiscelCnt 16.
                    mbytMiscelPos = 34
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 36 Then
            ' Item 17, with positions 35 and 36.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(421)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 35 reruns item 17's label.
                    mbytMiscelPos = 35
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 37 Then
            ' Item 17's value, from Mis_LowBatteryAlarm.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_LowBatteryAlarm & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 36 resumes at this value, with mintMiscelCnt 17.
                    mbytMiscelPos = 36
                    Exit Sub
                End If
            End If
        End If

        If mbytMiscelPos < 38 Then
            ' Item 18, with positions 37 and 38.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(425)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 37 reruns item 18's label.
                    mbytMiscelPos = 37
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        If mbytMiscelPos < 39 Then
            ' Item 18's value, from Mis_RepeaterMode.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_RepeaterMode & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 38 resumes at this value, with mintMiscelCnt 18.
                    mbytMiscelPos = 38
                    Exit Sub
                End If
            End If
        End If

        ' intSpaceText is 40, so this is the step-40 guard, matching the 39 saved on overflow
        ' below.
        If mbytMiscelPos < intSpaceText Then
            ' Item 19, the last label. Its guard uses intSpaceText rather than a literal. Changing
            ' intSpaceText moves this guard and the position saved after the last value, while
            ' every other guard stays fixed.
            intCount = intCount + 1
            strPrint = VB6.Format(intCount, "##0")
            strPrint = Microsoft.VisualBasic.Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(427)
            If Len(strPrint) < intSpaceText Then
                intSpaceCalc = intSpaceText - Len(strPrint)
            Else
                intSpaceCalc = 1
            End If
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' Position 39 reruns item 19's label with intCount reloaded as 18.
                    mbytMiscelPos = 39
                    Exit Sub
                End If
            End If
            mintMiscelCnt = intCount
        End If

        ' Last step. On a full page the saved position is 40 (intSpaceText), so only this value is
        ' reprinted. When every step finishes, mbytMiscelPos is left unchanged; in this method
        ' only a page break updates it.
        If mbytMiscelPos < 41 Then
            ' Item 19's value, from Mis_CTCSScutoff. This is the only step with no Exit Sub,
            ' because nothing follows it.
            strPrint = "[" & gMiscelRM71BS(intGroupCount).Mis_CTCSScutoff & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strPrint, intSpaceCalc, intSelectText, e)
            Else
                PrintString(strPrint, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages Then
                    ' This method never lowers mbytMiscelPos, so another group prints from its
                    ' header only if the value is set below 2 elsewhere before the call. Left at a
                    ' higher value, the next call would skip every step below it.
                    mbytMiscelPos = intSpaceText
                End If
            End If
        End If

    End Sub

End Class
