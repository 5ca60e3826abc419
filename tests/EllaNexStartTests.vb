Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports EllaNex

''' <summary>The upload service stand-in (stubs/UploadService), started on a free port with its own data file.</summary>
Public Class UploadServiceStandIn
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly proc As Process
    Public ReadOnly dataFile As String = Path.Combine(Path.GetTempPath(), "ellanex-tests-" & Guid.NewGuid().ToString("N") & ".xml")

    Public Sub New()
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim exe = Directory.GetFiles(Path.Combine(root, "stubs", "UploadService", "bin"), "UploadService.exe", SearchOption.AllDirectories).
            OrderBy(Function(f) File.GetLastWriteTimeUtc(f)).Last()
        proc = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" -port {port} -data ""{dataFile}""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Do
            Dim line = proc.StandardOutput.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException("The upload service stand-in did not start.")
            If line.StartsWith("listening on") Then Exit Do
        Loop
        Url = $"http://127.0.0.1:{port}/UploadService.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        proc.Kill()
        proc.WaitForExit()
        proc.Dispose()
        File.Delete(dataFile)
    End Sub
End Class

''' <summary>EllaNex's start (STUploader_Load) with its Security, User and Access dialogs, against the stand-in.</summary>
Public Class EllaNexStartTests
    Implements IClassFixture(Of UploadServiceStandIn)

    Private Const Password As String = "abc123"

    Shared Sub New()
        UsePrivateRegistry()
    End Sub

    Public Sub New(service As UploadServiceStandIn)
        Common.Services.Url = service.Url
        Using software = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
            software.DeleteSubKeyTree("Talrotia", False)
        End Using
    End Sub

    ''' <summary>
    ''' Shows a new main window; each modal dialog its Load opens is named in the list returned (message boxes by their
    ''' caption) and handed once to answer. Checks the main window then stands with its menu bar and logo panel.
    ''' </summary>
    Private Shared Function Start(answer As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String), handled As New HashSet(Of Form)
        Dim main As New STUploader
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso f.Visible AndAlso handled.Add(f) Then
                                           seen.Add(If(f.GetType().Namespace = "EllaNex", f.GetType().Name, "MsgBox " & f.Text))
                                           answer(f)
                                       End If
                                   Next
                               End Sub
            t.Start()
            main.Show()
        End Using
        Try
            Assert.True(main.Visible)
            Assert.Equal({"Options", "Subjects", "Officers", "Devices", "Upload", "Reports", "UA Results", "Holidays", "Help"},
                         main.Menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text.Replace("&", "")).ToArray())
            Assert.True(main.pnlVersion.Visible)
        Finally
            For Each f In Application.OpenForms.Cast(Of Form).ToList()
                f.Close()
            Next
            main.Dispose()
        End Try
        Return seen
    End Function

    Private Shared Function RegistryValue(name As String) As Object
        Using key = Registry.LocalMachine.OpenSubKey("Software\Talrotia")
            Return key.GetValue(name)
        End Using
    End Function

    <Fact>
    Public Sub FirstStartAsksSecurityPasswordAndUser_NextStartAsksAccessOnly()
        Dim stillAsking As Boolean
        Dim seen = Start(Sub(f)
                             If TypeOf f Is Security Then
                                 ' Cancel with no password set keeps the dialog asking.
                                 Dim s = CType(f, Security)
                                 Later(500, Sub()
                                                stillAsking = s.Visible
                                                s.tbNewPwd.Text = Password
                                                s.tbConfirmPwd.Text = Password
                                                s.cmdOK.PerformClick()
                                            End Sub)
                                 s.BeginInvoke(Sub() s.cmdCancel.PerformClick())
                             ElseIf TypeOf f Is User Then
                                 Dim u = CType(f, User)
                                 u.tbUser.Text = "admin@example.com"
                                 u.tbPwd.Text = "secret1"
                                 u.cmdOK.PerformClick()
                             Else
                                 f.Close()
                             End If
                         End Sub)
        Assert.True(stillAsking)
        Assert.Equal({"Security", "MsgBox Security Password", "User"}, seen)
        Assert.Equal(Common.Hash(Password).ToString(), RegistryValue("Access").ToString())
        Assert.Equal("admin@example.com", RegistryValue("User"))
        Assert.Equal("secret1", RegistryValue("Pwd"))

        seen = Start(Sub(f)
                         If TypeOf f Is Access Then
                             CType(f, Access).tbAccess.Text = Password
                             CType(f, Access).cmdOK.PerformClick()
                         End If
                     End Sub)
        Assert.Equal({"Access"}, seen)
    End Sub

    <Fact>
    Public Sub RefusedWebLoginIsReported_AndAWrongSecurityPasswordIsRefused()
        Using key = Registry.LocalMachine.OpenSubKey("SOFTWARE", True).CreateSubKey("Talrotia")
            key.SetValue("Access", Common.Hash(Password))
            key.SetValue("User", "admin@example.com")
            key.SetValue("Pwd", "not-the-password")
        End Using
        Dim stillAsking As Boolean
        Dim seen = Start(Sub(f)
                             If TypeOf f Is Access Then
                                 Dim a = CType(f, Access)
                                 a.tbAccess.Text = "wrong-one"
                                 a.cmdOK.PerformClick()
                                 stillAsking = a.Visible AndAlso a.tbAccess.Text = ""
                                 a.tbAccess.Text = Password
                                 a.cmdOK.PerformClick()
                             Else
                                 f.Close()
                             End If
                         End Sub)
        Assert.Equal({"MsgBox Cannot Validate", "Access"}, seen)
        Assert.True(stillAsking)
    End Sub

    <Fact>
    Public Sub CancelAtTheAccessPasswordEndsTheProgram()
        Using key = Registry.LocalMachine.OpenSubKey("SOFTWARE", True).CreateSubKey("Talrotia")
            key.SetValue("Access", Common.Hash(Password))
            key.SetValue("User", "admin@example.com")
            key.SetValue("Pwd", "secret1")
        End Using
        ' Cancel ends the process, so the program runs in one of its own, on this registry.
        Using p = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EllaNex.exe")}""") With {.UseShellExecute = False})
            Dim xdotool = Sub(args As String) Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False}).WaitForExit()
            For i = 1 To 100
                If p.WaitForExit(200) Then Exit For
                ' With no stand-in at the configured address the login is refused first.
                xdotool("search --name ""^Cannot Validate$"" key --window %1 Return")
                xdotool("search --name ""^Enter Security Password$"" key --window %1 Escape")
            Next
            Dim ended = p.HasExited
            If Not ended Then p.Kill()
            Assert.True(ended)
        End Using
    End Sub
End Class
