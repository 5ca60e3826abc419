Imports System.Data
Imports System.Linq
Imports System.Reflection
Imports EllaNex
Imports EllaNex.Common

''' <summary>
''' Reports, UA Results (chain-of-custody forms), Holidays, Help and the STHome/MobileBreath part of the Devices menu,
''' run through the main window's own handlers against the upload service stand-in.
''' </summary>
Public Class EllaNexReportTests
    Implements IClassFixture(Of UploadServiceStandIn), IDisposable
    Private ReadOnly f As New STUploader
    ' "caption: message" of each modal dialog and message box that came up.
    Private ReadOnly Shown As New List(Of String)
    ' What to do with the next dialogs; one with nothing queued gets OK.
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly handled As New Dictionary(Of Form, Date)
    Private WithEvents tmr As New Timer With {.Interval = 100, .Enabled = True}
    Private Shared count As Integer

    Public Sub New(svc As UploadServiceStandIn)
        Services.Url = svc.Url
        KV_USER = "admin@example.com" : KV_PWD = "secret1"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        For Each o In Application.OpenForms.Cast(Of Form).ToList() : o.Close() : Next
        f.Dispose()
    End Sub

    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        For Each d In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal AndAlso o.Visible).ToList()
            ' One still open 15 s after its answer (a broken job) is closed, so the test ends.
            If handled.ContainsKey(d) Then
                If (Now - handled(d)).TotalSeconds > 15 Then d.Close()
                Continue For
            End If
            handled(d) = Now
            Shown.Add(d.Text & ": " & String.Join("|", d.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(d))).Where(Function(s) s <> "" AndAlso s <> d.Text)))
            Dim a = If(Answers.Count > 0, Answers.Dequeue(), Sub(x As Form) x.DialogResult = DialogResult.OK)
            d.BeginInvoke(Sub() a(d))
        Next
    End Sub

    Private Sub Answer(a As Action(Of Form))
        Answers.Enqueue(a)
    End Sub

    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Row(l As ListView, text As String) As ListViewItem
        Return l.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.Text = text)
    End Function

    ' Selects (the list needs its window for that) or ticks the row whose first column is text.
    Private Shared Sub Pick(l As ListView, text As String, Optional tick As Boolean = False)
        l.Handle.ToString()
        If tick Then Row(l, text).Checked = True Else Row(l, text).Selected = True
    End Sub

    Private Function Said(part As String) As Boolean
        Return Shown.Any(Function(s) s.Contains(part))
    End Function

    ' A new subject in the monitoring program: its Subject ID, and its number in n.
    Private Shared Function NewSubject(last As String, Optional ByRef n As Integer = 0) As String
        count += 1
        Dim s = "R" & count & Guid.NewGuid().ToString("N").Substring(0, 4)
        n = Services.AddNewST2(KV_USER, KV_PWD, s, "Ray", last, 0, 1, "", True, #3/4/1980#, 1, 1, True)
        Return s
    End Function

    Private Shared Function Device(id As Integer) As DataRow
        Dim ds As DataSet = Nothing
        Services.GetSTDeviceList2(KV_USER, KV_PWD, ds)
        Return ds.Tables(0).Rows.Cast(Of DataRow).First(Function(r) CInt(r!nDeviceID) = id)
    End Function

    <Fact>
    Public Sub Holidays_AddAMonthDayHoliday_EditIt_RemoveIt()
        f.mnuHolidays.PerformClick()
        Click(f.btnAddHoliday)
        f.Type.SelectedIndex = 1 : f.SelectMonth.SelectedIndex = 2 : f.SelectDay.Value = 5 : f.chkFix.Checked = True
        f.Description.Text = "Founders Day"
        Click(f.btnOKHolidays)
        Assert.Equal("March 5*", Row(f.lstholidays, "Founders Day").SubItems(1).Text)

        Pick(f.lstholidays, "Founders Day")
        Click(f.btnEditHoliday)
        Assert.Equal("Founders Day", f.Description.Text)
        f.SelectDay.Value = 6 : f.chkFix.Checked = False
        Click(f.btnOKHolidays)
        Assert.Equal("March 6", Row(f.lstholidays, "Founders Day").SubItems(1).Text)

        Pick(f.lstholidays, "Founders Day")
        Click(f.btnRemoveHoliday)
        Assert.Null(Row(f.lstholidays, "Founders Day"))
        Dim ds As DataSet = Nothing
        Services.GetHolidaysForCustomer(KV_USER, KV_PWD, ds)
        Assert.DoesNotContain(ds.Tables(0).Rows.Cast(Of DataRow), Function(r) CStr(r!Description) = "Founders Day")
    End Sub

    <Fact>
    Public Sub Holidays_APresetIsAddedOnce()
        f.mnuHolidays.PerformClick()
        Click(f.btnAddHoliday)
        Pick(f.lstPresets, "Labor Day")
        Click(f.btnOKHolidays)
        Assert.Equal("September on the 1st Monday", Row(f.lstholidays, "Labor Day").SubItems(1).Text)
        Click(f.btnAddHoliday)
        Pick(f.lstPresets, "Labor Day")
        Click(f.btnOKHolidays)
        Assert.True(Said("Preset 'Labor Day' already in holiday list."))
        Assert.Single(f.lstholidays.Items.Cast(Of ListViewItem), Function(i) i.Text = "Labor Day")
    End Sub

    <Fact>
    Public Sub WhenHoliday_MonthDay_OrdinalWeekday_WeekendFlag()
        Dim m = GetType(STUploader).GetMethod("WhenHoliday", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing,
                                              {GetType(Integer), GetType(Integer), GetType(Integer), GetType(Integer), GetType(Boolean), GetType(Integer)}, Nothing)
        Dim w = Function(a() As Object) CStr(m.Invoke(f, a))
        Assert.Equal("December 25*", w({11, 25, 0, 0, True, 0}))
        Assert.Equal("February on the 3rd Monday", w({1, 0, 2, 1, False, 1}))
        Assert.Equal("May on the Last Friday", w({4, 9, 4, 5, False, 1}))
        Assert.Equal("*", w({0, 1, 0, 0, True, 2}))
    End Sub

    <Fact>
    Public Sub Reports_OfficerCaseload_AsksTheOfficer()
        Dim n = 0, s = NewSubject("Caseload", n)
        Dim officer = Services.AddOfficer(KV_USER, KV_PWD, "Reed", "Ann", "P9", "E9", "reed@example.com")
        Services.AddOfficerAssignment(KV_USER, KV_PWD, officer, n)
        f.mnuGetReports.PerformClick()
        Dim r = Application.OpenForms.OfType(Of Reports).Single()
        r.lstReports.SelectedIndex = r.lstReports.Items.IndexOf("Officer Caseload")
        Answer(Sub(d)
                   Dim g = CType(d, GetOfficerArg)
                   ' Text that names no officer leaves no choice (on Windows typing it does so); Select refuses it.
                   g.cbOfficers.SelectedIndex = -1
                   g.cbOfficers.Text = "Nobody"
                   Click(g.btnSelect)
                   g.cbOfficers.SelectedValue = officer
                   Click(g.btnSelect)
               End Sub)
        Click(r.cmdDisplay)
        Assert.True(Said("Select Officer: Please select an officer from the list."))
        Assert.Contains("Reed, Ann</td><td>" & s & "<", f.frmreporthtml.Body)
    End Sub

    <Fact>
    Public Sub Reports_UploadHistory_AsksSubjectsAndDates()
        Dim s1 = NewSubject("History"), s2 = NewSubject("Other")
        For Each s In {s1, s2}
            Assert.NotEqual("", Services.UploadData(KV_USER, KV_PWD, s, s & "@01/01/26@10:00@4@x@U1@False@5", ""))
        Next
        f.mnuGetReports.PerformClick()
        Dim r = Application.OpenForms.OfType(Of Reports).Single()
        r.lstReports.SelectedIndex = r.lstReports.Items.IndexOf("Upload History")
        Answer(Sub(d)
                   Pick(CType(d, GetSubjectArg).lstSubjects, "History")
                   Click(CType(d, GetSubjectArg).btnSelect)
               End Sub)
        Answer(Sub(d)
                   CType(d, GetDateRange).dtpFrom.Value = Today.AddDays(-1)
                   Click(CType(d, GetDateRange).btnSelect)
               End Sub)
        Click(r.cmdDisplay)
        Dim body = f.frmreporthtml.Body
        Assert.Contains("Upload History " & Today.AddDays(-1).ToString("MM/dd/yyyy", culture), body)
        Assert.Contains("<td>" & s1 & "</td>", body)
        Assert.DoesNotContain(s2, body)
    End Sub

    <Fact>
    Public Sub UploadSchedule_ShowsTheSubjectsOfTheChosenDays()
        Dim s = NewSubject("Schedule")
        Answer(Sub(d)
                   CType(d, GetSchedule).dudSchedule.SelectedIndex = 1
                   Click(CType(d, GetSchedule).btnSelect)
               End Sub)
        f.mnuRepSchedule.PerformClick()
        Assert.Contains("Upload schedule Tuesday/Friday", f.frmreporthtml.Body)
        Assert.Contains("<td>" & s & "</td>", f.frmreporthtml.Body)
    End Sub

    <Fact>
    Public Sub CreateCOC_FindsTheSubjectByLastName()
        Dim s = NewSubject("Custody")
        Answer(Sub(d)
                   Dim p = CType(d, PrintCOC)
                   p.rbLastname.Checked = True
                   Answer(Sub(q)
                              CType(q, Search).tbLastName.Text = "Custo"
                              Click(CType(q, Search).cmdSearch)
                          End Sub)
                   Click(p.btnSearch)
                   Pick(p.lvCOC, s)
                   p.dudReason.SelectedIndex = 4
                   Click(p.btnPrint)
                   Click(p.btnDone)
               End Sub)
        f.mnuCreateCOC.PerformClick()
        Dim ds As DataSet = Nothing
        Services.SearchForCOC(KV_USER, KV_PWD, 1, s, ds)
        Assert.Equal("M", CStr(ds.Tables(0).Rows.Cast(Of DataRow).Single()!Requested))
        Assert.Contains(s, IO.File.ReadAllText(IO.Path.GetTempPath() & "COC.doc"))
    End Sub

    <Fact>
    Public Sub CreateCOC_FindsTheSubjectBySubjectID()
        Dim s = NewSubject("Byid"), found = False
        Answer(Sub(d)
                   Dim p = CType(d, PrintCOC)
                   p.rbSubject.Checked = True
                   Answer(Sub(q)
                              CType(q, Search).tbLastName.Text = s
                              Click(CType(q, Search).cmdSearch)
                          End Sub)
                   Click(p.btnSearch)
                   found = Row(p.lvCOC, s) IsNot Nothing
                   Click(p.btnDone)
               End Sub)
        f.mnuCreateCOC.PerformClick()
        Assert.True(found)
    End Sub

    <Fact>
    Public Sub ReprintCOC_FetchesTheFormByControlID()
        Dim n = 0, s = NewSubject("Reprint", n)
        Services.CreateCOC(KV_USER, KV_PWD, n, "Reprint, Ray", "O", Nothing, Nothing)
        Dim ds As DataSet = Nothing
        Services.SearchForCOC(KV_USER, KV_PWD, 1, s, ds)
        Dim control = CStr(ds.Tables(0).Rows(0)!Controlid)
        IO.File.Delete(IO.Path.GetTempPath() & "COC.doc")
        Answer(Sub(d)
                   Dim p = CType(d, PrintCOC)
                   p.rbControlID.Checked = True
                   Answer(Sub(q)
                              CType(q, Search).tbLastName.Text = control
                              Click(CType(q, Search).cmdSearch)
                          End Sub)
                   Click(p.btnSearch)
                   Pick(p.lvCOC, control)
                   Click(p.btnPrint)
                   Click(p.btnDone)
               End Sub)
        f.mnuPrintcOC.PerformClick()
        Assert.Contains("Control ID: " & control, IO.File.ReadAllText(IO.Path.GetTempPath() & "COC.doc"))
    End Sub

    <Fact>
    Public Sub Help_AboutShowsTheVersion_TheHelpFileIsMissingHere()
        Dim version = ""
        Answer(Sub(d)
                   version = CType(d, About).lblVersion.Text
                   Click(CType(d, About).btnOK)
               End Sub)
        f.mnuAbout.PerformClick()
        Assert.Equal("Version: " & GetType(About).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion, version)
        f.mnuHelpFile.PerformClick()
        Assert.True(Said("Help: Help file not found."))
    End Sub

    <Fact>
    Public Sub STHomeAssign_MobileBreathForAnEnrolledSubjectWithSchedules()
        Services.AddPPtoST2(KV_USER, KV_PWD, 0, 1, "Ann", "Baker", True, #4/12/1980#, "", 0, 1, 1, True)
        Services.AddLifeStyle(KV_USER, KV_PWD, 1, 420, 60, -1, 0, -1, 0, 1)
        f.mnuSTHomeAssign.PerformClick()
        Pick(f.lstSTHomeAssign, "MBS401", True)
        Pick(f.lstAssignSTHomeSubjects, "PP1001", True)
        Click(f.btnSTHomeAssign)
        Assert.Null(Row(f.lstSTHomeAssign, "MBS401"))
        Dim d = Device(401)
        Assert.Equal({1, 2}, {CInt(d!nSubjectID), CInt(d!nMode)})
    End Sub

    <Fact>
    Public Sub STHomeAssign_Rules_WatchSchedulesModeEnrollment()
        Dim n = 0, s = NewSubject("Rules", n)
        f.mnuSTHomeAssign.PerformClick()
        Pick(f.lstSTHomeAssign, "STH101", True)
        Pick(f.lstAssignSTHomeSubjects, s, True)
        Click(f.btnSTHomeAssign)
        Assert.True(Said("To Assign MobileBreath the subject must first be assigned Schedules."))
        f.chkBreathalyzer.Checked = False : f.chkSTHome.Checked = True
        Click(f.btnSTHomeAssign)
        Assert.True(Said("To Assign STHome the subject must first be assigned a watch."))

        Services.AddLifeStyle(KV_USER, KV_PWD, n, 420, 60, -1, 0, -1, 0, 1)
        f.mnuSTHomeAssign.PerformClick()
        Pick(f.lstSTHomeAssign, "STH101", True)
        Pick(f.lstAssignSTHomeSubjects, s, True)
        Click(f.btnSTHomeAssign)
        Assert.True(Said("Cannot select Breathalyzer mode of operation for STHome."))
        Row(f.lstSTHomeAssign, "STH101").Checked = False
        Pick(f.lstSTHomeAssign, "MBW301", True)
        Click(f.btnSTHomeAssign)
        Assert.True(Said("Cannot assign Breathalyzer without Image and Voice enrollment."))
        Assert.Equal(0, CInt(Device(301)!nSubjectID))
    End Sub

    <Fact>
    Public Sub STHomeModify_ChangesScheduleTimeAndVoice()
        Dim n = 0, s = NewSubject("Modify", n)
        Services.AddSTHomeAssignment3(KV_USER, KV_PWD, 102, n, 0, 12, "UTC", 1, 0, False)
        f.mnuModifySTHome.PerformClick()
        Pick(f.lstModifySTHome, "STH102", True)
        f.dudModifySTHomeSchedule.SelectedIndex = 2 : f.dudModifySTHomeTime.SelectedIndex = 14
        f.chkModBreathalyzer.Checked = False : f.chkModSilent.Checked = True
        Click(f.btnModifySTHomeModify)
        Dim d = Device(102)
        Assert.Equal({2, 14, 1}, {CInt(d!nSchedule), CInt(d!ntime), CInt(d!nMode)})
        Assert.True(CBool(d!bsilenttest))
        Assert.Equal({"STHome", "Yes"}, {Row(f.lstModifySTHome, "STH102").SubItems(6).Text, Row(f.lstModifySTHome, "STH102").SubItems(10).Text})
    End Sub

    <Fact>
    Public Sub Mode_NamesTheModeBits()
        Dim m = GetType(STUploader).GetMethod("Mode", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Equal({"", "STHome", "Breathalyzer", "STHome/Breathalyzer"}, {0, 1, 2, 3}.Select(Function(i) CStr(m.Invoke(f, {i}))).ToArray())
    End Sub

    <Fact>
    Public Sub STHomeUnassign_FreesTheDevice()
        Dim n = 0, s = NewSubject("Unassign", n)
        Services.AddSTHomeAssignment3(KV_USER, KV_PWD, 201, n, 0, 12, "UTC", 2, 2, False)
        f.mnuSTHomeDeAssign.PerformClick()
        Pick(f.lstSTHomeDeAssign, "STM201")
        Click(f.btnSTHomeDeAssign)
        Assert.Null(Row(f.lstSTHomeDeAssign, "STM201"))
        Assert.Equal(0, CInt(Device(201)!nSubjectID))
    End Sub

    <Fact>
    Public Sub Associate_ChangesTheBreathalyzerOfAUnit()
        Answer(Sub(d)
                   Dim a = CType(d, Associate)
                   Pick(a.lstMBUnits, "MBW301", True)
                   Pick(a.lstBA, "BA1002", True)
                   Click(a.btnAssoc)
               End Sub)
        f.mnuAssoc.PerformClick()
        Assert.True(Said("MBW301 association changed to Van 2"))
        Dim ds As DataSet = Nothing
        Services.GetActivationsForCustomer(KV_USER, KV_PWD, ds)
        Assert.Equal(2, CInt(ds.Tables(0).Rows.Cast(Of DataRow).Single(Function(r) CStr(r!UnitID).StartsWith("MBW301/"))!nassocID))
    End Sub

    <Fact>
    Public Sub Activation_RequestFlipsTheState()
        Answer(Sub(d)
                   Dim a = CType(d, Activation)
                   Pick(a.lvActivation, "MBS401/")
                   Click(a.btnRequest)
                   Click(a.btnDone)
               End Sub)
        f.mnuActivations.PerformClick()
        Assert.True(Said("Activation requests sent"))
        Dim ds As DataSet = Nothing
        Services.GetActivationsForCustomer(KV_USER, KV_PWD, ds)
        Assert.True(CBool(ds.Tables(0).Rows.Cast(Of DataRow).Single(Function(r) CStr(r!UnitID) = "MBS401/")!bActState))
    End Sub

    <Fact>
    Public Sub ServerErrorIsShown()
        Services.Url = "http://127.0.0.1:9/UploadService.asmx"
        f.mnuSTHomeAssign.PerformClick()
        Assert.True(Said("Failure connecting to TalroTia.example site."))
        f.mnuHolidays.PerformClick()
        Assert.True(Said("Cannot access the internet." & vbCrLf & "Cannot view/update Holidays."))
    End Sub
End Class
