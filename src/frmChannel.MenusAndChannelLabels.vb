' Sets up the channel-edit grid and handles its menu commands. blnChanIniSet runs first: it picks
' the row count and which columns are disabled from gstrRadioSelect, sizes typCounter and the
' scrollbar to match, loads the fixed CTC/DCS tables, and numbers the RX/TX row pairs. The menu
' handlers then work on the row at mintCurrentIndex. AutoSet checks that row's frequency before
' opening the auto-set dialog, delete blanks the row, and exit runs the row's Leave validators
' before closing. mstrOverWr is shared between the delete handler and the AutoSet double-period
' check. Each Popup handler just forwards to the matching Click handler.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form

    'タイプリアライズ対応 追加

    Public Overloads Sub mnuAutoSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAutoSet.Click
        Dim i As Short
        Dim intLeng As Short
        Dim intPeriod As Short
        Dim strChar As String
        Dim strErrMsg As String
        Dim strWku As String

        ' Any runtime error in this routine jumps to the handler at the end, which reports
        ' Err.Description and clears the error, so no exception escapes the menu click.
        On Error GoTo mnuAutoSet_Click_Error

        ' A fresh dialog instance is built on every click, and both branches show it modally with
        ' this form as owner.
        Dim frmAutoSet2 As New frmAutoSet()

        ' An empty frequency skips the character and period checks. blnInputCheck runs, its result
        ' goes to gblnResult, and the dialog opens either way.
        If txtFrequency(mintCurrentIndex).Text = "" Then
            '新規データの場合
            gblnResult = blnInputCheck(mintCurrentIndex)
            mblnCancelActivate = False
            frmAutoSet2.Owner = Me
            frmAutoSet2.ShowDialog()
        Else
            ' The five-decimal pattern pads numeric text, so "145.5" becomes "145.50000". The
            ' character scan below then works on that formatted text.
            txtFrequency(mintCurrentIndex).Text = VB6.Format(txtFrequency(mintCurrentIndex).Text, "####0.00000")
            '周波数フォーマット処理(先頭側)
            intLeng = Len(txtFrequency(mintCurrentIndex).Text)
            ' Each character is checked through its 1-based position. Anything other than a digit
            ' or a period stops the routine without opening the dialog, so "-5" fails on the minus
            ' sign and "1,5" fails on the comma.
            For i = 1 To intLeng
                strChar = Mid(txtFrequency(mintCurrentIndex).Text, i, 1)
                Select Case strChar
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "."
                    Case Else
                        If gintSoundOnOff <> 0 Then
                            strWku = gstrMediaPath & gstrInformation
                            'パスに全角文字が入ると音が鳴らないため、下の行に変更
                            glngPlaySoundA = sndPlaySound(strWku, 2)
                        End If
                        ' The two resource strings are joined with vbCr, so the message shows as
                        ' two lines.
                        strErrMsg = VB6.LoadResString(10032) & vbCr & VB6.LoadResString(10033)
                        'エラーメッセージ(10032)
                        'Frequency needs to be a numeric value or decimal point.   
                        '周波数には数値または小数点が必要です。
                        gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "mnuAutoSet_Click")
                        ' This failure leaves the field blank. The double-period failure below
                        ' puts mstrOverWr back instead.
                        txtFrequency(mintCurrentIndex).Text = ""
                        txtFrequency(mintCurrentIndex).Focus()
                        Exit Sub
                End Select
            Next

            '周波数にピリオドが２個以上あり
            intPeriod = InStr(txtFrequency(mintCurrentIndex).Text, ".")
            ' With Option Strict Off, False compares as 0. Any nonzero position from the second
            ' InStr therefore means at least two periods.
            If InStr(intPeriod + 1, txtFrequency(mintCurrentIndex).Text, ".") <> False Then
                If gintSoundOnOff <> 0 Then
                    strWku = gstrMediaPath & gstrInformation
                    'パスに全角文字が入ると音が鳴らないため、下の行に変更
                    glngPlaySoundA = sndPlaySound(strWku, 2)
                End If
                strErrMsg = VB6.LoadResString(10032) & vbCr & VB6.LoadResString(10070) 'エラーメッセージ(10032)
                '                                                              'Frequency is not allowed as there are 2 or
                '                                                              'more periods.
                '                                                              '周波数にピリオドが２個以上あり
                gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "mnuAutoSet_Click")
                ' mstrOverWr is restored here, and mnuFreqDel resets it to an empty string. After
                ' a delete, this path leaves the field blank.
                txtFrequency(mintCurrentIndex).Text = mstrOverWr
                txtFrequency(mintCurrentIndex).Focus()
                Exit Sub
            End If

            ' The dialog opens only if blnCalcEachFreq succeeds for this row. On success the text
            ' is put back into the five-decimal pattern before defaults are filled in.
            If blnCalcEachFreq(mintCurrentIndex) = True Then
                '周波数フォーマット処理再び
                txtFrequency(mintCurrentIndex).Text = VB6.Format(txtFrequency(mintCurrentIndex).Text, "####0.00000")

                ' Each default is written only when its field is empty, and mostly only when it is
                ' enabled, so values the user already typed are never overwritten.
                If txtWideNarrow(mintCurrentIndex).Enabled = True And txtWideNarrow(mintCurrentIndex).Text = "" Then
                    txtWideNarrow(mintCurrentIndex).Text = "Nrw"
                End If
                ' Mode and Scan defaults apply only to RX rows. The Scan default does not check
                ' Enabled, so it also fills a disabled Scan box on an RX row.
                If labChanParaTxRx(mintCurrentIndex).Text = "RX" And txtMode(mintCurrentIndex).Enabled = True And txtMode(mintCurrentIndex).Text = "" Then
                    txtMode(mintCurrentIndex).Text = "Simp"
                End If
                If labChanParaTxRx(mintCurrentIndex).Text = "RX" And txtScan(mintCurrentIndex).Text = "" Then
                    txtScan(mintCurrentIndex).Text = "OFF"
                End If
                If txtTxPower(mintCurrentIndex).Enabled = True And txtTxPower(mintCurrentIndex).Text = "" Then
                    txtTxPower(mintCurrentIndex).Text = "High"
                End If
                If txtPMFM(mintCurrentIndex).Enabled = True And txtPMFM(mintCurrentIndex).Text = "" Then
                    txtPMFM(mintCurrentIndex).Text = "Norm"
                End If
                If labChanParaTxRx(mintCurrentIndex).Text = "Flat" Then
                End If
            Else
                ' A frequency that cannot be calculated gets the attention sound and an
                ' exclamation box instead of the information sound used above. The field is then
                ' blanked and the dialog is not shown.
                If gintSoundOnOff <> 0 Then
                    strWku = gstrMediaPath & gstrAttention
                    'パスに全角文字が入ると音が鳴らないため、下の行に変更
                    glngPlaySoundA = sndPlaySound(strWku, 2)
                End If
                strErrMsg = VB6.LoadResString(10031) 'エラーメッセージ(10031)
                'Not possible because frequency cannot be
                'calculated!

                gintResult = MsgBox(strErrMsg, MsgBoxStyle.Exclamation, "mnuAutoSet_Click")

                txtFrequency(mintCurrentIndex).Text = "" 'No frequency entry.  Make blank.
                txtFrequency(mintCurrentIndex).Focus()
                Exit Sub
            End If
            ' This point is reached only after the character check, the single-period check and
            ' blnCalcEachFreq have all passed.
            mblnCancelActivate = False
            frmAutoSet2.Owner = Me
            frmAutoSet2.ShowDialog()
        End If
        Exit Sub

        '---------------------------------------------------------------------
        'ＡｕｔｏＳｅｔ　メニューボタンクリックエラー処理
        '---------------------------------------------------------------------
