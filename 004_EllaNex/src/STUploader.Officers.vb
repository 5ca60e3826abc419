' Edits a monitored subject and maintains officers and their subject assignments through the
' Services calls, all on one form whose panels are switched with SetFrame and ClearFrames. Saving
' a subject sends the core record first, then, each only when its flag is set, officer
' assignments, intake, kiosk use, medications, lifestyles and alert options, clearing each flag
' once its step ends. The officer panel works in add or edit mode, chosen by bAddEdit and by
' picking a row in lstAddOfficer, whose hidden sixth column supplies nOfficerID. The assignment
' panel loads every subject into an assigned list and an available list, lets the user move them,
' and sends only the changes. Form fields such as nOfficerID, dsData and the Current values are
' shared by these handlers, so the order of selection, load and save matters.
Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

    Private Sub btnModSubject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModSubject.Click
        ' Nothing is saved while blockout is set.
        If blockout Then Return
        If tbModFirstName.Text.Trim.Length = 0 Then
            MsgBox("Please enter a first name.", MsgBoxStyle.OkOnly, "First Name Required")
            Exit Sub
        End If
        If tbModLastName.Text.Trim.Length = 0 Then
            MsgBox("Please enter a last name.", MsgBoxStyle.OkOnly, "Last Name Required")
            Exit Sub
        End If
        Try
            Try
                ' NoCurrentDateDefault makes a time-only entry take a default date instead of
                ' today's date. A date whose next day is still in the past is accepted. For
                ' example, yesterday gives midnight today, which is earlier than Now. Today or any
                ' later date is refused.
                CurrentDOB = Date.Parse(tbModDOB.Text, culture, System.Globalization.DateTimeStyles.NoCurrentDateDefault)
                If CurrentDOB.AddDays(1) > Now Then
                    MsgBox("Please enter a valid date of birth.", MsgBoxStyle.OkOnly, "DOB Invalid")
                    Exit Sub
                End If
            Catch
                ' An unparsable entry is refused, but an empty box is allowed, and the date of
                ' birth then becomes the current moment.
                If tbModDOB.Text.Trim.Length > 0 Then
                    MsgBox("Please enter a valid date of birth.", MsgBoxStyle.OkOnly, "DOB Invalid")
                    Exit Sub
                End If
                CurrentDOB = Now
            End Try
            ' With no selection the first entry is used. The row is read at the combo's index, so
            ' the combo items must be in the same order as the rows of dsClass.
            If cbModClass.SelectedIndex < 0 Then
                cbModClass.SelectedIndex = 0
            End If
            CurrentJobClassification = CType(dsClass.Tables(0).Rows(cbModClass.SelectedIndex).Item("nJobClassificationID"), Integer)
            CurrentJobClassificationText = CType(dsClass.Tables(0).Rows(cbModClass.SelectedIndex).Item("Description"), String)
            ' When the second classification combo is disabled, the server gets 0 and empty text.
            If cbModClass2.Enabled Then
                If cbModClass2.SelectedIndex < 0 Then
                    cbModClass2.SelectedIndex = 0
                End If
                CurrentClassification = CType(dsClass2.Tables(0).Rows(cbModClass2.SelectedIndex).Item("nClassificationID"), Integer)
                CurrentClassificationText = CType(dsClass2.Tables(0).Rows(cbModClass2.SelectedIndex).Item("Description"), String)
            Else
                CurrentClassification = 0
                CurrentClassificationText = ""
            End If
            CurrentFirstname = tbModFirstName.Text.Trim
            CurrentLastName = tbModLastName.Text.Trim
            ' An empty subject box is filled back from the subjects row under the binding
            ' manager's current position, so the subject text is never sent empty.
            If tbModSubject.Text.Trim.Length = 0 Then
                tbModSubject.Text = CType(subjects.Tables(0).Rows(cmModBindingManager.Position).Item("Subject"), String)
            End If
            CurrentSubject = tbModSubject.Text.Trim
            CurrentSubjectID = CType(subjects.Tables(0).Rows(cmModBindingManager.Position).Item("nSubjectID"), Integer)
            Dim iCount As Integer
            Dim strTemp As String
            Dim strEmail As String = ""
            ' Each address is trimmed and joined with ";". For example, {"a@x", " b@y "} gives "a@x;b@y".
            For Each vEmail As Object In CurrentEmail
                strTemp = CStr(vEmail)
                strEmail += strTemp.Trim & ";"
            Next
            ' The loop leaves a trailing ";", which TrimEnd removes through delim. An empty
            ' CurrentEmail gives an empty string.
            strEmail = strEmail.TrimEnd(delim)
            ' With no address, the default-email box is forced on unless the no-email menu option
            ' is checked.
            If strEmail.Length = 0 And Not mnuNoEmail.Checked Then chkModDefaultEmail.Checked = True
            CurrentDefaultEmail = chkModDefaultEmail.Checked
            CurrentSchedule = ModSchedule.SelectedIndex
            CurrentScheduleText = CType(ModSchedule.SelectedItem, String)
            ' DoEvents lets pending UI messages run before the blocking service calls.
            Application.DoEvents()
            ' UTCUpdate runs just before CurrentUTCOffset is passed to the server.
            UTCUpdate()
            ' SpecifyKind only marks the date as local time; the value itself is not changed. On
            ' failure, Exit Sub also skips the list reset and the reload at the end of this
            ' handler.
            If Not Services.ModifySTSubject2(KV_USER, KV_PWD, CurrentSubjectID, CurrentUTCOffset, CurrentFirstname, CurrentLastName, strEmail, CurrentDefaultEmail, CurrentSchedule, CurrentSubject, DateTime.SpecifyKind(CurrentDOB, DateTimeKind.Local), CurrentJobClassification, CurrentClassification, True) Then
                MsgBox("Cannot modify subject.", MsgBoxStyle.OkOnly, "Error Modifying Subject")
                Exit Sub
            End If
            ' bClearOfficerList with an empty OfficerList still runs this step, so after Yes every
            ' assignment is removed and none is added. Each ID in OfficerList is sent as the
            ' officer argument, and a failed add shows a message while the loop goes on.
            If (OfficerList.Count > 0) Or (bClearOfficerList) Then
                If (MsgBox("All existing Officer assigments will be replaced?", MsgBoxStyle.YesNo, "Replace Officer Assignment") = MsgBoxResult.Yes) Then
                    Services.DeleteAllOfficerAssignment(KV_USER, KV_PWD, CurrentSubjectID)
                    For Each iCount In OfficerList
                        If Not Services.AddOfficerAssignment(KV_USER, KV_PWD, iCount, CurrentSubjectID) Then
                            MsgBox("Cannot add officer assignemnt.", MsgBoxStyle.OkOnly, "Error Adding Officer Assignement")
                        End If
                    Next
                End If
            End If
            ' Each optional step below clears its flag whether it succeeds or fails. A failure
            ' returns at once, so the later steps, the subject dialog and the reload at the end do
            ' not run.
            If bIntakeOK Then
                Try
                    If Not Services.UpdateIntake(KV_USER, KV_PWD, CurrentSubjectID, bWakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedTime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, Job) Then
                        MsgBox("Failure to Modify Intake Worksheet.", MsgBoxStyle.OkOnly, "Error")
                        bIntakeOK = False
                        Return
                    End If
                Catch ex As Exception
                    MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    bIntakeOK = False
                    Return
                End Try
                bIntakeOK = False
            End If

            If bSTKiosk Then
                Try
                    If Not Services.UpdateSTKiosk(KV_USER, KV_PWD, CurrentSubjectID, CurrentSTKiosk) Then
                        MsgBox("Failure to Modify Kiosk usage.", MsgBoxStyle.OkOnly, "Error")
                        bSTKiosk = False
                        Return
                    End If
                Catch ex As Exception
                    MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    bSTKiosk = False
                    Return
                End Try
                bSTKiosk = False
            End If

            ' Deletions go first, and only for medications the server already holds (nSubjMedsID >
            ' 0). Then new, undeleted entries (nSubjMedsID = 0) are added. A medication added and
            ' deleted before saving is never sent, and existing undeleted ones are left as they
            ' are.
            If bMedsUpdate Then
                For Each vMed As Object In MedsList
                    Dim med As Meds
                    med = CType(vMed, Meds)
                    If med.bDeleted And med.nSubjMedsID > 0 Then
                        Try
                            If Not Services.MedDeleteAssign(KV_USER, KV_PWD, med.nSubjMedsID) Then
                                MsgBox("Failure to Delete Medications.", MsgBoxStyle.OkOnly, "Error")
                                bMedsUpdate = False
                                Return
                            End If
                        Catch ex As Exception
                            MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                            bMedsUpdate = False
                            Return
                        End Try
                    End If
                Next
                For Each vMed As Object In MedsList
                    Dim med As Meds
                    med = CType(vMed, Meds)
                    If Not med.bDeleted AndAlso med.nSubjMedsID = 0 Then
                        Try
                            If Not Services.MedAssign(KV_USER, KV_PWD, CurrentSubjectID, med.nMedID, DateTime.SpecifyKind(med.dNotified, DateTimeKind.Local), DateTime.SpecifyKind(med.dMedStart, DateTimeKind.Local), DateTime.SpecifyKind(med.dMedEnd, DateTimeKind.Local), med.strPhone) Then
                                MsgBox("Failure to Add Medications.", MsgBoxStyle.OkOnly, "Error")
                                bMedsUpdate = False
                                Return
                            End If
                        Catch ex As Exception
                            MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                            bMedsUpdate = False
                            Return
                        End Try
                    End If
                Next
                bMedsUpdate = False
            End If

            If bLifeStyleOK Then
                StoreLifeStyles()
            End If

            If bGotOptions Then
                ' These three calls pass 2 with the subject ID, while the officer handlers pass 1
                ' with an officer ID. Their return values are not checked.
                Services.Update2HrBACOption(KV_USER, KV_PWD, CurrentSubjectID, 2, Current2Hr)
                Services.UpdateBACEmailOption(KV_USER, KV_PWD, CurrentSubjectID, 2, CurrentBACEmail)
                Services.UpdateMissedEmailOption(KV_USER, KV_PWD, CurrentSubjectID, 2, CurrentMissedEmail)
                bGotOptions = False
            End If

            ' One ShowSubject form is created on first use, linked back to this form, and reused.
            ' ShowDialog blocks until it closes.
            If frmshow Is Nothing Then
                frmshow = New ShowSubject
                frmshow.frmParent = Me
            End If
            frmshow.ShowDialog()
        Catch ex As Exception
            ' Any exception in the save path resets the current subject fields, with the
            ' default-email flag set back to True.
            CurrentFirstname = ""
            CurrentLastName = ""
            CurrentSubjectID = 0
            CurrentSubject = ""
            CurrentEmail.Clear()
            CurrentDefaultEmail = True
            MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try
        ' After a save or a caught exception, the subject list is dropped. A non-empty Search
        ' reloads the modify panel; otherwise all panels are hidden.
        subjects = Nothing
        If Search.Length = 0 Then
            SetFrame("")
        Else
            loadModifySubject()
        End If
    End Sub

