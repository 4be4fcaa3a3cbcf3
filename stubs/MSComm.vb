' Stand-in for the Microsoft Comm ActiveX control (AxMSCommLib.AxMSComm), which is not to be had
' here, and Mono's serial port cannot open a pseudo-terminal. Only the port that the setting
' STANDIN\RadioPort names (default 1) can be opened: the radio stand-in (RadioStandIn.vb) is
' connected to it. Each byte given to Output goes to the radio at once, and its answers wait in
' the input buffer for InBufferCount and Input.
Option Strict Off
Option Explicit On
Imports System.ComponentModel

Namespace Global.MSCommLib
    Public Enum OnCommConstants
        comEvSend = 1
        comEvReceive = 2
    End Enum
End Namespace

Namespace Global.AxMSCommLib

    Public Class AxMSComm
        Inherits Control
        Implements ISupportInitialize

        Private mPortOpen As Boolean
        Private ReadOnly mInBuffer As New Queue(Of Byte)

        Public Property CommPort As Short = 1
        Private mSettings As String = "9600,n,8,1"

        ' Baud rate, parity, data bits and stop bits, as "9600,n,8,1"; a value in another form is
        ' refused, as the control refuses it (error 380, invalid property value).
        Public Property Settings As String
            Get
                Return mSettings
            End Get
            Set(ByVal value As String)
                If value.Split(","c).Length <> 4 Then Err.Raise(380)
                mSettings = value
            End Set
        End Property
        Public Property CommEvent As Short
        Public Property SThreshold As Short
        Public Property RThreshold As Short
        Public Property OcxState As AxHost.State

        Public Event OnComm As EventHandler

        Public Sub New()
            Visible = False
        End Sub

        ' The port the radio stand-in is connected to.
        Public Shared Function RadioPort() As Short
            Return CShort(GetSetting("FR9000 Programmer", "STANDIN", "RadioPort", "1"))
        End Function

        Public Property PortOpen As Boolean
            Get
                Return mPortOpen
            End Get
            Set(ByVal Value As Boolean)
                If Value AndAlso Not mPortOpen AndAlso CommPort <> RadioPort() Then
                    Err.Raise(8002, "MSComm", "Invalid port number")
                End If
                mPortOpen = Value
                mInBuffer.Clear()
                If Value Then Queue(RadioStandIn.Radio.PortOpened())
            End Set
        End Property

        Public Property InBufferCount As Short
            Get
                Return CShort(mInBuffer.Count)
            End Get
            Set(ByVal Value As Short)
                If Value = 0 Then mInBuffer.Clear()
            End Set
        End Property

        ' Output is handed over at once, so nothing waits to be sent.
        Public Property OutBufferCount As Short
            Get
                Return 0
            End Get
            Set(ByVal Value As Short)
            End Set
        End Property

        ' The next received byte, as a one-byte array.
        Public ReadOnly Property Input As Object
            Get
                If Not mPortOpen Then Err.Raise(8018, "MSComm", "Operation valid only when the port is open")
                If mInBuffer.Count = 0 Then Return New Byte() {}
                Return New Byte() {mInBuffer.Dequeue()}
            End Get
        End Property

        Public WriteOnly Property Output As Object
            Set(ByVal Value As Object)
                If Not mPortOpen Then Err.Raise(8018, "MSComm", "Operation valid only when the port is open")
                For Each b As Byte In CType(Value, Byte())
                    Queue(RadioStandIn.Radio.Receive(b))
                Next
            End Set
        End Property

        Private Sub Queue(ByVal answer As Byte())
            For Each b As Byte In answer
                mInBuffer.Enqueue(b)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
