Option Strict Off
Option Explicit On
Imports FR9000

''' <summary>
''' Tests in one xUnit collection run one after another, which these need: they share the single UI
''' thread in Ui, the program's global memory map and its stored settings.
''' </summary>
<Collection("UI")>
Public Class StartupTests

    ' The start screen loads the family last chosen (a stored setting other tests may leave at 1
    ' or 2); these tests start with KG509 unless they say otherwise.
    Public Sub New()
        ' xUnit builds a new instance for each test, so this setting is written again before every
        ' test in the class.
        SaveSetting("FR9000 Programmer", "STARTUP", "RadioSelect", "0")
    End Sub

    <Fact>
    Public Sub NextLoadsTheFamilyDefaultImageAndOpensConfiguration()
        Dim config As frmConfiguration = Program.Configuration()

        ' Only the first 28608 bytes are compared with the file, although the map holds 32640, so
        ' the bytes beyond that length are not checked against the image.
        Dim image As Byte() = IO.File.ReadAllBytes(IO.Path.Combine(Program.Folder, "Initial71BS.dat"))
        Dim map As Byte() = Ui.Get(Function() gbytMemoryMap)
        Assert.Equal(32640, map.Length)
        Assert.Equal(image.Take(28608), map.Take(28608))
        ' Colours are compared as ARGB values because Color equality also compares names, and a
        ' named colour would not equal one built from an OLE value.
        Assert.Equal(Drawing.ColorTranslator.FromOle(&HA8A8A8).ToArgb(), Ui.Get(Function() config.BackColor.ToArgb()))
        ' No family keeps the RS232C/USB choice: the field is off.
        Assert.False(Ui.Get(Function() config.updRS232C.Enabled))
    End Sub

    <Fact>
    Public Sub PinAndCountReachTheMemoryMapOnMainMenu()
        Dim config As frmConfiguration = Program.Configuration()
        ' Each field is typed and then left for the one named next, so the checks run on leaving a
        ' field (the refusal tests below show them) run for every value here; the chain ends back
        ' on txtPIN so the last field is left too.
        Program.Type(config.txtPIN, "1234", config.txtPINTime)
        Program.Type(config.txtPINTime, "5", config.txtKillPass)
        Program.Type(config.txtKillPass, "5678", config.txtKillPassTime)
        Program.Type(config.txtKillPassTime, "3", config.txtSerialNo)
        Program.Type(config.txtSerialNo, "AB12", config.txtStartingMessage)
        Program.Type(config.txtStartingMessage, "HELLO", config.txtPIN)

        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")

        Dim map As Byte() = Ui.Get(Function() gbytMemoryMap)
        ' The PIN "1234" is stored one digit per byte from &H90, followed by &HFF and then zeros;
        ' the count typed as "5" lands in &H98.
        Assert.Equal(New Byte() {1, 2, 3, 4, &HFF, 0, 0, 0}, map.Skip(&H90).Take(8).ToArray())
        Assert.Equal(CByte(5), map(&H98))
        ' Ui records the text of each message box it answers, so an empty list means no box was
        ' shown.
        Assert.Empty(Ui.Messages)
        ' The information labels show the values, not the designer's placeholders.
        Dim menu As frmMainMenu = Ui.Open(Of frmMainMenu)()
        ' The PIN and kill-password labels join each value with its count, as in "1234 / 5".
        Assert.Equal(New String() {"FR9010", "1234 / 5", "5678 / 3", "AB12", "HELLO"},
                     Ui.Get(Function() New String() {menu.lblRadioName.Text, menu.lblPin.Text, menu.lblKillPass.Text, menu.lblSerialNo.Text, menu.lblStartingMessage.Text}))
    End Sub

    ' J27. Help on the main menu (Help.ShowHelp) and on Encode Set (through the Common Dialog):
    ' there is no help viewer here, and each screen stays open with no message.
    <Fact>
    Public Sub HelpLeavesTheScreenOpenWithoutAMessage()
        Dim config As frmConfiguration = Program.Configuration()
        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")
        Dim menu As frmMainMenu = Ui.Open(Of frmMainMenu)()
        Ui.Run(Sub() menu.mnuHelp.PerformClick())
        ' Posted rather than run, so the test thread goes on while the handler that opens Encode
        ' Set has not returned yet.
        Ui.PostClick(menu.cmdMainMenu(2))
        Ui.WaitFor(Function() Ui.Open(Of frmEncodeSet)() IsNot Nothing, "the encode settings")
        Dim encode As frmEncodeSet = Ui.Open(Of frmEncodeSet)()

        Ui.Run(Sub() encode.mnuHelp.PerformClick())

        Assert.True(Ui.Get(Function() encode.Visible AndAlso menu.Visible))
        Assert.Empty(Ui.Messages)
        Ui.Run(Sub() encode.CmdAction(1).PerformClick())
    End Sub

    ' Families 1 and 2 are reached by a stored radio selection (as a /R start leaves it): their
    ' model list, their map bytes and the main menu's labels.
    <Theory>
    <InlineData("1", "KG208-40A", "12 / 7")>
    <InlineData("2", "KG506/510-20C", "")>
    Public Sub FamiliesOneAndTwoGetThroughConfigurationToTheMainMenu(ByVal family As String, ByVal model As String, ByVal pin As String)
        Dim config As frmConfiguration = Program.Configuration(CInt(family))
        Dim items As List(Of String) = Ui.Get(Function() config.cboRadioModel.Items.Cast(Of String).ToList())
        ' Matching the model followed by a space keeps the model name from matching a longer entry
        ' that only starts with it; with no match FindIndex gives -1 and no model is selected.
        Ui.Run(Sub() config.cboRadioModel.SelectedIndex = items.FindIndex(Function(i) i.StartsWith(model & " ")))
        ' Family 2 passes an empty pin: its PIN fields are off, and the main menu's PIN label is
        ' expected to stay empty.
        If pin <> "" Then
            Program.Type(config.txtPIN, "12", config.txtPINTime)
            Program.Type(config.txtPINTime, "7", config.txtKillPass)
        End If
        Program.Type(config.txtKillPass, "9876", config.txtKillPassTime)
        Program.Type(config.txtKillPassTime, "4", config.txtSerialNo)
        Program.Type(config.txtSerialNo, "S1", config.txtKillPass)

        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")

        Dim menu As frmMainMenu = Ui.Open(Of frmMainMenu)()
        ' The radio name and serial labels are trimmed before comparing, so padding around their
        ' text does not count.
        Assert.Equal(New String() {model, pin, "9876 / 4", "S1"},
                     Ui.Get(Function() New String() {menu.lblRadioName.Text.Trim(), menu.lblPin.Text, menu.lblKillPass.Text, menu.lblSerialNo.Text.Trim()}))
        Assert.Empty(Ui.Messages)
        ' The channel editor reads parameter columns up to 26.
        Assert.Equal(26, Ui.Get(Function() gstrChanPara.GetUpperBound(1)))
    End Sub

    ' KG506/510 keep no PIN: its count would go to the 30 MHz IF's byte (&H3A9). The PIN fields are
    ' off, and the IF chosen survives Main and Config.
    <Fact>
    Public Sub OnKG506ThePinIsOffAndThe30MHzIFSurvivesMainAndConfig()
        Dim config As frmConfiguration = Program.Configuration(2)
        Assert.False(Ui.Get(Function() config.txtPIN.Enabled OrElse config.txtPINTime.Enabled))
        Ui.Run(Sub() config.cboF30MHzIF.SelectedIndex = 1)
        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")
        ' CmdAction(0) on the main menu leads back to Configuration, as
        ' ConfigAndStartupGoBackToTheEarlierScreens also shows, so the IF must survive both
        ' screens' handlers.
        Ui.Run(Sub() Ui.Open(Of frmMainMenu)().CmdAction(0).PerformClick())

        config = Ui.Open(Of frmConfiguration)()
        Assert.Equal(1, Ui.Get(Function() config.cboF30MHzIF.SelectedIndex))
        Assert.Equal(1, Ui.Get(Function() CInt(gbytMemoryMap(&H3A9))))
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub APinOfOneDigitIsRefusedAndLettersCannotBeTyped()
        Dim config As frmConfiguration = Program.Configuration()
        ' Leaving the field after one digit raises resource string 10074 and empties the field.
        Program.Type(config.txtPIN, "7", config.txtSerialNo)
        Assert.Equal(New String() {Microsoft.VisualBasic.Compatibility.VB6.LoadResString(10074)}, Ui.Messages.ToArray())
        Assert.Equal("", Ui.Get(Function() config.txtPIN.Text))

        ' Letters are dropped as they are typed, so "1a2b" leaves "12", and a PIN of two digits is
        ' accepted without a message.
        Program.Type(config.txtPIN, "1a2b", config.txtPINTime)
        Assert.Equal("12", Ui.Get(Function() config.txtPIN.Text))
        Program.Type(config.txtPINTime, "256", config.txtSerialNo)
        Assert.Equal(Microsoft.VisualBasic.Compatibility.VB6.LoadResString(10032), Ui.Messages.Last())
        ' Two messages in all confirms the two-digit PIN itself raised none.
        Assert.Equal(2, Ui.Messages.Count)
    End Sub

    <Fact>
    Public Sub AKillPasswordOfFewerThanFourDigitsIsRefused()
        Dim config As frmConfiguration = Program.Configuration()
        Program.Type(config.txtKillPass, "123", config.txtSerialNo)
        Assert.Equal(New String() {Microsoft.VisualBasic.Compatibility.VB6.LoadResString(10075)}, Ui.Messages.ToArray())
        Assert.Equal("", Ui.Get(Function() config.txtKillPass.Text))
        ' The kill-password count field stays off while no kill password is kept.
        Assert.False(Ui.Get(Function() config.txtKillPassTime.Enabled))
    End Sub

    ' With /COMn the port list is the designer's, COM 1 to COM 16: choosing one uses that port.
    <Fact>
    Public Sub WithAComSwitchTheChosenPortIsUsed()
        Dim start As frmStartUp = Program.StartScreen()
        ' gintCom is set before the start screen's button is clicked, so Configuration opens with
        ' a COM port already chosen.
        Ui.Run(Sub() gintCom = 2)
        Ui.Run(Sub() start.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmConfiguration)() IsNot Nothing, "the configuration screen")
        Dim config As frmConfiguration = Ui.Open(Of frmConfiguration)()
        ' A list index i shows "COM i+1". If the box shows "COM 3" (index 2), index 3 ("COM 4") is
        ' chosen; otherwise index 2 ("COM 3"), so the choice always differs from the port shown.
        Dim other As Integer = If(Ui.Get(Function() config.cboRsPort.Text) = "COM 3", 3, 2)

        Ui.Run(Sub() config.cboRsPort.SelectedIndex = other)
        Assert.Equal("COM " & (other + 1), Ui.Get(Function() config.cboRsPort.Text))
        Assert.Equal(CShort(other + 1), Ui.Get(Function() gintPort))
        ' gintCom is a shared global that outlives the test, so it is set back to -1 here.
        Ui.Run(Sub() gintCom = -1)
    End Sub

    <Fact>
    Public Sub ConfigAndStartupGoBackToTheEarlierScreens()
        Dim config As frmConfiguration = Program.Configuration()
        Program.Type(config.txtPIN, "4321", config.txtSerialNo)
        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Dim menu As frmMainMenu = Ui.Open(Of frmMainMenu)()

        ' The main menu's CmdAction(0) returns to Configuration, which still holds "4321".
        Ui.Run(Sub() menu.CmdAction(0).PerformClick())
        config = Ui.Open(Of frmConfiguration)()
        Assert.NotNull(config)
        Assert.Null(Ui.Open(Of frmMainMenu)())
        Assert.Equal("4321", Ui.Get(Function() config.txtPIN.Text))

        ' Configuration's CmdAction(3) returns to the start screen.
        Ui.Run(Sub() config.CmdAction(3).PerformClick())
        Assert.NotNull(Ui.Open(Of frmStartUp)())
        Assert.Null(Ui.Open(Of frmConfiguration)())

        Ui.Run(Sub() Ui.Open(Of frmStartUp)().CmdAction(0).PerformClick())
        Ui.Run(Sub() Ui.Open(Of frmConfiguration)().CmdAction(0).PerformClick())
        ' The main menu's CmdAction(2) returns to the start screen as well.
        Ui.Run(Sub() Ui.Open(Of frmMainMenu)().CmdAction(2).PerformClick())
        Assert.NotNull(Ui.Open(Of frmStartUp)())
        Assert.Null(Ui.Open(Of frmMainMenu)())
        Dim question As String = Microsoft.VisualBasic.Compatibility.VB6.LoadResString(10079) & vbCr & Microsoft.VisualBasic.Compatibility.VB6.LoadResString(10004)
        ' Two of the steps asked this question; with no answer queued, Ui answered each with its
        ' default button.
        Assert.Equal(New String() {question, question}, Ui.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheChannelsAndClearAllReloadsTheDefaultImage()
        Dim config As frmConfiguration = Program.Configuration()
        Program.Type(config.txtPIN, "1234", config.txtSerialNo)
        ' Channel records as a data file would bring them: 500 records of 48 bytes from &H1200.
        Ui.Run(Sub()
                   ' The range runs from &H1200 to &H1200 + 23999, 500 records of 48 bytes, every
                   ' byte set to 5.
                   For i As Integer = &H1200 To &H1200 + 500 * 48 - 1
                       gbytMemoryMap(i) = 5
                   Next
               End Sub)

        ' Posted because the clear dialog is shown by the click's handler, which does not return
        ' while the dialog is open.
        Ui.PostClick(config.CmdAction(2))
        Ui.WaitFor(Function() Ui.Open(Of frmClearSelect)() IsNot Nothing, "the clear dialog")
        Dim clear As frmClearSelect = Ui.Open(Of frmClearSelect)()
        Ui.Run(Sub() clear.cmdChannelClear.PerformClick())
        ' ToArray takes a copy, so the All Data Clear that follows cannot change this snapshot.
        Dim map As Byte() = Ui.Get(Function() gbytMemoryMap.ToArray())
        Ui.Run(Sub() clear.cmdAllDataClear.PerformClick())
        Dim reloaded As Byte() = Ui.Get(Function() gbytMemoryMap.Take(28608).ToArray())
        Ui.Run(Sub() clear.cmdExit.PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmClearSelect)() Is Nothing, "the clear dialog to close")

        Assert.True(map.Skip(&H1200).Take(500 * 48).All(Function(b) b = 0), "channel records left")
        ' Channel Clear leaves data outside the channel records: the PIN typed above is still in
        ' place.
        Assert.Equal(New Byte() {1, 2, 3, 4, &HFF}, map.Skip(&H90).Take(5).ToArray())
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(Program.Folder, "Initial71BS.dat")).Take(28608), reloaded)
        ' Configuration shows the reloaded image.
        Assert.Equal("", Ui.Get(Function() config.txtPIN.Text))
        Dim cleared As String = Microsoft.VisualBasic.Compatibility.VB6.LoadResString(10063)
        ' Each of the two clears showed resource string 10063.
        Assert.Equal(New String() {cleared, cleared}, Ui.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub SoundListsTheMediaFilesTestsAndSetStoresTheChoice()
        Dim start As frmStartUp = Program.StartScreen()
        ' A Label has no PerformClick, so its protected OnClick is invoked through reflection to
        ' raise Click.
        Ui.Run(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(start.lblSound, New Object() {EventArgs.Empty}))
        Dim sound As frmSound = Ui.Open(Of frmSound)()

        ' Both lists are sorted by name before comparing, so the order of the combo's items does
        ' not matter.
        Dim files As String() = IO.Directory.GetFiles(IO.Path.Combine(Program.Folder, "MEDIA"), "*.WAV").Select(Function(f) IO.Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
        Assert.Equal(files, Ui.Get(Function() sound.ComInquiry.Items.Cast(Of String).OrderBy(Function(f) f).ToArray()))
        Dim current As String = Ui.Get(Function() sound.ComInquiry.Text)
        ' First needs at least two WAV files in MEDIA and throws if no other file is found.
        Dim other As String = files.First(Function(f) f <> current)
        Ui.Run(Sub() sound.ComInquiry.SelectedIndex = sound.ComInquiry.Items.IndexOf(other))

        ' The sound stand-in reports whether it found the file the Test button names.
        Ui.Run(Sub() glngPlaySoundA = 0)
        Ui.Run(Sub() sound.ComInqTest(0).PerformClick())
        Assert.Equal(1, Ui.Get(Function() glngPlaySoundA))

        Ui.Run(Sub() sound.ComSoundSet.PerformClick())
        ' The choice is stored under section SOUND, key Inquiry, and also kept in gstrInquiry.
        Assert.Equal(other, GetSetting("FR9000 Programmer", "SOUND", "Inquiry"))
        Assert.Equal(other, Ui.Get(Function() gstrInquiry))
    End Sub

    ' End ends the process, so it is clicked in a child process: this test run again by the
    ' runner, which prints at the exit the question asked and the position saved.
    <Fact>
    Public Sub EndAsksAndEndsTheProgramOnEachScreen()
        ' Each entry is a settings section and key separated by a space; the child process splits
        ' it to know which screen to open and which saved position to print.
        Dim screens As String() = {"STARTUP StartUpTop", "CONFIGURATION ConfigTop", "MAINMENU MainTop"}
        ' Each child runs this test assembly again under mono with only EndInChildProcess
        ' selected, with its own HOME so its settings stay apart. All three are started before any
        ' is awaited, so they run at the same time.
        Dim children As Diagnostics.Process() = screens.Select(Function(s) Child("""" & Environment.GetCommandLineArgs()(0) & """ FR9000.Tests.dll -method FR9000.Tests.StartupTests.EndInChildProcess -parallel none -noshadow", s)).ToArray()
        Dim question As String = Microsoft.VisualBasic.Compatibility.VB6.LoadResString(10003) & vbCr & Microsoft.VisualBasic.Compatibility.VB6.LoadResString(10004)
        For Each p As Diagnostics.Process In children
            Assert.True(p.WaitForExit(90000), "the program did not end")
            Dim output As String = p.StandardOutput.ReadToEnd()
            Assert.Equal(0, p.ExitCode)
            ' The exit handler joins the messages with "|", so this match holds only when the End
            ' question was the only message.
            Assert.Contains("ASKED " & question & " SAVED ", output)
            ' "none" is the default the child passes to GetSetting, so its absence means End saved
            ' a position under that section and key.
            Assert.DoesNotContain("SAVED none", output)
            ' No "Finished:" line means the process ended inside the test, before the runner could
            ' report its result.
            Assert.DoesNotContain("Finished:", output)
            IO.Directory.Delete(p.StartInfo.EnvironmentVariables("HOME"), True)
        Next
    End Sub

    <Fact>
    Public Sub EndCancelledLeavesTheMainMenuOpen()
        Dim config As frmConfiguration = Program.Configuration()
        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        ' Cancel is queued for the End question, so the program must stay open.
        Ui.Answer("Cancel")
        Ui.Run(Sub() Ui.Open(Of frmMainMenu)().CmdAction(1).PerformClick())
        Assert.NotNull(Ui.Open(Of frmMainMenu)())
        Assert.Equal(1, Ui.Messages.Count)
    End Sub

    <ChildFact>
    Public Sub EndInChildProcess()
        Dim place As String() = Environment.GetEnvironmentVariable("FR9000_END").Split(" "c)
        ' The handler runs as the process ends, printing the messages answered and the saved
        ' position, or "none" when nothing was saved.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Console.WriteLine("ASKED " & String.Join("|", Ui.Messages) & " SAVED " & GetSetting("FR9000 Programmer", place(0), place(1), "none"))
        Dim screen As Form
        If place(0) = "STARTUP" Then
            screen = Program.StartScreen()
        Else
            screen = Program.Configuration()
        End If
        ' The main menu is reached from Configuration by its CmdAction(0), as in the other tests.
        If place(0) = "MAINMENU" Then
            Ui.Run(Sub() DirectCast(screen, frmConfiguration).CmdAction(0).PerformClick())
            screen = Ui.Open(Of frmMainMenu)()
        End If
        ' Button 1 of each screen's action array is End.
        Ui.Run(Sub() DirectCast(screen.Controls.Find("_CmdAction_1", True)(0), Button).PerformClick())
        ' Reached only if End returns; the exception fails the test, and the runner then finishes
        ' and prints its summary.
        Throw New Exception("End did not end the program")
    End Sub

    ' /RKG209 /COM1 as the user starts it: configuration opens for family 1 with the KG209 list
    ' (the stored radio selection and KG choice show it) and the program keeps running.
    <Fact>
    Public Sub TheRSwitchOpensConfigurationForThatModel()
        Dim p As Diagnostics.Process = Child("FR9000.exe /RKG209 /COM1")
        Try
            ' Mono keeps the settings under HOME with lower-cased section names, as the sections
            ' checked below are written.
            Dim settings As String = IO.Path.Combine(p.StartInfo.EnvironmentVariables("HOME"), ".mono/registry/CurrentUser/software/vb and vba program settings/fr9000 programmer")
            Dim deadline As Date = Now.AddSeconds(60)
            ' Polls every 200 ms for up to 60 seconds until both settings appear, failing at once
            ' if the program has already ended.
            Do Until Stored(settings, "startup", "RadioSelect", "1") AndAlso Stored(settings, "configuration", "KGSelect", "1")
                Assert.False(p.HasExited, "the program ended")
                Assert.True(Now < deadline, "configuration did not open for KG209")
                Threading.Thread.Sleep(200)
            Loop
            Assert.False(p.HasExited)
        Finally
            ' Runs even when an assertion fails, so the program is killed and its temporary HOME
            ' removed.
            If Not p.HasExited Then p.Kill()
            p.WaitForExit()
            IO.Directory.Delete(p.StartInfo.EnvironmentVariables("HOME"), True)
        End Try
    End Sub

    ' Starts mono in the program folder with its own settings (a new HOME).
    Private Shared Function Child(ByVal arguments As String, Optional ByVal place As String = Nothing) As Diagnostics.Process
        ' UseShellExecute must be False to redirect standard output and to set environment
        ' variables for the child.
        Dim info As New Diagnostics.ProcessStartInfo("mono", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Program.Folder}
        ' A new random folder under the temp path becomes the child's HOME, so the settings it
        ' writes do not touch this process's settings.
        info.EnvironmentVariables("HOME") = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        If place IsNot Nothing Then info.EnvironmentVariables("FR9000_END") = place
        Return Diagnostics.Process.Start(info)
    End Function

    ' Mono keeps each settings section in values.xml under the user's .mono/registry.
    Private Shared Function Stored(ByVal settings As String, ByVal section As String, ByVal key As String, ByVal value As String) As Boolean
        Dim path As String = IO.Path.Combine(settings, section, "values.xml")
        ' The key and value go into the pattern as they stand. The "<" after the value makes it
        ' exact, so a value of "1" does not match a stored "10". \s* allows any whitespace between
        ' the attributes.
        Return IO.File.Exists(path) AndAlso Text.RegularExpressions.Regex.IsMatch(IO.File.ReadAllText(path), "name=""" & key & """\s*type=""string"">" & value & "<")
    End Function
End Class

''' <summary>A test that runs only in the child process EndAsksAndEndsTheProgramOnEachScreen starts.</summary>
Public Class ChildFactAttribute
    Inherits FactAttribute

    Public Sub New()
        ' Without FR9000_END, as in the normal run, the test is reported as skipped rather than
        ' run.
        If Environment.GetEnvironmentVariable("FR9000_END") Is Nothing Then Skip = "runs in the child process of EndAsksAndEndsTheProgramOnEachScreen"
    End Sub
End Class
