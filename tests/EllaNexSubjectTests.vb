Imports System.Data
Imports System.IO
Imports System.Linq
Imports EllaNex
Imports EllaNex.Common

''' <summary>
''' Options, Subjects and Officers menus of the main window, run through its own handlers from its start
''' (Load with a stored password, user and supervised mode) against the upload service stand-in.
''' </summary>
Public Class EllaNexSubjectTests
    Implements IClassFixture(Of UploadServiceStandIn), IDisposable
    Private ReadOnly svc As UploadServiceStandIn
    Private ReadOnly f As STUploader
    ' Captions of the modal dialogs and message boxes that came up, in order.
    Private ReadOnly Seen As New List(Of String)
    ' What to do with the next dialogs; a message box with no answer queued gets OK.
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly handled As New Dictionary(Of Form, Date)
    Private WithEvents tmr As New Timer With {.Interval = 100}

    Shared Sub New()
        UsePrivateRegistry()
    End Sub

    Public Sub New(svc As UploadServiceStandIn)
        Me.svc = svc
        Services.Url = svc.Url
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
    ' buttons that open further dialogs; one left open for 20 s is closed. A dialog shown again counts as new.
    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        For Each d In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal AndAlso o.Visible).ToList()
            If handled.ContainsKey(d) Then
                If (Now - handled(d)).TotalSeconds > 20 Then d.Close()
                Continue For
            End If
            handled(d) = Now
            AddHandler d.VisibleChanged, Sub(o, a) If Not CType(o, Form).Visible Then handled.Remove(CType(o, Form))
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

    ' The stand-in's stored state, as it saved it.
    Private Function Table(name As String) As DataRow()
        Dim ds As New DataSet
        ds.ReadXml(svc.dataFile)
        Return ds.Tables(name).Rows.Cast(Of DataRow).ToArray()
    End Function

    Private Function Subject(id As String) As DataRow
        Return Table("Subject").FirstOrDefault(Function(r) CStr(r!Subject) = id)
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
    Public Sub Options_SecurityPassword_RefusesAShortOneThenStoresTheHash()
        Answer(Sub(d)
                   Dim sec = CType(d, Security)
                   For Each pwd In {"abc12", " abc123 "}
                       sec.tbNewPwd.Text = pwd
                       sec.tbConfirmPwd.Text = "abc123"
                       sec.cmdOK.PerformClick()
                   Next
               End Sub)
        f.mnuSecurity.PerformClick()
        Assert.Equal({"Enter A Security Password", "Security Error"}, Seen)
        Assert.Equal(Hash("abc123"), CLng(GetRegistryValue("Access", 0)))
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
        Assert.Equal(m.Checked, CBool(Table("Account")(0)(column)))
    End Sub

    <Fact>
    Public Sub Options_STHomeWindow_RefusesZeroAndStaysOpen()
        Dim stayed As Boolean
        Answer(Sub(d)
                   Dim w = CType(d, GetWindow)
                   Later(500, Sub()
                                  stayed = w.Visible
                                  w.nupHours.Value = 1
                                  w.btnSelect.PerformClick()
                              End Sub)
                   w.nupHours.Value = 0
                   w.nupMinutes.Value = 0
                   w.btnSelect.PerformClick()
               End Sub)
        f.mnuSTHomeWindow.PerformClick()
        Assert.True(stayed)
        Assert.Equal({"Set STHome Upload Window", "Error", "Updated"}, Seen)
        Assert.Equal(60, CInt(Table("Account")(0)!nWindowMinutes))
    End Sub

    <Fact>
    Public Sub Options_MobileBreathOptions_AreStoredForTheCustomerAndReadBack()
        Dim back As Boolean() = Nothing
        Answer(Sub(d)
                   Dim mb = CType(d, MBOptions)
                   mb.chk2HrBAC.Checked = True
                   mb.chkFail.Checked = True
                   mb.btnDone.PerformClick()
               End Sub,
               Press(Of MBOptions)(Function(m) m.btnCancel, Sub(m) back = {m.chk2HrBAC.Checked, m.chkFail.Checked, m.chkPass.Checked, m.chkNotSet.Checked}))
        f.mnuMBOptions.PerformClick()
        f.mnuMBOptions.PerformClick()
        Assert.Equal({"MobileBreath Options", "MobileBreath Options"}, Seen)
        Assert.Equal({True, True, False, False}, back)
    End Sub

    ' An answer that sets up a dialog of type T, then presses one of its buttons.
    Private Shared Function Press(Of T As Form)(btn As Func(Of T, Button), Optional setup As Action(Of T) = Nothing) As Action(Of Form)
        Return Sub(d)
                   If setup IsNot Nothing Then setup(CType(d, T))
                   btn(CType(d, T)).PerformClick()
               End Sub
    End Function

    Private Shared Function SearchFor(text As String, Optional pp As Boolean = False) As Action(Of Form)
        Return Press(Of Search)(Function(x) x.cmdSearch, Sub(x)
                                                              x.tbLastName.Text = text
                                                              x.chkPasspoint.Checked = pp
                                                          End Sub)
    End Function

    <Fact>
    Public Sub Subjects_AddNew_SavesTheSubjectAndShowsIt()
        FillNew("AN1")
        f.tbAddInputEmail.Text = "lee@example.com"
        f.btnAddAddEmail.PerformClick()
        Dim shown As String = Nothing
        Answer(Press(Of ShowSubject)(Function(x) x.btnOK, Sub(x) shown = String.Join(" ", x.lblSubject.Text, x.lblLastName.Text, x.lblClass2.Text, x.lblDOB.Text)))
        f.btnAddSubject.PerformClick()
        Assert.Equal({"Subject Informtion"}, Seen)
        Assert.Equal("AN1 NgAN1 Probation 03/04/1981", shown)
        Dim r = Subject("AN1")
        Assert.Equal({"Lee", "NgAN1", "03/04/1981", "lee@example.com", "1"}, {r!FirstName, r!LastName, r!ddob, r!STEmail, r!nClassification.ToString()})
        Assert.False(f.fraAddSubject.Visible)
    End Sub

    ' The three alternate e-mail lists share one list: removing the last address, a second add and
    ' a click in the Modify frame's list each ended the program under Mono.
    <Fact>
    Public Sub Subjects_AlternateEmails_TwoAddsInARowThenModifyByClickingAnAddress()
        FillNew("AE1")
        For Each a In {"a@example.com", "b@example.com", "c@example.com"}
            f.tbAddInputEmail.Text = a
            f.btnAddAddEmail.PerformClick()
        Next
        f.lbAddEmail.SelectedIndex = 2
        f.btnAddRemoveEmail.PerformClick()
        f.btnAddSubject.PerformClick()
        FillNew("AE2")
        f.tbAddInputEmail.Text = "d@example.com"
        f.btnAddAddEmail.PerformClick()
        f.btnAddSubject.PerformClick()
        Assert.Equal({"a@example.com;b@example.com", "d@example.com"}, {Subject("AE1")!STEmail, Subject("AE2")!STEmail})
        Answer(SearchFor("NgAE1"))
        f.mnuSearchSubject.PerformClick()
        f.lbModEmail.SelectedIndex = 0
        f.btnModRemoveEmail.PerformClick()
        f.btnModSubject.PerformClick()
        Assert.Equal({"Subject Informtion", "Subject Informtion", "Search For Subject", "Subject Informtion"}, Seen)
        Assert.Equal("b@example.com", Subject("AE1")!STEmail)
    End Sub

    <Fact>
    Public Sub Subjects_AddNew_WithIntakeMedicationsLifeStylesOptionsAndKiosk()
        FillNew("AN2")
        Answer(Sub(d)
                   Dim iw = CType(d, IntakeWorksheet)
                   For Each g In AllControls(d).OfType(Of RadioButton).GroupBy(Function(rb) rb.Parent) : g.First().Checked = True : Next
                   iw.rbMedsPainY.Checked = True
                   iw.tbJob.Text = "Driver"
                   iw.btnMedications.PerformClick()
                   iw.btnDone.PerformClick()
               End Sub,
               Sub(d)
                   Dim m = CType(d, Medications)
                   m.cbAllMeds.SelectedIndex = 1
                   m.txtContactPhone.Text = "555-0100"
                   m.btnAdd.PerformClick()
                   m.btnDone.PerformClick()
               End Sub)
        f.btnNewIntake.PerformClick()
        Answer(Press(Of LifeStyle)(Function(l) l.btnDone, Sub(l) l.btnAddWHB.PerformClick()),
               Sub(d)
                   Dim w = CType(d, LifeStyleWHB)
                   w.chkMon.Checked = True
                   w.chkWT.Checked = True
                   w.btnAccept.PerformClick()
               End Sub)
        f.btnAddLifeStyle.PerformClick()
        Answer(Press(Of STKiosk)(Function(k) k.btnDone, Sub(k) k.chkBA.Checked = True))
        f.btnAddKiosk.PerformClick()
        Answer(Press(Of MBOptions)(Function(m) m.btnDone, Sub(m)
                                                              m.chk2hrNotSet.Checked = False
                                                              m.chk2HrBAC.Checked = True
                                                          End Sub))
        f.btnNewMBOptions.PerformClick()
        f.btnAddSubject.PerformClick()
        Dim r = Subject("AN2"), id = CInt(r!nSubjectID)
        Assert.Equal({"IntakeWorksheet", "Medications", "Schedule", "Wake, Home and Bed Time Tests", "TalroTia Kiosk", "MobileBreath Options", "Subject Informtion"}, Seen)
        Assert.Equal("Driver", Table("Intake").Single(Function(x) CInt(x!nSubjectID) = id)!job)
        Assert.Equal("555-0100", Table("SubjMed").Single(Function(x) CInt(x!nsubjectid) = id)!txtContactPhone)
        Assert.Equal(1, CInt(Table("LifeStyle").Single(Function(x) CInt(x!nSubjectID) = id)!nDay))
        Assert.Equal(2, CInt(r!nSTKiosk))
        Assert.NotEqual(0, CInt(Table("Options").Single(Function(x) CInt(x!nTypeID) = 2 AndAlso CInt(x!nID) = id)!n2hr))
        Assert.False(bSTKiosk)
    End Sub

    <Fact>
    Public Sub Subjects_AddNew_AConflictingDayAddsNoneOfTheDaysChecked()
        FillNew("AN4")
        Answer(Press(Of LifeStyle)(Function(l) l.btnDone, Sub(l) l.btnAddFR.PerformClick()),
               Sub(d)
                   ' A fixed test inside the same day's random window conflicts with it; Accept again without it.
                   Dim r = CType(d, LifeStyleFR)
                   r.chkMonRT.Checked = True
                   r.chkMonFT.Checked = True
                   r.dtpRTStart.Value = Today.AddHours(10)
                   r.dtpRTEnd.Value = Today.AddHours(12)
                   r.dtpFT.Value = Today.AddHours(11)
                   r.btnAccept.PerformClick()
                   r.chkMonFT.Checked = False
                   r.btnAccept.PerformClick()
               End Sub)
        f.btnAddLifeStyle.PerformClick()
        f.btnAddSubject.PerformClick()
        Dim id = CInt(Subject("AN4")!nSubjectID)
        Assert.Contains("Conflict", Seen)
        Assert.Equal({1}, Table("LifeStyle").Where(Function(x) CInt(x!nSubjectID) = id).Select(Function(x) CInt(x!nType)).ToArray())
    End Sub

    <Fact>
    Public Sub Subjects_AddNew_MedicationsRefusesAnEmptyChoice()
        f.mnuAddNewSubject.PerformClick()
        Answer(Press(Of IntakeWorksheet)(Function(x) x.btnCancel, Sub(x)
                                                                       x.rbMedsPainY.Checked = True
                                                                       x.btnMedications.PerformClick()
                                                                   End Sub),
               Press(Of Medications)(Function(m) m.btnDone, Sub(m) m.btnAdd.PerformClick()))
        f.btnNewIntake.PerformClick()
        Assert.Equal({"IntakeWorksheet", "Medications", "Medication Error"}, Seen)
    End Sub

    <Fact>
    Public Sub Subjects_Kiosk_ShowsTheStoredSettingOfTheFirstRecord()
        Services.UpdateSTKiosk(KV_USER, KV_PWD, NewSubject("KF1", "Kfirst"), 3)
        Dim shown As New List(Of Boolean)
        Dim look = Press(Of STKiosk)(Function(k) k.btnCancel, Sub(k) shown.AddRange({k.chkWatch.Checked, k.chkBA.Checked}))
        Answer(SearchFor("Kfirst"), look)
        f.mnuSearchSubject.PerformClick()
        f.btnModKiosk.PerformClick()
        Answer(look)
        f.mnuAddPPSubject.PerformClick()
        Assert.Equal("PP1001", f.lblAddPPSubject.Text)
        f.btnPPKiosk.PerformClick()
        Assert.Equal({True, True, False, False}, shown)
    End Sub

    <Fact>
    Public Sub Subjects_AddNew_RefusesASubjectIDThatExists()
        NewSubject("AN3", "Old")
        FillNew("AN3")
        f.btnAddSubject.PerformClick()
        Assert.Equal({"Subject ID Exists"}, Seen)
        Assert.True(f.fraAddSubject.Visible)
        Assert.Equal("Old", Subject("AN3")!LastName)
    End Sub

    <Fact>
    Public Sub Subjects_SubjectID_TakesOnlyLettersAndDigits()
        f.mnuAddNewSubject.PerformClick()
        f.tbAddSubject.Text = "AB-1"
        Assert.Equal({"Invalid SubjectID"}, Seen)
        Assert.Equal("", f.tbAddSubject.Text)
    End Sub

    <Fact>
    Public Sub Subjects_AddExistingPassPointSubject()
        f.mnuAddPPSubject.PerformClick()
        Do While f.lblAddPPSubject.Text <> "PP1002" : f.btnPPNext.PerformClick() : Loop
        f.tbAddPPInputEmail.Text = "carl@example.com"
        f.btnAddPPAddEmail.PerformClick()
        f.btnAddPPSubject.PerformClick()
        Assert.Equal({"Subject Informtion"}, Seen)
        Assert.Equal({"True", "carl@example.com"}, {Subject("PP1002")!bST.ToString(), Subject("PP1002")!STEmail})
    End Sub

    <Fact>
    Public Sub Subjects_SearchByID_PassPoint_ShowsTheSubjectsPassPointEmail()
        Answer(SearchFor("PP1001", True))
        f.mnuSearchSubjectID.PerformClick()
        Assert.True(f.fraAddPPSubject.Visible)
        Assert.Equal("PP1001", f.lblAddPPSubject.Text)
        Assert.Equal({"ann.baker@example.com"}, f.lbAddPPEmail.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub Subjects_SearchByLastName_ThenModify()
        NewSubject("SM1", "Quill", 2)
        Answer(SearchFor("Quill"))
        f.mnuSearchSubject.PerformClick()
        Assert.Equal({"SM1", "Parole"}, {f.tbModSubject.Text, f.cbModClass2.Text})
        f.tbModFirstName.Text = "Max"
        f.btnModSubject.PerformClick()
        Dim r = Subject("SM1")
        Assert.Equal({"Max", "pat@example.com", "2"}, {r!FirstName, r!STEmail, r!nClassification.ToString()})
    End Sub

    <Fact>
    Public Sub Subjects_Modify_SavedTwice_KeepsOneScheduleRowPerDay()
        Dim id = NewSubject("LS1", "Wren")
        Services.AddLifeStyle(KV_USER, KV_PWD, id, 420, 30, -1, 0, -1, 0, 1)
        Answer(SearchFor("Wren"))
        f.mnuSearchSubject.PerformClick()
        For Each t In {480, 540}
            Answer(Press(Of LifeStyle)(Function(l) l.btnDone, Sub(l)
                                                                  l.lvWHB.Items(0).Selected = True
                                                                  l.btnEditWHB.PerformClick()
                                                              End Sub),
                   Press(Of LifeStyleWHB)(Function(w) w.btnAccept, Sub(w) w.dtpWT.Value = Today.AddMinutes(t)))
            f.btnModLifeStyle.PerformClick()
            f.btnModSubject.PerformClick()
        Next
        Assert.Equal({"1 540"}, Table("LifeStyle").Where(Function(r) CInt(r!nSubjectID) = id).Select(Function(r) r!nDay & " " & r!WTStartTime))
    End Sub

    <Fact>
    Public Sub Subjects_Modify_WithKiosk()
        NewSubject("MK1", "Zed")
        f.mnuModifySubject.PerformClick()
        f.btnModEnd.PerformClick()
        Assert.Equal("MK1", f.tbModSubject.Text)
        ' With the service out of reach the dialog closes after its message, so no setting is kept.
        Services.Url = "http://127.0.0.1:1/UploadService.asmx"
        f.btnModKiosk.PerformClick()
        Services.Url = svc.Url
        Assert.Equal({"TalroTia Kiosk", "Connection Error"}, Seen)
        Assert.False(bSTKiosk)
        Answer(Press(Of STKiosk)(Function(k) k.btnDone, Sub(k) k.chkWatch.Checked = True))
        f.btnModKiosk.PerformClick()
        f.btnModSubject.PerformClick()
        Assert.Equal(1, CInt(Subject("MK1")!nSTKiosk))
        Assert.False(bSTKiosk)
    End Sub

    <Fact>
    Public Sub Subjects_SearchByID_ThenDelete()
        NewSubject("DL1", "Yar")
        Answer(SearchFor("DL1"), Yes)
        f.mnuSearchSubjectID.PerformClick()
        Assert.Equal("DL1", f.tbModSubject.Text)
        f.btnModDelete.PerformClick()
        Assert.Equal({"Search For Subject", "Delete Subject", "No Talrotia Subjects"}, Seen)
        Assert.False(CBool(Subject("DL1")!bST))
    End Sub

    Private Sub FillOfficer(last As String, poid As String)
        f.tbAddLastNameOfficer.Text = last
        f.tbAddFirstNameOfficer.Text = "Kim"
        f.tbAddPOID.Text = poid
        f.tbAddEmpID.Text = "E" & poid
        f.tbAddEmailOfficer.Text = poid & "@example.com"
    End Sub

    Private Function Officer(poid As String) As DataRow
        Return Table("Officer").FirstOrDefault(Function(r) CStr(r!POID) = poid)
    End Function

    Private Sub PickOfficer(lv As ListView, poid As String)
        lv.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = poid).Selected = True
    End Sub

    <Fact>
    Public Sub Officers_Add_ThenAnExistingPOIDIsRefused()
        f.mnuAddOfficer.PerformClick()
        FillOfficer("Ross", "P1")
        f.btnUpdateOfficer.PerformClick()
        Assert.Equal("Ross", Officer("P1")!Lastname)
        PickOfficer(f.lstAddOfficer, "P1")
        f.btnNewOfficer.PerformClick()
        FillOfficer("Other", "P1")
        f.btnUpdateOfficer.PerformClick()
        Assert.Equal({"Officer Exists"}, Seen)
        Assert.Single(Table("Officer").Where(Function(r) CStr(r!POID) = "P1"))
    End Sub

    <Fact>
    Public Sub Officers_Modify()
        Services.AddOfficer(KV_USER, KV_PWD, "Tate", "Al", "P2", "E2", "p2@example.com")
        f.mnuAddOfficer.PerformClick()
        PickOfficer(f.lstAddOfficer, "P2")
        f.tbAddEmailOfficer.Text = "tate@example.com"
        f.btnUpdateOfficer.PerformClick()
        Assert.Equal("tate@example.com", Officer("P2")!Email)
    End Sub

    <Fact>
    Public Sub Officers_Delete_RefusedWhileSubjectsAreAssigned()
        Dim busy = Services.AddOfficer(KV_USER, KV_PWD, "Busy", "Bo", "P3", "E3", "p3@example.com")
        Services.AddOfficer(KV_USER, KV_PWD, "Free", "Fi", "P4", "E4", "p4@example.com")
        Services.AddOfficerAssignment(KV_USER, KV_PWD, busy, NewSubject("OD1", "Uhl"))
        f.mnuAddOfficer.PerformClick()
        PickOfficer(f.lstAddOfficer, "P3")
        f.btnDeleteOfficer.PerformClick()
        Answer(Yes)
        PickOfficer(f.lstAddOfficer, "P4")
        f.btnDeleteOfficer.PerformClick()
        Assert.Equal({"Assignments Exist", "Delete Officer"}, Seen)
        Assert.NotNull(Officer("P3"))
        Assert.Null(Officer("P4"))
    End Sub

    <Fact>
    Public Sub Officers_SubjectAssignments_UpdateSendsTheDifference()
        Dim o = Services.AddOfficer(KV_USER, KV_PWD, "Vale", "Vi", "P5", "E5", "p5@example.com")
        Dim a = NewSubject("OA1", "Aly"), b = NewSubject("OA2", "Bly")
        Services.AddOfficerAssignment(KV_USER, KV_PWD, o, a)
        f.mnuAssignments.PerformClick()
        PickOfficer(f.LstSelectOfficer, "P5")
        f.btnSelectOfficer.PerformClick()
        Assert.Equal("Vale, Vi", f.lblOfficerSelected.Text)
        Dim ids = Function(lv As ListView) lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
        Assert.Equal({"OA1"}, ids(f.lstAssignments))
        Assert.Contains("OA2", ids(f.lstAssignSubjects))
        f.lstAssignSubjects.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "OA2").Selected = True
        f.btnAssignOfficerAccept.PerformClick()
        Assert.Equal({"OA1", "OA2"}, ids(f.lstAssignments))
        f.lstAssignments.SelectedItems.Clear()
        f.lstAssignments.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "OA1").Selected = True
        f.btnAssignOfficerDelete.PerformClick()
        f.btnAssignOfficerUpdate.PerformClick()
        Assert.Empty(Seen)
        Assert.Equal({"OA2"}, ids(f.lstAssignments))
        Assert.Equal({b}, Table("OfficerSubject").Where(Function(r) CInt(r!nOfficerID) = o).Select(Function(r) CInt(r!nSubjectID)))
        f.btnAssignOfficerCancel.PerformClick()
        Assert.True(f.gbSelectOfficer.Visible)
        f.btnOfficerDone.PerformClick()
        Assert.False(f.fraAssignOfficers.Visible)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub Officers_ARefusedLoginIsShownAndTheWindowStays()
        KV_PWD = "wrong"
        f.mnuAddOfficer.PerformClick()
        Application.DoEvents()
        Assert.Equal({"Error"}, Seen)
        Assert.False(f.IsDisposed)
        Assert.True(f.Visible)
    End Sub
End Class
