' Builds and drives the start screen. The constructor reads the command-line options, restores the
' saved window position, and loads the sound and control settings. It then either shows a
' radio-family chooser or, when a family was named on the command line, loads default or file data
' and opens the configuration form while this form stays hidden. Choosing a radio button fills
' that family's model tables and limits through SelectRadio, and the OK button loads the family's
' initial data file into the shared memory maps. Results are passed through module-level globals,
' so order matters: the command line is read first, the radio selection then sets gstrRadioSelect,
' and only after that are data files chosen.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmStartUp
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Default instance returned by DefInstance; it is set by the constructor for the first
    ''' qualifying instance, or by the property's getter or setter.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmStartUp
    ''' <summary>
    ''' True only while the DefInstance getter is building a new instance, which tells the
    ''' constructor to adopt that object as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' OLE colours kept as hex strings. SelectRadio turns the chosen one into a number with Val and
    ''' paints the frame panel with it. The direct-start and OK paths leave gray in gstrColorCode.
    ''' </summary>
    Private Const mBLUE As String = "&HE16941&"
    Private Const mGREEN As String = "&H238E23&"
    Private Const mSLATE As String = "&H4F4F2F&"
    Private Const mGRAY As String = "&HA8A8A8&"
    ''' <summary>
    ''' Counts tmrBase ticks. FormActivate and TimerLoop reset it to zero and then loop until it
    ''' reaches 20.
    ''' </summary>
    Private mintSec As Short
    ''' <summary>
    ''' Blink phase for tmrLight: 0 means label 4 is hidden on the next tick, and 1 means it is
    ''' shown again.
    ''' </summary>
    Private mintTag As Integer
    ''' <summary>
    ''' True only while InitializeComponent runs, so the designer's own setting of a radio button
    ''' does not run the selection handler during setup.
    ''' </summary>
    Private mblnInitializing As Boolean

    <System.STAThread()> _
    Public Shared Sub Main()
        Application.AddMessageFilter(New UpDownFocusFilter())
        ' After /R the start screen stays hidden (Application.Run would show it) and the program
        ' runs until that hidden form is closed.
        If Not My.Forms.frmStartUp.Visible Then
            AddHandler My.Forms.frmStartUp.Disposed, Sub() Application.ExitThread()
            Application.Run()
        Else
            ' In a normal run the loop lasts until this form closes. The OK button only hides the
            ' form, so the program keeps running behind the configuration form.
            Application.Run(My.Forms.frmStartUp)
        End If
    End Sub
    Public Sub New()
        MyBase.New()

        ' An instance becomes the default only when none exists yet: either DefInstance is
        ' constructing it (flag set), or it is the first instance of the class that holds the
        ' entry point.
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

        'This call is required by the Windows Form Designer.
        mblnInitializing = True
        InitializeComponent()
        ' Cleared before the radio buttons are checked further down, so any change those
        ' assignments make reaches optSelectRadio_CheckedChanged and sets gstrRadioSelect through
        ' SelectRadio.
        mblnInitializing = False

        Dim i As Short
        Dim iButton As Short
        Dim intBuffLen As Integer
        Dim intSeeking As Integer
        Dim strCaption As String
        Dim strButtonMsg As String
        Dim strIniFileNmae As String
        Dim strTargetPath As String
        Dim strFileName As String
        Dim ver As System.Version

        Dim strCurrentPath As String

        '-------------------------------
        '  Initialization Basic Form 
        '-------------------------------
        'Version number set
        ver = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version()
        'Make form reference public
        gfrmStartUp = Me
        gintFormNo = 99

        ' Makes the application's drive current, so that CurDir returns the current folder on that
        ' drive.
        ChDrive(VB6.GetPath)
        strCurrentPath = CurDir()

        ' The command line is read next, before any branch, because it sets gstrPfileName and the
        ' code in gintRadio (-1, 0, 1, 2 or 11). Every later branch in this constructor tests one
        ' or both of them.
        gintChannelNo = 0
        'Get command line option
        gintRadio = intGetCommandLine()
        'Window location get

        If gstrPfileName = "" Then
            ' Only done without a /F file. The stored top comes back in twips (default 10) and is
            ' converted to pixels; a non-numeric stored value makes CSng throw. A form taller than
            ' the screen is pinned to the top, a top less than -199 twips is centred vertically,
            ' and one greater than 7000 twips is set to 7000.
            Me.Top = VB6.TwipsToPixelsY(CSng(GetSetting("FR9000 Programmer", "STARTUP", "StartUpTop", "10")))
            If VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) < VB6.PixelsToTwipsY(Me.Height) Then
                Me.Top = 0
            ElseIf (VB6.PixelsToTwipsY(Me.Top) < (-199)) Then
                Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
            ElseIf (VB6.PixelsToTwipsY(Me.Top) > (7000)) Then
                Me.Top = VB6.TwipsToPixelsY(7000)
            End If
            ' The left edge uses the same scheme with its own limits: default 20, centred
            ' horizontally when less than -4999 twips, and capped at 9000 twips.
            Me.Left = VB6.TwipsToPixelsX(CSng(GetSetting("FR9000 Programmer", "STARTUP", "StartUpLeft", "20")))
            If (VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) < VB6.PixelsToTwipsX(Me.Width)) Then
                Me.Left = 0
            ElseIf (VB6.PixelsToTwipsX(Me.Left) < (-4999)) Then
                Me.Left = VB6.TwipsToPixelsX(((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2))
            ElseIf (VB6.PixelsToTwipsX(Me.Left) > 9000) Then
                Me.Left = VB6.TwipsToPixelsX(9000)
            End If

            ' The shared window record is in twips and never gets a top under 50 or a negative
            ' left. A top that converts back to 30 twips is recorded as 50, and any negative left
            ' as 1. Width and height are copied unchanged.
            If VB6.PixelsToTwipsY(Me.Top) < 50 Then
                gWindowPosSize.WPS_TOP = 50
            Else
                gWindowPosSize.WPS_TOP = VB6.PixelsToTwipsY(Me.Top)
            End If
            If VB6.PixelsToTwipsX(Me.Left) < 0 Then
                gWindowPosSize.WPS_LEFT = 1
            Else
                gWindowPosSize.WPS_LEFT = VB6.PixelsToTwipsX(Me.Left)
            End If
            gWindowPosSize.WPS_WIDTH = VB6.PixelsToTwipsX(Me.Width)
            gWindowPosSize.WPS_HEIGHT = VB6.PixelsToTwipsY(Me.Height)

            Me.Text = "FR9000 Programmer" & "-" & Me.Text
        End If
        '---------------------------------------------
        '   get system folder
        '   set media file path
        '---------------------------------------------
        glngSystemDirectory = GetSystemDirectory(gstrSystemPath.Value, Len(gstrSystemPath.Value))
        ' GetSystemDirectory writes the system directory into the buffer, and the loop walks back
        ' from the buffer's end to the last backslash. The media path is therefore the parent
        ' folder plus MEDIA\, e.g. C:\WINDOWS\system32 gives C:\WINDOWS\MEDIA\. If no backslash is
        ' found, gstrMediaPath keeps its earlier value.
        For i = Len(gstrSystemPath.Value) To 1 Step -1
            If Mid(gstrSystemPath.Value, i, 1) = "\" Then
                gstrMediaPath = Mid(gstrSystemPath.Value, 1, i) & "MEDIA\"
                Exit For
            End If
        Next

        '------------------------------------------
        '   sound on/off ini file reade
        '------------------------------------------
        gstrSoundonoff = GetSetting("FR9000 Programmer", "SOUND", "SoundOnOff", "0")
        ' CShort throws when the stored SoundOnOff value is not numeric. The four sound file names
        ' are later joined to gstrMediaPath when a sound is played.
        gintSoundOnOff = CShort(gstrSoundonoff)
        gstrInquiry = GetSetting("FR9000 Programmer", "SOUND", "Inquiry", "DING.WAV")
        gstrAttention = GetSetting("FR9000 Programmer", "SOUND", "Attention", "CHORD.WAV")
        gstrInformation = GetSetting("FR9000 Programmer", "SOUND", "Information", "CHORD.WAV")
        gstrWorning = GetSetting("FR9000 Programmer", "SOUND", "Worning", "CHORD.WAV")


        '-------------------------------
        '  Initialization Popup Message
        '-------------------------------
        Me._lblMessage_2.Text = VB6.LoadResString(102) & ver.Major & "." & ver.Minor & "." & ver.Build
        Me._lblMessage_3.Text = VB6.LoadResString(103)
        Me._lblMessage_4.Text = VB6.LoadResString(104)
        Me._lblMessage_5.Text = VB6.LoadResString(105) & VB6.LoadResString(107) & "-" & VB6.LoadResString(1) & " " & VB6.LoadResString(106)
        Me.fraSelectRadio.Text = VB6.LoadResString(160)
        Me.fraAction.Text = VB6.LoadResString(161)
        Me._CmdAction_0.Text = VB6.LoadResString(180)
        Me._CmdAction_1.Text = VB6.LoadResString(181)
        Me._optSelectRadio_0.Text = VB6.LoadResString(190)
        Me._optSelectRadio_1.Text = VB6.LoadResString(191)
        Me._optSelectRadio_2.Text = VB6.LoadResString(192)

        ' gintStartup records the start mode: 0 when /R named a radio family, 1 when the user
        ' picks one on this screen.
        If gintRadio > -1 Then
            gintStartup = 0
        Else
            gintStartup = 1
        End If

        ' A failed settings read stops the program only when no /F file was given. With /F,
        ' start-up goes on with whatever arrays were filled before the failure.
        gblnResult = blnGetControlData()
        If gblnResult = False And gstrPfileName = "" Then
            End
        End If

        ' The order matches the control array, so RadioButton(n) is the button whose handler index
        ' is n and whose selection becomes gstrRadioSelect "n".
        Dim RadioButton() As System.Windows.Forms.RadioButton = New System.Windows.Forms.RadioButton(2) _
          {Me._optSelectRadio_0, Me._optSelectRadio_1, Me._optSelectRadio_2}

        '-- RadioCode &H00, RD-KG509 E/D1 VHF/UHF FM Portable Radio Transmitter
        '-- RadioCode &H01, RD-KG208E/D1 VHF/UHF Mobile/Portable Radio Repeater
        '-- RadioCode &H02, RD-KG506 E/D1 VHF/UHF Base Station

        If gintRadio > -1 Then
            ' Code 11 shares button 1 with code 1, so gstrRadioSelect becomes "1" for both. Only
            ' the file extension chosen below tells them apart (.9EN versus .8EN).
            If gintRadio = 11 Then
                RadioButton(gintRadio - 10).Checked = True
            Else
                RadioButton(gintRadio).Checked = True
            End If
        Else

            ' The saved RadioSelect value, written by SelectRadio, picks the button; anything
            ' outside 0 to 2 makes the indexing throw. Each button is enabled from the first
            ' character of its StartUp string, which InitialControlCheck has already turned into
            ' "0" or "1", so CBool gives False or True.
            RadioButton(CInt(GetSetting("FR9000 Programmer", "STARTUP", "RadioSelect", "0"))).Checked = True
            RadioButton(0).Enabled = CBool(Mid(gstrIniStr(0), 1, 1))
            RadioButton(1).Enabled = CBool(Mid(gstrIniStr(1), 1, 1))
            RadioButton(2).Enabled = CBool(Mid(gstrIniStr(2), 1, 1))
            ' Buttons 1 and 2 are hidden in this mode whatever the settings say, though the saved
            ' choice can still have checked one of them.
            RadioButton(2).Visible = False
            RadioButton(1).Visible = False
        End If

        '--------------------------
        '   Formated data Skip 
        '--------------------------

        If (gintRadio > -1) And (gstrPfileName <> "") Then
            ' AllocateMemory chooses its data file by gstrRadioSelect. The radio handler sets that
            ' value when the Checked assignment above changes a button.
            AllocateMemory()
            intBuffLen = Len(gstrPfileName)
            ' "C:\data\site1" splits into the path "C:\data" and the file "site1", and radio 0
            ' then adds ".7KB". The path loses its trailing backslash, which the not-found message
            ' puts back.
            intSeeking = InStrRev(gstrPfileName, "\")
            If intSeeking <> 0 Then
                strTargetPath = Strings.Left(gstrPfileName, intSeeking - 1)
                strFileName = Mid(gstrPfileName, intSeeking + 1)
                gstrPfileName = strFileName
            Else
                strTargetPath = VB6.GetPath()
            End If
            ' intGetCommandLine returns only -1, 0, 1, 2 or 11, and this branch needs gintRadio >
            ' -1. One of the four extensions below therefore always replaces this value.
            strIniFileNmae = gstrPfileName & "\"
            If gintRadio = 0 Then
                strIniFileNmae = gstrPfileName & ".7KB"
            ElseIf gintRadio = 1 Then
                strIniFileNmae = gstrPfileName & ".8EN"
            ElseIf gintRadio = 11 Then
                strIniFileNmae = gstrPfileName & ".9EN"
            ElseIf gintRadio = 2 Then
                strIniFileNmae = gstrPfileName & ".0B3"
            End If
            ' Reads the named file from the split-off path into gbytMemoryMap and
            ' gbytWorkMemoryMap, limited by glngMaxLen, which SelectRadio set for the chosen
            ' family.
            If (oFileControl.blnGetEEPROMData(strTargetPath, strIniFileNmae, gbytMemoryMap, gbytWorkMemoryMap, glngMaxLen) = True) Then
                ' After a successful load, families 0 and 2 clear gbln51BSWriteFlg again, while
                ' family 1 leaves it as the load left it.
                If CDbl(gstrRadioSelect) = 2 Then 'VHF/UHF APX base station KG506
                    gbln51BSWriteFlg = False
                ElseIf CDbl(gstrRadioSelect) = 0 Then
                    gbln51BSWriteFlg = False
                End If
                '--------------------------------------------------------------------------------------------------
                '-                                  OKÉ{É^ÉìÇ™âüÇ≥ÇÍÇΩéûÇÃÉäÉtÉåÉbÉVÉÖèàóù                                   -
                '--------------------------------------------------------------------------------------------------
                TimerLoop()

                ' TimerLoop above pauses about two seconds (20 ticks of 100 ms) while still
                ' processing messages. Then the configuration form is created and the start form
                ' hidden, which sends Main into its bare message loop.
                Dim fmConfiguration As frmConfiguration
                fmConfiguration = New frmConfiguration
                Me.Visible = False
            Else
                ' The message rebuilds the full path by putting back the separator dropped by the
                ' split. Then End stops the program at once.
                strButtonMsg = strTargetPath & "\" & strIniFileNmae & " is not found !"
                strCaption = System.Reflection.Assembly.GetExecutingAssembly().GetName.Name & " StartUp Form_Load"
                iButton = MsgBox(strButtonMsg, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, strCaption)
                'If the-gintRadio setting value is NG, make a Notice and Stop.
                End
            End If
        ElseIf (gintRadio > -1) And (gstrPfileName = "") Then
            ' Direct start with a family but no file: AllocateMemory loads the family's initial
            ' data file, and no saved file is read.
            AllocateMemory()
            '------------------------------------------------
            '   Initial Direct Start RadioMaster
            '------------------------------------------------
            TimerLoop()
            gstrColorCode = mGRAY


            Dim fmConfiguration As frmConfiguration
            fmConfiguration = New frmConfiguration
            Me.Visible = False

        Else

            ' Interactive mode: FormActivate waits about two seconds, enables OK and shows the
            ' form, which sends Main to Application.Run(form).
            FormActivate()

        End If

    End Sub

    ''' <summary>
    ''' The getter builds a new instance when none exists or the old one was disposed, raising the
    ''' flag so the constructor takes that object as default. Building it runs the whole start-up
    ''' sequence again. The setter replaces the default directly.
    ''' </summary>
    Public Shared Property DefInstance() As frmStartUp
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmStartUp()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmStartUp)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    '--------------------------------------------------------------------------------------------------
    '-                                  ÉtÉHÅ[ÉÄÇÃèâä˙ímÇБAâåªÇBÉtÉHÅ[ÉÄån                          -
    '--------------------------------------------------------------------------------------------------
    Private Sub frmStartUp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Pauses about two seconds, then shows the form. tmrBase ticks every 100 ms and tmrBase_Tick
    ''' adds one to mintSec, so the loop ends after 20 ticks; DoEvents lets those ticks and other
    ''' messages through. dbTime counts loop passes, and gintLoop keeps that count divided by 1000
    ''' and rounded, e.g. 3,000,000 passes give 3000, so its value depends on machine speed.
    ''' </summary>
    Private Sub FormActivate()
        'Constant declaration
        Const MAX_TIM As Short = 20

        'Variable declaration
        Dim dbTime As Double
        '
        tmrBase.Interval = 100
        '
        tmrBase.Enabled = True
        dbTime = 0
        mintSec = 0
        While mintSec < MAX_TIM
            Application.DoEvents()
            dbTime = dbTime + 1
        End While
        tmrBase.Enabled = False
        '
        gintLoop = CInt(dbTime / 1000)

        'Make form visible and command button enable
        CmdAction.Item(0).Enabled = True
        ' Showing the form inside the constructor makes it visible before Main tests Visible.
        Me.Show()
        '
    End Sub

    '--------------------------------------------------------------------------------------------------
    '-                                  ÉâÉWÉIÉ{É^ÉìÇ™ëIëÇ≥ÇÍÇΩéûÇÃÉäÉtÉåÉbÉVÉÖèàóù                               -
    '--------------------------------------------------------------------------------------------------
    Private Sub optSelectRadio_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSelectRadio.CheckedChanged

        ' The event fires both for the button losing the check and for the one gaining it, and
        ' only the newly checked one passes this test. eventSender is late bound, so Checked is
        ' resolved at run time, and GetIndex gives the button's position in the optSelectRadio
        ' array.
        If eventSender.Checked Then
            Dim Index As Short = optSelectRadio.GetIndex(eventSender)
            If mblnInitializing Then Exit Sub
            'Arrange global variable
            gstrRadioSelect = CStr(Index)
            ' The index becomes the string "0", "1" or "2" in gstrRadioSelect. SelectRadio,
            ' AllocateMemory and the OK handler all switch on that string.
            Call SelectRadio()
        End If
    End Sub


    '--------------------------------------------------------------------------------------------------
    '-                                  É^ÉCÉ}Å[èàóùÅiã∫ÉâÉxÉãÇÃì_ñ≈Åj                                          -
    '--------------------------------------------------------------------------------------------------
    Private Sub tmrLight_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrLight.Tick

        ' mintTag alternates between 0 and 1, so consecutive ticks hide and then show label 4,
        ' making it blink over two timer intervals. The OK button stops the timer.
        Select Case mintTag
            Case CStr(0)
                mintTag = 1
                lblMessage.Item(4).Visible = False

            Case CStr(1)
                mintTag = 0
                lblMessage.Item(4).Visible = True

        End Select

    End Sub


    '--------------------------------------------------------------------------------------------------
    '-                                  ÉRÉ}ÉìÉhÉ{É^ÉìÇ™âüÇ≥ÇÍÇΩéûÇÃÉäÉtÉåÉbÉVÉÖèàóù                               -
    '--------------------------------------------------------------------------------------------------
    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        ' Index 0 is the OK button and index 1 the exit button.
        Dim index As Short = CmdAction.GetIndex(eventSender)
        'Arrange global veriable
        gstrColorCode = mGRAY
        Select Case index
            Case 0
                'OKÉ{É^Éì
                tmrLight.Enabled = False
                ' Fresh 32,640-byte maps (bounds 0 to 32639) and a 12-byte firmware buffer replace
                ' any earlier ones, so nothing from a previous selection survives.
                ReDim gbytMemoryMap(32639)
                ReDim gbytReadMemoryMap(32639)
                ReDim gbytWorkMemoryMap(32639)
                ReDim gbytFirmware(11)
                Dim FillData As String
                Dim MaxLnh As Integer
                'Modeびbootエリアfillデータ作成
                FillData = Space(32640)


                'CE50 model has default data
                Select Case gstrRadioSelect
                    'KG509
                    Case CStr(0)
                        gstrIniFileName = "Initial71BS.dat"
                        ' MaxLnh matches the glngMaxLen that SelectRadio sets for the same family
                        ' (28607, 2047, 2559). If gstrRadioSelect holds anything else, no case
                        ' runs, the file name stays as it was, and MaxLnh is 0.
                        MaxLnh = 28607
                        'KG208/209
                    Case CStr(1)
                        gstrIniFileName = "Initial6KEN.dat"
                        MaxLnh = 2047
                        'KG506/510
                    Case CStr(2)
                        gstrIniFileName = "Initial51BS.dat"
                        MaxLnh = 2559

                End Select

                ' The file is read from the default location (empty path) into the main and
                ' read-back maps. A failed read ends the program at once with no message.
                If oFileControl.blnGetBinaryData("", gstrIniFileName, gbytMemoryMap, gbytReadMemoryMap, MaxLnh) = False Then
                    End
                End If
                gbln51BSWriteFlg = False
                gbln59KSWriteFlg = False


                ' The position is recorded and saved only in a plain run. With /F the constructor
                ' did not read it either.
                If gstrPfileName = "" Then
                    gWindowPosSize.WPS_TOP = VB6.PixelsToTwipsY(Me.Top)
                    gWindowPosSize.WPS_LEFT = VB6.PixelsToTwipsX(Me.Left)
                    gWindowPosSize.WPS_WIDTH = VB6.PixelsToTwipsX(Me.Width)
                    gWindowPosSize.WPS_HEIGHT = VB6.PixelsToTwipsY(Me.Height)
                    SaveSetting("FR9000 Programmer", "STARTUP", "StartUpTop", VB6.PixelsToTwipsY(Me.Top))
                    SaveSetting("FR9000 Programmer", "STARTUP", "StartUpLeft", VB6.PixelsToTwipsX(Me.Left))

                End If

                Dim frmConfiguration1 As frmConfiguration
                frmConfiguration1 = New frmConfiguration

                ' Hiding the form, rather than closing it, keeps Application.Run(form) in Main
                ' running and does not raise Closed.
                Me.Visible = False

            Case 1

                ' The sound plays only when the SoundOnOff setting is non-zero. The file is
                ' gstrInquiry inside the media folder found in the constructor.
                If gintSoundOnOff <> 0 Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInquiry, 2)
                End If
                gintResult = MsgBox(VB6.LoadResString(10003) & vbCr & VB6.LoadResString(10004), MsgBoxStyle.OKCancel + MsgBoxStyle.Question, "CmdAction_Click")

                Select Case gintResult

                    Case MsgBoxResult.Cancel
                        Exit Sub
                    Case MsgBoxResult.Ok
                        ' End stops the program at once without running frmStartUp_Closed, so the
                        ' position is written here first.
                        SaveSetting("FR9000 Programmer", "STARTUP", "StartUpTop", VB6.PixelsToTwipsY(Me.Top))
                        SaveSetting("FR9000 Programmer", "STARTUP", "StartUpLeft", VB6.PixelsToTwipsX(Me.Left))
                        End

                End Select

        End Select
    End Sub

    '-------------------------------------
    '	Registry Update After END button
    '-------------------------------------

    Private Sub frmStartUp_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Saves the last position in twips under StartUpTop and StartUpLeft, where the constructor
        ' reads it back on the next start.
        SaveSetting("FR9000 Programmer", "STARTUP", "StartUpTop", VB6.PixelsToTwipsY(Me.Top))
        SaveSetting("FR9000 Programmer", "STARTUP", "StartUpLeft", VB6.PixelsToTwipsX(Me.Left))
    End Sub


    Private Sub lblSound_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblSound.Click
        Dim SoundFrm As frmSound

        ' Each click opens a new, modeless sound form, and the start form stays usable.
        SoundFrm = New frmSound
        SoundFrm.Show()
    End Sub

    Private Sub tmrBase_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrBase.Tick
        ' Apart from the resets in FormActivate and TimerLoop, this is the only place mintSec
        ' changes, and both of their wait loops end only through this increment.
        mintSec = mintSec + 1
    End Sub

    ''' <summary>
    ''' Splits Command() on spaces and tabs into at most 10 tokens and scans each token for every
    ''' option. An option is found anywhere in the upper-cased token, but its value is read from a
    ''' fixed offset (character 3, or 5 for /COM). Before scanning, it resets the data file name,
    ''' COM port, debug flag and help file name. It returns the /R family code: -1 without a
    ''' matching /R, otherwise 0, 1, 2 or 11.
    ''' </summary>
    Private Function intGetCommandLine() As Short

        'Variable declaration
        Dim i As Boolean
        Dim jFor As Short
        Dim Buffer As String
        Dim OptBuff As String
        Dim Temp() As Object
        Dim BuffLen As Short
        Dim Option_Cnt As Short
        Dim max_len As Short 'Default length of buffer for command line parameter
        Const max_option As Short = 10
        Dim InstCnt As Integer
        Dim cop1 As String
        Dim cop2 As String
        Dim inst As String
        Dim intRet As Short

        max_len = max_option ' default length

        ' Tokens are stored from index 1 upward, and index 0 stays empty.
        ReDim Temp(max_len)

        Option_Cnt = 0
        i = False
        Buffer = Command()
        BuffLen = Len(Buffer)

        'Check command line option is exist
        For jFor = 1 To BuffLen
            ' A new token starts at each non-blank character that follows a blank, and reaching an
            ' 11th token ends the scan. Example: "/COM3  /Fc:\d\site1" gives Temp(1) = "/COM3" and
            ' Temp(2) = "/Fc:\d\site1".
            OptBuff = Mid(Buffer, jFor, 1)
            If (OptBuff <> " ") And (OptBuff <> vbTab) Then
                If i = False Then
                    If Option_Cnt = max_len Then
                        Exit For
                    End If
                    Option_Cnt = Option_Cnt + 1
                    i = True
                End If
                Temp(Option_Cnt) = Temp(Option_Cnt) & OptBuff
            Else
                i = False
            End If
        Next
        ' Trims Temp to the tokens found. With no tokens only index 0 remains, and the option loop
        ' is skipped.
        ReDim Preserve Temp(Option_Cnt)

        gstrhelpfileName = "FR9000_HTMLHelp.chm"
        gstrPfileName = ""
        intRet = -1
        gintCom = -1
        gintdebpara1 = 0

        If Option_Cnt > 0 Then
            For jFor = 1 To Option_Cnt
                inst = Temp(jFor)

                cop1 = UCase(inst)

                'search /H option
                InstCnt = InStr(cop1, "/H")
                ' A token longer than two characters that contains /H names the help file from its
                ' third character on. It adds .hlp unless .HLP already appears, e.g. /Hguide gives
                ' guide.hlp.
                If (InstCnt <> 0) AndAlso (Len(inst) > 2) Then
                    InstCnt = InStr(cop1, ".HLP")
                    If (InstCnt <> 0) Then
                        gstrhelpfileName = Mid(inst, 3) 'Save help file option
                    Else
                        gstrhelpfileName = Mid(inst, 3) & ".hlp" 'Save help file option
                    End If
                End If

                ' search /F option
                InstCnt = InStr(cop1, "/F")
                ' /F keeps the rest of the token, in its original case, as the data file path,
                ' e.g. /Fc:\d\site1 gives c:\d\site1. A later /F token replaces an earlier one.
                If (InstCnt <> 0) AndAlso (Len(inst) > 2) Then
                    gstrPfileName = Mid(inst, 3)
                End If

                ' search /R option
                InstCnt = InStr(cop1, "/R")
                ' Within one token the family codes are tested in a fixed order, and a later match
                ' overrides an earlier one. Across tokens the last /R that matches wins, and a /R
                ' naming no known code keeps the previous result.
                If (InstCnt <> 0) AndAlso (Len(inst) > 2) Then
                    InstCnt = InStr(cop1, "KG509")
                    If InstCnt <> 0 Then
                        intRet = 0
                    End If
                    InstCnt = InStr(cop1, "KG209")
                    If InstCnt <> 0 Then
                        intRet = 11
                    End If
                    InstCnt = InStr(cop1, "KG208")
                    If InstCnt <> 0 Then
                        intRet = 1
                    End If
                    InstCnt = InStr(cop1, "KG506")
                    If InstCnt <> 0 Then
                        intRet = 2
                    End If
                    InstCnt = InStr(cop1, "KG510")
                    If InstCnt <> 0 Then
                        intRet = 2
                    End If
                End If
                ' search /COM option (1 to 16)
                InstCnt = InStr(cop1, "/COM")
                ' /COM needs at least one character after it. Val reads the leading decimal
                ' digits, so /COM3 gives 3, and anything outside 1 to 16, such as /COM17 or /COMX
                ' (Val gives 0), becomes -1.
                If (InstCnt <> 0) AndAlso (Len(inst) > 4) Then
                    cop2 = Mid(inst, 5)
                    'Port number is given in decimal
                    gintCom = Val(cop2)
                    If gintCom > 16 Then
                        gintCom = -1
                    ElseIf gintCom < 1 Then
                        gintCom = -1
                    End If
                End If
                ' search /DEBUG option
                InstCnt = InStr(cop1, "/DEBUG")
                ' /DEBUG only raises the flag to 1 and carries no value.
                If InstCnt <> 0 Then
                    gintdebpara1 = 1
                End If
            Next
        End If

        intGetCommandLine = intRet
    End Function


    '--------------------------------------------------------------------------------------------------
    '-                               TimerStart Child Module Program                                  -
    '--------------------------------------------------------------------------------------------------

    Private Sub TimerLoop()
        '    'Variable declaration
        Dim dbTime As Double
        'Constant declaration
        Const MAX_TIM As Short = 20

        ' Same two-second wait as FormActivate (20 ticks of 100 ms with messages processed) and
        ' the same gintLoop measure. Here the form is neither shown nor its OK button enabled,
        ' which suits the /R paths where the start form stays hidden.
        tmrBase.Interval = 100

        tmrBase.Enabled = True
        dbTime = 0
        mintSec = 0
        While mintSec < MAX_TIM
            Application.DoEvents()
            dbTime = dbTime + 1
        End While
        tmrBase.Enabled = False
        '
        gintLoop = CInt((dbTime / 1000))
        '
    End Sub

    ''' <summary>
    ''' Direct-start counterpart of the OK handler: fresh maps, the family's initial data file
    ''' chosen from gstrRadioSelect, write flags cleared, and the window position recorded and
    ''' saved. Unlike the OK handler, it always passes 32639 as the read length and saves the
    ''' position even when /F was given. If gstrRadioSelect is not 0 to 2, gstrIniFileName keeps its
    ''' earlier value.
    ''' </summary>
    Private Sub AllocateMemory()

        'Load default values of each selected product
        gstrColorCode = mGRAY
        ReDim gbytMemoryMap(32639)
        ReDim gbytReadMemoryMap(32639)
        ReDim gbytWorkMemoryMap(32639)
        ReDim gbytFirmware(11)

        Dim FillData As String
        FillData = Space(32640)

        Select Case gstrRadioSelect
            Case CStr(0)
                gstrIniFileName = "Initial71BS.dat"
            Case CStr(1)
                gstrIniFileName = "Initial6KEN.dat"
            Case CStr(2)
                gstrIniFileName = "Initial51BS.dat"
        End Select
        ' A failed read ends the program with no message.
        If oFileControl.blnGetBinaryData("", gstrIniFileName, gbytMemoryMap, gbytReadMemoryMap, 32639) = False Then
            End
        End If
        gbln51BSWriteFlg = False
        gbln59KSWriteFlg = False
        ' The form's current bounds are recorded in twips without the top and left limits the
        ' constructor applies.
        gWindowPosSize.WPS_TOP = VB6.PixelsToTwipsY(Me.Top)
        gWindowPosSize.WPS_LEFT = VB6.PixelsToTwipsX(Me.Left)
        gWindowPosSize.WPS_WIDTH = VB6.PixelsToTwipsX(Me.Width)
        gWindowPosSize.WPS_HEIGHT = VB6.PixelsToTwipsY(Me.Height)
        SaveSetting("FR9000 Programmer", "STARTUP", "StartUpTop", VB6.PixelsToTwipsY(Me.Top))
        SaveSetting("FR9000 Programmer", "STARTUP", "StartUpLeft", VB6.PixelsToTwipsX(Me.Left))

    End Sub

    ''' <summary>
    ''' Fills the family's settings from gstrRadioSelect: header labels from resources, the family
    ''' colour, a caption resource number kept as a string, glngMaxLen, and the model arrays. Each
    ''' call re-dimensions the family's array, so entries from an earlier call are lost. Any other
    ''' value skips every case but still paints the panel with the current colour and saves the
    ''' value.
    ''' </summary>
    Private Sub SelectRadio()

        Select Case gstrRadioSelect
            Case "0"
                'Load default values of each selected product
                '------------------
                '  Header Message
                '------------------
                Me._lblMessage_1.Text = VB6.LoadResString(190)
                Me._lblMessage_3.Text = VB6.LoadResString(195)

                gstrColorCode = mBLUE
                gstrCaption = "170"


                '--------------------------
                '   maxlength setting
                '--------------------------
                glngMaxLen = 28607

                '-------------------------------
                '   Modeび setting table
                '------------------------------
                'Models setting
                ReDim gtypRM71BS(22)
                ' Family 0 has 23 rows (indexes 0 to 22). Each index ties together one row of
                ' name, range, IF, band base and step across the lists below, so a row added to
                ' one list needs matching entries in the others.
                gtypRM71BS(0).MODEL_NAME = "91-0150A/0110A"
                gtypRM71BS(1).MODEL_NAME = "91-0150B/0110B"
                gtypRM71BS(2).MODEL_NAME = "91-0150C/0110C"
                gtypRM71BS(3).MODEL_NAME = "91-0180"
                gtypRM71BS(4).MODEL_NAME = "91-0185"
                gtypRM71BS(5).MODEL_NAME = "91-1060A/1110A"
                gtypRM71BS(6).MODEL_NAME = "FR9010"
                gtypRM71BS(7).MODEL_NAME = "91-2050A"
                gtypRM71BS(8).MODEL_NAME = "91-2050B"
                gtypRM71BS(9).MODEL_NAME = "91-2050C"
                gtypRM71BS(10).MODEL_NAME = "91-2050D"
                gtypRM71BS(11).MODEL_NAME = "91-4040A"
                gtypRM71BS(12).MODEL_NAME = "91-4040B"
                gtypRM71BS(13).MODEL_NAME = "91-4040C"
                gtypRM71BS(14).MODEL_NAME = "FR9020"
                gtypRM71BS(15).MODEL_NAME = "91-4040D"
                gtypRM71BS(16).MODEL_NAME = "FR9020"
                gtypRM71BS(17).MODEL_NAME = "91-4050C/4100C"
                gtypRM71BS(18).MODEL_NAME = "91-4050D/4100D"
                gtypRM71BS(19).MODEL_NAME = "91-7100B"
                gtypRM71BS(20).MODEL_NAME = "91-7100R"
                gtypRM71BS(21).MODEL_NAME = "91-8100B"
                gtypRM71BS(22).MODEL_NAME = "91-8100R"

                'Band range     
                gtypRM71BS(0).MODEL_RANGE = "( 30-  40MHz)"
                gtypRM71BS(1).MODEL_RANGE = "( 35-  45MHz)"
                gtypRM71BS(2).MODEL_RANGE = "( 40-  50MHz)"
                gtypRM71BS(3).MODEL_RANGE = "( 66-  88MHz)"
                gtypRM71BS(4).MODEL_RANGE = "( 74-  88MHz)"
                gtypRM71BS(5).MODEL_RANGE = "(136-156MHz)"
                gtypRM71BS(6).MODEL_RANGE = "(146-174MHz)"
                gtypRM71BS(7).MODEL_RANGE = "(176-204MHz)"
                gtypRM71BS(8).MODEL_RANGE = "(200-230MHz)"
                gtypRM71BS(9).MODEL_RANGE = "(225-255MHz)"
                gtypRM71BS(10).MODEL_RANGE = "(250-280MHz)"
                gtypRM71BS(11).MODEL_RANGE = "(300-335MHz)"
                gtypRM71BS(12).MODEL_RANGE = "(335-370MHz)"
                gtypRM71BS(13).MODEL_RANGE = "(365-400MHz)"
                gtypRM71BS(14).MODEL_RANGE = "(400-435MHz)"
                gtypRM71BS(15).MODEL_RANGE = "(420-455MHz)"
                gtypRM71BS(16).MODEL_RANGE = "(440-475MHz)"
                gtypRM71BS(17).MODEL_RANGE = "(465-500MHz)"
                gtypRM71BS(18).MODEL_RANGE = "(485-520MHz)"
                gtypRM71BS(19).MODEL_RANGE = "(RX:762-776 MHz, TX:792-825 MHz)"
                gtypRM71BS(20).MODEL_RANGE = "(RX:792-825 MHz, TX:762-776 MHz)"
                gtypRM71BS(21).MODEL_RANGE = "(RX:851-870 MHz, TX:792-825 MHz)"
                gtypRM71BS(22).MODEL_RANGE = "(RX:792-825 MHz, TX:851-870 MHz)"

                'Intermediate frequency setting
                gtypRM71BS(0).MODEL_IF = 21.6
                ' In this family IF values are set only for rows 0 to 6, and rows 7 to 22 keep the
                ' field's default value.
                gtypRM71BS(1).MODEL_IF = 21.6
                gtypRM71BS(2).MODEL_IF = -21.6
                gtypRM71BS(3).MODEL_IF = 48.5
                gtypRM71BS(4).MODEL_IF = -48.5
                gtypRM71BS(5).MODEL_IF = 73.35
                gtypRM71BS(6).MODEL_IF = -73.35

                ' In every row of this table, and of the matching table in family 2, the band base
                ' is ten times the highest figure in the row's range text, e.g. 1560 for
                ' (136-156MHz) and 8700 for the row whose RX range ends at 870.
                gtypRM71BS(0).MODEL_BAND_BASE = 400
                gtypRM71BS(1).MODEL_BAND_BASE = 450
                gtypRM71BS(2).MODEL_BAND_BASE = 500
                gtypRM71BS(3).MODEL_BAND_BASE = 880
                gtypRM71BS(4).MODEL_BAND_BASE = 880
                gtypRM71BS(5).MODEL_BAND_BASE = 1560
                gtypRM71BS(6).MODEL_BAND_BASE = 1740
                gtypRM71BS(7).MODEL_BAND_BASE = 2040
                gtypRM71BS(8).MODEL_BAND_BASE = 2300
                gtypRM71BS(9).MODEL_BAND_BASE = 2550
                gtypRM71BS(10).MODEL_BAND_BASE = 2800
                gtypRM71BS(11).MODEL_BAND_BASE = 3350
                gtypRM71BS(12).MODEL_BAND_BASE = 3700
                gtypRM71BS(13).MODEL_BAND_BASE = 4000
                gtypRM71BS(14).MODEL_BAND_BASE = 4350
                gtypRM71BS(15).MODEL_BAND_BASE = 4550
                gtypRM71BS(16).MODEL_BAND_BASE = 4750
                gtypRM71BS(17).MODEL_BAND_BASE = 5000
                gtypRM71BS(18).MODEL_BAND_BASE = 5200
                gtypRM71BS(19).MODEL_BAND_BASE = 8250
                gtypRM71BS(20).MODEL_BAND_BASE = 8250
                gtypRM71BS(21).MODEL_BAND_BASE = 8700
                gtypRM71BS(22).MODEL_BAND_BASE = 8700


                'Frequency step setting
                gtypRM71BS(0).MODEL_BAND_COEF = 3.125
                gtypRM71BS(1).MODEL_BAND_COEF = 3.125
                gtypRM71BS(2).MODEL_BAND_COEF = 3.125
                gtypRM71BS(3).MODEL_BAND_COEF = 6.875
                gtypRM71BS(4).MODEL_BAND_COEF = 1.0
                gtypRM71BS(5).MODEL_BAND_COEF = 6.25
                gtypRM71BS(6).MODEL_BAND_COEF = 7.5
                gtypRM71BS(7).MODEL_BAND_COEF = 8.75
                gtypRM71BS(8).MODEL_BAND_COEF = 9.375
                gtypRM71BS(9).MODEL_BAND_COEF = 9.375
                gtypRM71BS(10).MODEL_BAND_COEF = 9.375
                gtypRM71BS(11).MODEL_BAND_COEF = 10.9375
                gtypRM71BS(12).MODEL_BAND_COEF = 10.9375
                gtypRM71BS(13).MODEL_BAND_COEF = 10.9375
                gtypRM71BS(14).MODEL_BAND_COEF = 10.9375
                gtypRM71BS(15).MODEL_BAND_COEF = 10.9375
                gtypRM71BS(16).MODEL_BAND_COEF = 10.9375
                gtypRM71BS(17).MODEL_BAND_COEF = 10.9375
                gtypRM71BS(18).MODEL_BAND_COEF = 10.9375
                gtypRM71BS(19).MODEL_BAND_COEF = 4.375
                gtypRM71BS(20).MODEL_BAND_COEF = 10.3125
                gtypRM71BS(21).MODEL_BAND_COEF = 5.9375
                gtypRM71BS(22).MODEL_BAND_COEF = 10.3125

            ' Family 1 has 15 rows with two name columns plus range and IF, and it sets no band
            ' base or step.
            Case "1" 'KG208/209
                'Load default values of each selected product
                '------------------
                '  Header Message
                '------------------
                Me._lblMessage_1.Text = VB6.LoadResString(191)
                Me._lblMessage_3.Text = VB6.LoadResString(196)

                gstrColorCode = mGREEN

                gstrCaption = "171"

                '--------------------------
                '   maxlength setting
                '--------------------------
                glngMaxLen = 2047
                '-------------------------------
                '   Modeび setting table
                '-------------------------------
                'Models setting
                ReDim gtypRM6Ken(14)

                gtypRM6Ken(0).MODEL_NAME208 = "KG208-03    "
                gtypRM6Ken(1).MODEL_NAME208 = "KG208-08A  "
                gtypRM6Ken(2).MODEL_NAME208 = "KG208-15A  "
                gtypRM6Ken(3).MODEL_NAME208 = "KG208-15B  "
                gtypRM6Ken(4).MODEL_NAME208 = "KG208-20A  "
                gtypRM6Ken(5).MODEL_NAME208 = "KG208-20B  "
                gtypRM6Ken(6).MODEL_NAME208 = "KG208-20C  "
                gtypRM6Ken(7).MODEL_NAME208 = "KG208-40SA"
                gtypRM6Ken(8).MODEL_NAME208 = "KG208-40A  "
                gtypRM6Ken(9).MODEL_NAME208 = "KG208-40B  "
                gtypRM6Ken(10).MODEL_NAME208 = "KG208-40C  "
                gtypRM6Ken(11).MODEL_NAME208 = "KG208-40DS"
                gtypRM6Ken(12).MODEL_NAME208 = "KG208-40D  "
                gtypRM6Ken(13).MODEL_NAME208 = "KG208-40E  "
                gtypRM6Ken(14).MODEL_NAME208 = "KG208-40F  "

                gtypRM6Ken(0).MODEL_NAME209 = "KG209-03    "
                gtypRM6Ken(1).MODEL_NAME209 = "KG209-08A  "
                gtypRM6Ken(2).MODEL_NAME209 = "KG209-15A  "
                gtypRM6Ken(3).MODEL_NAME209 = "KG209-15B  "
                gtypRM6Ken(4).MODEL_NAME209 = "KG209-20A  "
                gtypRM6Ken(5).MODEL_NAME209 = "KG209-20B  "
                gtypRM6Ken(6).MODEL_NAME209 = "KG209-20C  "
                gtypRM6Ken(7).MODEL_NAME209 = "KG209-40SA"
                gtypRM6Ken(8).MODEL_NAME209 = "KG209-40A  "
                gtypRM6Ken(9).MODEL_NAME209 = "KG209-40B  "
                gtypRM6Ken(10).MODEL_NAME209 = "KG209-40C  "
                gtypRM6Ken(11).MODEL_NAME209 = "KG209-40DS"
                gtypRM6Ken(12).MODEL_NAME209 = "KG209-40D  "
                gtypRM6Ken(13).MODEL_NAME209 = "KG209-40E  "
                gtypRM6Ken(14).MODEL_NAME209 = "KG209-40F  "

                'Band range     
                gtypRM6Ken(0).MODEL_RANGE = "(Under 66MHz)"
                gtypRM6Ken(1).MODEL_RANGE = "(  66-  88MHz)"
                gtypRM6Ken(2).MODEL_RANGE = "(136-162MHz)"
                gtypRM6Ken(3).MODEL_RANGE = "(146-174MHz)"
                gtypRM6Ken(4).MODEL_RANGE = "(176-208MHz)"
                gtypRM6Ken(5).MODEL_RANGE = "(208-248MHz)"
                gtypRM6Ken(6).MODEL_RANGE = "(240-276MHz)"
                gtypRM6Ken(7).MODEL_RANGE = "(300-335MHz)"
                gtypRM6Ken(8).MODEL_RANGE = "(335-370MHz)"
                gtypRM6Ken(9).MODEL_RANGE = "(365-400MHz)"
                gtypRM6Ken(10).MODEL_RANGE = "(400-435MHz)"
                gtypRM6Ken(11).MODEL_RANGE = "(420-455MHz)"
                gtypRM6Ken(12).MODEL_RANGE = "(440-475MHz)"
                gtypRM6Ken(13).MODEL_RANGE = "(465-500MHz)"
                gtypRM6Ken(14).MODEL_RANGE = "(485-520MHz)"


                'Intermediate frequency setting
                gtypRM6Ken(0).MODEL_IF = 21.6
                gtypRM6Ken(1).MODEL_IF = 48.5
                gtypRM6Ken(2).MODEL_IF = 48.5
                gtypRM6Ken(3).MODEL_IF = 48.5
                gtypRM6Ken(4).MODEL_IF = 48.5
                gtypRM6Ken(5).MODEL_IF = 48.5
                gtypRM6Ken(6).MODEL_IF = 48.5
                gtypRM6Ken(7).MODEL_IF = -48.5
                gtypRM6Ken(8).MODEL_IF = -48.5
                gtypRM6Ken(9).MODEL_IF = -48.5
                gtypRM6Ken(10).MODEL_IF = -48.5
                gtypRM6Ken(11).MODEL_IF = -48.5
                gtypRM6Ken(12).MODEL_IF = -48.5
                gtypRM6Ken(13).MODEL_IF = -48.5
                gtypRM6Ken(14).MODEL_IF = -48.5

            ' Family 2 has 19 rows with the same fields as family 0, and every field is set for
            ' every row.
            Case "2"
                'Load default values of each selected product
                '------------------
                '  Header Message
                '------------------
                Me._lblMessage_1.Text = VB6.LoadResString(192)
                Me._lblMessage_3.Text = VB6.LoadResString(197)

                gstrColorCode = mSLATE

                gstrCaption = "172"


                '--------------------------
                '   maxlength setting
                '--------------------------
                glngMaxLen = 2559
                '-------------------------------
                '   Modeび setting table
                '-------------------------------
                'Models setting
                ReDim gtypRM51BS(18)

                'Model names setting
                gtypRM51BS(0).MODEL_NAME = "KG506/510-03A"
                gtypRM51BS(1).MODEL_NAME = "KG506/510-03B"
                gtypRM51BS(2).MODEL_NAME = "KG506/510-03C"
                gtypRM51BS(3).MODEL_NAME = "KG506/510-08 "
                gtypRM51BS(4).MODEL_NAME = "KG506/510-08B"
                gtypRM51BS(5).MODEL_NAME = "KG506/510-15A"
                gtypRM51BS(6).MODEL_NAME = "KG506/510-15B"
                gtypRM51BS(7).MODEL_NAME = "KG506/510-20A"
                gtypRM51BS(8).MODEL_NAME = "KG506/510-20B"
                gtypRM51BS(9).MODEL_NAME = "KG506/510-20C"
                gtypRM51BS(10).MODEL_NAME = "KG506/510-20D"
                gtypRM51BS(11).MODEL_NAME = "KG506/510-40SA"
                gtypRM51BS(12).MODEL_NAME = "KG506/510-40A"
                gtypRM51BS(13).MODEL_NAME = "KG506/510-40B"
                gtypRM51BS(14).MODEL_NAME = "KG506/510-40C"
                gtypRM51BS(15).MODEL_NAME = "KG506/510-40DS"
                gtypRM51BS(16).MODEL_NAME = "KG506/510-40D"
                gtypRM51BS(17).MODEL_NAME = "KG506/510-40E"
                gtypRM51BS(18).MODEL_NAME = "KG506/510-40F"

                'Band range     
                gtypRM51BS(0).MODEL_RANGE = "( 30-  40MHz)"
                gtypRM51BS(1).MODEL_RANGE = "( 35-  45MHz)"
                gtypRM51BS(2).MODEL_RANGE = "( 40-  50MHz)"
                gtypRM51BS(3).MODEL_RANGE = "( 66-  88MHz)"
                gtypRM51BS(4).MODEL_RANGE = "( 74-  88MHz)"
                gtypRM51BS(5).MODEL_RANGE = "(136-156MHz)"
                gtypRM51BS(6).MODEL_RANGE = "(150-174MHz)"
                gtypRM51BS(7).MODEL_RANGE = "(176-204MHz)"
                gtypRM51BS(8).MODEL_RANGE = "(200-230MHz)"
                gtypRM51BS(9).MODEL_RANGE = "(225-255MHz)"
                gtypRM51BS(10).MODEL_RANGE = "(250-280MHz)"
                gtypRM51BS(11).MODEL_RANGE = "(300-335MHz)"
                gtypRM51BS(12).MODEL_RANGE = "(335-370MHz)"
                gtypRM51BS(13).MODEL_RANGE = "(365-400MHz)"
                gtypRM51BS(14).MODEL_RANGE = "(400-435MHz)"
                gtypRM51BS(15).MODEL_RANGE = "(420-455MHz)"
                gtypRM51BS(16).MODEL_RANGE = "(440-475MHz)"
                gtypRM51BS(17).MODEL_RANGE = "(465-500MHz)"
                gtypRM51BS(18).MODEL_RANGE = "(485-520MHz)"

                'Intermediate frequency setting
                gtypRM51BS(0).MODEL_IF = 21.6
                gtypRM51BS(1).MODEL_IF = 21.6
                gtypRM51BS(2).MODEL_IF = 21.6
                gtypRM51BS(3).MODEL_IF = 48.5
                gtypRM51BS(4).MODEL_IF = 48.5
                gtypRM51BS(5).MODEL_IF = 48.5
                gtypRM51BS(6).MODEL_IF = 48.5
                gtypRM51BS(7).MODEL_IF = 48.5
                gtypRM51BS(8).MODEL_IF = 48.5
                gtypRM51BS(9).MODEL_IF = 48.5
                gtypRM51BS(10).MODEL_IF = 48.5
                gtypRM51BS(11).MODEL_IF = -73.35
                gtypRM51BS(12).MODEL_IF = -73.35
                gtypRM51BS(13).MODEL_IF = -73.35
                gtypRM51BS(14).MODEL_IF = -73.35
                gtypRM51BS(15).MODEL_IF = -73.35
                gtypRM51BS(16).MODEL_IF = -73.35
                gtypRM51BS(17).MODEL_IF = -73.35
                gtypRM51BS(18).MODEL_IF = -73.35

                gtypRM51BS(0).MODEL_BAND_BASE = 400
                gtypRM51BS(1).MODEL_BAND_BASE = 450
                gtypRM51BS(2).MODEL_BAND_BASE = 500
                gtypRM51BS(3).MODEL_BAND_BASE = 880
                gtypRM51BS(4).MODEL_BAND_BASE = 880
                gtypRM51BS(5).MODEL_BAND_BASE = 1560
                gtypRM51BS(6).MODEL_BAND_BASE = 1740
                gtypRM51BS(7).MODEL_BAND_BASE = 2040
                gtypRM51BS(8).MODEL_BAND_BASE = 2300
                gtypRM51BS(9).MODEL_BAND_BASE = 2550
                gtypRM51BS(10).MODEL_BAND_BASE = 2800
                gtypRM51BS(11).MODEL_BAND_BASE = 3350
                gtypRM51BS(12).MODEL_BAND_BASE = 3700
                gtypRM51BS(13).MODEL_BAND_BASE = 4000
                gtypRM51BS(14).MODEL_BAND_BASE = 4350
                gtypRM51BS(15).MODEL_BAND_BASE = 4550
                gtypRM51BS(16).MODEL_BAND_BASE = 4750
                gtypRM51BS(17).MODEL_BAND_BASE = 5000
                gtypRM51BS(18).MODEL_BAND_BASE = 5200


                'Frequency step setting
                gtypRM51BS(0).MODEL_BAND_COEF = 3.125
                gtypRM51BS(1).MODEL_BAND_COEF = 3.125
                gtypRM51BS(2).MODEL_BAND_COEF = 3.125
                gtypRM51BS(3).MODEL_BAND_COEF = 6.875
                gtypRM51BS(4).MODEL_BAND_COEF = 1
                gtypRM51BS(5).MODEL_BAND_COEF = 6.25
                gtypRM51BS(6).MODEL_BAND_COEF = 7.5
                gtypRM51BS(7).MODEL_BAND_COEF = 8.75
                gtypRM51BS(8).MODEL_BAND_COEF = 9.375
                gtypRM51BS(9).MODEL_BAND_COEF = 9.375
                gtypRM51BS(10).MODEL_BAND_COEF = 9.375
                gtypRM51BS(11).MODEL_BAND_COEF = 10.9375
                gtypRM51BS(12).MODEL_BAND_COEF = 10.9375
                gtypRM51BS(13).MODEL_BAND_COEF = 10.9375
                gtypRM51BS(14).MODEL_BAND_COEF = 10.9375
                gtypRM51BS(15).MODEL_BAND_COEF = 10.9375
                gtypRM51BS(16).MODEL_BAND_COEF = 10.9375
                gtypRM51BS(17).MODEL_BAND_COEF = 10.9375
                gtypRM51BS(18).MODEL_BAND_COEF = 10.9375

        End Select

        ' Val turns the hex colour string into a number, and FromOle reads it as an OLE colour for
        ' the frame panel. The choice is then saved as a number, so the constructor can check the
        ' same button on the next start.
        pnlFlame_0.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
        SaveSetting("FR9000 Programmer", "STARTUP", "RadioSelect", Val(gstrRadioSelect))

    End Sub

    ' Reads every control string from the settings file through oIniFile, which ends the program
    ' itself when the file is missing. Sections StartUp, Configuration, MainMenu, Miscellaneous,
    ' Scan, Encode and Decode; key RadioN holds family N (Miscellaneous Radio3 and Radio4 are the
    ' KG208 and KG209 profiles), and Encode and Decode keys RadioNMenuM hold menu M of family N.
    ' A missing or empty key gives False.
    Private Function blnGetControlData() As Boolean
        Dim intRadio As Short
        Dim intMenu As Short

        ' Returns False at the first empty key, so arrays after that point keep their earlier
        ' contents. It returns True only when all 65 strings are present (5 Miscellaneous, 12
        ' per-family section strings and 48 menu strings), each one normalised by
        ' InitialControlCheck.
        blnGetControlData = False
        For intRadio = 0 To 4
            gstrIniMis(intRadio) = oIniFile.m_zGetProfileString("Miscellaneous", "Radio" & intRadio, "")
            If gstrIniMis(intRadio) = "" Then Exit Function
            InitialControlCheck(gstrIniMis(intRadio))
        Next
        For intRadio = 0 To 2
            gstrIniStr(intRadio) = oIniFile.m_zGetProfileString("StartUp", "Radio" & intRadio, "")
            gstrIniCfg(intRadio) = oIniFile.m_zGetProfileString("Configuration", "Radio" & intRadio, "")
            gstrIniMan(intRadio) = oIniFile.m_zGetProfileString("MainMenu", "Radio" & intRadio, "")
            gstrIniScn(intRadio) = oIniFile.m_zGetProfileString("Scan", "Radio" & intRadio, "")
            If gstrIniStr(intRadio) = "" Or gstrIniCfg(intRadio) = "" Or gstrIniMan(intRadio) = "" Or gstrIniScn(intRadio) = "" Then Exit Function
            InitialControlCheck(gstrIniStr(intRadio))
            InitialControlCheck(gstrIniCfg(intRadio))
            InitialControlCheck(gstrIniMan(intRadio))
            InitialControlCheck(gstrIniScn(intRadio))
            For intMenu = 0 To 7
                gstrIniEnc(intRadio, intMenu) = oIniFile.m_zGetProfileString("Encode", "Radio" & intRadio & "Menu" & intMenu, "")
                gstrIniDec(intRadio, intMenu) = oIniFile.m_zGetProfileString("Decode", "Radio" & intRadio & "Menu" & intMenu, "")
                If gstrIniEnc(intRadio, intMenu) = "" Or gstrIniDec(intRadio, intMenu) = "" Then Exit Function
                InitialControlCheck(gstrIniEnc(intRadio, intMenu))
                InitialControlCheck(gstrIniDec(intRadio, intMenu))
            Next
        Next
        blnGetControlData = True
    End Function

    ''' <summary>
    ''' Rewrites a control string in place to exactly 40 characters of 0 and 1, where position n
    ''' becomes 1 only if the input has a 1 there. Longer input is cut at 40 and shorter input is
    ''' padded with 0, e.g. "1 1x" becomes 1010 followed by 36 zeros. Callers then read single
    ''' characters, such as the first one read with CBool in the constructor.
    ''' </summary>
    Private Sub InitialControlCheck(ByRef strControlData As String)
        Dim InstCnt As Short
        Dim Temp As String
        Dim NewString As String
        NewString = ""
        For InstCnt = 1 To 40
            Temp = Mid(strControlData, InstCnt, 1)
            If Temp = "1" Then
                NewString = NewString & "1"
            Else
                NewString = NewString & "0"
            End If
        Next
        strControlData = NewString

    End Sub

    ''' <summary>
    ''' Opening the Help menu shows help directly, the same as clicking it.
    ''' </summary>
    Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        mnuHelp_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        ' Opens the help file's keyword index at the start-screen entry. Any error, such as a
        ' missing file, jumps to HelpErr and is ignored.
        On Error GoTo HelpErr

        'If this form then use Startup topic
        Help.ShowHelp(Me, "FR9000_HTMLHelp.chm", Windows.Forms.HelpNavigator.KeywordIndex, "Startup Menu")

        Exit Sub

HelpErr:

    End Sub
End Class
