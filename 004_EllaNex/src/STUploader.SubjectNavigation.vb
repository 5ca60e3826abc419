' Lets an operator browse subject records, add a chosen record to the remote service, or prepare a
' blank frame for a manual add, with the shared flagNewAddMod selecting the mode: 0 for manual
' add, 1 for add-from-list, 2 for modify. The navigation buttons move either cmAddPPBindingManager
' or cmModBindingManager. cmBindingManager_PositionChanged then calls showemail and fills the
' check boxes, date, schedule and class combos from the row at the new position.
' btnAddPPSubject_Click reads those controls and the shared Current* fields back and sends them
' through Services in a fixed order: the subject, officer assignments, intake, kiosk, medication
' deletions then additions, lifestyles and options. Pending-change flags such as bIntakeOK,
' bSTKiosk, bMedsUpdate and bGotOptions decide which of the later calls run.
Partial Public Class STUploader
    Inherits Form

    ''' <summary>
    ''' Validates the form, copies the controls into the shared Current* fields and creates the
    ''' subject remotely; each later step runs only if the earlier ones did not exit.
    ''' </summary>
    Private Sub btnAddPPSubject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddPPSubject.Click

        ' blockout is True while mnuAddNewSubject_Click is refilling controls, so a click during
        ' that setup is ignored.
        If blockout Then Exit Sub


        If tbAddPPFirstName.Text.Trim.Length = 0 Then
            MsgBox("Please enter a first name.", MsgBoxStyle.OkOnly, "First Name Required")
            Exit Sub
        End If


        If tbAddPPLastName.Text.Trim.Length = 0 Then
            MsgBox("Please enter a last name.", MsgBoxStyle.OkOnly, "Last Name Required")
            Exit Sub
        End If


        Dim strEmail As String
        Dim strTemp As String

        Try
            Try
                ' The date must be at least a day old: with Now at 10:00 today, a DOB of today's
                ' midnight plus one day is later than Now and is rejected, while yesterday's date
                ' plus one day is earlier than Now and passes.
                CurrentDOB = Date.Parse(tbAddPPDOB.Text, culture, Globalization.DateTimeStyles.NoCurrentDateDefault)
                If CurrentDOB.AddDays(1) > Now() Then
                    MsgBox("Please enter a valid date of birth.", MsgBoxStyle.OkOnly, "DOB Invalid")
                    Exit Sub
                End If
            Catch ex As Exception
                ' A blank field is not an error; the subject is then sent with the current time as
                ' its DOB, while unparseable text stops the add.
                If tbAddPPDOB.Text.Trim.Length > 0 Then
                    MsgBox("Please enter a valid date of birth.", MsgBoxStyle.OkOnly, "DOB Invalid")
                    Exit Sub
                Else
                    CurrentDOB = Now()
                End If
            End Try

            ' The schedule is sent as the combo's index, the same number the modify path later
            ' uses directly as ModSchedule's index.
            CurrentSchedule = AddPPSchedule.SelectedIndex
            CurrentScheduleText = AddPPSchedule.SelectedItem
            'convert data row index to real job class ID
            If cbAddPPClass.SelectedIndex < 0 Then cbAddPPClass.SelectedIndex = 0
            CurrentJobClassification = dsClass.Tables(0).Rows(cbAddPPClass.SelectedIndex)("nJobClassificationID")
            CurrentJobClassificationText = dsClass.Tables(0).Rows(cbAddPPClass.SelectedIndex)("Description")
            'if we have a class (i.e., in enforce class situation) then do as above
            If cbAddPPClass2.Enabled Then
                If cbAddPPClass2.SelectedIndex < 0 Then cbAddPPClass2.SelectedIndex = 0
                CurrentClassification = dsClass2.Tables(0).Rows(cbAddPPClass2.SelectedIndex)("nClassificationID")
                CurrentClassificationText = dsClass2.Tables(0).Rows(cbAddPPClass2.SelectedIndex)("Description")
            Else
                CurrentClassification = 0
                CurrentClassificationText = ""
            End If
            ' collect all the emails
            strEmail = ""
            ' The addresses are joined with ";" between them, so two addresses give "a;b".
            For Each strTemp In CurrentEmail
                strEmail += strTemp.Trim + ";"
            Next strTemp
            ' With no addresses the loop adds nothing and strEmail stays empty, which the next
            ' line uses as its test.
            strEmail = strEmail.TrimEnd(delim)
            ' An empty address list forces the default-email box on unless the no-email menu is
            ' checked, and the box's final state is what gets sent.
            If strEmail.Length = 0 And Not mnuNoEmail.Checked Then chkAddPPDefaultEmail.Checked = True
            CurrentDefaultEmail = chkAddPPDefaultEmail.Checked


            CurrentFirstname = tbAddPPFirstName.Text.Trim
            CurrentLastName = tbAddPPLastName.Text.Trim
            CurrentSubject = lblAddPPSubject.Text.Trim
            ' The ID is read from the row at the current binding position, the same row
            ' PositionChanged used when it set CurrentSubjectID.
            CurrentSubjectID = subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nSubjectID")
            ' DoEvents lets queued window messages run before the blocking service calls below.
            Application.DoEvents()

            'get DST info
            UTCUpdate()
            'Now add subject to database
            If Not Services.AddPPtoST2(KV_USER, KV_PWD, CurrentUTCOffset, CurrentSubjectID, CurrentFirstname, CurrentLastName, CurrentDefaultEmail, DateTime.SpecifyKind(CurrentDOB, DateTimeKind.Local), strEmail, CurrentSchedule, CurrentJobClassification, CurrentClassification, True) Then
                MsgBox("Failure adding subject to TalroTia." + vbCrLf, MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If
            'If officer assignements were made, then send down.
            Dim iOffID As Integer
            ' An officer failure is reported per ID but does not stop the loop or the add, unlike
            ' the intake, kiosk and medication steps.
            For Each iOffID In OfficerList
                If Not Services.AddOfficerAssignment(KV_USER, KV_PWD, iOffID, CurrentSubjectID) Then
                    MsgBox("Cannot add officer assignemnt.", MsgBoxStyle.OkOnly, "Error Adding Officer Assignement")
                End If
            Next

            'Send Intake Work Sheet changes
            If bIntakeOK Then
                Try
                    If Not Services.UpdateIntake(KV_USER, KV_PWD, CurrentSubjectID, bWakeup, bNightPain, _
                                        bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, _
                                        bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, _
                                        bRxMorning, bRxNoon, bRxEvening, bRxBedTime, _
                                        nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, Job) Then
                        MsgBox("Failure to Modify Intake Worksheet.", MsgBoxStyle.OkOnly, "Error")
                        bIntakeOK = False
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("Failure connecting to TalroTia.us site." + vbCrLf + ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    bIntakeOK = False
                    Exit Sub
                End Try
                ' Cleared after success so the same worksheet is not sent again with a later
                ' subject.
                bIntakeOK = False
            End If

            'Send STKiosk changes
            If bSTKiosk Then
                Try
                    If Not Services.UpdateSTKiosk(KV_USER, KV_PWD, CurrentSubjectID, CurrentSTKiosk) Then
                        MsgBox("Failure to Modify Kiosk usage.", MsgBoxStyle.OkOnly, "Error")
                        bSTKiosk = False
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("Failure connecting to TalroTia.us site." + vbCrLf + ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    bSTKiosk = False
                    Exit Sub
                End Try
                bSTKiosk = False
            End If

            'Send Med Assignment changes
            If bMedsUpdate Then
                'deal with deleted ones first
                For Each med As Meds In MedsList
                    If med.bDeleted And med.nSubjMedsID > 0 Then
                        Try
                            If Not Services.MedDeleteAssign(KV_USER, KV_PWD, med.nSubjMedsID) Then
                                MsgBox("Failure to Delete Medications.", MsgBoxStyle.OkOnly, "Error")
                                bMedsUpdate = False
                                Exit Sub
                            End If
                        Catch ex As Exception
                            MsgBox("Failure connecting to TalroTia.us site." + vbCrLf + ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                            bMedsUpdate = False
                            Exit Sub
                        End Try
                    End If
                Next
                'then deal with added ones
                For Each med As Meds In MedsList
                    ' An ID of 0 marks a medication not yet stored; stored, undeleted entries are
                    ' left untouched, so only new assignments are sent.
                    If Not med.bDeleted AndAlso med.nSubjMedsID = 0 Then
                        Try
                            If Not Services.MedAssign(KV_USER, KV_PWD, CurrentSubjectID, med.nMedID, _
                                DateTime.SpecifyKind(med.dNotified, DateTimeKind.Local), DateTime.SpecifyKind(med.dMedStart, DateTimeKind.Local), DateTime.SpecifyKind(med.dMedEnd, DateTimeKind.Local), med.strPhone) Then
                                MsgBox("Failure to Add Medications.", MsgBoxStyle.OkOnly, "Error")
                                bMedsUpdate = False
                                Exit Sub
                            End If
                        Catch ex As Exception
                            MsgBox("Failure connecting to TalroTia.us site." + vbCrLf + ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                            bMedsUpdate = False
                            Exit Sub
                        End Try
                    End If
                Next
                bMedsUpdate = False
            End If
            If bLifeStyleOK Then StoreLifeStyles()
            'Store Options information only if bGotOptions is true
            If bGotOptions Then
                ' The results of these three calls are not checked; only an exception, caught by
                ' the outer Catch, reports a problem here.
                Services.Update2HrBACOption(KV_USER, KV_PWD, CurrentSubjectID, 2, Current2Hr)
                Services.UpdateBACEmailOption(KV_USER, KV_PWD, CurrentSubjectID, 2, CurrentBACEmail)
                Services.UpdateMissedEmailOption(KV_USER, KV_PWD, CurrentSubjectID, 2, CurrentMissedEmail)
                bGotOptions = False
            End If


            ' The ShowSubject form is created once and reused; it is shown modally, so the
            ' clearing below waits until it closes.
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
            MsgBox("Failure connecting to TalroTia.us site." + vbCrLf + ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try

        ' Reached after a completed add or after the outer Catch, but not after the early Exit Sub
        ' paths, which leave the loaded records in place.
        subjects = Nothing
        ClearFrames()
    End Sub
    ''' <summary>
    ''' Loads the e-mail list and default-email flag for the record at the current binding position
    ''' into CurrentEmail and the matching list box; officer selections are cleared on every call,
    ''' even in mode 0.
    ''' </summary>
    Private Sub showemail()

        bClearOfficerList = False
        OfficerList.Clear()

        Select Case flagNewAddMod
            Case 0 'add new subject
                Exit Sub
            Case 1 'add from PP
                Dim strEmailList As String
                Dim strTempArray() As String
                Dim strColName As String
                ' In add-from-list mode SearchPP selects which pair of columns supplies the
                ' addresses and the default flag; modify mode always uses the ST columns.
                If SearchPP Then
                    strColName = "PPEmail"
                Else
                    strColName = "STEmail"
                End If
                If Not IsDBNull(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)(strColName)) Then
                    strEmailList = subjects.Tables(0).Rows(cmAddPPBindingManager.Position)(strColName)
                Else
                    strEmailList = ""
                End If

                'Put emails in array
                strTempArray = strEmailList.Split(delim)

                'put emails in CurrentEmail array
                CurrentEmail.Clear()
                Dim strEmail As String
                For Each strEmail In strTempArray
                    If strEmail.Trim.Length > 0 Then
                        CurrentEmail.Add(strEmail.Trim)
                    End If
                Next strEmail

                'now pull checkbox info
                If SearchPP Then
                    strColName = "bUsePPDefaultEmail"
                Else
                    strColName = "bUseSTDefaultEmail"
                End If
                If Not IsDBNull(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)(strColName)) Then
                    chkAddPPDefaultEmail.Checked = subjects.Tables(0).Rows(cmAddPPBindingManager.Position)(strColName)
                Else
                    ' A null flag falls back to the opposite of the no-email menu, the same
                    ' default used for a manual add.
                    chkAddPPDefaultEmail.Checked = Not mnuNoEmail.Checked
                End If

                'Turn off any datasource currently on list 
                lbAddPPEmail.DataSource = Nothing
                ' Clearing the DataSource first makes the list box rebind to the new array;
                ' ToArray hands it a snapshot, so later changes to CurrentEmail appear only after
                ' another rebind like this.
                lbAddPPEmail.DataSource = CurrentEmail.ToArray
            ' Modify mode reads the same data through cmModBindingManager into the modify frame's
            ' controls.
            Case 2
                'pull the emails from the database
                Dim strEmailList As String
                Dim strTempArray() As String
                If Not IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("STEmail")) Then
                    strEmailList = subjects.Tables(0).Rows(cmModBindingManager.Position)("STEmail")
                Else
                    strEmailList = ""
                End If

                'Put emails in array
                strTempArray = strEmailList.Split(delim)

                'put emails in CurrentEmail array
                CurrentEmail.Clear()
                Dim strEmail As String
                For Each strEmail In strTempArray
                    If strEmail.Trim.Length > 0 Then
                        CurrentEmail.Add(strEmail.Trim)
                    End If
                Next strEmail

                'now pull checkbox info
                If Not IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("bUseSTDefaultEmail")) Then
                    chkModDefaultEmail.Checked = subjects.Tables(0).Rows(cmModBindingManager.Position)("bUseSTDefaultEmail")
                Else
                    chkModDefaultEmail.Checked = Not mnuNoEmail.Checked
                End If

                'Turn off any datasource currently on list
                lbModEmail.DataSource = Nothing
                lbModEmail.DataSource = CurrentEmail.ToArray
        End Select


    End Sub
   
    ''' <summary>
    ''' Each navigation handler serves both frames' buttons; the mode picks which binding manager
    ''' moves, and a real position change raises PositionChanged, which refreshes the controls.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPPFirst.Click, btnModFirst.Click
        Select Case flagNewAddMod
            Case 0  'add new subject
                Exit Sub
            Case 1  ' add from PP
                cmAddPPBindingManager.Position = 0
            Case 2  ' Modify
                cmModBindingManager.Position = 0
        End Select
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPPPrevious.Click, btnModPrevious.Click
        Select Case flagNewAddMod
            Case 0  'add new subject
                Exit Sub
            Case 1  ' add from PP
                ' Clamped at 0, so Previous on the first record leaves the position unchanged and
                ' no refresh occurs.
                cmAddPPBindingManager.Position = Math.Max(0, cmAddPPBindingManager.Position - 1)
            Case 2  ' Modify
                cmModBindingManager.Position = Math.Max(0, cmModBindingManager.Position - 1)
        End Select
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPPNext.Click, btnModNext.Click
        Select Case flagNewAddMod
            Case 0  'add new subject
                Exit Sub

            Case 1  ' add from PP
                ' Clamped at the last index: with Count 5 and Position 4, Min(4, 5) keeps Position
                ' at 4.
                cmAddPPBindingManager.Position = Math.Min(cmAddPPBindingManager.Count - 1, cmAddPPBindingManager.Position + 1)
            Case 2  ' Modify
                cmModBindingManager.Position = Math.Min(cmModBindingManager.Count - 1, cmModBindingManager.Position + 1)
        End Select
    End Sub
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPPEnd.Click, btnModEnd.Click
        Select Case flagNewAddMod
            Case 0  'add new subject
                Exit Sub
            Case 1  ' add from PP
                ' Jumps to the last index; with Count 5 that is 4.
                cmAddPPBindingManager.Position = cmAddPPBindingManager.Count - 1
            Case 2  ' Modify
                cmModBindingManager.Position = cmModBindingManager.Count - 1
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes every control of the active frame from the newly selected row; bGotOptions is
    ''' reset so options gathered for the previous subject are not written for the new
    ''' CurrentSubjectID.
    ''' </summary>
    Private Sub cmBindingManager_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iPosition As Integer
        Dim iCount As Integer

        bGotOptions = False

        Select Case flagNewAddMod

            Case 0  'add from manual process
                Exit Sub

            Case 1  ' add from PP
                iPosition = cmAddPPBindingManager.Position
                iCount = cmAddPPBindingManager.Count
                showemail()

                ' With Count 3, position 0 disables First and Previous and enables Next and End;
                ' position 2 does the reverse; with Count 1 all four are disabled.
                btnPPFirst.Enabled = iPosition > 0
                btnPPPrevious.Enabled = iPosition > 0
                btnPPNext.Enabled = iPosition < iCount - 1
                btnPPEnd.Enabled = iPosition < iCount - 1

                ' These flag columns are read without a DBNull check, so they must hold values for
                ' every row.
                chkAddPPFinger.Checked = subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("bFingerScan")
                chkAddPPImage.Checked = subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("bImages")
                chkAddPPVoice.Checked = subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("bVoice")
                If IsDBNull(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("ddob")) Then
                    tbAddPPDOB.Text = ""
                Else
                    ' The stored date is shown as MM/dd/yyyy, and that text is what the add
                    ' handler parses back with the same culture.
                    tbAddPPDOB.Text = Date.Parse(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("ddob"), culture, Globalization.DateTimeStyles.NoCurrentDateDefault).ToString("MM/dd/yyyy")
                End If
                If IsDBNull(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nJobClassification")) Then
                    cbAddPPClass.SelectedIndex = 0
                Else  'need to convert real job class ID to data row
                    ' The row holds a class ID; its description text is looked up and matched
                    ' exactly in the combo. FindStringExact returns the first match, or -1 when
                    ' none is found, which leaves no selection until the add handler forces index
                    ' 0.
                    cbAddPPClass.SelectedIndex = cbAddPPClass.FindStringExact(GetJobClassDescription(dsClass.Tables(0), subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nJobClassification")))
                End If
                'if we have class information, add it
                If cbAddPPClass2.Enabled Then
                    If IsDBNull(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nClassification")) Then
                        cbAddPPClass2.SelectedIndex = 0
                    Else  'need to convert real job class ID to data row
                        cbAddPPClass2.SelectedIndex = cbAddPPClass2.FindStringExact(GetClassDescription(dsClass2.Tables(0), subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nClassification")))
                    End If
                End If

                ' This runs after showemail, so the checkbox keeps the flag read from the row,
                ' or the no-email fallback when that flag is null.
                CurrentDefaultEmail = chkAddPPDefaultEmail.Checked
                chkAddPPDefaultEmail.Checked = CurrentDefaultEmail

                ' Each move in add mode resets the schedule to its first entry and empties
                ' WHBArray and FRArray.
                AddPPSchedule.SelectedIndex = 0
                WHBArray.Clear()
                FRArray.Clear()
                CurrentSubjectID = subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nSubjectID")

            ' Modify mode repeats the add-mode refresh on the modify frame's controls, and also
            ' restores the stored schedule.
            Case 2  ' Modify
                Dim iLocation As Integer
                Dim iTotal As Integer
                iLocation = cmModBindingManager.Position
                iTotal = cmModBindingManager.Count

                showemail()

                btnModFirst.Enabled = iLocation > 0
                btnModPrevious.Enabled = iLocation > 0
                btnModNext.Enabled = iLocation < iTotal - 1
                btnModEnd.Enabled = iLocation < iTotal - 1

                chkModFinger.Checked = subjects.Tables(0).Rows(cmModBindingManager.Position)("bfingerscan")
                chkModImage.Checked = subjects.Tables(0).Rows(cmModBindingManager.Position)("bImages")
                chkModVoice.Checked = subjects.Tables(0).Rows(cmModBindingManager.Position)("bVoice")

                ' showemail has already set this box from the row, so CurrentDefaultEmail follows
                ' that row's flag.
                CurrentDefaultEmail = chkModDefaultEmail.Checked
                chkModDefaultEmail.Checked = CurrentDefaultEmail

                If IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("nSchedule")) Then
                    ModSchedule.SelectedIndex = 0
                Else
                    ' The stored schedule number is used as the combo index, matching the add
                    ' path, which sends SelectedIndex as the schedule; a number outside the item
                    ' range would throw here.
                    ModSchedule.SelectedIndex = subjects.Tables(0).Rows(cmModBindingManager.Position)("nSchedule")
                End If

                If IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("ddob")) Then
                    tbModDOB.Text = ""
                Else
                    tbModDOB.Text = Date.Parse(subjects.Tables(0).Rows(cmModBindingManager.Position)("ddob"), culture, Globalization.DateTimeStyles.NoCurrentDateDefault).ToString("MM/dd/yyyy")
                End If

                ' Job and Classification
                If IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("nJobClassification")) Then
                    cbModClass.SelectedIndex = 0
                Else  'need to convert real job class ID to data row
                    cbModClass.SelectedIndex = cbModClass.FindStringExact(GetJobClassDescription(dsClass.Tables(0), subjects.Tables(0).Rows(cmModBindingManager.Position)("nJobClassification")))

                End If
                If cbModClass2.Enabled Then
                    If IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("nClassification")) Then
                        cbModClass2.SelectedIndex = 0
                    Else  'need to convert real job class ID to data row
                        cbModClass2.SelectedIndex = cbModClass2.FindStringExact(GetClassDescription(dsClass2.Tables(0), subjects.Tables(0).Rows(cmModBindingManager.Position)("nClassification")))
                    End If

                End If

                WHBArray.Clear()
                FRArray.Clear()

                CurrentSubjectID = subjects.Tables(0).Rows(cmModBindingManager.Position)("nSubjectID")


        End Select

    End Sub
    ''' <summary>
    ''' Prepares the frame for a manual add: pending-change flags are cleared so nothing gathered
    ''' for an earlier record is sent, and blockout holds off the add handler until setup finishes.
    ''' </summary>
    Private Sub mnuAddNewSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddNewSubject.Click
        blockout = True
        flagNewAddMod = 0
        SetFrame("fraAddSubject")

        bSTKiosk = False
        bIntakeOK = False
        bMedsUpdate = False
        bGotOptions = False

        AddSchedule.SelectedIndex = 0
        cbAddClass2.Enabled = False

        tbAddFirstName.Text = ""
        tbAddLastName.Text = ""
        tbAddInputEmail.Text = ""
        tbAddSubject.Text = ""
        lbAddEmail.DataSource = Nothing
        CurrentEmail.Clear()
        CurrentDefaultEmail = Not mnuNoEmail.Checked
        chkAddDefaultEmail.Checked = CurrentDefaultEmail
        lbAddEmail.DataSource = CurrentEmail.ToArray
        tbAddDOB.Text = ""

        CurrentSubjectID = 0

        Try
            Application.DoEvents()

            ' A failure here is only reported; setup continues with whatever dsClass and dsClass2
            ' hold, and the Nothing checks below skip binding when they are empty.
            Services.GetJobClassifications(KV_USER, KV_PWD, dsClass)
            Services.GetClassifications(KV_USER, KV_PWD, dsClass2)
        Catch ex As Exception
            MsgBox("Failure connecting to TalroTia.us site." + vbCrLf + ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try

        If Not dsClass Is Nothing Then
            cbAddClass.DataSource = dsClass.Tables(0)
            cbAddClass.DisplayMember = "Description"
            cbAddClass.SelectedIndex = 0
        End If

        cbAddClass2.Enabled = False
        If Not dsClass2 Is Nothing Then
            Dim dr As DataRow
            'insert a blank entry at the top
            dr = dsClass2.Tables(0).NewRow()
            dr("nClassificationID") = 0
            dr("Description") = ""
            dsClass2.Tables(0).Rows.InsertAt(dr, 0)
            cbAddClass2.DataSource = dsClass2.Tables(0)
            cbAddClass2.DisplayMember = "Description"
            cbAddClass2.SelectedIndex = 0
            ' With 3 classifications returned the table has 4 rows and the combo is enabled; with
            ' none, only the blank row remains and it stays disabled.
            If dsClass2.Tables(0).Rows.Count > 1 Then
                cbAddClass2.Enabled = True
            End If
        End If


        ' Resets mIntSelectedCol to -1 and mAltSort to False for the new add.
        mIntSelectedCol = -1
        mAltSort = False

        WHBArray.Clear()
        FRArray.Clear()
        ' Released only after the combos are bound, so add clicks during the service calls above
        ' are ignored.
        blockout = False
    End Sub
    'input events
    Private Sub tbSubject_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddSubject.TextChanged, tbModSubject.TextChanged
        ' Checks a typed subject ID character by character; add-from-list mode does no check.
        Select Case flagNewAddMod
            Case 0  ' Add subject.   Allow typing in a subject
                Dim ShowSubject As Char()
                ShowSubject = tbAddSubject.Text.Trim.ToCharArray
                For Each letter As Char In ShowSubject
                    ' Char.IsLetter and Char.IsDigit accept any Unicode letter or digit, not just
                    ' ASCII; "AB-12" fails at the hyphen, and clearing the box raises this event
                    ' again with empty text, which passes.
                    If Not Char.IsLetter(letter) And Not Char.IsDigit(letter) Then
                        MsgBox("SubjectID can only contain letters and numbers", MsgBoxStyle.OkOnly, "Invalid SubjectID")
                        tbAddSubject.Text = ""
                        Exit For
                    End If
                Next
            Case 1  'Add from PrivateProfile

            Case 2  ' Modify.  Allow showing a Subject ID
                Dim ShowSubject As Char()
                ShowSubject = tbModSubject.Text.Trim.ToCharArray
                For Each letter As Char In ShowSubject
                    If Not Char.IsLetter(letter) And Not Char.IsDigit(letter) Then
                        MsgBox("SubjectID can only contain letters and numbers", MsgBoxStyle.OkOnly, "Invalid SubjectID")
                        ' In modify mode a bad entry restores the stored Subject of the current
                        ' row instead of clearing it; that assignment raises this event again, and
                        ' the restored text is checked the same way.
                        tbModSubject.Text = CStr(subjects.Tables(0).Rows(cmModBindingManager.Position)("Subject")).Trim
                        Exit For
                    End If
                Next
        End Select

    End Sub
End Class
