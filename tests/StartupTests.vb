Option Strict Off
Option Explicit On
Imports FR9000

<Collection("UI")>
Public Class StartupTests

    <Fact>
    Public Sub NextLoadsTheFamilyDefaultImageAndOpensConfiguration()
        Dim config As frmConfiguration = Program.Configuration()

        Dim image As Byte() = IO.File.ReadAllBytes(IO.Path.Combine(Program.Folder, "Initial71BS.dat"))
        Dim map As Byte() = Ui.Get(Function() gbytMemoryMap)
        Assert.Equal(32640, map.Length)
        Assert.Equal(image.Take(28608), map.Take(28608))
        Assert.Equal(Drawing.ColorTranslator.FromOle(&HA8A8A8).ToArgb(), Ui.Get(Function() config.BackColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub PinAndCountReachTheMemoryMapOnMainMenu()
        Dim config As frmConfiguration = Program.Configuration()
        Program.Type(config.txtPIN, "1234", config.txtPINTime)
        Program.Type(config.txtPINTime, "5", config.txtKillPass)

        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")

        Dim map As Byte() = Ui.Get(Function() gbytMemoryMap)
        Assert.Equal(New Byte() {1, 2, 3, 4, &HFF, 0, 0, 0}, map.Skip(&H90).Take(8).ToArray())
        Assert.Equal(CByte(5), map(&H98))
        Assert.Empty(Ui.Messages)
    End Sub
End Class
