' Edits the manufacturer ID and unit ID of one of ten group records in mtypP25SetRM71BS, and
' handles closing, help and activation of the form. The group combo picks the record. Each text
' box filters keys in KeyPress and uppercases hex letters in KeyUp. A value is committed on Enter
' or Leave by calling InputDataCheck: on success, with gstrRadioSelect = 0, it is reformatted and
' stored at mintGroupSelect; on failure, SetCondition redraws and focus returns to the box.
' Changing the group only moves mintGroupSelect and redraws, so commits land in the currently
' selected record. Closing tidies each record's SBC flag and then calls WriteMemoryMap.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frmP25Set
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the form has closed, so the records are normalised and written out even if no
    ''' value was committed.
    ''' </summary>
    Private Sub frmP25Set_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Dim lngIndex As Integer

        For lngIndex = 0 To 9

            ' A record keeps M_SBCFunction = "1" only while at least one of the send or receive
            ' flags tested below is also "1". The Then branch is empty and the Else clears the
            ' function flag. For example, a record with M_SBCFunction "1" and every tested flag
            ' "0" is written with "0".
            If mtypP25SetRM71BS(lngIndex).M_SBCFunction = "1" Then

                If mtypP25SetRM71BS(lngIndex).M_EmergencyAlarm_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_EmergencyAlarm_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_CallAlert_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_CallAlert_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_RadioCheck_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_RadioCheck_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_RadioInhibit_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_RadioInhibit_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_RadioUninhibit_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_RadioUninhibit_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_StatusUpdate_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_StatusUpdate_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_StatusRequest_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_StatusRequest_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_ShortMessage_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_ShortMessage_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_RadioMonitor_Send = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_RadioMonitor_Receive = "1" Or
                    mtypP25SetRM71BS(lngIndex).M_TelephoneDialing_Send = "1" Then

                Else

                    mtypP25SetRM71BS(lngIndex).M_SBCFunction = "0"
                End If
            End If
        Next lngIndex

        ' Called after the loop, so the cleared flags are included in what is written.
        WriteMemoryMap()
    End Sub
    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        ' The flag stops changes to the combo during setup from moving the group or redrawing
        ' before the form is ready.
        If mblnInitializing = True Then Exit Sub

        ' Items hold one-based group numbers as text, so choosing "3" selects record index 2;
        ' SetCondition then redisplays that record.
        mintGroupSelect = CInt(cboGroup.SelectedItem) - 1

        SetCondition()
    End Sub
    Private Sub txtMFID_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtMFID.KeyPress
        ' A rejected key is marked by setting KeyAscii to 0, which becomes e.Handled = True at the
        ' end so the character never reaches the box. Backspace (8) skips every check.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Dim intLen As Integer
        Dim intCount As Integer

        ' 入力データに対するチェック
        ' 数字列、先頭にベースを表す$が付く
        ' サイトの入力フォーマットは$00 - $FF
        ' サイトの入力文字数は3
        If KeyAscii = 8 Then GoTo LOOP_END

        ' 文字列の長さを得る
        intLen = Len(txtMFID.Text)

        ' カッコまでの数値の文字数
        intCount = 0

        ' Counts the characters before the first "(", or the whole length when there is none; for
        ' "$1F" intCount ends at 3.
        While intLen > 0

            If Mid(txtMFID.Text, intCount + 1, 1) = "(" Then Exit While

            intCount = intCount + 1

            intLen = intLen - 1
        End While

        ' With nothing before "(", or with a selection about to be overwritten, the key starts a
        ' new value, so only a digit or the "$" prefix is allowed.
        If intCount = 0 Or (Len(txtMFID.Text) <> 0 And txtMFID.SelectionLength <> 0) Then

            '１文字目なら＄、あとは0･15
            If InStr("0123456789" & "$", Chr(KeyAscii)) = 0 Then

                KeyAscii = 0
            End If

            '選択文字列が $ で始まっていて、かつカッコ前文字が 2 文字以下
        ElseIf Mid(txtMFID.Text, 1, 1) = "$" Then
            ' Hex form is "$" plus up to two hex digits: with "$1" intCount is 2 and one more hex
            ' digit is taken, with "$1F" it is 3 and every further key is refused.
            If intCount < 3 Then
                If InStr("0123456789" & "ABCDEFabcdef", Chr(KeyAscii)) = 0 Then

                    KeyAscii = 0
                End If
            Else
                KeyAscii = 0
            End If

            '選択文字列が $ で始まっていなくて、かつカッコ前文字が 2 文字以下
        ElseIf intCount < 3 Then
            ' Without "$" the value is decimal, and digits are accepted while fewer than three
            ' characters are present, giving at most three digits.
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then

                KeyAscii = 0
            End If
        Else
            KeyAscii = 0
        End If
