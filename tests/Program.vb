Option Strict Off
Option Explicit On
Imports FR9000

''' <summary>
''' Starts the program the way its users do, on the test UI thread, and works its screens as a user
''' does.
''' </summary>
Friend NotInheritable Class Program
    ''' <summary>The program's own folder, where it finds its data files.</summary>
    Public Shared ReadOnly Folder As String = IO.Path.GetDirectoryName(GetType(frmStartUp).Assembly.Location)

    ''' <summary>Opens the start screen as Sub Main does.</summary>
    Public Shared Function StartScreen() As frmStartUp
        Ui.CloseAll()
        Ui.Run(Sub()
                   Dim f As New frmStartUp
                   f.Show()
               End Sub)
        Return Ui.Open(Of frmStartUp)()
    End Function

    ''' <summary>Start screen, then Next: the configuration screen of the family.</summary>
    Public Shared Function Configuration() As frmConfiguration
        Dim start As frmStartUp = StartScreen()
        Ui.Run(Sub() start.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmConfiguration)() IsNot Nothing, "the configuration screen")
        Return Ui.Open(Of frmConfiguration)()
    End Function

    ''' <summary>
    ''' The configuration screen of a family (0 KG509, 1 KG208, 2 KG506) as a /R start leaves it:
    ''' the stored radio selection makes the start screen check that family's button. The selection
    ''' goes back to KG509 for the tests that follow.
    ''' </summary>
    Public Shared Function Configuration(ByVal family As Integer) As frmConfiguration
        SaveSetting("FR9000 Programmer", "STARTUP", "RadioSelect", CStr(family))
        Try
            Return Configuration()
        Finally
            SaveSetting("FR9000 Programmer", "STARTUP", "RadioSelect", "0")
        End Try
    End Function

    ''' <summary>Then Main Menu: the family's main menu.</summary>
    Public Shared Function MainMenu(ByVal family As Integer) As frmMainMenu
        Dim config As frmConfiguration = Configuration(family)
        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")
        Return Ui.Open(Of frmMainMenu)()
    End Function

    ''' <summary>
    ''' Types text into a box as a user does: focus in, select all, then each key raises KeyDown,
    ''' KeyPress (the box takes the character unless a handler refuses it) and KeyUp; then the focus
    ''' moves on to the next control.
    ''' </summary>
    Public Shared Sub Type(ByVal box As TextBox, ByVal text As String, ByVal nextControl As Control)
        Ui.Run(Sub()
                   box.Focus()
                   box.SelectAll()
                   If text = "" Then
                       box.SelectedText = ""
                       Raise(box, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                   End If
                   For Each c As Char In text
                       Dim key As Keys = If(Char.IsLetterOrDigit(c), CType(AscW(Char.ToUpper(c)), Keys), Keys.None)
                       Raise(box, "OnKeyDown", New KeyEventArgs(key))
                       Dim press As New KeyPressEventArgs(c)
                       Raise(box, "OnKeyPress", press)
                       If Not press.Handled Then box.SelectedText = press.KeyChar
                       Raise(box, "OnKeyUp", New KeyEventArgs(key))
                   Next
                   nextControl.Focus()
               End Sub)
    End Sub

    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub
End Class
