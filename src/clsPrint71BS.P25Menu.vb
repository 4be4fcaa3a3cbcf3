Imports System.Drawing.Printing
Partial Public Class clsPrint71BS

    ''' <summary>
    ''' Prints one group's P25 settings menu. It can run over several page events: mbytP25Pos holds
    ''' the last step that stopped on a page break, and each step runs only while mbytP25Pos is
    ''' below that step's threshold. A fresh report needs mbytP25Pos below 2 on entry, or the steps
    ''' before its value are skipped.
    ''' </summary>
    Private Sub PrintP25Set(ByVal intSelectText As Short, ByVal intGroupSelect As Byte, ByVal e As PrintPageEventArgs)
        ' Space is set at each label step and read only by the value step right after it, and only
        ' when intSelectText is positive. Being a local, it starts at zero on every call, so
        ' nothing from an earlier page event carries over.
        Dim Space As Integer
        ' strDispLine is rebuilt for every printed line. The Send/Receive steps build it up piece
        ' by piece and then print it with one call.
        Dim strDispLine As String

        ' Every step repeats this pattern. When a step stops, it stores a value one below its own
        ' threshold. Here the header stores 1 and the next call tests 1 < 2, so the same line is
        ' printed again at the top of the new page and the later steps follow.
        If mbytP25Pos < 2 Then
            ' intGroupSelect is zero-based. Index 0 prints as "Group 1". Byte plus an Integer
            ' literal widens to Integer, so index 255 gives 256 without overflow.
            strDispLine = "< Group " & CStr(intGroupSelect + 1) & " P25 Set Menu >"
            ' intSelectText and e are passed unchanged to every PrintString call in this method.
            ' Only the position argument and the text differ from one call to the next.
            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            ' Lets the window message loop run between lines while a long report prints.
            Application.DoEvents()
            ' Page breaks are only acted on when intSelectText is 0. For any positive value the
            ' whole menu runs in one call and mbytP25Pos is never changed here.
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 1
                ' Only mbytP25Pos survives this return, because strDispLine and Space are locals.
                ' The resume point is therefore the only state that links one page event to the
                ' next.
                Exit Sub
            End If
        End If

        ' Take a call that stopped after the spacer and stored 2. It skips the header, since 2 < 2
        ' is false, but 2 < 3 is true, so the blank line is printed again at the top of the new
        ' page.
        If mbytP25Pos < 3 Then
            ' A blank spacer line. It is its own step, so a break right after the header does not
            ' lose it.
            strDispLine = " "

            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            ' DoEvents runs after every printed line, label or value, and always before that
            ' line's page-break check.
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 2
                Exit Sub
            End If
        End If

        ' From here on, labels and values alternate. Item k's label runs while mbytP25Pos < 2k+2
        ' and stops with 2k+1. Its value runs while mbytP25Pos < 2k+3 and stops with 2k+2. For
        ' item 1 that gives threshold 4 and stop 3 here, then 5 and 4 for the MFID value.
        If mbytP25Pos < 4 Then
            strDispLine = "  1 MFID"

            ' The value column is padded to the width intSpaceText. With a width of 40, "  1 MFID"
            ' (8 characters) gives Space = 32. A label as long as or longer than the width still
            ' gets a gap of 1.
            If Len(strDispLine) < intSpaceText Then
                ' Space is measured from the label text. It must be worked out before the next
                ' step overwrites strDispLine with the value.
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If

            ' Only the label is printed here. Its value is a separate PrintString call in the next
            ' step, so a page break can fall between a label and its value.
            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' A stop here stores 3. The next call then skips the header (3 < 2 is false) and
                ' the spacer (3 < 3 is false), and starts again at the MFID label.
                mbytP25Pos = 3
                Exit Sub
            End If
        End If

        ' Every field read in this method comes from the same element,
        ' gP25SetRM71BS(intGroupSelect). Nothing in the method writes to that element.
        If mbytP25Pos < 5 Then
            ' An empty field prints as "[]" and is not passed to the converter.
            If gP25SetRM71BS(intGroupSelect).P25_MFID = "" Then
                ' The VB string = operator treats Nothing as equal to "", so a field that was
                ' never assigned also comes here and prints "[]".
                strDispLine = "[]"
            Else
                ' ConvDecString gets 2 as its second argument here, 6 for Unit ID and 4 for the
                ' emergency group. Its result is wrapped in brackets like every other value.
                strDispLine = "[" & ConvDecString(gP25SetRM71BS(intGroupSelect).P25_MFID, 2) & "]"
            End If
            ' Set before every value print, right after its label, and never cleared in this
            ' method.
            mblnLineBackFlg = True

            ' The Space computed with the label is only used when intSelectText is positive. The
            ' printer path uses the fixed column intSpacePrinter instead. After a resume that
            ' starts at a value step, Space was never assigned in this call, and that path does
            ' not read it.
            If 0 < intSelectText Then
                ' Space takes the place of mintLeftMargin here. It comes from the 8-character "  1
                ' MFID" label above, so with a width of 20 it would be 12.
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                ' Zero and negative values of intSelectText both take this branch. Only zero is
                ' also checked for a page break below.
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 4. On resume the MFID label is skipped (4 < 4 is false),
                ' but the value step passes (4 < 5). The value line is printed again at the top of
                ' the new page without its label.
                mbytP25Pos = 4
                Exit Sub
            End If
        End If

        If mbytP25Pos < 6 Then
            ' "  2 Unit ID" is 11 characters long, so with a width of 40 its value gets Space =
            ' 29.
            strDispLine = "  2 Unit ID"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 5, which is one below this label's threshold of 6. On
                ' resume the MFID value step is skipped (5 < 5 is false) and the Unit ID label is
                ' printed again.
                mbytP25Pos = 5
                Exit Sub
            End If
        End If

        If mbytP25Pos < 7 Then
            ' Unit ID uses the same empty test as MFID. Empty or Nothing prints "[]" without
            ' calling the converter.
            If gP25SetRM71BS(intGroupSelect).P25_UnitID = "" Then
                strDispLine = "[]"
            Else
                strDispLine = "[" & ConvDecString(gP25SetRM71BS(intGroupSelect).P25_UnitID, 6) & "]"
            End If
            mblnLineBackFlg = True

            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 6. On resume, 6 < 7 prints the Unit ID value again before
                ' the SBC label.
                mbytP25Pos = 6
                Exit Sub
            End If
        End If

        If mbytP25Pos < 8 Then
            ' "  3 SBC Enable" is 14 characters long, so with a width of 20 its value gets Space =
            ' 6.
            strDispLine = "  3 SBC Enable"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If

            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 7
                Exit Sub
            End If
        End If


        ' The SBC value is printed before the gate below, so items 1 to 3 are printed whatever the
        ' SBC setting.
        If mbytP25Pos < 9 Then
            ' Three-state switch: empty prints blank, "0" prints OFF, and any other value prints
            ' ON.
            If gP25SetRM71BS(intGroupSelect).P25_SBCFunction = "" Then
                strDispLine = "[]"
            ElseIf gP25SetRM71BS(intGroupSelect).P25_SBCFunction = "0" Then
                ' Only the exact string "0" counts as off. A value such as "00" or " 0" goes to
                ' the ON branch.
                strDispLine = "[OFF]"
            Else
                strDispLine = "[ON]"
            End If
            mblnLineBackFlg = True

            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 8. On resume the SBC value is printed again, and then the
                ' gate below decides whether anything follows.
                mbytP25Pos = 8
                Exit Sub
            End If
        End If

        ' Items 4 to 20 only apply when SBC is enabled. An empty or "0" SBC value ends the menu
        ' after item 3. This test is not guarded by mbytP25Pos, so it is re-checked on every
        ' resumed call.
        If gP25SetRM71BS(intGroupSelect).P25_SBCFunction = "" Or gP25SetRM71BS(intGroupSelect).P25_SBCFunction = "0" Then
            ' This exit does not change mbytP25Pos. With SBC off, a pass that runs through items 1
            ' to 3 returns without storing a stop value.
            Exit Sub
        End If

        If mbytP25Pos < 10 Then
            ' "  4 Emergency Alarm" is 19 characters long. Any width of 19 or less gives its value
            ' Space = 1.
            strDispLine = "  4 Emergency Alarm"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 9. The SBC gate above is tested again on resume before this
                ' label is printed again.
                mbytP25Pos = 9
                Exit Sub
            End If
        End If

        If mbytP25Pos < 11 Then
            ' Both halves are built into one string and printed with a single call, so a page
            ' break can never split Send from Receive.
            strDispLine = "[Send="
            ' Empty Send prints three spaces, the same width as "OFF". This keeps the "/" in the
            ' same column whatever the state.
            If gP25SetRM71BS(intGroupSelect).P25_EmergencyAlarm_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_EmergencyAlarm_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                ' "ON " carries a trailing space to match the width of "OFF". "[Send=ON /
                ' Receive=OFF]" and "[Send=OFF/ Receive=ON ]" are both 23 characters long.
                strDispLine = strDispLine & "ON "
            End If

            ' "[Send=" is 6 characters and every state is 3, so the "/" is always the tenth
            ' character of the line.
            strDispLine = strDispLine & "/ Receive="
            ' Receive uses the same empty / "0" / other mapping and padding as Send.
            If gP25SetRM71BS(intGroupSelect).P25_EmergencyAlarm_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_EmergencyAlarm_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            ' The closing bracket is added once, after both halves, so both halves must stay three
            ' characters wide to keep the brackets aligned down the page.
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True

            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 10. On resume the SBC gate is checked again, and then this
                ' Send/Receive line is printed again.
                mbytP25Pos = 10
                Exit Sub
            End If
        End If

        If mbytP25Pos < 12 Then
            ' "  5 Call Alert" is 14 characters, the same as "  3 SBC Enable", so both values get
            ' the same Space. Its thresholds are 12 for the label and 13 for the value.
            strDispLine = "  5 Call Alert"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 11
                Exit Sub
            End If
        End If

        If mbytP25Pos < 13 Then
            ' Same Send/Receive layout and padding as the emergency alarm line.
            strDispLine = "[Send="
            ' The two halves are read independently. For example, Send "1" with an empty Receive
            ' prints "[Send=ON / Receive=   ]".
            If gP25SetRM71BS(intGroupSelect).P25_CallAlert_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_CallAlert_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            strDispLine = strDispLine & "/ Receive="
            If gP25SetRM71BS(intGroupSelect).P25_CallAlert_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_CallAlert_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 12
                ' Stopping here stores 12. On resume, 12 < 13 prints this value line again on the
                ' new page.
                Exit Sub
            End If
        End If

        If mbytP25Pos < 14 Then
            ' "  6 Radio Check" is 15 characters long, so with a width of 40 its value gets Space
            ' = 25.
            strDispLine = "  6 Radio Check"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 13
                Exit Sub
            End If
        End If

        If mbytP25Pos < 15 Then
            strDispLine = "[Send="


            ' Radio Check reads its own Send and Receive fields and follows the same empty / "0" /
            ' other mapping. For example, "2" prints "ON ".
            If gP25SetRM71BS(intGroupSelect).P25_RadioCheck_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_RadioCheck_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            strDispLine = strDispLine & "/ Receive="
            If gP25SetRM71BS(intGroupSelect).P25_RadioCheck_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_RadioCheck_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 14
                Exit Sub
            End If
        End If

        If mbytP25Pos < 16 Then
            ' "  7 Radio Inhibit" is 17 characters long, like the labels of items 9, 11 and 12.
            ' With a positive intSelectText their values therefore share one column.
            strDispLine = "  7 Radio Inhibit"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 15
                Exit Sub
            End If
        End If

        If mbytP25Pos < 17 Then
            strDispLine = "[Send="


            ' Inhibit and uninhibit are stored as separate fields. The two items can show
            ' different states for the same group.
            If gP25SetRM71BS(intGroupSelect).P25_RadioInhibit_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_RadioInhibit_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            strDispLine = strDispLine & "/ Receive="
            If gP25SetRM71BS(intGroupSelect).P25_RadioInhibit_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_RadioInhibit_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 16. The next call reaches the uninhibit label first,
                ' because 16 < 18 but not 16 < 17.
                mbytP25Pos = 16
                Exit Sub
            End If
        End If

        If mbytP25Pos < 18 Then
            ' "  8 Radio Uninhibit" is 19 characters, the same as item 4. Its thresholds are 18
            ' for the label and 19 for the value.
            strDispLine = "  8 Radio Uninhibit"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 17
                Exit Sub
            End If
        End If

        If mbytP25Pos < 19 Then
            strDispLine = "[Send="


            If gP25SetRM71BS(intGroupSelect).P25_RadioUninhibit_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_RadioUninhibit_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            strDispLine = strDispLine & "/ Receive="
            If gP25SetRM71BS(intGroupSelect).P25_RadioUninhibit_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_RadioUninhibit_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 18
                Exit Sub
            End If
        End If

        If mbytP25Pos < 20 Then
            ' "  9 Status Update" is 17 characters long, so with a width of 20 its value gets
            ' Space = 3.
            strDispLine = "  9 Status Update"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 19
                Exit Sub
            End If
        End If

        If mbytP25Pos < 21 Then
            strDispLine = "[Send="


            ' Status Update uses the same fixed three-character states as the other Send/Receive
            ' lines, so this line is also 23 characters long.
            If gP25SetRM71BS(intGroupSelect).P25_StatusUpdate_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_StatusUpdate_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            strDispLine = strDispLine & "/ Receive="
            If gP25SetRM71BS(intGroupSelect).P25_StatusUpdate_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_StatusUpdate_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 20
                Exit Sub
            End If
        End If

        If mbytP25Pos < 22 Then
            ' From item 10 on, the labels have one leading space and a two-digit number. "  9" and
            ' " 10" are both three characters wide, so the label text keeps the same column.
            strDispLine = " 10 Status Request"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 21
                Exit Sub
            End If
        End If

        If mbytP25Pos < 23 Then
            strDispLine = "[Send="


            ' Status Request maps its own Send and Receive fields with the same empty / "0" /
            ' other rule.
            If gP25SetRM71BS(intGroupSelect).P25_StatusRequest_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_StatusRequest_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            strDispLine = strDispLine & "/ Receive="
            If gP25SetRM71BS(intGroupSelect).P25_StatusRequest_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_StatusRequest_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 22
                Exit Sub
            End If
        End If

        If mbytP25Pos < 24 Then
            ' " 11 Short Message" is 17 characters long. Its thresholds are 24 for the label and
            ' 25 for the value.
            strDispLine = " 11 Short Message"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 23
                Exit Sub
            End If
        End If

        If mbytP25Pos < 25 Then
            strDispLine = "[Send="


            ' Short Message follows the same layout. For example, an empty Send and Receive "0"
            ' prints "[Send=   / Receive=OFF]".
            If gP25SetRM71BS(intGroupSelect).P25_ShortMessage_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_ShortMessage_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            strDispLine = strDispLine & "/ Receive="
            If gP25SetRM71BS(intGroupSelect).P25_ShortMessage_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_ShortMessage_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 24
                Exit Sub
            End If
        End If

        If mbytP25Pos < 26 Then
            ' " 12 Radio Monitor" is 17 characters long. Stopping at this label stores 25.
            strDispLine = " 12 Radio Monitor"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 25
                Exit Sub
            End If
        End If

        If mbytP25Pos < 27 Then
            strDispLine = "[Send="


            ' Radio Monitor is the last full Send/Receive pair. Item 13 below has only a Send
            ' half.
            If gP25SetRM71BS(intGroupSelect).P25_RadioMonitor_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_RadioMonitor_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            strDispLine = strDispLine & "/ Receive="
            If gP25SetRM71BS(intGroupSelect).P25_RadioMonitor_Receive = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_RadioMonitor_Receive = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 26
                Exit Sub
            End If
        End If

        If mbytP25Pos < 28 Then
            ' " 13 Telephone Dialing" is 21 characters long. With a width of 20 the label is
            ' longer than the width, and Space falls back to 1.
            strDispLine = " 13 Telephone Dialing"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 27
                Exit Sub
            End If
        End If

        ' Telephone dialing has only a Send half. This line is shorter than the other Send/Receive
        ' lines.
        If mbytP25Pos < 29 Then
            ' Because Send is always three characters wide, "[Send=ON ]" and "[Send=OFF]" are both
            ' 10 characters long.
            strDispLine = "[Send="


            If gP25SetRM71BS(intGroupSelect).P25_TelephoneDialing_Send = "" Then
                strDispLine = strDispLine & "   "
            ElseIf gP25SetRM71BS(intGroupSelect).P25_TelephoneDialing_Send = "0" Then
                strDispLine = strDispLine & "OFF"
            Else
                strDispLine = strDispLine & "ON "
            End If

            ' The bracket closes right after the Send state, and no "/ Receive=" part is added.
            strDispLine = strDispLine & "]"

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 28
                Exit Sub
            End If
        End If

        If mbytP25Pos < 30 Then
            ' " 14 Radio Inhibit Password" is 26 characters long, so with a width of 40 its value
            ' gets Space = 14.
            strDispLine = " 14 Radio Inhibit Password"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 29
                Exit Sub
            End If
        End If

        If mbytP25Pos < 31 Then
            ' Printed as stored, with no empty check. An empty password still gives "[]", the same
            ' as the other empty fields.
            strDispLine = "[" & gP25SetRM71BS(intGroupSelect).P25_RadioInhibitPassword & "]"
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 30. On resume the password is printed again, and then the
                ' emergency gate below runs.
                mbytP25Pos = 30
                Exit Sub
            End If
        End If

        ' Items 15 to 20 apply only when emergency alarm sending is on. Empty or "0" ends the menu
        ' after item 14. Like the SBC test, this runs again on every resumed call.
        If gP25SetRM71BS(intGroupSelect).P25_EmergencyAlarm_Send = "" Or gP25SetRM71BS(intGroupSelect).P25_EmergencyAlarm_Send = "0" Then
            ' Like the SBC exit, this one leaves mbytP25Pos unchanged. The test reads the Send
            ' half of item 4: Send "1" shows ON there and lets items 15 to 20 print, while "0"
            ' shows OFF and ends the menu here.
            Exit Sub
        End If

        If mbytP25Pos < 32 Then
            ' " 15 Emergency Group" is 19 characters long. Its thresholds are 32 for the label and
            ' 33 for the value.
            strDispLine = " 15 Emergency Group"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 31
                Exit Sub
            End If
        End If

        If mbytP25Pos < 33 Then
            ' The emergency group goes through the same converter as MFID and Unit ID, with its
            ' own second argument. The emergency channel below is printed as stored.
            If gP25SetRM71BS(intGroupSelect).P25_EmergencyGroup = "" Then
                ' An empty or Nothing group prints "[]" without calling the converter.
                strDispLine = "[]"
            Else
                strDispLine = "[" & ConvDecString(gP25SetRM71BS(intGroupSelect).P25_EmergencyGroup, 4) & "]"
            End If
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 32
                Exit Sub
            End If
        End If

        If mbytP25Pos < 34 Then
            ' " 16 Emergency Channel" is 21 characters long. Stopping at this label stores 33.
            strDispLine = " 16 Emergency Channel"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 33
                Exit Sub
            End If
        End If

        If mbytP25Pos < 35 Then
            ' The explicit empty check gives the same text as plain concatenation would, because
            ' "[" & "" & "]" is also "[]".
            If gP25SetRM71BS(intGroupSelect).P25_EmergencyChannel = "" Then
                strDispLine = "[]"
            Else
                strDispLine = "[" & gP25SetRM71BS(intGroupSelect).P25_EmergencyChannel & "]"
            End If
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 34
                Exit Sub
            End If
        End If


        If mbytP25Pos < 36 Then
            ' " 17 Emergency Time" is 18 characters long, so with a width of 20 its value gets
            ' Space = 2.
            strDispLine = " 17 Emergency Time"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 35
                Exit Sub
            End If
        End If

        If mbytP25Pos < 37 Then
            ' "0" is shown as "[Non]" rather than "[0 hour]". Any other non-empty value is printed
            ' as stored, followed by " hour".
            If gP25SetRM71BS(intGroupSelect).P25_EmergencyTime = "" Then
                strDispLine = "[]"
            ElseIf gP25SetRM71BS(intGroupSelect).P25_EmergencyTime = "0" Then
                strDispLine = "[Non]"
            Else
                ' For example, a stored "2" prints "[2 hour]". The unit word stays singular for
                ' every value.
                strDispLine = "[" & gP25SetRM71BS(intGroupSelect).P25_EmergencyTime & " hour]"
            End If
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 36
                Exit Sub
            End If
        End If

        If mbytP25Pos < 38 Then
            ' " 18 Emergency-Key Time" is 22 characters long. Its thresholds are 38 for the label
            ' and 39 for the value.
            strDispLine = " 18 Emergency-Key Time"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 37
                Exit Sub
            End If
        End If

        If mbytP25Pos < 39 Then
            ' No zero case here: "0" prints as "[0 sec]".
            If gP25SetRM71BS(intGroupSelect).P25_EmergencyKeyTime = "" Then
                strDispLine = "[]"
            Else
                ' For example, a stored "5" prints "[5 sec]". The value is not checked or
                ' converted.
                strDispLine = "[" & gP25SetRM71BS(intGroupSelect).P25_EmergencyKeyTime & " sec]"
            End If
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 38
                Exit Sub
            End If
        End If

        If mbytP25Pos < intSpaceText Then
            ' " 19 Emergency Interval Time" is 27 characters, the longest label in the menu. Any
            ' width of 27 or less gives its value Space = 1.
            strDispLine = " 19 Emergency Interval Time"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 39
                Exit Sub
            End If
        End If

        If mbytP25Pos < 41 Then
            ' Interval time uses " sec" like the key time and has no zero case, so a stored "0"
            ' prints "[0 sec]".
            If gP25SetRM71BS(intGroupSelect).P25_EmergencyIntervalTime = "" Then
                strDispLine = "[]"
            Else
                strDispLine = "[" & gP25SetRM71BS(intGroupSelect).P25_EmergencyIntervalTime & " sec]"
            End If
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = intSpaceText
                Exit Sub
            End If
        End If

        If mbytP25Pos < 42 Then
            ' " 20 Emergency Speaker" is 21 characters long. Its thresholds are 42 for the label
            ' and 43 for the value, and stopping at this label stores 41.
            strDispLine = " 20 Emergency Speaker"

            If Len(strDispLine) < intSpaceText Then
                Space = intSpaceText - Len(strDispLine)
            Else
                Space = 1
            End If


            PrintString(strDispLine, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytP25Pos = 41
                Exit Sub
            End If
        End If

        If mbytP25Pos < 43 Then
            ' A stored "0" prints Close and any other non-empty value prints Open. This is the
            ' same three-state test as the ON/OFF switches.
            If gP25SetRM71BS(intGroupSelect).P25_EmergencySpeaker = "" Then
                strDispLine = "[]"
            ElseIf gP25SetRM71BS(intGroupSelect).P25_EmergencySpeaker = "0" Then
                strDispLine = "[Close]"
            Else
                strDispLine = "[Open]"
            End If
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strDispLine, Space, intSelectText, e)
            Else
                PrintString(strDispLine, intSpacePrinter, intSelectText, e)
            End If

            ' If this last value prints without a page break, the method ends and mbytP25Pos keeps
            ' whatever value it had on entry.
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Stopping here stores 42. The next call then passes only the final test, 42 < 43,
                ' and prints the speaker value again at the top of the new page.
                mbytP25Pos = 42
                Exit Sub
            End If
        End If

    End Sub

End Class
