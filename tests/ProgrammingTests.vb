Option Strict Off
Option Explicit On
Imports FR9000

''' <summary>
''' Programming (main menu button 9): Read and Write through the MSComm stand-in to the radio
''' stand-in, whose memory is the image file the STANDIN setting of the family names.
''' </summary>
<Collection("UI")>
Public Class ProgrammingTests
    Implements IDisposable

    Private Shared ReadOnly Models As String() = {"KG509", "KG208", "KG506"}
    ' A setting byte of each family: PIN count (0), kill password (1, 2).
    Private Shared ReadOnly Setting As Integer() = {&H98, &H3F4, &H3E0}

    ' The radio stand-in's image file of the test and the setting that names it.
    Private image As String
    Private imageKey As String

    ''' <summary>
    ''' The main menu of the family (the stored radio selection, as the start screen restores it),
    ''' with the radio on port 1 and its memory in a new, not yet existing image file.
    ''' </summary>
    Private Function MainMenu(ByVal family As Integer) As frmMainMenu
        image = IO.Path.Combine(IO.Path.GetTempPath(), "fr9000-" & Models(family) & "-" & Guid.NewGuid().ToString("N") & ".bin")
        SaveSetting("FR9000 Programmer", "STANDIN", "RadioPort", "1")
        imageKey = Models(family) & "Image"
        SaveSetting("FR9000 Programmer", "STANDIN", imageKey, image)
        Return Program.MainMenu(family)
    End Function

    ''' <summary>Opens Programming from the main menu (button 9; a modal dialog).</summary>
    Private Shared Function Programming(ByVal menu As frmMainMenu) As frmProgramming
        Ui.PostClick(menu.cmdMainMenu(9))
        Ui.WaitFor(Function() Ui.Open(Of frmProgramming)() IsNot Nothing, "the programming screen")
        Return Ui.Open(Of frmProgramming)()
    End Function

    ''' <summary>
    ''' Clicks Read (0) or Write (1) and waits until the transfer has ended with a box; returns the
    ''' boxes it showed.
    ''' </summary>
    Private Shared Function Click(ByVal prog As frmProgramming, ByVal index As Short) As List(Of String)
        Dim before As Integer = Ui.Get(Function() Ui.Messages.Count)
        Ui.PostClick(prog.comReadWrite(index))
        Dim deadline As Date = Now.AddSeconds(180)
        Do Until Ui.Get(Function() Ui.Messages.Count > before AndAlso CStr(prog.comExit.Tag) <> "1" AndAlso prog.comReadWrite(0).Enabled)
            If Now > deadline Then Throw New TimeoutException("transfer; messages: " & String.Join(" | ", Ui.Messages))
            Threading.Thread.Sleep(100)
        Loop
        Return Ui.Get(Function() Ui.Messages.Skip(before).ToList())
    End Function

    Private Shared Function Text(ByVal id As Integer) As String
        Return Microsoft.VisualBasic.Compatibility.VB6.LoadResString(id)
    End Function

    ''' <summary>Writes a programmed channel 1 and a changed setting into the map.</summary>
    Private Shared Sub ChangeMap(ByVal family As Integer)
        Ui.Run(Sub()
                   If family = 0 Then
                       ' Channel 1: bytes 0-1 not 0; W/N fields (bytes 4, 12) set, so no "Nrw" fix.
                       Dim record As Byte() = {&H12, &H34, &H56, &H78, &H28, 0, 0, 0, 0, 0, 0, 0, &H8}
                       record.CopyTo(gbytMemoryMap, &H1200)
                       gbytMemoryMap(&H1200 + 47) = &H5A
                   Else
                       Dim entry As Byte() = {&H12, &H34, &H56, &H7}
                       entry.CopyTo(gbytMemoryMap, 0)
                   End If
                   gbytMemoryMap(Setting(family)) = 5
               End Sub)
    End Sub

    ''' <summary>Empties every channel entry blnChanCheck looks at.</summary>
    Private Shared Sub ClearChannels(ByVal family As Integer)
        Ui.Run(Sub()
                   Select Case family
                       Case 0
                           Array.Clear(gbytMemoryMap, &H1200, 28608 - &H1200)
                       Case 1
                           For i As Integer = 0 To 799 Step 4
                               gbytMemoryMap(i) = &HFF
                               gbytMemoryMap(1024 + i) = &HFF
                           Next
                       Case 2
                           For i As Integer = 0 To 98
                               gbytMemoryMap(4 * i) = &HF9
                               gbytMemoryMap(4 * i + 1) = &H3F
                           Next
                   End Select
               End Sub)
    End Sub

    ' The programming dialog is modal: Exit closes it after each test (disposing it would leave its
    ' modal loop running, and the runner could not unload), and the main menu's click handler ends
    ' before the next test starts, as it reads the map of the family it was opened for.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim prog As frmProgramming = Ui.Open(Of frmProgramming)()
        If prog IsNot Nothing Then Ui.Run(Sub() prog.comExit.PerformClick())
        Ui.CloseAll()
        ' The settings go back to their defaults for the tests that follow.
        SaveSetting("FR9000 Programmer", "STARTUP", "RadioSelect", "0")
        If image IsNot Nothing Then
            IO.File.Delete(image)
            DeleteSetting("FR9000 Programmer", "STANDIN", imageKey)
        End If
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub WriteLeavesTheMapInTheRadioAndReadBringsItBack(ByVal family As Integer)
        Dim menu As frmMainMenu = MainMenu(family)
        ChangeMap(family)
        Dim prog As frmProgramming = Programming(menu)

        Assert.Equal({Text(10020)}, Click(prog, 1))
        Dim sent As Byte() = Ui.Get(Function() gbytMemoryMap.Clone())
        Dim radio As Byte() = IO.File.ReadAllBytes(image)
        If family = 0 Then
            ' Channel 1 is the last: 4608 + 48 bytes, with bytes 16-18 sent as 0, 0, 1.
            Assert.Equal(New Byte() {0, 1}, sent.Skip(&H70).Take(2).ToArray())
            Dim expected As Byte() = sent.Take(4656).ToArray()
            expected(16) = 0 : expected(17) = 0 : expected(18) = 1
            Assert.Equal(expected, radio)
        Else
            ' The whole memory, with the 16-bit word sum of family 2 in its last word.
            Assert.Equal(sent.Take(If(family = 1, 2048, 2560)).ToArray(), radio)
            Assert.Equal(CByte(&H12), radio(0))
            If family = 2 Then
                Dim sum As Integer = 0
                For i As Integer = 0 To 2556 Step 2
                    sum += radio(i) + radio(i + 1) * 256
                Next
                Assert.Equal(sum And &HFFFF, radio(2558) + radio(2559) * 256)
            End If
        End If
        Assert.Equal(CByte(5), radio(Setting(family)))

        ClearChannels(family)
        Ui.Run(Sub() gbytMemoryMap(Setting(family)) = 0)
        Assert.Equal({Text(10020)}, Click(prog, 0))
        Dim read As Byte() = Ui.Get(Function() gbytMemoryMap.Clone())
        If family = 0 Then radio(18) = 0
        Assert.Equal(radio, read.Take(radio.Length).ToArray())
        If family = 0 Then Assert.All(read.Skip(radio.Length).Take(28607 - radio.Length), Sub(b) Assert.Equal(CByte(0), b))
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub WriteWithNoProgrammedChannelIsRefused(ByVal family As Integer)
        Dim menu As frmMainMenu = MainMenu(family)
        ClearChannels(family)
        Dim prog As frmProgramming = Programming(menu)

        Assert.Equal({Text(10061)}, Click(prog, 1))
        Assert.False(IO.File.Exists(image))
    End Sub

    <Fact>
    Public Sub RadioRefusesDataThatNoLongerMatchesTheEndChecksum()
        Dim menu As frmMainMenu = MainMenu(0)
        ChangeMap(0)
        Dim prog As frmProgramming = Programming(menu)
        ' The first wait that runs out is the pause after the write command, when the checksum has
        ' been summed and no data frame has gone yet: a byte changed then reaches the radio unsummed.
        Dim changed As Boolean = False
        Ui.Run(Sub() AddHandler prog.tmrWait.Tick, Sub()
                                                       If Not changed Then gbytMemoryMap(&H1200 + 47) = &H5B
                                                       changed = True
                                                   End Sub)

        Assert.Equal({Text(10027)}, Click(prog, 1))
        Assert.True(changed)
        Assert.False(IO.File.Exists(image))
    End Sub

    <Fact>
    Public Sub PortWithoutTheRadioReportsItsError()
        Dim menu As frmMainMenu = MainMenu(0)
        ' The radio is moved to port 2: port 1, found at the start, no longer opens.
        SaveSetting("FR9000 Programmer", "STANDIN", "RadioPort", "2")
        Try
            Dim prog As frmProgramming = Programming(menu)
            Assert.Equal(Text(10017) & vbCr & "PORT : 1", Ui.Get(Function() Ui.Messages.Last()))

            Assert.Equal({Text(10018)}, Click(prog, 0))
        Finally
            SaveSetting("FR9000 Programmer", "STANDIN", "RadioPort", "1")
        End Try
    End Sub

    ' J26. /RKG509 /F<path\name> as the user starts it, with new settings: the file's image goes
    ' to the radio stand-in (its default image file beside the program) and the program ends.
    <Fact>
    Public Sub FileSwitchWritesTheFileToTheRadioAndEnds()
        Dim map As Byte() = IO.File.ReadAllBytes(IO.Path.Combine(Program.Folder, "Initial71BS.dat")).Take(28608).ToArray()
        Dim record As Byte() = {&H12, &H34, &H56, &H78, &H28, 0, 0, 0, 0, 0, 0, 0, &H8}
        record.CopyTo(map, &H1200)
        map(&H1200 + 47) = &H5A
        map(Setting(0)) = 5
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "J26-" & Guid.NewGuid().ToString("N"))).FullName
        IO.File.WriteAllBytes(IO.Path.Combine(folder, "site1.7KB"), map)
        Dim radio As String = IO.Path.Combine(Program.Folder, "RadioKG509.bin")
        IO.File.Delete(radio)
        Dim info As New Diagnostics.ProcessStartInfo("mono", "FR9000.exe /RKG509 ""/F" & folder.Replace("/", "\") & "\site1""") With {.UseShellExecute = False, .WorkingDirectory = Program.Folder}
        info.EnvironmentVariables("HOME") = folder
        Try
            Using p As Diagnostics.Process = Diagnostics.Process.Start(info)
                If Not p.WaitForExit(120000) Then p.Kill()
                Assert.True(p.HasExited AndAlso p.ExitCode = 0, "the program did not end")
            End Using
            ' Channel 1 is the last of the 4656 bytes sent; the file's setting is among them.
            Dim written As Byte() = IO.File.ReadAllBytes(radio)
            Assert.Equal(map.Skip(&H1200).Take(48), written.Skip(&H1200))
            Assert.Equal(CByte(5), written(Setting(0)))
        Finally
            IO.File.Delete(radio)
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
