' Event handlers and helpers for the decode settings form: they copy stored settings into the
' controls, write control changes back, check input, show help and close the form. Settings come
' from one of two places: when gstrRadioSelect is "0", the per-group array mtypDecodeSetRM71BS at
' index mintGroupSelect is used; otherwise the single mtypDecodeSet record is used. SetCondition
' fills the controls and raises mblnActionFlg while it does, so that change handlers do not write
' back values it is only loading. Closing the form, by button, menu or Esc focus, goes through
' WriteMemoryMap.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmDecodeSet
    Inherits System.Windows.Forms.Form

#Region "変数定義"

#End Region

#Region "ビープ"
    ''' <summary>
    ''' Saves the beep selection's list index, as a string, into the active settings record.
    ''' </summary>
    Private Sub cboBeepTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBeepTime.SelectedIndexChanged
        ' Skips updates during form setup or while SetCondition is loading controls, because
        ' writing back would overwrite stored data with half-loaded values.
        If mblnInitializing = True OrElse mblnActionFlg = True Then Exit Sub

        ' The check looks at the auto reset time field, not the beep field; if that fails,
        ' SetCondition reloads every control from the stored record, discarding the unsaved beep
        ' change.
        If InputDataCheck() = True Then
            If gstrRadioSelect = 0 Then
                mtypDecodeSetRM71BS(mintGroupSelect).D_BeepTime = CStr(cboBeepTime.SelectedIndex)
            Else
                mtypDecodeSet.D_BeepTime = CStr(cboBeepTime.SelectedIndex)
            End If
        Else
            SetCondition()
        End If
    End Sub

#End Region

#Region "アクション(ヘルプ＆終了)"
    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        ' Recovers which element of the control array raised the click.
        Dim Index As Short = CmdAction.GetIndex(eventSender)

        ' Only index 1 closes the form; clicks from other indexes do nothing here.
        Select Case Index
            Case 1
                Close()
        End Select
    End Sub
#End Region

#Region "終了処理"
    Private Sub frmDecodeSet_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Runs on every close path, so the settings are written back whichever way the form is
        ' closed.
        WriteMemoryMap()
    End Sub
#End Region

#Region "終了(Esc)"
    ''' <summary>
    ''' Acts as the Esc or exit target: focus arriving here closes the form, unless the box holds
    ''' text, in which case the text is cleared and the form stays open.
    ''' </summary>
    Private Sub txtEndForcus_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEndForcus.Enter
        If txtEndForcus.Text <> "" Then
            txtEndForcus.Text = ""
        Else
            WriteMemoryMap()
            Close()
        End If
    End Sub
#End Region

#Region "グループ選択"
    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        ' Ignored during setup so the combo's first fill does not trigger a reload.
        If mblnInitializing = True Then Exit Sub

        ' Items hold 1-based group numbers while the array is 0-based; for example, selecting "3"
        ' sets mintGroupSelect to 2, and the controls are then reloaded for that group.
        mintGroupSelect = CInt(cboGroup.SelectedItem) - 1
        SetCondition()
    End Sub
#End Region

#Region "FR-9000(読込み&書込み='End')"
    ''' <summary>
    ''' Moves focus to txtEndForcus, so its Enter handler does the write and close.
    ''' </summary>
    Private Sub mnuExit_Click()
        txtEndForcus.Focus()
    End Sub
#End Region

