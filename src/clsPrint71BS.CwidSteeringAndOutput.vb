' Formats one group's CWID settings and the channel-steering settings. Output goes either to lines
' of a sequential text file, when the selector holds a positive file number from PrintInit, or as
' text drawn on a PrintPageEventArgs page, when it is zero. Each section is a chain of guarded
' steps keyed to a stored position. In page mode, when PrintString finds the page full it calls
' NewPage, which sets HasMorePages; the section then records the step that did not fit and
' returns, so the next PrintPage call resumes there. PrintString keeps shared cursor state so a
' value can sit on its title's line. PrintInit must run first to open the file or derive page
' metrics.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.Math
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class clsPrint71BS

    ' Channel Steering
    Private Enum mCHANNEL_STEERING_POS_
        ''' <summary>
        ''' Step positions stored in mbytChannelSteeringPos; a step runs only while the stored
        ''' position is below its value plus one. Because TITLE repeats 1, the members after it
        ''' count on from there: LINE2 = 2, MODE = 4, NAC_CH_TITLE = 8, NAC1 = 9, CH1 = 10, so
        ''' NAC(n) = 7 + 2n and CH(n) = 8 + 2n, ending at CH20 = 48.
        ''' </summary>
        PAGEBREAK1 = 0
        LINE1
        ''' <summary>
        ''' Sharing value 1 with LINE1 means a stop at either of these steps resumes from the first
        ''' ruled line.
        ''' </summary>
        TITLE = 1
        LINE2
        MODE_TITLE
        MODE
        ID_TITLE
        ID
        SPACE2
        NAC_CH_TITLE
        NAC1
        CH1
        NAC2
        CH2
        NAC3
        CH3
        NAC4
        CH4
        NAC5
        CH5
        NAC6
        CH6
        NAC7
        CH7
        NAC8
        CH8
        NAC9
        CH9
        NAC10
        CH10
        NAC11
        CH11
        NAC12
        CH12
        NAC13
        CH13
        NAC14
        CH14
        NAC15
        CH15
        NAC16
        CH16
        NAC17
        CH17
        NAC18
        CH18
        NAC19
        CH19
        NAC20
        CH20
    End Enum

    Private Enum mCHAN_DIGI_POS_
        SPACE_1 = 1
        HEADER
        DATA
        SPACE_2
    End Enum

    Private Enum mCHAN_DIGI_POS_SUB_
        CH = 1
        RX
        RX_DIGIANA
        RX_NAC
        RX_NAC2
        RX_THROUGH
        RX_TGID
        RX_TGNAME
        RX_ALGID
        RX_KEYID
        RX_ENCRYPT
        RX_EPTONLY
        TX
        TX_DIGIANA
        TX_NAC
        TX_NAC2
        TX_THROUGH
        TX_TGID
        TX_TGNAME
        TX_ALGID
        TX_KEYID
        TX_ENCRYPT
        TX_EPTONLY
    End Enum

    Private Enum mCHAN_NAME_POS_
        SPACE_1 = 1
        HEADER
        DATA
        SPACE_2
    End Enum

    Private Enum mCHAN_NAME_POS_SUB_
        CH = 1
        NAME
    End Enum

    Private Enum mCHAN_POS_
        TITLE = 1
        SPACE_1
        HEADER
        DATA
        SPACE_2
    End Enum

    Private Enum mCHAN_POS_SUB_
        CH = 1
        RX
        RX_FREQ
        RX_MHZ
        RX_WN
        RX_MODE
        RX_SCAN
        RX_TXP
        RX_CTCSS
        RX_CTCSS2
        RX_DCS
        RX_INV
        RX_SH
        RX_SCR
        RX_PMFM
        TX
        TX_FREQ
        TX_MHZ
        TX_WN
        TX_MODE
        TX_SCAN
        TX_TXP
        TX_CTCSS
        TX_CTCSS2
        TX_DCS
        TX_INV
        TX_SH
        TX_SCR
        TX_PMFM
    End Enum

    Private Structure mCOUNTER_
        Dim PROGRAMBLE As Short
        Dim SWALLOW As Byte
    End Structure

    ' CWID
    ' Channel Steering

    ' Print varriable

    Public Sub New()
        ' PrintString sets this flag to True whenever it forces a page break.
        mblnNoInit = False
    End Sub

    ' CWID
    Private Sub PrintCWID(ByVal intSelectText As Short, ByVal intGroupSelect As Byte, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim intIndex As Integer

        Dim strText As String

        ' CWID menu -----------------------------------------------------------------------

        If mbytCWIDPos < 2 Then
            ' CWID Label

            strText = "< Group " & (intGroupSelect + 1) & " CWID Menu >"
            ' In page mode each step is guarded by mbytCWIDPos < N and, if this print started a
            ' new page, stores N - 1 and returns. The next call then retries this same step,
            ' because PrintString returns without drawing when it breaks the page.
            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            ' Lets the application process pending window messages between the many steps of a
            ' print job.
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 1
                Exit Sub
            End If
        End If

        If mbytCWIDPos < 3 Then
            ' space

            strText = " "
            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 2
                Exit Sub
            End If
        End If

        ' === CWID Channel ==============================================================

        If mbytCWIDPos < 4 Then
            ' Title

            strText = "  1 CWID Channel"

            ' In text output the value is appended after the title with intIndex spaces, so with
            ' the 3-space margin it starts at column intSpaceText + 3. For example, this
            ' 16-character title with intSpaceText 40 gets 24 spaces: 3 + 16 + 24 = 43. A title at
            ' least intSpaceText long gets one space.
            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 3
                Exit Sub
            End If
        End If

        If mbytCWIDPos < 5 Then
            ' Value

            If gCWID_RM71BS(intGroupSelect).CWID_Channel = vbNullString Then
                ' An empty setting still prints an empty bracket pair, so every title has a value
                ' slot.
                strText = "[]"
            Else
                strText = "[" & gCWID_RM71BS(intGroupSelect).CWID_Channel & "]"
            End If

            ' Requests that the next PrintString continue the title's line: text mode appends to
            ' the buffered line, page mode draws at the title's Y. PrintString clears the flag
            ' when it finishes.
            mblnLineBackFlg = True
            If 0 < intSelectText Then
                ' Text mode pads by intIndex spaces after the title; page mode uses the fixed
                ' column intSpacePrinter instead.
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 4
                Exit Sub
            End If
        End If

        ' === CWID Code ==============================================================

        If mbytCWIDPos < 6 Then
            ' Title

            strText = "  2 CWID Code"

            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 5
                Exit Sub
            End If
        End If

        If mbytCWIDPos < 7 Then
            ' Value

            If gCWID_RM71BS(intGroupSelect).CWID_Code = vbNullString Then
                strText = "[]"
            Else
                strText = "[" & gCWID_RM71BS(intGroupSelect).CWID_Code & "]"
            End If

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 6
                Exit Sub
            End If
        End If

        ' === CWID interval ==========================================================

        If mbytCWIDPos < 9 Then
            ' Title

            strText = "  3 CWID Interval"

            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 7
                Exit Sub
            End If
        End If

        If mbytCWIDPos < 9 Then
            ' Value

            If gCWID_RM71BS(intGroupSelect).CWID_Interval = vbNullString Then
                strText = "[]"
            Else
                strText = "[" & gCWID_RM71BS(intGroupSelect).CWID_Interval & "]"
            End If

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 8
                Exit Sub
            End If
        End If

        ' === CWID Inhibit ===========================================================

        If mbytCWIDPos < 10 Then
            ' Title

            strText = "  4 CWID Inhibit"

            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 9
                Exit Sub
            End If
        End If

        If mbytCWIDPos < 11 Then
            ' Value

            If gCWID_RM71BS(intGroupSelect).CWID_Inhibit = vbNullString Then
                strText = "[]"
            Else
                strText = "[" & gCWID_RM71BS(intGroupSelect).CWID_Inhibit & "]"
            End If

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 10
                Exit Sub
            End If
        End If

        ' === Hold Off Timer =========================================================

        If mbytCWIDPos < 12 Then
            ' Title

            strText = "  5 Hold Off Timer"

            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 11
                Exit Sub
            End If
        End If

        If mbytCWIDPos < 13 Then
            ' Value

            If gCWID_RM71BS(intGroupSelect).CWID_HoldOffTimer = vbNullString Then
                strText = "[]"
            Else
                strText = "[" & gCWID_RM71BS(intGroupSelect).CWID_HoldOffTimer & "]"
            End If

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 12
                Exit Sub
            End If
        End If

        ' === Tone Frequency =========================================================

        If mbytCWIDPos < 14 Then
            ' Title

            strText = "  6 Tone Frequency"

            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 13
                Exit Sub
            End If
        End If

        If mbytCWIDPos < 15 Then
            ' Value

            If gCWID_RM71BS(intGroupSelect).CWID_ToneFrequency = vbNullString Then
                strText = "[]"
            Else
                strText = "[" & gCWID_RM71BS(intGroupSelect).CWID_ToneFrequency & "]"
            End If

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 14
                Exit Sub
            End If
        End If

        ' === Code Speed =============================================================

        If mbytCWIDPos < 16 Then
            ' Title

            strText = "  7 Code Speed"

            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 15
                Exit Sub
            End If
        End If

        If mbytCWIDPos < 17 Then
            ' Value

            If gCWID_RM71BS(intGroupSelect).CWID_CodeSpeed = vbNullString Then
                strText = "[]"
            Else
                strText = "[" & gCWID_RM71BS(intGroupSelect).CWID_CodeSpeed & "]"
            End If

            mblnLineBackFlg = True
            If 0 < intSelectText Then
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If

            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytCWIDPos = 16
                Exit Sub
            End If
        End If

    End Sub

    ' Channel Steering
    Private Sub PrintChannelSteering(ByVal intSelectText As Short, ByVal intGroupSelect As Byte, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim strText, strTextTmp As String
        Dim intIndex As Integer
        Dim row As Integer

        ' Page mode only: at the initial position the section forces a new page. NewPage sets
        ' HasMorePages, so the first ruled-line step below records LINE1 and returns, and the
        ' section is printed from the next page. Text output simply continues in the file.
        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.PAGEBREAK1 + 1 And intSelectText = 0 Then
            ' P/F Page Break
            mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.PAGEBREAK1
            Call NewPage(e)
        End If

        ' Line1
        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.LINE1 + 1 Then
            Call PrintRuledLine(intSelectText, 1, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.LINE1
                Exit Sub
            End If
        End If

        ' Title
        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.TITLE + 1 Then
            strText = "<< Channel Steering Menu >>"

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.TITLE
                Exit Sub
            End If
        End If

        ' Line2
        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.LINE2 + 1 Then
            Call PrintRuledLine(intSelectText, 1, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.LINE2
                Exit Sub
            End If
        End If

        ' Master/Slave Selection
        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.MODE_TITLE + 1 Then
            ' Title
            strText = "  1 Master/Slave Selection"

            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.MODE_TITLE
                Exit Sub
            End If
        End If

        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.MODE + 1 Then
            ' Value

            If gChannelSteeringRM71BS.Mode = vbNullString Then
                strText = "[]"
            Else
                strText = "[" & gChannelSteeringRM71BS.Mode & "]"
            End If

            ' Draws the mode value on the title's line; see PrintString for how the line-back flag
            ' moves Y back.
            mblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.MODE
                Exit Sub
            End If
        End If

        ' Control Station Unit ID
        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.ID_TITLE + 1 Then
            ' Title
            strText = "  2 Control Station Unit ID"

            If Len(strText) < intSpaceText Then
                intIndex = intSpaceText - Len(strText)
            Else
                intIndex = 1
            End If

            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.ID_TITLE
                Exit Sub
            End If
        End If

        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.ID + 1 Then
            ' Value

            If gChannelSteeringRM71BS.ID = vbNullString Then
                strText = "[]"
            Else
                strText = "[" & ConvDecString(gChannelSteeringRM71BS.ID, 6) & "]"
            End If

            mblnLineBackFlg = True
            If intSelectText > 0 Then
                Call PrintString(strText, intIndex, intSelectText, e)
            Else
                Call PrintString(strText, intSpacePrinter, intSelectText, e)
            End If
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.ID
                Exit Sub
            End If
        End If

        ' Space
        If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.SPACE2 + 1 Then

            ' A blank line separates the unit ID from the NAC table.
            strText = " "
            Call PrintString(strText, mintLeftMargin, intSelectText, e)
            Application.DoEvents()
            If intSelectText = 0 AndAlso e.HasMorePages = True Then
                mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.SPACE2
                Exit Sub
            End If
        End If

        ' Nac Cannel Move
        For row = 0 To 19
            ' Finds the first row whose NAC is not "0". If all 20 are "0", row ends at 20 and the
            ' whole NAC/channel table, header included, is left out.
            If gChannelSteeringRM71BS.NAC_MoveCh(row).NAC <> "0" Then
                Exit For
            End If
        Next row

        If row < 20 Then
            If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.NAC_CH_TITLE + 1 Then
                ' Text mode writes both column headers as one string indented 11 past the margin.
                ' Page mode draws NAC at x 26 and, through the line-back flag, CH NO. at x 62 on
                ' the same line.
                If intSelectText > 0 Then
                    strText = "NAC              CH NO."

                    Call PrintString(strText, mintLeftMargin + 11, intSelectText, e)
                Else
                    strText = "NAC"
                    Call PrintString(strText, 26, intSelectText, e)
                    Application.DoEvents()

                    mblnLineBackFlg = True
                    strText = "CH NO."

                    Call PrintString(strText, 62, intSelectText, e)
                End If

                Application.DoEvents()
                If intSelectText = 0 AndAlso e.HasMorePages = True Then
                    mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.NAC_CH_TITLE
                    Exit Sub
                End If
            End If

            ' Rows whose NAC is "0" print nothing but keep their position numbers, so row r always
            ' uses NAC1 + 2r and CH1 + 2r. For example, row 3 runs while the position is below 16
            ' and 17, and records 15 or 16 on a page break.
            For row = 0 To 19
                If gChannelSteeringRM71BS.NAC_MoveCh(row).NAC <> "0" Then
                    If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.NAC1 + 1 + row * 2 Then
                        ' Value
                        If gChannelSteeringRM71BS.NAC_MoveCh(row).NAC = "0" Then
                            strText = "[]"
                        Else
                            strText = "[" & ConvDecString(gChannelSteeringRM71BS.NAC_MoveCh(row).NAC, 3) & "]"
                        End If

                        ' Keeps the bracketed NAC text so the channel's padding in text mode can
                        ' offset its length.
                        strTextTmp = strText

                        If intSelectText > 0 Then
                            Call PrintString(strText, 11, intSelectText, e)
                        Else
                            Call PrintString(strText, 22, intSelectText, e)
                        End If

                        Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.NAC1 + row * 2
                            ' Leaving the loop skips the remaining rows; nothing follows it, so
                            ' the next call resumes from the stored row position.
                            Exit For
                        End If
                    End If

                    If mbytChannelSteeringPos < mCHANNEL_STEERING_POS_.CH1 + 1 + row * 2 Then
                        ' Value

                        If gChannelSteeringRM71BS.NAC_MoveCh(row).Ch = "0" Then
                            strText = "[]"
                        Else
                            strText = "[" & gChannelSteeringRM71BS.NAC_MoveCh(row).Ch & "]"
                        End If

                        mblnLineBackFlg = True
                        ' Text mode appends 20 - Len(NAC text) spaces, so the channel always
                        ' starts at column 31. For "[123]" that is 11 spaces, 5 characters, then
                        ' 15 spaces. Page mode draws the channel at x 62 on the NAC's line.
                        If intSelectText > 0 Then
                            ' Cahanel Number
                            Call PrintString(strText, 20 - Len(strTextTmp), intSelectText, e)
                        Else
                            ' Channer Number
                            Call PrintString(strText, 62, intSelectText, e)
                        End If
                        Application.DoEvents()
                        If intSelectText = 0 AndAlso e.HasMorePages = True Then
                            mbytChannelSteeringPos = mCHANNEL_STEERING_POS_.CH1 + row * 2
                            Exit For
                        End If
                    End If
                End If
            Next row

        End If
    End Sub

    Private Sub PrintString(ByVal strLineData As String, ByVal intStartPos As Short, ByVal intFileNo As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The font is rebuilt on each call from the print form's font scaled by PrintFontScale,
        ' and disposed before both returns below.
        Dim fntPrint As New Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints * frmPrintOut.PrintFontScale, FontStyle.Regular)
        Dim intCnt As Short
        Dim strBuff As String

        If intFileNo > 0 Then
            ' File mode never writes the current item at once. A normal item first flushes the
            ' previous buffered line with PrintLine and starts a new buffer with intStartPos
            ' spaces; a line-back item is appended to the buffer. The first item after PrintInit
            ' therefore writes a blank line, and the last line stays in mstrTextOutBuff until
            ' another normal item arrives.
            If Not mblnLineBackFlg Then
                PrintLine(intFileNo, mstrTextOutBuff)
                mstrTextOutBuff = ""
                mstrTextOutBuff = mstrTextOutBuff & New String(" "c, intStartPos) & strLineData
            Else
                mstrTextOutBuff = mstrTextOutBuff & New String(" "c, intStartPos) & strLineData
            End If
        Else
            strBuff = strLineData
            ' Page mode draws the text in one or more pieces, consuming strBuff until it is empty.
            Do While Len(strBuff) <> 0
                ' Before a new line (not a line-back), checks whether another mlngFonH-high line
                ' would pass mlngMaxLine - 4 lines. With mlngFonH 14 and mlngMaxLine 23 the limit
                ' is 266, so a line at Y 253 triggers it. The method then only starts a new page
                ' and returns without drawing; the caller saves its position and retries.
                If Not mblnLineBackFlg And mintCurrentY + mlngFonH > mlngFonH * (mlngMaxLine - 4) Then
                    Call NewPage(e)
                    mblnNoInit = True
                    fntPrint.Dispose()
                    Exit Sub
                End If

                ' Measures ever longer prefixes of strBuff, converting their width by
                ' PrintTextUnit, until one starting at intStartPos would extend past mlngPrnW.
                For intCnt = 1 To Len(strBuff)
                    If intStartPos + e.Graphics.MeasureString(Left(strBuff, intCnt), fntPrint).Width / frmPrintOut.PrintTextUnit > mlngPrnW Then
                        If mblnLineBackFlg Then
                            ' If the start column is still inside the printable width, the prefix
                            ' that fit (intCnt - 1 characters) is drawn, Y moves down one line,
                            ' and the rest is kept for the next pass. Otherwise the start moves
                            ' back to the left margin and measuring continues from there.
                            If intStartPos < mlngPrnW Then
                                ' A line-back piece is drawn at the Y of the previously drawn line
                                ' rather than at the current Y.
                                mintCurrentY = mintLineBack
                                mintCurrentX = intStartPos
                                mintLineBack = mintCurrentY
                                e.Graphics.DrawString(Left(strBuff, intCnt - 1), fntPrint, Brushes.Black, mintCurrentX * frmPrintOut.PrintTextUnit, mintCurrentY * frmPrintOut.PrintTextUnit)
                                ' Y advances by the font height divided by PrintFontScale,
                                ' truncated, which removes the scaling applied when the font was
                                ' built.
                                mintCurrentY = mintCurrentY + Fix(fntPrint.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale)
                                strBuff = Right(strBuff, Len(strBuff) - (intCnt - 1))
                                Exit For
                            End If
                            intStartPos = mintLeftMargin
                        Else
                            If intStartPos < mlngPrnW Then
                                mintCurrentX = intStartPos
                                mintLineBack = mintCurrentY
                                e.Graphics.DrawString(Left(strBuff, intCnt - 1), fntPrint, Brushes.Black, mintCurrentX * frmPrintOut.PrintTextUnit, mintCurrentY * frmPrintOut.PrintTextUnit)
                                mintCurrentY = mintCurrentY + Fix(fntPrint.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale)
                                strBuff = Right(strBuff, Len(strBuff) - (intCnt - 1))
                                Exit For
                            End If
                            intStartPos = mintLeftMargin
                        End If
                    End If
                Next intCnt

                ' True when no prefix overflowed, so intCnt ended at Len + 1. It is also true
                ' after a wrap when the break index exceeds the shortened remainder's length; that
                ' remainder is then drawn at once at the current start.
                If intCnt > Len(strBuff) Then
                    If mblnLineBackFlg Then
                        mintCurrentY = mintLineBack
                    End If
                    mintCurrentX = intStartPos
                    ' Remembers this line's Y so a following line-back item can be drawn beside
                    ' it.
                    mintLineBack = mintCurrentY
                    e.Graphics.DrawString(strBuff, fntPrint, Brushes.Black, mintCurrentX * frmPrintOut.PrintTextUnit, mintCurrentY * frmPrintOut.PrintTextUnit)
                    mintCurrentY = mintCurrentY + Fix(fntPrint.GetHeight(e.Graphics) / frmPrintOut.PrintFontScale)
                    strBuff = ""
                End If
            Loop
        End If

        ' A same-line request applies to one call only.
        mblnLineBackFlg = False
        fntPrint.Dispose()
    End Sub

    Private Sub NewPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Only signals that another page follows and counts it; callers see HasMorePages, stop and
        ' save their position.
        e.HasMorePages = True
        mintPageNum = mintPageNum + 1
    End Sub

    Private Function PrintHeader(ByVal intFileNo As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        On Error GoTo ErrorHandler

        Dim fntPrint As New Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints * frmPrintOut.PrintFontScale, FontStyle.Bold Or FontStyle.Italic)
        Dim strMsg As String

        ' The header is drawn only in page mode; in file mode the function just returns True.
        If intFileNo = 0 Then
            Dim strText As String
            ' Right-aligns the page label: its measured width, converted by PrintTextUnit, is
            ' subtracted from mlngPrnW, and the label sits one line pitch (mlngFonH) from the top.
            mintCurrentX = mlngPrnW - e.Graphics.MeasureString("Page " & mintPageNum, fntPrint).Width / frmPrintOut.PrintTextUnit
            mintCurrentY = mlngFonH
            e.Graphics.DrawString("Page " & mintPageNum, fntPrint, Brushes.Black, mintCurrentX * frmPrintOut.PrintTextUnit, mintCurrentY * frmPrintOut.PrintTextUnit)
            strText = " "
            ' Printing a blank item at the label's Y moves the cursor below the header row before
            ' the body starts.
            Call PrintString(strText, mintLeftMargin, intFileNo, e)
        End If

        PrintHeader = True
        fntPrint.Dispose()
        Exit Function

' Any runtime error plays the warning sound when sound is enabled, shows resource message 10071
' and returns False.
ErrorHandler:
        If gintSoundOnOff <> 0 Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
        End If
        strMsg = VB6.LoadResString(10071)
        gintResult = MsgBox(strMsg, MsgBoxStyle.Critical, "PrintHeader")
        Return False
    End Function

    Private Function PrintInit(ByVal strFileName As String, ByRef intSelectText As Short, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        On Error GoTo ErrorHandler

        Dim fntPrint As New Font(gfrmPrintOut.Font.Name, gfrmPrintOut.Font.SizeInPoints, FontStyle.Regular)
        Dim objFile, objFso As Object
        Dim strMsg As String

        ' intSelectText is ByRef. A nonzero value on entry requests file output and is replaced by
        ' the file number opened here, which later calls pass as intFileNo. Zero requests page
        ' output.
        If intSelectText <> 0 Then
            ' An existing file is deleted through the Scripting.FileSystemObject COM object. It is
            ' then reopened for output under a free file number, with LockWrite keeping other
            ' writers out while it is open.
            If Dir(strFileName, FileAttribute.Normal) <> "" Then
                objFso = CreateObject("Scripting.FileSystemObject")
                objFile = objFso.GetFile(strFileName)
                objFile.Delete()
                objFso = Nothing
                objFile = Nothing
            End If
            intSelectText = FreeFile()
            FileOpen(intSelectText, strFileName, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
            mstrTextOutBuff = ""
            ' Text output uses a 3-space left margin, while page output below uses 10 units.
            mintLeftMargin = 3
        Else
            ' Line pitch is the unscaled font height plus 10. The line count is the page height in
            ' millimetres plus 50, divided by that pitch; the printable width is the page width in
            ' millimetres less 15. For bounds 1100 by 850 that gives 279 and 215 mm; with pitch
            ' 14, Int(329 / 14) = 23 lines and width 200.
            mlngFonH = fntPrint.GetHeight(e.Graphics) + 10
            mlngMaxLine = Int((ConvMillimeters(e.PageBounds.Height) + 50) / mlngFonH)
            mlngPrnH = mlngFonH * mlngMaxLine
            mlngPrnW = ConvMillimeters(e.PageBounds.Width) - 15
            mintPageNum = 1
            mintLeftMargin = 10
            mblnLineBackFlg = False
            mintLineBack = 0
        End If

        ' These counters are reset for both output modes.
        mintCnt = 0
        mintPos = 0
        mintPosSub = 0
        mintGrCnt = 0
        fntPrint.Dispose()
        Return True

ErrorHandler:
        If gintSoundOnOff <> 0 Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
        End If
        ' File requests report message 10072 and page requests 10071.
        If intSelectText > 0 Then
            strMsg = VB6.LoadResString(10072)
        Else
            strMsg = VB6.LoadResString(10071)
        End If
        gintResult = MsgBox(strMsg, MsgBoxStyle.Critical, "PrintInit")
        Return False
    End Function

    Private Function ConvMillimeters(ByVal intInchesData As Integer) As Integer
        ' For PageBounds values, which are hundredths of an inch, multiplying by 2.54 / 10 gives
        ' millimetres, truncated by Fix. For example, 850 gives 215.9 and then 215. CShort raises
        ' an overflow for inputs above 32767.
        ConvMillimeters = Fix(CShort(intInchesData) * 2.54 / 10)
    End Function

End Class
