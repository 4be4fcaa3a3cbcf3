' Serves as the main menu form for the radio programmer. The constructor sets colors and resource
' captions, enables menu buttons from the selected radio's flag string, and sizes the global
' channel arrays for that radio. If a programme file name is preset, it runs the programming
' dialog and ends the process; otherwise it shows the form. Activated restores the saved position,
' reapplies the DSP button rule, refills the information labels from gbytMemoryMap through
' blnSetInformation, and restores focus. Each menu click saves the position, opens a modal
' sub-form and then reruns the Activated handler. Closing saves the position and closes
' gfrmStartUp unless mblnNotCloseStartUp is set around the Close call.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmMainMenu
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to this form near the end of the constructor.
    ''' </summary>
    Public oStartingForm As Object 'This variable is for setting sub menu's form unload property

    ''' <summary>
    ''' When True, the Closed handler leaves gfrmStartUp open. CmdAction_Click sets it only for the
    ''' span of its own Close call, so returning to configuration or to the startup form does not
    ''' also close the startup form.
    ''' </summary>
    Dim mblnNotCloseStartUp As Boolean

#Region "Upgrade Support "
    ''' <summary>
    ''' Holds the shared instance that DefInstance returns. The constructor fills it when
    ''' DefInstance is creating the form, or when this form type declares the assembly entry point.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmMainMenu
    ''' <summary>
    ''' True only while the DefInstance getter runs New, so the constructor knows to register itself
    ''' as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
