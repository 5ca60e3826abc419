Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Reader

''' <summary>Writes a stand-in's key=value state file.</summary>
Public Module StateFiles
    Public Sub WriteState(ByVal path As String, ParamArray lines() As String)
        File.WriteAllLines(path, lines)
    End Sub
    Public Function ReadState(ByVal path As String) As Dictionary(Of String, String)
        Return File.ReadAllLines(path).Where(Function(l) l.Contains("=")).ToDictionary(Function(l) l.Substring(0, l.IndexOf("="c)), Function(l) l.Substring(l.IndexOf("="c) + 1))
    End Function
    Public ReadOnly En As New CultureInfo("en-US")
End Module

''' <summary>Starts the ActiWatchDock program on a free port with a temp state file; COM7 is linked to it.</summary>
Public Class DockFixture
    Implements IDisposable
    Public ReadOnly State As String = Path.GetTempFileName()
    Private ReadOnly dock As Process

    Public Sub New()
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start() : Dim port = CType(l.LocalEndpoint, IPEndPoint).Port : l.Stop()
        Dim psi As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ActiWatchDock.exe")) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables("ACTIWATCH_PORT") = port.ToString()
        psi.EnvironmentVariables("ACTIWATCH_STATE") = State
        dock = Process.Start(psi)
        dock.StandardOutput.ReadLine()
        Environment.SetEnvironmentVariable("MSCOMM_PORT7", "127.0.0.1:" & port)
        Environment.SetEnvironmentVariable("MSCOMM_PORT8", "127.0.0.1:1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dock.Kill()
        File.Delete(State)
    End Sub
End Class

Public Class ActiWatchTests
    Implements IClassFixture(Of DockFixture)
    Private ReadOnly dock As DockFixture
    Private ReadOnly rd As New Reader.Reader

    Public Sub New(ByVal f As DockFixture)
        dock = f
        rd.SetWatchType("ActiWatch")
        rd.OpenReader(7)
    End Sub

    ''' <summary>A watch of type F98, serial 12345, recording 1-minute epochs for the last n minutes.</summary>
    Private Sub Watch(ByVal minutes As Integer, ParamArray more() As String)
        WriteState(dock.State, {"Subject=F9812345        42M", "Epoch=04", "Start=" & Now.AddMinutes(-minutes).ToString("dd/MM/yy HH:mm", En),
                                "Battery=" & Now.AddDays(-30).ToString("dd/MM/yy", En), "WasReset=0001"}.Concat(more).ToArray())
    End Sub

    <Fact>
    Public Sub PortAndWatchOnReader()
        Watch(5)
        Assert.True(rd.IsPortAvailable(7))
        Assert.True(rd.IsWatchOnReader())
        Watch(5, "OnReader=0")
        Assert.False(rd.IsWatchOnReader())
        Assert.False(rd.IsPortAvailable(8))
    End Sub

    <Fact>
    Public Sub ReadInfo()
        Watch(60)
        Dim info As New WatchInfo
        Assert.True(rd.ReadInfo(info), rd.GetErrorMsg())
        Assert.Equal({"F9812345", "F9812345", "12345", "M", "F98"}, {info.SubjectID, info.UnitID, info.SerialNumber, info.Gender, info.WatchType})
        Assert.Equal({42, 4, 1, 150}, {info.Age, info.Epoch, info.WasReset, info.BatteryLife})
        Assert.InRange(info.SampleCount, 60, 61)
        Dim start = Date.ParseExact(info.StartDate & " " & info.StartTime, "MM/dd/yy HH:mm", En)
        Assert.InRange((Now - start).TotalMinutes, 60, 62)
        ' A day-first locale reads the same mm/dd/yy battery date.
        Dim before = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
        Try
            Assert.True(rd.ReadInfo(info), rd.GetErrorMsg())
            Assert.Equal(150, info.BatteryLife)
        Finally
            Thread.CurrentThread.CurrentCulture = before
        End Try
    End Sub

    ''' <summary>Bytes go through the compression table: 0-32 step 1, then the step grows by 1 every 32; 254 marks -32767;
    ''' every count is then scaled by 128/255.</summary>
    <Fact>
    Public Sub DownloadActivityAndChannel_CompressionTable()
        Watch(6, "Data=00,01,20,21,22,FE")
        Dim info As New WatchInfo, data(0) As Integer, n As Integer, ch(0) As Single
        Assert.True(rd.ReadDataUnCompressed(info, data, n), rd.GetErrorMsg())
        Assert.Equal({0, 1, 16, 17, 18, -16448}, data.Take(n).ToArray())
        Assert.True(rd.ReadDataChannel(1, info, ch, n), rd.GetErrorMsg())
        Assert.Equal(New Single() {0, 1, 16, 17, 18, -16448}, ch.Take(n).ToArray())
        Assert.True(rd.ReadDataChannel(2, info, ch, n))
        Assert.Equal(0, n)
    End Sub

    ''' <summary>A page whose checksum does not match (line noise) is read again, up to 5 retries; the samples are those of the good read.</summary>
    <Fact>
    Public Sub PageChecksumMismatchIsReadAgain()
        Watch(6, "Data=00,01,20,21,22,FE", "CorruptTransfers=1")
        Dim info As New WatchInfo, data(0) As Integer, n As Integer
        Assert.True(rd.ReadDataUnCompressed(info, data, n), rd.GetErrorMsg())
        Assert.Equal({0, 1, 16, 17, 18, -16448}, data.Take(n).ToArray())
        Assert.Equal("0", ReadState(dock.State)("CorruptTransfers"))
        Watch(6, "CorruptTransfers=9")
        Assert.False(rd.ReadDataUnCompressed(info, data, n))
        Assert.Contains("Fatal Checksum error.", rd.GetErrorMsg())
    End Sub

    <Fact>
    Public Sub CancelStopsTheDownload()
        Watch(6)
        Dim info As New WatchInfo, data(0) As Integer, n As Integer
        rd.CancelFlag(True)
        Assert.False(rd.ReadDataUnCompressed(info, data, n))
        rd.CancelFlag(False)
        Assert.True(rd.ReadDataUnCompressed(info, data, n), rd.GetErrorMsg())
        Assert.InRange(n, 6, 7)
    End Sub

    <Fact>
    Public Sub StartWatch()
        Watch(600, "Armed=0")
        Dim info As New WatchInfo With {.SubjectID = "F9812345", .Epoch = 4, .StartDate = Now.AddMinutes(-3).ToString("MM/dd/yy", En), .StartTime = Now.AddMinutes(-3).ToString("HH:mm", En)}
        Assert.True(rd.StartWatch(info), rd.GetErrorMsg())
        Dim back As New WatchInfo
        Assert.True(rd.ReadInfo(back))
        Assert.Equal({info.StartDate, info.StartTime}, {back.StartDate, back.StartTime})
        Assert.InRange(back.SampleCount, 2, 4)
    End Sub

    <Fact>
    Public Sub ConfigureAndStartWatch()
        Watch(600)
        Dim info As New WatchInfo With {.SubjectID = "F9812345", .Age = 37, .Gender = "F", .Epoch = 4, .StartDate = Now.AddDays(1).ToString("MM/dd/yy", En), .StartTime = "08:30"}
        Assert.True(rd.ConfigureAndStartWatch(info), rd.GetErrorMsg())
        Dim st = ReadState(dock.State)
        Assert.Equal({"F9812345        37F", Now.AddDays(1).ToString("dd/MM/yy", En) & " 08:30"}, {st("Subject"), st("Start")})
        Assert.Equal({37, 0}, {info.Age, info.SampleCount})
    End Sub

    <Fact>
    Public Sub ChangeBatteryDate()
        Watch(5)
        Assert.True(rd.ChangeBattery("03/15/24"), rd.GetErrorMsg())
        Assert.Equal("15/03/24", ReadState(dock.State)("Battery"))
    End Sub

    ''' <summary>***C errors: a start date out of range and a subject line too short set the parse-error flag.</summary>
    <Theory>
    <InlineData("Start=32/13/05 08:30", "Invalid Start Date")>
    <InlineData("Subject=M", "Configuration data corrupted")>
    Public Sub ConfigurationErrors(ByVal bad As String, ByVal message As String)
        Watch(5, bad)
        Assert.False(rd.ReadInfo(New WatchInfo))
        Assert.True(rd.bParseError())
        Assert.Contains(message, rd.GetErrorMsg())
    End Sub
End Class

<CollectionDefinition("Forms", DisableParallelization:=True)>
Public Class FormsCollection
End Class

<Collection("Forms")>
Public Class AX3Tests
    Implements IDisposable
    Private ReadOnly state As String = Path.GetTempFileName()
    Private ReadOnly rd As New Reader.Reader
    Private ReadOnly t0 As Date = Date.Today.AddMinutes(Math.Floor((Now - Date.Today).TotalMinutes) - 10)

    Public Sub New()
        Environment.SetEnvironmentVariable("OMAPI_STATE", state)
    End Sub

    ''' <summary>AX3 number 42, recording since t0 (10 minutes ago) with the given per-minute swings, then the reader opened.</summary>
    Private Sub Device(ParamArray more() As String)
        WriteState(state, {"Plugged=1", "Id=42", "SessionId=42", "RecordingFrom=" & t0.ToString("s"), "Motion=1,0.5,1.5,0"}.Concat(more).ToArray())
        rd.SetWatchType("AX3")
        rd.OpenReader(0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        rd.CloseReader()
        File.Delete(state)
    End Sub

    ''' <summary>The centred dialog waits while the AX3 is unplugged and closes by itself once it is plugged in.</summary>
    <Fact>
    Public Sub WaitForDeviceShowsTheDialogUntilPluggedIn()
        Device("Plugged=0")
        Assert.False(rd.IsWatchOnReader())
        Dim seen = False, ticks = 0
        Using owner As New Form, poll As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler poll.Tick, Sub()
                                      ticks += 1
                                      seen = seen Or Application.OpenForms.OfType(Of ThreadedCenteredMessageBox.frmWaitWatch)().Any(Function(f) f.Visible)
                                      If ticks = 5 Then File.WriteAllText(state, File.ReadAllText(state).Replace("Plugged=0", "Plugged=1"))
                                  End Sub
            owner.Show()
            poll.Start()
            Assert.Equal(MsgBoxResult.Ok, rd.WaitForDeviceOrCancel(owner, "Attach the AX3 watch to the USB cable.", MsgBoxStyle.OkCancel, "No Watch"))
        End Using
        Assert.True(seen)
        Assert.True(ticks >= 5)
        Assert.True(rd.IsWatchOnReader())
    End Sub

    <Fact>
    Public Sub ReadInfo()
        Device()
        Dim info As New WatchInfo
        Assert.True(rd.ReadInfo(info), rd.GetErrorMsg())
        Assert.Equal({"X00042", "X00042", "00042", t0.ToString("MM/dd/yy", En), t0.ToString("HH:mm", En)}, {info.UnitID, info.SubjectID, info.SerialNumber, info.StartDate, info.StartTime})
        Assert.Equal({430, 85, 4}, {info.BatteryLife, info.BatteryPercent, info.Epoch})
        Assert.InRange(info.SampleCount, 11, 12)
        Assert.True(rd.IsPortAvailable(0))
    End Sub

    ''' <summary>One activity value per minute: the mean over the minute's samples of |length - 1 g| (under 0.2 g counts 0)
    ''' times 10000; a minute with a swing of 1 g on every other sample gives (sqrt 2 - 1) / 2. Minutes the device did not
    ''' record are filled with 0 and temperature -99999.</summary>
    <Fact>
    Public Sub DownloadPerMinuteWithGapsFilled()
        Device("Pauses=" & t0.AddMinutes(2).ToString("s") & "+3")
        Dim info As New WatchInfo, data(0) As Integer, n As Integer, temp(0) As Single
        Assert.True(rd.ReadDataUnCompressed(info, data, n), rd.GetErrorMsg())
        Assert.True(rd.ReadDataChannel(4, info, temp, n), rd.GetErrorMsg())
        Assert.Equal({2071, 0, 0, 0, 0, 0, 4014, 0, 2071, 0}, data.Take(10).ToArray())
        Assert.Equal({False, False, True, True, True, False, False, False, False, False}, temp.Take(10).Select(Function(v) v = -99999).ToArray())
        Assert.InRange(temp(0), 27000, 31000)
        Assert.InRange(temp.Length, 11, 12)
    End Sub

    <Fact>
    Public Sub StartWatchAndTurnOff()
        Device("SessionId=0")
        Assert.True(rd.StartWatch(New WatchInfo), rd.GetErrorMsg())
        Dim st = ReadState(state)
        Assert.Equal({"42", "2013", "0", "25", "4"}, {st("SessionId"), st("LockCode"), st("DelayStart"), st("Rate"), st("Range")})
        Assert.InRange((Now - Date.Parse(st("RecordingFrom"))).TotalSeconds, 0, 5)
        rd.TurnOff()
        Assert.Equal({UInteger.MaxValue.ToString(), "OM_LED_OFF"}, {ReadState(state)("DelayStart"), ReadState(state)("Led")})
    End Sub

    ''' <summary>A device locked with the code the program uses is unlocked and configured after its self-test; one locked
    ''' with another code is refused.</summary>
    <Fact>
    Public Sub ConfigureAndStartWatchUnlocksAndSelfTests()
        Device("LockCode=2013", "ClockOffsetSeconds=-3600")
        Assert.True(rd.ConfigureAndStartWatch(New WatchInfo), rd.GetErrorMsg())
        Assert.InRange(CInt(ReadState(state)("ClockOffsetSeconds")), -2, 2)
        rd.CloseReader()
        Device("LockCode=1111")
        Assert.False(rd.ConfigureAndStartWatch(New WatchInfo))
        Assert.Equal("Device is locked", rd.GetErrorMsg())
    End Sub

    <Fact>
    Public Sub ConfigureAndStartWatchRefusesAFailedMemoryHealth()
        Device("MemoryHealth=1")
        Assert.False(rd.ConfigureAndStartWatch(New WatchInfo))
        Assert.Contains("Memory health: FAILED", rd.GetErrorMsg())
    End Sub
End Class

Public Class SpectrumTests
    Implements IDisposable
    Private ReadOnly state As String = Path.GetTempFileName()
    Private ReadOnly rd As New Reader.Reader

    Public Sub New()
        Environment.SetEnvironmentVariable("MELRALIA_STATE", state)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        rd.CloseReader()
        File.Delete(state)
    End Sub

    Private Shared Function Seconds(ByVal d As Date) As Integer
        Return CInt((d - New Date(1970, 1, 1)).TotalSeconds)
    End Function

    ''' <summary>Logger S0012345 recording 1-minute epochs since 02:00 yesterday, then the dock opened.</summary>
    Private Sub Logger(ParamArray more() As String)
        Dim start = Date.Today.AddDays(-1).AddHours(2)
        WriteState(state, {"Serial=S0012345", "Identity=S0012345", "Age=40", "Gender=M", "EpochSeconds=60", "BattLifeDays=160",
                           "Start=" & Seconds(start), "End=" & Seconds(start.AddDays(14))}.Concat(more).ToArray())
        rd.SetWatchType("Spectrum")
        rd.OpenReader(0)
    End Sub

    <Fact>
    Public Sub PortAndWatchOnReader()
        Logger("DockConnected=0")
        Assert.False(rd.IsPortAvailable(0))
        Logger("LoggerPresent=0")
        Assert.True(rd.IsPortAvailable(0))
        Assert.False(rd.IsWatchOnReader())
        Logger()
        Assert.True(rd.IsWatchOnReader())
    End Sub

    <Fact>
    Public Sub ReadInfo()
        Logger()
        Dim info As New WatchInfo
        Assert.True(rd.ReadInfo(info), rd.GetErrorMsg())
        Assert.Equal({"S0012345", "S0012345", "0012345", "Spectrum", "M"}, {info.UnitID, info.SubjectID, info.SerialNumber, info.WatchType, info.Gender})
        Assert.Equal({40, 4, 160}, {info.Age, info.Epoch, info.BatteryLife})
        Assert.InRange(info.SampleCount, Int((Now - Date.Today.AddDays(-1).AddHours(2)).TotalMinutes) - 1, Int((Now - Date.Today.AddDays(-1).AddHours(2)).TotalMinutes))
        Assert.Equal({Date.Today.AddDays(-1).ToString("MM/dd/yy", En), "02:00"}, {info.StartDate, info.StartTime})
    End Sub

    ''' <summary>Activity and wrist status come one per epoch, side by side; the logger was off the wrist 02:00-02:30.</summary>
    <Fact>
    Public Sub DownloadActivityAndWristStatus()
        Logger()
        Dim info As New WatchInfo, data(0) As Integer, n As Integer, wrist(0) As Single, act(0) As Single
        Assert.True(rd.ReadDataUnCompressed(info, data, n), rd.GetErrorMsg())
        Assert.Equal(info.SampleCount, n)
        Assert.True(rd.ReadDataChannel(2, info, wrist, n))
        Assert.True(rd.ReadDataChannel(1, info, act, n))
        Assert.Equal(data.Select(Function(v) CSng(v)), act)
        Assert.Equal({0!, 0!, 1!}, {wrist(0), wrist(29), wrist(30)})
        Assert.Equal({0, 0, 0}, {data(0), data(29), If(data(30) > 0, 0, 1)})
    End Sub

    ''' <summary>The logger clock is set to the given start; recording begins 3 minutes later for 14 days.</summary>
    <Fact>
    Public Sub StartWatchAndConfigureAndStart()
        Logger()
        Dim info As New WatchInfo With {.SubjectID = "S0012345", .Age = 33, .Gender = "F", .Epoch = 4, .StartDate = "03/15/24", .StartTime = "09:00"}
        Assert.True(rd.StartWatch(info), rd.GetErrorMsg())
        Dim st = ReadState(state)
        Assert.Equal({Seconds(#3/15/2024 9:03:00 AM#).ToString(), Seconds(#3/29/2024 9:00:00 AM#).ToString(), "60", "33"}, {st("Start"), st("End"), st("EpochSeconds"), st("Age")})
        Assert.InRange(CInt(st("ClockOffsetSeconds")) - (Seconds(#3/15/2024 9:00:00 AM#) - Seconds(Now)), -2, 2)
        info.SubjectID = "P-1001"
        Assert.True(rd.ConfigureAndStartWatch(info), rd.GetErrorMsg())
        Assert.Equal("P-1001", ReadState(state)("Identity"))
    End Sub

    ''' <summary>Status handling: an empty dock is no error; a corrupted configuration is a parse error with the status text.</summary>
    <Fact>
    Public Sub StatusErrors()
        Logger("LoggerPresent=0")
        Assert.False(rd.ReadInfo(New WatchInfo))
        Assert.False(rd.bParseError())
        Assert.Equal("Place Spectrum watch in reader and check alignment.", rd.GetErrorMsg())
        Logger("CorruptConfig=1")
        Assert.False(rd.ReadInfo(New WatchInfo))
        Assert.True(rd.bParseError())
        Assert.Contains("configuration failed its check", rd.GetErrorMsg())
    End Sub

    ''' <summary>A reset warning (10026) is accepted; a communication error (3001) is retried.</summary>
    <Fact>
    Public Sub AcceptedWarningsAndRetries()
        Logger("Resets=2", "CommErrors=1")
        Dim info As New WatchInfo
        Assert.True(rd.ReadInfo(info), rd.GetErrorMsg())
        Assert.Equal(2, info.WasReset)
        Assert.Equal("0", ReadState(state)("CommErrors"))
        Assert.True(rd.ChangeBattery("03/15/24"))
    End Sub
End Class