#Region "Officer"

    ''' <summary>
    ''' Opens the officer panel in add mode with empty fields and a fresh officer list.
    ''' </summary>
    Private Sub mnuOfficer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddOfficer.Click
        tbAddPOID.Text = ""
        tbAddFirstNameOfficer.Text = ""
        tbAddLastNameOfficer.Text = ""
        tbAddEmailOfficer.Text = ""
        tbAddEmpID.Text = ""
        ' Options gathered earlier are discarded, so they cannot be applied to the wrong officer.
        bGotOptions = False
        SetFrame("fraAddOfficer")
        bAddEdit = True
        btnUpdateOfficer.Text = "Add"
        btnDeleteOfficer.Enabled = False
        GetOfficers()
        lstAddOfficer.SelectedItems.Clear()
        ' mIntSelectedCol and mAltSort get the same starting values that mnuAssignments_Click
        ' gives them.
        mIntSelectedCol = -1
        mAltSort = False
    End Sub

    ''' <summary>
    ''' All five fields are required. bAddEdit True adds a new officer; False updates the officer in
    ''' nOfficerID, which lstAddOfficer_SelectedIndexChanged set.
    ''' </summary>
    Private Sub btnUpdateOfficer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateOfficer.Click
        If tbAddFirstNameOfficer.Text.Trim.Length = 0 Then
            MsgBox("Please enter a first name.", MsgBoxStyle.OkOnly, "First Name Required")
            Exit Sub
        End If
        If tbAddLastNameOfficer.Text.Trim.Length = 0 Then
            MsgBox("Please enter a last name.", MsgBoxStyle.OkOnly, "Last Name Required")
            Exit Sub
        End If
        If tbAddEmpID.Text.Trim.Length = 0 Then
            MsgBox("Please enter a Employee ID.", MsgBoxStyle.OkOnly, "Emp ID Required")
            Exit Sub
        End If
        If tbAddPOID.Text.Trim.Length = 0 Then
            MsgBox("Please enter a PO ID.", MsgBoxStyle.OkOnly, "PO ID Required")
            Exit Sub
        End If
        If tbAddEmailOfficer.Text.Trim.Length = 0 Then
            MsgBox("Please enter a email.", MsgBoxStyle.OkOnly, "Email Required")
            Exit Sub
        End If
        If bAddEdit Then
            Try
                Dim x As Integer = Services.AddOfficer(KV_USER, KV_PWD, tbAddLastNameOfficer.Text.Trim, tbAddFirstNameOfficer.Text.Trim, tbAddPOID.Text.Trim, tbAddEmpID.Text.Trim, tbAddEmailOfficer.Text.Trim)
                ' AddOfficer returns -1 for an officer that already exists, 0 for a failure, and
                ' otherwise the new ID. That ID is then used for the option calls, which are made
                ' before the list is reloaded.
                If x = -1 Then
                    MsgBox("Officer already exists.", MsgBoxStyle.OkOnly, "Officer Exists")
                    Exit Sub
                ElseIf x = 0 Then
                    MsgBox("Cannot add Officer.", MsgBoxStyle.OkOnly, "Error")
                    Exit Sub
                End If
                If bGotOptions Then
                    Services.Update2HrBACOption(KV_USER, KV_PWD, x, 1, n2HrOff)
                    Services.UpdateBACEmailOption(KV_USER, KV_PWD, x, 1, nBACEmailOff)
                    Services.UpdateMissedEmailOption(KV_USER, KV_PWD, x, 1, nMissedEmailOff)
                    bGotOptions = False
                End If
                GetOfficers()
                lstAddOfficer.SelectedItems.Clear()
                tbAddPOID.Text = ""
                tbAddFirstNameOfficer.Text = ""
                tbAddLastNameOfficer.Text = ""
                tbAddEmailOfficer.Text = ""
                tbAddEmpID.Text = ""
            Catch ex As Exception
                MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            End Try
        Else
            Try
                Application.DoEvents()
                ' A failed update is turned into an exception, so it shows the connection message
                ' and the fields stay filled for a retry.
                If Not Services.UpdateOfficer(KV_USER, KV_PWD, nOfficerID, tbAddLastNameOfficer.Text.Trim, tbAddFirstNameOfficer.Text.Trim, tbAddPOID.Text.Trim, tbAddEmpID.Text.Trim, tbAddEmailOfficer.Text.Trim) Then
                    Throw New Exception("Cannot Update Officer.")
                End If
                GetOfficers()
                lstAddOfficer.SelectedItems.Clear()
                tbAddPOID.Text = ""
                tbAddFirstNameOfficer.Text = ""
                tbAddLastNameOfficer.Text = ""
                tbAddEmailOfficer.Text = ""
                tbAddEmpID.Text = ""
                ' After a successful update the panel goes back to add mode. Options are written
                ' only after the reload, still keyed by nOfficerID.
                bAddEdit = True
                btnUpdateOfficer.Text = "Add"
                btnDeleteOfficer.Enabled = False
                If bGotOptions Then
                    Services.Update2HrBACOption(KV_USER, KV_PWD, nOfficerID, 1, n2HrOff)
                    Services.UpdateBACEmailOption(KV_USER, KV_PWD, nOfficerID, 1, nBACEmailOff)
                    Services.UpdateMissedEmailOption(KV_USER, KV_PWD, nOfficerID, 1, nMissedEmailOff)
                    bGotOptions = False
                End If
            Catch ex As Exception
                MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the officer in nOfficerID, but only when no subject is assigned to it.
    ''' </summary>
    Private Sub btnDeleteOfficer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteOfficer.Click
        Try
            Application.DoEvents()
            Dim ds As DataSet = Nothing
            ' A failed lookup is thrown with an empty message, so the delete is never tried
            ' without knowing the assignments.
            If Services.GetSubjectsByOfficer(KV_USER, KV_PWD, nOfficerID, ds) Then
                If ds.Tables(0).Rows.Count > 0 Then
                    MsgBox("Cannot delete Officer with Assignment(s).", MsgBoxStyle.OkOnly, "Assignments Exist")
                    Exit Sub
                End If
            Else
                Throw New Exception("")
            End If
            ' Only Yes deletes; No and Cancel do nothing.
            If MsgBox("Are you sure you want to DELETE this Officer?", MsgBoxStyle.YesNoCancel, "Delete Officer") = MsgBoxResult.Yes Then
                Application.DoEvents()
                If Not Services.DeleteOfficer(KV_USER, KV_PWD, nOfficerID) Then Throw New Exception("Delete Failed.")
            End If
        Catch ex As Exception
            MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try
        ' Whether the officer was deleted, refused, cancelled or failed, the panel is reset to add
        ' mode and the list is reloaded.
        tbAddPOID.Text = ""
        tbAddFirstNameOfficer.Text = ""
        tbAddLastNameOfficer.Text = ""
        tbAddEmailOfficer.Text = ""
        tbAddEmpID.Text = ""
        bAddEdit = True
        btnUpdateOfficer.Text = "Add"
        btnDeleteOfficer.Enabled = False
        GetOfficers()
        lstAddOfficer.SelectedItems.Clear()
    End Sub

    ''' <summary>
    ''' Resets to add mode like the menu entry, but keeps the list already loaded.
    ''' </summary>
    Private Sub btnNewOfficer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewOfficer.Click
        tbAddPOID.Text = ""
        tbAddFirstNameOfficer.Text = ""
        tbAddLastNameOfficer.Text = ""
        tbAddEmailOfficer.Text = ""
        tbAddEmpID.Text = ""
        bGotOptions = False
        SetFrame("fraAddOfficer")
        lstAddOfficer.SelectedItems.Clear()
        bAddEdit = True
        btnUpdateOfficer.Text = "Add"
        btnDeleteOfficer.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills the edit fields from the first selected row in GetOfficers' column order. The hidden
    ''' sixth column gives nOfficerID, which switches the panel to edit mode. A change to no
    ''' selection leaves the fields and the mode as they were.
    ''' </summary>
    Private Sub lstAddOfficer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAddOfficer.SelectedIndexChanged
        If lstAddOfficer.SelectedIndices.Count > 0 Then
            Dim indx As Integer = lstAddOfficer.SelectedIndices(0)
            tbAddLastNameOfficer.Text = lstAddOfficer.Items(indx).SubItems(0).Text.Trim
            tbAddFirstNameOfficer.Text = lstAddOfficer.Items(indx).SubItems(1).Text.Trim
            tbAddPOID.Text = lstAddOfficer.Items(indx).SubItems(2).Text.Trim
            tbAddEmpID.Text = lstAddOfficer.Items(indx).SubItems(3).Text.Trim
            tbAddEmailOfficer.Text = lstAddOfficer.Items(indx).SubItems(4).Text.Trim
            nOfficerID = CInt(lstAddOfficer.Items(indx).SubItems(5).Text)
            btnUpdateOfficer.Text = "Update"
            bAddEdit = False
            btnDeleteOfficer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills LstSelectOfficer for the assignment panel, the same way GetOfficers fills
    ''' lstAddOfficer but with wider columns.
    ''' </summary>
    Private Sub SelectOfficers()
        Try
            Application.DoEvents()
            dsData = Nothing
            ' A failed call shows a message but still goes on. The list is cleared, and it stays
            ' empty only when dsData came back as Nothing.
            If Not Services.GetAllOfficers(KV_USER, KV_PWD, dsData) Then
                MsgBox("Error retrieving Officer information.", MsgBoxStyle.OkOnly, "Error")
            End If
            Dim lstItem As ListViewItem
            Dim ch As ColumnHeader
            LstSelectOfficer.Items.Clear()
            LstSelectOfficer.Columns.Clear()
            If dsData Is Nothing Then Exit Sub
            ch = New ColumnHeader
            ch.Text = "Last Name"
            ch.Width = 160
            LstSelectOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "First Name"
            ch.Width = 130
            LstSelectOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "POID"
            ch.Width = 75
            LstSelectOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "EmpID"
            ch.Width = 75
            LstSelectOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "Email"
            ch.Width = 200
            LstSelectOfficer.Columns.Add(ch)
            ' The zero-width last column keeps the officer ID hidden, and btnSelectOfficer_Click
            ' reads it as SubItems(5).
            ch = New ColumnHeader
            ch.Text = "nOfficerID"
            ch.Width = 0
            LstSelectOfficer.Columns.Add(ch)
            Dim row As DataRow
            For Each row In dsData.Tables(0).Rows
                lstItem = New ListViewItem
                ' CType of a DBNull to String throws, so a null in any of these columns ends the
                ' fill and shows the access-failure message.
                lstItem.Text = CType(row.Item("Lastname"), String).Trim
                lstItem.SubItems.Add(CType(row.Item("Firstname"), String).Trim)
                lstItem.SubItems.Add(CType(row.Item("POID"), String).Trim)
                lstItem.SubItems.Add(CType(row.Item("EmpID"), String).Trim)
                lstItem.SubItems.Add(CType(row.Item("Email"), String).Trim)
                lstItem.SubItems.Add(CType(row.Item("nofficerid"), String))
                LstSelectOfficer.Items.Add(lstItem)
            Next
            lstItem = Nothing
            ch = Nothing
        Catch ex As Exception
            MsgBox("Cannot access TalroTia site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Access Failure")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lstAddOfficer from GetAllOfficers. The columns are added in the order that
    ''' lstAddOfficer_SelectedIndexChanged reads back by index: last, first, POID, EmpID, email,
    ''' then the hidden ID.
    ''' </summary>
    Private Sub GetOfficers()
        Try
            Application.DoEvents()
            dsData = Nothing
            If Not Services.GetAllOfficers(KV_USER, KV_PWD, dsData) Then
                MsgBox("Error retrieving Officer information.", MsgBoxStyle.OkOnly, "Error")
                ' When the officer list cannot be read, the officer frame is closed.
                ClearFrames()
            End If
            Dim lstItem As ListViewItem
            Dim ch As ColumnHeader
            lstAddOfficer.Items.Clear()
            lstAddOfficer.Columns.Clear()
            If dsData Is Nothing Then Exit Sub
            ch = New ColumnHeader
            ch.Text = "Last Name"
            ch.Width = 120
            lstAddOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "First Name"
            ch.Width = 100
            lstAddOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "POID"
            ch.Width = 50
            lstAddOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "EmpID"
            ch.Width = 50
            lstAddOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "Email"
            ch.Width = 110
            lstAddOfficer.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "nOfficerID"
            ch.Width = 0
            lstAddOfficer.Columns.Add(ch)
            Dim row As DataRow
            For Each row In dsData.Tables(0).Rows
                lstItem = New ListViewItem
                lstItem.Text = CType(row.Item("Lastname"), String).Trim
                lstItem.SubItems.Add(CType(row.Item("Firstname"), String).Trim)
                lstItem.SubItems.Add(CType(row.Item("POID"), String).Trim)
                lstItem.SubItems.Add(CType(row.Item("EmpID"), String).Trim)
                lstItem.SubItems.Add(CType(row.Item("Email"), String).Trim)
                lstItem.SubItems.Add(CType(row.Item("nofficerid"), String))
                lstAddOfficer.Items.Add(lstItem)
            Next
            lstItem = Nothing
            ch = Nothing
        Catch ex As Exception
            MsgBox("Cannot access TalroTia site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Access Failure")
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the officer panel without saving.
    ''' </summary>
    Private Sub btnCancelOfficer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelOfficer.Click
        ClearFrames()
    End Sub

    ''' <summary>
    ''' Opens the assignment panel at the officer-selection step and loads the officers to choose
    ''' from.
    ''' </summary>
    Private Sub mnuAssignments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAssignments.Click
        SetFrame("fraAssignOfficers")
        gbSelectOfficer.Visible = True
        gbAssignOfficers.Visible = False
        SelectOfficers()
        mIntSelectedCol = -1
        mAltSort = False
    End Sub

    ''' <summary>
    ''' Without a selection nothing happens. Otherwise the hidden ID column becomes nOfficerID, the
    ''' label shows "Last, First", and the assignment lists are loaded for that officer.
    ''' </summary>
    Private Sub btnSelectOfficer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOfficer.Click
        If LstSelectOfficer.SelectedItems.Count = 0 Then Exit Sub
        nOfficerID = CInt(LstSelectOfficer.SelectedItems(0).SubItems(5).Text)
        lblOfficerSelected.Text = LstSelectOfficer.SelectedItems(0).Text & ", " & LstSelectOfficer.SelectedItems(0).SubItems(1).Text
        gbSelectOfficer.Visible = False
        gbAssignOfficers.Visible = True
        LoadOfficerAssignments()
    End Sub

    ''' <summary>
    ''' Assigned Subjects (left) from GetSubjectsByOfficer, Available Subjects (right) the other
    ''' subjects; each item's Tag tells whether the server holds it as assigned.
    ''' </summary>
    Private Sub LoadOfficerAssignments()
        Try
            Dim dsAssigned As DataSet = Nothing
            dsData = Nothing
            ' OrElse skips the subject list when the assignment lookup fails, and either failure
            ' leaves both lists untouched.
            If Not Services.GetSubjectsByOfficer(KV_USER, KV_PWD, nOfficerID, dsAssigned) OrElse Not Services.GetSTSubjects(KV_USER, KV_PWD, CurrentUTCOffset, dsData) Then
                MsgBox("Error retrieving Officer assignments.", MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If
            Dim assigned As New ArrayList
            For Each dr As DataRow In dsAssigned.Tables(0).Rows
                assigned.Add(CInt(dr("nSubjectID")))
            Next
            For Each lv As ListView In New ListView() {lstAssignments, lstAssignSubjects}
                ' Clear removes both the items and the columns, so the columns are rebuilt with a
                ' hidden ID in column 3.
                lv.Clear()
                lv.Columns.Add("Subject ID", 95)
                lv.Columns.Add("Last Name", 120)
                lv.Columns.Add("First Name", 110)
                lv.Columns.Add("nSubjectID", 0)
            Next
            For Each dr As DataRow In dsData.Tables(0).Rows
                ' Concatenating with "" turns a DBNull name into an empty string, while Subject
                ' and nSubjectID are converted directly.
                Dim lvi As New ListViewItem(New String() {CStr(dr("Subject")).Trim, ("" & dr("LastName")).Trim, ("" & dr("FirstName")).Trim, CStr(dr("nSubjectID"))})
                ' The Tag holds the server state at load time and travels with the item when it
                ' moves. For example, an item loaded into the available list with Tag False and
                ' then moved to the assigned list is later sent as an add.
                lvi.Tag = assigned.Contains(CInt(dr("nSubjectID")))
                If CBool(lvi.Tag) Then lstAssignments.Items.Add(lvi) Else lstAssignSubjects.Items.Add(lvi)
            Next
        Catch ex As Exception
            MsgBox("Cannot access TalroTia site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Access Failure")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the assignment panel. Moves that were not sent with Update are dropped.
    ''' </summary>
    Private Sub btnOfficerDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOfficerDone.Click
        ClearFrames()
    End Sub

    ' "<-" moves the selected available subjects to the assigned list, "->" moves them back.
    Private Sub btnAssignOfficerAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignOfficerAccept.Click, btnAssignOfficerDelete.Click
        ' Both buttons share this handler: the sender decides the direction, and the other button
        ' moves items from the assigned list back to the available list.
        Dim src As ListView = lstAssignments
        Dim dst As ListView = lstAssignSubjects
        If sender Is btnAssignOfficerAccept Then
            src = lstAssignSubjects
            dst = lstAssignments
        End If
        ' The selection is copied into an ArrayList first, because removing an item from src
        ' changes SelectedItems during the loop.
        For Each lvi As ListViewItem In New ArrayList(src.SelectedItems)
            src.Items.Remove(lvi)
            dst.Items.Add(lvi)
        Next
    End Sub

    ''' <summary>
    ''' Sends the difference from the server's assignments, then reloads both lists.
    ''' </summary>
    Private Sub btnAssignOfficerUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignOfficerUpdate.Click
        Try
            ' Only items whose Tag differs from their list are sent. Assigned items with Tag False
            ' are added, available items with Tag True are deleted, and unmoved items cause no
            ' call. The officer ID goes before the subject ID, matching the call in the subject
            ' save.
            For Each lvi As ListViewItem In lstAssignments.Items
                If Not CBool(lvi.Tag) AndAlso Not Services.AddOfficerAssignment(KV_USER, KV_PWD, nOfficerID, CInt(lvi.SubItems(3).Text)) Then
                    MsgBox("Cannot add officer assignemnt.", MsgBoxStyle.OkOnly, "Error Adding Officer Assignement")
                End If
            Next
            For Each lvi As ListViewItem In lstAssignSubjects.Items
                If CBool(lvi.Tag) AndAlso Not Services.DeleteOfficerAssignment(KV_USER, KV_PWD, nOfficerID, CInt(lvi.SubItems(3).Text)) Then
                    MsgBox("Cannot delete officer assignment.", MsgBoxStyle.OkOnly, "Error Deleting Officer Assignment")
                End If
            Next
        Catch ex As Exception
            MsgBox("Failure connecting to monitoring.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try
        ' The reload runs even after an error, so the Tags again match what the server now holds.
        LoadOfficerAssignments()
    End Sub

    ''' <summary>
    ''' Goes back to officer selection and drops any unsent moves.
    ''' </summary>
    Private Sub btnAssignOfficerCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignOfficerCancel.Click
        gbAssignOfficers.Visible = False
        gbSelectOfficer.Visible = True
        SelectOfficers()
    End Sub

#End Region

End Class
