' Manages watch and MobileBreath/STHome device assignments on the form. It lets the user change a
' device's schedule and mode, restore deleted assignments, unassign watches, and assign and start
' a watch for a subject. It also routes menu choices for uploading, viewing, battery dates,
' intake, lifestyle, chain-of-custody and option dialogs. Form-level fields carry state between
' handlers: mnuAssignWatch_Click lists subjects with their DataRows in Tag, btnSelectSubject_Click
' copies the chosen row into the Current* fields, and btnInitialize_Click then reads the watch,
' assigns it through Services and starts it. The bUploading flag keeps a second upload or
' initialization from starting, and btnInitCancel_Click clears it together with
' ReadWatch.CancelFlag to end the wait loops. Panels inside fraAssignWatches are switched by
' toggling four group boxes, and ClearFrames is called on Done buttons and on most failures.
Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the mode text shown in column 6 of lstModifySTHome from bit flags, with "/" between
    ''' parts. For example, nMode 3 gives "STHome/Breathalyzer", 1 gives "STHome", and 0 leaves the
    ''' result empty. The Length test treats any non-zero length as True, so the separator is added
    ''' only after an earlier part.
    ''' </summary>
    Private Function Mode(ByVal nMode As Integer) As String
        Mode = ""
        If (nMode And 1) Then
            Mode = "STHome"
        End If
        If (nMode And 2) Then
            If Mode.Length Then Mode &= "/"
            Mode &= "Breathalyzer"
        End If
        If (nMode And 4) Then
            If Mode.Length Then Mode &= "/"
            Mode &= "Breathalyzer"

        End If
    End Function
    ''' <summary>
    ''' Requires exactly one checked row, builds the mode flags from the two checkboxes and checks
    ''' the watch, schedule, mode and enrollment rules. Only then does it send the change to the
    ''' server. When the server accepts, the row's text is updated in place rather than the list
    ''' being reloaded.
    ''' </summary>
    Private Sub btnModifySTHomeModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifySTHomeModify.Click
        ' -1 means no checked row has been found yet; a second checked row stops the handler
        ' before anything is read.
        Dim nCnt As Integer = -1                                                'bad index
        For Each lvi As ListViewItem In lstModifySTHome.Items
            If lvi.Checked Then
                If nCnt = -1 Then
                    nCnt = lvi.Index
                Else
                    MsgBox("Select only one MobileBreath/STHome device to modify.", MsgBoxStyle.OkOnly, "Select Device")
                    Exit Sub
                End If
            End If
        Next
        If nCnt = -1 Then
            MsgBox("Select a MobileBreath/STHome device to modify.", MsgBoxStyle.OkOnly, "Select Device")
            Exit Sub
        End If
        Dim sType As String = "STH"
        ' The first three characters of column 0 are the device type prefix and the rest is parsed
        ' as the unit ID, so "STH12" gives type "STH" and unit 12. CInt raises an error if the
        ' remainder is not numeric.
        sType = lstModifySTHome.Items(nCnt).SubItems(0).Text.Substring(0, 3)
        Dim nUnitID As Integer = CInt(lstModifySTHome.Items(nCnt).SubItems(0).Text.Substring(3))
        ' Column 7 holds the schedule number that is passed both to the enrollment check and to
        ' the modify call.
        Dim nSchedule As Integer = CInt(lstModifySTHome.Items(nCnt).SubItems(7).Text)
        ' SelectedIndex is -1 when no entry is selected, and that value is passed to the server
        ' unchanged.
        Dim nIndex As Integer = dudModifySTHomeSchedule.SelectedIndex
        ' bSilentTest is a form field and is set here, before validation, so it keeps the checkbox
        ' value even when a later check exits.
        bSilentTest = chkModSilent.Checked
        Dim nUseTime As Integer = dudModifySTHomeTime.SelectedIndex
        Dim nMode As Integer = 0
        ' Bit 2 is Breathalyzer and bit 1 is STHome, so checking both boxes gives 3.
        If chkModBreathalyzer.Checked = True Then nMode = nMode Or 2
        If chkModSTHome.Checked = True Then nMode = nMode Or 1
        ' Column 8 is compared with False, so its text is converted to a Boolean; it marks whether
        ' the subject already has a watch.
        If chkModSTHome.Checked = True And lstModifySTHome.Items(nCnt).SubItems(8).Text = False Then
            MsgBox("To Assign STHome the subject must first be assigned a watch.", MsgBoxStyle.OkOnly, "No Watch Assigned")
            Exit Sub
        End If
        ' The schedule requirement in column 9 applies only while the mnuMBNoSched menu option is
        ' unchecked.
        If Not mnuMBNoSched.Checked And chkModBreathalyzer.Checked = True And lstModifySTHome.Items(nCnt).SubItems(9).Text = False Then
            MsgBox("To Assign MobileBreath the subject must first be assigned Schedules.", MsgBoxStyle.OkOnly, "No Schedules")
            Exit Sub
        End If

        ' An STH device with neither box checked defaults to STHome, and the checkbox is ticked so
        ' the form matches what is sent.
        If nMode = 0 And sType = "STH" Then                                         'set STHome if nothing selected.
            nMode = nMode Or 1
            chkModSTHome.Checked = True
        End If


        ' For STH devices only mode 1 passes; checking both boxes gives 3 and is rejected here.
        If sType = "STH" And Not nMode = 1 Then
            MsgBox("Cannot select Breathalyzer mode of operation for STHome.", MsgBoxStyle.OkOnly, "Select Mode")
            Exit Sub
        End If
        ' This can be reached only by non-STH devices with neither box checked, because the STH
        ' case was defaulted above.
        If nMode = 0 Then
            MsgBox("Select Breathalyzer or STHome mode of operation for MobileBreath.", MsgBoxStyle.OkOnly, "Select Mode")
            Exit Sub
        End If


        Try
            ' Any mode above 1 includes the Breathalyzer bit, so modes 2 and 3 need both image and
            ' voice enrollment; bEnroll is not tested.
            If nMode > 1 Then                                                                   'Need to check for enrollment at the server for breathalyzer.
                Dim bEnroll As Boolean = False, bImageEnrolled As Boolean = False, bVoiceEnrolled As Boolean = False
                ' The three flags start False and are read back after the call, so a subject the
                ' service does not mark as enrolled is blocked.
                Services.IsEnrolled2(KV_USER, KV_PWD, nSchedule, bEnroll, bImageEnrolled, bVoiceEnrolled)
                If bImageEnrolled = False Or bVoiceEnrolled = False Then
                    MsgBox("Cannot assign Breathalyzer without Image and Voice enrollment.", MsgBoxStyle.OkOnly, "Not Enrolled")
                    Exit Sub
                End If
            End If
            ' The local machine's standard time zone name is sent with the change, along with the
            ' schedule index, time index, mode and silent flag.
            If Not Services.ModifySTHomeAssignment3(KV_USER, KV_PWD, nUnitID, nSchedule, nIndex, nUseTime, TimeZone.CurrentTimeZone.StandardName, nMode, bSilentTest) Then
                MsgBox("Failure to Modify STHome.", MsgBoxStyle.OkOnly, "Error")
                ClearFrames()

                Exit Sub
            End If

            ' Columns 4, 5, 6 and 10 are rewritten from the values just sent, and the check is
            ' cleared so the next modify starts with no selection.
            lstModifySTHome.Items(nCnt).SubItems(4).Text = dudModifySTHomeSchedule.SelectedItem.ToString
            lstModifySTHome.Items(nCnt).SubItems(5).Text = dudModifySTHomeTime.SelectedItem.ToString
            lstModifySTHome.Items(nCnt).SubItems(6).Text = Mode(nMode)
            lstModifySTHome.Items(nCnt).Checked = False
            If bSilentTest = True Then
                lstModifySTHome.Items(nCnt).SubItems(10).Text = "Yes"
            Else
                lstModifySTHome.Items(nCnt).SubItems(10).Text = "No"
            End If

        Catch ex As Exception
            ' Any exception from the enrollment or modify calls ends here, and the panels are
            ' cleared.
            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            ClearFrames()
            Exit Sub
        End Try
    End Sub

    Private Sub btnModifySTHomdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifySTHomdDone.Click
        ClearFrames()
    End Sub

    ''' <summary>
    ''' Shared by three buttons. The officer picker is created once with this form as its caller,
    ''' reused on later clicks and shown modally. OfficerList is then rebuilt from column 5 of the
    ''' rows selected in the picker, parsed as integers.
    ''' </summary>
    Private Sub btnModAssignOfficer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModAssignOfficer.Click, btnAddAssignOfficer.Click, btnAddPPAssignOfficer.Click
        If blockout Then Exit Sub
        If frmSelectModifyOfficer Is Nothing Then
            frmSelectModifyOfficer = New SelectModifyOfficer
            frmSelectModifyOfficer.frmCaller = Me
        End If
        frmSelectModifyOfficer.ShowDialog()
        ' The list is cleared only after the dialog closes, so it holds just the latest selection.
        OfficerList.Clear()

        bClearOfficerList = frmSelectModifyOfficer.bClearOfficerList
        Dim lviSubj As ListViewItem
        For Each lviSubj In frmSelectModifyOfficer.lstOfficer.SelectedItems
            OfficerList.Add(CInt(lviSubj.SubItems(5).Text))
        Next
    End Sub

    ''' <summary>
    ''' Shows only the repair panel, and DoEvents lets the panel paint before the server call in
    ''' LoadRepair blocks.
    ''' </summary>
    Private Sub mnuRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRepair.Click
        SetFrame("fraAssignWatches")
        gbRepair.Visible = True
        gbAssignSubject.Visible = False
        gbUnAssignWatch.Visible = False
        gbInitializeWatch.Visible = False
        tbRepairProgress.Text = ""
        Application.DoEvents()
        Call LoadRepair()

    End Sub
    ''' <summary>
    ''' Rebuilds lvDeleted from the server's deleted assignments as eight columns. The last two
    ''' columns have zero width and carry the subject ID and schedule number that
    ''' btnRepairAssignment_Click reads from subitems 6 and 7.
    ''' </summary>
    Private Sub LoadRepair()
        Try
            Dim lvi As ListViewItem
            Dim ch As ColumnHeader
            Dim dsd As DataSet
            ' ListView.Clear removes columns as well as items, which is why every call adds the
            ' column headers again.
            lvDeleted.Clear()                                                                   'start fresh
            Application.DoEvents()
            UTCUpdate()
            dsd = Nothing
            Services.GetSTAllDeletedAssignments(KV_USER, KV_PWD, dsd)                           'get all subjects
            ' A null dataset leaves the list with no columns and no rows, and no message is shown.
            If dsd Is Nothing Then
                'Don't pollute 
            Else
                ch = New ColumnHeader                                                           'add columns
                ch.Text = "Unit ID"
                ch.Width = 70
                lvDeleted.Columns.Add(ch)
                ch = New ColumnHeader
                ch.Text = "Date Deleted"
                ch.Width = 120
                lvDeleted.Columns.Add(ch)
                ch = New ColumnHeader
                ch.Text = "Subject ID"
                ch.Width = 75
                lvDeleted.Columns.Add(ch)
                ch = New ColumnHeader
                ch.Text = "Last Name"
                ch.Width = 140
                lvDeleted.Columns.Add(ch)
                ch = New ColumnHeader
                ch.Text = "First Name"
                ch.Width = 110
                lvDeleted.Columns.Add(ch)
                ch = New ColumnHeader
                ch.Text = "Schedule"
                ch.Width = 100
                lvDeleted.Columns.Add(ch)
                ch = New ColumnHeader
                ' Zero width hides the column while its values remain readable.
                ch.Text = "nSubjectID"
                ch.Width = 0
                lvDeleted.Columns.Add(ch)

                ch = New ColumnHeader
                ch.Text = "nSchedule"
                ch.Width = 0
                lvDeleted.Columns.Add(ch)


                For Each dr As DataRow In dsd.Tables(0).Rows
                    lvi = New ListViewItem
                    lvi.Text = CStr(dr("Unitid")).Trim
                    ' The deletion date is parsed with the form's culture and shown as day,
                    ' abbreviated month, year and 24-hour time; the date sort in
                    ' lstUnAssignWatch_ColumnClick targets this column.
                    lvi.SubItems.Add(DateTime.Parse(CStr(dr("ddeleted")), culture, Globalization.DateTimeStyles.NoCurrentDateDefault).ToString("dd-MMM-yyyy HH:mm"))
                    lvi.SubItems.Add(CStr(dr("Subject")).Trim)
                    If Not IsDBNull(dr("LastName")) Then
                        lvi.SubItems.Add(CStr(dr("Lastname")).Trim)
                    Else
                        lvi.SubItems.Add("")
                    End If
                    If Not IsDBNull(dr("FirstName")) Then
                        lvi.SubItems.Add(CStr(dr("Firstname")).Trim)
                    Else
                        lvi.SubItems.Add("")
                    End If
                    ' A negative schedule is shown as Schedule(0) and stored as "0", so the hidden
                    ' schedule column never holds a negative value; for example, -1 becomes 0.
                    If CInt(dr("nSchedule")) > -1 Then
                        lvi.SubItems.Add(Schedule(CInt(dr("nSchedule"))))
                        lvi.SubItems.Add(CStr(dr("nsubjectid")))
                        lvi.SubItems.Add(CStr(dr("nSchedule")))
                    Else
                        lvi.SubItems.Add(Schedule(0))
                        lvi.SubItems.Add(CStr(dr("nsubjectid")))
                        lvi.SubItems.Add("0")
                    End If
                    lvDeleted.Items.Add(lvi)
                Next
                lvi = Nothing
                ch = Nothing
            End If
        Catch ex As Exception
            ' An error leaves whatever rows were added before it in the list.
            MsgBox("Cannot access TalroTia site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Access Failure")
            Exit Sub

        End Try

    End Sub

    Private Sub btnRepairCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepairCancel.Click
        ClearFrames()
    End Sub

    ''' <summary>
    ''' Re-creates the selected deleted assignment on the server, using the server's current date as
    ''' the new start. The list is then reloaded after success or when nothing was selected; a
    ''' failed assignment exits before the reload.
    ''' </summary>
    Private Sub btnRepairAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepairAssignment.Click
        If lvDeleted.SelectedItems.Count > 0 Then
            Dim nIndex As Integer = lvDeleted.SelectedIndices(0)

            tbRepairProgress.Text = "Repairing Assignment For " & lvDeleted.Items(nIndex).SubItems(0).Text.Trim & "..."
            Application.DoEvents()


            ' These form-level Current* fields are overwritten from the selected row, so later
            ' code that reads them sees this subject.
            CurrentUnitID = lvDeleted.Items(nIndex).SubItems(0).Text.Trim
            CurrentSubjectID = CInt(lvDeleted.Items(nIndex).SubItems(6).Text)
            CurrentSubject = lvDeleted.Items(nIndex).SubItems(2).Text.Trim
            CurrentLastName = lvDeleted.Items(nIndex).SubItems(3).Text.Trim
            CurrentFirstname = lvDeleted.Items(nIndex).SubItems(4).Text.Trim
            CurrentSchedule = CInt(lvDeleted.Items(nIndex).SubItems(7).Text)
            ' The server's date is used instead of the local clock, so the start time does not
            ' depend on this PC's clock.
            CurrentFileStartDate = GetServerDate()

            ' The format is two-digit month/day/year plus 12-hour time with an AM/PM marker. It
            ' uses the en-US culture, so the date separator and the marker do not depend on the
            ' machine's settings.
            If Not Services.AssignWatch(KV_USER, KV_PWD, CurrentSubjectID, CurrentUnitID, CurrentFileStartDate.ToString("MM/dd/yy hh:mmtt", culture)) Then
                tbRepairProgress.Text = "Repairing Assignment Failed"
                Application.DoEvents()
                MsgBox("Cannot assign Watch to subject." & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            Else
                tbRepairProgress.Text = "Repairing Assignment Successful"
            End If
        Else
            tbRepairProgress.Text = "No Assignment Selected"
            Application.DoEvents()
            MsgBox("Select an assignment to repair.", MsgBoxStyle.OkOnly, "No Selection")
        End If
        Application.DoEvents()
        LoadRepair()
    End Sub


    ''' <summary>
    ''' The upload entries refuse to start while bUploading is set. Each one sets WatchType first
    ''' because UploadWatch works from that field.
    ''' </summary>
    Private Sub mnuFromSpectrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFromSpectrum.Click
        If bUploading Then
            MsgBox("Upload already in progress.", MsgBoxStyle.OkOnly, "Working")
            Exit Sub
        End If
        WatchType = "Spectrum"
        UploadWatch()
    End Sub

    Private Sub mnuFromLogger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFromLogger.Click
        If bUploading Then
            MsgBox("Upload already in progress.", MsgBoxStyle.OkOnly, "Working")
            Exit Sub
        End If
        WatchType = "MotionLogger"
        UploadWatch()
    End Sub

    ''' <summary>
    ''' The view entries only set WatchType before calling View and do not check bUploading.
    ''' </summary>
    Private Sub mnuViewSpectrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewSpectrum.Click
        WatchType = "Spectrum"
        View()
    End Sub

    Private Sub mnuViewAX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewAX3.Click
        WatchType = "AX3"
        View()
    End Sub

    Private Sub mnuViewLogger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewLogger.Click
        WatchType = "MotionLogger"
        View()
    End Sub

    ''' <summary>
    ''' Closes the watch reader and any open report form, then drops both references.
    ''' </summary>
    Private Sub STUploader_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ReadWatch.CloseReader()
        If Not (frmreporthtml Is Nothing) Then
            If Not frmreporthtml.IsDisposed Then frmreporthtml.Close()
        End If
        frmreporthtml = Nothing
        ReadWatch = Nothing
    End Sub
    ''' <summary>
    ''' flagNewAddMod selects the Intake mode: 0 and 1 open a new worksheet, and 2 opens the current
    ''' subject for modification.
    ''' </summary>
    Private Sub btnModIntake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModIntake.Click
        flagNewAddMod = 2
        Call Intake()
    End Sub
    ''' <summary>
    ''' The worksheet is created before the blockout test. In modify mode the subject ID is taken
    ''' from the subjects table row at the binding manager's current position.
    ''' </summary>
    Private Sub Intake()
        Dim frmIntake As New IntakeWorksheet
        If blockout Then Exit Sub
        Select Case flagNewAddMod
            Case 0, 1
                frmIntake.bModify = False
            Case 2
                frmIntake.bModify = True
                CurrentSubjectID = CInt(subjects.Tables(0).Rows(cmModBindingManager.Position).Item("nSubjectID"))
        End Select

        frmIntake.ShowDialog()
    End Sub

    Private Sub btnPPIntake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPPIntake.Click
        flagNewAddMod = 1
        Call Intake()
    End Sub

    Private Sub btnNewIntake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewIntake.Click
        flagNewAddMod = 0
        Call Intake()
    End Sub

    ''' <summary>
    ''' Flips the menu check and saves the new state under the LabelPrinter registry value.
    ''' </summary>
    Private Sub mnuLabelPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLabelPrinter.Click
        mnuLabelPrinter.Checked = Not mnuLabelPrinter.Checked
        SetRegistryValue("LabelPrinter", mnuLabelPrinter.Checked)
    End Sub
    ''' <summary>
    ''' Reprint and create share one PrintCOC instance, which is created on first use; only
    ''' ModeReprint differs, and each shows the current label printer setting.
    ''' </summary>
    Private Sub mnuPrintcOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintcOC.Click
        If frmPrintCOC Is Nothing Then frmPrintCOC = New PrintCOC
        frmPrintCOC.bLabelPrinter = mnuLabelPrinter.Checked
        frmPrintCOC.ModeReprint = True
        frmPrintCOC.ShowDialog()
    End Sub

    Private Sub mnuCreateCOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCreateCOC.Click
        If frmPrintCOC Is Nothing Then frmPrintCOC = New PrintCOC
        frmPrintCOC.bLabelPrinter = mnuLabelPrinter.Checked
        frmPrintCOC.ModeReprint = False
        frmPrintCOC.ShowDialog()
    End Sub

    Private Sub btnAddLifeStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLifeStyle.Click
        flagNewAddMod = 0
        LifeStyle()
    End Sub

    Private Sub btnPPLifeStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPPLifeStyle.Click
        flagNewAddMod = 1
        LifeStyle()
    End Sub

    Private Sub btnModLifeStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModLifeStyle.Click
        flagNewAddMod = 2
        LifeStyle()
    End Sub


    ''' <summary>
    ''' New and add modes reset CurrentSubjectID to 0. Modify mode opens as a modification only when
    ''' both WHBArray and FRArray are empty; otherwise it opens as a new entry for the current
    ''' subject.
    ''' </summary>
    Private Sub LifeStyle()
        Dim ls As New LifeStyle
        If blockout Then Exit Sub
        Select Case flagNewAddMod
            Case 0, 1
                ls.bModify = False
                CurrentSubjectID = 0
            Case 2
                If WHBArray.Count = 0 And FRArray.Count = 0 Then
                    ls.bModify = True
                Else
                    ls.bModify = False
                End If
                CurrentSubjectID = CInt(subjects.Tables(0).Rows(cmModBindingManager.Position).Item("nSubjectID"))
        End Select
        ls.ShowDialog()
    End Sub

    ''' <summary>
    ''' nTypeID 0 opens the options with no subject or officer ID, and nothing is read back
    ''' afterwards.
    ''' </summary>
    Private Sub mnuMBOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMBOptions.Click
        Dim mb As New MBOptions
        mb.nTypeID = 0
        mb.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared by three subject buttons: type 2 with CurrentSubjectID. The three values are copied
    ''' back after the dialog closes, whatever the dialog result.
    ''' </summary>
    Private Sub btnSubjectMBOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewMBOptions.Click, btnPPMBOptions.Click, btnModMBOptions.Click
        Dim mb As New MBOptions
        mb.nTypeID = 2
        mb.nSubjectID = CurrentSubjectID
        mb.ShowDialog()
        Current2Hr = mb.n2hr
        CurrentBACEmail = mb.nBACEmail
        CurrentMissedEmail = mb.nMissedEmail
    End Sub

    ''' <summary>
    ''' Type 1 with nOfficerID. The results go to the officer fields rather than the subject fields.
    ''' </summary>
    Private Sub btnOfficerMBOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOfficerMBOptions.Click
        Dim mb As New MBOptions
        mb.nTypeID = 1
        mb.nOfficerID = nOfficerID
        mb.ShowDialog()
        n2HrOff = mb.n2hr
        nBACEmailOff = mb.nBACEmail
        nMissedEmailOff = mb.nMissedEmail
    End Sub

    ''' <summary>
    ''' Each selected row is unassigned using the hidden nSubjectID in subitem 4 and the watch ID in
    ''' subitem 0. The list is reloaded after each success, and the first failure or exception stops
    ''' the loop and clears the panels.
    ''' </summary>
    Private Sub btnUnAssignWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnAssignWatch.Click
        For Each lvi As ListViewItem In lstUnAssignWatch.SelectedItems
            Try
                If Not Services.UnAssignWatch(KV_USER, KV_PWD, CInt(lvi.SubItems(4).Text), lvi.SubItems(0).Text) Then
                    MsgBox("Failure to deassign STHome " & lvi.SubItems(0).Text & ".", MsgBoxStyle.OkOnly, "Error")
                    ClearFrames()
                    Exit Sub
                End If
                LoadWatchAssignments()
            Catch ex As Exception
                MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                ClearFrames()
                Exit Sub
            End Try

        Next
    End Sub

    Private Sub btnUnAssignWatchDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnAssignWatchDone.Click
        ClearFrames()
    End Sub
    ''' <summary>
    ''' Rebuilds lstUnAssignWatch from the server's watch assignments, skipping rows whose
    ''' nSubjectID is 0. The hidden fifth column keeps the subject ID that btnUnAssignWatch_Click
    ''' sends.
    ''' </summary>
    Private Sub LoadWatchAssignments()
        lstUnAssignWatch.Clear()                                                                    'start fresh
        dsData = Nothing
        ' There is no Try here, so exceptions from the service call go to the caller; both callers
        ' in this file wrap it.
        If Not Services.GetWatchAssignments(KV_USER, KV_PWD, dsData) Then                           'get list of watch assignments.
            MsgBox("Failure retrieving Watch Assignments.", MsgBoxStyle.OkOnly, "Error")
            ClearFrames()
            Exit Sub
        End If

        Dim lvi As ListViewItem
        Dim ch As ColumnHeader
        If Not dsData Is Nothing Then
            ch = New ColumnHeader
            ch.Text = "Watch ID"
            ch.Width = 95
            lstUnAssignWatch.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "Subject ID"
            ch.Width = 115
            lstUnAssignWatch.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "Last Name"
            ch.Width = 200
            lstUnAssignWatch.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "First Name"
            ch.Width = 200
            lstUnAssignWatch.Columns.Add(ch)
            ch = New ColumnHeader
            ch.Text = "nSubjectID"
            ch.Width = 0
            lstUnAssignWatch.Columns.Add(ch)
            For Each dr As DataRow In dsData.Tables(0).Rows
                If CInt(dr("nSubjectID")) <> 0 Then
                    lvi = New ListViewItem
                    lvi.Text = CStr(dr("UnitID")).Trim
                    lvi.SubItems.Add(CStr(dr("Subject")).Trim)
                    If Not IsDBNull(dr("LastName")) Then
                        lvi.SubItems.Add(CStr(dr("Lastname")).Trim)
                    Else
                        lvi.SubItems.Add("")
                    End If
                    If Not IsDBNull(dr("FirstName")) Then
                        lvi.SubItems.Add(CStr(dr("Firstname")).Trim)
                    Else
                        lvi.SubItems.Add("")
                    End If
                    lvi.SubItems.Add(CInt(dr("nSubjectID")).ToString)
                    lstUnAssignWatch.Items.Add(lvi)
                End If
            Next
            lvi = Nothing
            ch = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Shows only the unassign panel and loads the list, treating any exception as a connection
    ''' error.
    ''' </summary>
    Private Sub mnuUnAssignWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnAssignWatch.Click
        SetFrame("fraAssignWatches")
        gbUnAssignWatch.Visible = True
        gbRepair.Visible = False
        gbInitializeWatch.Visible = False
        gbAssignSubject.Visible = False
        Try
            LoadWatchAssignments()
        Catch ex As Exception
            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            ClearFrames()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' One handler sorts eleven list views. The first click on a column sets AltSort True, and a
    ''' repeat click on the same column index flips it. The selected column and direction are kept
    ''' in the form fields mIntSelectedCol and mAltSort.
    ''' </summary>
    Private Sub lstUnAssignWatch_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstUnAssignWatch.ColumnClick, LstSelectOfficer.ColumnClick, lstAddOfficer.ColumnClick, lstAssignSTHomeSubjects.ColumnClick, _
        lstAssignSubjects.ColumnClick, lstAssignWatch.ColumnClick, lstAssignments.ColumnClick, lstModifySTHome.ColumnClick, lstSTHomeAssign.ColumnClick, lstSTHomeDeAssign.ColumnClick, lvDeleted.ColumnClick
        Dim sorter As New LstSort
        sorter.column = e.Column
        ' Column 1 of lvDeleted holds the deletion date.
        sorter.AsDate = sender Is lvDeleted AndAlso e.Column = 1
        sorter.AsMonth = False

        Try
            If mIntSelectedCol = e.Column Then
                'they selected the same column again.  Reverse the sorting sense
                mAltSort = Not mAltSort
                sorter.AltSort = mAltSort
            Else
                ' they selected a different column.  Reset to ascending sort
                mIntSelectedCol = e.Column
                mAltSort = True
                sorter.AltSort = True
            End If
            ' Assigning a new sorter makes the ListView sort its items at once.
            CType(sender, ListView).ListViewItemSorter = sorter
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The check is flipped before the server call and flipped back if the server refuses, so the
    ''' menu keeps matching the stored setting.
    ''' </summary>
    Private Sub mnuMBNoSched_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMBNoSched.Click
        mnuMBNoSched.Checked = Not mnuMBNoSched.Checked
        If Not Services.SetMBNoSched(KV_USER, KV_PWD, mnuMBNoSched.Checked) Then
            mnuMBNoSched.Checked = Not mnuMBNoSched.Checked
            MsgBox("Failure Setting MobileBreath without scheduling option.", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' An exception while creating or showing the dialog is reported as a connection failure, and
    ''' Dispose is then skipped.
    ''' </summary>
    Private Sub mnuActivations_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuActivations.Click
        Try
            Dim frm As New Activation
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try

    End Sub


    Private Sub mnuAssoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAssoc.Click
        Try
            Dim frm As New Associate
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try
    End Sub

    Private Sub mnuFromAX3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFromAX3.Click
        If bUploading Then
            MsgBox("Upload already in progress.", MsgBoxStyle.OkOnly, "Working")
            Exit Sub
        End If
        WatchType = "AX3"
        UploadWatch()
    End Sub

    ''' <summary>
    ''' Shared by three kiosk buttons. Cancel clears bSTKiosk; any other result sets it and stores
    ''' the chosen kiosk from the dialog.
    ''' </summary>
    Private Sub btnAddKiosk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddKiosk.Click, btnPPKiosk.Click, btnModKiosk.Click
        Dim frm As New STKiosk
        If frm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            bSTKiosk = False
        Else
            bSTKiosk = True
            CurrentSTKiosk = frm.nSTKiosk
        End If
        frm = Nothing
    End Sub

    Private Sub mnuFromActiWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFromActiWatch.Click
        If bUploading Then
            MsgBox("Upload already in progress.", MsgBoxStyle.OkOnly, "Working")
            Exit Sub
        End If
        WatchType = "ActiWatch"
        UploadWatch()
    End Sub

    ''' <summary>
    ''' Both battery entries set WatchType before BatteryDate, which passes it to the reader.
    ''' </summary>
    Private Sub mnuBatActiWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBatActiWatch.Click
        WatchType = "ActiWatch"
        BatteryDate()
    End Sub

    Private Sub mnuBatLogger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBatLogger.Click
        WatchType = "MotionLogger"
        BatteryDate()
    End Sub

    ''' <summary>
    ''' Writes the battery-fitted date picked in GetDate to the watch on the reader.
    ''' </summary>
    Private Sub BatteryDate()
        ' Only an OK result goes on to the reader. ToString with "MM/dd/yy" and no culture uses
        ' the current culture's date separator, both for the date sent to the watch and for the
        ' message.
        Dim frm As New GetDate
        If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The type is set before the port is opened, matching the order used in
        ' btnInitialize_Click.
        ReadWatch.SetWatchType(WatchType)
        ReadWatch.OpenReader(KV_COMPORT)
        If ReadWatch.ChangeBattery(frm.dDate.ToString("MM/dd/yy")) Then
            MsgBox("Battery fitted date of " & WatchType & " set to " & frm.dDate.ToString("MM/dd/yy") & ".", MsgBoxStyle.OkOnly, "Change Battery")
        Else
            MsgBox("Cannot set battery fitted date." & vbCrLf & ReadWatch.GetErrorMsg(), MsgBoxStyle.OkOnly, "Change Battery")
        End If
    End Sub

    ''' <summary>
    ''' Shows only the subject panel and resets the sort state, so the first column click sorts
    ''' ascending. A failed call and a null dataset both get the no-subjects message.
    ''' </summary>
    Private Sub mnuAssignWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAssignWatch.Click
        SetFrame("fraAssignWatches")
        gbAssignSubject.Visible = True
        gbRepair.Visible = False
        gbUnAssignWatch.Visible = False
        gbInitializeWatch.Visible = False
        lstAssignWatch.Clear()
        mIntSelectedCol = -1
        mAltSort = False
        Application.DoEvents()
        Try
            UTCUpdate()
            dsData = Nothing
            ' OrElse stops the null test from running when the call itself fails, and either case
            ' exits before any column is added.
            If Not Services.GetSTSubjects(KV_USER, KV_PWD, CurrentUTCOffset, dsData) OrElse dsData Is Nothing Then
                MsgBox("There are no available TalroTia subjects.", MsgBoxStyle.OkOnly, "No Talrotia Subjects")
                ClearFrames()
                Exit Sub
            End If
            lstAssignWatch.Columns.Add("Subject ID", 100)
            lstAssignWatch.Columns.Add("Last Name", 200)
            lstAssignWatch.Columns.Add("First Name", 200)
            lstAssignWatch.Columns.Add("Schedule", 120)
            ' Each row keeps its subject's DataRow in Tag for btnSelectSubject_Click.
            For Each dr As DataRow In dsData.Tables(0).Rows
                Dim lvi As New ListViewItem(CStr(dr("Subject")).Trim)
                If Not IsDBNull(dr("LastName")) Then
                    lvi.SubItems.Add(CStr(dr("LastName")).Trim)
                Else
                    lvi.SubItems.Add("")
                End If
                If Not IsDBNull(dr("FirstName")) Then
                    lvi.SubItems.Add(CStr(dr("FirstName")).Trim)
                Else
                    lvi.SubItems.Add("")
                End If
                ' Negative schedules are clamped to 0 here, as in btnSelectSubject_Click, so -1
                ' shows Schedule(0).
                lvi.SubItems.Add(Schedule(Math.Max(0, CInt(dr("nSchedule")))))
                lvi.Tag = dr
                lstAssignWatch.Items.Add(lvi)
            Next
        Catch ex As Exception
            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            ClearFrames()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected subject into the Current* fields and the detail labels, clears the watch
    ''' labels and switches to the initialize panel.
    ''' </summary>
    Private Sub btnSelectSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectSubject.Click
        If lstAssignWatch.SelectedItems.Count = 0 Then
            MsgBox("Select a subject to assign a watch to.", MsgBoxStyle.OkOnly, "No Selection")
            Exit Sub
        End If
        ' The DataRow in Tag moves with its item when the list is sorted, so the row always
        ' matches the selected subject.
        Dim dr As DataRow = CType(lstAssignWatch.SelectedItems(0).Tag, DataRow)
        Try
            CurrentSubjectID = CInt(dr("nSubjectID"))
            CurrentSubject = CStr(dr("Subject")).Trim
            CurrentLastName = lstAssignWatch.SelectedItems(0).SubItems(1).Text
            CurrentFirstname = lstAssignWatch.SelectedItems(0).SubItems(2).Text
            CurrentSchedule = Math.Max(0, CInt(dr("nSchedule")))
            lblSubject.Text = CurrentSubject
            lblLastName.Text = CurrentLastName
            lblFirstName.Text = CurrentFirstname
            If IsDBNull(dr("ddob")) Then
                lblDOB.Text = ""
            Else
                ' The birth date is parsed with the form's culture and shown as
                ' month/day/four-digit year; a null date leaves the label blank.
                lblDOB.Text = Date.Parse(CStr(dr("ddob")), culture, Globalization.DateTimeStyles.NoCurrentDateDefault).ToString("MM/dd/yyyy")
            End If
            lblClass.Text = JobClassification(CInt(dr("nJobClassification")))
            lblClass2.Text = Classification(CInt(dr("nClassification")))
            lblSchedule.Text = Schedule(CurrentSchedule)
        Catch ex As Exception
            MsgBox("Failure connecting to service.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            Exit Sub
        End Try
        lbAssignUnitID.Text = ""
        lblAssignBattery.Text = ""
        lblAssignLife.Text = ""
        tbAssignWatchProgress.Text = ""
        ' Preselects the watch type used last, which btnInitialize_Click reads back from this
        ' list.
        dudWatchType.SelectedItem = WatchType
        gbAssignSubject.Visible = False
        gbInitializeWatch.Visible = True
    End Sub

    Private Sub btnDoneSelectSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoneSelectSubject.Click
        ClearFrames()
    End Sub

    ''' <summary>
    ''' Reads the watch on the reader, assigns it to the selected subject from the server's time,
    ''' then configures and starts it as FromWatch restarts a watch whose assignment was lost.
    ''' </summary>
    Private Sub btnInitialize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitialize.Click
        ' The guard stops a second run while the wait loops below are pumping messages with
        ' DoEvents.
        If bUploading Then Exit Sub
        WatchType = CStr(dudWatchType.SelectedItem)
        ' The cancel flag is cleared first so a cancel from an earlier run does not stop this one.
        ReadWatch.CancelFlag(False)
        bUploading = True
        tbAssignWatchProgress.Text = "Looking for Watch ..."
        Application.DoEvents()
        Try
            ReadWatch.SetWatchType(WatchType)
            ReadWatch.OpenReader(KV_COMPORT)
            ' The prompts FromWatch shows for the same wait.
            Dim prompt As String = "Place Watch on reader with the green dots aligned."
            If WatchType = "AX3" Then
                prompt = "Attach the AX3 watch to a USB cable."
            ElseIf WatchType = "Spectrum" Then
                prompt = "Place Spectrum watch in reader and check alignment."
            ElseIf WatchType = "MotionLogger" Then
                prompt = "Prepare MotionLogger for reading and check alignment."
            End If
            ' Keeps trying until the reader returns the watch info. A parse error goes to Catch,
            ' and Cancel in the wait prompt clears bUploading. btnInitCancel_Click can also clear
            ' it during DoEvents, and either way the loop exits.
            While Not ReadWatch.ReadInfo(watchinfo)
                If ReadWatch.bParseError Then Throw New Exception(ReadWatch.GetErrorMsg())
                If ReadWatch.WaitForDeviceOrCancel(Me, prompt, MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then bUploading = False
                Application.DoEvents()
                If Not bUploading Then
                    tbAssignWatchProgress.Text = "Initialization Cancelled"
                    Exit Sub
                End If
            End While
            lbAssignUnitID.Text = watchinfo.UnitID
            lblAssignBattery.Text = watchinfo.Battery
            If WatchType = "AX3" Then
                ' AX3 shows cycles and percent, ActiWatch shows 30 days less than the reported
                ' life, and other types show the value as is. For example, an ActiWatch life of
                ' 100 shows 70, and 20 shows 0 because of the Max.
                lblAssignLife.Text = Math.Max(0, watchinfo.BatteryLife) & " Cycles / " & watchinfo.BatteryPercent & "%"
            ElseIf WatchType = "ActiWatch" Then
                lblAssignLife.Text = Math.Max(0, watchinfo.BatteryLife - 30) & " Days "
            Else
                lblAssignLife.Text = Math.Max(0, watchinfo.BatteryLife) & " Days "
            End If
            CurrentUnitID = watchinfo.UnitID
            CurrentFileStartDate = GetServerDate()
            tbAssignWatchProgress.Text = "Assigning Watch To Subject ..."
            Application.DoEvents()
            ' The server assignment is made before the watch is configured, and a later
            ' configuration failure or cancel does not undo it.
            If Not Services.AssignWatch(KV_USER, KV_PWD, CurrentSubjectID, CurrentUnitID, CurrentFileStartDate.ToString("MM/dd/yy hh:mmtt", culture)) Then
                tbAssignWatchProgress.Text = "Assigning Watch Failed"
                MsgBox("Cannot assign Watch to subject." & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Error")
                bUploading = False
                Exit Sub
            End If
            ' The watch is started with its own unit ID as the subject ID, epoch 4, and the server
            ' date and 24-hour time as the start.
            watchinfo.SubjectID = watchinfo.UnitID
            watchinfo.Epoch = 4
            watchinfo.StartDate = CurrentFileStartDate.ToString("MM/dd/yy", culture)
            watchinfo.StartTime = CurrentFileStartDate.ToString("HH:mm", culture)
            tbAssignWatchProgress.Text = "Configuring Watch ..."
            Application.DoEvents()
            ' Repeats configuration until it succeeds. Cancel in the retry prompt, or bUploading
            ' cleared by btnInitCancel_Click, ends the run; the prompt is shown in either case
            ' because Or evaluates both sides.
            While Not ReadWatch.ConfigureAndStartWatch(watchinfo)
                tbAssignWatchProgress.Text = "Configuring Watch Failed"
                If MsgBox("Watch failed initialization." & vbCrLf & ReadWatch.GetErrorMsg() & vbCrLf & "Do you wish to retry?", MsgBoxStyle.OkCancel, "Initialization") = MsgBoxResult.Cancel Or Not bUploading Then
                    bUploading = False
                    Exit Sub
                End If
            End While
        Catch ex As Exception
            tbAssignWatchProgress.Text = "Initialization Failed"
            MsgBox("Error initializing Watch." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Error")
            bUploading = False
            Exit Sub
        End Try
        ' This line is reached only after configuration succeeds; every failure path above exits
        ' with bUploading cleared.
        tbAssignWatchProgress.Text = "Configuring Watch Completed"
        MsgBox(WatchType & " is initialized." & vbCrLf & "Remove " & WatchType & " from reader.", MsgBoxStyle.OkOnly, "Initialization")
        bUploading = False
    End Sub

    ''' <summary>
    ''' Stops a running initialization as btnUploadCancel_Click stops an upload, and goes back to the
    ''' subject list.
    ''' </summary>
    Private Sub btnInitCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitCancel.Click
        ' Clearing bUploading ends the read loop in btnInitialize_Click at its next check, and the
        ' cancel flag is passed to the reader.
        bUploading = False
        ReadWatch.CancelFlag(True)
        gbInitializeWatch.Visible = False
        gbAssignSubject.Visible = True
    End Sub

End Class
