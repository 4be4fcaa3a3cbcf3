' Emulates overwrite-style typing in text input controls, where the character at the caret is kept
' highlighted so the next keystroke replaces it. Each instance tracks one caret position and an
' overwrite flag. blnIniCursorPos resets the position. binSetCursor is fed key codes and moves the
' highlight, or hands focus to the previous or next control at the text edges. binSetMouseCursor
' re-highlights after a click. Every control is handled late-bound through its SelectionStart,
' SelectionLength, Text, MaxLength, Enabled and Focus members.
Option Strict Off
Option Explicit On

Friend Class clsCursorControl
    ''' <summary>
    ''' Caret index kept between calls; the Left, Right and typed-key branches step from this stored
    ''' value rather than re-reading the control, so it must be reset through blnIniCursorPos when a
    ''' different control starts taking input.
    ''' </summary>
    Private mintCursorPos As Short
    ''' <summary>
    ''' True means overwrite mode with a one-character highlight; False means plain insert mode, in
    ''' which binSetCursor and binSetMouseCursor leave the control alone.
    ''' </summary>
    Private mblnOverWrite As Boolean
    '----------------------------------------------------------------------
    ' Initialize_when instance starts.
    '----------------------------------------------------------------------
    Private Sub Class_Initialize_Renamed()
        ' Every new instance starts in overwrite mode.
        mblnOverWrite = True
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub
    '----------------------------------------------------------------------
    ' Name          : blnIniCursorPos(objCurrentCont As Object) As Boolean
    ' Input         :
    'objCurrentCont  I/O:   Internal Name of current Control
    ' Return        :   Boolean value.
    'True           :   Success.
    'False          :   Error.
    ' Date/Version  : 1999.08.10
    ' UP date       : 1999.09.20
    '----------------------------------------------------------------------
    Public Function blnIniCursorPos(ByVal objCurrentCont As Object) As Boolean
        ' Highlighting one character at index 0 makes the first keystroke replace the first
        ' character; on empty text nothing is selected.
        mintCursorPos = 0
        objCurrentCont.SelectionStart = mintCursorPos 'Set the cursor to first-character of Conttext.
        objCurrentCont.SelectionLength = 1 'Output the first-character of Conttext.
        blnIniCursorPos = True
    End Function
    '*---------------------------------------------*'
    '* 機能：カーソル移動制御関数
    '*
    '*　引数：当該入力Control、直前入力Control、
    '*　　　　直後入力Control、入力キーコード
    '*　戻値：FALSE=ERROR、TRUE=OK
    '*---------------------------------------------*'
    Public Function binSetCursor(ByVal objCurrentCont As Object, ByVal objBeforeCont As Object, ByVal objAfterCont As Object, ByVal intKeyCode As Short) As Boolean
        binSetCursor = True
        ' A disabled neighbour is swapped for the current control, so a Focus call at an edge
        ' keeps input where it is instead of targeting a control that cannot take it.
        If objBeforeCont.Enabled = False Then objBeforeCont = objCurrentCont
        If objAfterCont.Enabled = False Then objAfterCont = objCurrentCont
        Select Case intKeyCode
            ' Windows virtual key code for Insert toggles the mode; leaving overwrite clears the
            ' highlight so typed characters are inserted instead of replacing.
            Case &H2D 'Insertキーの場合
                If mblnOverWrite = True Then
                    mblnOverWrite = False
                    objCurrentCont.SelectionLength = 0
                Else
                    mblnOverWrite = True
                End If
            Case Else
                ' The result was already set to True, so in insert mode every other key returns
                ' success with no change.
                If mblnOverWrite = False Then Exit Function
                Select Case intKeyCode
                    ' Backspace re-reads the caret from the control; for text "ABC" with the caret
                    ' at 3, the position steps back to 2 and "C" is highlighted, and the result is
                    ' clamped so it never goes below 0.
                    Case &H8 'BackSpaceキーの場合
                        mintCursorPos = objCurrentCont.SelectionStart
                        If mintCursorPos >= Len(objCurrentCont.Text) Then
                            mintCursorPos = mintCursorPos - 1
                        End If
                        If mintCursorPos < 0 Then
                            mintCursorPos = 0
                        End If
                        objCurrentCont.SelectionStart = mintCursorPos
                        objCurrentCont.SelectionLength = 1
                    ' Left arrow moves the highlight back one character, or hands focus to the
                    ' previous control when already at index 0.
                    Case &H25 '←キーの場合
                        If mintCursorPos > 0 Then
                            mintCursorPos = mintCursorPos - 1
                            objCurrentCont.SelectionStart = mintCursorPos
                            objCurrentCont.SelectionLength = 1
                        Else
                            objBeforeCont.Focus()
                        End If
                    ' Right arrow: for text "AB" with MaxLength 10, a position of 1 becomes 2 and
                    ' highlights at index 2, while a position of 2 becomes 3, which is past the
                    ' text, so focus moves to the next control.
                    Case &H27 '→キーの場合
                        If mintCursorPos <= Len(objCurrentCont.Text) Then
                            mintCursorPos = mintCursorPos + 1
                            If mintCursorPos > Len(objCurrentCont.Text) Or mintCursorPos >= objCurrentCont.MaxLength Then
                                objAfterCont.Focus()
                            Else
                                objCurrentCont.SelectionStart = mintCursorPos
                                objCurrentCont.SelectionLength = 1
                            End If
                        End If
                    ' Delete key: with SelectionStart 3 and a stored position above 0, the
                    ' position becomes 2; the one-character highlight is reapplied only while the
                    ' position is still inside the text.
                    Case &H2E
                        If mintCursorPos > 0 Then
                            mintCursorPos = objCurrentCont.SelectionStart - 1
                        End If
                        If mintCursorPos < Len(objCurrentCont.Text) Then
                            objCurrentCont.SelectionLength = 1
                        End If
                    ' Any other key is taken as a typed character; with MaxLength 4, a position of
                    ' 3 becomes 4, which is not below the limit, so focus passes to the next
                    ' control.
                    Case Else 'other Keyが入力された場合
                        mintCursorPos = mintCursorPos + 1
                        If mintCursorPos < objCurrentCont.MaxLength Then
                            objCurrentCont.SelectionStart = mintCursorPos
                            objCurrentCont.SelectionLength = 1
                        Else
                            objAfterCont.Focus()
                        End If
                End Select
        End Select
    End Function
    '*---------------------------------------------*'
    '* 機能：マウスによる反白制御関数
    '*　引数：当該入力Control
    '*　戻値：FALSE＝ERROR、TRUE＝正常
    '*---------------------------------------------*'
    Public Function binSetMouseCursor(ByVal objCurrentCont As Object) As Boolean
        ' A click only matters in overwrite mode.
        If mblnOverWrite = False Then Exit Function
        mintCursorPos = objCurrentCont.SelectionStart
        ' A click after the last character of non-empty text pulls the caret back one place, so
        ' the final character is highlighted instead of nothing.
        If mintCursorPos = Len(objCurrentCont.Text) And mintCursorPos > 0 Then
            mintCursorPos = mintCursorPos - 1
        End If
        objCurrentCont.SelectionStart = mintCursorPos
        objCurrentCont.SelectionLength = 1
    End Function
End Class
