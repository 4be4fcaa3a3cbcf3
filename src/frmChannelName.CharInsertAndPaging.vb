' Inserts a character into text at a cursor position, and moves focus and paging across the form's
' array of channel text boxes in response to keys. AutoChangePage reads and updates the shared
' page index mintPageSele, bounded by 0 and mintMaxPage. When it changes the page, it syncs
' cboPageNo and calls ReplaceData before moving focus, so the new page's data is loaded before a
' box takes focus.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannelName
	Inherits System.Windows.Forms.Form

    Private Enum mUpDown_
        Up_
        Down_
    End Enum

    Private Enum mRightLeft_
        Right_
        Left_
    End Enum

	''' <summary>
	''' Builds the result one character at a time. The loop runs one step past the last character so
	''' that a position equal to the length appends at the end. Example: "AC", position 1, "B" gives
	''' "A", then "B", then "C", which is "ABC".
	''' </summary>
	Private Function strInsertChar(ByVal strText As String, ByVal intCurPos As Short, ByVal strAscii As String) As String
        Dim intLoop As Short

        For intLoop = 0 To Len(strText)
            If intLoop = intCurPos Then
                strInsertChar = strInsertChar & strAscii
            End If
            ' Exiting before Mid means the extra iteration serves only the end-of-text insertion.
            If intLoop >= Len(strText) Then Exit For
            strInsertChar = strInsertChar & Mid(strText, intLoop + 1, 1)
        Next

    End Function

    ''' <summary>
    ''' Index is the box that received the key. KeyCode 38 is Up, 40 is Down and 13 is Enter.
    ''' Branches that handle the key set the caller's KeyAscii to 0 through ByRef.
    ''' </summary>
    Private Sub AutoChangePage(ByRef Index As Short, ByRef KeyAscii As Short, ByRef KeyCode As Short)
        ' Up on the first box goes to the previous page and lands on box 49 if it is visible,
        ' otherwise box 48. On the first page, focus stays on box 0.
        If Index = 0 And KeyCode = 38 Then
            If mintPageSele > 0 Then
                mintPageSele = mintPageSele - 1
                Me.cboPageNo.SelectedIndex = mintPageSele
                ReplaceData()
                KeyAscii = 0
                If txtChannelMenu(49).Visible = True Then
                    txtChannelMenu(49).Focus()
                Else
                    txtChannelMenu(48).Focus()
                End If
            Else
                KeyAscii = 0
                txtChannelMenu(0).Focus()
            End If
        ElseIf gstrRadioSelect = 2 And Index = 48 And KeyCode = 40 Then
            If mintPageSele < mintMaxPage Then
                mintPageSele = mintPageSele + 1
                Me.cboPageNo.SelectedIndex = mintPageSele
                ReplaceData()
                KeyAscii = 0
                txtChannelMenu(0).Focus()
            Else
                KeyAscii = 0
                txtChannelMenu(48).Focus()
            End If
        ElseIf gstrRadioSelect = 2 And Index = 48 And KeyCode = Keys.Down Then
            If mintPageSele < mintMaxPage Then
                mintPageSele = mintPageSele + 1
                Me.cboPageNo.SelectedIndex = mintPageSele
                ReplaceData()
                KeyAscii = 0
                txtChannelMenu(0).Focus()
            Else
                KeyAscii = 0
                txtChannelMenu(48).Focus()
            End If
        ElseIf gstrRadioSelect = 2 And Index = 48 And KeyCode = Keys.Enter Then
            If mintPageSele < mintMaxPage Then
                KeyAscii = 0
                txtChannelMenu(49).Focus()
            Else
                txtChannelMenu(48).Focus()
            End If
        ElseIf Index = 49 And KeyCode = 40 Then
            If mintPageSele < mintMaxPage Then
                mintPageSele = mintPageSele + 1
                Me.cboPageNo.SelectedIndex = mintPageSele
                ReplaceData()
                KeyAscii = 0
                txtChannelMenu(0).Focus()
            Else
                KeyAscii = 0
                txtChannelMenu(49).Focus()
            End If
        ElseIf Index = 49 And KeyCode = 13 Then
            If mintPageSele < mintMaxPage Then
                mintPageSele = mintPageSele + 1
                Me.cboPageNo.SelectedIndex = mintPageSele
                ReplaceData()
                KeyAscii = 0
                txtChannelMenu(0).Focus()
            Else
                txtChannelMenu(49).Focus()
            End If
        ElseIf Index = 4 And mintPageSele = 5 Then
            txtChannelMenu(Index).Focus()
        Else
            txtChannelMenu(Index + 1).Focus()
        End If

    End Sub

End Class