LOOP_END:

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtMFID_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtMFID.KeyUp
        Dim KeyCode As Short = e.KeyCode
        Dim intResult As Integer


        ' Letter keys arrive at KeyUp after the character is inserted, so the whole text is
        ' uppercased; assigning Text moves the caret, so the saved SelectionStart is put back.
        If KeyCode >= Keys.A And KeyCode <= Keys.F Then

            'A - F の入力は自動的に大文字にする。
            Dim mintPos As Integer = txtMFID.SelectionStart
            txtMFID.Text = txtMFID.Text.ToUpper()
            txtMFID.SelectionStart = mintPos

        ElseIf KeyCode = Keys.Enter Then
            ' エンターキーが押されたら

            ' データを更新
            If InputDataCheck(intResult) = True Then

                ' Only when gstrRadioSelect is 0 is the checked mstrMFID shown through
                ' ConvDecString with 2 and stored in the selected group's record; otherwise the
                ' check runs but nothing is stored here.
                If gstrRadioSelect = 0 Then
                    txtMFID.Text = ConvDecString(mstrMFID, 2)

                    mtypP25SetRM71BS(mintGroupSelect).M_MFID = mstrMFID

                End If

            Else

                '再表示
                SetCondition()

                '誤ったデータがある場合フォーカスを移す

                txtMFID.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Losing focus commits exactly as Enter does, so a value typed and then tabbed away from is
    ''' kept; a failed check pulls focus back into the box.
    ''' </summary>
    Private Sub txtMFID_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtMFID.Leave
        Dim intResult As Integer


        ' データを更新
        If InputDataCheck(intResult) = True Then

            If gstrRadioSelect = 0 Then

                txtMFID.Text = ConvDecString(mstrMFID, 2)

                mtypP25SetRM71BS(mintGroupSelect).M_MFID = mstrMFID
            End If
            Exit Sub
        Else
            SetCondition()

            '誤ったデータがある場合フォーカスを移す
            txtMFID.Focus()
        End If
    End Sub
    Private Sub txtMFID_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txtMFID.MouseUp
        Dim Button As Short = e.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000

        Dim x As Single = VB6.PixelsToTwipsX(e.X)
        Dim y As Single = VB6.PixelsToTwipsY(e.Y)

        'テキスト内容を全選択
        txtMFID.SelectionStart = 0

        ' Selecting everything on mouse release makes the next key replace the whole value, and
        ' the non-zero SelectionLength sends KeyPress into its first-character branch.
        txtMFID.SelectionLength = Len(txtMFID.Text)
    End Sub
    Private Sub txtUnitID_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtUnitID.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Set when a "(" is found; text after it is treated as an electronic serial number, which
        ' widens MaxLength to 17.
        Dim blnElectronicSerialNumber As Boolean = False
        Dim intLen As Integer
        Dim intCount As Integer

        ' 入力データに対するチェック
        ' チェックのやり取りでメッセージを出力すると
        ' イベントが２度発生してしまうため
        ' キーの入力を制限する
        ' 数値の文字列、先頭にベースを表す$が付く
        If KeyAscii = 8 Then GoTo LOOP_END

        ' 文字列の長さを得る
        intLen = Len(txtUnitID.Text)

        ' カッコまでの数値の文字数
        intCount = 0

        While intLen > 0

            ' ( は Elctric Serial Number を表す
            If Mid(txtUnitID.Text, intCount + 1, 1) = "(" Then

                ' Elctric Serial Number が含まれる
                blnElectronicSerialNumber = True

                Exit While
            End If

            intCount = intCount + 1

            intLen = intLen - 1
        End While

        ' In this branch MaxLength is set from the first key: "$" gives 7 ("$" plus six hex
        ' digits), a digit gives 8 decimal digits, and text already holding "(" gets 17. The limit
        ' is set before the character is inserted, so it bounds what is typed afterwards.
        If intCount = 0 Or (intCount <> 0 And txtUnitID.SelectionLength <> 0) Then

            '１文字目なら＄、あとは0･15
            If InStr("0123456789" & "$", Chr(KeyAscii)) = 0 Then

                KeyAscii = 0

            ElseIf blnElectronicSerialNumber = False Then

                If Chr(KeyAscii) = "$" Then
                    txtUnitID.MaxLength = 7
                Else
                    txtUnitID.MaxLength = 8
                End If
                ' Elctric Serial Numberがある場合

            Else

                txtUnitID.MaxLength = 17
            End If

        ElseIf Mid(txtUnitID.Text, 1, 1) = "$" Then

            ' Hex form accepts a key while fewer than seven characters precede "(", that is "$"
            ' and up to six hex digits.
            If intCount < 7 Then

                If InStr("0123456789" & "ABCDEFabcdef", Chr(KeyAscii)) = 0 Then

                    KeyAscii = 0
                End If
            Else
                KeyAscii = 0
            End If

        ElseIf intCount < 8 Then

            ' Decimal form accepts digits only while fewer than eight characters are present,
            ' giving at most eight digits.
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then

                KeyAscii = 0
            End If
        Else
            KeyAscii = 0
        End If
