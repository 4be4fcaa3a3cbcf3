' Prints the channel table for one group of a print job, spread over as many pages as needed, with
' each call continuing where the previous call stopped. The class fields mbytChannelPos (stage:
' title, blank line, column headers, channel rows, trailing blank), mbytChannelPosSub (cell within
' a channel), mintCntSt and mintCntEd (table index range) and mintSpace carry the position from
' one call to the next. Each cell goes through PrintString. When intSelectText is 0 and
' PrintString leaves e.HasMorePages True, the method stores a resume value and returns, so the
' next call prints that same cell again. Channel data is read from the shared arrays gstrChanPara,
' gstrChanParaNo and gstrChanParaTxRx. Each channel uses two consecutive indexes: i, printed
' first, and i + 1, printed as the Rx row.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class clsPrint71BS

    '------------------------------------------------------------
    '       Menu page
    '------------------------------------------------------------
    Private Sub PrintChannel( _
        ByVal intSelectText As Short, _
        ByVal intGroupSelect As Byte, _
        ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Loop index over the table. It takes even values only, so i addresses a channel's first
        ' entry and i + 1 its Rx entry.
        Dim i As Short
        Dim strBuff As String
        ' Horizontal offset used to right-align frequency text in the positive-intSelectText
        ' layout; it is recomputed per frequency cell and copied into mintSpace after some cells.
        Dim intX As Short

        '----------------------------------------------------
        ' Const Group
        '----------------------------------------------------
        If mbytChannelPos < 2 Then
            ' The group number is printed 1-based: intGroupSelect 0 gives "Group 1" and 3 gives
            ' "Group 4".
            strBuff = "< Group " & (intGroupSelect + 1) & " Channel " & " Menu >"
            Call PrintString(strBuff, (mintLeftMargin + 0), intSelectText, e)
            ' DoEvents processes pending Windows messages between cells so the application stays
            ' responsive while a long group is being laid out. Every PrintString call in this
            ' method is followed by one.
            System.Windows.Forms.Application.DoEvents()
            ' Page breaks are checked only when intSelectText is 0. For any other value
            ' HasMorePages is never examined here, and the whole group is emitted in one call
            ' without stopping.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    ' Storing 1 keeps this block eligible on the next call (1 < 2), so the title
                    ' is printed again at the top of the following page rather than being dropped.
                    mbytChannelPos = 1
                    Exit Sub
                End If
            End If
        End If
        ' Stage for the blank line under the title. It runs on a first call, after the title, or
        ' when a previous call stopped at this blank line with value 2.
        If mbytChannelPos < 3 Then
            Call PrintString(" ", (mintLeftMargin + 0), intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    ' Value 2 skips the title on the next call but still satisfies "< 3", so only
                    ' the blank line is repeated.
                    mbytChannelPos = 2
                    Exit Sub
                End If
            End If
            ' The range is set only after the blank line has printed without a page break. A
            ' resume at a later stage therefore keeps the mintCntSt value saved inside the loops
            ' instead of starting the group over.
            mbytChannelPosSub = 0
            ' Each group spans 50 channels of two indexes each. For intGroupSelect 2: mintCntSt =
            ' (0 + 100) * 2 = 200 and mintCntEd = (49 + 100) * 2 = 298, giving i = 200, 202, ...
            ' 298. For group 0 the range is 0 to 98.
            mintCntSt = (0 + (50 * intGroupSelect)) * 2
            mintCntEd = (49 + (50 * intGroupSelect)) * 2
        End If
        ' Column-header stage. Its loop only looks for the first channel pair that has data, then
        ' prints one header line above it.
        If mbytChannelPos < 4 Then

            ' The loop starts from mintCntSt, which is either the group start set above or the
            ' index saved by a call that broke the page inside this loop.
            For i = mintCntSt To mintCntEd Step 2
                ' Writing i back into mintCntSt lets a later call restart the loop at this same
                ' pair after a page break.
                mintCntSt = i

                '----------------------------------------------------
                ' Channel Name    320 Byte
                '----------------------------------------------------
                If gstrChanPara(i, 0) = "" And gstrChanPara(i + 1, 0) = "" Then Continue For

                ' A pair reaches this point only when field 0 of either entry is non-empty; pairs
                ' with both empty are skipped. Each cell below runs only while mbytChannelPosSub
                ' is below its threshold, and on a page break it stores threshold minus one. The
                ' next call then skips the cells already printed and repeats the one that broke
                ' the page.
                If mbytChannelPosSub < 2 Then
                    strBuff = "CH"
                    ' CH is the first header cell. It is printed at the left margin plus one and
                    ' is the only header cell that does not set mblnLineBackFlg.
                    Call PrintString(strBuff, (mintLeftMargin + 1), intSelectText, e)
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 1
                            Exit For
                        End If
                    End If
                End If
                If mbytChannelPosSub < 3 Then
                    strBuff = "CH NAME"
                    ' mblnLineBackFlg is set True before every header cell after CH. In the data
                    ' rows it is False only for the channel number and Rx label cells.
                    mblnLineBackFlg = True
                    ' Two coordinate schemes are used. A positive intSelectText passes small x
                    ' values that differ per cell (5, 3, 7, 2 ...). Zero or below passes fixed
                    ' columns that grow across the line (25, 43, 65, 73 ... 243), matching the
                    ' columns used by the data cells.
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 5, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 25, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 2
                            Exit For
                        End If
                    End If
                End If

                ' Worked resume: if FREQUENCY breaks the page, 3 is stored. On the next call CH (<
                ' 2) and CH NAME (< 3) are skipped, and FREQUENCY (< 4) prints again, followed by
                ' every later header cell.
                If mbytChannelPosSub < 4 Then
                    strBuff = "FREQUENCY"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 43, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 3
                            Exit For
                        End If
                    End If
                End If
                ' No header cell uses threshold 5. In the data rows that value belongs to the MHz
                ' cell, which has no header of its own, so the resume numbers stay the same in
                ' both stages.
                If mbytChannelPosSub < 6 Then
                    strBuff = "W/N"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 7, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 65, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 5
                            Exit For
                        End If
                    End If
                End If
                ' The same pattern runs through the header cells from MODE to AUD: each tests a
                ' threshold one above the value it stores, so the numbering can be matched against
                ' the data cell with the same label below.
                If mbytChannelPosSub < 7 Then
                    strBuff = "MODE"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 73, intSelectText, e)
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
                    strBuff = "SCAN"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 83, intSelectText, e)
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
                    strBuff = "PWR"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 93, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 8
                            Exit For
                        End If
                    End If
                End If

                If mbytChannelPosSub < 10 Then
                    strBuff = "CTCSS"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 101, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 9
                            Exit For
                        End If
                    End If
                End If
                If mbytChannelPosSub < 11 Then
                    strBuff = "CTCSS2"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 111, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 10
                            Exit For
                        End If
                    End If
                End If
                If mbytChannelPosSub < 12 Then
                    strBuff = "DCS"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 123, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 11
                            Exit For
                        End If
                    End If
                End If
                If mbytChannelPosSub < 13 Then
                    strBuff = "INV"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 130, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 12
                            Exit For
                        End If
                    End If
                End If
                ' SCR tests 15 and stores 14, matching the SCR cell in the data rows. Threshold 13
                ' belongs to INV, so 14 sits unused between them.
                If mbytChannelPosSub < 15 Then
                    strBuff = "SCR"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 136, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 14
                            Exit For
                        End If
                    End If
                End If

                ' AUD is the last cell of the first header run and stores 15.
                If mbytChannelPosSub < 16 Then
                    strBuff = "AUD"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 143, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 15
                            Exit For
                        End If
                    End If
                End If
                ' The second run of headers, AN/DG through ENC ONLY, starts again from threshold
                ' 4, the same values the matching data cells use. With mbytChannelPosSub at 0
                ' every one of them prints.
                If mbytChannelPosSub < 4 Then
                    strBuff = "AN/DG"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 152, intSelectText, e)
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
                    strBuff = "NAC"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 4, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 162, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 4
                            Exit For
                        End If
                    End If
                End If
                If mbytChannelPosSub < 6 Then
                    ' NAC2 is given a wider x value in both schemes (9 and 178) than the headers
                    ' around it.
                    strBuff = "NAC2"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 9, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 178, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 5
                            Exit For
                        End If
                    End If
                End If

                If mbytChannelPosSub < 7 Then
                    strBuff = "THRU"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 8, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 193, intSelectText, e)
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
                    strBuff = "TGID"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 202, intSelectText, e)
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
                    ' TG NAME gets x 10 or column 220. The wider gap leaves room for the
                    ' 12-character TGID text printed under the previous header.
                    strBuff = "TG NAME"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 10, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 220, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 8
                            Exit For
                        End If
                    End If
                End If

                If mbytChannelPosSub < 13 Then
                    ' ENC ONLY is the last header cell and uses column 243, the rightmost position
                    ' in the table.
                    strBuff = "ENC ONLY"
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 243, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 12
                            Exit For
                        End If
                    End If
                End If
                ' This Exit For runs unconditionally, so at most one header line is printed per
                ' group, above the first populated pair. If every pair is empty, the loop finishes
                ' without printing any header.
                Exit For

            Next i
            ' A page break inside the header loop leaves stage 3. The next call re-enters this
            ' stage with the saved mintCntSt and mbytChannelPosSub and finishes the header.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 3
                    Exit Sub
                End If
            End If
            ' The cell counter and mintSpace are cleared, and the range is reset to the group's
            ' full span. The data loop therefore starts at the first index of the group, even
            ' though the header loop may have moved mintCntSt forward to the first populated pair.
            mbytChannelPosSub = 0
            mintSpace = 0
            mintCntSt = (0 + (50 * intGroupSelect)) * 2
            mintCntEd = (49 + (50 * intGroupSelect)) * 2
        End If
        ' Channel-row stage. Each populated pair produces a row for entry i followed by an Rx row
        ' for entry i + 1, all within one pass of the loop body.
        If mbytChannelPos < 5 Then

            For i = mintCntSt To mintCntEd Step 2
                ' Saving i here makes a page break anywhere in the pair resume at this same pair.
                ' The cells are then skipped or repeated according to mbytChannelPosSub.
                mintCntSt = i

                '----------------------------------------------------
                ' Channel Name    320 Byte
                '----------------------------------------------------
                If gstrChanPara(i, 0) = "" And gstrChanPara(i + 1, 0) = "" Then Continue For
                ' intX starts from the mintSpace left by the previous pair. Both frequency cells
                ' assign intX before they use it.
                intX = mintSpace

                ' Channel number cell. It is printed at the left margin with mblnLineBackFlg False
                ' and appears only on the first row of a pair; the Rx row has no number.
                If mbytChannelPosSub < 2 Then
                    ' "##0" prints at least one digit, so 0 becomes "0". Right("  " & s, 3) then
                    ' pads to three characters: 5 becomes "  5", 42 becomes " 42", and 123 stays
                    ' "123". A four-digit number keeps only its last three characters.
                    strBuff = VB6.Format(gstrChanParaNo(i), "##0")
                    strBuff = VB.Right("  " & strBuff, 3)
                    mblnLineBackFlg = False
                    Call PrintString(strBuff, (mintLeftMargin + 0), intSelectText, e)
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 1
                            Exit For
                        End If
                    End If
                End If
                ' Label text for entry i comes from gstrChanParaTxRx. It is placed at x 1 or
                ' column 16.
                If mbytChannelPosSub < 3 Then
                    strBuff = gstrChanParaTxRx(i)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 1, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 16, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 2
                            Exit For
                        End If
                    End If
                End If
                ' The channel name shares threshold 3 and resume value 2 with the label above. A
                ' page break on either cell therefore prints both cells again on the next call.
                If mbytChannelPosSub < 3 Then

                    strBuff = gstrChanPara(i, 14)
                    ' Pads the name from field 14 to eight characters: "ABC" gets five spaces. An
                    ' eight-character name gets a Mid length of 0, so nothing is appended.
                    strBuff = strBuff & VB.Mid("        ", 1, 8 - Len(strBuff))
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 21, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 2
                            Exit For
                        End If
                    End If
                End If


                ' Frequency
                If mbytChannelPosSub < 4 Then
                    ' Field 2 is formatted with five decimals: "145.5" becomes "145.50000" (9
                    ' characters) and "7.125" becomes "7.12500" (7 characters).
                    strBuff = VB6.Format(gstrChanPara(i, 2), "####0.00000")
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        ' Right-aligns the frequency in a 9-character field. "145.50000" gives
                        ' intX 0, so x is 2. "7.12500" gives intX 2, so x is 4. A 10-character
                        ' value such as "1296.00000" gives intX -1, so x is 1.
                        intX = 9 - Len(strBuff)
                        Call PrintString(strBuff, intX + 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 43, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 3
                            Exit For
                        End If
                    End If
                    ' mintSpace is updated only after the cell printed without a page break,
                    ' because a page break leaves the block through Exit For first.
                    mintSpace = intX
                End If

                ' MHz
                If mbytChannelPosSub < 5 Then
                    ' The unit text is printed only when field 2 is non-empty. The page-break
                    ' check below sits outside that If, so the cell still takes part in the resume
                    ' logic when nothing is printed.
                    If gstrChanPara(i, 2) <> "" Then
                        strBuff = " MHz"
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            Call PrintString(strBuff, 0, intSelectText, e)
                        Else
                            Call PrintString(strBuff, 57, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    End If
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 4
                            Exit For
                        End If
                    End If
                End If
                If mbytChannelPosSub < 6 Then
                    ' intX is cleared so that the mintSpace assignment at the end of this block
                    ' records 0 once the W/N cell is done.
                    intX = 0
                    ' W/N
                    strBuff = gstrChanPara(i, 3)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        ' In the positive layout W/N is kept four characters wide: an empty value
                        ' becomes four spaces and a 3-character value gets one trailing space.
                        ' Other lengths are printed as they are.
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "    "
                        ElseIf VB.Len(strBuff) = 3 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 65, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 5
                            Exit For
                        End If
                    End If
                    mintSpace = intX
                End If

                ' MODE
                If mbytChannelPosSub < 7 Then
                    ' MODE comes from field 4. Empty becomes three spaces and a 3-character value
                    ' becomes four, so the blank case is one character narrower than a filled
                    ' 3-character value.
                    strBuff = gstrChanPara(i, 4)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        ElseIf VB.Len(strBuff) = 3 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 73, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 6
                            Exit For
                        End If
                    End If
                End If

                ' SCAN
                If mbytChannelPosSub < 8 Then
                    ' SCAN comes from field 5 and is padded to three characters: empty becomes "
                    ' " and a 2-character value gets one space.
                    strBuff = gstrChanPara(i, 5)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        ElseIf VB.Len(strBuff) = 2 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 83, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 7
                            Exit For
                        End If
                    End If
                End If

                ' POWER
                If mbytChannelPosSub < 9 Then
                    ' POWER comes from field 6. Unlike the neighbouring cells, its padding to four
                    ' characters runs before the layout choice, so it applies for every
                    ' intSelectText value.
                    strBuff = gstrChanPara(i, 6)
                    mblnLineBackFlg = True
                    If VB.Len(strBuff) = 0 Then
                        strBuff = "    "
                    ElseIf VB.Len(strBuff) = 3 Then
                        strBuff = strBuff & " "
                    End If
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 93, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 8
                            Exit For
                        End If
                    End If
                End If

                ' CTCSS
                If mbytChannelPosSub < 10 Then
                    ' CTCSS comes from field 7. Empty becomes five spaces and a 4-character value
                    ' gets one trailing space, giving a 5-character cell.
                    strBuff = gstrChanPara(i, 7)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "     "
                        ElseIf VB.Len(strBuff) = 4 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 101, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 9
                            Exit For
                        End If
                    End If
                End If

                ' CTCSS2
                If mbytChannelPosSub < 11 Then
                    ' CTCSS2 comes from field 8 and is padded exactly like CTCSS: empty becomes
                    ' five spaces and 4 characters become 5.
                    strBuff = gstrChanPara(i, 8)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "     "
                        ElseIf VB.Len(strBuff) = 4 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 111, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 10
                            Exit For
                        End If
                    End If
                End If

                ' DCS
                If mbytChannelPosSub < 12 Then
                    ' DCS comes from field 10. Only the empty case is padded, to three spaces; any
                    ' non-empty value is printed unchanged at x 3.
                    strBuff = gstrChanPara(i, 10)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        End If
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 123, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 11
                            Exit For
                        End If
                    End If
                End If
                ' INV
                If mbytChannelPosSub < 13 Then
                    ' INV comes from field 11 and is padded to three characters: empty becomes
                    ' three spaces and 2 characters get one trailing space.
                    strBuff = gstrChanPara(i, 11)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        ElseIf VB.Len(strBuff) = 2 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 130, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 12
                            Exit For
                        End If
                    End If
                End If

                ' SCR
                If mbytChannelPosSub < 15 Then
                    ' SCR comes from field 13 and is padded like INV. It stores 14 on a page
                    ' break, the value its header also uses.
                    strBuff = gstrChanPara(i, 13)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        ElseIf VB.Len(strBuff) = 2 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 136, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 14
                            Exit For
                        End If
                    End If
                End If

                ' AUDIO
                If mbytChannelPosSub < 16 Then
                    ' AUDIO comes from field 9. Only an empty value is replaced, by four spaces.
                    strBuff = gstrChanPara(i, 9)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then strBuff = "    "
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 143, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 15
                            Exit For
                        End If
                    End If
                End If

                ' ANA/DIG
                If mbytChannelPosSub < 4 Then
                    ' ANA/DIG comes from field 15 and is padded to seven characters. "DIG" becomes
                    ' "DIG" plus four spaces; a 7-character value gets nothing appended.
                    strBuff = gstrChanPara(i, 15)
                    strBuff = strBuff & VB.Mid("       ", 1, 7 - Len(strBuff))
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 152, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 3
                            Exit For
                        End If
                    End If
                End If

                ' NAC
                If mbytChannelPosSub < 5 Then
                    ' An empty NAC field bypasses ConvDecString and prints ten spaces directly. A
                    ' filled one is passed to ConvDecString with 3, and the result is padded to
                    ' ten characters so the following columns keep their place.
                    If gstrChanPara(i, 16) <> "" Then
                        strBuff = ConvDecString(gstrChanPara(i, 16), 3)
                        strBuff = strBuff & VB.Mid("          ", 1, 10 - Len(strBuff))
                    Else
                        strBuff = "          "
                    End If
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 162, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 4
                            Exit For
                        End If
                    End If
                End If

                ' NAC2
                If mbytChannelPosSub < 6 Then
                    ' NAC2 comes from field 17 and follows the same rules as NAC: a ConvDecString
                    ' result with 3, padded to ten characters, or ten spaces when the field is
                    ' empty.
                    If gstrChanPara(i, 17) <> "" Then
                        strBuff = ConvDecString(gstrChanPara(i, 17), 3)
                        strBuff = strBuff & VB.Mid("          ", 1, 10 - Len(strBuff))
                    Else
                        strBuff = "          "
                    End If
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 178, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 5
                            Exit For
                        End If
                    End If
                End If


                ' TGID
                If mbytChannelPosSub < 8 Then
                    ' TGID comes from field 18 and is converted through ConvDecString with 4. The
                    ' result is padded to twelve characters, or twelve spaces when empty. It uses
                    ' x 8, wider than the cells around it.
                    If gstrChanPara(i, 18) <> "" Then
                        strBuff = ConvDecString(gstrChanPara(i, 18), 4)
                        strBuff = strBuff & VB.Mid("            ", 1, 12 - Len(strBuff))
                    Else
                        strBuff = "            "
                    End If
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 8, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 202, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 7
                            Exit For
                        End If
                    End If
                End If

                ' TG NAME
                If mbytChannelPosSub < 9 Then
                    ' TG NAME comes from field 19 and is padded to eight characters, the same rule
                    ' as the channel name in field 14.
                    strBuff = gstrChanPara(i, 19)
                    strBuff = strBuff & VB.Mid("        ", 1, 8 - Len(strBuff))
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 220, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 8
                            Exit For
                        End If
                    End If
                End If

                ' ENC ONLY
                If mbytChannelPosSub < 13 Then
                    ' ENC ONLY comes from field 25 and is printed without any padding, as the last
                    ' cell of the first row.
                    strBuff = gstrChanPara(i, 25)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 243, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 12
                            Exit For
                        End If
                    End If
                End If

                '----------------------------------------------------
                ' Rx Channel
                '----------------------------------------------------
                If mbytChannelPosSub < 17 Then
                    ' The Rx row begins here. mblnLineBackFlg is False again, as for the channel
                    ' number, and the label for entry i + 1 goes to x 7 or column 16. In the
                    ' positive layout x 7 takes the place of the number and label used on the
                    ' first row.
                    intX = 0
                    strBuff = gstrChanParaTxRx(i + 1)
                    mblnLineBackFlg = False
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 7, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 16, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 16
                            Exit For
                        End If
                    End If
                    ' mintSpace records 0 after the Rx label, because intX was cleared at the
                    ' start of this block.
                    mintSpace = intX
                End If

                ' Frequency
                If mbytChannelPosSub < 18 Then
                    ' The Rx frequency of entry i + 1 is formatted the same way but placed at intX
                    ' + 12. For example, "433.92500" gives intX 0 and x 12, where the first row
                    ' used x 2.
                    strBuff = VB6.Format(gstrChanPara(i + 1, 2), "####0.00000")
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        intX = 9 - Len(strBuff)
                        Call PrintString(strBuff, intX + 12, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 43, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 17
                            Exit For
                        End If
                    End If
                    mintSpace = intX
                End If

                ' MHz
                If mbytChannelPosSub < 19 Then
                    ' " MHz" follows only a non-empty Rx frequency, mirroring the first row. The
                    ' resume check still runs when nothing is printed.
                    If gstrChanPara(i + 1, 2) <> "" Then
                        strBuff = " MHz"
                        mblnLineBackFlg = True
                        If 0 < intSelectText Then
                            Call PrintString(strBuff, 0, intSelectText, e)
                        Else
                            Call PrintString(strBuff, 57, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    End If
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 18
                            Exit For
                        End If
                    End If
                End If

                ' W/N
                If mbytChannelPosSub < 20 Then
                    ' Rx W/N comes from field 3 of entry i + 1, with the same 4-character padding
                    ' as the first row. intX is cleared so that mintSpace ends at 0.
                    intX = 0
                    strBuff = gstrChanPara(i + 1, 3)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "    "
                        ElseIf VB.Len(strBuff) = 3 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 65, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 19
                            Exit For
                        End If
                    End If
                    mintSpace = intX
                End If

                ' MODE
                If mbytChannelPosSub < 21 Then
                    strBuff = gstrChanPara(i + 1, 4)
                    mblnLineBackFlg = True
                    ' The MODE cell of the Rx row is always blank: four spaces are printed
                    ' whatever field 4 of entry i + 1 holds.
                    strBuff = "    "
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 73, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 20
                            Exit For
                        End If
                    End If
                End If

                ' SCAN
                If mbytChannelPosSub < 22 Then
                    strBuff = gstrChanPara(i + 1, 5)
                    mblnLineBackFlg = True
                    ' SCAN is likewise printed as three spaces on the Rx row, whatever field 5 of
                    ' entry i + 1 holds.
                    strBuff = "   "
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 83, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 21
                            Exit For
                        End If
                    End If
                End If

                ' POWER
                If mbytChannelPosSub < 23 Then
                    ' Rx POWER is padded to four characters only in the positive layout. On the
                    ' first row the padding applies to both layouts.
                    strBuff = gstrChanPara(i + 1, 6)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "    "
                        ElseIf VB.Len(strBuff) = 3 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 93, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 22
                            Exit For
                        End If
                    End If
                End If

                ' CTCSS
                If mbytChannelPosSub < 24 Then
                    ' Rx CTCSS and CTCSS2 use the same 5-character padding as the first row,
                    ' reading entry i + 1.
                    strBuff = gstrChanPara(i + 1, 7)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "     "
                        ElseIf VB.Len(strBuff) = 4 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 101, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 23
                            Exit For
                        End If
                    End If
                End If

                ' CTCSS2
                If mbytChannelPosSub < 25 Then
                    strBuff = gstrChanPara(i + 1, 8)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "     "
                        ElseIf VB.Len(strBuff) = 4 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 111, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 24
                            Exit For
                        End If
                    End If
                End If

                ' DCS
                If mbytChannelPosSub < 26 Then
                    ' Rx DCS pads only an empty value, to three spaces, as on the first row.
                    strBuff = gstrChanPara(i + 1, 10)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        End If
                        Call PrintString(strBuff, 3, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 123, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 25
                            Exit For
                        End If
                    End If
                End If

                ' INV
                If mbytChannelPosSub < 27 Then
                    strBuff = gstrChanPara(i + 1, 11)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        ElseIf VB.Len(strBuff) = 2 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 130, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 26
                            Exit For
                        End If
                    End If
                End If

                ' SCR
                If mbytChannelPosSub < 29 Then
                    ' Rx SCR stores 28 on a page break. Threshold 27 belongs to Rx INV, so 28 is
                    ' the next free value.
                    strBuff = gstrChanPara(i + 1, 13)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        ElseIf VB.Len(strBuff) = 2 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 136, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 28
                            Exit For
                        End If
                    End If
                End If

                ' AUDIO
                If mbytChannelPosSub < 30 Then
                    ' Rx AUDIO comes from field 9 of entry i + 1, with an empty value replaced by
                    ' four spaces. It has the highest threshold, 30, so it runs for every resume
                    ' value up to 29.
                    strBuff = gstrChanPara(i + 1, 9)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then strBuff = "    "
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 143, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 29
                            Exit For
                        End If
                    End If
                    ' mbytChannelPosSub and mintSpace are cleared once Rx AUDIO has printed. The
                    ' remaining Rx cells, which test thresholds 15 to 18, therefore always run,
                    ' and the next pair starts from its first cell.
                    mbytChannelPosSub = 0
                    mintSpace = 0
                End If

                ' ANA/DIG
                If mbytChannelPosSub < 15 Then
                    ' Rx ANA/DIG comes from field 15 of entry i + 1 and is padded to seven
                    ' characters like the first row.
                    strBuff = gstrChanPara(i + 1, 15)
                    strBuff = strBuff & VB.Mid("       ", 1, 7 - Len(strBuff))
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 152, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 14
                            Exit For
                        End If
                    End If
                End If

                ' NAC
                If mbytChannelPosSub < 16 Then
                    ' Rx NAC is built the same way as on the first row: ConvDecString with 3 and a
                    ' 10-character field, or ten spaces when empty.
                    If gstrChanPara(i + 1, 16) <> "" Then
                        strBuff = ConvDecString(gstrChanPara(i + 1, 16), 3)
                        strBuff = strBuff & VB.Mid("          ", 1, 10 - Len(strBuff))
                    Else
                        strBuff = "          "
                    End If
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 162, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 15
                            Exit For
                        End If
                    End If
                End If

                ' NAC2
                If mbytChannelPosSub < 17 Then
                    ' Rx NAC2 uses field 17 of entry i + 1, with the same 10-character rule.
                    If gstrChanPara(i + 1, 17) <> "" Then
                        strBuff = ConvDecString(gstrChanPara(i + 1, 17), 3)
                        strBuff = strBuff & VB.Mid("          ", 1, 10 - Len(strBuff))
                    Else
                        strBuff = "          "
                    End If
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 178, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 16
                            Exit For
                        End If
                    End If
                End If

                ' THRU
                If mbytChannelPosSub < 18 Then
                    ' THRU comes from field 26 and appears only on the Rx row. Empty becomes three
                    ' spaces and 2 characters get one trailing space. Its column, 193, matches the
                    ' THRU header.
                    strBuff = gstrChanPara(i + 1, 26)
                    mblnLineBackFlg = True
                    If 0 < intSelectText Then
                        If VB.Len(strBuff) = 0 Then
                            strBuff = "   "
                        ElseIf VB.Len(strBuff) = 2 Then
                            strBuff = strBuff & " "
                        End If
                        Call PrintString(strBuff, 2, intSelectText, e)
                    Else
                        Call PrintString(strBuff, 193, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            mbytChannelPosSub = 17
                            Exit For
                        End If
                    End If
                End If
            Next i
            ' A page break anywhere in the rows leaves stage 4. The next call skips the title,
            ' blank line and header, and resumes at the saved pair and cell.
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 4
                    Exit Sub
                End If
            End If
            ' Once every pair is printed, the stage returns to 0 so that a later call for the same
            ' or another group starts again with the title.
            mbytChannelPos = 0
        End If
        ' This block runs only when mbytChannelPos is already 6 on entry. Every earlier block
        ' requires a smaller value, and the row stage leaves the field at 0. A page break here
        ' stores 5.
        If mbytChannelPos = 6 Then
            Call PrintString(" ", (mintLeftMargin + 0), intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mbytChannelPos = 5
                    Exit Sub
                End If
            End If
        End If

    End Sub

End Class
