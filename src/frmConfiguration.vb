Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmConfiguration
#Region "Upgrade Support "
	''' <summary>
	''' Shared default instance handed out by DefInstance; it is created on first read and again
	''' whenever the previous one has been disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmConfiguration
	''' <summary>
	''' True only while the DefInstance getter is running New, so the constructor stores the
	''' instance being built as the default before the rest of its body runs.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Gives code one shared form object in the old default-instance style; reading it after the
	''' form was closed builds a fresh form, which runs the whole constructor again, including list
	''' filling and, when no port was given, the port scan.
	''' </summary>
	Public Shared Property DefInstance() As frmConfiguration
		Get
			' A disposed form cannot be shown again, so a closed default instance is rebuilt on
			' the next read.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmConfiguration()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			' Assigning Nothing here makes the next read build a new form.
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
    ''' <summary>
    ''' Brings the form to its first state in a fixed order: default-instance registration, a
    ''' snapshot of gbytMemoryMap, InitializeComponent under mblnInitializing, enabling of fields
    ''' from the series flag string, list filling, COM-port choice and captions. It ends with either
    ''' the quick-start path or FormActivate plus Show. The enable flags are set before
    ''' ReadMemoryMap runs because ReadMemoryMap and WriteMemoryMap decide for several map areas, by
    ''' whether the matching control is enabled, if they read or write them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' An instance becomes the default only when none exists yet, and only when DefInstance is
        ' the caller or this form's type is the one declaring the program's entry point.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If

        '************************************
        '*2004/2/4                          *
        '*初期表示の改善                    *
        '************************************
        Dim bytMemoryMap(gbytMemoryMap.Length - 1) As Byte
        ' n is never assigned, so it keeps the default 0 and the copy loop below starts at the
        ' first byte.
        Dim n As Integer

        Dim shtOnDataBuff As Short
        Dim shtIndex As Short
        Dim shtSelect As Short
        Dim strMessage As String

        Dim ver As System.Version


        '***** メモリマップコピー()。ローカル保存。初期の状態へ
        For shtIndex = n To gbytMemoryMap.Length - 1
            ' Copies the whole map into a local array of the same length before any control is
            ' created.
            bytMemoryMap(shtIndex) = gbytMemoryMap(shtIndex)
        Next

        ' Handlers that test mblnInitializing return at once while InitializeComponent sets the
        ' designer's initial values, so those values are neither validated nor stored in
        ' mtypConfiguration.
        mblnInitializing = True
        InitializeComponent()
        ' The assignment that follows makes gbytMemoryMap refer to the copy taken before
        ' InitializeComponent, so the map has its earlier contents and is a new array from here
        ' on; any other variable still holding the old array no longer sees this form's writes.
        mblnInitializing = False

        '***** CONFIGURE処理
        gbytMemoryMap = bytMemoryMap


        '********* PROGRAM VER IN
        ver = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

        ' Publishes this form in the global gfrmConfiguration before any field is filled.
        gfrmConfiguration = Me

        ' Prefixes the caption set by the designer with the application title.
        Me.Text = "FR9000 Programmer" & "-" & Me.Text

        ' Val parses gstrColorCode as a decimal or &H-prefixed number, giving 0 when it does not
        ' parse, and FromOle treats the result as an OLE colour; both frames get the same colour
        ' as the form.
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
        fraConfmenu.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
        fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

        ' Labels 0 to 11 take captions from resource strings 200 to 211; label 5 and string 205
        ' are skipped.
        For shtIndex = 0 To 11
            If Not shtIndex = 5 Then
                lblConfmenu(shtIndex).Text = LoadResString(200 + shtIndex)
            End If
        Next shtIndex

        'DH3///////////////////////////////////////////////////////////////////////////////////////////////////
        cboRadioModel.Items.Clear()
        ' gstrRadioSelect is the series code and also picks the entry of gstrIniCfg; each
        ' character of that entry, "0" or "1", is one enable flag read with CBool.
        shtSelect = CShort(gstrRadioSelect)
        For shtIndex = 0 To 11
            If Not shtIndex = 5 Then
                ' Label k follows flag character k+1, matching the controls set below: character 1
                ' model, 2 PIN and its count, 3 kill password and its count, 4 serial, 5 port, 7
                ' scrambler, 8 TX reference, 9 IF, 10 starting message, 11 DSP, 12 RS232C.
                lblConfmenu(shtIndex).Enabled = CBool(Mid(gstrIniCfg(shtSelect), shtIndex + 1, 1))
            End If
        Next shtIndex
        ' Example: with the entry "110011111111" characters 3 and 4 are "0", so both kill-password
        ' boxes and the serial box start disabled, ReadMemoryMap leaves those values empty and
        ' WriteMemoryMap leaves those map areas unchanged.
        cboRadioModel.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 1, 1))
        txtPIN.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 2, 1))
        txtPINTime.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 2, 1))
        txtKillPass.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 3, 1))
        txtKillPassTime.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 3, 1))
        txtSerialNo.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 4, 1))
        cboRsPort.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 5, 1))
        ' Character 6 is skipped both by the label loop and by these controls.
        updDigitalScrambler.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 7, 1))
        cboTXRef.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 8, 1))
        cboF30MHzIF.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 9, 1))
        txtStartingMessage.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 10, 1))
        updDSPUse.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 11, 1))
        updRS232C.Enabled = CBool(Mid(gstrIniCfg(shtSelect), 12, 1))

        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        If cboRadioModel.Enabled = False Then cboRadioModel.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        ' Each disabled field gets the &HC0C0C0 background while enabled ones keep the designer's
        ' colour; the PIN and kill-password count boxes are recoloured again by SetCondition and
        ' the KeyUp handlers.
        If txtPIN.Enabled = False Then txtPIN.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If txtPINTime.Enabled = False Then txtPINTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If txtKillPass.Enabled = False Then txtKillPass.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If txtKillPassTime.Enabled = False Then txtKillPassTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If txtSerialNo.Enabled = False Then txtSerialNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If cboRsPort.Enabled = False Then cboRsPort.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If updDigitalScrambler.Enabled = False Then updDigitalScrambler.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If cboTXRef.Enabled = False Then cboTXRef.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If cboF30MHzIF.Enabled = False Then cboF30MHzIF.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If txtStartingMessage.Enabled = False Then txtStartingMessage.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If updDSPUse.Enabled = False Then updDSPUse.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        If updRS232C.Enabled = False Then updRS232C.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)


        '*** 機種選択コンボボックスの初期化
        Select Case gstrRadioSelect
            ' Series "0" lists only table entries 6, 14 and 16, in that order, so list items 0, 1
            ' and 2 stand for models 6, 14 and 16; cboRadioModel_SelectedIndexChanged,
            ' OptKGSelect_CheckedChanged and SetCondition translate between the two numberings.
            Case "0"
                For shtIndex = 0 To 22
                    If shtIndex = 6 Or shtIndex = 16 Or shtIndex = 14 Then
                        cboRadioModel.Items.Add(gtypRM71BS(shtIndex).MODEL_NAME & "  " & gtypRM71BS(shtIndex).MODEL_RANGE)
                    End If
                Next shtIndex
            ' Series "1" leaves the list empty here; OptKGSelect_CheckedChanged fills it with the
            ' 15 gtypRM6Ken names when an option becomes checked.
            Case "1"
            Case "2"
                ' Series "2" lists entries 0 to 18 except 4, giving 18 items, so item k is entry k
                ' below 4 and entry k+1 from 4 on; item 4 is entry 5.
                For shtIndex = 0 To 18
                    If Not shtIndex = 4 Then
                        cboRadioModel.Items.Add(gtypRM51BS(shtIndex).MODEL_NAME & "  " & gtypRM51BS(shtIndex).MODEL_RANGE)
                    End If
                Next shtIndex
        End Select

        For shtIndex = 0 To 3
            ' Button captions come from resource strings 280 to 283; button 3 is the start-up
            ' button enabled later from gintStartup.
            CmdAction(shtIndex).Text = LoadResString(280 + shtIndex)
        Next shtIndex

        ' gintCom of -1 means no port was given, so COM1 to COM16 are probed and the list is cut
        ' down to the ports that open.
        If gintCom = -1 Then       ' 未指定含む
            ''******** COMポート選択。
            typCommSet.SET_PORT = CStr(gintPort)
            ' Port, baud rate, parity, data bits and stop bits feed the MSComm1 Settings text
            ' built in usrPortOpen, which here reads "4800,n,8,1".
            typCommSet.SET_BAUDRATE = "4800"
            typCommSet.SET_PARITYBIT = "n"
            typCommSet.SET_SIZE = "8"
            typCommSet.SET_STOPBIT = "1"
            typCommSet.SET_FLOW = "0"

            typCommSet.SET_TX_WAIT_KG209 = 5
            typCommSet.SET_TX_WAIT_KG510 = 47
            typCommSet.SET_TX_WAIT_KG509 = 47
            typCommSet.SET_RX_WAIT = 3000
            typCommSet.SET_ONCOMM_WAIT = 30
            typCommSet.SET_INTERVAL_WAIT = 30
            typCommSet.SET_TX_INTERVAL_WAIT = 4

            shtOnDataBuff = 0
            ' Each port that usrPortOpen can open and close again is written into the next free
            ' list slot with its number as item data. Str puts a leading space before the number,
            ' so the text reads "COM  3" with two spaces, and that same text is what
            ' cboRsPort_SelectedIndexChanged saves and SetCondition matches.
            For shtIndex = 1 To 16
                typCommSet.SET_PORT = CStr(shtIndex)
                usrErrStatus = usrPortOpen()
                Select Case usrErrStatus
                    Case COMM_ERR_.ERR_NONE
                        Call SetItemString(cboRsPort, shtOnDataBuff, "COM " & Str(shtIndex))
                        Call SetItemData(cboRsPort, shtOnDataBuff, shtIndex)
                        shtOnDataBuff = shtOnDataBuff + 1
                End Select
            Next shtIndex

            ''******** 該当ポートが一つもない場合
            If shtOnDataBuff = 0 Then
                ' With no openable port the form closes, the application is told to exit, and Exit
                ' Sub skips the rest of the constructor.
                strMessage = LoadResString(10080)
                MsgBox(strMessage, MsgBoxStyle.Information, "frmConfiguration")
                Call Me.Close()
                System.Windows.Forms.Application.Exit()
                Exit Sub
            End If

            ' The designer's list has 16 items; removing from index 15 downward keeps the lower
            ' indices valid while items go and leaves only the slots written above. Example: ports
            ' 3 and 5 open, so slots 0 and 1 hold them and items 15 down to 2 are removed.
            For shtIndex = 15 To shtOnDataBuff Step -1
                With Me.cboRsPort
                    .Items.RemoveAt(shtIndex)
                End With
            Next shtIndex

            ''******** 該当ポートへのSettingを転送
            gintPort = GetItemData(cboRsPort, 0)
            ' The first probed port that opened becomes both the global gintPort and the
            ' configuration's port.
            mtypConfiguration.RSPORT = CStr(gintPort)
        Else
            '----ツールバーからのCOM       DH3
            ' The designer's list holds COM 1 to COM 16 in order; each item keeps its port number.
            For shtIndex = 0 To 15
                ' Item k carries port number k+1, so GetItemData turns a list position back into a
                ' port number.
                Call SetItemData(cboRsPort, shtIndex, shtIndex + 1)
            Next shtIndex
            ' The port given on the toolbar is taken as it is, without probing.
            mtypConfiguration.RSPORT = CStr(gintCom)
            gintPort = gintCom
        End If

        lblCompanyMsg.Text = LoadResString(100)
        ' With Option Strict Off, 290 + gstrRadioSelect adds numerically, so series "2" reads
        ' resource string 292; the program version follows as major.minor.build, for example
        ' 1.4.12.
        lblRadioModelMsg.Text = LoadResString(290 + gstrRadioSelect) & " " & LoadResString(102) & " " & ver.Major & "." & ver.Minor & "." & ver.Build

        '短縮起動処理
        If gstrPfileName <> "" Then
            ' A non-empty gstrPfileName takes the quick path: the map is decoded and the fields
            ' set without showing this form, and a frmMainMenu is created; the saved window
            ' position, the gintRadio choice and the start-up button setting are not applied on
            ' this path.
            Call ReadMemoryMap()
            Call SetCondition()
            Dim frmTemp As New frmMainMenu
        Else
            'コールバック
            Call FormActivate()
            ' /RKG208 and /RKG209 choose the model list (and byte 1017) on the first opening.
            If gintRadio = 1 Then
                ' mblnInitializing is already False, so checking an option runs
                ' OptKGSelect_CheckedChanged; for series "1" that refills the model list and saves
                ' the choice, and WriteMemoryMap later stores it in byte &H3F9.
                OptKGSelect(2).Checked = True
            ElseIf gintRadio = 11 Then
                OptKGSelect(1).Checked = True
            End If
            ' The start-up button is usable only when gintStartup is non-zero.
            If gintStartup = 0 Then
                _CmdAction_3.Enabled = False
            Else
                _CmdAction_3.Enabled = True
            End If
            ' Resetting gintRadio makes the command-line model choice apply to this first opening
            ' only.
            gintRadio = -1

            Me.Show()
        End If

    End Sub

    ''' <summary>
    ''' Places the form at the position saved in the registry, clamped to the screen, then decodes
    ''' the current map into mtypConfiguration and shows it in the fields. It runs on the first
    ''' opening and again after the clear dialog closes, so the fields match the map each time.
    ''' </summary>
    Private Sub FormActivate()
        '前回位置に表示
        Me.Top = TwipsToPixelsY(CSng(GetSetting("FR9000 Programmer", "CONFIGURATION", "ConfigTop", "50")))
        ' Positions are saved in twips, with a default of 50 for the top. A form taller than the
        ' screen goes to 0, a saved top below -199 is centred vertically, and one above 7000 is
        ' capped at 7000. Example: a saved -500 centres the form, while -100 is kept.
        If PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) < PixelsToTwipsY(Me.Height) Then
            Me.Top = 0
        ElseIf PixelsToTwipsY(Me.Top) < -199 Then
            Me.Top = TwipsToPixelsY((PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - PixelsToTwipsY(Me.Height)) / 2)
        ElseIf PixelsToTwipsY(Me.Top) > 7000 Then
            Me.Top = TwipsToPixelsY(7000)
        End If
        ' The left edge follows the same scheme with a default of 100.
        Me.Left = TwipsToPixelsX(CSng(GetSetting("FR9000 Programmer", "CONFIGURATION", "ConfigLeft", "100")))

        ' A form wider than the screen goes to 0, a left edge below -4999 is centred, one above
        ' 9000 is capped at 9000, and any other negative value becomes 0. Example: a saved -300
        ' becomes 0 and -6000 centres the form.
        If PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) < PixelsToTwipsX(Me.Width) Then
            Me.Left = 0
        ElseIf PixelsToTwipsX(Me.Left) < -4999 Then
            Me.Left = TwipsToPixelsX((PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - PixelsToTwipsX(Me.Width)) / 2)
        ElseIf PixelsToTwipsX(Me.Left) > 9000 Then
            Me.Left = TwipsToPixelsX(9000)
        ElseIf PixelsToTwipsX(Me.Left) < 0 Then
            Me.Left = 0
        End If

        'DH3_2 コンフィグ画面のMemory mapからの移動
        Call ReadMemoryMap()

        ' Raised so the scrambler and DSP change handlers skip their checks while their values are
        ' set; SetCondition also raises and clears it itself.
        mblnEventSkip = True
        Call SetCondition()
        mblnEventSkip = False
    End Sub

    ''' <summary>
    ''' Only the option that became checked acts. Its index (1 or 2) chooses which name column of
    ''' gtypRM6Ken fills the model list, and the choice is kept both in the registry and in
    ''' KGSELECT.
    ''' </summary>
    Private Sub OptKGSelect_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptKGSelect.CheckedChanged
        '-----KGSELECT前回状態保育
        If eventSender.Checked Then
            Dim Index As Short = OptKGSelect.GetIndex(eventSender)

            ' During InitializeComponent, and for any series other than "1", the option only
            ' changes its own check state.
            If mblnInitializing = True Then Exit Sub
            If gstrRadioSelect <> "1" Then Exit Sub

            '***
            If InputDataCheck() = False Then
                ' When the number boxes hold invalid input, SetCondition puts every control back
                ' to mtypConfiguration, which also re-checks the previous option.
                Call SetCondition()
                Exit Sub
            End If

            ' The list is rebuilt with 15 entries each time, so for this series the list position
            ' equals the model number.
            cboRadioModel.Items.Clear()

            Dim shtIndex As Short
            '***** KG選択変更時の処理
            If OptKGSelect(1).Checked = True Then
                Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "KGSelect", "1")
                For shtIndex = 0 To 14
                    cboRadioModel.Items.Add(gtypRM6Ken(shtIndex).MODEL_NAME209 & "  " & gtypRM6Ken(shtIndex).MODEL_RANGE)
                Next shtIndex
            ElseIf OptKGSelect(2).Checked = True Then
                Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "KGSelect", "2")
                For shtIndex = 0 To 14
                    cboRadioModel.Items.Add(gtypRM6Ken(shtIndex).MODEL_NAME208 & "  " & gtypRM6Ken(shtIndex).MODEL_RANGE)
                Next shtIndex
            End If

            ' Stores "1" or "2"; WriteMemoryMap writes it into byte &H3F9 for series "1".
            mtypConfiguration.KGSELECT = CStr(Index)

            Dim shtRM As Short
            ' RADIOMODEL is turned back into a list position with the same mapping as
            ' SetCondition; only series "1" gets this far, so neither branch changes it, and the
            ' previous model is reselected in the new list.
            shtRM = CShort(Val(mtypConfiguration.RADIOMODEL))
            '   シリーズによるサパーター判断
            If gstrRadioSelect = "0" Then
                If shtRM = 6 Then
                    shtRM = 0
                ElseIf shtRM = 14 Then
                    shtRM = 1
                ElseIf shtRM = 16 Then
                    shtRM = 2
                End If
            ElseIf shtRM >= 4 And gstrRadioSelect = "2" Then
                shtRM = shtRM - 1
            End If

            ' Setting SelectedIndex raises cboRadioModel_SelectedIndexChanged, which stores the
            ' model number again.
            cboRadioModel.SelectedIndex = shtRM
        End If

    End Sub

    ''' <summary>
    ''' Turns the chosen list position into the model-table number stored in RADIOMODEL, the inverse
    ''' of the mapping in SetCondition.
    ''' </summary>
    Private Sub cboRadioModel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboRadioModel.SelectedIndexChanged
        '-----RADIOMODEL前回状態保育

        Dim Index As Short

        If mblnInitializing = True Then Exit Sub

        '***
        If InputDataCheck() = False Then
            Call SetCondition()
            Exit Sub
        End If

        Index = cboRadioModel.SelectedIndex


        '   シリーズによるサパーター判断
        If gstrRadioSelect = "0" Then
            ' Series "0": positions 0, 1 and 2 map to models 6, 14 and 16; any other position is
            ' kept as it is.
            If Index = 0 Then
                Index = 6
            ElseIf Index = 1 Then
                Index = 14
            ElseIf Index = 2 Then
                Index = 16
            End If
            'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        ElseIf cboRadioModel.SelectedIndex >= 4 And gstrRadioSelect = "2" Then
            ' Series "2" leaves table entry 4 out of the list, so positions from 4 up move one
            ' higher: position 4 is model 5 and position 17 is model 18.
            Index += 1
        End If

        '***** RadioModel変更時の処理
        mtypConfiguration.RADIOMODEL = CStr(Index)

    End Sub

    ''' <summary>
    ''' Stores the chosen TX-reference position as text; WriteMemoryMap puts it in byte &amp;H63 for
    ''' series "0" and in byte &amp;H358 for series "2".
    ''' </summary>
    Private Sub cboTXRef_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboTXRef.SelectedIndexChanged
        '-----TXREFERENCE前回状態保育

        Dim Index As Short

        If mblnInitializing = True Then Exit Sub

        '***
        If InputDataCheck() = False Then
            Call SetCondition()
            Exit Sub
        End If

        Index = cboTXRef.SelectedIndex

        '***** TXREFERENCE変更時の処理
        mtypConfiguration.TXREFERENCE = CStr(Index)

    End Sub

    ''' <summary>
    ''' Stores the IF choice and rewrites the MODEL_IF values in the series' model table. Series "1"
    ''' falls through both branches, so its choice is neither checked nor stored.
    ''' </summary>
    Private Sub cboF30MHzIF_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboF30MHzIF.SelectedIndexChanged
        '-----F30MHzIF前回状態保育
        Dim Index As Short

        If mblnInitializing = True Then Exit Sub
        ' For series "0" only entries 0 to 2 depend on the choice: 21.6 for position 0 and 73.35
        ' otherwise. Entries 3 to 9 are set to 48.5 and 10 to 22 to -73.35 in both branches, and
        ' WriteMemoryMap later turns the current model's value into the code in byte &H62.
        If gstrRadioSelect = "0" Then
            If InputDataCheck() = False Then
                Call SetCondition()
                Exit Sub
            End If

            Index = cboF30MHzIF.SelectedIndex

            '***** F30MHzIF変更時の処理
            mtypConfiguration.F30MHzIF = CStr(Index)

            If mtypConfiguration.F30MHzIF = "0" Then
                gtypRM71BS(0).MODEL_IF = 21.6
                gtypRM71BS(1).MODEL_IF = 21.6
                gtypRM71BS(2).MODEL_IF = 21.6
                gtypRM71BS(3).MODEL_IF = 48.5
                gtypRM71BS(4).MODEL_IF = 48.5
                gtypRM71BS(5).MODEL_IF = 48.5
                gtypRM71BS(6).MODEL_IF = 48.5
                gtypRM71BS(7).MODEL_IF = 48.5
                gtypRM71BS(8).MODEL_IF = 48.5
                gtypRM71BS(9).MODEL_IF = 48.5
                gtypRM71BS(10).MODEL_IF = -73.35
                gtypRM71BS(11).MODEL_IF = -73.35
                gtypRM71BS(12).MODEL_IF = -73.35
                gtypRM71BS(13).MODEL_IF = -73.35
                gtypRM71BS(14).MODEL_IF = -73.35
                gtypRM71BS(15).MODEL_IF = -73.35
                gtypRM71BS(16).MODEL_IF = -73.35
                gtypRM71BS(17).MODEL_IF = -73.35
                gtypRM71BS(18).MODEL_IF = -73.35
                gtypRM71BS(19).MODEL_IF = -73.35
                gtypRM71BS(20).MODEL_IF = -73.35
                gtypRM71BS(21).MODEL_IF = -73.35
                gtypRM71BS(22).MODEL_IF = -73.35
            Else
                gtypRM71BS(0).MODEL_IF = 73.35
                gtypRM71BS(1).MODEL_IF = 73.35
                gtypRM71BS(2).MODEL_IF = 73.35
                gtypRM71BS(3).MODEL_IF = 48.5
                gtypRM71BS(4).MODEL_IF = 48.5
                gtypRM71BS(5).MODEL_IF = 48.5
                gtypRM71BS(6).MODEL_IF = 48.5
                gtypRM71BS(7).MODEL_IF = 48.5
                gtypRM71BS(8).MODEL_IF = 48.5
                gtypRM71BS(9).MODEL_IF = 48.5
                gtypRM71BS(10).MODEL_IF = -73.35
                gtypRM71BS(11).MODEL_IF = -73.35
                gtypRM71BS(12).MODEL_IF = -73.35
                gtypRM71BS(13).MODEL_IF = -73.35
                gtypRM71BS(14).MODEL_IF = -73.35
                gtypRM71BS(15).MODEL_IF = -73.35
                gtypRM71BS(16).MODEL_IF = -73.35
                gtypRM71BS(17).MODEL_IF = -73.35
                gtypRM71BS(18).MODEL_IF = -73.35
                gtypRM71BS(19).MODEL_IF = -73.35
                gtypRM71BS(20).MODEL_IF = -73.35
                gtypRM71BS(21).MODEL_IF = -73.35
                gtypRM71BS(22).MODEL_IF = -73.35
            End If
        ElseIf gstrRadioSelect = "2" Then
            ' For series "2" only entries 0 to 2 of gtypRM51BS change: 21.6 for position 0 and
            ' 73.35 for any other.
            If InputDataCheck() = False Then
                Call SetCondition()
                Exit Sub
            End If

            Index = cboF30MHzIF.SelectedIndex

            '***** F30MHzIF変更時の処理
            mtypConfiguration.F30MHzIF = CStr(Index)

            If mtypConfiguration.F30MHzIF = "0" Then
                gtypRM51BS(0).MODEL_IF = 21.6
                gtypRM51BS(1).MODEL_IF = 21.6
                gtypRM51BS(2).MODEL_IF = 21.6
            Else
                gtypRM51BS(0).MODEL_IF = 73.35
                gtypRM51BS(1).MODEL_IF = 73.35
                gtypRM51BS(2).MODEL_IF = 73.35
            End If
        End If

    End Sub

    ''' <summary>
    ''' mintDigitalScramblerIndex keeps the last position accepted here. When the fields are invalid
    ''' the control is put back to it with mblnEventSkip raised, so the nested change event skips
    ''' the check and only records the position.
    ''' </summary>
    Private Sub updDigitalScrambler_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDigitalScrambler.SelectedItemChanged
        '-----DIGITALSCRAMBLER前回状態保育
        If mblnInitializing = True Then Exit Sub

        '***
        If mblnEventSkip = False Then
            If InputDataCheck() = False Then
                Call SetCondition()
                '***
                mblnEventSkip = True
                updDigitalScrambler.SelectedIndex = mintDigitalScramblerIndex
                mblnEventSkip = False
            End If
        End If

        '***
        mintDigitalScramblerIndex = updDigitalScrambler.SelectedIndex

    End Sub

    ''' <summary>
    ''' Entering the control shows the stored choice again, since Leave and SetCondition blank it;
    ''' Val turns an empty stored value into 0.
    ''' </summary>
    Private Sub updDigitalScrambler_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDigitalScrambler.Enter
        '-----DIGITALSCRAMBLER前回状態復元
        'DH5////////////////////////////////////////////////////////////////////////////////////////////////////
        updDigitalScrambler.SelectedIndex = Val(mtypConfiguration.DIGITALSCRAMBLER)

    End Sub

    ''' <summary>
    ''' On leaving, a valid selection is stored, and the control is then blanked to -1, which raises
    ''' the change handler once more.
    ''' </summary>
    Private Sub updDigitalScrambler_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDigitalScrambler.Leave
        '-----DIGITALSCRAMBLER前回状態復元
        If InputDataCheck() = False Then
            Call SetCondition()
        ElseIf updDigitalScrambler.SelectedIndex > -1 Then
            '***** DIGITALSCRAMBLER変更時の処理
            mtypConfiguration.DIGITALSCRAMBLER = CStr(updDigitalScrambler.SelectedIndex)
        End If
        updDigitalScrambler.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Entering shows the stored DSP choice; Val gives 0 for an empty value.
    ''' </summary>
    Private Sub updDSPUse_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDSPUse.Enter
        '-----DSPUSE前回状態復元
        With updDSPUse
            'DH2///////////////////////////////////////////////////////////////////////////////////////////////////
            .SelectedIndex = Val(mtypConfiguration.M_DSPUse)
        End With
    End Sub

    ''' <summary>
    ''' On leaving, a valid selection is stored in M_DSPUse and the control is blanked;
    ''' WriteMemoryMap compares the stored value with byte &amp;H65 to decide whether the channel
    ''' records are rebuilt.
    ''' </summary>
    Private Sub updDSPUse_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDSPUse.Leave
        '-----DSPUSE前回状態復元
        With updDSPUse
            If InputDataCheck() = False Then
                Call SetCondition()
            ElseIf -1 < .SelectedIndex Then
                '***** DSPUSE変更時の処理
                mtypConfiguration.M_DSPUse = CStr(.SelectedIndex)
            End If
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' The shared gintDSPUse keeps the last accepted position; on invalid input the control is put
    ''' back to it under mblnEventSkip, so the nested event only records the position.
    ''' </summary>
    Private Sub updDSPUse_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDSPUse.SelectedItemChanged
        '-----DSPUSE前回状態保育
        With updDSPUse
            If mblnInitializing = True Then Exit Sub

            '***
            If mblnEventSkip = False Then
                If InputDataCheck() = False Then
                    Call SetCondition()
                    '***
                    mblnEventSkip = True
                    .SelectedIndex = gintDSPUse
                    mblnEventSkip = False
                End If
            End If

            '***
            gintDSPUse = .SelectedIndex

        End With
    End Sub

    ''' <summary>
    ''' The item data of the chosen row gives the port number; the displayed text is saved in the
    ''' registry so that SetCondition can select the same row by its text on the next load.
    ''' </summary>
    Private Sub cboRsPort_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboRsPort.SelectedIndexChanged
        '-----RSPORT前回状態保育，復元
        If mblnInitializing = True Then Exit Sub

        '***
        If InputDataCheck() = False Then
            Call SetCondition()
            Exit Sub
        End If

        '***** RSPORT変更時の処理
        mtypConfiguration.RSPORT = CStr(GetItemData(cboRsPort, cboRsPort.SelectedIndex))
        ' The saved text includes the two spaces produced by Str in the constructor.
        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "PortSelect", cboRsPort.Text)
        gintPort = CShort(mtypConfiguration.RSPORT)

    End Sub

    ''' <summary>
    ''' A SelectionStart past the end of the text is placed at the end, so the caret lands after the
    ''' last character on entry and on mouse-up.
    ''' </summary>
    Private Sub txtPIN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPIN.Enter
        txtPIN.SelectionStart = txtPIN.MaxLength
    End Sub

    ''' <summary>
    ''' Only digits and backspace (code 8) pass; any other key is marked handled so it never reaches
    ''' the box. Text that arrives without a key press is checked character by character in
    ''' InputDataCheck.
    ''' </summary>
    Private Sub txtPIN_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPIN.KeyPress
        '-----PIN入力キーコードチェック
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 8 Then
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The count box is usable only while a PIN is present; clearing the PIN also empties the
    ''' stored count, and the background switches between &amp;HFFFFFF and &amp;HC0C0C0 to match.
    ''' </summary>
    Private Sub txtPIN_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPIN.KeyUp
        '-----ID入力枠クリア
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If txtPIN.Text <> "" Then
            '***** ID入力ボックス入力時の処理
            txtPINTime.Enabled = True
            txtPINTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        Else
            '***** ID入力ボックスクリア時の処理
            mtypConfiguration.PINTIME = ""
            txtPINTime.Text = mtypConfiguration.PINTIME
            txtPINTime.Enabled = False
            txtPINTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If

    End Sub

    ''' <summary>
    ''' Valid input is stored in PIN; otherwise every field is reset from mtypConfiguration and
    ''' focus returns to the PIN box.
    ''' </summary>
    Private Sub txtPIN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPIN.Leave
        '-----ID入力チェック
        If InputDataCheck() = True Then
            '***** ID入力ボックス入力時の処理
            mtypConfiguration.PIN = txtPIN.Text
        Else
            Call SetCondition()
            txtPIN.Focus()
        End If

    End Sub

    Private Sub txtPIN_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPIN.MouseUp
        txtPIN.SelectionStart = txtPIN.MaxLength
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter as the PIN box; the 0 to 255 range is checked in
    ''' InputDataCheck.
    ''' </summary>
    Private Sub txtPINTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPINTime.KeyPress
        '-----ID解錠有効回数入力キーコードチェック
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 8 Then
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The stored text is shown again formatted with "##0", which drops leading zeros: "007"
    ''' becomes "7" and an empty box becomes "0".
    ''' </summary>
    Private Sub txtPINTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPINTime.Leave
        '-----ID解錠有効回数入力チェック
        If InputDataCheck() = True Then
            '***** ID解錠有効回数入力ボックス入力時の処理
            mtypConfiguration.PINTIME = txtPINTime.Text
            If txtPINTime.Enabled Then
                txtPINTime.Text = VB6.Format(Val(mtypConfiguration.PINTIME), "##0")
            End If
        Else
            Call SetCondition()
            txtPINTime.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Caret to the end, as for the PIN box.
    ''' </summary>
    Private Sub txtKillPass_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKillPass.Enter
        txtKillPass.SelectionStart = txtKillPass.MaxLength
    End Sub

    ''' <summary>
    ''' Digits and backspace only; InputDataCheck also demands at least four characters.
    ''' </summary>
    Private Sub txtKillPass_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKillPass.KeyPress
        '-----KillPass入力キーコードチェック
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 8 Then
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same coupling as for the PIN: the kill-password count box is enabled only while a kill
    ''' password is present, and clearing the kill password empties KILLPASSTIME.
    ''' </summary>
    Private Sub txtKillPass_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKillPass.KeyUp
        '-----Kill Password入力枠クリア
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If txtKillPass.Text <> "" Then
            '***** Kill Password入力ボックス入力時の処理
            txtKillPassTime.Enabled = True
            txtKillPassTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        Else
            '***** Kill Password入力ボックスクリア時の処理
            mtypConfiguration.KILLPASSTIME = ""
            txtKillPassTime.Text = mtypConfiguration.KILLPASSTIME
            txtKillPassTime.Enabled = False
            txtKillPassTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If
    End Sub

    ''' <summary>
    ''' Stores a valid kill password, or resets all fields and returns focus here.
    ''' </summary>
    Private Sub txtKillPass_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKillPass.Leave
        '-----Kill Password入力チェック
        If InputDataCheck() = True Then
            '***** Kill Password入力ボックス入力時の処理
            mtypConfiguration.KILLPASS = txtKillPass.Text
        Else
            Call SetCondition()
            txtKillPass.Focus()
        End If
    End Sub

    Private Sub txtKillPass_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtKillPass.MouseUp
        txtKillPass.SelectionStart = txtKillPass.MaxLength
    End Sub

    ''' <summary>
    ''' Digits and backspace only; the range is checked in InputDataCheck.
    ''' </summary>
    Private Sub txtKillPassTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtKillPassTime.KeyPress
        '-----Kill Password有効回数入力キーコードチェック
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 8 Then
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same storing and "##0" reformatting as the PIN count.
    ''' </summary>
    Private Sub txtKillPassTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKillPassTime.Leave
        '-----Kill Password有効回数入力チェック
        If InputDataCheck() = True Then
            '***** Kill Password有効回数入力ボックス入力時の処理
            mtypConfiguration.KILLPASSTIME = txtKillPassTime.Text
            If txtKillPassTime.Enabled Then
                txtKillPassTime.Text = VB6.Format(Val(mtypConfiguration.KILLPASSTIME), "##0")
            End If
        Else
            Call SetCondition()
            txtKillPassTime.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Caret to the end on entry and on mouse-up.
    ''' </summary>
    Private Sub txtSerialNo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerialNo.Enter
        txtSerialNo.SelectionStart = txtSerialNo.MaxLength
    End Sub

    ''' <summary>
    ''' Letters, digits and backspace pass. For series "1" the key is replaced by its upper-case
    ''' form, so the serial is typed in capitals. InputDataCheck has no rule for the serial.
    ''' </summary>
    Private Sub txtSerialNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSerialNo.KeyPress
        '-----Serial No.入力キーコードチェック
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 8 Then
            If InStr("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            Else
                'DH2////////////////////////////////////////////////////////////////////////////////////////////////////
                If gstrRadioSelect = "1" Then
                    KeyAscii = Asc(UCase(Chr(KeyAscii)))
                    e.KeyChar = Chr(KeyAscii)
                End If
            End If
        End If
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The serial is stored as typed; WriteMemoryMap fits it into the 8 map bytes of the series.
    ''' </summary>
    Private Sub txtSerialNo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSerialNo.Leave
        '-----Serial No.入力チェック
        If InputDataCheck() = True Then
            '***** Serial No.入力ボックス入力時の処理
            mtypConfiguration.SERIALNO = txtSerialNo.Text
        Else
            Call SetCondition()
            txtSerialNo.Focus()
        End If
    End Sub

    Private Sub txtSerialNo_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSerialNo.MouseUp
        txtSerialNo.SelectionStart = txtSerialNo.MaxLength
    End Sub

    ''' <summary>
    ''' Caret to the end, as for the other text boxes.
    ''' </summary>
    Private Sub txtStartingMessage_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStartingMessage.Enter
        txtStartingMessage.SelectionStart = txtStartingMessage.MaxLength
    End Sub

    ''' <summary>
    ''' Filters keys to the characters allowed for the series. Series "1" has a smaller set, and any
    ''' series other than "0" and "1" uses the same set as "0".
    ''' </summary>
    Private Sub txtStartingMessage_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartingMessage.KeyPress
        Dim strInput As String

        '-----Starting Message入力キーコードチェック
        Dim KeyAscii As Short = Asc(e.KeyChar)

        '-----Starting Message入力可能文字の抽出
        Select Case gstrRadioSelect
            Case "0"
                strInput = " 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz.-+*=?<>,[]()#\_:;%$!/"
            Case "1"
                strInput = " 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-+*/_"
            Case Else
                strInput = " 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz.-+*=?<>,[]()#\_:;%$!/"
        End Select

        ' Backspace passes for every series.
        If KeyAscii <> 8 Then
            If InStr(strInput, Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the message; for series "0" WriteMemoryMap writes up to 16 characters, the MaxLength
    ''' that ReadMemoryMap sets.
    ''' </summary>
    Private Sub txtStartingMessage_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStartingMessage.Leave
        '-----Starting Message入力チェック
        If InputDataCheck() = True Then
            '***** Starting Message入力ボックス入力時の処理
            mtypConfiguration.M_StartingMessage = txtStartingMessage.Text
        Else
            Call SetCondition()
            txtStartingMessage.Focus()
        End If
    End Sub

    Private Sub txtStartingMessage_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStartingMessage.MouseUp
    End Sub


    ''' <summary>
    ''' Dispatches the four buttons: 0 main menu, 1 end, 2 clear, 3 start-up. The main-menu, clear
    ''' and start-up paths first write mtypConfiguration into the map with WriteMemoryMap; the end
    ''' path does not write the map.
    ''' </summary>
    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        '----- 機能ボタンの処理
        'DH3/////////////////////////////////////////////////////////////////////////////////////////////////////
        Dim Index As Short = CmdAction.GetIndex(eventSender)
        Dim strMessage As String
        Dim frmTemp As frmMainMenu
        Dim frmCSel As frmClearSelect
        Dim Path As String

        Select Case Index
            Case 0
                '***** MAIN MENUボタン
                '---SET MEMORY MAP
                Call WriteMemoryMap()

                '----------
                gWindowPosSize.WPS_TOP = CShort(PixelsToTwipsY(Me.Top)) 'DH5
                ' Position and size are recorded in twips in the shared gWindowPosSize, and the
                ' position is also saved in the registry, before this form closes.
                gWindowPosSize.WPS_LEFT = CShort(PixelsToTwipsX(Me.Left))
                gWindowPosSize.WPS_WIDTH = CShort(PixelsToTwipsX(Me.Width))
                gWindowPosSize.WPS_HEIGHT = CShort(PixelsToTwipsY(Me.Height))
                '----------
                Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigTop", PixelsToTwipsY(Me.Top))
                Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigLeft", PixelsToTwipsX(Me.Left))

                ' A new frmMainMenu is created before this form closes.
                frmTemp = New frmMainMenu
                Call Me.Close() 'DH2

            Case 1
                '***** ENDボタン
                If gintSoundOnOff Then
                    ' With sound enabled, the gstrInquiry sound under gstrMediaPath is played
                    ' through sndPlaySound with flag 2 before the question appears.
                    Path = gstrMediaPath & gstrInquiry
                    glngPlaySoundA = sndPlaySound(Path, 2)
                End If
                '----- 2001/02/02 END処理のチェック

                strMessage = LoadResString(10003) & vbCr & LoadResString(10004)
                ' On OK the position is saved and End stops the program at once; End does not
                ' raise the form's Closed event, so the position has to be saved here.
                gintResult = CShort(MsgBox(strMessage, (MsgBoxStyle.OkCancel + MsgBoxStyle.Question), "CmdAction_Click"))
                Select Case gintResult
                    Case MsgBoxResult.Ok
                        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigTop", PixelsToTwipsY(Me.Top))
                        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigLeft", PixelsToTwipsX(Me.Left))
                        End


                    Case MsgBoxResult.Cancel
                        '***** キャンセルの場合
                        Exit Sub
                End Select

            Case 2
                '***** Clear ボタン
                '---SET MEMORY MAP
                Call WriteMemoryMap()

                ' ShowDialog blocks until the clear dialog closes; the map was written just before
                ' so the dialog sees the current fields.
                frmCSel = New frmClearSelect
                frmCSel.ShowDialog()        'DH2
                ' The fields show the cleared or reloaded map again, as on activation.
                Call FormActivate()

            ' Same sound and confirmation as the end button; on OK the map is written, the
            ' position stored, the start-up form made visible and this form closed.
            Case 3
                '***** STARTUPボタン
                If gintSoundOnOff Then
                    Path = gstrMediaPath & gstrInquiry
                    glngPlaySoundA = sndPlaySound(Path, 2)
                End If
                strMessage = LoadResString(10079) & vbCr & LoadResString(10004)
                gintResult = CShort(MsgBox(strMessage, (MsgBoxStyle.OkCancel + MsgBoxStyle.Question), "CmdAction_Click"))
                Select Case gintResult
                    Case MsgBoxResult.Ok
                        'DH3///////////////////////////////////////////
                        Call WriteMemoryMap()
                        'DH3////////////////////////////////////////////

                        gWindowPosSize.WPS_TOP = CShort(PixelsToTwipsY(Me.Top))
                        gWindowPosSize.WPS_LEFT = CShort(PixelsToTwipsX(Me.Left))
                        gWindowPosSize.WPS_WIDTH = CShort(PixelsToTwipsX(Me.Width))
                        gWindowPosSize.WPS_HEIGHT = CShort(PixelsToTwipsY(Me.Height))
                        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigTop", PixelsToTwipsY(Me.Top))
                        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigLeft", PixelsToTwipsX(Me.Left))
                        gfrmStartUp.Visible = True
                        Me.Close()
                    Case MsgBoxResult.Cancel
                        '***** キャンセルの場合
                        Exit Sub
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Saves the position on every close, including the closes from the main-menu and start-up
    ''' paths.
    ''' </summary>
    Private Sub frmConfiguration_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        '============================================================================
        ' Close処理
        '
        '
        '============================================================================
        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigTop", PixelsToTwipsY(Me.Top))
        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigLeft", PixelsToTwipsX(Me.Left))

    End Sub

    ''' <summary>
    ''' Same end confirmation as button 1, but it runs only after the fields pass InputDataCheck.
    ''' </summary>
    Private Sub mnuEnd_Click()
        Dim strMessage As String
        '---- 2003/02/15 END処理追加

        If InputDataCheck() = False Then
            Exit Sub
        End If

        If gintSoundOnOff Then
            Dim Path As String = gstrMediaPath & gstrInquiry
            glngPlaySoundA = sndPlaySound(Path, 2)
        End If

        strMessage = LoadResString(10003) & vbCr & LoadResString(10004)
        gintResult = CShort(MsgBox(strMessage, (MsgBoxStyle.OkCancel + MsgBoxStyle.Question), "CmdAction_Click"))
        Select Case gintResult
            Case MsgBoxResult.Ok
                Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigTop", PixelsToTwipsY(Me.Top))
                Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigLeft", PixelsToTwipsX(Me.Left))
                End
            Case MsgBoxResult.Cancel
                '***** キャンセルの場合
                Exit Sub
        End Select
    End Sub


    ''' <summary>
    ''' Same steps as button 0: write the map, record position and size, create the main menu and
    ''' close.
    ''' </summary>
    Private Sub mnuMainMenu_Click()
        '----- MAIN MENU
        '********** Configure setting ファイルOUT
        Call WriteMemoryMap()

        '----------
        gWindowPosSize.WPS_TOP = CShort(PixelsToTwipsY(Me.Top)) 'DH5
        gWindowPosSize.WPS_LEFT = CShort(PixelsToTwipsX(Me.Left))
        gWindowPosSize.WPS_WIDTH = CShort(PixelsToTwipsX(Me.Width))
        gWindowPosSize.WPS_HEIGHT = CShort(PixelsToTwipsY(Me.Height))
        '----------
        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigTop", PixelsToTwipsY(Me.Top))
        Call SaveSetting("FR9000 Programmer", "CONFIGURATION", "ConfigLeft", PixelsToTwipsX(Me.Left))
        Dim frmTemp As New frmMainMenu
        Call Me.Close()

    End Sub

    ''' <summary>
    ''' Writes the map and shows the clear dialog; unlike button 2 it does not reload the fields
    ''' afterwards.
    ''' </summary>
    Private Sub mnuClear_Click()
        Call WriteMemoryMap()
        Dim frm As New frmClearSelect
        frm.ShowDialog()
    End Sub

	''' <summary>
	''' Opening the help menu shows the help at once through mnuHelp_Click.
	''' </summary>
	Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        mnuHelp_Click(eventSender, eventArgs)
    End Sub

	''' <summary>
	''' Opens the help file at gstrHelpPath on the keyword-index entry for this menu; any error
	''' jumps to the end label and is ignored.
	''' </summary>
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        On Error GoTo HELPERR
        Call System.Windows.Forms.Help.ShowHelp(Me, gstrHelpPath, HelpNavigator.KeywordIndex, "Configuration Menu")
        Exit Sub
HELPERR:
    End Sub

    ''' <summary>
    ''' Checks the four number boxes in the order PIN, PIN count, kill password, kill-password
    ''' count. It stops at the first failure with a message, plus the information sound when sound
    ''' is on, and returns False. The serial and the starting message are not checked here.
    ''' </summary>
    Private Function InputDataCheck() As Boolean
        '============================================================================
        ' 各欄の入力チェック
        '
        '
        '============================================================================
        Dim strError As String
        Dim shtIndex As Short
        Dim strPath As String

        '----- PINの入力チェック
        '----- 未入力の場合を除き2桁以上であることを確認
        If txtPIN.Text <> "" Then

            ' An empty PIN and exactly four spaces both count as no PIN; otherwise the
            ' right-trimmed PIN needs at least two characters, all digits. Example: "7" fails on
            ' length and "12  " passes as "12".
            If txtPIN.Text = "    " Then
            ElseIf Len(RTrim(txtPIN.Text)) < 2 Then
                If gintSoundOnOff Then
                    strPath = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strPath, 2)
                End If
                strError = LoadResString(10074)
                gintResult = CShort(MsgBox(strError, MsgBoxStyle.Information, "InputDataCheck"))
                InputDataCheck = False
                Exit Function
            Else
                For shtIndex = 1 To Len(RTrim(txtPIN.Text))
                    Select Case Mid(txtPIN.Text, shtIndex, 1)
                        Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        Case Else
                            If gintSoundOnOff Then
                                strPath = gstrMediaPath & gstrInformation
                                glngPlaySoundA = sndPlaySound(strPath, 2)
                            End If
                            strError = LoadResString(10032) & vbCr & LoadResString(10033)
                            gintResult = CShort(MsgBox(strError, MsgBoxStyle.Information, "InputDataCheck"))
                            InputDataCheck = False
                            Exit Function
                    End Select
                Next shtIndex
            End If
        End If

        '----- PIN解錠回数の入力チェック
        If txtPINTime.Text <> "" Then
            ' Every character must be a digit and the value must lie in 0 to 255: "300" fails on
            ' range, "25" passes.
            For shtIndex = 1 To Len(txtPINTime.Text)
                Select Case Mid(txtPINTime.Text, shtIndex, 1)
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    Case Else
                        If gintSoundOnOff Then
                            strPath = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strPath, 2)
                        End If
                        strError = LoadResString(10032) & vbCr & LoadResString(10033)
                        gintResult = CShort(MsgBox(strError, MsgBoxStyle.Information, "InputDataCheck"))
                        InputDataCheck = False
                        Exit Function
                End Select
            Next shtIndex

            If Val(txtPINTime.Text) < 0 Or Val(txtPINTime.Text) > 255 Then
                If gintSoundOnOff Then
                    strPath = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strPath, 2)
                End If
                strError = LoadResString(10032)
                gintResult = CShort(MsgBox(strError, MsgBoxStyle.Information, "InputDataCheck"))
                InputDataCheck = False
                Exit Function
            End If
        End If


        '----- Kill Passwordの入力チェック
        '----- 未入力の場合を除き4桁であることを確認
        If txtKillPass.Text <> "" Then

            ' Same rules as the PIN but with at least four characters: "123" fails and "1234"
            ' passes.
            If txtKillPass.Text = "    " Then
            ElseIf Len(RTrim(txtKillPass.Text)) < 4 Then
                If gintSoundOnOff Then
                    strPath = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strPath, 2)
                End If
                strError = LoadResString(10075)
                gintResult = CShort(MsgBox(strError, MsgBoxStyle.Information, "InputDataCheck"))
                InputDataCheck = False
                Exit Function
            Else
                For shtIndex = 1 To Len(RTrim(txtKillPass.Text))
                    Select Case Mid(txtKillPass.Text, shtIndex, 1)
                        Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        Case Else
                            If gintSoundOnOff Then
                                strPath = gstrMediaPath & gstrInformation
                                glngPlaySoundA = sndPlaySound(strPath, 2)
                            End If
                            strError = LoadResString(10032) & vbCr & LoadResString(10033)
                            gintResult = CShort(MsgBox(strError, MsgBoxStyle.Information, "InputDataCheck"))
                            InputDataCheck = False
                            Exit Function
                    End Select
                Next shtIndex
            End If
        End If

        '----- Kill Password解錠回数の入力チェック
        If txtKillPassTime.Text <> "" Then
            ' Same digit and 0 to 255 check as the PIN count.
            For shtIndex = 1 To Len(txtKillPassTime.Text)
                Select Case Mid(txtKillPassTime.Text, shtIndex, 1)
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    Case Else
                        If gintSoundOnOff Then
                            strPath = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(strPath, 2)
                        End If
                        strError = LoadResString(10032) & vbCr & LoadResString(10033)
                        gintResult = CShort(MsgBox(strError, MsgBoxStyle.Information, "InputDataCheck"))
                        InputDataCheck = False
                        Exit Function
                End Select
            Next shtIndex

            If Val(txtKillPassTime.Text) < 0 Or 255 < Val(txtKillPassTime.Text) Then
                If gintSoundOnOff Then
                    strPath = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strPath, 2)
                End If
                strError = LoadResString(10032)
                gintResult = CShort(MsgBox(strError, MsgBoxStyle.Information, "InputDataCheck"))
                InputDataCheck = False
                Exit Function
            End If
        End If

        ' Reached only when every check above passed.
        InputDataCheck = True
    End Function

    ''' <summary>
    ''' Copies mtypConfiguration into every control, both after the map is decoded and to undo
    ''' invalid input. On Error Resume Next lets each assignment fail on its own, for example when a
    ''' stored value is empty and CShort cannot convert it, and the remaining ones still run. The
    ''' port box is set by text from the registry setting PortSelect, with a default of "0".
    ''' </summary>
    Private Sub SetCondition()
        '============================================================================
        ' 処理結果をコントロールに反映
        '
        '
        '============================================================================
        Dim shtRM As Short

        On Error Resume Next
        ' The scrambler and DSP handlers do not check the fields again while they are put back
        ' (a refused count would otherwise be reported twice).
        mblnEventSkip = True

        '***** KGSELECT選択欄に前回の状態を設定
        OptKGSelect(CShort(mtypConfiguration.KGSELECT)).Checked = True


        '***** RADIOMODEL選択コンボボックスに前回の状態を設定
        shtRM = CShort(Val((mtypConfiguration.RADIOMODEL)))
        ' 2005/03/20 2とA2と3をコンボボックスで区別する
        '   シリーズによるサパーター判断
        If gstrRadioSelect = "0" Then
            If shtRM = 6 Then
                shtRM = 0
            ElseIf shtRM = 14 Then
                shtRM = 1
            ElseIf shtRM = 16 Then
                shtRM = 2
            End If
        ElseIf shtRM >= 4 And gstrRadioSelect = "2" Then
            shtRM = shtRM - 1
        End If

        ' Model number to list position, the inverse of cboRadioModel_SelectedIndexChanged: series
        ' "0" maps 6, 14 and 16 to 0, 1 and 2, and series "2" moves numbers from 4 up one lower,
        ' so model 5 shows as position 4.
        cboRadioModel.SelectedIndex = shtRM


        '***** PIN入力欄に前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        txtPIN.Text = CStr(mtypConfiguration.PIN)


        '***** Kill Password入力欄に前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        txtKillPass.Text = CStr(mtypConfiguration.KILLPASS)


        '***** Serial No.入力欄に前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        txtSerialNo.Text = CStr(mtypConfiguration.SERIALNO)


        '***** RSPORT選択コンボボックスに前回の状態を設定
        'DH1///////////////////////////////////////////////////////////////////////////////////////////////////
        cboRsPort.Text = CStr(GetSetting("FR9000 Programmer", "CONFIGURATION", "PortSelect", CStr(0)))


        '***** DIGITALSCRAMBLER選択コンボボックスに前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        updDigitalScrambler.SelectedIndex = CShort(mtypConfiguration.DIGITALSCRAMBLER)


        '***** TXREFERENCE選択コンボボックスに前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        cboTXRef.SelectedIndex = CShort(mtypConfiguration.TXREFERENCE)


        '***** F30MHzIF選択コンボボックスに前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        cboF30MHzIF.SelectedIndex = CShort(mtypConfiguration.F30MHzIF)


        '***** PIN解錠有効回数入力欄に前回の状態を設定
        If Trim(txtPIN.Text) <> "" Then

            ' The PIN count box follows the PIN text: with a PIN the count is shown formatted with
            ' "##0", and without one the stored count is emptied and the box disabled.
            txtPINTime.Enabled = True
            'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
            txtPINTime.Text = VB6.Format(Val(mtypConfiguration.PINTIME), "##0")
            txtPINTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

        Else

            txtPINTime.Enabled = False
            mtypConfiguration.PINTIME = ""
            txtPINTime.Text = mtypConfiguration.PINTIME
            txtPINTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

        End If


        '***** Kill Password解錠有効回数入力欄に前回の状態を設定
        If Trim(txtKillPass.Text) <> "" Then
            ' Same rule for the kill-password count box.
            txtKillPassTime.Enabled = True
            'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
            txtKillPassTime.Text = VB6.Format(Val(mtypConfiguration.KILLPASSTIME), "##0")
            txtKillPassTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

        Else
            txtKillPassTime.Enabled = False
            mtypConfiguration.KILLPASSTIME = ""
            txtKillPassTime.Text = mtypConfiguration.KILLPASSTIME
            txtKillPassTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If

        '***** Starting Message入力欄に前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        txtStartingMessage.Text = CStr(mtypConfiguration.M_StartingMessage)


        '***** DSPUSE選択コンボボックスに前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        updDSPUse.SelectedIndex = CShort(mtypConfiguration.M_DSPUse)


        '***** RS232C/USB選択コンボボックスに前回の状態を設定
        'DH3//////////////////////////////////////////////////////////////////////////////////////////////////
        updRS232C.SelectedIndex = CShort(mtypConfiguration.M_RS232C)

        ' The scrambler is blanked after being set, so it shows nothing until entered; the stored
        ' choice stays in DIGITALSCRAMBLER.
        updDigitalScrambler.SelectedIndex = -1
        mblnEventSkip = False
    End Sub

    ''' <summary>
    ''' Decodes the series' map layout into the text fields of mtypConfiguration. Series "0" uses
    ''' the low map area with &amp;HFF-terminated byte lists, and the other series use packed digit
    ''' pairs at higher offsets. PIN, kill password and serial stay empty, and the scrambler stays
    ''' "0", when their controls are disabled, so the enable flags must already be set.
    ''' </summary>
    Private Sub ReadMemoryMap()
        '============================================================================
        ' 機体のMEMORY MAP READ
        ' MEMMAPからパラメータ取得
        '
        '============================================================================
        Dim shtData As Byte
        Dim shtIndex As Short
        Dim shtEndIndex As Short
        Dim shtStartIndex As Short
        Dim shtKillIndex As Short


        '-----メモリマップの情報に変換する処理
        If gstrRadioSelect = "0" Then
            '-----RADIOMODELの情報に変換する処理
            mtypConfiguration.RADIOMODEL = CStr(gbytMemoryMap(&H61))

            '-----KGSELECTの情報に変換する処理
            mtypConfiguration.KGSELECT = "1"

            '-----PINの情報に変換する処理
            '- MEM MAP(90H～97H)からのバイナリデータをCHR$沿いに
            mtypConfiguration.PIN = ""
            ' Series "0" PIN: up to 8 bytes from &H90, one character per byte, ending at the first
            ' &HFF. Values &HA to &HF read as A, B, C, D, * and #, and other values as decimal
            ' text. Example: 01 02 0E FF gives "12*".
            shtStartIndex = &H90
            shtEndIndex = &H97
            If txtPIN.Enabled Then
                For shtIndex = shtStartIndex To shtEndIndex
                    If gbytMemoryMap(shtIndex) = &HFF Then
                        Exit For
                    Else
                        shtData = gbytMemoryMap(shtIndex)
                        Select Case shtData
                            Case &HA
                                mtypConfiguration.PIN = mtypConfiguration.PIN + "A"
                            Case &HB
                                mtypConfiguration.PIN = mtypConfiguration.PIN + "B"
                            Case &HC
                                mtypConfiguration.PIN = mtypConfiguration.PIN + "C"
                            Case &HD
                                mtypConfiguration.PIN = mtypConfiguration.PIN + "D"
                            Case &HE
                                mtypConfiguration.PIN = mtypConfiguration.PIN + "*"
                            Case &HF
                                mtypConfiguration.PIN = mtypConfiguration.PIN + "#"
                            Case Else
                                mtypConfiguration.PIN = mtypConfiguration.PIN + CStr(shtData)
                        End Select
                    End If
                Next shtIndex
            End If

            mtypConfiguration.PINTIME = ""
            '   ユーザーコード未設定の場合は設定なしとする
            If txtPINTime.Enabled Or mtypConfiguration.PIN <> "" Then
                ' Count byte &H98 is read when the count box is enabled or a PIN was found;
                ' otherwise the count stays empty.
                mtypConfiguration.PINTIME = CStr(gbytMemoryMap(&H98))
            End If

            '-----Kill Passwordの情報に変換する処理
            mtypConfiguration.KILLPASS = ""
            If txtKillPass.Enabled Then
                ' Kill password: up to 4 bytes from &H9A, each appended as its decimal value and
                ' ending at &HFF; 05 06 07 08 gives "5678".
                shtStartIndex = &H9A
                shtEndIndex = &H9D
                For shtIndex = shtStartIndex To shtEndIndex
                    If gbytMemoryMap(shtIndex) = &HFF Then
                        Exit For
                    Else
                        '2004/10/06 メモリマップの設定値から設定するように変更する
                        mtypConfiguration.KILLPASS = mtypConfiguration.KILLPASS & CStr(gbytMemoryMap(shtIndex))
                    End If
                Next shtIndex
            End If

            mtypConfiguration.KILLPASSTIME = ""
            '   ユーザーコード未設定の場合は設定なしとする
            If txtKillPassTime.Enabled Or mtypConfiguration.KILLPASS <> "" Then
                mtypConfiguration.KILLPASSTIME = CStr(gbytMemoryMap(&H9E))
            End If

            '-----Serial No.の情報に変換する処理
            mtypConfiguration.SERIALNO = ""
            ' Serial: up to 8 bytes from &H78 taken as characters, ending at &HFF.
            shtStartIndex = &H78
            shtEndIndex = &H7F
            If txtSerialNo.Enabled Then
                For shtIndex = shtStartIndex To shtEndIndex
                    If gbytMemoryMap(shtIndex) = &HFF Then
                        Exit For
                    Else
                        mtypConfiguration.SERIALNO = mtypConfiguration.SERIALNO & Chr(gbytMemoryMap(shtIndex))
                    End If
                Next shtIndex
            End If

            '-----CHANNELNAMEの情報に変換する処理
            mtypConfiguration.CHANNELNAME = "0"

            '-----DIGITALSCRAMBLERの情報に変換する処理
            mtypConfiguration.DIGITALSCRAMBLER = "0"
            If updDigitalScrambler.Enabled = True Then
                ' Bit 2 of byte &H321 is the scrambler flag: masking with &H4 and dividing by 4
                ' gives 0 or 1, so &H25 gives 1 and &H21 gives 0.
                mtypConfiguration.DIGITALSCRAMBLER = CStr((gbytMemoryMap(&H321) And &H4) / &H4)
            End If

            '-----TXREFERENCEの情報に変換する処理
            mtypConfiguration.TXREFERENCE = "0"
            ' TX reference is byte &H63 taken as it is.
            mtypConfiguration.TXREFERENCE = CStr(gbytMemoryMap(&H63))

            '-----F30MHzIFの情報に変換する処理
            mtypConfiguration.F30MHzIF = "0"
            ' Byte 100 (&H64) holds the IF choice. A 0 gives choice 0 and 21.6 for entries 0 to 2.
            ' Any other value is kept as the choice unless it exceeds the list's item count, in
            ' which case choice 1 is used, and entries 0 to 2 get 73.35.
            If gbytMemoryMap(100) = &H0 Then
                mtypConfiguration.F30MHzIF = "0"
                cboF30MHzIF.SelectedIndex = 0
                gtypRM71BS(0).MODEL_IF = 21.6
                gtypRM71BS(1).MODEL_IF = 21.6
                gtypRM71BS(2).MODEL_IF = 21.6
            Else
                shtIndex = CShort(Val(CStr(gbytMemoryMap(100))))
                If cboF30MHzIF.Items.Count < shtIndex Then
                    mtypConfiguration.F30MHzIF = "1"
                    gtypRM71BS(0).MODEL_IF = 73.35
                    gtypRM71BS(1).MODEL_IF = 73.35
                    gtypRM71BS(2).MODEL_IF = 73.35
                Else
                    mtypConfiguration.F30MHzIF = CStr(gbytMemoryMap(100))
                    gtypRM71BS(0).MODEL_IF = 73.35
                    gtypRM71BS(1).MODEL_IF = 73.35
                    gtypRM71BS(2).MODEL_IF = 73.35
                End If
            End If

            ' The raw byte then overrides entries 0 to 2: above 9 gives -73.35, 3 to 9 gives 48.5,
            ' and 1 or 2 keep 73.35. Example: byte 5 with a two-item list gives choice "1" and
            ' 48.5.
            If gbytMemoryMap(100) > 9 Then
                gtypRM71BS(0).MODEL_IF = -73.35
                gtypRM71BS(1).MODEL_IF = -73.35
                gtypRM71BS(2).MODEL_IF = -73.35
            ElseIf gbytMemoryMap(100) > 2 Then
                gtypRM71BS(0).MODEL_IF = 48.5
                gtypRM71BS(1).MODEL_IF = 48.5
                gtypRM71BS(2).MODEL_IF = 48.5
            End If

            '-----STARTING_MESSAGEの情報に変換する処理
            mtypConfiguration.M_StartingMessage = ""
            ' The starting message is up to 16 bytes from &H80, read as characters until &HFF, and
            ' MaxLength is set to the same 16.
            txtStartingMessage.MaxLength = 16
            shtStartIndex = &H80
            shtEndIndex = &H8F
            For shtIndex = shtStartIndex To shtEndIndex
                If gbytMemoryMap(shtIndex) = &HFF Then
                    Exit For
                Else
                    mtypConfiguration.M_StartingMessage = mtypConfiguration.M_StartingMessage & Chr(gbytMemoryMap(shtIndex))
                End If
            Next shtIndex

            '-----DSPUSEの情報に変換する処理
            mtypConfiguration.M_DSPUse = CStr(gbytMemoryMap(&H65))
        Else
            '-----RADIOMODELの情報に変換する処理
            If CDbl(gstrRadioSelect) = 0 Then
                ' For the other series the model number comes from byte &H3F8.
                mtypConfiguration.RADIOMODEL = CStr(Val(CStr(gbytMemoryMap(14))))
            Else
                mtypConfiguration.RADIOMODEL = CStr(Val(CStr(gbytMemoryMap(&H3F8))))
            End If

            '-----KGSELECTの情報に変換する処理
            mtypConfiguration.KGSELECT = "1"
            If CDbl(gstrRadioSelect) = 1 Then
                ' KGSELECT is byte &H3F9 for series "1" and stays "1" otherwise.
                mtypConfiguration.KGSELECT = CStr(gbytMemoryMap(&H3F9))
            End If

            '-----PINの情報に変換する処理
            mtypConfiguration.PIN = ""
            If CDbl(gstrRadioSelect) = 0 Then
                ' PIN: three bytes from the start chosen here, two digits each with the low nibble
                ' first; a nibble of &HF ends it. Example: &H21 &H43 &HF5 gives "12345".
                shtStartIndex = &HA0
                shtEndIndex = &HA2
            Else
                shtStartIndex = &H326
                shtEndIndex = &H328
            End If
            If txtPIN.Enabled Then
                For shtIndex = shtStartIndex To shtEndIndex
                    If (gbytMemoryMap(shtIndex) And &HF) = &HF Then Exit For
                    mtypConfiguration.PIN = mtypConfiguration.PIN & CStr(gbytMemoryMap(shtIndex) And &HF)
                    If (gbytMemoryMap(shtIndex) And &HF0) = &HF0 Then Exit For
                    mtypConfiguration.PIN = mtypConfiguration.PIN & CStr((gbytMemoryMap(shtIndex) And &HF0) / &H10)
                Next shtIndex
            End If

            mtypConfiguration.PINTIME = ""
            '   ユーザーコード未設定の場合は設定なしとする
            If txtPINTime.Enabled Or mtypConfiguration.PIN <> "" Then
                If CDbl(gstrRadioSelect) = 0 Then
                    ' PIN count byte, read under the same condition as for series "0"; for series
                    ' "2" WriteMemoryMap also uses byte &H3A9 for the IF choice.
                    mtypConfiguration.PINTIME = CStr(gbytMemoryMap(&HA3))
                Else
                    mtypConfiguration.PINTIME = CStr(gbytMemoryMap(&H3A9))
                End If
            End If

            '-----Kill Passwordの情報に変換する処理
            mtypConfiguration.KILLPASS = ""
            If txtKillPass.Enabled Then
                ' Kill password: two packed bytes at &H3F4, or &H3E0 for series "2", decoded like
                ' the PIN and so four digits at most; its count is the byte right after them.
                shtKillIndex = &H3F4
                If CDbl(gstrRadioSelect) = 2 Then
                    shtKillIndex = &H3E0
                End If
                For shtIndex = shtKillIndex To shtKillIndex + 1
                    If (gbytMemoryMap(shtIndex) And &HF) = &HF Then Exit For
                    mtypConfiguration.KILLPASS = mtypConfiguration.KILLPASS & CStr(gbytMemoryMap(shtIndex) And &HF)
                    If (gbytMemoryMap(shtIndex) And &HF0) = &HF0 Then Exit For
                    mtypConfiguration.KILLPASS = mtypConfiguration.KILLPASS & CStr((gbytMemoryMap(shtIndex) And &HF0) / &H10)
                Next shtIndex
            End If

            mtypConfiguration.KILLPASSTIME = ""
            '   ユーザーコード未設定の場合は設定なしとする
            If txtKillPassTime.Enabled Or mtypConfiguration.KILLPASS <> "" Then
                mtypConfiguration.KILLPASSTIME = CStr(gbytMemoryMap(shtKillIndex + 2))
            End If

            '-----Serial No.の情報に変換する処理
            mtypConfiguration.SERIALNO = ""
            If CDbl(gstrRadioSelect) = 0 Then
                shtStartIndex = &HE8
                shtEndIndex = &HEF
            Else
                shtStartIndex = &H7F6
                shtEndIndex = &H7FD
            End If
            If txtSerialNo.Enabled Then
                ' Serial: 8 bytes from &H7F6 as characters, skipping every space and zero byte
                ' wherever it stands, so "AB12" padded with spaces reads back as "AB12".
                For shtIndex = shtStartIndex To shtEndIndex
                    'DH2////////////////////////////////////////////////////////////////////////////////////////////////////
                    If Not gbytMemoryMap(shtIndex) = &H20 And Not gbytMemoryMap(shtIndex) = &H0 Then
                        mtypConfiguration.SERIALNO = mtypConfiguration.SERIALNO & Chr(gbytMemoryMap(shtIndex))
                    End If
                Next shtIndex
            End If

            '-----CHANNELNAMEの情報に変換する処理
            mtypConfiguration.CHANNELNAME = "0"

            '-----DIGITALSCRAMBLERの情報に変換する処理
            mtypConfiguration.DIGITALSCRAMBLER = "0"
            If updDigitalScrambler.Enabled = True Then
                ' Same scrambler bit as for series "0".
                mtypConfiguration.DIGITALSCRAMBLER = CStr((gbytMemoryMap(&H321) And &H4) / &H4)
            End If

            '-----TXREFERENCEの情報に変換する処理
            mtypConfiguration.TXREFERENCE = "0"
            ' TX reference byte &H358: &HFF gives choice 1, a value above the list's item count
            ' gives 0, and any other value is the choice itself.
            If gbytMemoryMap(&H358) = &HFF Then
                mtypConfiguration.TXREFERENCE = "1"
                cboTXRef.SelectedIndex = 1
            Else
                shtIndex = CShort(Val(CStr(gbytMemoryMap(&H358))))
                If cboTXRef.Items.Count < shtIndex Then
                    mtypConfiguration.TXREFERENCE = "0"
                Else
                    mtypConfiguration.TXREFERENCE = CStr(Val(CStr(gbytMemoryMap(&H358))))
                End If
            End If

            '-----F30MHzIFの情報に変換する処理
            mtypConfiguration.F30MHzIF = "0"
            If gstrRadioSelect = "2" Then
                ' Series "2" IF choice from byte &H3A9, decoded like byte 100 for series "0" but
                ' without the 48.5 and -73.35 overrides.
                If gbytMemoryMap(&H3A9) = &H0 Then
                    mtypConfiguration.F30MHzIF = "0"
                    cboF30MHzIF.SelectedIndex = 0
                    gtypRM51BS(0).MODEL_IF = 21.6
                    gtypRM51BS(1).MODEL_IF = 21.6
                    gtypRM51BS(2).MODEL_IF = 21.6
                Else
                    shtIndex = CShort(Val(CStr(gbytMemoryMap(&H3A9))))
                    If cboF30MHzIF.Items.Count < shtIndex Then
                        mtypConfiguration.F30MHzIF = "1"
                        gtypRM51BS(0).MODEL_IF = 73.35
                        gtypRM51BS(1).MODEL_IF = 73.35
                        gtypRM51BS(2).MODEL_IF = 73.35
                    Else
                        mtypConfiguration.F30MHzIF = CStr(Val(CStr(gbytMemoryMap(&H3A9))))
                        gtypRM51BS(0).MODEL_IF = 73.35
                        gtypRM51BS(1).MODEL_IF = 73.35
                        gtypRM51BS(2).MODEL_IF = 73.35
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Encodes mtypConfiguration back into gbytMemoryMap in the layout that ReadMemoryMap decodes.
    ''' Most areas are written only when their control is enabled, so disabled areas keep what the
    ''' map already held. It is called before leaving for the main menu or start-up form and before
    ''' the clear dialog opens.
    ''' </summary>
    Private Sub WriteMemoryMap()
        '============================================================================
        ' FR9000のメモリマップへ書き込む
        '
        '
        '============================================================================
        Dim BLANK_SW As Boolean = False
        Dim j As Short
        Dim shtIndex As Short
        Dim shtEndIndex As Short
        Dim shtStartIndex As Short
        Dim shtKillIndex As Short
        Dim lngPointer As Long
        Dim strDATA As String

        If gstrRadioSelect = "0" Then
            '********** RADIO MODEL
            gbytMemoryMap(&H61) = CByte(mtypConfiguration.RADIOMODEL)

            Dim strModel_if As String

            '********** ID ｴﾘｱ
            ' 2005/03/20 テキストボックスが有効の時のみ書き込むようにする
            If txtPIN.Enabled Then
                strDATA = mtypConfiguration.PIN
                shtStartIndex = &H90
                BLANK_SW = False
                ' Series "0" PIN: each of 8 slots from &H90 gets one character's value (A to D, *
                ' and # as &HA to &HF, digits through a hex parse). The slot after the last
                ' character gets &HFF and the rest get 0. Example: "12*" gives 01 02 0E FF 00 00
                ' 00 00, and an 8-character PIN fills every slot with no &HFF.
                For shtIndex = 0 To 7
                    If BLANK_SW = False Then
                        If shtIndex < Len(strDATA) Then
                            Select Case Mid(strDATA, shtIndex + 1, 1)
                                Case "A"
                                    gbytMemoryMap(shtStartIndex + shtIndex) = &HA
                                Case "B"
                                    gbytMemoryMap(shtStartIndex + shtIndex) = &HB
                                Case "C"
                                    gbytMemoryMap(shtStartIndex + shtIndex) = &HC
                                Case "D"
                                    gbytMemoryMap(shtStartIndex + shtIndex) = &HD
                                Case "*"
                                    gbytMemoryMap(shtStartIndex + shtIndex) = &HE
                                Case "#"
                                    gbytMemoryMap(shtStartIndex + shtIndex) = &HF
                                Case Else
                                    'それ以外
                                    gbytMemoryMap(shtStartIndex + shtIndex) = Val("&H" & Mid(strDATA, shtIndex + 1, 1))
                            End Select
                        Else
                            gbytMemoryMap(shtStartIndex + shtIndex) = &HFF
                            BLANK_SW = True
                        End If
                    Else
                        gbytMemoryMap(shtStartIndex + shtIndex) = 0
                    End If
                Next shtIndex
            End If

            ' The PIN count byte &H98 is written even when its box is disabled; Val of an empty
            ' count gives 0.
            gbytMemoryMap(&H98) = Val(mtypConfiguration.PINTIME)

            '********** Kill Password
            If txtKillPass.Enabled Then
                strDATA = mtypConfiguration.KILLPASS
                shtStartIndex = &H9A
                BLANK_SW = False
                ' Kill password: 4 slots from &H9A, one digit each, then &HFF and zeros, so "56"
                ' gives 05 06 FF 00.
                For shtIndex = 0 To 3
                    If BLANK_SW = False Then
                        If shtIndex < Len(strDATA) Then
                            gbytMemoryMap(shtStartIndex + shtIndex) = Val("&H" & Mid(strDATA, shtIndex + 1, 1))
                        Else
                            gbytMemoryMap(shtStartIndex + shtIndex) = &HFF
                            BLANK_SW = True
                        End If
                    Else
                        gbytMemoryMap(shtStartIndex + shtIndex) = 0
                    End If
                Next shtIndex
            End If
            'Kill有効回数
            If txtKillPassTime.Enabled Then
                gbytMemoryMap(&H9E) = Val(mtypConfiguration.KILLPASSTIME)
            End If

            '********** SERIAL NO.
            If txtSerialNo.Enabled Then
                strDATA = mtypConfiguration.SERIALNO
                shtStartIndex = &H78
                BLANK_SW = False
                ' Serial: 8 character codes from &H78 with the same &HFF-then-zero ending.
                For shtIndex = 0 To 7
                    If BLANK_SW = False Then
                        If shtIndex < Len(strDATA) Then
                            gbytMemoryMap(shtStartIndex + shtIndex) = Asc(Mid(strDATA, shtIndex + 1, 1))
                        Else
                            gbytMemoryMap(shtStartIndex + shtIndex) = &HFF
                            BLANK_SW = True
                        End If
                    Else
                        gbytMemoryMap(shtStartIndex + shtIndex) = 0
                    End If
                Next shtIndex
            End If

            '********** DIGITALSCRAMBLER
            If updDigitalScrambler.Enabled = True Then
                ' Clears bit 2 with &HFB and adds the choice times 4, leaving the other bits
                ' alone: &H21 with choice 1 becomes &H25.
                gbytMemoryMap(&H321) = (gbytMemoryMap(&H321) And &HFB) + CDbl(mtypConfiguration.DIGITALSCRAMBLER) * &H4
            End If

            '********** MODEL IF
            strModel_if = CStr(gtypRM71BS(gbytMemoryMap(&H61)).MODEL_IF)
            ' The IF value of the current model's table entry, as text, is matched against six
            ' strings and stored as code 1 to 6 in byte &H62; when none matches, the byte is left
            ' unchanged. Example: model 6 holds 48.5, giving code 3.
            If StrComp("21.6", strModel_if) = 0 Then
                gbytMemoryMap(&H62) = 1
            ElseIf StrComp("-21.6", strModel_if) = 0 Then
                gbytMemoryMap(&H62) = 2
            ElseIf StrComp("48.5", strModel_if) = 0 Then
                gbytMemoryMap(&H62) = 3
            ElseIf StrComp("-48.5", strModel_if) = 0 Then
                gbytMemoryMap(&H62) = 4
            ElseIf StrComp("73.35", strModel_if) = 0 Then
                gbytMemoryMap(&H62) = 5
            ElseIf StrComp("-73.35", strModel_if) = 0 Then
                gbytMemoryMap(&H62) = 6
            End If

            '********** TXREFERENCE
            gbytMemoryMap(&H63) = CByte(mtypConfiguration.TXREFERENCE)

            '********** F30MHzIF
            gbytMemoryMap(100) = CByte(mtypConfiguration.F30MHzIF)

            '********** STARTING MESSAGE
            If txtStartingMessage.Enabled Then
                ' Starting message: 16 character codes from &H80 with the same ending scheme.
                strDATA = mtypConfiguration.M_StartingMessage
                shtStartIndex = &H80
                BLANK_SW = False
                For shtIndex = 0 To 15
                    If BLANK_SW = False Then
                        If shtIndex < Len(strDATA) Then
                            gbytMemoryMap(shtStartIndex + shtIndex) = Asc(Mid(strDATA, shtIndex + 1, 1))
                        Else
                            gbytMemoryMap(shtStartIndex + shtIndex) = &HFF
                            BLANK_SW = True
                        End If
                    Else
                        gbytMemoryMap(shtStartIndex + shtIndex) = 0
                    End If
                Next shtIndex
            End If

            '********** DSPUSE
            If gbytMemoryMap(&H65) <> CByte(mtypConfiguration.M_DSPUse) AndAlso mtypConfiguration.M_DSPUse = "1" Then
                ' Runs only when M_DSPUse is "1" and byte &H65 differs from it. Each of 500
                ' records of 48 bytes from &H1200 gets bytes 24 to 33 cleared. If bytes 0 or 1 are
                ' non-zero, byte 24 gains 2 and bytes 28 to 31 are set; if bytes 8 or 9 are
                ' non-zero, byte 24 gains 4 and bytes 32 and 33 are set. Record 2 starts at
                ' &H1260, and the last byte touched is &H6FB1.
                shtStartIndex = 0
                shtEndIndex = 499
                For shtIndex = shtStartIndex To shtEndIndex
                    lngPointer = &H1200 + shtIndex * 48
                    gbytMemoryMap(lngPointer + 24) = 0
                    gbytMemoryMap(lngPointer + 25) = 0
                    gbytMemoryMap(lngPointer + 26) = 0
                    gbytMemoryMap(lngPointer + 27) = 0
                    gbytMemoryMap(lngPointer + 28) = 0
                    gbytMemoryMap(lngPointer + 29) = 0
                    gbytMemoryMap(lngPointer + 30) = 0
                    gbytMemoryMap(lngPointer + 31) = 0
                    gbytMemoryMap(lngPointer + 32) = 0
                    gbytMemoryMap(lngPointer + 33) = 0
                    ' With both conditions true, byte 24 ends as 6.
                    If Not gbytMemoryMap(lngPointer + 0) = 0 Or Not gbytMemoryMap(lngPointer + 1) = 0 Then
                        gbytMemoryMap(lngPointer + 24) = gbytMemoryMap(lngPointer + 24) + 2
                        gbytMemoryMap(lngPointer + 30) = 2
                        gbytMemoryMap(lngPointer + 31) = &H93
                        gbytMemoryMap(lngPointer + 28) = 0
                        gbytMemoryMap(lngPointer + 29) = 1
                    End If
                    If Not gbytMemoryMap(lngPointer + 8) = 0 Or Not gbytMemoryMap(lngPointer + 9) = 0 Then
                        gbytMemoryMap(lngPointer + 24) = gbytMemoryMap(lngPointer + 24) + 4
                        gbytMemoryMap(lngPointer + 32) = 2
                        gbytMemoryMap(lngPointer + 33) = &H93
                    End If
                Next shtIndex
            End If
            ' Stored after the comparison above, so the record rebuild happens once per change to
            ' "1".
            gbytMemoryMap(&H65) = CByte(mtypConfiguration.M_DSPUse)
        Else
            '********** RADIO MODEL
            If CDbl(gstrRadioSelect) = 0 Then
                ' Other series: model number to byte &H3F8, then byte &H3F9 gets KGSELECT for
                ' series "1" or the constant 3 for series "2".
                gbytMemoryMap(14) = CByte(mtypConfiguration.RADIOMODEL)
            Else
                gbytMemoryMap(&H3F8) = CByte(mtypConfiguration.RADIOMODEL)
            End If

            Select Case gstrRadioSelect
                Case "0"
                    gbytMemoryMap(15) = &H4
                Case "1"
                    gbytMemoryMap(&H3F9) = CByte(mtypConfiguration.KGSELECT)
                Case "2"
                    gbytMemoryMap(&H3F9) = &H3
            End Select

            '********** ID ｴﾘｱ
            ' 2005/03/20 テキストボックスが有効の時のみ書き込むようにする
            If txtPIN.Enabled Then
                ' PIN padded with F to six digits and packed two per byte, first digit in the low
                ' nibble: "1234" becomes "1234FF" and bytes &H21 &H43 &HFF, which ReadMemoryMap
                ' reads back as "1234".
                strDATA = Strings.Left(mtypConfiguration.PIN & "FFFFFF", 6)
                j = 1
                If CDbl(gstrRadioSelect) = 0 Then
                    shtStartIndex = &HA0
                    shtEndIndex = &HA2
                Else
                    shtStartIndex = &H326
                    shtEndIndex = &H328
                End If
                For shtIndex = shtStartIndex To shtEndIndex
                    gbytMemoryMap(shtIndex) = Val("&H" & Mid(strDATA, j, 1)) + Val("&H" & Mid(strDATA, j + 1, 1)) * &H10
                    j = j + 2
                Next shtIndex
            End If

            '********** ID解錠 有効回数エリア
            If txtPINTime.Enabled Then
                '2004/02/02 A0/BHのサポートに伴う変更
                If CDbl(gstrRadioSelect) = 0 Then
                    ' The PIN count is written only when its box is enabled, unlike series "0".
                    gbytMemoryMap(&HA3) = Val(mtypConfiguration.PINTIME)
                Else
                    gbytMemoryMap(&H3A9) = Val(mtypConfiguration.PINTIME)
                End If
            End If

            '********** Kill Password
            If txtKillPass.Enabled Then
                ' Kill password padded with F to four digits and packed like the PIN into two
                ' bytes at &H3F4, or &H3E0 for series "2"; "5678" gives &H65 &H87.
                shtKillIndex = &H3F4
                If CDbl(gstrRadioSelect) = 2 Then
                    shtKillIndex = &H3E0
                End If
                strDATA = Strings.Left(mtypConfiguration.KILLPASS & "FFFF", 4)
                j = 1
                For shtIndex = shtKillIndex To shtKillIndex + 1
                    gbytMemoryMap(shtIndex) = Val("&H" & Mid(strDATA, j, 1)) + Val("&H" & Mid(strDATA, j + 1, 1)) * &H10
                    j = j + 2
                Next shtIndex
            End If
            'Kill有効回数
            If txtKillPassTime.Enabled Then
                ' The count byte follows the two kill-password bytes.
                gbytMemoryMap(shtKillIndex + 2) = Val(mtypConfiguration.KILLPASSTIME)
            End If

            '********** SERIAL NO.
            If txtSerialNo.Enabled Then
                ' Serial padded with spaces or cut to 8 characters and written as character codes
                ' from &H7F6; ReadMemoryMap drops the spaces again.
                strDATA = Strings.Left(mtypConfiguration.SERIALNO & "        ", 8) 'DH2 DH3
                j = 1
                ' A0/AH/BH
                If CDbl(gstrRadioSelect) = 0 Then
                    shtStartIndex = &HE8
                    shtEndIndex = &HEF
                Else
                    shtStartIndex = &H7F6
                    shtEndIndex = &H7FD
                End If
                For shtIndex = shtStartIndex To shtEndIndex
                    gbytMemoryMap(shtIndex) = Asc(Mid(strDATA, j, 1))
                    j = j + 1
                Next shtIndex
            End If

            '********** DIGITALSCRAMBLER
            If updDigitalScrambler.Enabled = True Then
                gbytMemoryMap(&H321) = (gbytMemoryMap(&H321) And &HFB) + CDbl(mtypConfiguration.DIGITALSCRAMBLER) * &H4
            End If

            '********** TXREFERENCE
            If CDbl(gstrRadioSelect) = 2 Then
                ' TX reference and IF choice are written only for series "2".
                gbytMemoryMap(&H358) = CByte(mtypConfiguration.TXREFERENCE)
            End If

            '********** F30MHzIF DH2///////////////////////////////////////////////////////////////////////////////////////
            If CDbl(gstrRadioSelect) = 2 Then
                gbytMemoryMap(&H3A9) = CByte(mtypConfiguration.F30MHzIF)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Probes the port named in typCommSet: applies the settings text, tries to open the port and,
    ''' on success, closes it again so it stays free. Any error during setup or opening returns
    ''' ERR_PORTCLOSE, otherwise the result is ERR_NONE; Err.Clear keeps an earlier error from
    ''' counting as a failure here.
    ''' </summary>
    Private Function usrPortOpen() As COMM_ERR_
        ' 2003/02/15
        On Error Resume Next
        Err.Clear()

        MSComm1.Settings = typCommSet.SET_BAUDRATE & "," & typCommSet.SET_PARITYBIT & "," & typCommSet.SET_SIZE & "," & typCommSet.SET_STOPBIT
        MSComm1.CommPort = CShort(typCommSet.SET_PORT)
        MSComm1.PortOpen = True

        If Err.Number <> 0 Then
            usrPortOpen = COMM_ERR_.ERR_PORTCLOSE
        Else
            MSComm1.PortOpen = False
            usrPortOpen = COMM_ERR_.ERR_NONE
        End If
    End Function

	
#Region "定数・構造体宣言"
    ''' <summary>
    ''' Every configuration value held as text. ReadMemoryMap fills it from the map, the control
    ''' handlers update it, SetCondition copies it into the controls, and WriteMemoryMap converts it
    ''' back into map bytes with CByte or Val.
    ''' </summary>
    Private Structure mCONFIGURATION_
        Dim KGSELECT As String
        Dim RADIOMODEL As String
        Dim PIN As String
        Dim PINTIME As String
        Dim KILLPASS As String
        Dim KILLPASSTIME As String
        Dim SERIALNO As String
        Dim RSPORT As String
        Dim CHANNELNAME As String
        Dim DIGITALSCRAMBLER As String
        Dim TXREFERENCE As String         ' 2005/03/20 INSERT DH3の版から追加
        Dim F30MHzIF As String            ' 2005/03/20 INSERT
        Dim M_StartingMessage As String
        Dim M_DSPUse As String
        Dim M_RS232C As String                ' 2005/03/20
    End Structure
	
	''' <summary>
	''' The form's working copy of the configuration, decoded again from the map on each
	''' FormActivate.
	''' </summary>
	Dim mtypConfiguration As mCONFIGURATION_

	
	''' <summary>
	''' Serial settings for the port probe; the first five string members make up the MSComm1
	''' Settings text and the port number.
	''' </summary>
	Private Structure COMM_SET_
		Dim SET_PORT As String
		Dim SET_BAUDRATE As String
		Dim SET_PARITYBIT As String
		Dim SET_SIZE As String
		Dim SET_STOPBIT As String
		Dim SET_FLOW As String
		Dim SET_TX_WAIT_KG209 As Short
		Dim SET_TX_WAIT_KG510 As Short
		Dim SET_TX_WAIT_KG509 As Short
		Dim SET_RX_WAIT As Short
		Dim SET_ONCOMM_WAIT As Short
		Dim SET_INTERVAL_WAIT As Short
		Dim SET_TX_INTERVAL_WAIT As Short
	End Structure
	Dim typCommSet As COMM_SET_
	
	''' <summary>
	''' Status codes for the port probe; usrPortOpen returns only ERR_NONE or ERR_PORTCLOSE.
	''' </summary>
	Private Enum COMM_ERR_
		ERR_NONE
		ERR_BUSY
		ERR_TX
		ERR_RX
		ERR_STATUS
		ERR_RETRY
		ERR_TIMEOUT
		ERR_COMMTIMEOUT
		ERR_TIMEOVER
		ERR_UNMATCH
		ERR_PORTCLOSE
		ERR_USERSTOP
		ERR_DATANONE
		ERR_OTHER
	End Enum
	''' <summary>
	''' Result of the latest usrPortOpen call in the constructor's port scan.
	''' </summary>
	Dim usrErrStatus As COMM_ERR_
		
	''' <summary>
	''' Each member's value equals the baud rate it names.
	''' </summary>
	Private Enum BAUDRATE_
		BAUDRATE_300 = 300
		BAUDRATE_600 = 600
		BAUDRATE_1200 = 1200
		BAUDRATE_2400 = 2400
		BAUDRATE_4800 = 4800
		BAUDRATE_9600 = 9600
		BAUDRATE_19200 = 19200
		BAUDRATE_38400 = 38400
		BAUDRATE_57600 = 57600
		BAUDRATE_115200 = 115200
	End Enum
	
	Private Enum mUPDOWN_SELECT_
		SELECT_UP
		SELECT_DOWN
    End Enum

#End Region

    Private mstrValidData As String
	Private mintChannelNameIndex As Integer
    ''' <summary>
    ''' Last scrambler position accepted by updDigitalScrambler_SelectedItemChanged, used to undo a
    ''' change when the fields are invalid.
    ''' </summary>
    Private mintDigitalScramblerIndex As Integer
	
	Private mintSelStart As Integer
	
	''' <summary>
	''' Raised while code sets the scrambler and DSP controls, so their change handlers skip
	''' InputDataCheck.
	''' </summary>
	Private mblnEventSkip As Boolean
	''' <summary>
	''' True only while InitializeComponent runs in the constructor; most handlers return at once
	''' while it is set.
	''' </summary>
	Private mblnInitializing As Boolean

    Private mblnInvalidData As Boolean
	
	
End Class
