Option Strict Off
Option Explicit On
Public Class CtrlArray

    ''********************************************************************/
    '' Name        :::GetIndex
    '' Function    :::Check if the activated control is member of control array
    '' Prameter    :::Type       Parameter Contents
    ''             :::(In)obj    Control object
    ''             :::(In)objCtrl    Control array
    '' Return Value:::Control index
    ''********************************************************************/
    Public Shared Function GetIndex(ByVal sender As Object, ByVal objCtrl() As Object) As Integer
        Dim i As Integer

        ' Compares by reference, so the first slot holding the same object wins; an empty array
        ' skips the loop and returns -1.
        For i = 0 To UBound(objCtrl)
            If (sender Is objCtrl(i)) Then
                GetIndex = i
                Exit Function
            End If
        Next i
        GetIndex = -1
    End Function
End Class
