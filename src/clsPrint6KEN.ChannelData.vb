' Prints the channel data (radio settings and the channel list) either to a printer page through
' PrintPageEventArgs or, when intSelectText is 1 to 9, as text that ends up in the file opened
' under that number. The work is split into numbered blocks guarded by "If cintPos < N", and the
' channel loops are further split into steps guarded by cintPosSub. After each step in print mode,
' e.HasMorePages is checked; if it is True the function stores where it stopped in cintPos,
' cintPosSub, cintCnt and cintSpace and returns, so the next PrintPage call resumes there.
' PrintInit, PrintHeader and PrintString do the actual output. The class fields cintCurrentY,
' clngPrnW, cintLeftMargin, cblnLineBackFlg and cstrTextOutBuff are shared with them.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing

Partial Friend Class clsPrint6KEN
    ''===============================================================================
    '''<summary>registered data printing</summary>
    '''<param name="strFileName"> text file name</param>
    '''<param name="intSelectText"> 0=Print Out 1-9=Text Out</param>
    '''<returns>True=OK False=NG</returns>
    ''===============================================================================
    Public Function blnPrintChannelData(ByVal strFileName As String, ByVal intSelectText As Short, ByVal e As PrintPageEventArgs) As Boolean

        Dim strPrintLine As String              ':print buffer
        Dim strWork As String                   ':Work
        Dim intLoop As Short                    ':Loop Counter
        Dim frmChanData As frmChannel           ':Channel Data
        Dim frmDecSet As frmDecodeSet           ':Decode-Setting(frmDecodeSet)
        Dim intCntGrp As Short                  ':Counter
        Dim intCnt As Short                     '
        Dim strHex As String                    ':Hex Data
        Dim strHex10 As String                  ':Hex Data
        ' Only the Major, Minor and Build parts of the executing assembly's version are used, in
        ' the title line.
        Dim v As System.Version = _
                System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
        'Setting Hex Data
        strHex = "1234567890ABCDEF"
        strHex10 = "123456789D0*#ABC"

        ' The form is created and closed straight away, and nothing from it is read later in this
        ' function, so only work done while it is being constructed can matter here.
        frmChanData = New frmChannel            'reading channel data
        frmChanData.Close()

        ' The result of subSetIniData goes into the global gblnResult and is not checked here, so
        ' printing goes on even when it reports failure.
        frmDecSet = New frmDecodeSet            ':Decode-Setting(frmDecodeSet)
        gblnResult = frmDecSet.subSetIniData()
        frmDecSet.Close()

        'Print Initialize
        If cblnNoInit = False Then
            ' Every Exit Function in this method leaves the default result False. That covers an
            ' init failure, a header failure and every page break, so a caller cannot tell these
            ' apart from the return value alone and must also look at e.HasMorePages.
            If PrintInit(strFileName, intSelectText, e) = False Then
                Exit Function
            End If
            ' DoEvents lets the application handle pending window messages between output steps.
            ' It is repeated after nearly every PrintString call below.
            System.Windows.Forms.Application.DoEvents()
        End If

        'Print Header
        If PrintHeader(intSelectText, e) = False Then
            ' PrintHeader is not guarded by cintPos, so it runs on every call, including
            ' continuation calls after a page break, before the resumed block is output.
            Exit Function
        End If
        System.Windows.Forms.Application.DoEvents()

        ' Resume rule: a block guarded by "cintPos < N" that is cut by a page break stores N - 1.
        ' On the next call that block's guard is still true, so the cut block runs again in full,
        ' while every earlier block (smaller N) is skipped. For example, a break after the title
        ' stores 1; the next call skips nothing, and the title is output again.
        If cintPos < 2 Then
            'Title
            strPrintLine = ""
            ' Byte 1017 of the memory map picks the title prefix resource: 1 gives string 251 and
            ' 2 gives string 252. Any other value leaves no prefix, so the line then starts with "
            ' Data printer(".
            Select Case gbytMemoryMap(1017)
                Case 1: strPrintLine = VB6.LoadResString(251) & "   "
                Case 2: strPrintLine = VB6.LoadResString(252) & "   "
            End Select
            strPrintLine = strPrintLine & " Data printer(" & System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & _
                        ")    Version " & CStr(v.Major) & "." & CStr(v.Minor) & "." & CStr(v.Build)
            ' The user title is added in "<< >>" only when gstrPrintTitleName is non-empty.
            If gstrPrintTitleName <> "" Then
                strPrintLine = strPrintLine & "  << " & gstrPrintTitleName & " >>"
            End If
            Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                ' Page breaks are checked only in print mode. In text mode (intSelectText > 0) the
                ' whole report is written in a single call, and cintPos is never set by these
                ' checks.
                If e.HasMorePages = True Then
                    cintPos = 1
                    Exit Function
                End If
            End If
        End If

        If cintPos < 3 Then
            'Print Date/Time
            strPrintLine = "Date/Time" & _
                "    " & VB.Today & _
                "    " & VB.TimeOfDay
            ' VB.Today and VB.TimeOfDay are turned into text by string concatenation, so the date
            ' and time follow the current culture's format.
            Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 2
                    Exit Function
                End If
            End If
        End If

        If cintPos < 4 Then
            'Print Blank Line
            strPrintLine = " "
            Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 3
                    Exit Function
                End If
            End If
        End If

        If cintPos < 5 Then
            'Print Separator
            If intSelectText > 0 Then
                ' In text mode the separator is 76 hyphens written as an ordinary line.
                strPrintLine = New String("-", 76)
                Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            Else
                'Print Line
                Using penLine As New Pen(Color.Black, 0.2)
                    ' In print mode the rule is a 0.2-wide black line at the current Y position,
                    ' drawn from X = 10 to clngPrnW. No text call is made for it here.
                    e.Graphics.DrawLine( _
                        penLine, _
                        10, cintCurrentY, _
                        clngPrnW, cintCurrentY)
                End Using

                'Check Flg
                If e.HasMorePages = True Then
                    ' This page check sits inside the print-mode branch only; the text-mode
                    ' separator above never stops the run.
                    cintPos = 4
                    Exit Function
                End If
            End If
        End If

        'Print Blank Line
        If cintPos < 6 Then
            strPrintLine = " "
            Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 5
                    Exit Function
                End If
            End If
        End If

        ' The identity line joins SEL No, PIN, Kill Password and IF into one string. It is output
        ' by a single PrintString call, so a page break makes the whole line repeat on the next
        ' call. The SEL number is eight characters built with Chr from memory-map bytes 2038
        ' through 2045, one character per byte.
        If cintPos < 7 Then
            'SEL Number
            'Make IDNo
            strPrintLine = "SEL No=" & _
                                Chr(gbytMemoryMap(2038)) & _
                                Chr(gbytMemoryMap(2039)) & _
                                Chr(gbytMemoryMap(2040)) & _
                                Chr(gbytMemoryMap(2041)) & _
                                Chr(gbytMemoryMap(2042)) & _
                                Chr(gbytMemoryMap(2043)) & _
                                Chr(gbytMemoryMap(2044)) & _
                                Chr(gbytMemoryMap(2045))
            'PIN With or Without
            If gbytMemoryMap(806) = &HFF Then
                ' A first PIN byte of &HFF means no PIN: only the label and blank padding are
                ' added. The padding is narrower in text mode (one leading space) than in print
                ' mode (six leading spaces).
                If intSelectText > 0 Then
                    strPrintLine = strPrintLine & " PIN =       "
                Else
                    strPrintLine = strPrintLine & "      PIN =       "
                End If
            Else
                If intSelectText > 0 Then
                    strPrintLine = strPrintLine & " PIN = "
                Else
                    strPrintLine = strPrintLine & "      PIN = "
                End If

                ' PIN digits are stored two per byte across bytes 806 to 808, low nibble first and
                ' then high nibble. Output stops at the first nibble equal to F. Example: bytes
                ' &H21, &HF3 give low 1, high 2, then low 3, then high F stops, so the PIN reads
                ' "123". At most six digits are produced.
                For intLoop = 806 To 808
                    ' If a byte's low nibble is F (for example &H3F in byte 806), the loop ends at
                    ' once, and the label is left with no digits after it.
                    If (gbytMemoryMap(intLoop) And &HF) = &HF Then Exit For
                    strPrintLine = strPrintLine & (gbytMemoryMap(intLoop) And &HF)
                    If (gbytMemoryMap(intLoop) And &HF0) = &HF0 Then Exit For
                    ' The high nibble is divided by &H10 with "/", which gives a Double. Because
                    ' the nibble is masked first, the result is always a whole number 0 to 15; for
                    ' example &H20 gives 2, which concatenates as "2".
                    strPrintLine = strPrintLine & (gbytMemoryMap(intLoop) And &HF0) / &H10
                Next intLoop
            End If
            ' A non-zero byte 937 is added as " / n", where n is the byte as a decimal number.
            ' Zero adds nothing.
            If gbytMemoryMap(937) <> 0 Then
                strPrintLine = strPrintLine & " / "
                strPrintLine = strPrintLine & gbytMemoryMap(937)
            End If
            'Get Seurity Start Attrobute
            intCntGrp = 1012
            ' The kill-password group starts at byte 1012, or at 992 when gstrRadioSelect equals
            ' 2. The same base is used for the two digit bytes and for the suffix byte at base +
            ' 2.
            If gstrRadioSelect = 2 Then intCntGrp = 992
            'Kill Password With or Without
            If gbytMemoryMap(intCntGrp) = &HFF Then
                If intSelectText > 0 Then
                    strPrintLine = strPrintLine & " Kill Password =     "
                Else
                    strPrintLine = strPrintLine & "      Kill Password =     "
                End If
            Else
                If intSelectText > 0 Then
                    strPrintLine = strPrintLine & " Kill Password = "
                Else
                    strPrintLine = strPrintLine & "      Kill Password = "
                End If

                ' This uses the same nibble decoding as the PIN, but over two bytes only, so at
                ' most four digits. Example with base 992: bytes 992 = &H65 and 993 = &HFF give
                ' "56".
                For intLoop = intCntGrp To intCntGrp + 1
                    If (gbytMemoryMap(intLoop) And &HF) = &HF Then Exit For
                    strPrintLine = strPrintLine & (gbytMemoryMap(intLoop) And &HF)
                    If (gbytMemoryMap(intLoop) And &HF0) = &HF0 Then Exit For
                    strPrintLine = strPrintLine & (gbytMemoryMap(intLoop) And &HF0) / &H10
                Next intLoop
            End If
            ' The byte two past the group base (1014, or 994 for the other radio selection) is
            ' added after " / " when it is non-zero.
            If gbytMemoryMap(intCntGrp + 2) <> 0 Then
                strPrintLine = strPrintLine & " / "
                strPrintLine = strPrintLine & gbytMemoryMap(intCntGrp + 2)
            End If

            System.Windows.Forms.Application.DoEvents()
            'IF Data
            If intSelectText > 0 Then
                ' Byte 1016 selects the gtypRM6Ken entry whose MODEL_IF is printed. The
                ' two-section format gives a sign and at least one whole digit with three
                ' decimals: 21.4 gives "+ 21.400MHz" and -0.45 gives "- 0.450MHz".
                strPrintLine = strPrintLine & " IF = " & VB6.Format(gtypRM6Ken(gbytMemoryMap(1016)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            Else
                strPrintLine = strPrintLine & "   IF = " & VB6.Format(gtypRM6Ken(gbytMemoryMap(1016)).MODEL_IF, "+ ##0.000;- ##0.000") & "MHz"
            End If
            ' This single call outputs the SEL, PIN, kill-password and IF text built above.
            Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 6
                    Exit Function
                End If
            End If
        End If

        ' The encode mode is the low three bits of byte 810. The values map to resource strings as
        ' 0 → 500, 2 → 502, 4 → 501, 6 → 503 and 7 → 504; this is not in numeric order. The values
        ' 1, 3 and 5 leave just "Encode=" with nothing after it.
        If cintPos < 8 Then
            'Encode-Mode
            Select Case gbytMemoryMap(810) And 7
                Case 0 : strPrintLine = "Encode=" & VB6.LoadResString(500)
                Case 2 : strPrintLine = "Encode=" & VB6.LoadResString(502)
                Case 4 : strPrintLine = "Encode=" & VB6.LoadResString(501)
                Case 6 : strPrintLine = "Encode=" & VB6.LoadResString(503)
                Case 7 : strPrintLine = "Encode=" & VB6.LoadResString(504)
                Case Else : strPrintLine = "Encode="
            End Select
            Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 7
                    Exit Function
                End If
            End If
        End If

        ' The decode mode is the low three bits of byte 834: 0 → 900, 3 → 901, 4 → 902, and every
        ' other value → 903. All eight values are covered, so strPrintLine is always replaced
        ' here.
        If cintPos < 9 Then
            'Decode-Mode
            Select Case gbytMemoryMap(834) And 7
                Case 0 : strPrintLine = "Decode=" & VB6.LoadResString(900)
                Case 3 : strPrintLine = "Decode=" & VB6.LoadResString(901)
                Case 4 : strPrintLine = "Decode=" & VB6.LoadResString(902)
                Case 1, 2, 5, 6, 7 : strPrintLine = "Decode=" & VB6.LoadResString(903)
            End Select
            ' cblnLineBackFlg is cleared only before the first cell of a channel row and set True
            ' before the other cells; PrintString reads it. The Decode text is passed an explicit
            ' column (10 in text mode, 50 in print mode) instead of the left margin.
            cblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strPrintLine, 10, intSelectText, e)
            Else
                Call PrintString(strPrintLine, 50, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 8
                    Exit Function
                End If
            End If

        End If

        If cintPos < 10 Then
            ' The decode number is printed only for decode modes 0 and 3. For the other modes this
            ' block outputs nothing but still does the page check and the resets below.
            Select Case gbytMemoryMap(834) And 7
                Case 0, 3
                    strPrintLine = VB6.LoadResString(910) & "=" & gDecode.Dec_DecodeNo
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 5, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 100, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()
            End Select

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 9
                    Exit Function
                End If
            End If

            ' The loop index and the sub-step are cleared only when this block finishes without a
            ' page break. The heading loop then starts at the first channel pair with its first
            ' step.
            cintCnt = 0
            cintPosSub = 0
        End If

        If cintPos < 11 Then
            ' The channel table is walked two rows at a time, and row intCnt + 1 is read each
            ' time. The upper bound of gstrChanPara's first dimension therefore has to be odd,
            ' which means an even number of rows counted from 0. cintCnt records the current pair
            ' so a resumed call starts from it.
            For intCnt = cintCnt To UBound(gstrChanPara, 1) Step 2
                cintCnt = intCnt
                System.Windows.Forms.Application.DoEvents()
                ' A pair is skipped only when column 0 of both of its rows is empty. If every pair
                ' is empty, the loop ends without printing any headings.
                If (gstrChanPara(intCnt, 0) = "") And (gstrChanPara(intCnt + 1, 0) = "") Then
                    GoTo NextCh
                End If

                ' Each heading part is a sub-step guarded by "cintPosSub < N", following the same
                ' rule as cintPos. A part cut by a page break stores N - 1, Exit For leaves
                ' cintCnt on this pair, and the next call repeats that part.
                If cintPosSub < 2 Then
                    'Print Blank Line
                    strPrintLine = " "
                    Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
                    System.Windows.Forms.Application.DoEvents()
                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 1
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 3 Then
                    'Print Separator
                    If intSelectText > 0 Then
                        ' This is the same separator as before, in its text and print forms. Here
                        ' too, only print mode checks for a page break after it.
                        strPrintLine = New String("-", 76)
                        Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
                    Else
                        Using penLine As New Pen(Color.Black, 0.2)
                            e.Graphics.DrawLine( _
                                    penLine, _
                                    10, _
                                    cintCurrentY, _
                                    clngPrnW, _
                                    cintCurrentY)
                        End Using

                        'Check Flg
                        If e.HasMorePages = True Then
                            cintPosSub = 2
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 4 Then
                    'Print Blank Line
                    strPrintLine = " "
                    Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
                    System.Windows.Forms.Application.DoEvents()
                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 3
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 5 Then
                    ' The column headings, after "C.H/No", go to print positions 34, 62, 77, 92,
                    ' 107, 127, 143, 159 and 172. The data cells below use similar positions: 30,
                    ' 47, 62, 77, 94, 109, 128, 145, 161 and 175.
                    strPrintLine = "C.H/No"
                    Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 4
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 6 Then
                    strPrintLine = "Frequency"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        ' In text mode the second argument is a small gap (3, 5, 2 ...) rather
                        ' than an absolute position. The data cells below build their gaps the
                        ' same way, from intCntGrp.
                        Call PrintString(strPrintLine, 3, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 34, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 5
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 7 Then
                    strPrintLine = "W/N"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 5, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 62, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 6
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 8 Then
                    strPrintLine = "Scan"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 77, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 7
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 9 Then
                    strPrintLine = "TX/P"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 92, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 8
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 10 Then
                    strPrintLine = "CTC/Hz"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 107, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 9
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 11 Then
                    strPrintLine = "DCS"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 127, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 10
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 12 Then
                    strPrintLine = "INV"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 143, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 11
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 13 Then
                    strPrintLine = "SH"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 159, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 12
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 14 Then
                    strPrintLine = "SCR"
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 172, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 13
                            Exit For
                        End If
                    End If
                    ' The sub-step counter is cleared only after the last heading has been output
                    ' without a page break.
                    cintPosSub = 0
                End If
                ' This Exit For is reached only after the headings have been output for the first
                ' non-empty pair. The headings therefore appear once; they are not repeated for
                ' each pair.
                Exit For
NextCh:
            Next intCnt

            'Check Flg
            If intSelectText = 0 Then
                ' A page break inside the heading loop stores cintPos = 10. The next call
                ' re-enters this block at pair cintCnt and step cintPosSub.
                If e.HasMorePages = True Then
                    cintPos = 10
                    Exit Function
                End If
            End If
            ' The pair index and sub-step are cleared so the data loop starts from the first pair.
            cintCnt = 0
            cintPosSub = 0
        End If

        If cintPos < 12 Then
            ' This data loop has no unconditional Exit For, so every non-empty pair is output in
            ' one call unless a page break stops it at a given pair and step.
            For intCnt = cintCnt To UBound(gstrChanPara, 1) Step 2
                cintCnt = intCnt
                If (gstrChanPara(intCnt, 0) = "") And (gstrChanPara(intCnt + 1, 0) = "") Then
                    GoTo NextCh2
                End If

                ' intCntGrp carries blank width left by empty text-mode cells into the next cell's
                ' gap. It is restored from cintSpace so that a call resumed in the middle of a row
                ' keeps the width built up before the break.
                intCntGrp = cintSpace

                If cintPosSub < 2 Then
                    'Channel Number
                    strPrintLine = VB6.Format(gstrChanParaNo(intCnt), "##0")
                    ' The channel number is right-aligned to three characters and followed by a
                    ' space; for example 7 becomes "  7 ". Numbers longer than three digits keep
                    ' only their last three, so 1234 becomes "234".
                    strPrintLine = VB.Right("  " & strPrintLine, 3) & " "
                    ' cblnLineBackFlg is False only for the first cell of a row, here and for the
                    ' second entry's Tx/Rx text below. Every other cell sets it True.
                    cblnLineBackFlg = False
                    Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 1
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 3 Then
                    ' Tx/Rx text is passed a gap of 0 in text mode and print position 16.
                    strPrintLine = gstrChanParaTxRx(intCnt)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 0, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 16, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 2
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 4 Then
                    'Frequency
                    strPrintLine = VB6.Format(gstrChanPara(intCnt, 2), "####0.00000")
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        ' In text mode the frequency is right-aligned within nine characters.
                        ' "145.5" becomes "145.50000" (9 characters), so intCntGrp = 0 and the gap
                        ' is 2. "45.5" becomes "45.50000" (8 characters), so intCntGrp = 1 and the
                        ' gap is 3.
                        intCntGrp = 9 - Len(strPrintLine)
                        Call PrintString(strPrintLine, intCntGrp + 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 30, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 3
                            Exit For
                        End If
                    End If
                    ' cintSpace is saved only after the page check. If this step is cut by a page
                    ' break, cintSpace keeps the value from before the step, and the repeated step
                    ' on the next call starts from that same value.
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 5 Then
                    'MHz Print
                    If gstrChanPara(intCnt, 2) <> "" Then
                        strPrintLine = "MHz"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strPrintLine, 0, intSelectText, e)
                        Else
                            Call PrintString(strPrintLine, 47, intSelectText, e)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    End If

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 4
                            Exit For
                        End If
                    End If
                End If

                If cintPosSub < 6 Then
                    ' The width carried from the frequency is dropped here. Gap accounting
                    ' restarts at zero for the W/N column.
                    intCntGrp = 0
                    strPrintLine = gstrChanPara(intCnt, 3)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        ' An empty W/N cell writes nothing and adds its width of 6 to intCntGrp.
                        ' The next non-empty cell then moves right by that amount. Example: W/N
                        ' empty and Scan "ON" gives a Scan gap of 6 + 2 = 8.
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 6
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 62, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 5
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 7 Then
                    'Scan On/Off
                    strPrintLine = gstrChanPara(intCnt, 5)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        ' The Scan cell (column 5) adds 5 when empty. A two-character value gets a
                        ' trailing space, so it fills the same three characters as a
                        ' three-character value. A longer value is printed as it is.
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 5
                        ElseIf Len(strPrintLine) = 2 Then
                            strPrintLine = strPrintLine & " "
                            Call PrintString(strPrintLine, intCntGrp + 2, intSelectText, e)
                            intCntGrp = 0
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 2, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 77, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 6
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 8 Then
                    'tx Cont.
                    strPrintLine = gstrChanPara(intCnt, 6)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            ' The Tx cell (column 6) adds 6 when empty. Otherwise it is printed
                            ' after a gap of intCntGrp + 4, and the carried width is cleared.
                            intCntGrp = intCntGrp + 6
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 4, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 94, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 7
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 9 Then
                    '+Data
                    strPrintLine = gstrChanPara(intCnt, 7)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            ' Column 7 adds 8 when empty.
                            intCntGrp = intCntGrp + 8
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            ' After a non-empty column 7 value, the carried width pads the value
                            ' out to five characters. "67.0" (4 characters) leaves 1 and "100.0"
                            ' leaves 0. A value of six or more characters gives a negative number,
                            ' which narrows the next cell's gap.
                            intCntGrp = 5 - Len(strPrintLine)
                        End If
                    Else
                        Call PrintString(strPrintLine, 109, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 8
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 10 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt, 9)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 6
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 128, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 9
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 11 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt, 10)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            ' Column 10 adds 4 when empty; otherwise it uses a gap of intCntGrp +
                            ' 3.
                            intCntGrp = intCntGrp + 4
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 145, intSelectText, e)

                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 10
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 12 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt, 11)
                        cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            ' Column 11 also adds 4 when empty; otherwise it uses a gap of
                            ' intCntGrp + 3.
                            intCntGrp = intCntGrp + 4
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 161, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 11
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 13 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt, 12)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            ' Column 12, the last cell of the first row, adds 5 when empty;
                            ' otherwise it uses a gap of intCntGrp + 4.
                            intCntGrp = intCntGrp + 5
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 4, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 175, intSelectText, e)

                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 12
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                ' Select Next(Mod64_?KEN is  DualWathch Skip)

                If cintPosSub < 14 Then
                    'Channel Number
                    intCntGrp = 0
                    ' The second row of the pair starts here with no channel number of its own.
                    ' Its Tx/Rx text gets a text gap of 7 and the same print position, 16, as the
                    ' first row's. Width carried from empty cells at the end of the first row is
                    ' thrown away, because intCntGrp was set to 0 just above.
                    strPrintLine = gstrChanParaTxRx(intCnt + 1)
                    cblnLineBackFlg = False

                    If intSelectText > 0 Then
                        Call PrintString(strPrintLine, 7, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 16, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 13
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp

                End If

                If cintPosSub < 15 Then
                    'Frequency
                    strPrintLine = VB6.Format(gstrChanPara(intCnt + 1, 2), "####0.00000")
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        intCntGrp = 9 - Len(strPrintLine)
                        Call PrintString(strPrintLine, intCntGrp + 2, intSelectText, e)
                    Else
                        Call PrintString(strPrintLine, 30, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 14
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 16 Then
                    'MHz Print
                    If gstrChanPara(intCnt + 1, 2) <> "" Then
                        strPrintLine = "MHz"
                        cblnLineBackFlg = True
                        If intSelectText > 0 Then
                            Call PrintString(strPrintLine, 0, intSelectText, e)
                        Else
                            Call PrintString(strPrintLine, 47, intSelectText, e)
                        End If
                    End If
                    ' Unlike the first row's MHz step, this DoEvents runs even when the frequency
                    ' is empty.
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 15
                            Exit For
                        End If
                    End If
                End If


                If cintPosSub < 17 Then
                    intCntGrp = 0
                    strPrintLine = gstrChanPara(intCnt + 1, 3)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 6
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 62, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 16
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 18 Then
                    'Scan
                    strPrintLine = gstrChanPara(intCnt + 1, 5)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 5
                        Else
                            ' This is the same Scan padding as in the first row: a two-character
                            ' value gets one trailing space.
                            If Len(strPrintLine) = 2 Then strPrintLine = strPrintLine & " "
                            Call PrintString(strPrintLine, intCntGrp + 2, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 77, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 17
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 19 Then
                    'tx Cont.
                    strPrintLine = gstrChanPara(intCnt + 1, 6)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 6
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 4, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 94, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 18
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 20 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt + 1, 7)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 8
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            ' This is the same five-character padding rule as for the first row's
                            ' column 7.
                            intCntGrp = 5 - Len(strPrintLine)
                        End If
                    Else
                        Call PrintString(strPrintLine, 109, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 19
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 21 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt + 1, 9)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 6
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 128, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 20
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 22 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt + 1, 10)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 4
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 145, intSelectText, e)

                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 21
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 23 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt + 1, 11)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 4
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 3, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 161, intSelectText, e)
                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 22
                            Exit For
                        End If
                    End If
                    cintSpace = intCntGrp
                End If

                If cintPosSub < 24 Then
                    '-Data
                    strPrintLine = gstrChanPara(intCnt + 1, 12)
                    cblnLineBackFlg = True
                    If intSelectText > 0 Then
                        If Len(strPrintLine) = 0 Then
                            intCntGrp = intCntGrp + 5
                        Else
                            Call PrintString(strPrintLine, intCntGrp + 4, intSelectText, e)
                            intCntGrp = 0
                        End If
                    Else
                        Call PrintString(strPrintLine, 175, intSelectText, e)

                    End If
                    System.Windows.Forms.Application.DoEvents()

                    'Check Flg
                    If intSelectText = 0 Then
                        If e.HasMorePages = True Then
                            cintPosSub = 23
                            Exit For
                        End If

                    End If
                    ' Both the sub-step and the carried width are cleared only after the second
                    ' row is finished. The next pair therefore starts with a channel number and no
                    ' leftover gap.
                    cintPosSub = 0
                    cintSpace = 0

                End If

