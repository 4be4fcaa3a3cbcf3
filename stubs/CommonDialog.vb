' Stand-in for the Microsoft Common Dialog ActiveX control (AxMSComDlg.AxCommonDialog), which is
' not to be had here. It hands on to the Windows Forms open, save, print and help dialogs. With
' CancelError set, Cancel raises error 32755 as the ActiveX control does.
Option Strict Off
Option Explicit On
Imports System.ComponentModel

Namespace Global.MSComDlg
    Public Enum HelpConstants
        cdlHelpKey = 257
    End Enum
End Namespace

Namespace Global.AxMSComDlg

    Public Class AxCommonDialog
        Inherits Control
        Implements ISupportInitialize

        Public Const cdlCancel As Integer = 32755
        Private Const cdlOFNOverwritePrompt As Integer = &H2
        Private Const cdlOFNFileMustExist As Integer = &H1000

        Public Property CancelError As Boolean
        Public Property Flags As Integer
        Public Property Filter As String = ""
        Public Property InitDir As String = ""
        Public Property DialogTitle As String = ""
        ' The full path of the file chosen.
        Public Property FileName As String = ""
        Public Property HelpFile As String = ""
        Public Property HelpKey As String = ""
        Public Property HelpCommand As MSComDlg.HelpConstants
        ' The printer chosen in ShowPrinter.
        Public ReadOnly Property PrinterSettings As New System.Drawing.Printing.PrinterSettings
        Public Property OcxState As AxHost.State

        Public Sub New()
            Visible = False
        End Sub

        ' The name of the file chosen, without its folder.
        Public ReadOnly Property FileTitle As String
            Get
                Return System.IO.Path.GetFileName(FileName)
            End Get
        End Property

        Public Sub ShowOpen()
            Using dialog As New OpenFileDialog
                dialog.CheckFileExists = (Flags And cdlOFNFileMustExist) <> 0
                ShowFileDialog(dialog)
            End Using
        End Sub

        Public Sub ShowSave()
            Using dialog As New SaveFileDialog
                dialog.OverwritePrompt = (Flags And cdlOFNOverwritePrompt) <> 0
                ShowFileDialog(dialog)
            End Using
        End Sub

        Private Sub ShowFileDialog(ByVal dialog As FileDialog)
            If Filter <> "" Then dialog.Filter = Filter
            ' A folder that is not there opens the current folder (Mono's own choice then, the
            ' Desktop folder, may not exist, and the dialog refuses every name).
            dialog.InitialDirectory = If(InitDir <> "" AndAlso System.IO.Directory.Exists(InitDir), InitDir, System.IO.Directory.GetCurrentDirectory())
            dialog.Title = DialogTitle
            dialog.FileName = FileName
            If dialog.ShowDialog() = DialogResult.OK Then
                FileName = dialog.FileName
            Else
                Cancelled()
            End If
        End Sub

        Public Sub ShowPrinter()
            Using dialog As New PrintDialog
                dialog.PrinterSettings = PrinterSettings
                If dialog.ShowDialog() <> DialogResult.OK Then Cancelled()
            End Using
        End Sub

        Public Sub ShowHelp()
            Help.ShowHelp(Me, HelpFile, HelpNavigator.KeywordIndex, HelpKey)
        End Sub

        Private Sub Cancelled()
            If CancelError Then Err.Raise(cdlCancel, "CommonDialog", "Cancel was selected.")
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
