Imports System.Data
Imports System.IO
Imports System.Linq
Imports EllaNex
Imports EllaNex.Common

''' <summary>The upload service stand-in on a free port with its own data file, for one test class.</summary>
Public Class EllaNexService
    Implements IDisposable
    Public ReadOnly DataFile As String = Path.GetTempFileName()
    Private ReadOnly p As Process

    Public Sub New()
        File.Delete(DataFile)
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "stubs", "UploadService")) : root = Path.GetDirectoryName(root.TrimEnd("/"c, "\"c)) : Loop
        Dim exe = Directory.GetFiles(Path.Combine(root, "stubs", "UploadService", "bin"), "UploadService.exe", SearchOption.AllDirectories)(0)
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start() : Dim port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        p = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" -port {1} -data ""{2}""", exe, port, DataFile)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Do : Loop Until p.StandardOutput.ReadLine().StartsWith("listening")
        Services.Url = "http://127.0.0.1:" & port & "/UploadService.asmx"
    End Sub

    ''' <summary>The stand-in's stored state, as it saved it.</summary>
    Public Function Table(name As String) As DataRow()
        Dim ds As New DataSet
        ds.ReadXml(DataFile)
        Return ds.Tables(name).Rows.Cast(Of DataRow).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        p.Kill()
        File.Delete(DataFile)
    End Sub
End Class