NextCh2:
            Next intCnt

            'Check Flg
            If intSelectText = 0 Then
                ' A page break inside the data loop stores cintPos = 11. The next call re-enters
                ' the loop at pair cintCnt and step cintPosSub, with cintSpace restored into
                ' intCntGrp.
                If e.HasMorePages = True Then
                    cintPos = 11
                    Exit Function
                End If
            End If
        End If

        If cintPos < 13 Then
            'Print Blank Line
            strPrintLine = " "
            Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 12
                    Exit Function
                End If
            End If
        End If

        If cintPos < 14 Then
            If intSelectText > 0 Then
                'Print Separator
                strPrintLine = New String("-", 76)
                ' The closing separator is doubled. In text mode it is two 76-hyphen lines.
                Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
                Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            Else
                'Print Line
                Using penLine As New Pen(Color.Black, 0.2)
                    ' In print mode the two rules are drawn at cintCurrentY and one unit below it,
                    ' which gives a heavier closing line than the single separators above.
                    e.Graphics.DrawLine( _
                        penLine, _
                        10, cintCurrentY, _
                        clngPrnW, cintCurrentY)
                    e.Graphics.DrawLine( _
                        penLine, _
                        10, cintCurrentY + 1, _
                        clngPrnW, cintCurrentY + 1)
                End Using
                'Check Flg
                If e.HasMorePages = True Then
                    cintPos = 13
                    Exit Function
                End If
            End If
        End If
        If cintPos < 15 Then
            'Print Blank Line
            strPrintLine = " "
            Call PrintString(strPrintLine, cintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            'Check Flg
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    cintPos = 14
                    Exit Function
                End If
            End If
        End If
        ' In text mode, any text still held in cstrTextOutBuff is written as a final line to file
        ' number intSelectText. That file is then closed, so intSelectText has to be the number of
        ' a file that is already open.
        If intSelectText > 0 Then
            If cstrTextOutBuff <> "" Then PrintLine(intSelectText, cstrTextOutBuff)
            FileClose(intSelectText)
        End If

        'Set Return Data
        blnPrintChannelData = True
        ' Resetting cblnNoInit and cintPos means the next call runs PrintInit and starts again
        ' from the title. cintCnt, cintPosSub and cintSpace are not reset here; they are cleared
        ' by the blocks that use them.
        cblnNoInit = False
        cintPos = 0


    End Function

End Class
