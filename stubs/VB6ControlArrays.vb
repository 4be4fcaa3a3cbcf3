' Stand-in for the control arrays of Microsoft.VisualBasic.Compatibility.VB6, which is not to be
' had here. A control array numbers its member controls and raises each event they raise, with the
' member control as the sender, so one handler serves the whole array.
Option Strict Off
Option Explicit On
Imports System.ComponentModel

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize, IEnumerable

        Private ReadOnly mItems As New SortedList(Of Short, T)

        ''' <summary>
        ''' Only these ten events of a member, plus CheckedChanged for radio buttons and
        ''' SelectedIndexChanged for combo boxes, are raised again by the array in this stub, unlike
        ''' the library's control arrays, which also pass on the members' other events, such as
        ''' DoubleClick.
        ''' </summary>
        Public Event Click As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event TextChanged As EventHandler
        Public Event ContextMenuChanged As EventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            If mItems.ContainsKey(Index) AndAlso mItems(Index) Is o Then Exit Sub
            mItems(Index) = o
            AddHandler o.Click, Sub(s, e) RaiseEvent Click(s, e)
            AddHandler o.Enter, Sub(s, e) RaiseEvent Enter(s, e)
            AddHandler o.Leave, Sub(s, e) RaiseEvent Leave(s, e)
            AddHandler o.TextChanged, Sub(s, e) RaiseEvent TextChanged(s, e)
            AddHandler o.ContextMenuChanged, Sub(s, e) RaiseEvent ContextMenuChanged(s, e)
            AddHandler o.KeyPress, Sub(s, e) RaiseEvent KeyPress(s, e)
            AddHandler o.KeyDown, Sub(s, e) RaiseEvent KeyDown(s, e)
            AddHandler o.KeyUp, Sub(s, e) RaiseEvent KeyUp(s, e)
            AddHandler o.MouseDown, Sub(s, e) RaiseEvent MouseDown(s, e)
            AddHandler o.MouseUp, Sub(s, e) RaiseEvent MouseUp(s, e)
            HookEvents(o)
        End Sub

        ' Lets an array of a particular control type forward that type's own events.
        Protected Overridable Sub HookEvents(ByVal o As T)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            Dim i As Integer = mItems.IndexOfValue(o)
            If i < 0 Then Throw New ArgumentException("The control is not a member of this control array.")
            Return mItems.Keys(i)
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Dim o As T = Nothing
                If Not mItems.TryGetValue(Index, o) Then Throw New IndexOutOfRangeException("Control array element " & Index & " doesn't exist.")
                Return o
            End Get
        End Property

        Public ReadOnly Property Count() As Short
            Get
                Return CShort(mItems.Count)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mItems.Values.GetEnumerator()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits BaseControlArray(Of Button)
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)
        Public Event CheckedChanged As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookEvents(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, Sub(s, e) RaiseEvent CheckedChanged(s, e)
        End Sub
    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookEvents(ByVal o As ComboBox)
            AddHandler o.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(s, e)
        End Sub
    End Class

End Namespace