LOOP_END:

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtUnitID_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtUnitID.KeyUp
        Dim KeyCode As Short = e.KeyCode
        Dim intResult As Integer

        If KeyCode >= Keys.A And KeyCode <= Keys.F Then

            'A - F の入力は自動的に大文字にする。
            Dim mintPos As Integer = txtUnitID.SelectionStart
            txtUnitID.Text = txtUnitID.Text.ToUpper()
            txtUnitID.SelectionStart = mintPos

        ElseIf KeyCode = Keys.Enter Then

            ' エンターキーが押されたら
            ' データを更新
            If InputDataCheck(intResult) = True Then

                If gstrRadioSelect = 0 Then
                    ' Same commit as the MFID box, but reformatted through ConvDecString with 6
                    ' and stored as M_UnitID.
                    txtUnitID.Text = ConvDecString(mstrUnitID, 6)

                    mtypP25SetRM71BS(mintGroupSelect).M_UnitID = mstrUnitID

                End If

            Else

                '再表示
                SetCondition()

                '誤ったデータがある場合フォーカスを移す
                txtUnitID.Focus()

                ' 誤ったデータが入力された場合
                ' PTTが押されている可能性があるため
                ' データチェックはさりげないものとする
                If intResult = 2 Then
                    ' A result of 2 from InputDataCheck also plays the information sound when
                    ' gintSoundOnOff is non-zero and shows resource string 10092; other failures
                    ' only redraw and refocus.
                    Dim strMessage As String

                    If gintSoundOnOff <> 0 Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath _
                                    & gstrInformation, 2)
                    End If
                    strMessage = VB6.LoadResString(10092)
                    gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "txtBaseStationUnitID")
                End If
            End If

        End If

        ' This test is separate from the Enter branch, so Up or Down always selects the whole
        ' text, ready to be replaced.
        If KeyCode = Keys.Up Or KeyCode = Keys.Down Then
            'テキスト内容を全選択
            txtUnitID.SelectionStart = 0
            txtUnitID.SelectionLength = Len(txtUnitID.Text)
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the Enter path of txtUnitID_KeyUp, including the message for result 2.
    ''' </summary>
    Private Sub txtUnitID_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtUnitID.Leave
        Dim intResult As Integer


        ' データを更新

        If InputDataCheck(intResult) = True Then

            If gstrRadioSelect = 0 Then
                txtUnitID.Text = ConvDecString(mstrUnitID, 6)

                mtypP25SetRM71BS(mintGroupSelect).M_UnitID = mstrUnitID

            End If
        Else

            '再表示
            SetCondition()

            '誤ったデータがある場合フォーカスを移す
            txtUnitID.Focus()

            ' 誤ったデータが入力された場合
            ' PTTが押されている可能性があるため
            ' データチェックはさりげないものとする
            If intResult = 2 Then
                Dim strMessage As String

                If gintSoundOnOff <> 0 Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath _
                                  & gstrInformation, 2)
                End If
                strMessage = VB6.LoadResString(10092)
                gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "txtBaseStationUnitID")
            End If
        End If

    End Sub
    Private Sub txtUnitID_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txtUnitID.MouseUp
        Dim Button As Short = e.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim x As Single = VB6.PixelsToTwipsX(e.X)
        Dim y As Single = VB6.PixelsToTwipsY(e.Y)

        'テキスト内容を全選択
        txtUnitID.SelectionStart = 0
        txtUnitID.SelectionLength = Len(txtUnitID.Text)

    End Sub
    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        ' CmdAction is a control array; only index 1 closes the form, which then runs
        ' frmP25Set_Closed, and other indexes do nothing here.
        Dim Index As Short = CmdAction.GetIndex(eventSender)

        Select Case Index

            Case 1

                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Setting mblnCancelActivate to True makes frmP25Set_Activated skip its SetCondition redraw
    ''' when focus comes back from the help window.
    ''' </summary>
    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click

        ' キャンセル等のあった後、必ず呼ばれるようにアクティベートのキャンセルを解除する
        mblnCancelActivate = True

        ' Any error from showing help jumps to ErrorHandler and is dropped without a message.
        On Error GoTo ErrorHandler


        ' Winヘルプを起動
        Help.ShowHelp(Me, gstrWinHelpFilePath, HelpNavigator.KeywordIndex, "P25 Menu")

        Exit Sub


ErrorHandler:
        Exit Sub

    End Sub
    Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        ' Opening the help menu shows help at once, by the same path as a click.
        mnuHelp_Click(eventSender, eventArgs)
    End Sub

    'UPGRADE_WARNING: Form event frmP25Set.Activate has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
    Private Sub frmP25Set_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        ' While the flag is True, activations return without redrawing.
        If mblnCancelActivate = True Then
            Exit Sub
        End If

        ' 再表示
        SetCondition()

        ' Setting the flag after a redraw means only the first activation, or one after the flag
        ' is cleared again, redisplays the current record.
        mblnCancelActivate = True

    End Sub
End Class
