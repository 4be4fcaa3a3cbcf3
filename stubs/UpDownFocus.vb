' Mono's Windows Forms leave an up-down control (DomainUpDown, NumericUpDown) unfocused when its
' arrow buttons are pressed with the mouse, where Windows focuses it first; the forms store an
' up-down's choice in its Leave handler, so under Mono a choice made with the arrows was lost. This
' message filter, added in Sub Main, gives the up-down the focus before the press.
Option Strict Off
Option Explicit On

Friend NotInheritable Class UpDownFocusFilter
    Implements IMessageFilter

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Const WM_LBUTTONDOWN As Integer = &H201
        If m.Msg = WM_LBUTTONDOWN Then
            Dim c As Control = Control.FromHandle(m.HWnd)
            If c IsNot Nothing AndAlso TypeOf c.Parent Is UpDownBase AndAlso Not c.Parent.ContainsFocus Then c.Parent.Focus()
        End If
        Return False
    End Function
End Class