''' <summary>
''' Options, Subjects and Officers menus of the main window, run through its own handlers from its start
''' (Load with a stored password, user and supervised mode) against the upload service stand-in.
''' </summary>
<Collection("EllaNex")>
Public Class EllaNexSubjectTests
    Implements IClassFixture(Of EllaNexService), IDisposable
    Private ReadOnly svc As EllaNexService
    Private ReadOnly f As STUploader
    ' Captions of the modal dialogs and message boxes that came up, in order.
    Private ReadOnly Seen As New List(Of String)
    ' What to do with the next dialogs; a message box with no answer queued gets OK.
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly handled As New Dictionary(Of Form, Date)
    Private WithEvents tmr As New Timer With {.Interval = 100}

    Public Sub New(svc As EllaNexService)
        Me.svc = svc
        GetRegistryValue("Access", 0) ' creates the key
        SetRegistryValue("Access", Hash("secret12"))
        SetRegistryValue("User", "admin@example.com")
        SetRegistryValue("Pwd", "secret1")
        SetRegistryValue("SupervisorMode", True)
        tmr.Start()
        f = New STUploader
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        For Each o In Application.OpenForms.Cast(Of Form).ToList() : o.Close() : Next
    End Sub

    ' Each new dialog gets the next queued answer, run after the tick so that it may click
    ' buttons that open further dialogs; one left open for 20 s is closed.
    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        For Each d In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal AndAlso o.Visible).ToList()
            If handled.ContainsKey(d) Then
                If (Now - handled(d)).TotalSeconds > 20 Then d.Close()
                Continue For
            End If
            handled(d) = Now
            Seen.Add(d.Text)
            If Answers.Count = 0 Then
                d.DialogResult = DialogResult.OK
            Else
                Dim a = Answers.Dequeue()
                d.BeginInvoke(Sub() a(d))
            End If
        Next
    End Sub

    Private Sub Answer(ParamArray a() As Action(Of Form))
        For Each x In a : Answers.Enqueue(x) : Next
    End Sub

    Private Shared ReadOnly Yes As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.Yes

    Private Function Subject(id As String) As DataRow
        Return svc.Table("Subject").FirstOrDefault(Function(r) CStr(r!Subject) = id)
    End Function

    ' A subject in the monitoring program, added through the service.
    Private Function NewSubject(id As String, last As String, Optional nClass As Integer = 0) As Integer
        Return Services.AddNewST2(KV_USER, KV_PWD, id, "Pat", last, 0, 1, "pat@example.com", False, #1/2/1970#, 1, nClass, True)
    End Function

    ' Fills the Add New Subject frame; the caller clicks Add.
    Private Sub FillNew(id As String)
        f.mnuAddNewSubject.PerformClick()
        f.tbAddSubject.Text = id
        f.tbAddFirstName.Text = "Lee"
        f.tbAddLastName.Text = "Ng" & id
        f.tbAddDOB.Text = "03/04/1981"
        f.cbAddClass2.SelectedIndex = 1
    End Sub

    <Theory>
    <InlineData("mnuAutoUpload", "AutoUpload")>
    <InlineData("mnuScrollKey", "Scrollkey")>
    <InlineData("mnuEnableDisplay", "DisplayResults")>
    <InlineData("mnuEnablePrint", "PrintResults")>
    <InlineData("mnuClearReport", "ClearReport")>
    <InlineData("mnuLabelPrinter", "LabelPrinter")>
    <InlineData("mnuMode", "SupervisorMode")>
    Public Sub Options_LocalToggle_IsKeptInTheRegistry(menu As String, key As String)
        Dim m = CType(GetType(STUploader).GetProperty(menu, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), MenuItem)
        Dim was = m.Checked
        m.PerformClick()
        Assert.Equal(Not was, m.Checked)
        Assert.Equal(m.Checked, CBool(GetRegistryValue(key, was)))
    End Sub

    <Fact>
    Public Sub Options_PrintFailsAndPrintPassed_ExcludeEachOtherAndTurnPrintingOn()
        If f.mnuEnablePrint.Checked Then f.mnuEnablePrint.PerformClick()
        If f.mnuPrintFails.Checked Then f.mnuPrintFails.PerformClick()
        f.mnuPrintFails.PerformClick()
        Assert.True(f.mnuEnablePrint.Checked)
        f.mnuPrintPassed.PerformClick()
        Assert.False(f.mnuPrintFails.Checked)
        Assert.Equal({"False", "True", "True"}, {GetRegistryValue("PrintFails", ""), GetRegistryValue("PrintPassed", ""), GetRegistryValue("PrintResults", "")})
    End Sub

    <Fact>
    Public Sub Options_ComPort_ChecksThePortAndStoresIt()
        f.mnuCom3.PerformClick()
        Assert.Equal(3, KV_COMPORT)
        Assert.Equal({f.mnuCom3}, f.mnuComPort.MenuItems.Cast(Of MenuItem).Where(Function(m) m.Checked))
        Assert.Equal("3", CStr(GetRegistryValue("ComPort", 0)))
    End Sub

    <Fact>
    Public Sub Options_DataDirectory_StoresTheChosenFolder()
        Dim dir = Path.GetTempPath().TrimEnd("/"c)
        Answer(Sub(d)
                   f.dlgDirectory.SelectedPath = dir
                   d.DialogResult = DialogResult.OK
               End Sub)
        f.mnuDirectory.PerformClick()
        Assert.Equal(dir & "\", KV_DIRECTORY)
        Assert.Equal(KV_DIRECTORY, GetRegistryValue("Directory", ""))
    End Sub

    <Fact>
    Public Sub Options_ChangeUser_StoresTheNewLogin()
        Answer(Sub(d)
                   CType(d, User).tbUser.Text = " other@example.com "
                   CType(d, User).tbPwd.Text = "pw2"
                   CType(d, User).cmdOK.PerformClick()
               End Sub)
        f.mnuUser.PerformClick()
        Assert.Equal({"other@example.com", "pw2"}, {KV_USER, KV_PWD})
        Assert.Equal("other@example.com", GetRegistryValue("User", ""))
    End Sub

    <Fact>
    Public Sub Options_SecurityPassword_RefusesAShortOneThenStoresTheHashTheAccessCheckAccepts()
        Answer(Sub(d)
                   Dim sec = CType(d, Security)
                   For Each pwd In {"abc12", " abc123 "}
                       sec.tbNewPwd.Text = pwd
                       sec.tbConfirmPwd.Text = "abc123"
                       sec.cmdOK.PerformClick()
                   Next
               End Sub)
        f.mnuSecurity.PerformClick()
        Assert.Equal({"Enter A Security Password", "Security password must be between 6 and 20 characters"}, Seen)
        Assert.Equal(Hash("abc123"), CLng(GetRegistryValue("Access", 0)))
        ' The start-up check: a wrong password is refused and cleared, the right one closes it.
        f.mnuMode.Checked = False
        Dim refused As Boolean
        Answer(Sub(d)
                   Dim a = CType(d, Access)
                   a.tbAccess.Text = "abc124"
                   a.cmdOK.PerformClick()
                   refused = a.Visible AndAlso a.tbAccess.Text = ""
                   a.tbAccess.Text = "abc123"
                   a.cmdOK.PerformClick()
               End Sub)
        Dim t = Stopwatch.StartNew()
        Call New Access With {.frmCaller = f}.ShowDialog()
        Assert.True(refused)
        Assert.InRange(t.Elapsed.TotalSeconds, 0, 15)
    End Sub

    <Theory>
    <InlineData("mnuNoEmail", "bNoEmail")>
    <InlineData("mnuUAMissed", "bUAMissed")>
    <InlineData("mnuUAFirst", "bUAFirst")>
    <InlineData("mnuForceSTHomeUA", "bUAMissedSTHome")>
    <InlineData("mnuMBNoSched", "bMBNoSched")>
    Public Sub Options_ServerOption_IsSetOnTheServer(menu As String, column As String)
        Dim m = CType(GetType(STUploader).GetProperty(menu, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), MenuItem)
        Dim was = m.Checked
        m.PerformClick()
        Assert.Equal(Not was, m.Checked)
        Assert.Equal(m.Checked, CBool(svc.Table("Account")(0)(column)))
    End Sub

    <Fact>
    Public Sub Options_STHomeWindow_SetsTheServersWindowMinutes()
        Answer(Sub(d)
                   CType(d, GetWindow).nupHours.Value = 2
                   CType(d, GetWindow).nupMinutes.Value = 30
                   CType(d, GetWindow).btnSelect.PerformClick()
               End Sub)
        f.mnuSTHomeWindow.PerformClick()
        Assert.Equal(150, CInt(svc.Table("Account")(0)!nWindowMinutes))
    End Sub

    <Fact>
    Public Sub Options_MobileBreathOptions_AreStoredForTheCustomer()
        Answer(Sub(d)
                   Dim mb = CType(d, MBOptions)
                   mb.chk2HrBAC.Checked = True
                   mb.chkNotSet.Checked = False
                   mb.chkFail.Checked = True
                   mb.btnDone.PerformClick()
               End Sub)
        f.mnuMBOptions.PerformClick()
        Dim o = svc.Table("Options").Single(Function(r) CInt(r!nTypeID) = 0)
        Assert.NotEqual(0, CInt(o!n2hr))
        Assert.Equal(4, CInt(o!nBACEmail) And 4)
    End Sub
End Class
