Option Strict Off
Option Explicit On
Imports System.Threading

''' <summary>
''' Runs the program's forms on one long-lived UI thread, as the program runs them, and answers the
''' modal boxes they show as a user would: a message box is read into Messages and answered with
''' the next button queued by Answer (else OK or Yes); a file dialog gets the next queued path
''' (or "Cancel"); a print dialog is answered with the next queued button (else OK).
''' </summary>
Public NotInheritable Class Ui
    Private Shared ReadOnly mReady As New ManualResetEvent(False)
    Private Shared mHost As Form
    Private Shared ReadOnly mAnswers As New Queue(Of String)
    Public Shared ReadOnly Messages As New List(Of String)

    Private Shared mStarted As Boolean

    ' Starts the UI thread the first time a test needs it.
    Private Shared Sub Start()
        SyncLock mReady
            If Not mStarted Then
                mStarted = True
                Dim t As New Thread(AddressOf UiLoop) With {.IsBackground = True}
                t.SetApartmentState(ApartmentState.STA)
                t.Start()
                mReady.WaitOne()
            End If
        End SyncLock
        If mFailure IsNot Nothing Then Throw New InvalidOperationException("The UI thread could not start.", mFailure)
    End Sub

    Private Shared mFailure As Exception

    Private Shared Sub UiLoop()
        Try
            mHost = New Form
            Dim handle As IntPtr = mHost.Handle
            Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, AddressOf AnswerDialogs
            timer.Start()
        Catch ex As Exception
            mFailure = ex
        End Try
        mReady.Set()
        If mFailure Is Nothing Then Application.Run()
    End Sub

    Private Shared mPendingClicks As Integer

    ''' <summary>
    ''' Clicks a button as the user does, posted so that the test goes on while the modal dialog its
    ''' handler may open runs; PendingClicks counts the handlers that have not returned yet.
    ''' </summary>
    Public Shared Sub PostClick(ByVal button As Button)
        Interlocked.Increment(mPendingClicks)
        button.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     button.PerformClick()
                                                 Finally
                                                     Interlocked.Decrement(mPendingClicks)
                                                 End Try
                                             End Sub))
    End Sub

    Public Shared ReadOnly Property PendingClicks As Integer
        Get
            Return mPendingClicks
        End Get
    End Property

    ''' <summary>Queues the answer for the next dialog: a button text, a file path or "Cancel".</summary>
    Public Shared Sub Answer(ByVal ParamArray texts() As String)
        SyncLock mAnswers
            For Each text As String In texts
                mAnswers.Enqueue(text)
            Next
        End SyncLock
    End Sub

    ''' <summary>Runs the action on the UI thread and lets the events it raised run.</summary>
    Public Shared Sub Run(ByVal action As Action)
        [Get](Function()
                  action()
                  Return True
              End Function)
    End Sub

    Public Shared Function [Get](Of T)(ByVal f As Func(Of T)) As T
        Dim result As T
        Dim failure As Exception = Nothing
        Start()
        mHost.Invoke(New MethodInvoker(Sub()
                                           Try
                                               result = f()
                                               Application.DoEvents()
                                           Catch ex As Exception
                                               failure = ex
                                           End Try
                                       End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
        Return result
    End Function

    ''' <summary>Waits until the condition, checked on the UI thread, holds.</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal what As String = "condition")
        Dim deadline As Date = Now.AddSeconds(20)
        Do Until [Get](condition)
            If Now > deadline Then Throw New TimeoutException("Timed out waiting for " & what & "; messages: " & String.Join(" | ", Messages))
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The open form of the given type, or Nothing.</summary>
    Public Shared Function Open(Of T As Form)() As T
        Return [Get](Function()
                         For Each f As Form In Application.OpenForms
                             If TypeOf f Is T AndAlso Not f.IsDisposed AndAlso f.Visible Then Return DirectCast(f, T)
                         Next
                         Return Nothing
                     End Function)
    End Function

    ''' <summary>
    ''' Closes every form the program left open, for the next test: modal boxes first, as Cancel
    ''' does, so that the code waiting on them goes on and the handlers that opened them return
    ''' (a main menu's reads the map of the family it was opened for); then the rest.
    ''' </summary>
    Public Shared Sub CloseAll()
        For attempt As Integer = 1 To 50
            Dim modal As Form = [Get](AddressOf TopModal)
            If modal Is Nothing Then Exit For
            Run(Sub() modal.DialogResult = DialogResult.Cancel)
            Thread.Sleep(50)
        Next
        WaitFor(Function() PendingClicks = 0, "the clicked buttons' handlers to return")
        Run(Sub()
                For Each f As Form In OpenForms()
                    If f IsNot mHost Then f.Dispose()
                Next
            End Sub)
        SyncLock mAnswers
            mAnswers.Clear()
        End SyncLock
        Messages.Clear()
    End Sub

    Private Shared Function OpenForms() As List(Of Form)
        Dim forms As New List(Of Form)
        For Each f As Form In Application.OpenForms
            forms.Add(f)
        Next
        Return forms
    End Function

    ' The modal box on top, the one a user would answer, or Nothing.
    Private Shared Function TopModal() As Form
        Return OpenForms().FindLast(Function(f) f.Visible AndAlso f.Modal AndAlso Not f.IsDisposed)
    End Function

    Private Shared Function NextAnswer(ByVal fallback As String) As String
        SyncLock mAnswers
            If mAnswers.Count > 0 Then Return mAnswers.Dequeue()
        End SyncLock
        Return fallback
    End Function

    Private Shared Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = TopModal()
        If f Is Nothing Then Exit Sub
        Try
            Dim typeName As String = f.GetType().FullName
            If typeName.EndsWith("MessageBoxForm") Then
                Dim text As String = CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                Messages.Add(text)
                Dim buttons As List(Of Button) = ButtonsOf(f)
                Dim wanted As String = NextAnswer(If(buttons.Exists(Function(b) b.Text = "OK"), "OK", "Yes"))
                Click(buttons, wanted, text)
            ElseIf typeName.EndsWith("DialogForm") Then
                Dim buttons As List(Of Button) = ButtonsOf(f)
                Dim wanted As String = NextAnswer("OK")
                If wanted = "Cancel" OrElse wanted = "OK" Then
                    Click(buttons, wanted, f.Text)
                Else
                    For Each c As Control In AllControls(f)
                        If TypeOf c Is ComboBox AndAlso DirectCast(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox) Then c.Text = wanted
                    Next
                    Click(buttons, "Save|Open|OK", f.Text)
                End If
            End If
        Catch ex As Exception
            ' The box stays for the test to time out on, with the reason among the messages.
            Messages.Add("(test harness) " & ex.Message)
        End Try
    End Sub

    Private Shared Sub Click(ByVal buttons As List(Of Button), ByVal wanted As String, ByVal dialog As String)
        For Each b As Button In buttons
            For Each name As String In wanted.Split("|"c)
                If b.Text.Replace("&", "") = name Then
                    b.PerformClick()
                    Exit Sub
                End If
            Next
        Next
        Throw New InvalidOperationException("No button " & wanted & " on " & dialog)
    End Sub

    Private Shared Function ButtonsOf(ByVal f As Control) As List(Of Button)
        Return AllControls(f).FindAll(Function(c) TypeOf c Is Button).ConvertAll(Function(c) DirectCast(c, Button))
    End Function

    Private Shared Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim list As New List(Of Control)
        For Each c As Control In parent.Controls
            list.Add(c)
            list.AddRange(AllControls(c))
        Next
        Return list
    End Function
End Class
