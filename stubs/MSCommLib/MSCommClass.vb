' Stands in for the MSComm serial-port control (MSCommLib.MSCommClass) that 003's Actiwatch.vb creates.
' The "serial line" is a TCP connection to 127.0.0.1; which endpoint CommPort n means is the setting
' MSCOMM_PORT<n> ("host:port"; environment variable first, then appSettings; default 127.0.0.1:47000+n).
' On the wire each side sends its line speed as FF 42 b3 b2 b1 b0 (big-endian baud) and doubles data bytes FF;
' bytes sent at a speed other than this end's Settings are lost, as on a real line. A full input buffer holds the
' sender back (the TCP window serves as flow control).
Imports System.Configuration
Imports System.Net.Sockets
Imports System.Threading

Public Enum InputModeConstants
    comInputModeText = 0
    comInputModeBinary = 1
End Enum

Public Class MSCommClass
    Private ReadOnly buffer As New Queue(Of Byte)
    Private client As TcpClient
    Private stream As NetworkStream
    Private baud As Integer = 9600
    Private peerBaud As Integer = 0
    Private mSettings As String = "9600,n,8,1"

    Public Property CommPort As Short = 1
    Public Property InputMode As InputModeConstants = InputModeConstants.comInputModeText
    Public Property InputLen As Short = 0
    Public Property InBufferSize As Short = 1024
    Public Property RTSEnable As Boolean
    Public Property DTREnable As Boolean
    Public Property RThreshold As Short
    Public Property NullDiscard As Boolean

    Public Shared Function Channel(ByVal port As Integer) As String
        Dim name = "MSCOMM_PORT" & port
        Dim v = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(v) Then v = ConfigurationManager.AppSettings(name)
        If String.IsNullOrEmpty(v) Then v = "127.0.0.1:" & (47000 + port)
        Return v
    End Function

    Public Property Settings As String
        Get
            Return mSettings
        End Get
        Set(value As String)
            Dim b As Integer
            If Not Integer.TryParse(value.Split(","c)(0), b) Then Throw New ArgumentException("Invalid property value")
            mSettings = value : baud = b
            If PortOpen Then SendBaud()
        End Set
    End Property

    Public Property PortOpen As Boolean
        Get
            Return client IsNot Nothing
        End Get
        Set(value As Boolean)
            If value = PortOpen Then If value Then Throw New InvalidOperationException("Port already open") Else Return
            If Not value Then
                client.Close() : client = Nothing : stream = Nothing
                SyncLock buffer : buffer.Clear() : End SyncLock
                Return
            End If
            Dim ep = Channel(CommPort).Split(":"c)
            Dim c As New TcpClient()
            Try
                If Not c.ConnectAsync(ep(0), CInt(ep(1))).Wait(2000) Then Throw New TimeoutException()
            Catch ex As Exception
                c.Close()
                Throw New InvalidOperationException("Port not available: COM" & CommPort)
            End Try
            client = c : stream = c.GetStream() : peerBaud = 0
            SendBaud()
            Dim t As New Thread(AddressOf Receive) With {.IsBackground = True}
            t.Start(c)
        End Set
    End Property

    Public Property InBufferCount As Short
        Get
            SyncLock buffer : Return CShort(buffer.Count) : End SyncLock
        End Get
        Set(value As Short)
            If value = 0 Then SyncLock buffer : buffer.Clear() : End SyncLock
        End Set
    End Property

    Public WriteOnly Property Output As Object
        Set(value As Object)
            If Not PortOpen Then Throw New InvalidOperationException("Port is closed")
            Dim data As Byte() = If(TypeOf value Is Byte(), DirectCast(value, Byte()), Text.Encoding.GetEncoding(28591).GetBytes(CStr(value)))
            Dim wire As New List(Of Byte)
            For Each b In data
                wire.Add(b)
                If b = &HFF Then wire.Add(b)
            Next
            SyncLock Me : stream.Write(wire.ToArray(), 0, wire.Count) : End SyncLock
        End Set
    End Property

    Public ReadOnly Property Input As Object
        Get
            Dim got As New List(Of Byte)
            SyncLock buffer
                While buffer.Count > 0 AndAlso (InputLen = 0 OrElse got.Count < InputLen)
                    got.Add(buffer.Dequeue())
                End While
            End SyncLock
            If InputMode = InputModeConstants.comInputModeBinary Then Return got.ToArray()
            Return Text.Encoding.GetEncoding(28591).GetString(got.ToArray())
        End Get
    End Property

    Private Sub SendBaud()
        Dim msg = New Byte() {&HFF, &H42, CByte(baud >> 24 And &HFF), CByte(baud >> 16 And &HFF), CByte(baud >> 8 And &HFF), CByte(baud And &HFF)}
        SyncLock Me : stream.Write(msg, 0, msg.Length) : End SyncLock
    End Sub

    Private Sub Receive(ByVal state As Object)
        Dim c = DirectCast(state, TcpClient)
        Try
            Dim s = c.GetStream()
            Do
                Dim b = s.ReadByte()
                If b < 0 Then Exit Do
                If b = &HFF Then
                    b = s.ReadByte()
                    If b = &H42 Then
                        peerBaud = 0
                        For i = 1 To 4 : peerBaud = (peerBaud << 8) Or s.ReadByte() : Next
                        Continue Do
                    End If
                End If
                If peerBaud <> baud OrElse (NullDiscard AndAlso b = 0) Then Continue Do
                Do While InBufferCount >= InBufferSize AndAlso client Is c
                    Thread.Sleep(1)
                Loop
                SyncLock buffer : buffer.Enqueue(CByte(b)) : End SyncLock
            Loop
        Catch ex As Exception
        End Try
    End Sub
End Class
