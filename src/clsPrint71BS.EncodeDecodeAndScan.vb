' Prints one radio group's encode/decode settings and its scan settings as label and value lines,
' and can stop part-way through and resume on the next page. Each routine works through numbered
' stages guarded by a position field (mbytEncDecPos or mbytScanPos). When intSelectText is 0 and
' PrintString leaves e.HasMorePages set, the routine saves the position and exits. The next
' PrintPage call skips stages already done and prints the interrupted line again. Settings come
' from gbytMemoryMap and the per-group gEncodeRM71BS and gScanRM71BS arrays, indexed by
' intGroupSelect.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class clsPrint71BS




    '==================================
    '   ENCODE DECODE
    '==================================
    Private Sub PrintEncodeDecode(ByVal intSelectText As Short, ByVal intGroupSelect As Byte, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Stage bounds are 2 to 7, and each page break stores its bound minus one. For example, a
        ' break while printing the decode line stores 2. On the next call, 2 < 2 fails and 2 < 3
        ' passes, so the decode line is printed again at the top of the new page. mbytEncDecPos
        ' must be below 2 to start from the top, because nothing here resets it after the last
        ' stage.
        Dim strP As String

        'The first page of encode setting
        If mbytEncDecPos < 2 Then
            ' Each group owns a block of mGROUP_DATA bytes, and the encode mode is at offset 560
            ' within it. Group index 1 therefore reads byte 560 + mGROUP_DATA. The mode values 0
            ' to 4 choose among resource strings 500 to 504.
            Select Case gbytMemoryMap(560 + mGROUP_DATA * intGroupSelect)
                Case 0
                    strP = "Encode=" & LoadResString(504)
                Case 1
                    strP = "Encode=" & LoadResString(500)
                Case 2
                    strP = "Encode=" & LoadResString(502)
                Case 3
                    strP = "Encode=" & LoadResString(501)
                Case 4
                    strP = "Encode=" & LoadResString(503)
            End Select

            PrintString(strP, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            ' Page breaks are only honoured when intSelectText is 0. For any other value, every
            ' stage runs to the end in one call.
            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytEncDecPos = 1
                Exit Sub
            End If

        End If

        'The first page of decode setting
        If mbytEncDecPos < 3 Then
            ' The decode mode is the byte right after the encode mode in the same group block, and
            ' its values 0 to 2 choose resource strings 900, 901 or 903.
            Select Case gbytMemoryMap(561 + mGROUP_DATA * intGroupSelect)
                Case 0
                    strP = "Decode=" & LoadResString(903)
                Case 1
                    strP = "Decode=" & LoadResString(900)
                Case 2
                    strP = "Decode=" & LoadResString(901)
            End Select

            ' The flag is raised just before the value line is printed, here and before every
            ' bracketed value in PrintScanSet.
            mblnLineBackFlg = True
            ' Positive intSelectText uses the small column values, and other values use the wider
            ' printer columns, such as 95 here.
            If intSelectText > 0 Then
                PrintString(strP, 20, intSelectText, e)
            Else
                PrintString(strP, 95, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytEncDecPos = 2
                Exit Sub
            End If

            ' The counter, the continue flags and both sub-positions are reset only on a fresh
            ' pass through the decode stage. A resume that lands directly in stage 3 keeps the
            ' progress that was saved.
            mintCnt = 0
            mblnEncodeFlg = True
            mblnDecodeFlg = True

            mbytEncodePos = 0
            mbytDecodePos = 0
        End If

        ' single tone 
        If mbytEncDecPos < 4 Then
            Dim Enc As Boolean
            Dim Dec As Boolean
            Dim encCnt As Short
            Dim tmpCnt As Short
            ' mintCnt stores the item number before the current one, so a resume prints the
            ' interrupted item again. While item 3 is printing, mintCnt is 2 and tmpCnt is 3.
            ' After a break, the next call sets tmpCnt back to 2, and the increment brings it to 3
            ' again.
            tmpCnt = mintCnt

            Enc = mblnEncodeFlg
            Dec = mblnDecodeFlg
            Do
                mintCnt = tmpCnt
                tmpCnt = tmpCnt + 1
                ' encCnt is reset to 0 for each item and given to both the encode call and the
                ' decode call for that item.
                encCnt = 0

                If Enc = True Then
                    ' The return value decides whether encode items continue. After it returns
                    ' False, no further encode calls are made, but decode can still go on.
                    Enc = blnPrintEncode(tmpCnt, intSelectText, encCnt, intGroupSelect, e)

                    If intSelectText = 0 AndAlso e.HasMorePages Then
                        Exit Do
                    End If
                    ' mbytEncodePos is cleared only when the encode call ended without a page
                    ' break. A call that broke the page keeps its value for the resumed call.
                    mbytEncodePos = 0
                End If

                If Dec = True Then
                    ' The decode call also receives this item's encode result in Enc.
                    Dec = blnPrintDecode(tmpCnt, Enc, intSelectText, encCnt, intGroupSelect, e)
                    If intSelectText = 0 AndAlso e.HasMorePages Then
                        Exit Do
                    End If
                    mbytDecodePos = 0
                End If

                ' The flags are saved only at the end of a complete iteration. If a break exits
                ' the loop earlier, the resume starts from the flags of the last finished item.
                mblnEncodeFlg = Enc
                mblnDecodeFlg = Dec

                ' The loop ends only when both the encode and decode routines have reported False.
                ' While either one returns True, more item numbers are printed.
                If Enc = False And Dec = False Then Exit Do


            Loop


            ' This check also sees a break that caused an Exit Do from the loop, and stores 3 so
            ' the next page re-enters the single-tone loop.
            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytEncDecPos = 3
                Exit Sub
            End If

        End If

        If mbytEncDecPos < 5 Then
            ' A single space prints a blank separator line before the complete-line heading.
            strP = " "
            PrintString(strP, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then

                mbytEncDecPos = 4
                Exit Sub
            End If
        End If

        If mbytEncDecPos < 6 Then
            'Complete line program
            strP = LoadResString(510)
            If intSelectText > 0 Then
                PrintString(strP, 4, intSelectText, e)
            Else
                PrintString(strP, 13, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then

                mbytEncDecPos = 5
                Exit Sub
            End If
        End If

        If mbytEncDecPos < 7 Then
            ' The single-tone value is printed in brackets as it is stored. An empty value gives
            ' "[]".
            strP = "[" & gEncodeRM71BS(intGroupSelect).Enc_SingleTone & "]"
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                PrintString(strP, 2, intSelectText, e)
            Else
                PrintString(strP, 55, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytEncDecPos = 6
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prints ten numbered scan settings for one group. Each setting takes two stages: a label line
    ''' built from resource strings 700 to 709, then a bracketed value line. mbytScanPos holds the
    ''' resume point in the same way mbytEncDecPos does. The stage bounds are 2, then 4 to 22, and a
    ''' break at the last value stores 22. mbytScanPos must be below 2 to print the header again.
    ''' </summary>
    Private Sub PrintScanSet(ByVal intSelectText As Short, ByVal intGroupSelect As Byte, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim strS As String


        'Scan Set Menu for General Multi Group Memory control
        If mbytScanPos < 2 Then
            ' The group index is zero-based, so intGroupSelect 0 prints "< Group 1 Scan Set Menu
            ' >".
            strS = "< Group " & CStr(intGroupSelect + 1) & " Scan Set Menu >"
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 1
                Exit Sub
            End If
        End If
        'All Scan Ping low                                                'P37
        If mbytScanPos < 4 Then
            strS = " 1 " & LoadResString(700)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                ' The stored value skips 2 because the header stage stores 1. Both 2 and 3 fall
                ' below 4, so either value resumes at this label.
                mbytScanPos = 3
                Exit Sub
            End If

        End If
        If mbytScanPos < 5 Then
            ' An empty pitch value prints as "[]", and any other value is wrapped in brackets.
            If gScanRM71BS(intGroupSelect).SCAN_AllScanPchLOW = "" Then
                strS = "[]"
            Else
                strS = "[" & gScanRM71BS(intGroupSelect).SCAN_AllScanPchLOW & "]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                ' With positive intSelectText, the value column differs for each field (9, 8, 17,
                ' 10, 5, 2 or 7). The printer path puts every value at the shared column
                ' intSpacePrinter.
                PrintString(strS, 9, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 4
                Exit Sub
            End If

        End If
        'All Scan Ping High  
        If mbytScanPos < 6 Then
            strS = " 2 " & LoadResString(701)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 5
                Exit Sub
            End If

        End If
        If mbytScanPos < 7 Then
            If gScanRM71BS(intGroupSelect).SCAN_AllScanPchHIGH = "" Then
                strS = "[]"
            Else
                strS = "[" & gScanRM71BS(intGroupSelect).SCAN_AllScanPchHIGH & "]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 8, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 6
                Exit Sub
            End If

        End If
        'Program Scan Ping low                                                'P37
        If mbytScanPos < 8 Then
            strS = " 3 " & LoadResString(702)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 7
                Exit Sub
            End If

        End If
        If mbytScanPos < 9 Then
            If gScanRM71BS(intGroupSelect).SCAN_PrgScanPchLOW = "" Then
                strS = "[]"
            Else
                strS = "[" & gScanRM71BS(intGroupSelect).SCAN_PrgScanPchLOW & "]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 9, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 8
                Exit Sub
            End If

        End If
        'Program Scan Ping High  
        If mbytScanPos < 10 Then
            strS = " 4 " & LoadResString(703)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 9
                Exit Sub
            End If

        End If
        If mbytScanPos < 11 Then
            If gScanRM71BS(intGroupSelect).SCAN_PrgScanPchHIGH = "" Then
                strS = "[]"
            Else
                strS = "[" & gScanRM71BS(intGroupSelect).SCAN_PrgScanPchHIGH & "]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 8, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 10
                Exit Sub
            End If

        End If

        'Scan time
        If mbytScanPos < 12 Then
            strS = " 5 " & LoadResString(704)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 11
                Exit Sub
            End If

        End If
        If mbytScanPos < 13 Then
            strS = "[" & gScanRM71BS(intGroupSelect).SCAN_ScanTime & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 17, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 12
                Exit Sub
            End If
        End If

        'Scan Decode Quit
        If mbytScanPos < 14 Then
            strS = " 6 " & LoadResString(705)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 13
                Exit Sub
            End If

        End If
        If mbytScanPos < 15 Then
            strS = "[" & gScanRM71BS(intGroupSelect).SCAN_ScanDecodeQuit & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 10, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 14
                Exit Sub
            End If

        End If

        'Scan Start delay time
        If mbytScanPos < 16 Then
            strS = " 7 " & LoadResString(706)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 15
                Exit Sub
            End If

        End If
        If mbytScanPos < 17 Then
            ' The empty check matters here because the unit is added only when a value exists. A
            ' value of 3 prints "[3 sec]", and an empty value prints "[]" rather than "[ sec]".
            If gScanRM71BS(intGroupSelect).SCAN_ScanStartDelayTime = "" Then
                strS = "[]"
            Else
                strS = "[" & gScanRM71BS(intGroupSelect).SCAN_ScanStartDelayTime & " sec]"
            End If

            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 5, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 16
                Exit Sub
            End If

        End If

        'Persistance watch interval time
        If mbytScanPos < 18 Then
            strS = " 8 " & LoadResString(707)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 17
                Exit Sub
            End If

        End If
        If mbytScanPos < 19 Then
            ' The watch interval follows the same rule as the start delay: the " sec" suffix is
            ' added only when the value is not empty.
            If gScanRM71BS(intGroupSelect).SCAN_PchWatchIntTime = "" Then
                strS = "[]"
            Else
                strS = "[" & gScanRM71BS(intGroupSelect).SCAN_PchWatchIntTime & " sec]"
            End If
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 2, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 18
                Exit Sub
            End If

        End If


        'Remote Scan Control 
        If mbytScanPos < 20 Then
            strS = " 9 " & LoadResString(708)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 19
                Exit Sub
            End If

        End If
        If mbytScanPos < 21 Then
            strS = "[" & gScanRM71BS(intGroupSelect).SCAN_RemoteScanControl & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 7, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 20
                Exit Sub
            End If

        End If

        'Remote Scan Channel
        If mbytScanPos < 22 Then
            ' There is no leading space here because the two-digit number already fills the three
            ' characters that " 1 " to " 9 " take, so the labels stay aligned.
            strS = "10 " & LoadResString(709)
            PrintString(strS, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                mbytScanPos = 21
                Exit Sub
            End If

        End If
        If mbytScanPos < 23 Then
            strS = "[" & gScanRM71BS(intGroupSelect).SCAN_RemoteScanChannel & "]"
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                PrintString(strS, 7, intSelectText, e)
            Else
                PrintString(strS, intSpacePrinter, intSelectText, e)
            End If
            System.Windows.Forms.Application.DoEvents()

            If intSelectText = 0 AndAlso e.HasMorePages Then
                ' After this final value line, mbytScanPos is left as it is; only a page break
                ' changes it.
                mbytScanPos = 22
                Exit Sub
            End If

        End If

    End Sub

End Class