#End Region

    Public Sub New()
        MyBase.New()
        ' Only the first instance claims the default slot; later instances leave it alone.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' If the entry-point lookup throws, for example because EntryPoint is Nothing, the
                ' exception is swallowed and no default instance is recorded.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Get current app version
        Dim currentVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version()

        ' Publishes this instance in the global before any of the setup below runs.
        gfrmMainMenu = Me
        Text = ("FR9000 Programmer-" + Text)
        ' gstrColorCode holds an OLE color number as text. Val parses its leading digits, giving 0
        ' for non-numeric text, and FromOle turns the result into a Color.
        BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        fraInformation.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        ' The literal colors pass through CStr and Val only to reach the same FromOle call, so
        ' their values are unchanged.
        fraMainMenu.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(CStr(14772545))))
        lblMainMenu.ForeColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(CStr(16777215))))

        ' Loads captions from resource IDs 300 to 314, so label 3 gets string 303. Indices 0, 5,
        ' 7, 8, 9 and 10 are skipped and keep their designer text; index 0 is filled with the
        ' assembly name just below.
        For intIndex As Short = 0 To 14
            If (0 <> intIndex) And (5 <> intIndex) And (7 <> intIndex) And (8 <> intIndex) And (9 <> intIndex) And (10 <> intIndex) Then lblInformation(intIndex).Text = VB6.LoadResString(300 + intIndex)
        Next

        ' Buttons 0 to 11 take strings 320 to 331, except buttons 5 and 7. Buttons 12 and 13,
        ' which the click handler also serves, get no caption here.
        For intIndex As Short = 0 To 11
            If (5 <> intIndex) And (7 <> intIndex) Then cmdMainMenu(intIndex).Text = VB6.LoadResString(320 + intIndex)
        Next

        lblInformation(0).Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name


        ' Converts the radio selection to a number, which indexes gstrIniMan here and gstrIniCfg
        ' in blnSetInformation. A non-numeric selection makes CShort raise an exception.
        Dim intSelectedRadioIndex As Short = CShort(gstrRadioSelect)

        'Startup form sets for menu enabled property.
        For intIndex As Short = 0 To 11
            ' Character intIndex+1 of the radio's gstrIniMan entry is the enable flag for button
            ' intIndex. For an entry starting "110", buttons 0 and 1 are enabled and button 2 is
            ' disabled. A missing character gives "", which CBool cannot convert.
            If (5 <> intIndex) And (7 <> intIndex) Then cmdMainMenu(intIndex).Enabled = CBool(Mid(gstrIniMan(intSelectedRadioIndex), intIndex + 1, 1))
        Next

        'Added DSP Use. 21APR97
        'If radio is analog, cannot chose P-25 set menu.
        If gintDSPUse Then
            ' Runs after the flag loop, so the DSP rule wins for buttons 2, 3, 6 and 11. With DSP
            ' on, 2, 3 and 6 are disabled and 11 is enabled; with DSP off it is the reverse.
            ' Activated applies the same rule again.
            cmdMainMenu(2).Enabled = False
            cmdMainMenu(3).Enabled = False
            cmdMainMenu(6).Enabled = False
            cmdMainMenu(11).Enabled = True
        Else
            cmdMainMenu(2).Enabled = True
            cmdMainMenu(3).Enabled = True
            cmdMainMenu(6).Enabled = True
            cmdMainMenu(11).Enabled = False
        End If
        'End Added DSP Use. 21APR97

        'For KG91, KG49, KG51 configuration data
        Select Case gstrRadioSelect
            ' The Case values are strings, because CStr(0) is "0". Radio 0 gets 1000 channel rows
            ' of 27 parameters each (upper bounds 999 and 26) and 99 channel names, and button 4
            ' is disabled.
            Case CStr(0)  'KG91
                gstrChanPara = New String(999, 26) {}
                ReDim gstrChanParaNo(999)
                ReDim gstrChanParaTxRx(999)
                cmdMainMenu(4).Enabled = False
                ReDim gstrChannelName(98)
            Case CStr(1)  'KG49
                ' Bit value 2 of memory-map byte 801 selects 200 channels instead of 400. The same
                ' bit decides in cmdMainMenu_Click whether the channel-name form may open.
                If (gbytMemoryMap(801) And 2) = 2 Then
                    ReDim gstrChanPara(199, 26)
                    ReDim gstrChanParaNo(199)
                    ReDim gstrChanParaTxRx(199)
                Else
                    ReDim gstrChanPara(399, 26)
                    ReDim gstrChanParaNo(399)
                    ReDim gstrChanParaTxRx(399)
                End If
                ReDim gstrChannelName(99)
            ' Radio 2 gets 198 channel rows and 99 names, and button 4 is disabled as for radio 0.
            Case CStr(2)  'KG51
                ReDim gstrChanPara(197, 26)
                ReDim gstrChanParaNo(197)
                ReDim gstrChanParaTxRx(197)
                cmdMainMenu(4).Enabled = False
                ReDim gstrChannelName(98)
        End Select

        oStartingForm = Me

        '******************************
        'general setting
        '******************************
        lblMainMenu.Text = VB6.LoadResString(370)
        lblVersion.Text = "Version " & currentVersion.Major & "." & currentVersion.Minor & "." & currentVersion.Build

        For intIndex As Short = 0 To 2
            CmdAction(intIndex).Text = VB6.LoadResString(380 + intIndex)
        Next intIndex
        lblCompanyMsg.Text = VB6.LoadResString(100)
        ' The model string ID is 290 plus the radio index, so radio "2" uses string 292. CDbl
        ' turns the selection text into a number before CInt.
        lblRadioModelMsg.Text = (VB6.LoadResString(CInt(290 + CDbl(gstrRadioSelect))) & VB6.LoadResString(102) & currentVersion.Major & "." & currentVersion.Minor & "." & currentVersion.Build)

        ' With a preset file name the menu is never shown. The information is refreshed,
        ' frmProgramming runs modally, and End terminates the process when it closes, so the
        ' constructor does not return on this path.
        If gstrPfileName <> "" Then
            gblnResult = blnSetInformation()
            Dim frmProgramming As New frmProgramming()
            frmProgramming.ShowDialog()
            End
        Else
            ' The back-to-startup action is enabled only when gintStartup is nonzero.
            CmdAction(2).Enabled = (gintStartup <> 0)
            Show()
        End If
    End Sub

    ''' <summary>
    ''' The getter builds a new form when there is none or the old one is disposed. The flag raised
    ''' around New makes the constructor store that instance. The setter replaces the slot directly.
    ''' </summary>
    Public Shared Property DefInstance() As frmMainMenu
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmMainMenu()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmMainMenu)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Records which menu button has focus, so that Activated can return focus to it after a
    ''' sub-form closes.
    ''' </summary>
    Private Sub cmdMainMenu_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMainMenu.Enter
        Dim Index As Short = cmdMainMenu.GetIndex(eventSender)

        gintFormNo = Index
    End Sub

    ''' <summary>
    ''' Empty; all setup happens in the constructor.
    ''' </summary>
    Private Sub frmMainMenu_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on activation and is also called directly at the end of cmdMainMenu_Click after each
    ''' sub-form returns.
    ''' </summary>
    Private Sub frmMainMenu_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim intIndex As Short, intStartup As Short
        ' Both margins are in twips. A saved position further off-screen than these is replaced by
        ' a centred one.
        Const CommonTopMargin As Double = -199
        Const CommonLeftMargin As Double = -4999

        ' A minimized form is left untouched: no position, label or focus changes.
        If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Return
        Else
            intStartup = CShort(GetSetting("FR9000 Programmer", "STARTUP", "InitialSet", "1"))
            ' Saved positions are stored in twips, with defaults of 50 for top and 100 for left,
            ' and are converted to pixels for Top and Left.
            Me.Top = VB6.TwipsToPixelsY(CSng(GetSetting("FR9000 Programmer", "MAINMENU", "MainTop", "50")))
            ' Checks run in this order: a form taller than the screen goes to 0; a top above -199
            ' twips is centred; a top below 7000 is clamped to 7000. For example, a 15360-twip
            ' screen, a 6000-twip form and a saved -500 give a top of (15360-6000)/2 = 4680 twips.
            If VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) < VB6.PixelsToTwipsY(Me.Height) Then
                Me.Top = 0
            ElseIf VB6.PixelsToTwipsY(Me.Top) < CommonTopMargin Then
                Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
            ElseIf VB6.PixelsToTwipsY(Me.Top) > 7000 Then
                Me.Top = VB6.TwipsToPixelsY(7000)
            End If

            ' Same rules horizontally, using -4999 and 9000 twips as the limits.
            Me.Left = VB6.TwipsToPixelsX(CSng(GetSetting("FR9000 Programmer", "MAINMENU", "MainLeft", "100")))
            If VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) < VB6.PixelsToTwipsX(Me.Width) Then
                Me.Left = 0
            ElseIf VB6.PixelsToTwipsX(Me.Left) < CommonLeftMargin Then
                Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
            ElseIf VB6.PixelsToTwipsX(Me.Left) > 9000 Then
                Me.Left = VB6.TwipsToPixelsX(9000)
            End If

            'Added DSP Use. 21APR97
            'If radio is analog, cannot chose P-25 set menu.
            If gintDSPUse Then
                cmdMainMenu(2).Enabled = False
                cmdMainMenu(3).Enabled = False
                cmdMainMenu(6).Enabled = False
                cmdMainMenu(11).Enabled = True
            Else
                cmdMainMenu(2).Enabled = True
                cmdMainMenu(3).Enabled = True
                cmdMainMenu(6).Enabled = True
                cmdMainMenu(11).Enabled = False
            End If
            'End Added DSP Use. 21APR97

            gblnResult = blnSetInformation()

            ' For gintFormNo above 10, focus goes to the first enabled button from 0 to 12 other
            ' than 5 and 7. CmdAction(0) is then focused after the loop, so it ends up with the
            ' focus whenever it can take it.
            If 10 < gintFormNo Then
                intIndex = 0
                Do While (intIndex <= 12)
                    If (5 <> intIndex) And (7 <> intIndex) Then
                        If cmdMainMenu(intIndex).Enabled Then
                            cmdMainMenu(intIndex).Focus()
                            Exit Do
                        End If
                    End If
                    intIndex = intIndex + 1
                Loop
                CmdAction(0).Focus()
            Else
                ' gintFormNo must be a valid button index here, and it is normally set by
                ' cmdMainMenu_Enter.
                cmdMainMenu(gintFormNo).Focus()
            End If
        End If
    End Sub

    Private Sub cmdMainMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMainMenu.Click

        ' Any error raised while a sub-form is open jumps to ErrorHandler. That path shows a
        ' message and returns without the Activated refresh.
        On Error GoTo ErrorHandler

        Dim Index As Short = cmdMainMenu.GetIndex(eventSender)

        Dim strMessage As String

        ' Records this form's rectangle in twips, the four values WindowPositionSet uses to centre
        ' a form over it.
        gWindowPosSize.WPS_TOP = VB6.PixelsToTwipsY(Me.Top)
        gWindowPosSize.WPS_LEFT = VB6.PixelsToTwipsX(Me.Left)
        gWindowPosSize.WPS_WIDTH = VB6.PixelsToTwipsX(Me.Width)
        gWindowPosSize.WPS_HEIGHT = VB6.PixelsToTwipsY(Me.Height)

        ' Saved unconditionally here; several cases below save again only when the top is
        ' positive.
        SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
        SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))

        Select Case Index

            'Kill Form and set to Channel Set Form
            Case 0
                Dim frmChannel As New frmChannel()
                frmChannel.ShowDialog()

                'Kill Form and set to Miscellaneous Set form
            Case 1
                Dim frmMiscellaneous As New frmMiscellaneous()
                frmMiscellaneous.ShowDialog()

                'Kill Form and set to Encode set Form
            Case 2
                Dim frmEncodeSet As New frmEncodeSet()
                frmEncodeSet.ShowDialog()

                'Kill Form and set to Scan set Form
            Case 3
                Dim frmScanSet As New frmScanSet()
                frmScanSet.ShowDialog()

            Case 4
                ' With Option Strict Off, the selection string is converted to a number for this
                ' comparison.
                If gstrRadioSelect = 0 Then
                    ' For radio 0, a low nibble of 0, 3 or 4 in byte 42 blocks the memory-encode
                    ' form and shows warning 10034; any other value opens it. For example, &H23
                    ' has low nibble 3 and is blocked.
                    If (((gbytMemoryMap(42) And &HF) = 0) Or ((gbytMemoryMap(42) And &HF) = 3) Or ((gbytMemoryMap(42) And &HF) = 4)) Then
                        ' The attention sound plays only when sound is switched on; the warning
                        ' message is shown either way.
                        If gintSoundOnOff Then
                            Dim sndWav As String = gstrMediaPath & gstrAttention
                            glngPlaySoundA = sndPlaySound(sndWav, 2)
                        End If
                        strMessage = VB6.LoadResString(10034)
                        gintResult = CShort(MsgBox(strMessage, MsgBoxStyle.Exclamation, "cmdMainMenu_Click"))
                    Else
                        Dim frmMemoryEncode As New frmMemoryEncode()
                        frmMemoryEncode.ShowDialog()
                    End If
                Else
                    ' For other radios the low three bits of byte 810 decide instead: 0 or 2 opens
                    ' the form, and any other value warns. For example, &H0A gives 2 and opens it.
                    If ((gbytMemoryMap(810) And &H7) = 0) Or ((gbytMemoryMap(810) And &H7) = 2) Then
                        Dim frmMemoryEncode As New frmMemoryEncode()
                        frmMemoryEncode.ShowDialog()
                    Else
                        If gintSoundOnOff Then
                            Dim sndWav As String = gstrMediaPath & gstrAttention
                            glngPlaySoundA = sndPlaySound(sndWav, 2)
                        End If
                        strMessage = VB6.LoadResString(10034)
                        gintResult = CShort(MsgBox(strMessage, MsgBoxStyle.Exclamation, "cmdMainMenu_Click"))
                    End If
                End If

            ' Button 5 receives no caption or enable flag from the constructor.
            Case 5
                Dim frmPriorityCHSet As New frmPriorityCHSet()
                frmPriorityCHSet.ShowDialog()

                'Kill Form and set to Decode Set form
            Case 6
                Dim frmDecodeSet As New frmDecodeSet()
                frmDecodeSet.ShowDialog()

            Case 7
                ' The channel-name form always opens for radio 0. Other radios need bit value 2 of
                ' byte 801, the same bit that chose 200 channels; without it a three-line message
                ' built from strings 10035 to 10037 is shown.
                If gstrRadioSelect = 0 Then
                    Dim frmChannelName As New frmChannelName()
                    frmChannelName.ShowDialog()
                Else
                    If (gbytMemoryMap(801) And 2) = 2 Then
                        Dim frmChannelName As New frmChannelName()
                        frmChannelName.ShowDialog()
                    Else
                        If gintSoundOnOff Then
                            Dim sndWav As String = gstrMediaPath & gstrAttention
                            glngPlaySoundA = sndPlaySound(sndWav, 2)
                        End If
                        strMessage = VB6.LoadResString(10035) & Chr(13)
                        strMessage = strMessage & VB6.LoadResString(10036) & Chr(13)
                        strMessage = strMessage & VB6.LoadResString(10037)
                        gintResult = CShort(MsgBox(strMessage, MsgBoxStyle.Exclamation, "cmdMainMenu_Click"))
                    End If
                End If

            Case 8
                If VB6.PixelsToTwipsY(Me.Top) > 0 Then
                    SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                    SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                End If
                Dim frmFileUtility As New frmFileUtility()
                frmFileUtility.ShowDialog()

                'Kill Form and set to Programing form
            Case 9
                If VB6.PixelsToTwipsY(Me.Top) > 0 Then
                    SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                    SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                End If
                Dim frmProgramming As New frmProgramming()
                frmProgramming.ShowDialog()

                'Kill Form and set to Print Out form
            Case 10
                If VB6.PixelsToTwipsY(Me.Top) > 0 Then
                    SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                    SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                End If
                Dim frmPrintOut As New frmPrintOut()
                frmPrintOut.ShowDialog()

                'Kill Form and set to P-25 Set form
            Case 11
                ' The P-25 form and the CWID form in case 12 open only for radio "0"; for other
                ' radios these cases do nothing.
                If gstrRadioSelect = 0 Then
                    If VB6.PixelsToTwipsY(Me.Top) > 0 Then
                        SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                        SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                    End If
                    Dim frmP25Set As New frmP25Set()
                    frmP25Set.ShowDialog()
                End If

            Case 12
                If gstrRadioSelect = 0 Then
                    If VB6.PixelsToTwipsY(Me.Top) > 0 Then
                        SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                        SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                    End If
                    Dim frmCWID As New frmCWID()
                    frmCWID.ShowDialog()
                End If

            Case 13
                Dim frmChannelSteering As New frmChannelSteering()
                frmChannelSteering.ShowDialog()

        End Select
        ' Mono raises no Activated here when the modal form closes: the labels and buttons are
        ' refreshed from the map as Activated does.
        frmMainMenu_Activated(Me, New System.EventArgs())
        Exit Sub


ErrorHandler: 'Error is occurred.
        ' Reports the error with its source and resource text 10076, then clears it. The handler
        ' returns without rerunning Activated.
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & VB6.LoadResString(10076))
        Err.Clear()


    End Sub

    ''' <summary>
    ''' Action buttons: 0 goes to configuration, 1 quits after confirmation, and 2 returns to the
    ''' startup form after confirmation.
    ''' </summary>
    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        Dim strMessage As String
        Dim Index As Short = CmdAction.GetIndex(eventSender)

        Select Case Index

            'Kill form and set to configuration form
            Case 0
                gWindowPosSize.WPS_TOP = VB6.PixelsToTwipsY(Me.Top)
                gWindowPosSize.WPS_LEFT = VB6.PixelsToTwipsX(Me.Left)
                gWindowPosSize.WPS_WIDTH = VB6.PixelsToTwipsX(Me.Width)
                gWindowPosSize.WPS_HEIGHT = VB6.PixelsToTwipsY(Me.Height)

                SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                ' The flag is raised only across Close, so the Closed handler keeps gfrmStartUp
                ' open. frmConfiguration is then only constructed; no Show follows in this method.
                mblnNotCloseStartUp = True
                Close()
                mblnNotCloseStartUp = False
                Dim frmConfiguration As New frmConfiguration()

                'Quit application
            Case 1
                If gintSoundOnOff Then
                    Dim wavName As String = gstrMediaPath & gstrInquiry
                    glngPlaySoundA = sndPlaySound(wavName, 2)
                End If
                strMessage = VB6.LoadResString(10003) & Chr(13) & VB6.LoadResString(10004)
                ' MsgBox returns 1 for OK and 2 for Cancel, the values the Select Case tests.
                gintResult = CShort(MsgBox(strMessage, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "CmdAction_Click"))

                Select Case gintResult
                    Case 1 'OK
                        If VB6.PixelsToTwipsY(Me.Top) > 0 Then
                            SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                            SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                        End If
                        End 'End application
                    Case 2 'CANCEL
                        Exit Sub
                End Select

            Case 2
                If gintSoundOnOff Then
                    Dim wavName As String = gstrMediaPath & gstrInquiry
                    glngPlaySoundA = sndPlaySound(wavName, 2)
                End If
                strMessage = VB6.LoadResString(10079) & Chr(13) & VB6.LoadResString(10004)
                gintResult = CShort(MsgBox(strMessage, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "CmdAction_Click"))
                Select Case gintResult
                    Case 1 'Ok
                        gWindowPosSize.WPS_TOP = VB6.PixelsToTwipsY(Me.Top)
                        gWindowPosSize.WPS_LEFT = VB6.PixelsToTwipsX(Me.Left)
                        gWindowPosSize.WPS_WIDTH = VB6.PixelsToTwipsX(Me.Width)
                        gWindowPosSize.WPS_HEIGHT = VB6.PixelsToTwipsY(Me.Height)

                        SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                        SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                        mblnNotCloseStartUp = True
                        ' Close runs the Closed handler while the flag is still True. Only
                        ' afterwards is the startup form made visible again.
                        Close()
                        gfrmStartUp.Visible = True
                        mblnNotCloseStartUp = False
                    Case 2 'Cancel
                        Exit Sub
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Does the same as action button 0 but leaves mblnNotCloseStartUp False, so the Closed handler
    ''' also closes gfrmStartUp.
    ''' </summary>
    Private Sub mnuConfig_Click()
        gWindowPosSize.WPS_TOP = VB6.PixelsToTwipsY(Me.Top)
        gWindowPosSize.WPS_LEFT = VB6.PixelsToTwipsX(Me.Left)
        gWindowPosSize.WPS_WIDTH = VB6.PixelsToTwipsX(Me.Width)
        gWindowPosSize.WPS_HEIGHT = VB6.PixelsToTwipsY(Me.Height)

        SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
        SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
        Close()
        Dim frmConfiguration As New frmConfiguration()
    End Sub

    ''' <summary>
    ''' Same confirmation and quit flow as action button 1.
    ''' </summary>
    Private Sub mnuEnd_Click()
        Dim strMessage As String
        Dim wavName As String

        If gintSoundOnOff Then
            wavName = gstrMediaPath & gstrInquiry
            glngPlaySoundA = sndPlaySound(wavName, 2)
        End If
        strMessage = VB6.LoadResString(10003) & Chr(13) & VB6.LoadResString(10004)
        gintResult = CShort(MsgBox(strMessage, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "CmdAction_Click"))

        Select Case gintResult
            Case 1 'OK
                If VB6.PixelsToTwipsY(Me.Top) > 0 Then
                    SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
                    SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
                End If
                End 'End application
            Case 2 'CANCEL
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Opening the help menu shows the help directly, by delegating to mnuHelp_Click.
    ''' </summary>
    Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        mnuHelp_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        On Error GoTo mnuHelp_Click_Error
        ' Opens the help file at the keyword index entry "Main Menu". Any failure goes to the
        ' label below, which simply exits without a message.
        Help.ShowHelp(Me, "FR9000_HTMLHelp.chm", HelpNavigator.KeywordIndex, "Main Menu")
        Exit Sub
mnuHelp_Click_Error:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Saves the position only when the top is positive in twips. It then closes the startup form
    ''' unless a caller set mblnNotCloseStartUp first.
    ''' </summary>
    Private Sub frmMainMenu_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If VB6.PixelsToTwipsY(Me.Top) > 0 Then
            SaveSetting("FR9000 Programmer", "MAINMENU", "MainTop", VB6.PixelsToTwipsY(Me.Top))
            SaveSetting("FR9000 Programmer", "MAINMENU", "MainLeft", VB6.PixelsToTwipsX(Me.Left))
        End If

        If Not (mblnNotCloseStartUp) Then gfrmStartUp.Close()
    End Sub

    ''' <summary>
    ''' Fills the information labels from gbytMemoryMap and gbytFirmware using radio-specific
    ''' addresses, and always returns True. The constructor, Activated and each menu click call it
    ''' to refresh the display.
    ''' </summary>
    Public Function blnSetInformation() As Boolean
        'This function set the information of Present radio data.
        'such as Radio Name, PIN, Kill Pass, Serial No, Time stamp.

        Dim byteMakeValue As Byte 'made for PIN,Kill Pass. etc.. 15MAY96
        Dim sintFirstAddress As Short 'PIN address start. 15MAY96
        Dim sintLastAddress As Short 'PIN address end. 15MAY96
        Dim sintIndex As Short 'Index 1 to... 15MAY96
        Dim sintFirstKill As Short ' Kill address start.
        Dim sintStartMsg As Short ' Starting Message address start.
        Dim intSelectedRadioIndex As Short
        Dim strFirmware As String

        Const BS_CHAR As String = "1234567890ABCDEF"
        Const OLD_DTMF As String = "123456789D0*#ABC"

        intSelectedRadioIndex = CShort(gstrRadioSelect)

        ' Caption enable flags come from characters 2, 3, 4 and 7 of the radio's gstrIniCfg
        ' entry. Fields a radio lacks are disabled and blanked.
        Select Case gstrRadioSelect
            Case "0"
                lblInformation(6).Enabled = False
                lblDgiScrm.Text = ""
                ' These Enabled states decide which of the reads below happen; a disabled label
                ' leaves its text blank.
                lblInformation(2).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 2, 1))
                lblInformation(3).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 3, 1))
                lblInformation(4).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 4, 1))
            Case "1"
                lblInformation(11).Enabled = False
                lblFirmware.Text = ""
                lblInformation(2).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 2, 1))
                lblInformation(3).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 3, 1))
                lblInformation(4).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 4, 1))
                lblInformation(6).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 7, 1))
            Case "2"
                lblInformation(2).Enabled = False
                lblInformation(6).Enabled = False
                lblInformation(12).Enabled = False
                lblPin.Text = ""
                lblDgiScrm.Text = ""
                lblInformation(3).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 3, 1))
                lblInformation(4).Enabled = CBool(Mid(gstrIniCfg(intSelectedRadioIndex), 4, 1))
        End Select

        'if disable, can't read the information
        Select Case gstrRadioSelect
            Case "0"
                ' The model name comes from a table indexed by byte 97 for radio 0 or byte 1016
                ' for the others. For radio 1, byte 1017 equal to 1 or 2 picks the name field; any
                ' other value leaves the previous text.
                lblRadioName.Text = gtypRM71BS(gbytMemoryMap(97)).MODEL_NAME
                sintFirstKill = 154
            Case "1"
                Select Case gbytMemoryMap(1017)
                    Case 1
                        lblRadioName.Text = gtypRM6Ken(gbytMemoryMap(1016)).MODEL_NAME209
                    Case 2
                        lblRadioName.Text = gtypRM6Ken(gbytMemoryMap(1016)).MODEL_NAME208
                End Select
                sintFirstKill = 1012
            Case "2"
                lblRadioName.Text = gtypRM51BS(gbytMemoryMap(1016)).MODEL_NAME
                sintFirstKill = 992
        End Select

        'Get PIN from System Memory Address
        'Make Hex string
        'Display PIN No
        'Address depends on the radio memory map.
        lblPin.Text = ""
        ' Radio 0 stores one PIN digit per byte at 144 to 151 and stops at the first 255. Values
        ' 10 to 15 show as A, B, C, D, * and #, and other values are appended as decimal. For
        ' example, bytes 1, 2, 13, 255 give "12D".
        If lblInformation(2).Enabled Then
            If gstrRadioSelect = 0 Then
                sintFirstAddress = 144
                sintLastAddress = 151
                For sintIndex = sintFirstAddress To sintLastAddress
                    If gbytMemoryMap(sintIndex) = 255 Then Exit For
                    byteMakeValue = gbytMemoryMap(sintIndex)
                    Select Case byteMakeValue
                        Case 10
                            lblPin.Text = (lblPin.Text & "A")
                        Case 11
                            lblPin.Text = (lblPin.Text & "B")
                        Case 12
                            lblPin.Text = (lblPin.Text & "C")
                        Case 13
                            lblPin.Text = (lblPin.Text & "D")
                        Case 14
                            lblPin.Text = (lblPin.Text & "*")
                        Case 15
                            lblPin.Text = (lblPin.Text & "#")
                        Case Else
                            lblPin.Text = lblPin.Text & byteMakeValue
                    End Select
                Next
            Else
                ' Other radios pack two digits per byte at 806 to 808, low nibble first, and a
                ' nibble of F ends the PIN. For example, &H21 then &HF3 gives "1", "2", "3" and
                ' then stops, producing "123".
                sintFirstAddress = 806
                sintLastAddress = 808
                For sintIndex = sintFirstAddress To sintLastAddress
                    If (gbytMemoryMap(sintIndex) And &HF) = 15 Then Exit For
                    lblPin.Text = (lblPin.Text & CStr(gbytMemoryMap(sintIndex) And &HF))
                    If (gbytMemoryMap(sintIndex) And &HF0) = 240 Then Exit For
                    ' The masked high nibble divided by 16 is always a whole number, so CStr gives
                    ' a single digit.
                    lblPin.Text = (lblPin.Text & CStr((gbytMemoryMap(sintIndex) And &HF0) / 16))
                Next
            End If
        End If
        'add true/false check byte (pin number check byte)
        If Len(lblPin.Text) <> 0 Then
            ' Appends the check byte after " / ", for example "123 / 7". It is read from byte 152
            ' for radio 0 and byte 937 otherwise.
            If gstrRadioSelect = 0 Then
                lblPin.Text = lblPin.Text & " / " & VB6.Format(gbytMemoryMap(152), "##0")
            Else
                lblPin.Text = lblPin.Text & " / " & VB6.Format(gbytMemoryMap(937), "##0")
            End If
        End If

        ' Sets the kill-password start address for the packed layout: 992 for radio "2" and 1012
        ' for the others.
        sintFirstKill = 1012
        If gstrRadioSelect = 2 Then sintFirstKill = 992

        lblKillPass.Text = ""
        If lblInformation(3).Enabled Then
            If gstrRadioSelect = 0 Then
                sintFirstAddress = 154
                sintLastAddress = 157
                ' Radio 0 stores one decimal digit per byte at 154 to 157, stops at 255, and keeps
                ' its check byte at 158.
                For sintIndex = sintFirstAddress To sintLastAddress
                    If gbytMemoryMap(sintIndex) = 255 Then Exit For
                    lblKillPass.Text = (lblKillPass.Text & CStr(gbytMemoryMap(sintIndex)))
                Next
                If Len(lblKillPass.Text) <> 0 Then
                    lblKillPass.Text = (lblKillPass.Text & " / " & VB6.Format(gbytMemoryMap(158), "##0"))
                End If
            Else
                ' Reads two packed bytes exactly like the PIN, with the check byte at the start
                ' address plus 2.
                For sintIndex = sintFirstKill To sintFirstKill + 1
                    If (gbytMemoryMap(sintIndex) And &HF) = 15 Then Exit For
                    lblKillPass.Text = (lblKillPass.Text & CStr(gbytMemoryMap(sintIndex) And &HF))
                    If (gbytMemoryMap(sintIndex) And &HF0) = 240 Then Exit For
                    lblKillPass.Text = (lblKillPass.Text & CStr((gbytMemoryMap(sintIndex) And &HF0) / 16))
                Next
                If Len(lblKillPass.Text) <> 0 Then
                    lblKillPass.Text = (lblKillPass.Text & " / " & VB6.Format(gbytMemoryMap(sintFirstKill + 2), "##0"))
                End If
            End If
        End If

        'Get Serial NO.
        'Address depends on the radio memory map.
        lblSerialNo.Text = ""
        ' The serial number is up to eight ASCII bytes, at 120 to 127 for radio 0 and 2038 to 2045
        ' otherwise, and ends at the first 255.
        If gstrRadioSelect = 0 Then
            sintFirstAddress = 120
            sintLastAddress = 127
        Else
            sintFirstAddress = 2038
            sintLastAddress = 2045
        End If
        If lblInformation(4).Enabled Then
            For sintIndex = sintFirstAddress To sintLastAddress
                If gbytMemoryMap(sintIndex) = 255 Then Exit For
                lblSerialNo.Text = (lblSerialNo.Text & CStr(Chr(gbytMemoryMap(sintIndex))))
            Next
        End If

        'Added DgiScrm. 21April97
        lblDgiScrm.Text = ""
        If lblInformation(6).Enabled Then
            ' Bit value 4 of byte 801 decides between USE and NON.
            If (gbytMemoryMap(801) And 4) = 4 Then
                lblDgiScrm.Text = "USE"
            Else
                lblDgiScrm.Text = "NON"
            End If
        End If
        'End Added DgiScrm. 21April97

        'Get S/W Version given by firmware version
        If gstrRadioSelect = 2 Then      'FR9000
            ' Shown only when the first two bytes are nonzero. The text is four characters from
            ' 2028 to 2031, a space, then four from 2034 to 2037; bytes 2032 and 2033 are not
            ' shown.
            If gbytMemoryMap(2028) <> 0 And gbytMemoryMap(2029) <> 0 Then
                strFirmware = CStr(Chr(gbytMemoryMap(2028))) & CStr(Chr(gbytMemoryMap(2029))) & CStr(Chr(gbytMemoryMap(2030))) & CStr(Chr(gbytMemoryMap(2031))) & " " & CStr(Chr(gbytMemoryMap(2034))) & CStr(Chr(gbytMemoryMap(2035))) & CStr(Chr(gbytMemoryMap(2036))) & CStr(Chr(gbytMemoryMap(2037)))
                lblFirmware.Text = strFirmware
            Else
                lblFirmware.Text = ""
            End If
        ElseIf gstrRadioSelect = 0 Then
            ' For radio 0 the firmware text is the first ten bytes of gbytFirmware, shown only
            ' when the first two are nonzero.
            If gbytFirmware(0) <> 0 And gbytFirmware(1) <> 0 Then
                strFirmware = CStr(Chr(gbytFirmware(0))) & CStr(Chr(gbytFirmware(1))) & CStr(Chr(gbytFirmware(2))) & CStr(Chr(gbytFirmware(3))) & CStr(Chr(gbytFirmware(4))) & CStr(Chr(gbytFirmware(5))) & CStr(Chr(gbytFirmware(6))) & CStr(Chr(gbytFirmware(7))) & CStr(Chr(gbytFirmware(8))) & CStr(Chr(gbytFirmware(9)))
                lblFirmware.Text = strFirmware
            Else
                lblFirmware.Text = ""
            End If
        Else
            lblFirmware.Text = ""
        End If

        lblStartingMessage.Text = ""
        'KG91 Starting Message start address is 0x080 = 128
        'KG91 Starting Message finish address is 0x08F = 143
        If gstrRadioSelect = 0 Then
            sintStartMsg = 128 'Starting message start address is 128
            ' Reads at most 16 characters (addresses 128 to 143) and stops early at a 255 byte.
            Do Until (gbytMemoryMap(sintStartMsg) = 255) Or (143 < sintStartMsg)
                lblStartingMessage.Text = (lblStartingMessage.Text & CStr(Chr(gbytMemoryMap(sintStartMsg))))
                sintStartMsg = sintStartMsg + 1
            Loop
        End If




        'Added DSP Use.
        lblDSPUse.Text = ""
        lblRS232C.Text = ""
        If gstrRadioSelect = 0 Then
            ' Byte 101 equal to zero shows NON; any other value shows USE.
            If CStr(gbytMemoryMap(101)) = "0" Then
                lblDSPUse.Text = "NON"
            Else
                lblDSPUse.Text = "USE"
            End If
        End If
        'End Added DSP Use.

        If gstrRadioSelect = 0 Then
            lblRS232C.Text = "RS232C"
        End If

        blnSetInformation = True

    End Function

    Private Sub WindowPositionSet()

        ' Centres this form vertically over the rectangle stored in gWindowPosSize, working in
        ' twips. For example, a stored top of 1000 and height of 6000 with a 4000-twip form give
        ' 1000+(6000-4000)/2 = 2000.
        Me.Top = VB6.TwipsToPixelsY(gWindowPosSize.WPS_TOP _
                                        + (gWindowPosSize.WPS_HEIGHT _
                                        - VB6.PixelsToTwipsY(Me.Height)) / 2)
        ' A negative top is clamped to 0, and the same is done for left below.
        If VB6.PixelsToTwipsY(Me.Top) < 0 Then Me.Top = 0

        Me.Left = VB6.TwipsToPixelsX(gWindowPosSize.WPS_LEFT _
                                        + (gWindowPosSize.WPS_WIDTH _
                                        - VB6.PixelsToTwipsX(Me.Width)) / 2)
        If VB6.PixelsToTwipsX(Me.Left) < 0 Then Me.Left = 0

    End Sub

    ''' <summary>
    ''' Empty handler; clicking the version label does nothing.
    ''' </summary>
    Private Sub lblVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVersion.Click

    End Sub

    ''' <summary>
    ''' Empty handler; clicking the model label does nothing.
    ''' </summary>
    Private Sub lblRadioModelMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRadioModelMsg.Click

    End Sub

    ''' <summary>
    ''' Empty handler for focus entering the information frame.
    ''' </summary>
    Private Sub fraInformation_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraInformation.Enter

    End Sub
End Class
