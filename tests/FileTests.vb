Option Strict Off
Option Explicit On
Imports FR9000

''' <summary>
''' File Utility (main menu button 8): Write saves the memory map to a data file, Read loads one
''' back, Delete (frmFileDelet) removes one after asking.
''' </summary>
<Collection("UI")>
Public Class FileTests
    Implements IDisposable

    Private ReadOnly mFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "FileTests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        IO.Directory.CreateDirectory(mFolder)
    End Sub

    ' The modal forms are closed first, innermost first, so that their loops end (a modal loop
    ' left running keeps the test process from ending).
    Public Sub Dispose() Implements IDisposable.Dispose
        If Ui.Open(Of frmFileDelet)() IsNot Nothing Then Ui.Run(Sub() Ui.Open(Of frmFileDelet)().Close())
        If Ui.Open(Of frmFileUtility)() IsNot Nothing Then Ui.Run(Sub() Ui.Open(Of frmFileUtility)().Close())
        Ui.CloseAll()
        IO.Directory.Delete(mFolder, True)
    End Sub

    ' Family 0 is the start screen's own choice; /RKG208 and /RKG506 check the family's (hidden)
    ' button in the start form as the /R switch does, here before Next. A serial number typed on
    ' the configuration screen is the setting; Main Menu then opens the main menu.
    Private Shared Function MainMenu(ByVal family As Short, Optional ByVal serialNo As String = Nothing) As frmMainMenu
        Dim start As frmStartUp = Program.StartScreen()
        Ui.Run(Sub() start.optSelectRadio(family).Checked = True)
        Ui.Run(Sub() start.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmConfiguration)() IsNot Nothing, "the configuration screen")
        Dim config As frmConfiguration = Ui.Open(Of frmConfiguration)()
        If serialNo IsNot Nothing Then Program.Type(config.txtSerialNo, serialNo, config.txtKillPass)
        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")
        Return Ui.Open(Of frmMainMenu)()
    End Function

    ' Clicks a button that opens a modal form: the click is posted, so the test goes on while the
    ' form runs.
    Private Shared Function OpenModal(Of T As Form)(ByVal button As Button) As T
        Ui.PostClick(button)
        Ui.WaitFor(Function() Ui.Open(Of T)() IsNot Nothing, GetType(T).Name)
        Return Ui.Open(Of T)()
    End Function

    Private Shared Function FileUtility(ByVal menu As frmMainMenu) As frmFileUtility
        Return OpenModal(Of frmFileUtility)(menu.cmdMainMenu(8))
    End Function

    ' Read (0), Write (1): the file dialog gets the answer (a full path or "Cancel").
    Private Shared Sub ReadWrite(ByVal utility As frmFileUtility, ByVal index As Short, ByVal answer As String)
        Ui.Answer(answer)
        Ui.Run(Sub() utility.comReadWrite(index).PerformClick())
    End Sub

    Private Shared Function Res(ByVal id As Integer) As String
        Return Microsoft.VisualBasic.Compatibility.VB6.ResourceSupport.LoadResString(id)
    End Function

    Private Shared Function Map() As Byte()
        Return Ui.Get(Function() CType(gbytMemoryMap.Clone(), Byte()))
    End Function

    <Theory>
    <InlineData(0, "KG509.7KB", 28608, &H1200 + 9 * &H30)>
    <InlineData(1, "KG208.8EN", 2048, 10 * 4)>
    <InlineData(2, "KG506.0B3", 2560, 10 * 4)>
    Public Sub WrittenFileIsReadBackIntoAFreshImage(ByVal family As Short, ByVal name As String, ByVal size As Integer, ByVal channel As Integer)
        Dim path As String = IO.Path.Combine(mFolder, name)
        Dim menu As frmMainMenu = MainMenu(family, "AB12")
        ' Channel 10 gets a frequency (family 0: record 10 of 48 bytes; 1, 2: entry 10 of 4).
        Ui.Run(Sub()
                   gbytMemoryMap(channel) = &H12
                   gbytMemoryMap(channel + 1) = &H34
               End Sub)

        Dim utility As frmFileUtility = FileUtility(menu)
        ReadWrite(utility, 1, path)
        Ui.Run(Sub() utility.comExit.PerformClick())

        Assert.Equal({Res(10010)}, Ui.Messages)
        Dim saved As Byte() = IO.File.ReadAllBytes(path)
        Assert.Equal(size, saved.Length)
        Assert.Equal(Map().Take(size), saved)

        ' Startup, Next: the family's default image; then Read of the file.
        menu = MainMenu(family)
        Assert.NotEqual(Of Byte)(&H12, Map()(channel))
        utility = FileUtility(menu)
        ReadWrite(utility, 0, path)
        Ui.Run(Sub() utility.comExit.PerformClick())

        Assert.Equal({Res(10008)}, Ui.Messages)
        Dim loaded As Byte() = Map()
        Assert.Equal({CByte(&H12), CByte(&H34)}, loaded.Skip(channel).Take(2))
        If family = 0 Then saved(16) = 0 : saved(17) = 0
        Assert.Equal(saved, loaded.Take(size))
        ' The main menu's labels show the file's values once File Utility closes.
        Ui.WaitFor(Function() menu.lblSerialNo.Text.Trim() = "AB12", "the serial number on the main menu")

        ' The configuration editor shows the serial number again.
        Ui.Run(Sub() menu.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmConfiguration)() IsNot Nothing, "the configuration screen")
        Assert.Equal("AB12", Ui.Get(Function() Ui.Open(Of frmConfiguration)().txtSerialNo.Text))
    End Sub

    ' A KG509-size file named as a KG208 file, and a KG509 file whose byte 19 is out of range.
    <Theory>
    <InlineData(1, "KG509.8EN", 19, 32, "Can't open file created with different version software.")>
    <InlineData(0, "Other.7KB", 19, 0, "Unsupported progam data!")>
    Public Sub ReadRefusesAFileOfAnotherFamily(ByVal family As Short, ByVal name As String, ByVal at As Integer, ByVal value As Byte, ByVal message As String)
        Dim path As String = IO.Path.Combine(mFolder, name)
        Dim other(28607) As Byte
        other(at) = value
        IO.File.WriteAllBytes(path, other)
        Dim menu As frmMainMenu = MainMenu(family)
        Dim before As Byte() = Map()

        ReadWrite(FileUtility(menu), 0, path)

        Assert.Equal({message}, Ui.Messages)
        Assert.Equal(before, Map())
    End Sub

    <Fact>
    Public Sub CancelInTheFileDialogsChangesNothing()
        Dim menu As frmMainMenu = MainMenu(0)
        Dim before As Byte() = Map()
        Dim utility As frmFileUtility = FileUtility(menu)
        Ui.Run(Sub() gintResult = 0)

        ReadWrite(utility, 1, "Cancel")
        ReadWrite(utility, 0, "Cancel")

        Assert.Empty(Ui.Messages)
        Assert.Equal(before, Map())
        Assert.Equal(-1, Ui.Get(Function() gintResult))
        Assert.True(Ui.Get(Function() utility.Visible))
    End Sub

    <Fact>
    Public Sub DeleteListsTheFamilysFilesAsksAndRemovesTheChosenOne()
        Dim menu As frmMainMenu = MainMenu(0)
        Dim utility As frmFileUtility = FileUtility(menu)
        ReadWrite(utility, 1, IO.Path.Combine(mFolder, "a.7KB"))
        ReadWrite(utility, 1, IO.Path.Combine(mFolder, "b.7KB"))
        IO.File.WriteAllBytes(IO.Path.Combine(mFolder, "c.8EN"), New Byte(2047) {})
        Ui.Messages.Clear()

        Dim delete As frmFileDelet = OpenModal(Of frmFileDelet)(utility.comReadWrite(2))
        Dim listed As Func(Of String()) = Function() Ui.Get(Function() delete.filSetUpFile.Items.Cast(Of String)().ToArray())
        Assert.Equal({"a.7KB", "b.7KB"}, listed())

        ' Cancel in the question keeps the file; OK deletes it and the next file is chosen.
        Ui.Answer("Cancel")
        Ui.Run(Sub() delete.CmdAction(0).PerformClick())
        Assert.True(IO.File.Exists(IO.Path.Combine(mFolder, "a.7KB")))
        Ui.Run(Sub() delete.CmdAction(0).PerformClick())

        Assert.Equal({Res(10014) & vbCr & "FileName:a.7KB", Res(10014) & vbCr & "FileName:a.7KB", Res(10013)}, Ui.Messages)
        Assert.False(IO.File.Exists(IO.Path.Combine(mFolder, "a.7KB")))
        Assert.Equal({"b.7KB"}, listed())
        Assert.Equal("b.7KB", Ui.Get(Function() delete.filSetUpFile.FileName))
    End Sub
End Class
