' Stand-ins for the VB6 file, folder and drive list boxes of Microsoft.VisualBasic.Compatibility.VB6,
' which are not to be had here.
Option Strict Off
Option Explicit On
Imports System.IO

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    ' Lists the files of Path that match Pattern (several patterns separated by ";").
    Public Class FileListBox
        Inherits ListBox

        Private mPath As String = Directory.GetCurrentDirectory()
        Private mPattern As String = "*.*"

        Public Property Path() As String
            Get
                Return mPath
            End Get
            Set(ByVal Value As String)
                If Not Directory.Exists(Value) Then Throw New DirectoryNotFoundException(Value)
                mPath = Value
                Refresh()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return mPattern
            End Get
            Set(ByVal Value As String)
                mPattern = Value
                Refresh()
            End Set
        End Property

        ' The selected file's name, without its folder.
        Public ReadOnly Property FileName() As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return CStr(Items(SelectedIndex))
            End Get
        End Property

        Private mRepainting As Boolean

        ' Mono's Windows Forms calls Refresh when the form is disabled or enabled again (as a
        ' message box does): that is a repaint only, which keeps the list and its selection.
        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            mRepainting = True
            Try
                MyBase.OnEnabledChanged(e)
            Finally
                mRepainting = False
            End Try
        End Sub

        ' Reads the folder again, as the VB6 control does.
        Public Overrides Sub Refresh()
            If mRepainting Then
                MyBase.Refresh()
                Exit Sub
            End If
            Items.Clear()
            If Directory.Exists(mPath) Then
                Dim names As New List(Of String)
                For Each one As String In mPattern.Split(";"c)
                    For Each found As String In Directory.GetFiles(mPath)
                        Dim name As String = System.IO.Path.GetFileName(found)
                        If UCase(name) Like If(one.Trim() = "*.*", "*", UCase(one.Trim())) AndAlso Not names.Contains(name) Then names.Add(name)
                    Next
                Next
                names.Sort(StringComparer.OrdinalIgnoreCase)
                For Each name As String In names
                    Items.Add(name)
                Next
            End If
            MyBase.Refresh()
        End Sub
    End Class

    ' Lists the parent and the subfolders of Path; a double click opens the folder clicked.
    Public Class DirListBox
        Inherits ListBox

        Private mPath As String = Directory.GetCurrentDirectory()

        Public Event Change As EventHandler

        Public Sub New()
            FillList()
        End Sub

        Public Property Path() As String
            Get
                Return mPath
            End Get
            Set(ByVal Value As String)
                If Not Directory.Exists(Value) Then Throw New DirectoryNotFoundException(Value)
                mPath = System.IO.Path.GetFullPath(Value)
                ' As in VB6, no closing separator except on a root, so that ".." opens the parent.
                If mPath.Length > System.IO.Path.GetPathRoot(mPath).Length Then mPath = mPath.TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar)
                FillList()
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub FillList()
            Items.Clear()
            If Directory.GetParent(mPath) IsNot Nothing Then Items.Add("..")
            Dim folders As String() = Directory.GetDirectories(mPath)
            Array.Sort(folders, StringComparer.OrdinalIgnoreCase)
            For Each folder As String In folders
                Items.Add(System.IO.Path.GetFileName(folder))
            Next
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If SelectedIndex < 0 Then Exit Sub
            If CStr(SelectedItem) = ".." Then
                Path = Directory.GetParent(mPath).FullName
            Else
                Path = System.IO.Path.Combine(mPath, CStr(SelectedItem))
            End If
        End Sub
    End Class

    ' Lists the roots of the file system; Drive is the root chosen. A drive that is not there
    ' raises error 68, Device unavailable.
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Items.Add(System.IO.Path.GetPathRoot(Directory.GetCurrentDirectory()))
            SelectedIndex = 0
        End Sub

        Public Property Drive() As String
            Get
                Return CStr(SelectedItem)
            End Get
            Set(ByVal Value As String)
                Dim i As Integer = Items.IndexOf(Value)
                If i < 0 Then Err.Raise(68, "DriveListBox", "Device unavailable")
                SelectedIndex = i
            End Set
        End Property
    End Class

End Namespace
