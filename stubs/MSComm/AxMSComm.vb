' Stand-in for the MSComm ActiveX control (AxMSCommLib.AxMSComm and MSCommLib.InputModeConstants),
' which cannot be had here. It is a plain control, not an AxHost: Mono's AxHost hosts nothing.
' Serial line n is a TCP connection to the host:port that the environment variable COM<n> names,
' e.g. COM3=127.0.0.1:5003; a port with no such setting cannot be opened, as an absent port.
Imports System.Net.Sockets
Imports System.Text

Namespace MSCommLib
    Public Enum InputModeConstants
        comInputModeText = 0
    End Enum
End Namespace

Namespace AxMSCommLib
    Public Class AxMSComm
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
        Private line As TcpClient
        Private ReadOnly received As New StringBuilder()

        Public Property CommPort As Short
        Public Property Settings As String
        Public Property InputLen As Short
        Public Property InputMode As MSCommLib.InputModeConstants
        Public Property RThreshold As Short
        Public Property OcxState As AxHost.State

        Public Property PortOpen As Boolean
            Get
                Return line IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value = PortOpen Then Return
                If value Then
                    Dim address As String = Environment.GetEnvironmentVariable("COM" & CommPort)
                    If String.IsNullOrEmpty(address) Then Throw New InvalidOperationException("COM" & CommPort & " does not exist.")
                    Dim hostPort() As String = address.Split(":"c)
                    line = New TcpClient(hostPort(0), CInt(hostPort(1)))
                    line.NoDelay = True
                Else
                    line.Close()
                    line = Nothing
                    received.Length = 0
                End If
            End Set
        End Property

        Public WriteOnly Property Output As Object
            Set(ByVal value As Object)
                Dim bytes() As Byte = Latin1.GetBytes(CStr(value))
                OpenLine().GetStream().Write(bytes, 0, bytes.Length)
            End Set
        End Property

        ''' <summary>Up to InputLen characters received (all when InputLen is 0), "" when none.</summary>
        Public ReadOnly Property Input As Object
            Get
                Receive(1)
                Dim count As Integer = received.Length
                If InputLen > 0 Then count = Math.Min(count, InputLen)
                Dim text As String = received.ToString(0, count)
                received.Remove(0, count)
                Return text
            End Get
        End Property

        ''' <summary>Setting it (to 0) discards what was received and not read; the port must be open.</summary>
        Public WriteOnly Property InBufferCount As Short
            Set(ByVal value As Short)
                Receive(0)
                received.Length = 0
            End Set
        End Property

        Private Function OpenLine() As TcpClient
            If line Is Nothing Then Throw New InvalidOperationException("The port is not open.")
            Return line
        End Function

        ''' <summary>Moves what the line holds into the buffer, waiting up to waitMs for it when the buffer is empty.</summary>
        Private Sub Receive(ByVal waitMs As Integer)
            Dim socket As Socket = OpenLine().Client
            If received.Length = 0 AndAlso waitMs > 0 Then socket.Poll(waitMs * 1000, SelectMode.SelectRead)
            Dim available As Integer = socket.Available
            If available = 0 Then Return
            Dim bytes(available - 1) As Byte
            Dim count As Integer = socket.Receive(bytes)
            received.Append(Latin1.GetString(bytes, 0, count))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
