' Stand-in for one member of Mono's Visual Basic run-time that fails here: ChDrive refuses a path
' that starts at the file-system root "/", as every path here does (there are no drive letters).
' The program's unqualified calls find this module before Microsoft.VisualBasic.FileSystem.
Option Strict Off
Option Explicit On

Module VisualBasicRuntime

    ' The one root is always the current drive, so a path under it changes nothing; a drive
    ' letter is handed on to the run-time.
    Public Sub ChDrive(ByVal Drive As String)
        If Drive.StartsWith("/") Then Exit Sub
        FileSystem.ChDrive(Drive)
    End Sub

End Module