mnuAutoSet_Click_Error:
        ' The box title is Err.Source plus a space plus resource string 10076. After Err.Clear,
        ' control falls out of the Sub.
        MsgBox(Err.Description, , Err.Source & Space(1) & VB6.LoadResString(10076))
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Opening the menu acts exactly like clicking it, so the help frame toggles on either event.
    ''' </summary>
    Public Sub mnuEditHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditHelp.Popup
        mnuEditHelp_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' The help frame toggles only while the reference frame is hidden; otherwise the click does
    ''' nothing.
    ''' </summary>
    Public Sub mnuEditHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditHelp.Click
        If fraReference.Visible = False Then
            If fraHelp.Visible = False Then
                ' The positions are given in twips and converted to pixels. The shadow sits 180
                ' twips below the help frame's top (1380 against 1200).
                fraHelp.Top = CInt(VB6.TwipsToPixelsY(1200))
                picShadow.Top = CInt(VB6.TwipsToPixelsY(1380))
                fraHelp.Visible = True
            Else
                ' Hiding also hides the shadow, but showing does not set the shadow's visibility.
                fraHelp.Visible = False
                picShadow.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three Leave validators run in a fixed order against the current row. If one sets
    ''' mblnCtlEFlg, the rest are skipped and the form stays open, so Close runs only when
    ''' frequency, CTCSS and DCS all pass.
    ''' </summary>
    Private Sub mnuExit_Click()
        Call txtFrequency_Leave(txtFrequency(mintCurrentIndex), New System.EventArgs())
        If mblnCtlEFlg = True Then Exit Sub
        Call txtCTCSS_Leave(txtCTCSS(mintCurrentIndex), New System.EventArgs())
        If mblnCtlEFlg = True Then Exit Sub
        Call txtDCS_Leave(txtDCS(mintCurrentIndex), New System.EventArgs())
        If mblnCtlEFlg = True Then Exit Sub
        Me.Close()
    End Sub

    Public Sub mnuFreqDel_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFreqDel.Popup
        mnuFreqDel_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuFreqDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFreqDel.Click
        ' The check keeps mintCurrentIndex within 0 to 15, the control-array slots this handler
        ' clears. Any other index leaves everything unchanged.
        If 0 <= mintCurrentIndex And mintCurrentIndex <= 15 Then
            txtFrequency(mintCurrentIndex).Text = ""
            txtPrescaler(mintCurrentIndex).Text = ""
            txtReference(mintCurrentIndex).Text = ""
            txtWideNarrow(mintCurrentIndex).Text = ""
            txtMode(mintCurrentIndex).Text = ""
            txtScan(mintCurrentIndex).Text = ""
            txtTxPower(mintCurrentIndex).Text = ""
            txtCTCSS(mintCurrentIndex).Text = ""
            txtPMFM(mintCurrentIndex).Text = ""
            txtDCS(mintCurrentIndex).Text = ""
            txtINV(mintCurrentIndex).Text = ""
            ' &HC0C0C0 is OLE grey (192,192,192), the back colour used throughout this file for
            ' disabled cells. The cleared INV cell goes back to that look.
            txtINV(mintCurrentIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            txtSH(mintCurrentIndex).Text = ""
            txtSR(mintCurrentIndex).Text = ""
            txtName(mintCurrentIndex).Text = ""
            txtDigiAna(mintCurrentIndex).Text = ""
            txtNAC(mintCurrentIndex).Text = ""
            txtTGID(mintCurrentIndex).Text = ""
            txtTGIDName(mintCurrentIndex).Text = ""
            txtALGID(mintCurrentIndex).Text = ""
            txtKEYID(mintCurrentIndex).Text = ""
            ' Clearing mstrOverWr means a later double-period error in AutoSet restores an empty
            ' frequency rather than an older value.
            mstrOverWr = ""
        End If
    End Sub

    Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        mnuHelp_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        ' Errors from opening the help file jump to the empty label, so a missing or unreadable
        ' file fails silently.
        On Error GoTo mnuHelp_Click_Error
        ' Help opens on the keyword index at the "Channel Menu" entry.
        Help.ShowHelp(Me, "FR9000_HTMLHelp.chm", HelpNavigator.KeywordIndex, "Channel Menu")
        Exit Sub
mnuHelp_Click_Error:
    End Sub

    ''' <summary>
    ''' blnChanIniSet stores the IF as both Single and a whole number of Hz, then configures the
    ''' grid. A failure to load a fixed table ends the application through End, so the function
    ''' returns only True.
    ''' </summary>
    Public Function blnChanIniSet(ByVal sngIF As Single) As Boolean
        Dim i As Short
        Dim intCount As Short
        Dim strErrMsg As String
        Dim strWku As String

        msngIfFreq = sngIF
        ' A Single holds 73.35 only approximately, so multiplying by 1000000 could miss 73350000
        ' by a few units. Both signs of that value are therefore set exactly, and any other IF
        ' goes through CLng rounding.
        If sngIF = 73.35F Then
            mdblIfFreq = 73350000
        ElseIf sngIF = -73.35F Then
            mdblIfFreq = -73350000
        Else
            mdblIfFreq = CLng(msngIfFreq * 1000000)
        End If

        ' Each case sets mintMaxMapByte (the last row index), the scrollbar range, the typCounter
        ' size, the columns to disable and the CTC/DCS tables to read.
        Select Case gstrRadioSelect
            Case 0
                mintMaxMapByte = 999
                ' In WinForms the highest reachable scroll value is Maximum - LargeChange + 1, so
                ' this formula lets the top row reach mintMaxMapByte - mintShowMaxLine. If
                ' mintShowMaxLine is 15 and LargeChange is 16, Maximum is 999 and the last page
                ' shows rows 984 to 999.
                vscChanPara.Maximum = (999 - mintShowMaxLine + vscChanPara.LargeChange - 1)
                ' ReDim gives indexes 0 to mintMaxMapByte, for example 1000 entries (500 RX/TX
                ' pairs) when mintMaxMapByte is 999.
                ReDim typCounter(mintMaxMapByte)
                For i = 0 To mintShowMaxLine
                    txtINV(i).Enabled = False
                    txtINV(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtEncryption(i).Enabled = False
                    txtEncryption(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    If gintDSPUse = 0 Then
                        txtDigiAna(i).Enabled = False
                        txtDigiAna(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtNAC(i).Enabled = False
                        txtNAC(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtThrough(i).Enabled = False
                        txtThrough(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    End If
                    ' Odd rows lose mode, SH, name and the talk-group and encryption columns. Even
                    ' rows lose only the talk-group and encryption columns, and only when
                    ' gintDSPUse is 0.
                    If i Mod 2 <> 0 Then
                        txtMode(i).Enabled = False
                        txtMode(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtSH(i).Enabled = False
                        txtSH(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtName(i).Enabled = False
                        txtName(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtTGID(i).Enabled = False
                        txtTGID(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtTGIDName(i).Enabled = False
                        txtTGIDName(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtALGID(i).Enabled = False
                        txtALGID(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtKEYID(i).Enabled = False
                        txtKEYID(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtEncryption(i).Enabled = False
                        txtEncryption(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtEncryptionOnly(i).Enabled = False
                        txtEncryptionOnly(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    ElseIf gintDSPUse = 0 Then
                        txtTGID(i).Enabled = False
                        txtTGID(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtTGIDName(i).Enabled = False
                        txtTGIDName(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtALGID(i).Enabled = False
                        txtALGID(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtKEYID(i).Enabled = False
                        txtKEYID(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtEncryption(i).Enabled = False
                        txtEncryption(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtEncryptionOnly(i).Enabled = False
                        txtEncryptionOnly(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    End If
                Next
                ' The DCS table is read only after the CTC table loads, because of the ElseIf. A
                ' failed read plays the warning sound, names the file in a critical box and then
                ' stops the whole program with End.
                If oFileControl.blnGetStringData("", mCTC71BSFIXEDDATA, mstrFixedCTC, 52) = False Then
                    If gintSoundOnOff <> 0 Then
                        strWku = gstrMediaPath & gstrWorning
                        glngPlaySoundA = sndPlaySound(strWku, 2)
                    End If
                    strErrMsg = VB6.LoadResString(10015) & vbCr & "FileName:CTC71BSFixedData.dat" & vbCr & VB6.LoadResString(10016)
                    gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                ElseIf oFileControl.blnGetStringData("", mDCS71BSFIXEDDATA, mstrFixedDCS, 83) = False Then
                    If gintSoundOnOff <> 0 Then
                        strWku = gstrMediaPath & gstrWorning
                        glngPlaySoundA = sndPlaySound(strWku, 2)
                    End If
                    strErrMsg = VB6.LoadResString(10015) & vbCr & "FileName:DCS71BSFixedData.dat" & vbCr & VB6.LoadResString(10016)
                    gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                End If
            Case 1
                ' Bit value 2 of gbytMemoryMap(801) chooses between 200 rows (index 199) and 400
                ' rows (index 399).
                If (gbytMemoryMap(801) And 2) = 2 Then
                    mintMaxMapByte = 199
                    vscChanPara.Maximum = (199 - mintShowMaxLine + vscChanPara.LargeChange - 1)
                Else
                    mintMaxMapByte = 399
                    vscChanPara.Maximum = (399 - mintShowMaxLine + vscChanPara.LargeChange - 1)
                End If
                ReDim typCounter(mintMaxMapByte)
                ' Header labels 5 and 9 are greyed for this case only. Case 2 greys label 12
                ' instead.
                labChanParaEdit(5).Enabled = False
                labChanParaEdit(9).Enabled = False
                For i = 0 To mintShowMaxLine
                    txtMode(i).Enabled = False
                    txtMode(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtINV(i).Enabled = False
                    txtINV(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtPMFM(i).Enabled = False
                    txtPMFM(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Next
                ' Starting at 1 with Step 2 touches only the odd rows, which the numbering loop
                ' below makes the TX rows.
                For i = 1 To mintShowMaxLine Step 2
                    txtSH(i).Enabled = False
                    txtSH(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Next
                If oFileControl.blnGetStringData("", mCTC6KENFIXEDDATA, mstrFixedCTC, 55) = False Then
                    If gintSoundOnOff <> 0 Then
                        strWku = gstrMediaPath & gstrWorning
                        glngPlaySoundA = sndPlaySound(strWku, 2)
                    End If
                    strErrMsg = VB6.LoadResString(10015) & vbCr & "FileName:CTC6KENFixedData.dat" & vbCr & VB6.LoadResString(10016)
                    gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                ElseIf oFileControl.blnGetStringData("", mDCS6KENFIXEDDATA, mstrFixedDCS, 104) = False Then
                    If gintSoundOnOff <> 0 Then
                        strWku = gstrMediaPath & gstrWorning
                        glngPlaySoundA = sndPlaySound(strWku, 2)
                    End If
                    strErrMsg = VB6.LoadResString(10015) & vbCr & "FileName:DCS6KENFixedData.dat" & vbCr & VB6.LoadResString(10016)
                    gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                End If
            Case 2
                mintMaxMapByte = 197
                vscChanPara.Maximum = (197 - mintShowMaxLine + vscChanPara.LargeChange - 1)
                ReDim typCounter(mintMaxMapByte)
                labChanParaEdit(12).Enabled = False
                For i = 0 To mintShowMaxLine
                    txtINV(i).Enabled = False
                    txtINV(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtSH(i).Enabled = False
                    txtSH(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Next
                For i = 1 To mintShowMaxLine Step 2
                    txtWideNarrow(i).Enabled = False
                    txtWideNarrow(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtMode(i).Enabled = False
                    txtMode(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Next
                If oFileControl.blnGetStringData("", mCTC51BSFIXEDDATA, mstrFixedCTC, 55) = False Then
                    If gintSoundOnOff <> 0 Then
                        strWku = gstrMediaPath & gstrWorning
                        glngPlaySoundA = sndPlaySound(strWku, 2)
                    End If
                    strErrMsg = VB6.LoadResString(10015) & vbCr & "FileName:CTC51BSFixedData.dat" & vbCr & VB6.LoadResString(10016)
                    gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                ElseIf oFileControl.blnGetStringData("", mDCS51BSFIXEDDATA, mstrFixedDCS, 104) = False Then
                    If gintSoundOnOff <> 0 Then
                        strWku = gstrMediaPath & gstrWorning
                        glngPlaySoundA = sndPlaySound(strWku, 2)
                    End If
                    strErrMsg = VB6.LoadResString(10015) & vbCr & "FileName:DCS51BSFixedData.dat" & vbCr & VB6.LoadResString(10016)
                    gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                End If
        End Select

        ' This loop runs for every case. Tx power is disabled on each even (RX) row and Scan on
        ' the odd (TX) row after it, which assumes the visible rows come in RX/TX pairs.
        For i = 0 To mintShowMaxLine Step 2
            txtTxPower(i).Enabled = False
            txtTxPower(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            txtScan(i + 1).Enabled = False
            txtScan(i + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        Next

        ' Each even index starts a channel. Right("00" & n, 3) pads the number to three digits, so
        ' 1 becomes "001", 12 becomes "012" and 100 stays "100". The paired odd row gets no number
        ' and is marked TX.
        intCount = 0
        ' Stepping by 2 up to the odd mintMaxMapByte means i + 1 reaches the last index exactly,
        ' for example i = 998 and i + 1 = 999.
        For i = 0 To mintMaxMapByte Step 2
            intCount = intCount + 1
            gstrChanParaNo(i) = VB.Right("00" & intCount, 3)
            gstrChanParaTxRx(i) = "RX"
            ' Both counter fields of every row are zeroed, so rows left over from a previous setup
            ' do not keep stale values.
            typCounter(i).PROGRAMBLE = 0
            typCounter(i).SWALLOW = 0
            gstrChanParaNo(i + 1) = ""
            gstrChanParaTxRx(i + 1) = "TX"
            typCounter(i + 1).PROGRAMBLE = 0
            typCounter(i + 1).SWALLOW = 0
        Next

        For i = 0 To mintShowMaxLine
            ' The "##0" format drops the padding on screen, so "001" shows as 1 and a TX row's
            ' blank number stays blank.
            labChanParaNo(i).Text = VB6.Format(gstrChanParaNo(i), "##0")
            labChanParaTxRx(i).Text = gstrChanParaTxRx(i)
        Next

        ' mintEventAction goes back to 0 once the grid is set up. This line is reached only when
        ' every table loaded, since failures end the program.
        mintEventAction = 0
        blnChanIniSet = True
    End Function

    Public Function blnChanLabChange(ByVal intStRes As Short) As Boolean
        Dim i As Short

        ' Header labels 0 to 13 take consecutive resource strings starting at intStRes. With
        ' intStRes 2000, label 0 gets string 2000 and label 13 gets string 2013.
        For i = 0 To 13
            labChanParaEdit(i).Text = VB6.LoadResString(i + intStRes)
        Next
        blnChanLabChange = True
    End Function

    Public Function blnChanLabColor(ByVal strColorCode As String) As Boolean
        Dim i As Short

        ' Labels 0 to 26 are recoloured except indexes 21 to 23, which keep their current colour.
        For i = 0 To 26
            Select Case i
                Case 21 To 23
                Case Else
                    ' Val reads the colour text, including the "&H" hex form, so "&HFF" gives 255.
                    ' Non-numeric text gives 0, which is black as an OLE colour.
                    labChanParaEdit(i).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(strColorCode)))
            End Select
        Next
        blnChanLabColor = True
    End Function

End Class
