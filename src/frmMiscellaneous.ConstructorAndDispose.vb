' Builds the miscellaneous-settings window and fills it before it is shown. The constructor
' registers the default form instance, runs the designer setup, places and colours the window
' relative to gfrmMainMenu, and loads captions from resources. It then enables or greys each
' control from a per-radio flag string in gstrIniMis and sets the channel limits for the selected
' radio, trimming the squelch lists for one model. Only after that does it call ReadMemoryMap and
' select the first group. mblnInitializing is True only around InitializeComponent and the
' cboGroup selection, and Dispose releases the designer component container.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmMiscellaneous
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters: enable flags and list trimming must be done before
    ''' ReadMemoryMap, so stored values are loaded into the final set of controls and list items.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        '---ファイル登録-----
        'キーアサイン用ファイル登録
        ReDim mtypMiscellRM71BS(9)

        ' The ReDim above gives mtypMiscellRM71BS ten new elements, indexes 0 to 9. Only the first
        ' instance that qualifies becomes m_vb6FormDefInstance; once it is set, later instances
        ' skip this whole block.
        If m_vb6FormDefInstance Is Nothing Then
            ' While m_InitializingDefInstance is True, the instance now being built is the one
            ' being made the default.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Assembly.EntryPoint is Nothing when there is no entry method, so .DeclaringType
                ' would throw; the empty Catch drops that error, and the form is then not made the
                ' default.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        '---初期化開始-----
        mblnInitializing = True

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '---初期化終了-----
        mblnInitializing = False

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 250)
        ' The main menu position is converted to twips, shifted 250 twips down and 550 twips
        ' right, then converted back to pixels. At 15 twips per pixel, that is about 17 pixels
        ' down and 37 pixels right.
        Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 550)

        Me.ShowInTaskbar = False

        ' The product prefix and a hyphen are put before the designer caption.
        Me.Text = "FR9000 Programmer" & "-" & Me.Text
        ' Val reads the leading number in gstrColorCode, and CInt turns it into an OLE colour. The
        ' same value is applied to the form, its frames, check boxes and squelch options.
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        Me.fraMiscellaneous.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        Me.fraKeyLockMode.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        Me.chkPTTKey.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        Me.chkCallKey.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        Me.chkMuteKey.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        Me.fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        Me.optSquelchSet(0).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        Me.optSquelchSet(1).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))

        '-----FR9000追加分-----
        Dim i As Short
        ' Labels 2 to 32 get resource text 400+i, so label 2 reads resource 402 and label 32 reads
        ' 432. Labels 0, 1 and 15 keep their designer text, because resources 400 and 401 are used
        ' for the squelch options below.
        For i = 0 To 32 Step 1
            'labRepeaterMode_2〜33が該当 2011.1.24
            'repeaterモードのみ選択可
            If i >= 2 And i <> 15 Then
                Me.lblMiscellaneous(i).Text = VB6.LoadResString(400 + i)
            End If
        Next

        Me.optSquelchSet(0).Text = VB6.LoadResString(400)
        Me.optSquelchSet(1).Text = VB6.LoadResString(401)
        ' Resources 440 to 442 hold the three key check-box captions.
        Me.chkPTTKey.Text = VB6.LoadResString(440)
        Me.chkCallKey.Text = VB6.LoadResString(441)
        Me.chkMuteKey.Text = VB6.LoadResString(442)
        'Call common radio command support 2010.12.30
        Me.CmdAction(1).Text = VB6.LoadResString(480)

        ' Memory map byte &H3F9 decides which stored flag string replaces gstrIniMis(1): value 1
        ' copies entry 4, value 2 copies entry 3, and any other value leaves it unchanged. This
        ' only affects the form when gstrRadioSelect is 1.
        If gbytMemoryMap(&H3F9) = 1 Then
            gstrIniMis(1) = gstrIniMis(4)
        ElseIf gbytMemoryMap(&H3F9) = 2 Then
            gstrIniMis(1) = gstrIniMis(3)
        End If
        '2011.1.24
        Dim intRadioSelect As Short

        ' CShort needs gstrRadioSelect to be numeric text; otherwise it throws before any control
        ' is enabled.
        intRadioSelect = CShort(gstrRadioSelect)
        For i = 0 To 32 Step 1
            'labRepeaterMode_2〜33が該当
            'repeaterモードのみ選択可
            If i >= 2 And i <> 15 Then
                ' The flag string is read one character at a time with 1-based Mid, and character
                ' i+1 enables label i. For example, if character 3 is "0", CBool gives False and
                ' label 2 is disabled. The string must be at least 34 characters long, because
                ' position 34 is read below.
                Me.lblMiscellaneous(i).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), i + 1, 1))
            End If
        Next

        ' Positions 1 and 2 control the variable and fixed squelch choices, and each position also
        ' drives its matching combo box.
        Me.optSquelchSet(0).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 1, 1))
        'label内容によるenable指定2010.10.14
        Me.cboSquelchSetVer.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 1, 1))
        Me.optSquelchSet(1).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 2, 1))
        Me.cboSquelchSetFix.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 2, 1))
        Me.txtTTLTime.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 3, 1))
        'label内容によるenable指定2010.10.14
        Me.labTTLTime.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 3, 1))
        Me.updKeyONBeep.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 4, 1))
        Me.updPTTONBeep.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 5, 1))
        Me.updPTTOFFBeep.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 6, 1))
        Me.cboPOWOFFTime.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 7, 1))
        Me.cboTXInhibit.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 8, 1))
        Me.cboPowerSaveTime.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 9, 1))
        'label内容によるenable指定2010.10.14
        Me.updCTSSMute.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 10, 1))
        Me.updDecodeoutalways.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 11, 1))
        Me.txtVOXResetTime.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 12, 1))
        ' Label2 shares position 12 with txtVOXResetTime, so its caption is enabled or disabled
        ' together with its field.
        Me.Label2.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 12, 1))
        'label内容によるenable指定2010.10.14
        Me.updTXPowerChange.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 13, 1))
        Me.updPoweronResume.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 14, 1))
        Me.txtStartingChannel.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 15, 1))
        'label内容によるenable指定2010.10.14
        Me.updToneSystemChange.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 17, 1))
        Me.updInformationDisplay.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 18, 1))
        Me.cboCHNameDelay.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 19, 1))
        Me.updAutoVoiceMute.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 20, 1))
        Me.txtAutoTXResetTime.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 21, 1))
        Me.Label1.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 21, 1))
        Me.updLowBatteryAlarm.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 22, 1))
        Me.cboKeyAssign(0).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 23, 1))
        Me.cboKeyAssign(1).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 24, 1))
        Me.cboKeyAssign(2).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 25, 1))
        Me.CboRepeaterMode.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 26, 1))
        Me.CboVotingTone.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 27, 1))
        Me.CboCTCSScutoff.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 28, 1))
        Me.CboCTCSSdeviation(0).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 29, 1))
        Me.CboCTCSSdeviation(1).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 30, 1))
        Me.CboCTCSSdeviation(2).Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 31, 1))
        Me.CboVotingInterval.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 32, 1))
        Me.CboTransmissionTime.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 33, 1))
        '初期化時のenable指定2010.11.8
        Me.chkPTTKey.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 34, 1))
        Me.chkCallKey.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 34, 1))
        Me.chkMuteKey.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 34, 1))
        'label内容によるenable指定2010.10.14
        Me.updKeyONBeep.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 4, 1))
        Me.updPTTONBeep.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 5, 1))
        Me.updPTTOFFBeep.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 6, 1))
        Me.updCTSSMute.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 10, 1))
        Me.updDecodeoutalways.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 11, 1))
        Me.updTXPowerChange.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 13, 1))
        Me.updPoweronResume.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 14, 1))
        Me.updToneSystemChange.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 17, 1))
        Me.updInformationDisplay.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 18, 1))
        Me.updAutoVoiceMute.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 20, 1))
        Me.updLowBatteryAlarm.Enabled = CBool(Mid(gstrIniMis(intRadioSelect), 22, 1))
        'background処理の追加
        If Me.cboSquelchSetVer.Enabled = False Then
            ' Each control disabled by the flags gets a fixed grey background. Enabled controls
            ' keep their designer colour, and the labels, option buttons and check boxes are not
            ' recoloured.
            Me.cboSquelchSetVer.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.cboSquelchSetFix.Enabled = False Then
            Me.cboSquelchSetFix.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.txtTTLTime.Enabled = False Then
            Me.txtTTLTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updKeyONBeep.Enabled = False Then
            Me.updKeyONBeep.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updPTTONBeep.Enabled = False Then
            Me.updPTTONBeep.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updPTTOFFBeep.Enabled = False Then
            Me.updPTTOFFBeep.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.cboPOWOFFTime.Enabled = False Then
            Me.cboPOWOFFTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.cboTXInhibit.Enabled = False Then
            Me.cboTXInhibit.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.cboPowerSaveTime.Enabled = False Then
            Me.cboPowerSaveTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updCTSSMute.Enabled = False Then
            Me.updCTSSMute.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updDecodeoutalways.Enabled = False Then
            Me.updDecodeoutalways.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.txtVOXResetTime.Enabled = False Then
            Me.txtVOXResetTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updTXPowerChange.Enabled = False Then
            Me.updTXPowerChange.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updPoweronResume.Enabled = False Then
            Me.updPoweronResume.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.txtStartingChannel.Enabled = False Then
            Me.txtStartingChannel.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updToneSystemChange.Enabled = False Then
            Me.updToneSystemChange.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updInformationDisplay.Enabled = False Then
            Me.updInformationDisplay.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.cboCHNameDelay.Enabled = False Then
            Me.cboCHNameDelay.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updAutoVoiceMute.Enabled = False Then
            Me.updAutoVoiceMute.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.txtAutoTXResetTime.Enabled = False Then
            Me.txtAutoTXResetTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.updLowBatteryAlarm.Enabled = False Then
            Me.updLowBatteryAlarm.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.cboKeyAssign(0).Enabled = False Then
            Me.cboKeyAssign(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.cboKeyAssign(1).Enabled = False Then
            Me.cboKeyAssign(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.cboKeyAssign(2).Enabled = False Then
            Me.cboKeyAssign(2).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.CboRepeaterMode.Enabled = False Then
            Me.CboRepeaterMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.CboVotingTone.Enabled = False Then
            Me.CboVotingTone.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.CboCTCSScutoff.Enabled = False Then
            Me.CboCTCSScutoff.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.CboCTCSSdeviation(0).Enabled = False Then
            Me.CboCTCSSdeviation(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.CboCTCSSdeviation(1).Enabled = False Then
            Me.CboCTCSSdeviation(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.CboCTCSSdeviation(2).Enabled = False Then
            Me.CboCTCSSdeviation(2).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.CboVotingInterval.Enabled = False Then
            Me.CboVotingInterval.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
        If Me.CboTransmissionTime.Enabled = False Then
            Me.CboTransmissionTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If

        ' gstrRadioSelect is a string compared with numbers; under Option Strict Off it is
        ' converted to a number first. Any value other than 0, 1 or 2 leaves mintChannelMax and
        ' mintReplaceAddr unchanged.
        Select Case gstrRadioSelect
            Case 0
                'プリセット部分追加 2011.1.20
                mintChannelMax = 500
                mintReplaceAddr = 256
            ' For radio 1, bit &H2 of memory map byte 801 halves both limits. A byte of &H03 has
            ' the bit set and gives 100 and 50; a byte of &H01 has it clear and gives 200 and 100.
            Case 1
                'プリセット部分追加 2011.1.20
                If (gbytMemoryMap(801) And &H2) = &H2 Then
                    'PC入力の拡大　有効時
                    mintChannelMax = 100
                    mintReplaceAddr = 50
                Else
                    mintChannelMax = 200
                    mintReplaceAddr = 100
                End If

                '------------------------------------------------------------------------
                ' 2013.8.25 機能追加：リスト削除範囲追加
                'Revise item remove range [x190.1]
                '------------------------------------------------------------------------
                With Me.cboSquelchSetVer
                    ' Items are removed from index 15 down to 8, highest first, so each index
                    ' still points to its original item. Removing in ascending order would shift
                    ' later items. The list must have at least 16 items, and only indexes 0 to 7
                    ' remain.
                    .Items.RemoveAt(15)
                    .Items.RemoveAt(14)
                    .Items.RemoveAt(13)
                    .Items.RemoveAt(12)
                    .Items.RemoveAt(11)
                    .Items.RemoveAt(10)
                    .Items.RemoveAt(9)
                    .Items.RemoveAt(8)
                End With

                ' The fixed squelch list is trimmed the same way, so both squelch lists end with
                ' the same eight positions.
                With Me.cboSquelchSetFix
                    .Items.RemoveAt(15)
                    .Items.RemoveAt(14)
                    .Items.RemoveAt(13)
                    .Items.RemoveAt(12)
                    .Items.RemoveAt(11)
                    .Items.RemoveAt(10)
                    .Items.RemoveAt(9)
                    .Items.RemoveAt(8)
                End With

            ' For radio 2 the channel maximum (99) is lower than mintReplaceAddr (100), unlike the
            ' other two cases.
            Case 2
                'cboレポートモードの追加に伴うプリセットch数の訂正 2011.1.20
                mintChannelMax = 99
                mintReplaceAddr = 100
        End Select

        '保存している内容をComboBoxへセットする
        ReadMemoryMap()

        'グループ選択の初期化
        mintGroupSelect = 0

        '初期グループ選択
        mblnInitializing = True
        ' ReadMemoryMap has already filled the combo boxes from the stored values by this point.
        ' The group selection is then made while mblnInitializing is True, and the flag is cleared
        ' right after.
        Me.cboGroup.SelectedIndex = mintGroupSelect
        mblnInitializing = False

        ' mblnCancelActivate is reset as the last step of construction.
        mblnCancelActivate = False

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True when Dispose is called directly; only then is the designer's
        ' components container released.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Form cleanup runs in both cases, whether or not components were released.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' These fields are declared WithEvents so Handles clauses can bind to their events. The
    ''' constructor reaches the deviation and key-assign combos through indexed forms such as
    ''' CboCTCSSdeviation(1) and cboKeyAssign(2), not through the underscore-numbered names.
    ''' </summary>
    Public WithEvents txtEndForcus As System.Windows.Forms.TextBox
    Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents CboVotingInterval As System.Windows.Forms.ComboBox
    Public WithEvents CboTransmissionTime As System.Windows.Forms.ComboBox
    Public WithEvents _CboCTCSSdeviation_2 As System.Windows.Forms.ComboBox
    Public WithEvents _CboCTCSSdeviation_1 As System.Windows.Forms.ComboBox
    Public WithEvents _CboCTCSSdeviation_0 As System.Windows.Forms.ComboBox
    Public WithEvents CboCTCSScutoff As System.Windows.Forms.ComboBox
    Public WithEvents CboVotingTone As System.Windows.Forms.ComboBox
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Public WithEvents CboRepeaterMode As System.Windows.Forms.ComboBox
    Public WithEvents _cboKeyAssign_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cboKeyAssign_1 As System.Windows.Forms.ComboBox

End Class