#Region "ヘルプ"
    ''' <summary>
    ''' Opening the help menu shows help at once, the same as clicking it.
    ''' </summary>
    Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        mnuHelp_Click(eventSender, eventArgs)
    End Sub
    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        ' Set before the help window appears, so other form code can tell that the next activation
        ' comes from returning from help.
        mblnCancelActivate = True
        With CommonDialog1
            ' With CancelError on, cancelling raises an error; the handler below swallows it and
            ' any help failure, so the method just ends.
            .CancelError = True
            On Error GoTo ErrHandler
            ' The help file is expected in the folder returned by GetPath, opened at the "Decode
            ' Set Menu" keyword.
            .HelpFile = GetPath() & "\" & gstrhelpfileName
            .HelpCommand = MSComDlg.HelpConstants.cdlHelpKey
            .HelpKey = "Decode Set Menu"
            .ShowHelp()
        End With
        Exit Sub
ErrHandler:
    End Sub
#End Region

#Region "データチェック"
    ''' <summary>
    ''' Returns True when the auto reset time is empty or its numeric value lies from 0 to 255
    ''' inclusive.
    ''' </summary>
    Private Function InputDataCheck() As Boolean
        Dim strMessage As String

        If txtAutoResetTime.Text <> "" Then
            ' Val reads the leading number and gives 0 for text with no digits; for example, "300"
            ' fails, while "12ab" reads as 12 and "ab" as 0, and both pass.
            If VB.Val(txtAutoResetTime.Text) < 0 Or VB.Val(txtAutoResetTime.Text) > 255 Then

                ' The information sound plays only when sound is enabled.
                If gintSoundOnOff <> 0 Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If

                strMessage = LoadResString(10032)
                gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck")
                InputDataCheck = False
            Else
                InputDataCheck = True
            End If
        Else
            InputDataCheck = True
        End If
    End Function
#End Region

#Region "データ表示(各初期設定)"
    ''' <summary>
    ''' Copies the active settings record into the controls; the numeric fields become list indexes
    ''' through Val, and the text fields are shown as stored.
    ''' </summary>
    Private Sub SetCondition()
        ' Raised for the whole load so handlers such as cboBeepTime's return early instead of
        ' writing back while the controls change.
        mblnActionFlg = True

        If gstrRadioSelect = "0" Then
            txtDecodeNo.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeNo 'ユニットNo.
            cboBeepTime.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_BeepTime) 'ビープ
            updGroupMode.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_GroupMode) 'グループ
            cboGroupDigit.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_GroupDijit) '桁数
            cboMonitorOutMode.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_MonitorOutMode) '出力モード
            txtAnswerNo.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_AnswerNo 'アンサー信号
            cboAnswerTime.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_AnswerTime) '時間
            txtAutoResetTime.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_AutoResetTime 'オートリセット時間
            cboAutoResetMode.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_AutoResetMode) 'モード
            cboResetNo.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_ResetNo) 'リセット信号
            cboDisplayDigit.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_DisplayDijit) '桁数
            cboDisplayNo.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_DisplayNo) 'シリアルチャンネル
            txtFixDsplayDigit.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_FixDisplayDijit '固定桁
            updLimitedDecode.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_LimitedDecode) 'リミットデコード
            updAniReceive.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_AniReseive) 'アニ受信
            cboAniDisplayDigit.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_AniDisplayDijit) 'アニ表示桁数
            updCallReceive.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_EmgCallReceive) '緊急コール受信
            cboEmgReceiveDigit.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_EmgReceiveDijit) '緊急受信桁数
            txtKillNo.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_KillNo 'キル指定

            ' Menu 0 takes the group number from the 5-tone field, and menus 3 and 4 take it from
            ' the DTMF field; for any other menu, cboGroupNo keeps its current selection.
            Select Case mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu
                Case 0
                    cboGroupNo.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_5TonGroupNo)
                Case 3, 4
                    cboGroupNo.SelectedIndex = VB.Val(mtypDecodeSetRM71BS(mintGroupSelect).D_DtmfGroupNo)
            End Select
            ' The stored menu value is used directly as the option button index, so it has to be a
            ' valid index into optDecodeMenu.
            optDecodeMenu.Item(mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu).Checked = True
        Else
            optDecodeMenu.Item(mtypDecodeSet.D_DecodeMenu).Checked = True
            txtDecodeNo.Text = mtypDecodeSet.D_DecodeNo 'ユニットNo.
            cboBeepTime.SelectedIndex = VB.Val(mtypDecodeSet.D_BeepTime) 'ビープ
            updGroupMode.SelectedIndex = VB.Val(mtypDecodeSet.D_GroupMode) 'グループ
            cboGroupDigit.SelectedIndex = VB.Val(mtypDecodeSet.D_GroupDijit) '桁数
            cboMonitorOutMode.SelectedIndex = VB.Val(mtypDecodeSet.D_MonitorOutMode) '出力モード
            txtAnswerNo.Text = mtypDecodeSet.D_AnswerNo 'アンサー信号
            cboAnswerTime.SelectedIndex = VB.Val(mtypDecodeSet.D_AnswerTime) '時間
            txtAutoResetTime.Text = mtypDecodeSet.D_AutoResetTime 'オートリセット時間
            cboAutoResetMode.SelectedIndex = VB.Val(mtypDecodeSet.D_AutoResetMode) 'モード
            cboResetNo.SelectedIndex = VB.Val(mtypDecodeSet.D_ResetNo) 'リセット信号
            cboDisplayDigit.SelectedIndex = VB.Val(mtypDecodeSet.D_DisplayDijit) '桁数
            cboDisplayNo.SelectedIndex = VB.Val(mtypDecodeSet.D_DisplayNo) 'シリアルチャンネル
            txtFixDsplayDigit.Text = mtypDecodeSet.D_FixDisplayDijit '固定桁
            updLimitedDecode.SelectedIndex = VB.Val(mtypDecodeSet.D_LimitedDecode) 'リミットデコード
            updAniReceive.SelectedIndex = VB.Val(mtypDecodeSet.D_AniReseive) 'アニ受信
            cboAniDisplayDigit.SelectedIndex = VB.Val(mtypDecodeSet.D_AniDisplayDijit) 'アニ表示桁数
            updCallReceive.SelectedIndex = VB.Val(mtypDecodeSet.D_EmgCallReceive) '緊急コール受信
            cboEmgReceiveDigit.SelectedIndex = VB.Val(mtypDecodeSet.D_EmgReceiveDijit) '緊急受信桁数
            txtKillNo.Text = mtypDecodeSet.D_KillNo 'キル指定

            Select Case mtypDecodeSet.D_DecodeMenu
                Case 0
                    cboGroupNo.SelectedIndex = VB.Val(mtypDecodeSet.D_5TonGroupNo)
                Case 3, 4
                    cboGroupNo.SelectedIndex = VB.Val(mtypDecodeSet.D_DtmfGroupNo)
            End Select
        End If

        updGroupMode.SelectedIndex = -1
        updLimitedDecode.SelectedIndex = -1
        updAniReceive.SelectedIndex = -1
        updCallReceive.SelectedIndex = -1
        ' Cleared only after every control has been set, so changes made by the user fire their
        ' handlers again.
        mblnActionFlg = False
    End Sub
#End Region
End Class
