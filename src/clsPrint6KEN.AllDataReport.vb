Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class clsPrint6KEN
	
	''' <summary>
	''' Runs once per printed page. In file mode it writes everything in one call. intSelectText 0
	''' draws on e's page; a positive value is a file number, which is closed at the end. Each step
	''' is guarded by "cintPos &lt; N". When a printed line sets e.HasMorePages, the step stores N -
	''' 1 in cintPos and leaves. On the next call the finished steps are skipped and the interrupted
	''' step runs again. The thresholds rise by one in source order, so inserting a step means
	''' shifting every later N and every stored value. The result is True only after the last step.
	''' A page-break exit returns the default False, the same as a failed PrintInit or PrintHeader.
	''' </summary>
	Public Function blnPrintAllData(ByVal strFileName As String, ByVal intSelectText As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
		
		' blnEncodeResult and blnDecodeResult hold the latest returns of blnPrintEncode and
		' blnPrintDecode inside the list loop. They are seeded from cblnEncodeFlg and
		' cblnDecodeFlg there, so a resumed page continues each list in the state saved after its
		' last finished pass.
		Dim blnEncodeResult As Boolean
		Dim blnDecodeResult As Boolean
		Dim strPrint As String
		Dim frmM As frmMiscellaneous
		Dim frmC As frmChannel
        Dim frmD As frmDecodeSet
        Dim frmE As frmEncodeSet
        Dim frmCN As frmChannelName
        Dim frmS As frmScanSet
		' intCnt has two uses. In the menu section it is the running item number, seeded from
		' cintMiscelCnt. In the encode and decode section it is the 1-based index handed to both
		' list printers, seeded from cintCnt.
		Dim intCnt As Short
		' intCnt1 walks channel pairs, code-table rows and channel-name rows. intCnt2 walks byte
		' pairs in the code table and extra columns in the name grid. Each loop starts from a
		' saved class counter rather than a literal, so it resumes where a page break left it.
		Dim intCnt1, intCnt2 As Short
		' uAddress indexes gbytMemoryMap. It first walks the PIN and kill-password bytes, then the
		' code table, where it starts from cintMAddress and moves on one byte for every two
		' printed characters.
		Dim uAddress As Integer
		Dim intPwdAddress As Short
		' i is the flat channel-name index worked out from the current row and column of the name
		' grid. It is used both for the printed number and for the gstrChannelName lookup.
		Dim i As Short
		' intBlankCnt is the width carried in file mode from empty cells, or from short CTC
		' values, to push the next printed cell to the right. It is saved to cintSpace after each
		' cell finishes without a page break.
		Dim intBlankCnt As Short
		Dim intCntWork As Short
		' strHex and strAscii are each sixteen characters long and are used only by the type-2
		' code table. A character's position in one string is matched to the same position in the
		' other.
		Dim strHex As String
		Dim strAscii As String
		
        ' The version is read once per call from the running assembly. Only major, minor and build
        ' are printed on the title line; the revision part is not shown.
        Dim appVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

        ' Every digit that Hex can return for a single nibble, 0 to F, appears exactly once in
        ' strHex, so the InStr lookup in the code table finds a position from 1 to 16. Reordering
        ' or dropping a character in either string shifts the mapping for every type-2 code.
        strHex = "1234567890ABCDEF"
        strAscii = "123456789D0*#ABC"
		
		' These forms are created, have subSetIniData run and are closed on every call, including
		' each continuation page. gblnResult keeps only the last result.
		frmM = New frmMiscellaneous
		' All these data loads come before PrintInit and PrintHeader. They therefore run even on a
		' call that then stops because PrintInit or PrintHeader returns False.
		gblnResult = frmM.subSetIniData()
		Call frmM.Close()
		
		frmC = New frmChannel
		Call frmC.Close()
		
		frmD = New frmDecodeSet
		' The decode and encode loads come before the encode and decode list steps, which call
		' blnPrintEncode and blnPrintDecode later in this same call.
		gblnResult = frmD.subSetIniData()
		Call frmD.Close()
		
		frmE = New frmEncodeSet
		gblnResult = frmE.subSetIniData()
		Call frmE.Close()

        ' The channel-name form is loaded under the same bit of byte 801 that gates the
        ' channel-name section below, so the two tests must stay alike.
        If (gbytMemoryMap(801) And &H2) = &H2 Then
            frmCN = New frmChannelName
            gblnResult = frmCN.subSetIniData()
            Call frmCN.Close()
        End If
        ' The scan-set form is loaded on every call without a condition, and the Scan Set Menu
        ' section further down is also printed on every complete run.
        frmS = New frmScanSet
        gblnResult = frmS.subSetIniData()
        Call frmS.Close()

        ' DoEvents lets pending window messages run between the data loads and the printing. The
        ' same call follows most printed lines below, so the interface keeps responding during a
        ' long report.
        System.Windows.Forms.Application.DoEvents()

        ' PrintInit runs only while cblnNoInit is False. The end of a complete run sets it False
        ' again.
        If cblnNoInit = False Then
            ' PrintInit gets the same file name, mode and page arguments as this function. If it
            ' returns False, the function leaves before cintPos or any other step counter is
            ' touched, so a later attempt starts from the same state.
            If PrintInit(strFileName, intSelectText, e) = False Then
                blnPrintAllData = False
                Exit Function
            End If

            System.Windows.Forms.Application.DoEvents()

        End If

        ' The header is printed on every call, so each continuation page has it before the output
        ' resumes.
        If PrintHeader(intSelectText, e) = False Then
            blnPrintAllData = False
            Exit Function
        End If

        System.Windows.Forms.Application.DoEvents()

        ' Byte 1017 picks the text that opens the title line: 1 uses resource 251, 2 uses 252, and
        ' any other value leaves it out. The version shows major.minor.build, for example 1.2.3.
        If cintPos < 2 Then
            ' strPrint is cleared first because the Select Case may add nothing. With byte 1017 at
            ' 0, the line opens with the literal " Data printer(", leading space included.
            strPrint = ""
            Select Case gbytMemoryMap(1017)
                Case 1
                    strPrint = VB6.LoadResString(251) & "   "
                Case 2
                    strPrint = VB6.LoadResString(252) & "   "
            End Select
            ' The text inside the parentheses is the assembly's own name, read at run time, not a
            ' fixed word. With version 2.0.15 the line ends in "Version 2.0.15".
            strPrint = strPrint & " Data printer(" & System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & ")    Version " & CStr(appVersion.Major) & "." & CStr(appVersion.Minor) & "." & CStr(appVersion.Build)
            ' The title name is wrapped in "  << " and " >>" only when it is not empty. With no
            ' title, the line ends straight after the build number.
            If gstrPrintTitleName <> "" Then strPrint = strPrint & "  << " & gstrPrintTitleName & " >>"
            ' Lines that open a new row are passed cintLeftMargin. Cells that continue a row are
            ' passed their own offsets, as the later steps show.
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            ' AndAlso stops e.HasMorePages being read in file mode, so only printed output can
            ' stop early at these checks.
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Storing 1 makes the guard "cintPos < 2" true again on the next call. The title
                ' line is therefore printed once more on the new page, right after that page's
                ' header.
                cintPos = 1
                Exit Function
            End If
        End If

        If cintPos < 3 Then
            ' Date and time are read when this step runs, which is when the title block prints.
            strPrint = "Date/Time    " & Today & "    " & TimeOfDay
            ' Date and time go out as one line, with four spaces on either side of the date.
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 2
                Exit Function
            End If
        End If

        If cintPos < 4 Then
            ' Blank lines in both modes are sent as a one-space string. The page check after this
            ' one treats the spacer like any other printed line.
            strPrint = " "
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 3
                Exit Function
            End If
        End If

        If cintPos < 5 Then
            ' The Else branch covers every intSelectText of 0 or below. The later bare
            ' "e.HasMorePages" test is therefore reached only outside file mode, which is why it
            ' carries no intSelectText condition.
            If intSelectText > 0 Then
                ' File mode writes 76 dashes where printer mode draws a line.
                strPrint = New String(CStr("-"c), 76)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            Else
                ' In printer mode the rule is drawn straight onto the page at cintCurrentY, from x
                ' 10 to clngPrnW. It does not go through PrintString.
                Using penRule As New Pen(Color.Black, 0.2!)
                    ' The rule is drawn at the current cintCurrentY. This step does not change
                    ' cintCurrentY itself, so any vertical spacing after the rule has to come from
                    ' the spacer lines around it.
                    e.Graphics.DrawLine(penRule, 10, cintCurrentY, clngPrnW, cintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    ' A stored value of 4 means that on the next page only this rule step and the
                    ' ones after it run again.
                    cintPos = 4
                    Exit Function
                End If
            End If
        End If
        If cintPos < 6 Then
            strPrint = " "
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 5
                Exit Function
            End If
        End If

        If cintPos < 7 Then
            ' SEL No is the eight bytes 2038 to 2045, each printed as the character with that
            ' code.
            strPrint = "SEL No=" & Chr(gbytMemoryMap(2038)) & Chr(gbytMemoryMap(2039)) & Chr(gbytMemoryMap(2040)) & Chr(gbytMemoryMap(2041)) & Chr(gbytMemoryMap(2042)) & Chr(gbytMemoryMap(2043)) & Chr(gbytMemoryMap(2044)) & Chr(gbytMemoryMap(2045))

            ' A first PIN byte of &HFF prints only padding. The padding is wider in printer mode
            ' than in file mode.
            If gbytMemoryMap(806) = &HFF Then
                If intSelectText > 0 Then
                    strPrint = strPrint & " PIN =       "
                Else
                    strPrint = strPrint & "      PIN =       "
                End If
            Else
                If intSelectText > 0 Then
                    strPrint = strPrint & " PIN = "
                Else
                    strPrint = strPrint & "      PIN = "
                End If
                ' PIN digits are packed two to a byte over 806 to 808, low nibble first, and a
                ' nibble of F ends the number, so it has at most six digits. For example, 806 =
                ' &H21 and 807 = &HF3 print 123.
                For uAddress = 806 To 808
                    If (gbytMemoryMap(uAddress) And &HF) = &HF Then
                        Exit For
                    End If
                    ' Joining the masked value to the string adds its decimal text, so a low
                    ' nibble of 7 adds "7". A nibble from A to E would add two characters, 10 to
                    ' 14.
                    strPrint = strPrint & (gbytMemoryMap(uAddress) And &HF)

                    If (gbytMemoryMap(uAddress) And &HF0) = &HF0 Then
                        Exit For
                    End If
                    ' The masked high nibble divided by 16 is a whole number, so &H30 gives 3.
                    strPrint = strPrint & (gbytMemoryMap(uAddress) And &HF0) / 16
                Next
            End If

            ' Byte 937 is appended in decimal after " / " only when it is not zero.
            If gbytMemoryMap(937) <> 0 Then
                ' With byte 937 = 5, the line gets " / 5" after the PIN digits or the PIN padding.
                strPrint = strPrint & " / "
                strPrint = strPrint & gbytMemoryMap(937)
            End If

            ' The kill password starts at 1012, or at 992 when gstrRadioSelect is 2. CDbl throws
            ' if gstrRadioSelect is not numeric text.
            intPwdAddress = 1012
            If CDbl(gstrRadioSelect) = 2 Then
                intPwdAddress = 992
            End If
            ' The first kill-password byte is tested against &HFF in the same way as the PIN's
            ' first byte. When it matches, only padding follows the label and the nibble loop is
            ' skipped.
            If gbytMemoryMap(intPwdAddress) = &HFF Then
                If intSelectText > 0 Then
                    strPrint = strPrint & " Kill Password =     "
                Else
                    strPrint = strPrint & "      Kill Password =     "
                End If
            Else
                If intSelectText > 0 Then
                    strPrint = strPrint & " Kill Password = "
                Else
                    strPrint = strPrint & "      Kill Password = "
                End If
                ' The same nibble scheme over two bytes gives at most four digits. The byte after
                ' them is shown after " / " only when it is not zero.
                For uAddress = intPwdAddress To intPwdAddress + 1
                    If (gbytMemoryMap(uAddress) And &HF) = &HF Then
                        Exit For
                    End If

                    strPrint = strPrint & (gbytMemoryMap(uAddress) And &HF)

                    If (gbytMemoryMap(uAddress) And &HF0) = &HF0 Then
                        Exit For
                    End If
                    strPrint = strPrint & (gbytMemoryMap(uAddress) And &HF0) / 16
                Next
            End If

            ' This byte is tested outside the &HFF branch, so it is appended even when the
            ' password itself printed only as padding. The byte read is 1014 normally, or 994 when
            ' the password starts at 992.
            If gbytMemoryMap(intPwdAddress + 2) <> 0 Then
                strPrint = strPrint & " / "
                strPrint = strPrint & gbytMemoryMap(intPwdAddress + 2)
            End If

            If intSelectText > 0 Then
                ' Byte 1016 indexes gtypRM6Ken and must lie within its bounds. The format gives a
                ' sign, a space and three decimals, so 21.4 becomes "+ 21.400" and -45.05 becomes
                ' "- 45.050", with MHz straight after.
                strPrint = strPrint & " IF = " & VB6.Format(gtypRM6Ken(gbytMemoryMap(1016)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            Else
                ' In printer mode, three spaces come before "IF" instead of one. The number format
                ' is the same in both modes.
                strPrint = strPrint & "   IF = " & VB6.Format(gtypRM6Ken(gbytMemoryMap(1016)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            End If
            ' The SEL number, PIN, kill password and IF go out as a single PrintString line. A
            ' page break at this check therefore repeats all four parts together on the next page.
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 6
                Exit Function
            End If
        End If

        If cintPos < 8 Then
            ' The label comes from resource 206, followed by " = " and then NON or USE.
            strPrint = VB6.LoadResString(206) & " = "
            ' Bit 2 of byte 801, masked and divided by 4, gives 0 or 1.
            Select Case ((gbytMemoryMap(801) And &H4) / 4)
                Case 0
                    strPrint = strPrint & "NON"
                Case 1
                    strPrint = strPrint & "USE"
            End Select
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 7
                Exit Function
            End If
        End If

        If cintPos < 9 Then
            strPrint = " "
            ' This spacer sits between the option line and the rule that closes the header block.
            ' Its break value of 8 sends the next page back to this spacer.
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 8
                Exit Function
            End If
        End If

        If cintPos < 10 Then
            If intSelectText > 0 Then
                strPrint = New String(CStr("-"c), 76)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)

            Else
                Using penRule As New Pen(Color.Black, 0.2!)
                    ' This is the same rule as the one after the title block, at the same height
                    ' and with the same pen width.
                    e.Graphics.DrawLine(penRule, 10, cintCurrentY, clngPrnW, cintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    cintPos = 9
                    Exit Function
                End If
            End If
        End If

        If cintPos < 11 Then
            strPrint = " "
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 10
                Exit Function
            End If
        End If

        If cintPos < 12 Then
            ' The menu heading reads "< ", then resource 321's text, then "  Menu >", with two
            ' spaces before Menu.
            strPrint = "< " & VB6.LoadResString(321) & "  Menu >"
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 11
                Exit Function
            End If
            ' Item numbering starts from 0 only once the menu heading has printed.
            cintMiscelCnt = 0
        End If
        ' intCnt resumes from cintMiscelCnt, the last item number that printed without a page
        ' break. Each numbered step stores its number only after printing, so a step repeated on
        ' the next page gets the same number again. A skipped step already counted in
        ' cintMiscelCnt does not add to intCnt.
        intCnt = cintMiscelCnt

        ' Bit 0 of byte 801 chooses the order of items 400 and 401 and their squelch value. When
        ' set, SquelchSetFix follows item 401; when clear, SquelchSetVar follows item 400. Both
        ' orders use thresholds 13 to 15, so everything after them keeps the same numbers.
        If (gbytMemoryMap(801) And &H1) = &H1 Then
            If cintPos < 13 Then
                ' On a fresh run cintMiscelCnt is 0, so this first item gets the number 1.
                intCnt = intCnt + 1
                ' The number is right-aligned in three characters plus a space, so 7 gives "  7 "
                ' and 12 gives " 12 ".
                strPrint = VB6.Format(intCnt, "##0")
                strPrint = Right("  " & strPrint, 3) & " "
                strPrint = strPrint & VB6.LoadResString(400)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 12
                    Exit Function
                End If
                ' The counter is saved only after the break test. An item cut off by a page break
                ' is therefore printed again under the same number.
                cintMiscelCnt = intCnt
            End If
            If cintPos < 14 Then
                intCnt = intCnt + 1
                strPrint = VB6.Format(intCnt, "##0")
                strPrint = Right("  " & strPrint, 3) & " "
                strPrint = strPrint & VB6.LoadResString(401)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 13
                    Exit Function
                End If
                cintMiscelCnt = intCnt
            End If
            If cintPos < 15 Then
                ' The fixed squelch value goes in brackets on the row of item 401. Like every
                ' bracketed menu value, it is sent with cblnLineBackFlg True right after its
                ' numbered label.
                strPrint = "[" & gMiscel.Mis_SquelchSetFix & "]"
                ' File-mode offsets differ from item to item, while printer mode places every
                ' bracketed value at x 60.
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    ' In file mode, offset 0 puts the value straight after the item 401 text. The
                    ' other bracketed values use offsets from 2 to 17.
                    Call PrintString(strPrint, 0, intSelectText, e)
                Else
                    Call PrintString(strPrint, 60, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 14
                    Exit Function
                End If
            End If
        Else
            If cintPos < 13 Then
                intCnt = intCnt + 1
                strPrint = VB6.Format(intCnt, "##0")
                strPrint = Right("  " & strPrint, 3) & " "
                ' Item 400 uses the same resource text in both orders. Only in this order is it
                ' padded to 25 characters.
                strPrint = strPrint & VB6.LoadResString(400)
                ' Pads the item 400 line to 25 characters before the squelch value; a 14-character
                ' line gets 11 spaces. Space throws if the line is already longer than 25.
                strPrint = strPrint & Space(25 - Len(strPrint))
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 12
                    Exit Function
                End If
                cintMiscelCnt = intCnt
            End If
            If cintPos < 14 Then
                ' In this order the variable squelch value follows the item 400 label. That label
                ' has already been padded to 25 characters, so the file-mode offset here is 0.
                strPrint = "[" & gMiscel.Mis_SquelchSetVar & "]"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    Call PrintString(strPrint, 0, intSelectText, e)
                Else
                    Call PrintString(strPrint, 60, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 13
                    Exit Function
                End If
            End If
            If cintPos < 15 Then
                ' In this order item 401 gets the number after item 400. A fresh run numbers it 2,
                ' the same as in the other order.
                intCnt = intCnt + 1
                strPrint = VB6.Format(intCnt, "##0")
                strPrint = Right("  " & strPrint, 3) & " "
                strPrint = strPrint & VB6.LoadResString(401)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)

                ' A break here stores 14, so the next page resumes at item 401 with intCnt taken
                ' from cintMiscelCnt. The item is printed again under the same number.
                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 14
                    Exit Function
                End If
                cintMiscelCnt = intCnt
            End If
        End If

        If cintPos < 16 Then
            ' Item 402's number continues from whichever squelch order ran. On a fresh run it is
            ' 3.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(402)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 15
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 17 Then
            ' The " Sec" suffix is inside the brackets, so a value of 30 prints "[30 Sec]".
            strPrint = "[" & gMiscel.Mis_TtlTime & " Sec]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                ' The file offset 13 differs from the offsets of the other menu values. Each
                ' offset is fixed per item and is not worked out from the label's length.
                Call PrintString(strPrint, 13, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 16
                Exit Function
            End If
        End If

        If cintPos < 18 Then
            ' Item 403 uses thresholds 18 and 19. A break on the label stores 17, and a break on
            ' its value stores 18.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(403)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 17
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 19 Then
            ' The key-on beep value is printed as it is held in gMiscel, inside brackets, with no
            ' unit added.
            strPrint = "[" & gMiscel.Mis_KeyOnBeep & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 10, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 18
                Exit Function
            End If
        End If

        If cintPos < 20 Then
            ' Item 404 is numbered 5 on a fresh run, after items 400 to 403.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(404)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 19
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 21 Then
            ' The PTT-on beep value is printed at file offset 10, the same offset as the key-on
            ' beep value above it.
            strPrint = "[" & gMiscel.Mis_PttOnBeep & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 10, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 20
                Exit Function
            End If
        End If

        If cintPos < 22 Then
            ' Item 405 takes the next number, 6 on a fresh run. On a resumed page it follows the
            ' saved cintMiscelCnt instead.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(405)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 21
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 23 Then
            ' Both the PTT-off beep value and the power-off time value use file offset 9.
            strPrint = "[" & gMiscel.Mis_PttOffBeep & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 9, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 22
                Exit Function
            End If
        End If

        If cintPos < 24 Then
            ' Item 406 is numbered 7 on a fresh run.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(406)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 23
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 25 Then
            ' The power-off time is printed in brackets with no unit, unlike the time-out timer
            ' line, which adds " Sec".
            strPrint = "[" & gMiscel.Mis_PowOffTime & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 9, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 24
                Exit Function
            End If
        End If

        If cintPos < 26 Then
            ' Item 407 is numbered 8 on a fresh run.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(407)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 25
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 27 Then
            ' The TX inhibit value is printed at file offset 11 and at x 60 in printer mode, like
            ' every other bracketed menu value.
            strPrint = "[" & gMiscel.Mis_TxInhibit & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 11, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 26
                Exit Function
            End If
        End If

        ' Item 408 and its value appear only when byte 1017 is 1. Otherwise intCnt is not advanced
        ' here and the later items stay consecutively numbered.
        If gbytMemoryMap(1017) = 1 Then
            ' When byte 1017 is not 1, the thresholds 28 and 29 are never tested. The later steps
            ' keep their own thresholds, so in that case cintPos is never stored as 27 or 28.
            If cintPos < 28 Then
                ' With byte 1017 at 1, item 408 is numbered 9 on a fresh run.
                intCnt = intCnt + 1
                strPrint = VB6.Format(intCnt, "##0")
                strPrint = Right("  " & strPrint, 3) & " "

                strPrint = strPrint & VB6.LoadResString(408)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 27
                    Exit Function
                End If
                cintMiscelCnt = intCnt
            End If
            If cintPos < 29 Then
                ' The power-save time value is printed only inside this byte 1017 branch, at file
                ' offset 6.
                strPrint = "[" & gMiscel.Mis_PowerSaveTime & "]"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    Call PrintString(strPrint, 6, intSelectText, e)
                Else
                    Call PrintString(strPrint, 60, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 28
                    Exit Function
                End If
            End If
        End If

        If cintPos < 30 Then
            ' Item 409 is numbered 10 on a fresh run when byte 1017 is 1, and 9 when it is not,
            ' because item 408 was left out.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(409)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 29
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 31 Then
            ' The CTCSS mute value is printed at file offset 11.
            strPrint = "[" & gMiscel.Mis_CtcssMute & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 11, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 30
                Exit Function
            End If
        End If

        If cintPos < 32 Then
            ' Item 410 is numbered 11 with item 408 present, or 10 without it.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(410)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 31
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 33 Then
            ' The decode-output value is printed at file offset 4, the smallest offset in the menu
            ' apart from the squelch values.
            strPrint = "[" & gMiscel.Mis_DecOutAlways & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 4, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 32
                Exit Function
            End If
        End If

        If cintPos < 34 Then
            ' The printed order comes from the order of these steps, not from the resource
            ' numbers. Resource 412 follows resource 410 here.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(412)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 33
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 35 Then
            ' The TX power change value is printed at file offset 6.
            strPrint = "[" & gMiscel.Mis_TxPowerChange & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 6, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 34
                Exit Function
            End If
        End If

        If cintPos < 36 Then
            ' Item 413 is numbered 13 on a fresh run with item 408 present.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(413)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 35
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 37 Then
            ' The power-on resume value is printed at file offset 6, the same as the TX power
            ' change value.
            strPrint = "[" & gMiscel.Mis_PowerOnResume & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 6, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 36
                Exit Function
            End If
        End If

        If cintPos < 38 Then
            ' Resource 435 prints between resources 413 and 414. The numbering follows the step
            ' order, so this item is 14 on a fresh run with item 408 present.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(435)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 37
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 39 Then
            ' The three key values share one bracket. With PttKey "A", CellKey "B" and MuteKey
            ' "C", the text is "[PTT=A/ CALL=B/ MUTE=C]".
            strPrint = "[" & "PTT=" & gMiscel.Mis_PttKey
            strPrint = strPrint & "/ " & "CALL=" & gMiscel.Mis_CellKey
            strPrint = strPrint & "/ " & "MUTE=" & gMiscel.Mis_MuteKey & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 8, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 38
                Exit Function
            End If
        End If

        If cintPos < 40 Then
            ' Item 414 is numbered 15 on a fresh run with item 408 present.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(414)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 39
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 41 Then
            ' The starting channel value is printed at file offset 5.
            strPrint = "[" & gMiscel.Mis_StartingChannel & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 5, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 40
                Exit Function
            End If
        End If

        If cintPos < 42 Then
            ' Item 415 is numbered 16 on a fresh run with item 408 present.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(415)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 41
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 43 Then
            ' The starting message value is printed at file offset 5, like the starting channel
            ' value.
            strPrint = "[" & gMiscel.Mis_StartingMessage & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 5, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 42
                Exit Function
            End If
        End If

        If cintPos < 44 Then
            ' Item 416 is numbered 17 on a fresh run with item 408 present.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(416)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 43
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 45 Then
            ' The tone system change value is printed at file offset 3.
            strPrint = "[" & gMiscel.Mis_ToneSystemChange & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 3, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 44
                Exit Function
            End If
        End If

        If cintPos < 46 Then
            ' Item 417 is numbered 18 on a fresh run with item 408 present.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(417)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 45
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 47 Then
            ' The information display value is printed at file offset 3.
            strPrint = "[" & gMiscel.Mis_InfomationDisplay & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 3, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 46
                Exit Function
            End If
        End If

        If cintPos < 48 Then
            ' Item 418 is the last menu item. It is numbered 19 when byte 1017 is 1 and 18
            ' otherwise.
            intCnt = intCnt + 1
            strPrint = VB6.Format(intCnt, "##0")
            strPrint = Right("  " & strPrint, 3) & " "
            strPrint = strPrint & VB6.LoadResString(418)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 47
                Exit Function
            End If
            cintMiscelCnt = intCnt
        End If
        If cintPos < 49 Then
            ' The channel-name delay value is the last bracketed menu value. Only after it prints
            ' is the item counter cleared.
            strPrint = "[" & gMiscel.Mis_CHNameDelay & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 8, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 48
                Exit Function
            End If
            ' Reset only after the last item printed, ready for the next job.
            cintMiscelCnt = 0
        End If

        If cintPos < 50 Then
            ' This spacer opens the gap between the menu list and the rule that comes before the
            ' channel table.
            strPrint = " "
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 49
                Exit Function
            End If
        End If
        If cintPos < 51 Then
            If intSelectText > 0 Then
                strPrint = New String(CStr("-"c), 76)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)

            Else
                Using penRule As New Pen(Color.Black, 0.2!)
                    ' The rule above the channel table uses the same pen and the same span as the
                    ' earlier rules.
                    e.Graphics.DrawLine(penRule, 10, cintCurrentY, clngPrnW, cintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    cintPos = 50
                    Exit Function
                End If
            End If
        End If
        If cintPos < 52 Then
            strPrint = " "
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 51
                Exit Function
            End If
        End If

        If cintPos < 53 Then
            ' "C.H/No" opens the heading row. Every heading after it on that row is sent with
            ' cblnLineBackFlg True.
            strPrint = "C.H/No"
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 52
                Exit Function
            End If
        End If
        ' The column headings follow C.H/No. File mode spaces each heading by its own offset;
        ' printer mode uses fixed x positions from 34 to 172.
        If cintPos < 54 Then
            strPrint = "Frequency"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                ' In file mode the heading offsets are 3, 5, 2, 2, 2, 2, 2 and 2, counted from the
                ' end of the previous heading text.
                Call PrintString(strPrint, 3, intSelectText, e)
            Else
                Call PrintString(strPrint, 34, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 53
                Exit Function
            End If
        End If
        If cintPos < 55 Then
            strPrint = "W/N"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 5, intSelectText, e)
            Else
                ' The printer x positions of the headings match the x positions used for each
                ' column's data in the table rows below.
                Call PrintString(strPrint, 62, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 54
                Exit Function
            End If
        End If
        If cintPos < 56 Then
            strPrint = "Scan"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 2, intSelectText, e)
            Else
                ' Scan is at x 77, which is also where each row's Scan cell is printed.
                Call PrintString(strPrint, 77, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 55
                Exit Function
            End If
        End If
        If cintPos < 57 Then
            strPrint = "TX/P"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 2, intSelectText, e)
            Else
                ' The TX/P heading is at x 92. The TX/P data cells are printed at x 94, two units
                ' further right.
                Call PrintString(strPrint, 92, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 56
                Exit Function
            End If
        End If
        If cintPos < 58 Then
            strPrint = "CTC/Hz"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 2, intSelectText, e)
            Else
                ' The CTC/Hz heading is at x 107. The CTC data cells are printed at x 109.
                Call PrintString(strPrint, 107, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 57
                Exit Function
            End If
        End If
        If cintPos < 59 Then
            strPrint = "DCS"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 2, intSelectText, e)
            Else
                ' The DCS heading is at x 127, and its data cells are at x 128.
                Call PrintString(strPrint, 127, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 58
                Exit Function
            End If
        End If
        If cintPos < 60 Then
            strPrint = "INV"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 2, intSelectText, e)
            Else
                ' The INV heading is at x 143, and its data cells are at x 145.
                Call PrintString(strPrint, 143, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 59
                Exit Function
            End If
        End If
        If cintPos < 61 Then
            strPrint = "SH"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 2, intSelectText, e)
            Else
                ' The SH heading is at x 159, and its data cells are at x 161.
                Call PrintString(strPrint, 159, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 60
                Exit Function
            End If
        End If
        If cintPos < 62 Then
            strPrint = "SCR"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 2, intSelectText, e)
            Else
                ' SCR is the last heading. Its data cells are at x 175.
                Call PrintString(strPrint, 172, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 61
                Exit Function
            End If
            ' The table counters are reset only after the last heading has printed. A resume
            ' inside the table therefore keeps the saved pair, cell and carried width.
            cintCnt = 0
            cintPosSub = 0
            cintSpace = 0
        End If
        If cintPos < 63 Then
            ' Channels come as pairs of rows: intCnt1 is the first row and intCnt1 + 1 the second.
            ' The loop starts at 0 and steps by 2, so gstrChanPara needs an even number of rows
            ' for intCnt1 + 1 to stay in range. cintCnt records the pair being printed, so a page
            ' break resumes at that same pair.
            For intCnt1 = cintCnt To UBound(gstrChanPara) Step 2
                ' cintCnt is set before anything in the pair is printed. A break anywhere in the
                ' pair therefore saves this pair's index.
                cintCnt = intCnt1
                ' A pair is skipped when column 0 of both rows is empty. For example, with rows 4
                ' and 5 both empty, nothing is printed and the loop moves on to row 6 without
                ' touching cintPosSub or cintSpace.
                If gstrChanPara(intCnt1, 0) <> "" Or gstrChanPara(intCnt1 + 1, 0) <> "" Then  ' ""以外の行の時

                    ' intBlankCnt is restored from cintSpace so a resumed pair keeps the width
                    ' still owed by empty cells before the interrupted one.
                    intBlankCnt = cintSpace
                    ' cintPosSub numbers the cells of one pair from 1 to 23, the way cintPos
                    ' numbers the steps. It returns to 0 only after a whole pair has printed.
                    If cintPosSub < 2 Then
                        ' The printed channel number comes from gstrChanParaNo, not from the loop
                        ' index.
                        strPrint = VB6.Format(gstrChanParaNo(intCnt1), "##0")
                        strPrint = Right("  " & strPrint, 3) & " "
                        ' cblnLineBackFlg is False for the first cell of each row and True for
                        ' every cell after it on that row.
                        cblnLineBackFlg = False
                        Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()

                        ' A break at this cell stores its number in cintPosSub; the check after
                        ' the loop stores cintPos.
                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 1
                            Exit For
                        End If
                    End If
                    If cintPosSub < 3 Then
                        ' The first row's gstrChanParaTxRx text follows the channel number. It is
                        ' at file offset 0 and printer x 16, the same x used by the second row's
                        ' text.
                        strPrint = gstrChanParaTxRx(intCnt1)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strPrint, 0, intSelectText, e)
                        Else
                            Call PrintString(strPrint, 16, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 2
                            Exit For
                        End If
                    End If

                    If cintPosSub < 4 Then
                        ' The frequency is formatted to five decimals, so 146.52 becomes
                        ' 146.52000.
                        strPrint = VB6.Format(gstrChanPara(intCnt1, 2), "####0.00000")
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' In file mode the frequency is right-aligned to nine characters:
                            ' "146.52000" gets offset 2 and "46.52000" gets offset 3.
                            intBlankCnt = 9 - Len(strPrint)
                            Call PrintString(strPrint, intBlankCnt + 2, intSelectText, e)
                        Else
                            Call PrintString(strPrint, 30, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 3
                            Exit For
                        End If

                        ' This saves the frequency padding. The W/N step then sets intBlankCnt
                        ' back to 0, so this value matters only for a resume that restarts at the
                        ' MHz cell.
                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 5 Then
                        ' MHz is printed only when the row has a frequency, but the page check
                        ' below runs either way.
                        If gstrChanPara(intCnt1, 2) <> "" Then
                            strPrint = "MHz"
                            cblnLineBackFlg = True
                            If intSelectText > 0 Then
                                Call PrintString(strPrint, 0, intSelectText, e)
                            Else
                                Call PrintString(strPrint, 47, intSelectText, e)
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End If
                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 4
                            Exit For
                        End If
                    End If

                    If cintPosSub < 6 Then
                        ' The frequency padding is not carried on, so carried widths start from 0
                        ' at the W/N cell.
                        intBlankCnt = 0
                        strPrint = gstrChanPara(intCnt1, 3)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            ' In file mode an empty cell prints nothing and adds its width to
                            ' intBlankCnt, and the next non-empty cell is moved right by that
                            ' amount so later columns stay in line. The widths are W/N 6, Scan 5,
                            ' TX/P 6, CTC 8, DCS 6, INV 4, SH 4 and SCR 5. For example, with Scan
                            ' and TX/P both empty, 11 is carried and a CTC value starts at offset
                            ' 14.
                            If Len(strPrint) = 0 Then
                                ' An empty W/N cell adds its width of 6. Printing a non-empty cell
                                ' uses the carried width and then clears it.
                                intBlankCnt = intBlankCnt + 6
                            Else
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 62, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 5
                            Exit For
                        End If

                        ' cintSpace is saved only after the cell printed without a page break. A
                        ' repeat of this cell on the next page therefore starts from the width
                        ' that stood before it.
                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 7 Then
                        strPrint = gstrChanPara(intCnt1, 5)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 5
                            ElseIf Len(strPrint) = 2 Then
                                strPrint = strPrint & " "
                                Call PrintString(strPrint, intBlankCnt + 2, intSelectText, e)
                                intBlankCnt = 0
                            Else
                                Call PrintString(strPrint, intBlankCnt + 2, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 77, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 6
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 8 Then
                        strPrint = gstrChanPara(intCnt1, 6)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                ' An empty TX/P cell adds 6. A non-empty one is printed at the
                                ' carried width plus 4.
                                intBlankCnt = intBlankCnt + 6
                            Else
                                Call PrintString(strPrint, intBlankCnt + 4, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 94, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 7
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 9 Then
                        strPrint = gstrChanPara(intCnt1, 7)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 8
                            Else
                                ' A CTC value is printed at the carried width plus 3. It then
                                ' starts a new carry of its own instead of clearing the carry to
                                ' 0.
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                ' CTC fills a five-character field by carrying 5 - Len to the next
                                ' cell; "88.5" carries 1. A value over five characters gives a
                                ' negative carry and moves the next cell left.
                                intBlankCnt = 5 - Len(strPrint)
                            End If
                        Else
                            Call PrintString(strPrint, 109, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 8
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 10 Then
                        strPrint = gstrChanPara(intCnt1, 10)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                ' An empty DCS cell adds 6 to the carry.
                                intBlankCnt = intBlankCnt + 6
                            Else
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 128, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 9
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 11 Then
                        strPrint = gstrChanPara(intCnt1, 11)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                ' An empty INV cell adds 4.
                                intBlankCnt = intBlankCnt + 4
                            Else
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 145, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 10
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 12 Then

                        strPrint = gstrChanPara(intCnt1, 12)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                ' An empty SH cell adds 4, the same width as INV.
                                intBlankCnt = intBlankCnt + 4
                            Else
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 161, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 11
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 13 Then
                        strPrint = gstrChanPara(intCnt1, 13)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                ' An empty SCR cell adds 5. A non-empty one is printed at the
                                ' carried width plus 4.
                                intBlankCnt = intBlankCnt + 5
                            Else
                                Call PrintString(strPrint, intBlankCnt + 4, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 175, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 12
                            Exit For
                        End If

                        ' Saving here lets a resume that stops at the second row's first cell
                        ' restore this row's final carry. The second row then sets it back to 0.
                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 14 Then
                        ' The carried width restarts at 0 for the second row.
                        intBlankCnt = 0
                        ' The second row has no channel number; it opens with its own
                        ' gstrChanParaTxRx entry.
                        strPrint = gstrChanParaTxRx(intCnt1 + 1)
                        cblnLineBackFlg = False
                        If intSelectText > 0 Then
                            ' The second row's text is at file offset 7 and at the same printer x,
                            ' 16, as the first row's text. This lines it up under the first row's
                            ' text rather than under the channel number.
                            Call PrintString(strPrint, 7, intSelectText, e)
                        Else
                            Call PrintString(strPrint, 16, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 13
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If

                    If cintPosSub < 15 Then
                        ' The second row's frequency is formatted and right-aligned exactly like
                        ' the first row's. For example, 46.52 becomes 46.52000 at file offset 3.
                        strPrint = VB6.Format(gstrChanPara(intCnt1 + 1, 2), "####0.00000")
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            intBlankCnt = 9 - Len(strPrint)
                            Call PrintString(strPrint, intBlankCnt + 2, intSelectText, e)
                        Else
                            Call PrintString(strPrint, 30, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 14
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 16 Then
                        ' The second row's unit also depends on that row's raw frequency string,
                        ' not on the first row's.
                        If gstrChanPara(intCnt1 + 1, 2) <> "" Then
                            strPrint = "MHz"
                            cblnLineBackFlg = True
                            If intSelectText > 0 Then
                                Call PrintString(strPrint, 0, intSelectText, e)
                            Else
                                Call PrintString(strPrint, 47, intSelectText, e)
                            End If
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 15
                            Exit For
                        End If
                    End If

                    If cintPosSub < 17 Then
                        ' The frequency padding is cleared before the second row's W/N cell, as it
                        ' is in the first row.
                        intBlankCnt = 0
                        strPrint = gstrChanPara(intCnt1 + 1, 3)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 6
                            Else
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 62, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 16
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 18 Then
                        strPrint = gstrChanPara(intCnt1 + 1, 5)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 5
                            Else
                                ' The single-line If gives the same result as the first row's
                                ' ElseIf: a two-character Scan value gets one trailing space
                                ' before it is printed.
                                If Len(strPrint) = 2 Then strPrint = strPrint & " "
                                Call PrintString(strPrint, intBlankCnt + 2, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 77, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 17
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 19 Then
                        strPrint = gstrChanPara(intCnt1 + 1, 6)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 6
                            Else
                                ' The second row uses the same widths and base offsets as the
                                ' first row in every column.
                                Call PrintString(strPrint, intBlankCnt + 4, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 94, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 18
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 20 Then
                        strPrint = gstrChanPara(intCnt1 + 1, 7)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 8
                            Else
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                ' As in the first row, a CTC value carries 5 minus its length, so
                                ' "88.5" carries 1 to the DCS cell.
                                intBlankCnt = 5 - Len(strPrint)
                            End If
                        Else
                            Call PrintString(strPrint, 109, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 19
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 21 Then
                        strPrint = gstrChanPara(intCnt1 + 1, 10)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 6
                            Else
                                ' The DCS cell is printed at the carried width plus 3, and
                                ' printing it clears the carry.
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 128, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 20
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 22 Then
                        strPrint = gstrChanPara(intCnt1 + 1, 11)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 4
                            Else
                                ' The INV cell is printed at the carried width plus 3.
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 145, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 21
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 23 Then
                        strPrint = gstrChanPara(intCnt1 + 1, 12)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 4
                            Else
                                ' The SH cell is printed at the carried width plus 3.
                                Call PrintString(strPrint, intBlankCnt + 3, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 161, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 22
                            Exit For
                        End If

                        cintSpace = intBlankCnt
                    End If
                    If cintPosSub < 24 Then
                        strPrint = gstrChanPara(intCnt1 + 1, 13)
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            If Len(strPrint) = 0 Then
                                intBlankCnt = intBlankCnt + 5
                            Else
                                ' SCR is the last cell of the pair. Once it prints without a
                                ' break, both sub-counters are cleared.
                                Call PrintString(strPrint, intBlankCnt + 4, intSelectText, e)
                                intBlankCnt = 0
                            End If
                        Else
                            Call PrintString(strPrint, 175, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 23
                            Exit For
                        End If
                        ' Both counters return to 0 only after the whole pair printed, so the next
                        ' pair starts at its first cell with nothing carried.
                        cintPosSub = 0
                        cintSpace = 0
                    End If
                End If
            Next intCnt1
            ' A break inside the table leaves the loop by Exit For and stops here. cintCnt and
            ' cintPosSub then hold the exact cell to resume at.
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                ' Storing 62 brings the next call back into the table step. The loop then restarts
                ' at the saved cintCnt, and the cell guards skip everything before the saved
                ' cintPosSub.
                cintPos = 62
                Exit Function
            End If
        End If

        If cintPos < 64 Then
            strPrint = " "
            ' This spacer follows the last channel pair, or comes straight after the headings when
            ' every pair was empty.
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 63
                Exit Function
            End If
        End If

        If cintPos < 65 Then
            If intSelectText > 0 Then
                strPrint = New String(CStr("-"c), 76)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            Else
                Using penRule As New Pen(Color.Black, 0.2!)
                    ' This rule divides the channel table from the encode and decode section.
                    e.Graphics.DrawLine(penRule, 10, cintCurrentY, clngPrnW, cintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    cintPos = 64
                    Exit Function
                End If
            End If
        End If

        If cintPos < 66 Then
            strPrint = " "
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 65
                Exit Function
            End If
        End If

        If cintPos < 67 Then
            ' The low three bits of byte 810 pick the encode text for 0, 2, 4, 6 and 7. For 1, 3
            ' or 5 only "Encode=" is printed.
            Select Case (gbytMemoryMap(810) And &H7)
                Case 0
                    strPrint = "Encode=" & VB6.LoadResString(500)
                Case 2
                    strPrint = "Encode=" & VB6.LoadResString(502)
                Case 4
                    strPrint = "Encode=" & VB6.LoadResString(501)
                Case 6
                    strPrint = "Encode=" & VB6.LoadResString(503)
                Case 7
                    strPrint = "Encode=" & VB6.LoadResString(504)
                Case Else
                    strPrint = "Encode="
            End Select
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 66
                Exit Function
            End If
        End If

        If cintPos < 68 Then
            ' The low three bits of byte 834 pick the decode text; 1, 2, 5, 6 and 7 all share
            ' resource 903.
            Select Case (gbytMemoryMap(834) And &H7)
                Case 0
                    strPrint = "Decode=" & VB6.LoadResString(900)
                Case 3
                    strPrint = "Decode=" & VB6.LoadResString(901)
                Case 4
                    strPrint = "Decode=" & VB6.LoadResString(902)
                Case 1, 2, 5, 6, 7
                    strPrint = "Decode=" & VB6.LoadResString(903)
            End Select
            ' The decode text shares the encode line. It is at file offset 24, or x 95 in printer
            ' mode.
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 24, intSelectText, e)
            Else
                Call PrintString(strPrint, 95, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 67
                Exit Function
            End If
            ' The encode and decode list state is set up only after the decode heading printed:
            ' index 0, both lists active and both inner positions at 0.
            cintCnt = 0
            cblnEncodeFlg = True
            cblnDecodeFlg = True
            cbytEncodePos = 0
            cbytDecodePos = 0
        End If

        If cintPos < 69 Then
            ' Each pass prints encode entry intCnt and decode entry intCnt, counting from 1.
            ' cintCnt is set to the index before the one in progress, so a resumed page prints
            ' that entry again.
            intCnt = cintCnt
            blnEncodeResult = cblnEncodeFlg
            blnDecodeResult = cblnDecodeFlg
            Do 
                ' On the first pass cintCnt 0 gives intCnt 1. If a break happens while index 3 is
                ' printing, cintCnt is left at 2, so the next page starts from 2 and increments to
                ' 3 again.
                cintCnt = intCnt
                intCnt = intCnt + 1
                ' intCntWork starts at 0 for each index and is passed to both calls.
                intCntWork = 0
                ' Once a list's function has returned False it is not called again. The loop ends
                ' only when both functions have returned False.
                If blnEncodeResult Then
                    ' Each call gets the 1-based index, the mode, the shared intCntWork and the
                    ' page arguments. Its return decides whether this list is called again on
                    ' later passes.
                    blnEncodeResult = blnPrintEncode(intCnt, intSelectText, intCntWork, e)
                    If intSelectText = 0 AndAlso e.HasMorePages = True Then
                        Exit Do
                    End If
                    ' The inner position is cleared only when the call returned without a page
                    ' break. After a break it is left as it was for the next page.
                    cbytEncodePos = 0
                End If

                If blnDecodeResult Then
                    ' blnPrintDecode gets the encode result of this same pass, which is False once
                    ' the encode list has finished.
                    blnDecodeResult = blnPrintDecode(intCnt, blnEncodeResult, intSelectText, intCntWork, e)
                    If intSelectText = 0 AndAlso e.HasMorePages = True Then
                        Exit Do
                    End If
                    cbytDecodePos = 0
                End If
                ' The flags are saved only after both calls of a pass. A break in the middle of a
                ' pass resumes with the flags from the last finished pass.
                cblnEncodeFlg = blnEncodeResult
                cblnDecodeFlg = blnDecodeResult
                ' The loop also ends on a page break, through the two Exit Do statements above.
                ' The test after the loop tells the two endings apart.
                If blnEncodeResult = False And blnDecodeResult = False Then
                    Exit Do
                End If
            Loop
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 68
                Exit Function
            End If
            ' cintPosSub is cleared before the single-tone block, which reuses it.
            cintPosSub = 0
        End If


        If cintPos < 70 Then
            ' The single-tone line is left out for encode type 7.
            If (gbytMemoryMap(810) And &H7) <> &H7 Then
                If cintPosSub < 2 Then ' Encode表示
                    strPrint = " "
                    Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                    System.Windows.Forms.Application.DoEvents()

                    If intSelectText = 0 AndAlso e.HasMorePages = True Then
                        cintPosSub = 1
                        ' No page check follows this block, so each sub-step stores cintPos 69
                        ' itself along with its own cintPosSub.
                        cintPos = 69
                        Exit Function
                    End If
                End If
                If cintPosSub < 3 Then
                    ' The single-tone label comes from resource 510. It is at file offset 5, or x
                    ' 12 in printer mode.
                    strPrint = VB6.LoadResString(510)
                    If intSelectText > 0 Then
                        Call PrintString(strPrint, 5, intSelectText, e)
                    Else
                        Call PrintString(strPrint, 12, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    If intSelectText = 0 AndAlso e.HasMorePages = True Then
                        cintPosSub = 2
                        cintPos = 69
                        Exit Function
                    End If
                End If
                If cintPosSub < 4 Then
                    ' The value is printed in brackets on the label's line, at x 55 in printer
                    ' mode or straight after the label with offset 2 in a file.
                    strPrint = "[" & gEncode.Enc_SingleTone & "]"
                    cblnLineBackFlg = True

                    If intSelectText > 0 Then
                        Call PrintString(strPrint, 2, intSelectText, e)
                    Else
                        Call PrintString(strPrint, 55, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    If intSelectText = 0 AndAlso e.HasMorePages = True Then
                        cintPosSub = 3
                        cintPos = 69
                        Exit Function
                    End If
                End If
            End If
            ' Cleared whether or not the single-tone block ran, ready for the code-table heading.
            cintPosSub = 0
        End If

        If cintPos < 71 Then
            ' Only types 0 and 2 have a code table, so only they get the rule and the heading.
            ' Other types skip straight past the table step.
            Select Case gbytMemoryMap(810) And &H7
                Case 0, 2
                    If cintPosSub < 2 Then
                        strPrint = " "
                        Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 1
                            ' Exit Select falls through to the shared check below, which stores
                            ' cintPos 70. The later sub-steps store it themselves.
                            Exit Select
                        End If
                    End If
                    If cintPosSub < 3 Then
                        If intSelectText > 0 Then
                            strPrint = New String(CStr("-"c), 76)
                            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                        Else
                            Using penRule As New Pen(Color.Black, 0.2!)
                                e.Graphics.DrawLine(penRule, 10, cintCurrentY, clngPrnW, cintCurrentY)
                            End Using

                            ' A break at the rule stores both counters here because Exit Function
                            ' skips the shared check after the Select.
                            If e.HasMorePages = True Then
                                cintPosSub = 2
                                cintPos = 70
                                Exit Function
                            End If
                        End If
                    End If
                    If cintPosSub < 4 Then
                        strPrint = " "
                        Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 3
                            cintPos = 70
                            Exit Function
                        End If
                    End If
                    If cintPosSub < 5 Then
                        ' The code-table heading reads "< ", then resource 324's text, then " No
                        ' >".
                        strPrint = "< " & VB6.LoadResString(324) & " No >"
                        Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 4
                            cintPos = 70
                            Exit Function
                        End If
                    End If
            End Select
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 70
                Exit Function
            End If

            ' These resets are reached only after the heading has printed or has been skipped. A
            ' resume within the heading therefore keeps its saved sub-step.
            cintCnt = 0
            cintPosSub = 0
            ' The code table starts at byte 854.
            cintMAddress = 854
        End If

        If cintPos < 72 Then
            ' uAddress restarts from the saved cintMAddress on every call.
            uAddress = cintMAddress
            Select Case (gbytMemoryMap(810) And &H7)
                Case 0
                    ' Ten codes, 0 to 9, take eight bytes each: code 0 uses 854 to 861 and code 9
                    ' uses 926 to 933. Each byte gives two characters, low nibble first, so &H21
                    ' prints "12".
                    For intCnt1 = cintCnt To 9
                        cintCnt = intCnt1
                        strPrint = VB6.Format(intCnt1, "##0")
                        strPrint = Right("  " & strPrint, 3) & " ["
                        ' Eight passes with intCnt2 at 0, 2, 4 and so on up to 14 read eight bytes
                        ' and build sixteen characters between the brackets.
                        For intCnt2 = 0 To (16 - 1) Step 2
                            strPrint = strPrint & Hex(gbytMemoryMap(uAddress) And &HF)
                            ' The masked high nibble divided by 16 is a whole number, which Hex
                            ' turns into one digit from 0 to F.
                            strPrint = strPrint & Hex((gbytMemoryMap(uAddress) And &HF0) / 16)
                            uAddress = uAddress + 1
                        Next
                        strPrint = strPrint & "]"
                        If intSelectText > 0 Then
                            Call PrintString(strPrint, 2, intSelectText, e)
                        Else
                            Call PrintString(strPrint, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            Exit For
                        End If
                        ' The address is saved only after a code row printed without a page break,
                        ' so a break prints that row again from its first byte.
                        cintMAddress = uAddress
                    Next intCnt1
                Case 2
                    ' Type 2 walks the same ten rows of eight bytes, from 854 to 933. Only the
                    ' character mapping differs from type 0.
                    For intCnt1 = cintCnt To 9
                        cintCnt = intCnt1
                        strPrint = VB6.Format(intCnt1, "##0")
                        strPrint = Right("  " & strPrint, 3) & " ["
                        For intCnt2 = 0 To (16 - 1) Step 2
                            ' Type 2 looks each nibble's hex digit up in strHex and prints the
                            ' character at the same position in strAscii. Nibbles 1 to 9 print as
                            ' themselves; 0 prints D, A prints 0, B prints * and C prints #.
                            strPrint = strPrint & Mid(strAscii, InStr(strHex, Hex(gbytMemoryMap(uAddress) And &HF)), 1)
                            strPrint = strPrint & Mid(strAscii, InStr(strHex, Hex((gbytMemoryMap(uAddress) And &HF0) / 16)), 1)
                            uAddress = uAddress + 1
                        Next
                        strPrint = strPrint & "]"
                        If intSelectText > 0 Then
                            Call PrintString(strPrint, 2, intSelectText, e)
                        Else
                            Call PrintString(strPrint, 12, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            Exit For
                        End If
                        cintMAddress = uAddress
                    Next intCnt1
            End Select
            ' For types other than 0 and 2, neither loop runs. This check is then false, and the
            ' step finishes without printing anything.
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 71
                Exit Function
            End If
        End If

        If cintPos < 73 Then
            strPrint = " "
            ' This spacer follows the code table, or follows the encode and decode lines directly
            ' when there was no table.
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 72
                Exit Function
            End If
        End If

        If cintPos < 74 Then
            If intSelectText > 0 Then
                strPrint = New String(CStr("-"c), 76)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            Else
                Using penRule As New Pen(Color.Black, 0.2!)
                    ' This rule opens the scan-set section.
                    e.Graphics.DrawLine(penRule, 10, cintCurrentY, clngPrnW, cintCurrentY)
                End Using
                If e.HasMorePages = True Then
                    cintPos = 73
                    Exit Function
                End If
            End If
        End If

        If cintPos < 75 Then
            strPrint = " "
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 74
                Exit Function
            End If
        End If

        If cintPos < 76 Then
            ' The scan heading is a literal string, unlike the menu and code-table headings, which
            ' take their text from resources.
            strPrint = "< Scan Set Menu >"
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 75
                Exit Function
            End If
        End If

        If cintPos < 77 Then
            ' Scan item numbers are fixed in the text, not taken from a counter.
            strPrint = " 1 " & VB6.LoadResString(700)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 76
                Exit Function
            End If
        End If

        If cintPos < 78 Then
            ' An empty value prints as "[]".
            If gScan.SCAN_AllScanPchLOW = "" Then
                strPrint = "[]"
            Else
                strPrint = "[" & gScan.SCAN_AllScanPchLOW & "]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                ' In file mode the value is printed at offset 9 after the label. In printer mode
                ' every scan value is at x 60, as in the menu.
                Call PrintString(strPrint, 9, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 77
                Exit Function
            End If
        End If

        If cintPos < 79 Then
            ' Items 1 to 8 take their labels from resources 700 to 707, in order.
            strPrint = " 2 " & VB6.LoadResString(701)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 78
                Exit Function
            End If
        End If

        If cintPos < 80 Then
            If gScan.SCAN_AllScanPchHIGH = "" Then
                strPrint = "[]"
            Else
                strPrint = "[" & gScan.SCAN_AllScanPchHIGH & "]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                ' The high value of the all-scan range is printed at file offset 8, one less than
                ' the low value.
                Call PrintString(strPrint, 8, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 79
                Exit Function
            End If
        End If

        If cintPos < 81 Then
            strPrint = " 3 " & VB6.LoadResString(702)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 80
                Exit Function
            End If
        End If

        If cintPos < 82 Then
            If gScan.SCAN_PrgScanPchLOW = "" Then
                strPrint = "[]"
            Else
                strPrint = "[" & gScan.SCAN_PrgScanPchLOW & "]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                ' The program-scan range uses the same file offsets as the all-scan range: 9 for
                ' the low value and 8 for the high value.
                Call PrintString(strPrint, 9, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 81
                Exit Function
            End If
        End If

        If cintPos < 83 Then
            strPrint = " 4 " & VB6.LoadResString(703)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 82
                Exit Function
            End If
        End If

        If cintPos < 84 Then
            If gScan.SCAN_PrgScanPchHIGH = "" Then
                strPrint = "[]"
            Else
                strPrint = "[" & gScan.SCAN_PrgScanPchHIGH & "]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 8, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 83
                Exit Function
            End If
        End If

        If cintPos < 85 Then
            strPrint = " 5 " & VB6.LoadResString(704)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 84
                Exit Function
            End If
        End If

        If cintPos < 86 Then
            ' The scan time is placed in brackets with no unit, at file offset 17.
            strPrint = "[" & gScan.SCAN_ScanTime & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 17, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 85
                Exit Function
            End If
        End If

        If cintPos < 87 Then
            strPrint = " 6 " & VB6.LoadResString(705)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 86
                Exit Function
            End If
        End If

        If cintPos < 88 Then
            ' The decode-quit value is printed at file offset 10.
            strPrint = "[" & gScan.SCAN_ScanDecodeQuit & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 10, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 87
                Exit Function
            End If
        End If

        If cintPos < 89 Then
            strPrint = " 7 " & VB6.LoadResString(706)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 88
                Exit Function
            End If
        End If

        If cintPos < 90 Then
            ' An empty value prints "[]"; "sec" is added only when a value is present.
            If gScan.SCAN_ScanStartDelayTime = "" Then
                strPrint = "[]"
            Else
                ' With a delay of 3, the cell reads "[3sec]", with no space before the unit.
                strPrint = "[" & gScan.SCAN_ScanStartDelayTime & "sec]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 5, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 89
                Exit Function
            End If
        End If

        If cintPos < 91 Then
            strPrint = " 8 " & VB6.LoadResString(707)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 90
                Exit Function
            End If
        End If

        If cintPos < 92 Then
            If gScan.SCAN_PchWatchIntTime = "" Then
                strPrint = "[]"
            Else
                ' The watch interval uses the same empty and "sec" rule as the start delay. It is
                ' at file offset 2.
                strPrint = "[" & gScan.SCAN_PchWatchIntTime & "sec]"
            End If
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 2, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 91
                Exit Function
            End If
        End If

        If cintPos < 93 Then
            ' Item 9 takes its label from resource 804 and item 10 from resource 805, not from the
            ' 700 range used for items 1 to 8.
            strPrint = " 9 " & VB6.LoadResString(804)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 92
                Exit Function
            End If
        End If

        If cintPos < 94 Then
            strPrint = "[" & gScan.SCAN_PriorityChannelChange & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 3, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 93
                Exit Function
            End If
        End If

        If cintPos < 95 Then
            ' "10 " has no leading space, so its three-character prefix lines up with " 1 " to " 9
            ' " above it.
            strPrint = "10 " & VB6.LoadResString(805)
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 94
                Exit Function
            End If
        End If

        If cintPos < 96 Then
            strPrint = "[" & gScan.SCAN_AutoAllChannelScan & "]"
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrint, 10, intSelectText, e)
            Else
                Call PrintString(strPrint, 60, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 95
                Exit Function
            End If
        End If

        '==============================================================================================
        ' CH Name

        If (gbytMemoryMap(801) And &H2) = &H2 Then
            ' This section prints only when bit &H2 of byte 801 is set, the same test that loaded
            ' the channel-name form.
            If cintPos < 97 Then
                strPrint = " "
                ' This spacer and the rule after it are printed only when the channel-name section
                ' is enabled.
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 96
                    Exit Function
                End If
            End If
            If cintPos < 98 Then
                If intSelectText > 0 Then
                    strPrint = New String(CStr("-"c), 76)
                    Call PrintString(strPrint, cintLeftMargin, intSelectText, e)

                Else
                    Using penRule As New Pen(Color.Black, 0.2!)
                        e.Graphics.DrawLine(penRule, 10, cintCurrentY, clngPrnW, cintCurrentY)
                    End Using
                    If e.HasMorePages = True Then
                        cintPos = 97
                        Exit Function
                    End If
                End If
            End If
            If cintPos < 99 Then
                strPrint = " "
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 98
                    Exit Function
                End If
            End If
            If cintPos < 100 Then
                ' The section heading is a literal string, printed at the left margin.
                strPrint = "< Channel Name >"
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 99
                    Exit Function
                End If
            End If
            If cintPos < 101 Then
                ' The heading row repeats Chan and Name four times. In printer mode the pairs are
                ' at x 25, 50, 65, 90, 105, 130 and 145 after the first "Chan".
                strPrint = "Chan"
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 100
                    Exit Function
                End If
            End If
            If cintPos < 102 Then
                strPrint = "Name"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    Call PrintString(strPrint, 3, intSelectText, e)
                Else
                    Call PrintString(strPrint, 25, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 101
                    Exit Function
                End If
            End If
            If cintPos < 103 Then
                strPrint = "Chan"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    ' In file mode each later "Chan" heading is at offset 9, and each "Name"
                    ' heading at offset 3.
                    Call PrintString(strPrint, 9, intSelectText, e)
                Else
                    Call PrintString(strPrint, 50, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 102
                    Exit Function
                End If
            End If
            If cintPos < 104 Then
                strPrint = "Name"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    Call PrintString(strPrint, 3, intSelectText, e)
                Else
                    Call PrintString(strPrint, 65, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 103
                    Exit Function
                End If
            End If
            If cintPos < 105 Then
                strPrint = "Chan"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    Call PrintString(strPrint, 9, intSelectText, e)
                Else
                    Call PrintString(strPrint, 90, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 104
                    Exit Function
                End If
            End If
            If cintPos < 106 Then
                strPrint = "Name"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    Call PrintString(strPrint, 3, intSelectText, e)
                Else
                    Call PrintString(strPrint, 105, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 105
                    Exit Function
                End If
            End If
            If cintPos < 107 Then
                strPrint = "Chan"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    Call PrintString(strPrint, 9, intSelectText, e)
                Else
                    Call PrintString(strPrint, 130, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 106
                    Exit Function
                End If
            End If
            If cintPos < 108 Then
                strPrint = "Name"
                cblnLineBackFlg = True
                If intSelectText > 0 Then
                    Call PrintString(strPrint, 3, intSelectText, e)
                Else
                    Call PrintString(strPrint, 145, intSelectText, e)
                End If
                System.Windows.Forms.Application.DoEvents()

                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    cintPos = 107
                    Exit Function
                End If

                ' The name counters reset only once the heading row has printed.
                cintChanNameCnt = 0
                cintPosSub = 0
            End If

            If cintPos < 109 Then
                ' Channel names print as 25 rows of four columns, filled down each column: entry i
                ' = row + 25 × column, shown as i + 1. Row 2 shows channels 3, 28, 53 and 78.
                For intCnt1 = cintChanNameCnt To 24
                    ' The row index is saved before the row prints, so a break anywhere in the row
                    ' resumes at the same row.
                    cintChanNameCnt = intCnt1
                    If cintPosSub < 2 Then
                        strPrint = VB6.Format(intCnt1 + 1, "##0")
                        strPrint = Right("  " & strPrint, 3)
                        ' The row number for column 0 is printed one place right of the left
                        ' margin, without the trailing space used in the channel table.
                        Call PrintString(strPrint, cintLeftMargin + 1, intSelectText, e)

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 1
                            Exit For
                        End If
                    End If

                    If cintPosSub < 3 Then
                        ' The name fills eight character places, left to right.
                        strPrint = VB6.Format(gstrChannelName(intCnt1), "!@@@@@@@@")
                        cblnLineBackFlg = True

                        If intSelectText > 0 Then
                            ' For an eight-character result, the file offset is 8 - 8 + 3 = 3.
                            ' Each character fewer adds one to the offset.
                            Call PrintString(strPrint, 8 - Len(strPrint) + 3, intSelectText, e)
                        Else
                            ' In printer mode the column-0 name is at cintLeftMargin + 15. The
                            ' later columns use fixed x values instead.
                            Call PrintString(strPrint, cintLeftMargin + 15, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()

                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 2
                            Exit For
                        End If
                        ' cintCnt is reused here as the next column of the row. It starts at 1
                        ' because column 0 printed above, and it is set only once column 0 has
                        ' printed.
                        cintCnt = 1
                        cintPosSub_2 = 0
                    End If

                    If cintPosSub < 4 Then
                        For intCnt2 = cintCnt To 3
                            cintCnt = intCnt2
                            ' Row 24 in column 3 gives i = 24 + 75 = 99, which prints as channel
                            ' 100.
                            i = intCnt1 + (intCnt2 * 25)
                            ' With fewer than 100 names, the later columns of a row are left off.
                            If i > UBound(gstrChannelName) Then
                                Exit For
                            End If

                            ' cintPosSub_2 numbers the two cells of one extra column. It returns
                            ' to 0 only after the name printed.
                            If cintPosSub_2 < 2 Then
                                strPrint = VB6.Format(i + 1, "##0")
                                strPrint = Right("  " & strPrint, 3)
                                cblnLineBackFlg = True
                                If intSelectText > 0 Then
                                    ' In file mode each extra column's number is at offset 6 from
                                    ' the previous name.
                                    Call PrintString(strPrint, 6, intSelectText, e)
                                Else
                                    ' Printer columns are 40 apart: numbers at 11, 51, 91 and 131
                                    ' beside the headings at 50, 90 and 130.
                                    Call PrintString(strPrint, 11 + (40 * intCnt2), intSelectText, e)
                                End If

                                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                                    cintPosSub_2 = 1
                                    Exit For
                                End If
                            End If
                            If cintPosSub_2 < 3 Then
                                strPrint = VB6.Format(gstrChannelName(i), "!@@@@@@@@")
                                cblnLineBackFlg = True
                                If intSelectText > 0 Then
                                    Call PrintString(strPrint, 8 - Len(strPrint) + 3, intSelectText, e)
                                Else
                                    ' Names in columns 1 to 3 are at x 65, 105 and 145 in printer
                                    ' mode, which match the Name headings.
                                    Call PrintString(strPrint, 25 + (40 * intCnt2), intSelectText, e)
                                End If
                                System.Windows.Forms.Application.DoEvents()

                                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                                    cintPosSub_2 = 2
                                    Exit For
                                End If
                                cintPosSub_2 = 0
                            End If
                        Next intCnt2
                        ' A break inside the column loop also leaves the row loop, with cintPosSub
                        ' 3 marking that the row stopped among its extra columns.
                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            cintPosSub = 3
                            Exit For
                        End If
                    End If

                    ' Row finished; the next row starts again at its number.
                    cintPosSub = 0
                Next intCnt1
                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    ' Storing 108 returns the next page to the grid. The row and column loops then
                    ' resume from cintChanNameCnt, cintCnt and the two sub-step counters.
                    cintPos = 108
                    Exit Function
                End If
            End If
        End If

        If cintPos < 110 Then
            strPrint = " "
            ' This spacer runs whether or not the channel-name section printed. It follows either
            ' the scan section or the name grid.
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 109
                Exit Function
            End If
        End If

        If cintPos < 111 Then
            If intSelectText > 0 Then
                strPrint = New String(CStr("-"c), 76)
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
                ' In file mode the closing rule is two identical dashed lines.
                Call PrintString(strPrint, cintLeftMargin, intSelectText, e)

            Else
                Using penRule As New Pen(Color.Black, 0.2!)
                    e.Graphics.DrawLine(penRule, 10, cintCurrentY, clngPrnW, cintCurrentY)
                    ' The closing double rule is two lines one unit apart in printer mode, or two
                    ' dashed lines in a file.
                    e.Graphics.DrawLine(penRule, 10, cintCurrentY + 1, clngPrnW, cintCurrentY + 1)
                End Using
                If e.HasMorePages = True Then
                    cintPos = 110
                    Exit Function
                End If
            End If
        End If

        If cintPos < 112 Then
            strPrint = " "
            ' The last spacer comes after the closing rule. It is the final line sent through
            ' PrintString.
            Call PrintString(strPrint, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                cintPos = 111
                Exit Function
            End If
        End If

        If intSelectText > 0 Then
            ' Text still held in cstrTextOutBuff is written out before the file is closed.
            If cstrTextOutBuff <> "" Then
                ' PrintLine writes the remaining buffered text to the open file number before the
                ' file is closed.
                PrintLine(intSelectText, cstrTextOutBuff)
            End If
        End If

        If intSelectText > 0 Then
            ' The file number passed in as intSelectText is closed here, on the only path that
            ' reaches the end.
            FileClose(intSelectText)
        End If

        ' True is returned only here, after every step has run. In printer mode this is the call
        ' for the last page.
        blnPrintAllData = True
        ' Resetting these makes the next job run PrintInit and start from the first step.
        cblnNoInit = False
        cintPos = 0
	End Function
End Class
