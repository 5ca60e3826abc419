Imports System.Diagnostics
Imports System.IO
Imports Microsoft.Win32
Imports MelmeVel

''' <summary>
''' A run of MelmeVel's jobs as the program joins them (TrayIcon's Load and timers, the user32 stand-in calling LLHooks'
''' callback, FromWatch) against the upload service stand-in, the ActiWatch dock program and the AX3/Spectrum stand-ins.
''' Message boxes and dialogs are answered with OK, and their captions are recorded.
''' </summary>
Public MustInherit Class MelmeVelRun
    Implements IDisposable

    Protected ReadOnly service As UploadServiceStandIn
    Protected ReadOnly dock As DockFixture
    Protected ReadOnly ax3State As String = Path.GetTempFileName(), spectrumState As String = Path.GetTempFileName()
    Protected ReadOnly wupDir As String = Path.Combine(Path.GetTempPath(), "melmevel-wup-" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly admin As EllaNex.us.talrotia.www.UploadService
    Protected ReadOnly seen As New List(Of String)
    Protected ReadOnly onCaption As New Dictionary(Of String, Action)
    Private ReadOnly answerer As New Windows.Forms.Timer With {.Interval = 100}
    Protected tray As TrayIcon

    Shared Sub New()
        UsePrivateRegistry()
    End Sub

    Protected Sub New(svc As UploadServiceStandIn, dk As DockFixture)
        service = svc : dock = dk
        admin = New EllaNex.us.talrotia.www.UploadService With {.Url = service.Url}
        MelmeVel.My.MySettings.Default("MelmeVel_us_talrotia_www_UploadService") = service.Url
        Environment.SetEnvironmentVariable("OMAPI_STATE", ax3State)
        Environment.SetEnvironmentVariable("MELRALIA_STATE", spectrumState)
        Directory.CreateDirectory(wupDir)
        Settings("User", "admin@example.com", "Pwd", "secret1", "ComPort", 7, "Directory", wupDir & "\", "AutoUpload", "True",
                 "DisplayResults", "True", "PrintResults", "False", "ClearReport", "True", "STHome", "False", "Scrollkey", "True")
        AddHandler answerer.Tick, AddressOf Answer
        answerer.Start()
        tray = New TrayIcon
        Common.frmTray = tray
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        answerer.Dispose()
        LLHooks.UnhookKeyboard()
        Common.bUploadingFlag = False
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        tray.Dispose()
        File.Delete(ax3State) : File.Delete(spectrumState)
        Directory.Delete(wupDir, True)
    End Sub

    Protected Shared Sub Settings(ParamArray nameValue() As Object)
        Using key = Registry.LocalMachine.CreateSubKey("Software\Talrotia")
            For i = 0 To nameValue.Length - 1 Step 2
                key.SetValue(CStr(nameValue(i)), nameValue(i + 1))
            Next
        End Using
    End Sub

    ''' <summary>Records each new modal window's caption, runs what onCaption holds for it, presses OK.</summary>
    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso x.Tag Is Nothing).ToList()
            f.Tag = "answered"
            seen.Add(f.Text)
            If onCaption.ContainsKey(f.Text) Then onCaption(f.Text)()
            Dim b = AllControls(f).OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = "OK")
            If b IsNot Nothing Then b.PerformClick() Else f.Close()
        Next
    End Sub

    ''' <summary>Runs the message loop until done() holds (false after the seconds given).</summary>
    Protected Shared Function Pump(done As Func(Of Boolean), seconds As Integer) As Boolean
        Dim until = Now.AddSeconds(seconds)
        Do Until done()
            If Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    Protected Shared Sub Press(key As String)
        Process.Start(New ProcessStartInfo("xdotool", "key " & key) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>A new ST subject with the unit assigned to it; returns the subject's name.</summary>
    Protected Function Assign(unit As String, Optional admin As EllaNex.us.talrotia.www.UploadService = Nothing) As String
        admin = If(admin, Me.admin)
        Dim name = "ST" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim id = admin.AddNewST2("admin@example.com", "secret1", name, "Eve", "Fox", 0, 0, "eve@example.com", False, #1/1/1980#, 0, 0, False)
        Assert.True(admin.AssignWatch("admin@example.com", "secret1", id, unit, Now.AddDays(-3).ToString("MM/dd/yy hh:mmtt", En)))
        Return name
    End Function

    ''' <summary>The ActiWatch on the dock, recording since hours ago; returns its unit id.</summary>
    Protected Function ActiWatch(hours As Integer, Optional serial As String = "12345", Optional batteryDays As Integer = 30) As String
        WriteState(dock.State, "Serial=" & serial, "Subject=F98" & serial & "        42M", "Epoch=04", "Start=" & Now.AddHours(-hours).ToString("dd/MM/yy HH:mm", En),
                   "Battery=" & Now.AddDays(-batteryDays).ToString("dd/MM/yy", En))
        Return "F98" & serial
    End Function

    ''' <summary>One FromWatch run of the given watch type, as TrayIcon's timer starts it.</summary>
    Protected Function Upload(type As String) As FromWatch
        tray.WatchType = type
        Dim x As New FromWatch, up As Boolean, report As ReportHTML = Nothing
        x.FromWatch(tray, up, report)
        Return x
    End Function

End Class

<Collection("Forms")>
Public Class MelmeVelTests
    Inherits MelmeVelRun
    Implements IClassFixture(Of UploadServiceStandIn), IClassFixture(Of DockFixture)

    Public Sub New(svc As UploadServiceStandIn, dk As DockFixture)
        MyBase.New(svc, dk)
    End Sub

    <Fact>
    Public Sub StartsToTheTray_HookInstalled_FormHiddenAfterFirstTick()
        Using key = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
            key.DeleteSubKeyTree("Talrotia", False)
        End Using
        tray.Show()
        Assert.Same(tray, Common.frmTray)
        Assert.NotEqual(0, LLHooks.KeyboardHandle)
        Assert.True(tray.MelmeVel.Visible)
        Assert.True(tray.ctxNotify.MenuItems(1).DefaultItem)
        Assert.True(Pump(Function() Not tray.Visible, 5))
        Assert.NotNull(Registry.LocalMachine.OpenSubKey("Software\Talrotia"))
    End Sub

    <Fact>
    Public Sub TrayMenu_DisableUnhooks_EnableHooks_ExitRefusedWhileUploading()
        tray.Show()
        tray.mnuDisable.PerformClick()
        Assert.Equal(0, LLHooks.KeyboardHandle)
        Assert.True(tray.ctxNotify.MenuItems(0).DefaultItem)
        tray.WatchType = "none"
        Press("Pause")
        Pump(Function() False, 2)
        Assert.Equal("none", tray.WatchType)
        tray.mnuEnable.PerformClick()
        Assert.NotEqual(0, LLHooks.KeyboardHandle)
        Assert.True(tray.ctxNotify.MenuItems(1).DefaultItem)
        Common.bUploadingFlag = True
        tray.mnuExit.PerformClick()
        Assert.True(Pump(Function() seen.Contains("Error"), 5))
        Assert.NotEqual(0, LLHooks.KeyboardHandle)
        Assert.True(tray.MelmeVel.Visible)
    End Sub

    ''' <summary>The hotkey goes from the X display through the user32 stand-in into LLHooks' callback, which arms
    ''' TrayIcon's timer; its tick runs FromWatch: read, upload, result, watch restarted.</summary>
    <Theory>
    <InlineData("Scroll_Lock", "ActiWatch")>
    <InlineData("F12", "AX3")>
    <InlineData("Pause", "Spectrum")>
    Public Sub HotkeyUploadsTheWatchOnTheReader(key As String, type As String)
        Dim unit As String
        Select Case type
            Case "ActiWatch" : unit = ActiWatch(72)
            Case "AX3" : unit = "X00042" : WriteState(ax3State, "Plugged=1", "Id=42", "SessionId=42", "RecordingFrom=" & Now.AddDays(-3).ToString("s"))
            Case Else : unit = "S0012345" : WriteState(spectrumState, "Serial=S0012345", "Identity=S0012345")
        End Select
        Dim subject = Assign(unit)
        tray.Show()
        Assert.True(Pump(Function() Not tray.Visible, 5))
        Press(key)
        Assert.True(Pump(Function() seen.Contains("Initialization") AndAlso Not Common.bUploadingFlag, 120), String.Join(", ", seen))
        Assert.Equal(type, tray.WatchType)
        Assert.Equal({"Analysis Response", "Initialization"}, seen)
        Dim report = Application.OpenForms.OfType(Of ReportHTML).Single()
        Assert.StartsWith("Results for " & subject, report.Text)
        Assert.Contains("PASS", report.Body)
        Assert.Equal(unit, tray.lbUnit.Text)
    End Sub

    ''' <summary>The result is printed as the registry says; the report's menu clears and prints; TrayIcon's tmrClear
    ''' closes it 20 seconds after the upload.</summary>
    <Fact>
    Public Sub ReportWindow_PrintsClearsAndClosesAfter20Seconds()
        Settings("PrintResults", "True")
        Assign(ActiWatch(72))
        Dim jobs = Function() Process.Start(New ProcessStartInfo("lpstat", "-W completed -o") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
        Dim before = jobs()
        tray.Show()
        Assert.True(Pump(Function() Not tray.Visible, 5))
        Press("Scroll_Lock")
        Assert.True(Pump(Function() seen.Contains("Initialization") AndAlso Not Common.bUploadingFlag, 120), String.Join(", ", seen))
        Dim done = Now
        Assert.Equal({"Analysis Response", "Initialization"}, seen)
        Dim report = Application.OpenForms.OfType(Of ReportHTML).Single()
        report.mnuClear.PerformClick()
        Assert.Equal("Report", report.Text)
        report.mnuPrint.PerformClick()
        Assert.True(Pump(Function() jobs() >= before + 2, 30), "print jobs")
        Assert.True(Pump(Function() report.IsDisposed, 30))
        Assert.InRange((Now - done).TotalSeconds, 18, 30)
    End Sub

    <Fact>
    Public Sub Refused_Under60HoursOfData()
        Assign(ActiWatch(59))
        Dim watch = File.ReadAllText(dock.State)
        Upload("ActiWatch")
        Assert.Equal({"Schedule Error"}, seen)
        Assert.Equal(watch, File.ReadAllText(dock.State))
    End Sub

    <Fact>
    Public Sub Refused_WatchNotAssigned()
        ActiWatch(72, "54321")
        Upload("ActiWatch")
        Assert.Equal({"Missing Assignment"}, seen)
    End Sub

    ''' <summary>Without two server dates the local clock is used after a warning, and the run goes on.</summary>
    <Fact>
    Public Sub ServerDateMissing_WarnsAndUsesTheLocalClock()
        Assign(ActiWatch(72))
        Settings("Pwd", "wrong")
        Dim x = Upload("ActiWatch")
        Assert.Equal({"Error Retreiving Date", "Missing Assignment"}, seen)
        Assert.InRange((Now - x.NowDate).TotalSeconds, 0, 60)
    End Sub

End Class

''' <summary>Has a service of its own, which the test stops (a second service started beside the first breaks it).</summary>
<Collection("Forms")>
Public Class MelmeVelUploadFailureTests
    Inherits MelmeVelRun
    Implements IClassFixture(Of DockFixture)

    Public Sub New(dk As DockFixture)
        MyBase.New(New UploadServiceStandIn, dk)
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        If Not seen.Contains("Low Battery") Then service.Dispose()
    End Sub

    ''' <summary>When the upload can't be made (the service gone after the low-battery warning), the data is offered as
    ''' a .wup file for manual upload, and the watch is restarted.</summary>
    <Fact>
    Public Sub FailedUpload_WritesAWupFile()
        Dim subject = Assign(ActiWatch(72, batteryDays:=170))
        onCaption("Low Battery") = AddressOf service.Dispose
        Upload("ActiWatch")
        Assert.Equal({"Low Battery", "Error", "File Created", "Initialization"}, seen)
        Dim lines = File.ReadAllLines(Directory.GetFiles(wupDir, subject & " *.wup").Single())
        Assert.Equal({subject, "F9812345"}, {lines(0), lines(5)})
    End Sub
End Class
