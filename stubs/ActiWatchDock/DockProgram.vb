' Stands in for the ActiWatch docking reader with a watch on it: the far end of MSCommLib's channel (TCP on 127.0.0.1),
' answering the reader's command protocol from the watch state kept in a key=value file.
' Settings (environment variable first, then appSettings of ActiWatchDock.exe.config):
'   ACTIWATCH_PORT  TCP port to listen on (default 47001, the default channel of COM1)
'   ACTIWATCH_STATE watch state file (default actiwatch.state in the working directory; created if missing)
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module DockProgram
    Private statePath As String
    Private ReadOnly En As CultureInfo = CultureInfo.InvariantCulture

    Function Setting(ByVal name As String, ByVal def As String) As String
        Dim v = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(v) Then v = ConfigurationManager.AppSettings(name)
        Return If(String.IsNullOrEmpty(v), def, v)
    End Function

    Sub Main()
        statePath = Setting("ACTIWATCH_STATE", "actiwatch.state")
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(Setting("ACTIWATCH_PORT", "47001")))
        listener.Start()
        Console.WriteLine("ActiWatch dock listening on " & listener.LocalEndpoint.ToString() & ", state " & statePath)
        Do
            Using c = listener.AcceptTcpClient()
                Try
                    Call New Session(c.GetStream()).Run()
                Catch ex As IOException
                Catch ex As ObjectDisposedException
                End Try
            End Using
        Loop
    End Sub

    ''' <summary>The watch state file: key=value lines; a new watch gets defaults.</summary>
    Function LoadState() As Dictionary(Of String, String)
        Dim st As New Dictionary(Of String, String) From {
            {"OnReader", "1"}, {"Type", "F98"}, {"Serial", "12345"}, {"Memory", "40"}, {"WasReset", "0000"},
            {"Subject", "F9812345        99M"}, {"Epoch", "04"}, {"Start", Now.AddHours(-1).ToString("dd/MM/yy HH:mm", En)},
            {"Battery", Now.ToString("dd/MM/yy", En)}, {"Armed", "1"}, {"CorruptTransfers", "0"}}
        If File.Exists(statePath) Then
            For Each line In File.ReadAllLines(statePath)
                Dim i = line.IndexOf("="c)
                If i > 0 Then st(line.Substring(0, i)) = line.Substring(i + 1)
            Next
        Else
            SaveState(st)
        End If
        Return st
    End Function

    Sub SaveState(ByVal st As Dictionary(Of String, String))
        File.WriteAllLines(statePath, st.Select(Function(kv) kv.Key & "=" & kv.Value).ToArray())
    End Sub

    ''' <summary>Samples recorded so far: one per epoch (Epoch x 15 s) from the start, up to the memory's room.</summary>
    Function SampleCount(ByVal st As Dictionary(Of String, String)) As Integer
        Dim start As Date
        If st("Armed") <> "1" OrElse Not Date.TryParseExact(st("Start"), "dd/MM/yy HH:mm", En, DateTimeStyles.None, start) Then Return 0
        Dim epochSeconds = Math.Max(1, CInt(st("Epoch"))) * 15
        Dim room = Math.Min(Convert.ToInt32(st("Memory"), 16) * 256, 16 * 4096) - 128
        Return CInt(Math.Max(0, Math.Min(room, Math.Floor((Now - start).TotalSeconds / epochSeconds))))
    End Function

    ''' <summary>The memory image byte at addr: a 128-byte header with the subject line, then one activity byte per epoch
    ''' (those listed in the state's Data, hex, first; then higher by day than by night); erased memory reads FF.</summary>
    Function MemoryByte(ByVal st As Dictionary(Of String, String), ByVal addr As Integer, ByVal count As Integer) As Byte
        If addr < 128 Then Return If(addr < st("Subject").Length, CByte(AscW(st("Subject")(addr)) And &HFF), CByte(0))
        Dim i = addr - 128
        If i >= count Then Return &HFF
        Dim data = If(st.ContainsKey("Data"), st("Data").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries), New String() {})
        If i < data.Length Then Return Convert.ToByte(data(i), 16)
        Dim t = Date.ParseExact(st("Start"), "dd/MM/yy HH:mm", En).AddSeconds(i * CInt(st("Epoch")) * 15)
        Dim noise = CInt((CLng(i) * 2654435761L >> 8) Mod 60)
        Return CByte(noise + If(t.Hour >= 7 AndAlso t.Hour < 22, 40, 0))
    End Function

    Private Class Session
        Private ReadOnly s As Stream
        Private hostBaud As Integer = 0
        Private myBaud As Integer = 600

        Sub New(ByVal stream As Stream)
            s = stream
        End Sub

        ''' <summary>Next data byte sent at this end's speed; line-speed messages update hostBaud and return -2.</summary>
        Private Function ReadByteOrBaud() As Integer
            Dim b = s.ReadByte()
            If b < 0 Then Throw New IOException("closed")
            If b = &HFF Then
                b = s.ReadByte()
                If b = &H42 Then
                    hostBaud = 0
                    For i = 1 To 4 : hostBaud = (hostBaud << 8) Or s.ReadByte() : Next
                    Return -2
                End If
            End If
            Return If(hostBaud = myBaud, b, -2)
        End Function

        Private Function ReadChar() As Char
            Do
                Dim b = ReadByteOrBaud()
                If b >= 0 Then Return ChrW(b)
            Loop
        End Function

        Private Sub SetBaud(ByVal baud As Integer)
            myBaud = baud
            s.Write(New Byte() {&HFF, &H42, CByte(baud >> 24 And &HFF), CByte(baud >> 16 And &HFF), CByte(baud >> 8 And &HFF), CByte(baud And &HFF)}, 0, 6)
        End Sub

        Private Sub Send(ByVal data As IEnumerable(Of Byte))
            Dim wire As New List(Of Byte)
            For Each b In data
                wire.Add(b)
                If b = &HFF Then wire.Add(b)
            Next
            s.Write(wire.ToArray(), 0, wire.Count)
        End Sub

        Private Sub SendText(ByVal text As String)
            Send(text.Select(Function(ch) CByte(AscW(ch) And &HFF)))
        End Sub

        Sub Run()
            SetBaud(600)
            Dim st = LoadState()
            If st("OnReader") <> "1" Then
                Do : ReadByteOrBaud() : Loop
            End If
            Do While hostBaud <> 600
                ReadByteOrBaud()
            Loop
            Thread.Sleep(300)
            SendText(">")
            Do
                Dim cmd = ReadCommand()
                st = LoadState()
                Thread.Sleep(50)
                Dim reply = DoCommand(cmd, st)
                If reply IsNot Nothing Then SendText(reply)
            Loop
        End Sub

        ''' <summary>Reads and echoes characters until a whole command stands: "***" + letter + its fixed arguments, or
        ''' ***B up to CR. A stray character restarts the match.</summary>
        Private Function ReadCommand() As String
            Dim cmd = ""
            Do
                Dim c = ReadChar()
                SendText(c)
                cmd &= c
                If cmd.Length <= 3 AndAlso c <> "*"c Then cmd = "" : Continue Do
                If cmd.Length < 4 Then Continue Do
                Select Case cmd(3)
                    Case "B"c
                        If c = ControlChars.Cr Then Return cmd
                    Case "C"c
                        Return cmd
                    Case "G"c
                        If cmd.Length = 5 Then Return cmd
                    Case "A"c, "N"c
                        If cmd.Length = 6 Then Return cmd
                    Case "E"c, "O"c
                        If cmd.Length = 8 Then Return cmd
                    Case "D"c, "L"c
                        If cmd.Length = 10 Then Return cmd
                    Case Else
                        cmd = ""
                End Select
            Loop
        End Function

        Private Function DoCommand(ByVal cmd As String, ByVal st As Dictionary(Of String, String)) As String
            Dim arg = cmd.Substring(4)
            Dim count = SampleCount(st)
            Select Case cmd(3)
                Case "C"c
                    Dim line7 = st("Type") & " 0 " & CInt(st("Serial")).ToString("00000") & " " & st("Memory") & " " & st("WasReset")
                    Return vbCr & st("Subject") & vbCr & st("Epoch") & vbCr & "00" & vbCr & count.ToString("X4") & vbCr &
                           st("Start") & vbCr & st("Battery") & vbCr & line7 & vbCr & ">"
                Case "O"c
                    Return MemoryByte(st, Convert.ToInt32(arg, 16), count).ToString("X2") & vbCr & ">"
                Case "N"c
                    SendPage(st, Convert.ToInt32(arg, 16) * 256, count)
                    Return Nothing
                Case "A"c
                    st("Epoch") = arg
                Case "D"c
                    st("Start") = arg.Substring(0, 2) & "/" & arg.Substring(2, 2) & "/" & arg.Substring(4, 2) & st("Start").Substring(8)
                Case "E"c
                    st("Start") = st("Start").Substring(0, 9) & arg.Substring(0, 2) & ":" & arg.Substring(2, 2)
                Case "G"c
                    st("Armed") = "1"
                Case "L"c
                    st("Battery") = arg.Substring(0, 2) & "/" & arg.Substring(2, 2) & "/" & arg.Substring(4, 2)
                Case "B"c
                    st("Subject") = arg.TrimEnd(ControlChars.Cr)
            End Select
            SaveState(st)
            Return vbCr & ">"
        End Function

        ''' <summary>Sends 4096 bytes of memory from addr at 4800 baud once the host's line is at 4800; watch types 96 and up
        ''' add the page's 16-bit sum big-endian. While CorruptTransfers counts down, line noise changes one byte of the page.</summary>
        Private Sub SendPage(ByVal st As Dictionary(Of String, String), ByVal addr As Integer, ByVal count As Integer)
            Dim page(4095) As Byte, sum = 0
            For i = 0 To 4095
                page(i) = MemoryByte(st, addr + i, count)
                sum += page(i)
            Next
            Dim data As New List(Of Byte)(page)
            If CInt(st("Type").Substring(1, 2)) >= 96 Then
                data.Add(CByte(sum >> 8 And &HFF)) : data.Add(CByte(sum And &HFF))
            End If
            If CInt(st("CorruptTransfers")) > 0 Then
                st("CorruptTransfers") = (CInt(st("CorruptTransfers")) - 1).ToString()
                SaveState(st)
                data(130) = data(130) Xor CByte(&H55)
            End If
            Dim waitUntil = Now.AddSeconds(10)
            Do While hostBaud <> 4800 AndAlso Now < waitUntil
                ReadByteOrBaud()
            Loop
            SetBaud(4800)
            Send(data)
            SetBaud(600)
        End Sub
    End Class
End Module
