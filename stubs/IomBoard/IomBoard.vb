' Stand-in for the NS checker's IOM board, the device on nsAdjust's serial line. It listens on
' 127.0.0.1 at a TCP port (the serial line of the MSComm stand-in) and answers the board's commands
' from its own state: output ports, GPIB texts, the SCI buffer, the tone generator's settings and
' the dial pulse train last generated, which its DP checker measures (the generator looped to it).
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Threading.Tasks

Public Class Board
    ''' <summary>The pause between two dialled digits, in 0.1 ms.</summary>
    Private Const DigitPause As Integer = 7000

    Private ReadOnly listener As TcpListener
    Private ReadOnly state As New Object()
    Private ReadOnly outputs(&HFFF) As Integer
    Private ReadOnly gpibTexts As New Dictionary(Of Integer, String)()
    Private ReadOnly sciBuffer As New StringBuilder()
    Private dialled() As Integer = {}
    Private breakTime, makeTime As Integer
    Private ReadOnly clock As Stopwatch = Stopwatch.StartNew()
    Private dialledAt As Long

    ''' <summary>The tone generator's settings: DTMF code (KD), frequency in Hz (KF), the two levels (KL).</summary>
    Public Property Dtmf As Integer
    Public Property Frequency As Integer
    Public Property Level0 As Integer
    Public Property Level1 As Integer

    Public Sub New(ByVal port As Integer)
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim acceptor As New Thread(AddressOf Accept)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Private Sub Accept()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim reader As New Thread(Sub() Serve(client))
            reader.IsBackground = True
            reader.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        Dim line As New StringBuilder()
        Dim buffer(255) As Byte
        Try
            Do
                Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                If count = 0 Then Exit Do
                For i As Integer = 0 To count - 1
                    If buffer(i) = 13 Then
                        Dim command As String = line.ToString()
                        line.Length = 0
                        Dim reply As Reply = Answer(command)
                        If reply.Text IsNot Nothing Then Send(stream, reply)
                    ElseIf buffer(i) >= 32 Then
                        line.Append(ChrW(buffer(i)))
                    End If
                Next
            Loop
        Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is ObjectDisposedException
        End Try
        client.Close()
    End Sub

    Private Shared Sub Send(ByVal stream As NetworkStream, ByVal reply As Reply)
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(reply.Text & vbCr)
        If reply.DelayMs = 0 Then
            Write(stream, bytes)
        Else
            Task.Delay(reply.DelayMs).ContinueWith(Sub(t) Write(stream, bytes))
        End If
    End Sub

    Private Shared Sub Write(ByVal stream As NetworkStream, ByVal bytes() As Byte)
        SyncLock stream
            Try
                stream.Write(bytes, 0, bytes.Length)
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is ObjectDisposedException
            End Try
        End SyncLock
    End Sub

    ''' <summary>An answer: its text (Nothing for none) and how long after the command it is sent.</summary>
    Public Structure Reply
        Public Text As String
        Public DelayMs As Integer
        Public Sub New(ByVal text As String, Optional ByVal delayMs As Integer = 0)
            Me.Text = text
            Me.DelayMs = delayMs
        End Sub
    End Structure

    Private Shared Function Hex(ByVal command As String, ByVal start As Integer, ByVal length As Integer) As Integer
        Return Convert.ToInt32(command.Substring(start, length), 16)
    End Function

    Private Shared Function HexText(ByVal value As Integer, ByVal width As Integer) As String
        Return value.ToString("X" & width)
    End Function

    Public Function Answer(ByVal command As String) As Reply
        SyncLock state
            Try
                Return AnswerLocked(command)
            Catch ex As Exception
                ' A command whose fields do not read (bad hex, too short, speed 0) is not understood.
                Return New Reply("?")
            End Try
        End SyncLock
    End Function

    Private Function AnswerLocked(ByVal command As String) As Reply
        If command = "A" Then Return New Reply("A824")
        If command = "Z" Then Return Nothing
        Dim code As String = Left(command, 2)
        Select Case code
            Case "EN", "EF"
                Dim port As Integer = Hex(command, 2, 3)
                Dim mask As Integer = 1 << Hex(command, 5, 1)
                If code = "EN" Then outputs(port) = outputs(port) Or mask Else outputs(port) = outputs(port) And Not mask
                Return Nothing
            Case "EC", "ET"
                Array.Clear(outputs, 0, outputs.Length)
                Return Nothing
            Case "EB"
                ' A block of 16 ports: board 0 carries 3 of them, the others 8; the inputs are looped
                ' back from the outputs.
                Dim block As Integer = Hex(command, 2, 3) \ 16
                Dim count As Integer = If(block = 0, 3, 8)
                Dim bytes As New StringBuilder()
                For j As Integer = 0 To count - 1
                    bytes.Append(HexText(outputs(block * 16 + j) And &HFF, 2))
                Next
                Return New Reply("EB" & HexText(block, 2) & HexText(count, 2) & bytes.ToString() & bytes.ToString())
            Case "KW"
                ' Pole, port, bit and time: the bit is on for the time (x 0.1 ms), then off.
                Dim port As Integer = Hex(command, 3, 3)
                Dim mask As Integer = 1 << Hex(command, 6, 1)
                Dim time As Integer = Hex(command, 7, 5)
                outputs(port) = outputs(port) Or mask
                Task.Delay(time \ 10).ContinueWith(Sub(t)
                                                       SyncLock state
                                                           outputs(port) = outputs(port) And Not mask
                                                       End SyncLock
                                                   End Sub)
                Return Nothing
            Case "GI"
                Return New Reply("GI")
            Case "GS"
                gpibTexts(Hex(command, 2, 2)) = command.Substring(4)
                Return New Reply("GS")
            Case "GR"
                Dim text As String = Nothing
                gpibTexts.TryGetValue(Hex(command, 2, 2), text)
                Return New Reply("GR:" & text)
            Case "KD"
                Dtmf = Hex(command, 2, 2)
                Return New Reply("KD")
            Case "KF"
                Frequency = Hex(command, 2, 4)
                Return New Reply("KF")
            Case "KL"
                Level0 = Hex(command, 2, 2)
                Level1 = Hex(command, 4, 2)
                Return New Reply("KL")
            Case "KN"
                Dial(command)
                Return Nothing
            Case "LP", "LS", "LR"
                Return Check(command)
        End Select
        Select Case Left(command, 3)
            Case "CO1", "CC1"
                Return New Reply(Left(command, 3))
            Case "CS1"
                sciBuffer.Append(command.Substring(4))
                Return New Reply("CS1")
            Case "CR1"
                Dim text As String = sciBuffer.ToString()
                sciBuffer.Length = 0
                Return New Reply("CR1" & text)
            Case "CN1"
                Return New Reply("CN1" & sciBuffer.Length)
        End Select
        Return New Reply("?")
    End Function

    ''' <summary>
    ''' KN s p n digits: the generator dials the n digits (hex 1-A, A = ten pulses) at p x 10 pulses
    ''' a second, each pulse 67% break and 33% make.
    ''' </summary>
    Private Sub Dial(ByVal command As String)
        Dim pps As Integer = Hex(command, 3, 1) * 10
        Dim count As Integer = Hex(command, 4, 1)
        Dim digits(count - 1) As Integer
        For i As Integer = 0 To count - 1
            digits(i) = Hex(command, 5 + i, 1)
        Next
        Dim period As Integer = 10000 \ pps
        breakTime = period * 67 \ 100
        makeTime = period - breakTime
        dialled = digits
        dialledAt = clock.ElapsedMilliseconds
    End Sub

    ''' <summary>When digit k (from 1) of the last train ends, in 0.1 ms from its start.</summary>
    Private Function DigitEnd(ByVal k As Integer) As Integer
        Dim total As Integer = 0
        For i As Integer = 0 To k - 1
            If i > 0 Then total += DigitPause
            total += dialled(i) * breakTime + (dialled(i) - 1) * makeTime
        Next
        Return total
    End Function

    ''' <summary>
    ''' The DP checks measure the last train: the answer comes once the part measured is over, and
    ''' never at once.
    ''' </summary>
    Private Function Check(ByVal command As String) As Reply
        Dim code As String = Left(command, 2)
        Dim loopNumber As String = command.Substring(2, 1)
        Dim digits As Integer = If(code = "LP", 1, If(code = "LS", 2, dialled.Length))
        digits = Math.Min(digits, dialled.Length)
        Dim measured(digits - 1) As Integer
        Array.Copy(dialled, measured, digits)
        Dim pulses As Integer = 0
        For Each n As Integer In measured
            pulses += n
        Next
        Dim makes As Integer = (pulses - digits) * makeTime
        Dim breaks As Integer = pulses * breakTime
        Dim ready As Long = dialledAt + If(digits = 0, 0, DigitEnd(digits) \ 10)
        Dim text As String = code & loopNumber & "0"
        Select Case code
            Case "LP"
                text &= HexText(pulses, 1) & HexText(makes, 4) & HexText(breaks, 4)
            Case "LS"
                Dim second As Integer = If(digits = 2, measured(1), 0)
                text &= HexText(pulses - second, 1) & HexText(second, 1) & HexText(makes, 4) & HexText(breaks, 4) &
                    HexText(If(digits = 2, DigitPause, 0), 4)
            Case Else
                ' LR n ttt f eee r: after the end pause (eee x 10 ms), in reply format r.
                ready += Hex(command, 7, 3) * 10
                Select Case command.Substring(10, 1)
                    Case "0"
                        text &= HexText(digits, 1)
                        For Each n As Integer In measured
                            text &= HexText(n, 1)
                        Next
                        text &= HexText(makes, 5) & HexText(breaks, 5) & HexText(If(digits > 1, DigitPause, 0), 5)
                    Case "1"
                        text &= HexText(pulses, 2)
                    Case "F"
                        text &= HexText(pulses, 3)
                    Case Else
                        Return New Reply("?")
                End Select
        End Select
        Return New Reply(text, CInt(Math.Max(ready - clock.ElapsedMilliseconds, 100)))
    End Function
End Class

Public Module Program
    ''' <summary>IomBoard PORT: the board on 127.0.0.1:PORT, until the program is stopped.</summary>
    Public Sub Main(ByVal args() As String)
        Dim board As New Board(Integer.Parse(args(0)))
        Console.WriteLine("IOM board stand-in on 127.0.0.1:" & board.Port)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
