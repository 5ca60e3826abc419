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
        Assert.Equal({42, 4, 60, 1, 150}, {info.Age, info.Epoch, info.SampleCount, info.WasReset, info.BatteryLife})
        Dim start = Date.ParseExact(info.StartDate & " " & info.StartTime, "MM/dd/yy HH:mm", En)
        Assert.InRange((Now - start).TotalMinutes, 60, 62)
    End Sub
End Class
