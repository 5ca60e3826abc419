' Adds new subjects and lists, searches and deletes existing ones through the remote Services
' calls, keeping the chosen subject's details in form-level Current* fields. The add handler
' checks the entered fields, creates the subject, then sends each pending extra (officers, intake,
' kiosk, medications, lifestyle schedules, options) only when its flag is set, clearing each flag
' after sending it. loadModifySubject resets those flags, fetches the subject list (all subjects,
' or a search result when Search is set) and binds it to the modify frame through a
' CurrencyManager. The search menus set Search and flagModType before loading, and the blockout
' flag makes the button handlers ignore clicks while loading runs.
Imports System
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Globalization

Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The subject must be created first, because every later call needs the ID returned by
    ''' AddNewST2. Any exception thrown after the name checks goes to the outer Catch, which clears
    ''' the Current* fields. An Exit Sub inside the Try skips ClearFrames, so the entered values
    ''' stay on the form.
    ''' </summary>
    Private Sub btnAddSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSubject.Click
        Dim Meds As Meds
        Dim email As String
        Dim temp As String
        Dim X As Integer
        Dim item As Meds

        ' blockout is True while loadModifySubject is filling controls, so clicks during that time
        ' do nothing.
        If blockout Then Exit Sub

        If tbAddFirstName.Text.Trim.Length = 0 Then
            MsgBox("Please enter a first name.", MsgBoxStyle.OkOnly, "First Name Required")
            Exit Sub
        End If

        If tbAddLastName.Text.Trim.Length = 0 Then
            MsgBox("Please enter a last name.", MsgBoxStyle.OkOnly, "Last Name Required")
            Exit Sub
        End If

        If tbAddSubject.Text.Trim.Length = 0 Then
            MsgBox("Please enter a Subject ID.", MsgBoxStyle.OkOnly, "Subject ID Required")
            Exit Sub
        End If

        Try
            Try
                CurrentDOB = Date.Parse(Me.tbAddDOB.Text, culture, DateTimeStyles.NoCurrentDateDefault)
                ' A date counts as valid only if it is more than a day in the past. A DOB of today
                ' at midnight plus one day falls tomorrow, which is later than now, so a DOB of
                ' today or any future date is rejected.
                If CurrentDOB.AddDays(1) > Now Then
                    MsgBox("Please enter a valid date of birth.", MsgBoxStyle.OkOnly, "DOB Invalid")
                    Exit Sub
                End If
            Catch
                ' A parse failure on a blank field is allowed, and the DOB then falls back to the
                ' current time. Text that is present but can't be parsed stops the add.
                If Me.tbAddDOB.Text.Trim.Length > 0 Then
                    MsgBox("Please enter a valid date of birth.", MsgBoxStyle.OkOnly, "DOB Invalid")
                    Exit Sub
                End If
                CurrentDOB = Now
            End Try
            If cbAddClass.SelectedIndex < 0 Then
                cbAddClass.SelectedIndex = 0
            End If
            ' The combo's SelectedIndex is used as a row index into dsClass.Tables(0), so the
            ' combo items and the table rows must be in the same order. An index of -1 is forced
            ' to the first row first.
            CurrentJobClassification = dsClass.Tables(0).Rows(cbAddClass.SelectedIndex)("nJobClassificationID")
            CurrentJobClassificationText = dsClass.Tables(0).Rows(cbAddClass.SelectedIndex)("Description")

            If cbAddClass2.Enabled Then
                If cbAddClass2.SelectedIndex < 0 Then
                    cbAddClass2.SelectedIndex = 0
                End If
                CurrentClassification = dsClass2.Tables(0).Rows(cbAddClass2.SelectedIndex)("nClassificationID")
                CurrentClassificationText = dsClass2.Tables(0).Rows(cbAddClass2.SelectedIndex)("Description")
            Else
                CurrentClassification = 0
                CurrentClassificationText = ""
            End If

            ' Each address is trimmed and joined with ";". For example, {"a@x", " b@y "} gives "a@x;b@y".
            email = ""
            For Each temp In CurrentEmail
                email = email & temp.Trim & ";"
            Next
            email = email.TrimEnd(delim)
            ' With no addresses entered and the no-email menu item unchecked, default email is
            ' switched on, so the subject still gets a delivery target.
            If email.Length = 0 And Not mnuNoEmail.Checked Then
                chkAddDefaultEmail.Checked = True
            End If
            CurrentDefaultEmail = chkAddDefaultEmail.Checked

            CurrentFirstname = tbAddFirstName.Text.Trim()
            CurrentLastName = tbAddLastName.Text.Trim()
            CurrentSubject = tbAddSubject.Text.Trim()
            CurrentSchedule = AddSchedule.SelectedIndex
            CurrentScheduleText = AddSchedule.SelectedItem

            ' UTCUpdate runs just before the call so that CurrentUTCOffset is up to date when it
            ' is sent.
            UTCUpdate()

            CurrentSubjectID = Services.AddNewST2(KV_USER, KV_PWD, CurrentSubject, CurrentFirstname, CurrentLastName, CurrentUTCOffset, _
                            CurrentSchedule, email, CurrentDefaultEmail, _
                            DateTime.SpecifyKind(CurrentDOB, DateTimeKind.Local), CurrentJobClassification, CurrentClassification, True)
            ' AddNewST2 has two failure codes. A result of 0 is raised as an exception and
            ' reported through the outer Catch as a connection error. A result of -1 means the
            ' Subject ID is taken, and the form is left as it is so the ID can be changed.
            If CurrentSubjectID = 0 Then
                Throw New Exception("Cannot create subject")
            ElseIf CurrentSubjectID = -1 Then
                MsgBox("Subject ID already exists. Please enter a different ID.", MsgBoxStyle.OkOnly, "Subject ID Exists")
                Exit Sub
            End If

            ' A failed officer assignment only shows a message, and the loop goes on with the next
            ' officer.
            For Each X In OfficerList
                If Not Services.AddOfficerAssignment(KV_USER, KV_PWD, X, CurrentSubjectID) Then
                    MsgBox("Cannot add officer assignemnt.", MsgBoxStyle.OkOnly, "Error Adding Officer Assignement")
                End If
            Next

            ' Each optional block clears its flag on success and on failure, so the same data is
            ' not sent again on the next add. A failure exits the handler, and the blocks after it
            ' are not run.
            If bIntakeOK Then
                Try
                    If Not Services.UpdateIntake(KV_USER, KV_PWD, CurrentSubjectID, bWakeup, bNightPain, bApnea, bShiftWork, _
                            bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, _
                            bRxMorning, bRxNoon, bRxEvening, bRxBedTime, nSnore, nActivityWork, nActivityGeneral, nSupplements, _
                            nPastUse, Job) Then
                        MsgBox("Failure to Modify Intake Worksheet.", MsgBoxStyle.OkOnly, "Error")
                        bIntakeOK = False
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    bIntakeOK = False
                    Exit Sub
                End Try
                bIntakeOK = False
            End If
            If bSTKiosk Then
                Try
                    If Not Services.UpdateSTKiosk(KV_USER, KV_PWD, CurrentSubjectID, CurrentSTKiosk) Then
                        MsgBox("Failure to Modify Kiosk usage.", MsgBoxStyle.OkOnly, "Error")
                        bSTKiosk = False
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    bSTKiosk = False
                    Exit Sub
                End Try
                bSTKiosk = False
            End If
            If bMedsUpdate Then
                ' Deletions run before additions. A delete is sent only for entries that already
                ' have a stored ID above 0, and an add only for entries with ID 0 that are not
                ' marked deleted. An entry added and then deleted before saving is sent to neither
                ' call.
                For Each item In MedsList
                    Meds = item
                    If Meds.bDeleted And Meds.nSubjMedsID > 0 Then
                        Try
                            If Not Services.MedDeleteAssign(KV_USER, KV_PWD, Meds.nSubjMedsID) Then
                                MsgBox("Failure to Delete Medications.", MsgBoxStyle.OkOnly, "Error")
                                bMedsUpdate = False
                                Exit Sub
                            End If
                        Catch ex As Exception
                            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                            bMedsUpdate = False
                            Exit Sub
                        End Try
                    End If
                Next
                For Each item In MedsList
                    Meds = item
                    If Not Meds.bDeleted AndAlso Meds.nSubjMedsID = 0 Then
                        Try
                            If Not Services.MedAssign(KV_USER, KV_PWD, CurrentSubjectID, Meds.nMedID, _
                                                        DateTime.SpecifyKind(Meds.dNotified, DateTimeKind.Local), _
                                                        DateTime.SpecifyKind(Meds.dMedStart, DateTimeKind.Local), _
                                                        DateTime.SpecifyKind(Meds.dMedEnd, DateTimeKind.Local), Meds.strPhone) Then
                                MsgBox("Failure to Add Medications.", MsgBoxStyle.OkOnly, "Error")
                                bMedsUpdate = False
                                Exit Sub
                            End If
                        Catch ex As Exception
                            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                            bMedsUpdate = False
                            Exit Sub
                        End Try
                    End If
                Next
                bMedsUpdate = False
            End If

            ' Lifestyle failures are reported inside StoreLifeStyles and do not stop the rest of
            ' this handler.
            If bLifeStyleOK Then
                StoreLifeStyles()
            End If

            If bGotOptions Then
                ' These three option calls have no Try of their own, so an exception from any of
                ' them is handled by the outer Catch.
                Services.Update2HrBACOption(KV_USER, KV_PWD, CurrentSubjectID, 2, Current2Hr)
                Services.UpdateBACEmailOption(KV_USER, KV_PWD, CurrentSubjectID, 2, CurrentBACEmail)
                Services.UpdateMissedEmailOption(KV_USER, KV_PWD, CurrentSubjectID, 2, CurrentMissedEmail)
                bGotOptions = False
            End If
            ' A single ShowSubject form is created once and then reused, and its parent link is
            ' set only when it is created.
            If frmshow Is Nothing Then
                frmshow = New ShowSubject
                frmshow.frmParent = Me
            End If
            frmshow.ShowDialog()
        Catch ex As Exception
            CurrentFirstname = ""
            CurrentLastName = ""
            CurrentSubjectID = 0
            CurrentSubject = ""
            CurrentEmail.Clear()
            CurrentDefaultEmail = True
            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try

        ' ClearFrames is reached after a full success or after the outer Catch, but not after any
        ' Exit Sub above.
        ClearFrames()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Sends the edited WHB and FR schedule entries for CurrentSubjectID, then the immediate-BAC
    ''' setting. Any failure exits at once, skipping the remaining entries and SetImmediateBAC. The
    ''' add calls report failure by returning 0, and the delete calls by returning False.
    ''' </summary>
    Private Sub StoreLifeStyles()
        Dim A As WHBEntry
        Dim B As FREntry

        For Each item As WHBEntry In WHBArray
            A = item
            ' Each WHB entry not marked for deletion is sent to AddLifeStyle whether or not it is
            ' new. FR entries below are added only when bNew is set.
            If A.bDelete Then
                Try
                    If Not Services.DeleteLifeStyle(KV_USER, KV_PWD, A.nID) Then
                        MsgBox("Failure to Delete Schedule.", MsgBoxStyle.OkOnly, "Error")
                        Exit Sub
                    End If
                Catch E As Exception
                    MsgBox("Failure connecting to service.example site." & vbCrLf & E.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    Exit Sub
                End Try
            Else
                Try
                    If Services.AddLifeStyle(KV_USER, KV_PWD, CurrentSubjectID, A.WT, A.WTWindow, _
                                A.HT, A.HTWindow, A.BT, A.BTWindow, A.nDay) = 0 Then
                        MsgBox("Failure to Add Schedule.", MsgBoxStyle.OkOnly, "Error")
                        Exit Sub
                    End If
                Catch E As Exception
                    MsgBox("Failure connecting to service.example site." & vbCrLf & E.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    Exit Sub
                End Try
            End If
        Next
        For Each item As FREntry In FRArray
            B = item
            ' FR entries that are neither deleted nor new are not sent.
            If B.bDelete Then
                Try
                    If Not Services.DeleteLifeStyle(KV_USER, KV_PWD, B.nID) Then
                        MsgBox("Failure to Delete Schedule.", MsgBoxStyle.OkOnly, "Error")
                        Exit Sub
                    End If
                Catch E As Exception
                    MsgBox("Failure connecting to service.example site." & vbCrLf & E.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    Exit Sub
                End Try
            ElseIf B.bNew Then
                Try
                    If Services.AddLifeStyleFR(KV_USER, KV_PWD, CurrentSubjectID, _
                                B.nType, B.StartTime, B.EndTime, B.Window, B.nDay) = 0 Then
                        MsgBox("Failure to Add Random/Fixed Schedule.", MsgBoxStyle.OkOnly, "Error")
                        Exit Sub
                    End If
                Catch E As Exception
                    MsgBox("Failure connecting to service.example site." & vbCrLf & E.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    Exit Sub
                End Try
            End If
        Next

        Services.SetImmediateBAC(KV_USER, KV_PWD, CurrentSubjectID, bImmediateBAC)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Clearing Search makes loadModifySubject fetch the full subject list instead of a search
    ''' result.
    ''' </summary>
    Private Sub mnuModifySubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModifySubject.Click
        Search = ""
        loadModifySubject()
    End Sub

    Private Sub loadModifySubject()

        ' Pending-update flags left from another frame are cleared, so a later add does not send
        ' stale data.
        bSTKiosk = False
        bIntakeOK = False
        bMedsUpdate = False
        bGotOptions = False

        flagNewAddMod = 2
        SetFrame("fraModifySubject")

        ' blockout stays True until the end of the method, including when the fetch fails. The one
        ' early exit sets it back to False itself.
        blockout = True

        cbModClass2.Enabled = False
        subjects = Nothing
        ' Old bindings are removed before the text boxes are cleared, so the clearing does not
        ' write back into the previous subjects table.
        tbModSubject.DataBindings.Clear()
        tbModFirstName.DataBindings.Clear()
        tbModLastName.DataBindings.Clear()

        cbModClass2.Enabled = False
        tbModFirstName.Text = ""
        tbModLastName.Text = ""
        tbModInputEmail.Text = ""
        tbModSubject.Text = ""
        CurrentEmail.Clear()
        CurrentDefaultEmail = Not mnuNoEmail.Checked

        chkModDefaultEmail.Checked = CurrentDefaultEmail
        lbModEmail.DataSource = CurrentEmail.ToArray

        tbModDOB.Text = ""

        WHBArray.Clear()
        FRArray.Clear()

        Try
            UTCUpdate()
            subjects = Nothing
            ' flagModType picks the search type for SearchSTSubjects: 0 from the name search menu
            ' and 1 from the ID search menu.
            If Search.Length = 0 Then
                Application.DoEvents()
                Services.GetSTSubjects(KV_USER, KV_PWD, CurrentUTCOffset, subjects)
            Else
                Application.DoEvents()
                Services.SearchSTSubjects(KV_USER, KV_PWD, CurrentUTCOffset, Search, subjects, flagModType)
            End If
            ' A missing result set and an empty one are both treated as no subjects.
            If subjects Is Nothing OrElse subjects.Tables(0).Rows.Count = 0 Then
                MsgBox("There are no available TalroTia subjects.", MsgBoxStyle.OkOnly, "No Talrotia Subjects")
                blockout = False
                Exit Sub
            End If
            Try
                Application.DoEvents()
                Services.GetJobClassifications(KV_USER, KV_PWD, dsClass)
                Services.GetClassifications(KV_USER, KV_PWD, dsClass2)
            Catch E As Exception
                MsgBox("Failure connecting to service.example site." & vbCrLf & E.Message, MsgBoxStyle.OkOnly, "Connection Error")
            End Try
            If Not dsClass Is Nothing Then
                cbModClass.DataSource = dsClass.Tables(0)
                cbModClass.DisplayMember = "Description"
                cbModClass.SelectedIndex = 0
            End If
            cbModClass2.Enabled = False
            If Not dsClass2 Is Nothing Then
                Dim item As DataRow

                ' A blank row with ID 0 is put at index 0 to stand for no second classification.
                ' The combo is enabled only if at least one real row follows it.
                item = dsClass2.Tables(0).NewRow
                item("nClassificationID") = 0
                item("Description") = ""
                dsClass2.Tables(0).Rows.InsertAt(item, 0)

                cbModClass2.DataSource = dsClass2.Tables(0)
                cbModClass2.DisplayMember = "Description"
                cbModClass2.SelectedIndex = 0
                If dsClass2.Tables(0).Rows.Count > 1 Then
                    cbModClass2.Enabled = True
                End If
            End If

            ' The CurrencyManager's Position tracks the selected subject row. btnModDelete_Click
            ' reads it, and PositionChanged lets the handler react when the user moves to another
            ' row.
            cmModBindingManager = CType(Me.BindingContext(subjects.Tables(0)), CurrencyManager)
            AddHandler cmModBindingManager.PositionChanged, AddressOf cmBindingManager_PositionChanged

            SetupControlBindings()
        Catch E As Exception
            MsgBox("Failure connecting to service.example site." & vbCrLf & E.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try
        ' The sort column state is reset because the list was just rebuilt.
        mIntSelectedCol = -1
        mAltSort = False
        blockout = False
    End Sub

    Private Sub btnModDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModDelete.Click
        If blockout Then Exit Sub
        ' Only Yes deletes; No and Cancel both leave the subject in place.
        If MsgBox("Are you sure you want to DELETE this subject?", MsgBoxStyle.YesNoCancel, "Delete Subject") = _
            MsgBoxResult.Yes Then
            Try
                Application.DoEvents()
                ' The subject is picked by the binding manager's current position in the subjects
                ' table.
                Services.DeleteSTSubject(KV_USER, KV_PWD, subjects.Tables(0).Rows(Me.cmModBindingManager.Position)("nSubjectID"))
            Catch ex As Exception
                CurrentFirstname = ""
                CurrentLastName = ""
                CurrentSubjectID = 0
                CurrentSubject = ""
                CurrentEmail.Clear()
                CurrentDefaultEmail = True
                MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            End Try
            ' The list is reloaded whether the delete succeeded or failed, so the frame shows the
            ' server's current list.
            subjects = Nothing

            loadModifySubject()
        End If
    End Sub

    ''' <summary>
    ''' The name search passes Type 0 to the dialog and sets flagModType 0. When the dialog's PP
    ''' result is set, the search goes to the PP subject frame instead of the modify frame.
    ''' </summary>
    Private Sub mnuSearchSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchSubject.Click

        If frmSearch Is Nothing Then
            frmSearch = New Search
        End If

        frmSearch.Type = 0
        ' SearchPP is cleared before the dialog opens, so a cancelled search leaves it False.
        SearchPP = False
        frmSearch.SearchPP = True

        If frmSearch.ShowDialog = Windows.Forms.DialogResult.OK Then
            SearchPP = frmSearch.PP
            If frmSearch.PP Then
                flagModType = 0
                Search = frmSearch.SearchLastName
                SetFrame("fraAddPPSubject")
                LoadAddPPSubject()
            Else
                flagModType = 0
                Search = frmSearch.SearchLastName
                SetFrame("fraModifySubject")
                loadModifySubject()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ID search passes Type 1 and uses flagModType 1. The search text is still read from
    ''' SearchLastName, which serves as the query for both search types.
    ''' </summary>
    Private Sub mnuSearchSubjectID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchSubjectID.Click

        If frmSearch Is Nothing Then
            frmSearch = New Search
        End If

        frmSearch.Type = 1
        frmSearch.SearchPP = True

        If frmSearch.ShowDialog = Windows.Forms.DialogResult.OK Then
            SearchPP = frmSearch.PP
            If frmSearch.PP Then
                flagModType = 1
                Search = frmSearch.SearchLastName
                SetFrame("fraAddPPSubject")
                LoadAddPPSubject()
            Else
                flagModType = 1
                Search = frmSearch.SearchLastName
                SetFrame("fraModifySubject")
                loadModifySubject()
            End If
        End If
    End Sub
End Class
