Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports EllaNex
Imports EllaNex.Common

''' <summary>The upload service stand-in (UploadServiceStandIn) and the ActiWatch dock (reader on COM5, free port, temp state);
''' the Spectrum and AX3 stand-ins on temp state files.</summary>
Public Class DeviceFixture
    Implements IDisposable
    Public ReadOnly Service As New UploadServiceStandIn, Dock As String = Path.GetTempFileName()
    Public ReadOnly Spectrum As String = Path.GetTempFileName(), AX3 As String = Path.GetTempFileName()
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "wup" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dockProc As Process

    Public Sub New()
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start() : Dim port = CType(l.LocalEndpoint, IPEndPoint).Port : l.Stop()
        Dim psi As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ActiWatchDock.exe")) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables("ACTIWATCH_PORT") = port.ToString() : psi.EnvironmentVariables("ACTIWATCH_STATE") = Dock
        dockProc = Process.Start(psi)
        dockProc.StandardOutput.ReadLine()
        Environment.SetEnvironmentVariable("MSCOMM_PORT5", "127.0.0.1:" & port)
        Environment.SetEnvironmentVariable("MELRALIA_STATE", Spectrum)
        Environment.SetEnvironmentVariable("OMAPI_STATE", AX3)
        Directory.CreateDirectory(Dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dockProc.Kill()
        Service.Dispose()
        For Each f In {Dock, Spectrum, AX3} : File.Delete(f) : Next
        Directory.Delete(Dir, True)
    End Sub
End Class

''' <summary>The Devices and Upload menus of the main window, through its handlers, against the stand-ins.</summary>
Public Class EllaNexDeviceTests
    Implements IClassFixture(Of DeviceFixture), IDisposable
    Private ReadOnly fx As DeviceFixture
    Private ReadOnly frm As New STUploader
    ''' <summary>Every dialog shown: "caption: message".</summary>
    Private ReadOnly shown As New List(Of String)
    ''' <summary>Button to press in a dialog, from its caption and message; default OK (or Select).</summary>
    Private answer As Func(Of String, String) = Function(d) Nothing
    Private ReadOnly En As New Globalization.CultureInfo("en-US")
    Private Shared subjects As Integer
    Private Shared timer As Timer, current As EllaNexDeviceTests

    Public Sub New(ByVal f As DeviceFixture)
        fx = f
        Services.Url = f.Service.Url
        KV_USER = "admin@example.com" : KV_PWD = "secret1" : KV_COMPORT = 5 : KV_DIRECTORY = f.Dir : KV_AUTOUPLOAD = True
        bUploading = False : No60Hour = False : ForceFile = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' As STUploader_Closing does: the reader goes (an AX3 left open keeps the device from the next one).
        CType(GetType(STUploader).GetField("ReadWatch", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Reader.Reader).CloseReader()
        If frm.frmreporthtml IsNot Nothing Then frm.frmreporthtml.Dispose()
        frm.Dispose()
        current = Nothing
    End Sub

    Private Shared Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        If current IsNot Nothing Then current.AnswerDialogs()
    End Sub

    Private Sub AnswerDialogs()
        For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' The AX3 wait dialog closes by itself once the device is attached.
            If d Is frm OrElse Not d.Modal OrElse TypeOf d Is ThreadedCenteredMessageBox.frmWaitWatch Then Continue For
            Dim msg = String.Join("|", d.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(d))).Where(Function(s) s <> "" AndAlso s <> d.Text))
            shown.Add(d.Text & ": " & msg)
            Dim want = If(answer(d.Text & ": " & msg), "OK")
            If want.Contains("/") Then ' a file dialog: the file name goes into its editable combo box
                AllControls(d).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = want
                want = "Open"
            End If
            Dim btn = AllControls(d).OfType(Of Button).FirstOrDefault(Function(b) b.Text = want OrElse (want = "OK" AndAlso b.Text = "Select"))
            If btn IsNot Nothing Then btn.PerformClick() Else d.DialogResult = DialogResult.OK
        Next
    End Sub

    ''' <summary>Starts answering dialogs on the thread that runs the handlers.</summary>
    Private Sub Watching()
        current = Me
        If timer IsNot Nothing Then Return
        timer = New Timer With {.Interval = 200, .Enabled = True}
        AddHandler timer.Tick, AddressOf Tick
    End Sub

    ''' <summary>Selects the list's row whose first column is text (the list needs its window for that).</summary>
    Private Sub Pick(ByVal l As ListView, ByVal text As String)
        l.Handle.ToString()
        l.Items.Cast(Of ListViewItem).First(Function(i) i.Text = text).Selected = True
    End Sub

    Private Sub Menu(ByVal m As MenuItem)
        Watching()
        m.PerformClick()
    End Sub

    Private Sub Click(ByVal b As Button)
        Watching()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>A new subject in the monitoring program (schedule Mon/Thu); returns its Subject ID.</summary>
    Private Function NewSubject() As String
        subjects += 1
        Dim s = "E" & subjects & Guid.NewGuid().ToString("N").Substring(0, 4)
        Assert.True(Services.AddNewST2(KV_USER, KV_PWD, s, "Eve", "Fox", 0, 0, "", True, #3/4/1980#, 1, 2, False) > 0)
        Return s
    End Function

    Private Function NSubject(ByVal s As String) As Integer
        Dim n = 0
        Services.IsSubject(KV_USER, KV_PWD, s, n, "", "", "", "", False, 0, 0, 0, "")
        Return n
    End Function

    ''' <summary>The ActiWatch on the reader: serial, subject line and start (minutes ago), battery fitted (days ago).</summary>
    Private Sub Watch(ByVal serial As Integer, ByVal minutes As Integer, Optional ByVal batteryDays As Integer = 30, Optional ByVal subject As String = Nothing)
        File.WriteAllLines(fx.Dock, {"Serial=" & serial, "Subject=" & If(subject, "F98" & serial).PadRight(16) & "42M", "Epoch=04",
                                     "Start=" & Now.AddMinutes(-minutes).ToString("dd/MM/yy HH:mm", En), "Battery=" & Now.AddDays(-batteryDays).ToString("dd/MM/yy", En)})
    End Sub

    Private Function DockState(ByVal key As String) As String
        Return File.ReadAllLines(fx.Dock).First(Function(l) l.StartsWith(key & "=")).Substring(key.Length + 1)
    End Function

    Private Function Assigned(ByVal unit As String) As String
        Dim n = 0, s = ""
        Return If(Services.GetUnitSchedule(KV_USER, KV_PWD, unit, n, s, "", "", 0, ""), s, Nothing)
    End Function

    <Fact>
    Public Sub AssignWatch()
        Dim s = NewSubject()
        Watch(20001, 5, subject:="OLD")
        Menu(frm.mnuAssignWatch)
        Pick(frm.lstAssignWatch, s)
        Click(frm.btnSelectSubject)
        Assert.Equal({s, "Fox", "Eve", "03/04/1980", "Driver", "Parole", "Monday/Thursday"},
                     {frm.lblSubject.Text, frm.lblLastName.Text, frm.lblFirstName.Text, frm.lblDOB.Text, frm.lblClass.Text, frm.lblClass2.Text, frm.lblSchedule.Text})
        Click(frm.btnInitialize)
        Assert.Equal("Configuring Watch Completed", frm.tbAssignWatchProgress.Text)
        Assert.Equal("F9820001", frm.lbAssignUnitID.Text)
        Assert.Equal(s, Assigned("F9820001"))
        Assert.StartsWith("F9820001 ", DockState("Subject"))
    End Sub

    ''' <summary>Whether a frame is set to show (Visible also asks the main window, not shown here).</summary>
    Private Shared Function Shows(ByVal c As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c))
    End Function

    ''' <summary>Cancel while Initialize waits for the watch: it stops, and the subject list is back.</summary>
    <Fact>
    Public Sub AssignWatch_CancelStopsInitialize()
        Dim s = NewSubject()
        File.WriteAllLines(fx.Dock, {"OnReader=0"})
        answer = Function(d)
                     If shown.Count > 1 Then Return "Cancel"
                     Click(frm.btnInitCancel)
                     Return Nothing
                 End Function
        Menu(frm.mnuAssignWatch)
        Pick(frm.lstAssignWatch, s)
        Click(frm.btnSelectSubject)
        frm.dudWatchType.SelectedItem = "ActiWatch"
        Click(frm.btnInitialize)
        Assert.Equal({"No Watch: Place Watch on reader with the green dots aligned."}, shown)
        Assert.Equal("Initialization Cancelled", frm.tbAssignWatchProgress.Text)
        Assert.Equal({True, False}, {Shows(frm.gbAssignSubject), Shows(frm.gbInitializeWatch)})
    End Sub

    ''' <summary>A click on a column heading sorts the list by it (text from Z to A, as LstSort does), a second reverses it.</summary>
    <Fact>
    Public Sub ColumnClickSortsAndASecondReverses()
        NewSubject() : NewSubject()
        Menu(frm.mnuAssignWatch)
        frm.lstAssignWatch.Handle.ToString() ' the list sorts once it has its window
        Dim ids = Function() frm.lstAssignWatch.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
        Dim onColumnClick = GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        onColumnClick.Invoke(frm.lstAssignWatch, {New ColumnClickEventArgs(0)})
        Dim first = ids()
        Assert.Equal(first.OrderByDescending(Function(i) i), first)
        onColumnClick.Invoke(frm.lstAssignWatch, {New ColumnClickEventArgs(0)})
        first.Reverse()
        Assert.Equal(first, ids())
    End Sub

    ''' <summary>An initialized ActiWatch recording for the given minutes, assigned to a new subject; returns the subject.</summary>
    Private Function AssignedWatch(ByVal serial As Integer, ByVal minutes As Integer, Optional ByVal batteryDays As Integer = 30) As String
        Dim s = NewSubject()
        Watch(serial, minutes, batteryDays)
        Assert.True(Services.AssignWatch(KV_USER, KV_PWD, NSubject(s), "F98" & serial, Now.AddMinutes(-minutes).ToString("MM/dd/yy hh:mmtt", En)))
        Return s
    End Function

    Private Function Report() As String
        Return String.Join(" ", AllControls(frm.frmreporthtml).Select(Function(c) c.Text))
    End Function

    <Fact>
    Public Sub UploadFromActiWatch()
        Dim s = AssignedWatch(20002, 4300)
        File.AppendAllLines(fx.Dock, {"WasReset=0001"})
        frm.mnuEnableDisplay.Checked = True
        Menu(frm.mnuFromActiWatch)
        Assert.Contains(shown, Function(d) d.StartsWith("Analysis Response: Data ") AndAlso d.Contains("Receipt T"))
        Assert.Equal("Results for " & s & " - Eve Fox", frm.frmreporthtml.Text)
        Assert.True(frm.frmreporthtml.Visible)
        Assert.Contains("F9820002", Report())
        Assert.True(bAutodirty)
        Assert.Equal(Now.ToString("dd/MM/yy", En), DockState("Start").Substring(0, 8))
        Assert.False(bUploading)
    End Sub

    ''' <summary>Cancel as the download starts: the upload stops and the watch goes on recording.</summary>
    <Fact>
    Public Sub UploadFromActiWatch_Cancel()
        AssignedWatch(20010, 4300)
        Dim start = DockState("Start")
        AddHandler frm.lblUploadWatchProgress.TextChanged, Sub() If frm.lblUploadWatchProgress.Text = "Reading Watch ..." Then Click(frm.btnUploadCancel)
        Menu(frm.mnuFromActiWatch)
        Assert.Equal({"Upload Cancelled: Upload cancelled by user."}, shown)
        Assert.Equal(start, DockState("Start"))
        Assert.False(bUploading)
    End Sub

    <Fact>
    Public Sub ViewActiWatch()
        Dim s = AssignedWatch(20003, 90)
        Menu(frm.mnuViewActiWatch)
        Assert.Equal({"F9820003", s, "Eve", "Fox", "Assigned by STUploadManager", "Done"},
                     {frm.lblUploadUnitID.Text, frm.lblUploadSubject.Text, frm.lblUploadFirstName.Text, frm.lblUploadLastName.Text, frm.lblUploadWatchProgress.Text, frm.btnUploadCancel.Text})
        Assert.InRange(CInt(frm.lblUploadRecorded.Text), 90, 91)
    End Sub

    <Fact>
    Public Sub ChangeBattery()
        Watch(20004, 5, 200)
        Menu(frm.mnuBatActiWatch)
        Assert.Equal(Now.ToString("dd/MM/yy", En), DockState("Battery"))
        Assert.Contains(shown, Function(d) d.StartsWith("Change Battery: Battery fitted date of ActiWatch set to "))
    End Sub

    ''' <summary>MotionLogger stays disabled (Reader.bEnableLogger): its battery date can't be set.</summary>
    <Fact>
    Public Sub MotionLoggerDisabled()
        Menu(frm.mnuBatLogger)
        Assert.Contains(shown, Function(d) d.StartsWith("Change Battery: Cannot set battery fitted date."))
    End Sub

    <Fact>
    Public Sub UnassignAndRepair()
        Dim s = AssignedWatch(20005, 5)
        Menu(frm.mnuUnAssignWatch)
        Pick(frm.lstUnAssignWatch, "F9820005")
        Click(frm.btnUnAssignWatch)
        Assert.Null(Assigned("F9820005"))
        Menu(frm.mnuRepair)
        Pick(frm.lvDeleted, "F9820005")
        Click(frm.btnRepairAssignment)
        Assert.Equal("Repairing Assignment Successful", frm.tbRepairProgress.Text)
        Assert.Equal(s, Assigned("F9820005"))
    End Sub

    <Fact>
    Public Sub SixtyHourCheck()
        AssignedWatch(20006, 600)
        Menu(frm.mnuFromActiWatch)
        Assert.Contains(shown, Function(d) d.StartsWith("Schedule Error: Cannot upload when less than 60 hours of data."))
        Assert.False(bUploading)
    End Sub

    ''' <summary>The server refuses the upload (the subject left the program while the low-battery warning was up): its
    ''' reason is shown, and the data goes to a .wup file for manual upload.</summary>
    <Fact>
    Public Sub RefusedUploadGoesToWupFile()
        Dim s = AssignedWatch(20007, 4300, 175)
        answer = Function(d)
                     If d.StartsWith("Low Battery") Then Services.DeleteSTSubject(KV_USER, KV_PWD, NSubject(s))
                     Return Nothing
                 End Function
        Menu(frm.mnuFromActiWatch)
        Assert.Contains(shown, Function(d) d.StartsWith("Error: Uploading failed." & vbCrLf & "Subject " & s & " is not registered."))
        Dim wup = Directory.GetFiles(fx.Dir, s & " *.wup").Single()
        Assert.Equal({s, "F9820007", "F9820007"}, File.ReadAllLines(wup).Where(Function(l, i) i = 0 Or i = 4 Or i = 5))
    End Sub

    ''' <summary>A watch of a subject not yet in the program: the upload adds the subject with its e-mails.</summary>
    <Fact>
    Public Sub UploadFromANewSubjectsWatch_AddsTheSubject()
        Watch(20010, 4300, subject:="NEW10")
        answer = Function(d)
                     If Not d.StartsWith("AddSubject:") Then Return Nothing
                     Dim a = Application.OpenForms.OfType(Of AddSubject).Single()
                     a.tbAddFirstName.Text = "Nia" : a.tbAddLastName.Text = "Kerr" : a.tbAddDOB.Text = "05/06/1985"
                     For Each m In {"nia@example.com", "kerr@example.com"}
                         a.tbAddInputEmail.Text = m : a.btnAddAddEmail.PerformClick()
                     Next
                     Return "Add Subject"
                 End Function
        Menu(frm.mnuFromActiWatch)
        Dim n = 0, email = ""
        Services.IsSubject(KV_USER, KV_PWD, "NEW10", n, "", "", "", email, False, 0, 0, 0, "")
        Assert.Equal("nia@example.com;kerr@example.com", email)
    End Sub

    ''' <summary>Manual uploading writes the watch's data to a .wup file; Upload from File sends it and deletes it.</summary>
    <Fact>
    Public Sub UploadFromWupFile()
        Dim s = AssignedWatch(20008, 4300)
        KV_AUTOUPLOAD = False
        Menu(frm.mnuFromActiWatch)
        KV_AUTOUPLOAD = True
        Dim wup = Directory.GetFiles(fx.Dir, s & " *.wup").Single(), samples = File.ReadAllLines(wup).Length - 7
        answer = Function(d) If(d.StartsWith("Open: "), wup, Nothing)
        Menu(frm.mnuFromFile)
        Assert.Contains(shown, Function(d) d.StartsWith("Analysis Response: ") AndAlso d.Contains(s & " uploaded"))
        Assert.Equal({s, "Eve", "Fox", "F9820008", samples.ToString()}, {frm.lblUploadSubject.Text, frm.lblUploadFirstName.Text, frm.lblUploadLastName.Text, frm.lblUploadUnitID.Text, frm.lblUploadRecorded.Text})
        Assert.False(File.Exists(wup))
    End Sub

    ''' <summary>A new subject with the unit assigned from the given hours ago; the Spectrum and AX3 stand-ins start
    ''' fresh (Spectrum S0012345 recording for 3 days, AX3 X00042 recording from hours ago).</summary>
    Private Function AssignedUnit(ByVal unit As String, ByVal hours As Integer) As String
        Dim s = NewSubject()
        File.Delete(fx.Spectrum)
        File.WriteAllLines(fx.AX3, {"Id=42", "SessionId=42", "RecordingFrom=" & Now.AddHours(-hours).ToString("s")})
        Assert.True(Services.AssignWatch(KV_USER, KV_PWD, NSubject(s), unit, Now.AddHours(-hours).ToString("MM/dd/yy hh:mmtt", En)))
        Return s
    End Function

    ''' <summary>A result code of 1 ends the polling: a leading "*" (failure) is dropped from the text shown, and with no
    ''' receipt the user is told to see the e-mail.</summary>
    <Fact>
    Public Sub PollResultCodes()
        TaskID = "T999999"
        Watching()
        frm.PollResult()
        Assert.Equal({"Analysis Response: No upload with task T999999." & vbCrLf & vbCrLf & "No receipt available.  See email. "}, shown)
    End Sub

    ''' <summary>Results printed only, only the failed ones: the report is printed and its window closed, not shown.</summary>
    <Fact>
    Public Sub ResultPrintedWhenSet()
        Dim s = NewSubject(), fields = {s, Now.AddHours(-2).ToString("MM/dd/yy", En), Now.AddHours(-2).ToString("HH:mm", En), "", "F9820009", "F9820009", "0", "5", "7"}
        TaskID = Services.UploadData(KV_USER, KV_PWD, s & " test", String.Join("@", fields) & "@", "")
        frm.mnuEnableDisplay.Checked = False : frm.mnuEnablePrint.Checked = True : frm.mnuPrintFails.Checked = True
        Watching()
        frm.PollResult()
        Assert.StartsWith("Analysis Response: Data incomplete", shown.Single())
        Assert.True(frm.frmreporthtml.IsDisposed)
    End Sub

    <Fact>
    Public Sub ViewSpectrum()
        Dim s = AssignedUnit("S0012345", 72)
        Menu(frm.mnuViewSpectrum)
        Assert.Equal({"S0012345", s, "Assigned by STUploadManager", "N/A", "160 Days "}, {frm.lblUploadUnitID.Text, frm.lblUploadSubject.Text, frm.lblUploadWatchProgress.Text, frm.lblUploadRecorded.Text, frm.lblUploadLife.Text})
    End Sub

    <Fact>
    Public Sub ViewAX3()
        Dim s = AssignedUnit("X00042", 2)
        Menu(frm.mnuViewAX3)
        Assert.Equal({"X00042", s, "Assigned by STUploadManager"}, {frm.lblUploadUnitID.Text, frm.lblUploadSubject.Text, frm.lblUploadWatchProgress.Text})
    End Sub

    <Fact>
    Public Sub UploadFromSpectrum()
        Dim s = AssignedUnit("S0012345", 72)
        Menu(frm.mnuFromSpectrum)
        Assert.Contains(shown, Function(d) d.StartsWith("Analysis Response: ") AndAlso d.Contains(s & " uploaded"))
        Assert.Contains(shown, Function(d) d.StartsWith("Initialization: Spectrum is initialized."))
    End Sub

    <Fact>
    Public Sub UploadFromAX3()
        Dim s = AssignedUnit("X00042", 62)
        Menu(frm.mnuFromAX3)
        Assert.Contains(shown, Function(d) d.StartsWith("Analysis Response: ") AndAlso d.Contains(s & " uploaded"))
        Assert.Contains(shown, Function(d) d.StartsWith("Initialization: AX3 is initialized."))
    End Sub
End Class
