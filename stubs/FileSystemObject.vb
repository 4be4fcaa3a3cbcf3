' Stand-in for the Scripting.FileSystemObject COM class, which is not to be had here. CreateObject
' finds it by its ProgId.
Option Strict Off
Option Explicit On
Imports System.IO

Namespace Global.Scripting

    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        ' Raises error 53, File not found, for a file that is not there.
        Public Function GetFile(ByVal FilePath As String) As ScriptingFile
            If Not File.Exists(FilePath) Then Err.Raise(53, "FileSystemObject", "File not found")
            Return New ScriptingFile(FilePath)
        End Function
    End Class

    Public Class ScriptingFile
        Private ReadOnly mPath As String

        Public Sub New(ByVal FilePath As String)
            mPath = FilePath
        End Sub

        Public Sub Delete()
            File.Delete(mPath)
        End Sub
    End Class

End Namespace
