' Stand-ins for the Windows DLL functions the program declares in modPublic (kernel32, winmm),
' which are not to be had here. The callers pass their buffers as they did to the Declare lines;
' the buffer comes back filled, and the functions return what the Windows functions return.
Option Strict Off
Option Explicit On
Imports System.IO

Partial Module modPublic

    ' Reads Key of Section from an INI file (names without regard to case). The value, or Default
    ' where there is none, is copied into ReturnedString, at most Size - 1 characters; returns the
    ' number of characters copied.
    Public Function GetPrivateProfileString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String, ByRef ReturnedString As String, ByVal Size As Integer, ByVal FileName As String) As Integer
        Dim value As String = [Default]
        Dim current As String = Nothing
        If File.Exists(FileName) Then
            For Each line As String In File.ReadAllLines(FileName)
                Dim text As String = line.Trim()
                If text.StartsWith("[") AndAlso text.EndsWith("]") Then
                    current = text.Substring(1, text.Length - 2).Trim()
                ElseIf text.Contains("=") AndAlso String.Equals(current, Section, StringComparison.OrdinalIgnoreCase) Then
                    Dim name As String = text.Substring(0, text.IndexOf("="c)).Trim()
                    If String.Equals(name, Key, StringComparison.OrdinalIgnoreCase) Then
                        value = text.Substring(text.IndexOf("="c) + 1).Trim()
                        Exit For
                    End If
                End If
            Next
        End If
        If value Is Nothing Then value = ""
        If value.Length > Size - 1 Then value = value.Substring(0, Math.Max(Size - 1, 0))
        ReturnedString = value & ChrW(0)
        Return value.Length
    End Function

    ' Writes Key=Value into Section of an INI file, adding the section, the key or the file where
    ' missing; returns non-zero on success.
    Public Function WritePrivateProfileString(ByVal Section As String, ByVal Key As String, ByVal Value As String, ByVal FileName As String) As Integer
        Dim lines As New List(Of String)
        If File.Exists(FileName) Then lines.AddRange(File.ReadAllLines(FileName))
        Dim current As String = Nothing
        Dim sectionEnd As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim text As String = lines(i).Trim()
            If text.StartsWith("[") AndAlso text.EndsWith("]") Then
                current = text.Substring(1, text.Length - 2).Trim()
                If String.Equals(current, Section, StringComparison.OrdinalIgnoreCase) Then sectionEnd = i + 1
            ElseIf String.Equals(current, Section, StringComparison.OrdinalIgnoreCase) Then
                If text.Contains("=") AndAlso String.Equals(text.Substring(0, text.IndexOf("="c)).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then
                    lines(i) = Key & "=" & Value
                    File.WriteAllLines(FileName, lines)
                    Return 1
                End If
                If text <> "" Then sectionEnd = i + 1
            End If
        Next
        If sectionEnd < 0 Then
            lines.Add("[" & Section & "]")
            sectionEnd = lines.Count
        End If
        lines.Insert(sectionEnd, Key & "=" & Value)
        File.WriteAllLines(FileName, lines)
        Return 1
    End Function

    ' The system folder is taken as the SYSTEM32 folder beside the program, so the media folder
    ' that the program derives from it (its parent's MEDIA) is the MEDIA folder of the program.
    Public Function GetSystemDirectory(ByRef Buffer As String, ByVal Size As Integer) As Integer
        Dim folder As String = Microsoft.VisualBasic.Compatibility.VB6.Support.GetPath() & "\SYSTEM32"
        If folder.Length >= Size Then Return folder.Length + 1
        Buffer = folder & ChrW(0)
        Return folder.Length
    End Function

    ' There is no sound device here: the sound is not played. Like the Windows function, it
    ' reports whether the sound file could be found.
    Public Function sndPlaySound(ByVal SoundName As String, ByVal Flags As Integer) As Integer
        Return If(File.Exists(SoundName), 1, 0)
    End Function

End Module
