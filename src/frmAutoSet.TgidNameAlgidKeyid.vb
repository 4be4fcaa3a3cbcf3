' Handles focus, key and mouse events for three per-row text box arrays (a TGID name, an ALGID and
' a KEYID) and for the ALGID option buttons of the auto-set form. Every Enter handler records the
' row in mintCurrentIndex, hides every popup frame and runs blnInputCheck. If that row's frequency
' box is empty, focus goes back to it; otherwise Panel2 scrolls so the field is in view. KeyPress
' filters characters, and KeyUp moves between fields through blnValidControl and blnSetCursor,
' passing controls through the shared gobjCurrentCont, gobjBeforeCont and gobjAfterCont slots and
' clearing them after each use. mstrALGID and mstrKEYID hold the last accepted values, which the
' ALGID and KEYID handlers write back into their boxes.
Option Strict Off
Option Explicit On

Partial Friend Class frmAutoSet
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' OLE colour value, passed to ColorTranslator.FromOle to repaint the Encryption box when DES
    ''' or AES enables it; the disabled state uses &amp;HC0C0C0 instead.
    ''' </summary>
    Private Const vbWhite As Integer = &HFFFFFF

    'TGIDName
    Private Sub txtTGIDName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGIDName.Enter
        ' Every handler in this file gets its row from the control array, and that row index
        ' addresses the matching txtFrequency, txtALGID, txtKEYID and txtEncryption boxes.
        Dim Index As Short = txtTGIDName.GetIndex(eventSender)

        ' Later handlers, including optALGID_CheckedChanged and the KeyUp navigation, act on the
        ' row stored here rather than on their own sender, so it must be set before any popup can
        ' be used.
        mintCurrentIndex = Index

        'ifEnterで基本、全ての画面が非表示になる
        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False
        gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
        gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
        gfrmChannel.fraHelp.Visible = False
        fraDigiAna.Visible = False
        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False
        gfrmChannel.picShadow.Visible = False

        'Radio1,2,3でEnter
        gblnResult = blnInputCheck(Index)

        ' A row without a frequency may not be edited, so focus is pushed back to the frequency
        ' box and the caret position and scrolling below are skipped.
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else
            ' The caret position is saved so KeyUp can tell whether an arrow key left the caret at
            ' the edge of the text, which is what lets it move to another field.
            mintKeyDownSelPos = txtTGIDName(Index).SelectionStart
            ' The visible strip spans HScrollBar1.Value to Value + Panel1.Width. For example, with
            ' Value 0, Panel1.Width 600, Left 550 and Width 100, the right edge 650 is past 600,
            ' so the view scrolls right by one mintDeltaScroll step, clamped to the scrollbar
            ' range.
            If HScrollBar1.Value + Panel1.Width < txtTGIDName(Index).Left + txtTGIDName(Index).Width Then
                HScrollBar1.Value = Math.Min(HScrollBar1.Value + mintDeltaScroll, HScrollBar1.Maximum)
                ' Panel2 holds the fields and is moved left by the scroll amount, so that amount
                ' of content is hidden off the left side.
                Panel2.Left = -HScrollBar1.Value
            ElseIf txtTGIDName(Index).Left < HScrollBar1.Value Then
                HScrollBar1.Value = Math.Max(HScrollBar1.Value - mintDeltaScroll, HScrollBar1.Minimum)
                Panel2.Left = -HScrollBar1.Value
            End If
        End If

    End Sub

    Private Sub txtTGIDName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTGIDName.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Dividing KeyData by &H10000 shifts the Shift, Control and Alt modifier bits down into a
        ' small VB6-style shift mask.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtTGIDName.GetIndex(eventSender)
        ' The whole control array, not a single box, is passed to blnCurSolCtrl.
        gobjCurrentCont = txtTGIDName

        ' When blnCurSolCtrl returns False, the key is not processed further here and the shared
        ' slot is cleared.
        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        '入力チェックをおこなう
        gblnResult = blnInputCheck(Index)

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else
            mintKeyDownSelPos = txtTGIDName(Index).SelectionStart
        End If

    End Sub

    Private Sub txtTGIDName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTGIDName.KeyPress
        Dim Index As Short = txtTGIDName.GetIndex(eventSender)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Backspace always passes. Any other character is kept only if it is in the allowed set:
        ' letters, digits, space and the listed punctuation.
        If KeyAscii <> System.Windows.Forms.Keys.Back Then
            If InStr(" 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz.-+*=?<>,[]()#\_:;%$!", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If

        If KeyAscii = 0 Then
            ' Setting Handled drops the rejected character, so it never reaches the text box.
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtTGIDName_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTGIDName.KeyUp
        Dim keycode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short
        Dim intPrevIndex As Short

        Index = txtTGIDName.GetIndex(eventSender)

        Select Case keycode

            Case System.Windows.Forms.Keys.Enter

                ' Enter on an empty name does nothing. Otherwise focus goes to the next field that
                ' blnValidControl returns for direction 1.
                If txtTGIDName(Index).Text <> "" Then   '未指定時処理
                    '前項目チェック

                    gobjAfterCont = blnValidControl(mintCurrentIndex, txtTGIDName(mintCurrentIndex).Tag, 1)
                    '前項目
                    gobjAfterCont(mintCurrentIndex).Focus()
                    gobjAfterCont = Nothing     '前項目領域開放

                End If

            Case System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right

                ' Up and Down reach this case but fail this test, so here they only move the
                ' caret. Right jumps to another field only if the caret was already at the end at
                ' KeyDown and is still there, and Left only if it was at 0 both times. For
                ' example, in "AB", Right from position 2 leaves the field, but Right from
                ' position 1 only moves the caret.
                If (keycode = System.Windows.Forms.Keys.Right And (mintKeyDownSelPos = Len(txtTGIDName(Index).Text) And Len(txtTGIDName(Index).Text) <= txtTGIDName(Index).SelectionStart)) Or (keycode = System.Windows.Forms.Keys.Left And (mintKeyDownSelPos = 0 And txtTGIDName(Index).SelectionStart = 0)) Then

                    '前非表示コントロール退避
                    intPrevIndex = mintCurrentIndex

                    '自コントロールをカレントコントロールとする
                    gobjCurrentCont = txtTGIDName(Index)

                    '自コントロールから前方の連続する非表示コントロールを取得
                    gobjBeforeCont = blnValidControl(mintCurrentIndex, txtTGIDName(Index).Tag, -1)
                    '自コントロール
                    gobjAfterCont = blnValidControl(intPrevIndex, txtTGIDName(Index).Tag, 1)
                    '前項目
                    gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intPrevIndex), keycode)

                    ' The shared slots are released so that a later handler never sees stale
                    ' controls.
                    gobjCurrentCont = Nothing
                    gobjBeforeCont = Nothing
                    gobjAfterCont = Nothing     '前項目領域開放

                End If
        End Select
    End Sub

    Private Sub txtTGIDName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGIDName.Leave
        Dim Index As Short = txtTGIDName.GetIndex(eventSender)
    End Sub

    Private Sub txtTGIDName_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTGIDName.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short

        Index = txtTGIDName.GetIndex(eventSender)

        'HELP領域が表示されている場合、非表示にする
        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

    End Sub

    'ALGID
    Private Sub txtALGID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtALGID.Enter
        Dim Index As Short = txtALGID.GetIndex(eventSender)

        mintCurrentIndex = Index

        'ifEnterで基本、全ての画面が非表示になる
        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False
        gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
        gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
        gfrmChannel.fraHelp.Visible = False
        fraDigiAna.Visible = False
        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False
        gfrmChannel.picShadow.Visible = False

        '未指定時
        gblnResult = blnInputCheck(Index)

        ' When no frequency has been entered, the ALGID chooser is not shown.
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else
            '確認用画面表示
            fraALGID.Visible = True
            ' The chooser is placed 52 pixels below the box's top plus 270 twips, going through
            ' twips and back to pixels. At 15 twips per pixel, a box at Top 100 gives 100 + 52 =
            ' 152 px, plus 18 px, for a frame Top of 170.
            fraALGID.Top = Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsY(Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(txtALGID(Index).Top + 52) + 270)

            'オプションボタンの選択
            subOptionSelect()


            ' This snapshot is what KeyUp and Leave write back when the typed text is not one of
            ' the accepted names.
            mstrALGID = txtALGID(Index).Text            'ALGID

            If HScrollBar1.Value + Panel1.Width < txtALGID(Index).Left + txtALGID(Index).Width Then
                ' Unlike the TGID name handler, these steps add or subtract mintDeltaScroll
                ' without clamping to the scrollbar range.
                HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            ElseIf txtALGID(Index).Left < HScrollBar1.Value Then
                HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            End If
        End If

    End Sub

    Private Sub txtALGID_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtALGID.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtALGID.GetIndex(eventSender)

        gobjCurrentCont = txtALGID

        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        '入力チェックをおこなう
        gblnResult = blnInputCheck(Index)

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        End If

    End Sub

    Private Sub txtALGID_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtALGID.KeyUp
        Dim keycode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim OldValue As String
        Dim Index, i, k As Short

        Index = txtALGID.GetIndex(eventSender)

        k = keycode

        ' Number-pad digit keys start at &H60. Subtracting Asc("0"), which is 48, maps them to the
        ' character codes of "0" to "9". For example, NumPad2 gives &H62 = 98, and 98 - 48 = 50,
        ' which is "2". Top-row digit keys already equal their character codes.
        If k >= &H60 Then
            k = k - Asc("0")
        End If

        '入力値が１～３のみ。
        If txtALGID(Index).Text = Chr(k) Then
            OldValue = txtALGID(Index).Text
            Select Case OldValue
                Case "1", "2", "3"
                    ' With Option Strict Off, the string is converted to a number, so "2" selects
                    ' optALGID(1), the DES button. Clearing and then setting Checked makes
                    ' CheckedChanged fire with Checked True even when that button was already
                    ' selected, which applies the choice and moves focus.
                    optALGID(OldValue - 1).Checked = False
                    optALGID(OldValue - 1).Checked = True
                    Return
                Case Else

            End Select
        End If

        ' Any other key is handled as navigation, and the row index is captured before
        ' blnValidControl runs.
        i = mintCurrentIndex
        'ALGID
        gobjCurrentCont = txtALGID(Index)

        gobjBeforeCont = blnValidControl(mintCurrentIndex, txtALGID(Index).Tag, -1)

        gobjAfterCont = blnValidControl(i, txtALGID(Index).Tag, 1)

        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(i), keycode)


        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing     '前項目領域開放
        ' Whatever was typed is thrown away: the box is reset to the last accepted ALGID and fully
        ' selected, so the field effectively works as a picker.
        txtALGID(Index).Text = mstrALGID
        txtALGID(Index).SelectionStart = 0
        txtALGID(Index).SelectionLength = Len(txtALGID(Index).Text)

    End Sub

    Private Sub txtALGID_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtALGID.Leave
        Dim Index As Short = txtALGID.GetIndex(eventSender)
        Const ALGIDUnencryption As String = "Unencryption"
        Const ALGIDDES As String = "DES"
        Const ALGIDAES As String = "AES"

        ' Only the three exact names are accepted, and a match becomes the new restore value.
        If txtALGID(Index).Text = ALGIDUnencryption Or txtALGID(Index).Text = ALGIDDES Or txtALGID(Index).Text = ALGIDAES Then
            mstrALGID = txtALGID(Index).Text
            Return
        End If

        'NG時に編集前の値に戻す。
        txtALGID(Index).Text = mstrALGID
    End Sub

    Private Sub txtALGID_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtALGID.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short

        Index = txtALGID.GetIndex(eventSender)

        'HELP領域が表示されている場合、非表示にする
        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        ' Clicking selects the whole ALGID, so the next keystroke replaces it.
        txtALGID(Index).SelectionStart = 0
        txtALGID(Index).SelectionLength = Len(txtALGID(Index).Text)

    End Sub

    '-------------------------------------------------------
    '表示機能数
    '-------------------------------------------------------
    Private Sub optALGID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optALGID.Enter
        Dim Index As Short = optALGID.GetIndex(eventSender)
        ' Calling the CheckedChanged handler directly applies a button's choice when it gets
        ' focus. That handler acts only when the button is checked.
        optALGID_CheckedChanged(optALGID.Item(Index), New System.EventArgs())
    End Sub

    Private Sub optALGID_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optALGID.CheckedChanged
        Dim Index As Short = optALGID.GetIndex(eventSender)

        Const ENCRYPTION_NONE As Short = 0
        Const ENCRYPTION_DES As Short = 1
        Const ENCRYPTION_AES As Short = 2

        ' Unchecking fires this event too, and it is ignored. This is why the clear-then-set
        ' toggle in txtALGID_KeyUp acts only once.
        If eventSender.Checked = True Then

            ' During initialisation, or when mintEventAction is 1, checking a button changes
            ' nothing and does not move focus.
            If mblnInitializing = True Then Exit Sub

            If mintEventAction = 1 Then
                Exit Sub
            End If

            Select Case Index
                Case ENCRYPTION_NONE
                    ' "Unencryption" forces KEYID to "0" and greys out and empties the Encryption
                    ' box. txtKEYID_KeyPress later uses the same name to block all KEYID typing.
                    txtALGID(mintCurrentIndex).Text = "Unencryption"
                    mstrALGID = "Unencryption"
                    txtKEYID(mintCurrentIndex).Text = "0"
                    mstrKEYID = "0"
                    txtEncryption(mintCurrentIndex).Enabled = False
                    txtEncryption(mintCurrentIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                    'Mode → Programming → ALGID → AutoSet 選択後のエンターキー動作
                    'Noneを選択した場合、Encryptionをクリアする
                    txtEncryption(mintCurrentIndex).Text = ""

                Case ENCRYPTION_DES
                    'DESを選択した場合、ALGIDの項目にはDESを記入する
                    txtALGID(mintCurrentIndex).Text = "DES"
                    mstrALGID = "DES"
                    'さらに、KEYIDが0の場合には1にする
                    If txtKEYID(mintCurrentIndex).Text = "0" Then
                        txtKEYID(mintCurrentIndex).Text = "1"
                        mstrKEYID = "0"
                    End If
                    txtEncryption(mintCurrentIndex).Enabled = True
                    txtEncryption(mintCurrentIndex).BackColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
                    ' An existing Encryption setting is kept; only an empty box gets the default
                    ' string.
                    If txtEncryption(mintCurrentIndex).Text = "" Then
                        txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF"
                    End If

                Case ENCRYPTION_AES
                    'AESを選択した場合、ALGIDの項目にはAESを記入する
                    txtALGID(mintCurrentIndex).Text = "AES"
                    mstrALGID = "AES"
                    'さらに、KEYIDが0の場合には1にする
                    If txtKEYID(mintCurrentIndex).Text = "0" Then
                        txtKEYID(mintCurrentIndex).Text = "1"
                        mstrKEYID = "0"
                    End If
                    txtEncryption(mintCurrentIndex).Enabled = True
                    txtEncryption(mintCurrentIndex).BackColor = System.Drawing.ColorTranslator.FromOle(vbWhite)
                    If txtEncryption(mintCurrentIndex).Text = "" Then
                        txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF"
                    End If

            End Select


            ' After a choice, focus moves to the next field after the ALGID of the current row,
            ' and the chooser frame is hidden.
            gobjAfterCont = blnValidControl(mintCurrentIndex, txtALGID(mintCurrentIndex).Tag, 1)
            'ALGID
            gobjAfterCont(mintCurrentIndex).Focus()
            gobjAfterCont = Nothing     '前項目領域開放

            fraALGID.Visible = False

        End If

    End Sub

    'KEYID
    Private Sub txtKEYID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKEYID.Enter
        Dim Index As Short = txtKEYID.GetIndex(eventSender)

        mintCurrentIndex = Index
        'ifEnterで基本、全ての画面が非表示になる
        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False
        gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
        gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
        gfrmChannel.fraHelp.Visible = False
        fraDigiAna.Visible = False
        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False
        gfrmChannel.picShadow.Visible = False

        '未指定時
        gblnResult = blnInputCheck(Index)

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else
            'Radio1,2,3でEnter
            'ALGID未暗号時、KEYIDは0にする
            If txtALGID(Index).Text = "Unencryption" Then
                txtKEYID(Index).Text = "0"
                mstrKEYID = "0"
            End If
            gobjCurrentCont = txtKEYID(Index)
            gblnResult = blnIniCursorPos(gobjCurrentCont)
            gobjCurrentCont = Nothing

            ' The value shown on entry becomes the restore point used by Leave and trimmed by
            ' KeyPress on Backspace.
            mstrKEYID = txtKEYID(Index).Text

            If HScrollBar1.Value + Panel1.Width < txtKEYID(Index).Left + txtKEYID(Index).Width Then
                HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            ElseIf txtKEYID(Index).Left < HScrollBar1.Value Then
                HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            End If

            'enter時全選択
            txtKEYID(Index).SelectionStart = 0
            txtKEYID(Index).SelectionLength = Len(txtKEYID(Index).Text)
        End If

    End Sub

    Private Sub txtKEYID_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKEYID.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtKEYID.GetIndex(eventSender)

        gobjCurrentCont = txtKEYID

        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        '入力チェックをおこなう
        gblnResult = blnInputCheck(Index)

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else
            '未暗号時KEYID入力可能時
            If txtALGID(Index).Text = "Unencryption" Then
                txtKEYID(Index).Text = "0"
                mstrKEYID = "0"
            End If
        End If

    End Sub

    Private Sub txtKEYID_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtKEYID.KeyPress
        Dim Index As Short = txtKEYID.GetIndex(eventSender)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        '未暗号時処理
        If txtALGID(Index).Text = "Unencryption" Then
            KeyAscii = 0
        Else
            'バックスペース以外が押下された場合、処理を続行する
            If KeyAscii <> System.Windows.Forms.Keys.Back Then

                '指定時、もしくは２桁指定時
                If Len(txtKEYID(Index).Text) = 0 Or (Len(txtKEYID(Index).Text) <> 0 And txtKEYID(Index).SelectionLength <> 0) Then
                    '入力値が数字でない場合
                    If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                        KeyAscii = 0
                        '入力値が数字で１桁の場合
                        '(0は不可)
                    ElseIf (txtALGID(Index).Text = "DES" And Chr(KeyAscii) = "0") Or (txtALGID(Index).Text = "AES" And Chr(KeyAscii) = "0") Then
                        KeyAscii = 0
                        '入力値が数字で１桁の場合、ＯＫ
                    Else
                        ' The accepted single digit becomes the restore value.
                        mstrKEYID = Chr(KeyAscii)
                    End If
                Else
                    '0~9 どれか1つが選ばれているか？
                    If Mid(txtKEYID(Index).Text, 1, 1) = "1" Then
                        If Len(txtKEYID(Index).Text) < 2 Then
                            If InStr("0123456", Chr(KeyAscii)) = 0 Then
                                KeyAscii = 0
                                GoTo Exit_SUB
                            End If
                        Else
                            KeyAscii = 0
                            GoTo Exit_SUB
                        End If
                    Else
                        KeyAscii = 0
                        GoTo Exit_SUB
                    End If

                    ' The restore value follows the text that the key will produce.
                    mstrKEYID = txtKEYID(Index).Text & Chr(KeyAscii)

                End If

            Else
                ' Backspace drops the last character of the restore value. It does not look at
                ' where the caret is.
                If Len(mstrKEYID) > 0 Then
                    mstrKEYID = Mid(mstrKEYID, 1, Len(mstrKEYID) - 1)
                End If
            End If
        End If
Exit_SUB:
        ' The GoTo jumps land here, so every rejection goes through the same Handled step.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtKEYID_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKEYID.KeyUp
        Dim keycode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index, i As Short

        Index = txtKEYID.GetIndex(eventSender)

        Select Case keycode

            Case System.Windows.Forms.Keys.Enter

                ' Enter on an empty KEYID does nothing. Any other key, including Enter on a filled
                ' box, falls through to navigation, and blnSetCursor receives the key code.
                If txtKEYID(Index).Text = "" Then   '未指定時処理
                    '何もおこなわない
                    Exit Sub
                End If

        End Select

        i = mintCurrentIndex
        'KEYID
        gobjCurrentCont = txtKEYID(Index)

        gobjBeforeCont = blnValidControl(mintCurrentIndex, txtKEYID(Index).Tag, -1)
        gobjAfterCont = blnValidControl(i, txtKEYID(Index).Tag, 1)

        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(i), keycode)

        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing     '前項目領域開放

        ' After Up or Down, the KEYID is fully selected again.
        If keycode = System.Windows.Forms.Keys.Up Or keycode = System.Windows.Forms.Keys.Down Then
            txtKEYID(Index).SelectionStart = 0
            txtKEYID(Index).SelectionLength = Len(txtKEYID(Index).Text)
        End If

    End Sub

    Private Sub txtKEYID_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKEYID.Leave
        Dim Index As Short = txtKEYID.GetIndex(eventSender)

        'KEYID
        If txtKEYID(Index).Text <> "" Then
            ' On leaving with text present, only when gstrRadioSelect is 0 is the box overwritten
            ' with mstrKEYID; for other radio selections the typed text stays.
            If gstrRadioSelect = 0 Then
                txtKEYID(Index).Text = mstrKEYID
            End If
            Exit Sub
        End If

        'NG時に編集前の値に戻す。
        txtKEYID(Index).Text = mstrKEYID

    End Sub

    Private Sub txtKEYID_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtKEYID.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short

        Index = txtKEYID.GetIndex(eventSender)

        'HELP領域が表示されている場合、非表示にする
        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        ' Clicking selects the whole KEYID, so typing replaces it under the first-digit rules in
        ' KeyPress.
        txtKEYID(Index).SelectionStart = 0
        txtKEYID(Index).SelectionLength = Len(txtKEYID(Index).Text)

    End Sub


End Class
