' Manages the device-assignment frame of the uploader form and the settings for showing and
' printing analysis results. The assign menu fills two checkbox lists from Services: free devices,
' which are rows with subject ID 0, and unassigned subjects. The assign button then checks that
' exactly one entry is checked in each list. It takes a device type code from the first three
' characters of the device text, builds a mode bitmask from the check boxes, and calls
' AddSTHomeAssignment3. The de-assign button calls the same service with subject 0 and mode 1.
' PollResult waits for an analysis result and passes it to DisplayResult, which shows, prints or
' closes the report window according to menu toggles saved through SetRegistryValue.
Imports System
Imports System.Data
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports Reader
Partial Public Class STUploader
    Inherits System.Windows.Forms.Form
    Private Sub mnuSTHomeAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSTHomeAssign.Click

        ' Opens the shared frame with only the assign group visible, so the de-assign and modify
        ' groups in the same frame stay hidden.
        SetFrame("fraSTHome")
        gbSTHomeAssign.Visible = True
        gbSTHomeDeAssign.Visible = False
        gbModifySTHome.Visible = False
        ' Index 12 of the time drop-down is the default, the same as the initial p_nTime in
        ' btnSTHomeAssign_Click; the index itself is what gets sent as the time.
        dudAssignSTHomeTime.SelectedIndex = 12
        ' ListView.Clear removes columns as well as items, which is why every column is added
        ' again below; without it, reopening the menu would keep the old columns.
        lstSTHomeAssign.Clear()
        lstAssignSTHomeSubjects.Clear()
        ' The defaults start in breathalyzer-only mode, which btnSTHomeAssign_Click turns into
        ' mode value 2.
        chkBreathalyzer.Checked = True
        chkSTHome.Checked = False
        chkSilentTest.Checked = False

        Dim p_cpListItem As ListViewItem
        Dim p_chColumn As ColumnHeader
        Dim p_drSTHome As DataRow
        Dim p_drSubject As DataRow


        Try
            ' dsData is a form-level field reused by every fetch; it is reset first so the Nothing
            ' test below cannot pass on a data set left from an earlier call.
            dsData = Nothing
            ' If the service reports failure, the frame is cleared and nothing is listed.
            If Not Services.GetSTDeviceList2(KV_USER, KV_PWD, dsData) Then
                MsgBox("Failure retrieving STHome list.", MsgBoxStyle.OkOnly, "Error")
                ClearFrames()
                Exit Sub
            End If
            If Not dsData Is Nothing Then
                p_chColumn = New ColumnHeader
                p_chColumn.Text = "Device ID"
                p_chColumn.Width = 94
                lstSTHomeAssign.Columns.Add(p_chColumn)
                For Each p_drSTHome In dsData.Tables(0).Rows
                    ' Only devices whose nSubjectID is 0 are offered, because assigned devices are
                    ' not free.
                    If CInt(p_drSTHome("nSubjectID")) = 0 Then
                        p_cpListItem = New ListViewItem()


                        ' The item text is the Prefix value for nType followed directly by the
                        ' device ID, and btnSTHomeAssign_Click splits it at character 3. For
                        ' example, "STM1045" becomes type "STM" (code 2) and device 1045.
                        p_cpListItem.Text = Prefix(CInt(p_drSTHome("nType"))) & CInt(p_drSTHome("nDeviceID")).ToString
                        lstSTHomeAssign.Items.Add(p_cpListItem)
                    End If
                Next
                p_cpListItem = Nothing
                p_chColumn = Nothing
            End If

            dsData = Nothing
            If Not Services.GetSTHomeUnAssigned2(KV_USER, KV_PWD, dsData) Then
                MsgBox("Failure retrieving unassigned subject list.", MsgBoxStyle.OkOnly, "Error")
                ClearFrames()
                Exit Sub
            End If
            If Not dsData Is Nothing Then
                p_chColumn = New ColumnHeader
                p_chColumn.Text = "Subject ID"
                p_chColumn.Width = 100
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                p_chColumn = New ColumnHeader
                p_chColumn.Text = "Last Name"
                p_chColumn.Width = 110
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                p_chColumn = New ColumnHeader
                p_chColumn.Text = "First Name"
                p_chColumn.Width = 100
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                p_chColumn = New ColumnHeader
                p_chColumn.Text = "Schedule"
                p_chColumn.Width = 100
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                p_chColumn = New ColumnHeader
                p_chColumn.Text = "Job Classification"
                p_chColumn.Width = 95
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                p_chColumn = New ColumnHeader
                p_chColumn.Text = "Other Classification"
                p_chColumn.Width = 95
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                ' The four zero-width columns hold raw values that btnSTHomeAssign_Click reads
                ' back by position: SubItems(6) is the subject ID, (7) the schedule code, (8) the
                ' watch-assigned flag and (9) the bLifeStyle flag, which is checked as "has
                ' schedules".
                p_chColumn = New ColumnHeader
                p_chColumn.Text = "nSubjectID"
                p_chColumn.Width = 0
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                p_chColumn = New ColumnHeader
                p_chColumn.Text = "nSchedule"
                p_chColumn.Width = 0
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                p_chColumn = New ColumnHeader
                p_chColumn.Text = "WatchAssigned"
                p_chColumn.Width = 0
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                p_chColumn = New ColumnHeader
                p_chColumn.Text = "Schedules"
                p_chColumn.Width = 0
                lstAssignSTHomeSubjects.Columns.Add(p_chColumn)

                For Each p_drSubject In dsData.Tables(0).Rows
                    ' Rows with a subject ID of 0 are skipped.
                    If CInt(p_drSubject("nSubjectID")) <> 0 Then
                        p_cpListItem = New ListViewItem()
                        p_cpListItem.Text = CStr(p_drSubject("Subject")).Trim

                        ' Null names become empty strings so that every row has the same number of
                        ' subitems and the hidden columns keep their positions.
                        If Not IsDBNull(p_drSubject("LastName")) Then
                            p_cpListItem.SubItems.Add(CStr(p_drSubject("Lastname")).Trim)
                        Else
                            p_cpListItem.SubItems.Add("")
                        End If
                        If Not IsDBNull(p_drSubject("FirstName")) Then
                            p_cpListItem.SubItems.Add(CStr(p_drSubject("Firstname")).Trim)
                        Else
                            p_cpListItem.SubItems.Add("")
                        End If
                        p_cpListItem.SubItems.Add(Schedule(Math.Max(0, CInt(p_drSubject("nSchedule")))))
                        p_cpListItem.SubItems.Add(JobClassification(CInt(p_drSubject("njobclassification"))))
                        p_cpListItem.SubItems.Add(Classification(CInt(p_drSubject("nclassification"))))
                        p_cpListItem.SubItems.Add(CInt(p_drSubject("nSubjectID")).ToString)
                        p_cpListItem.SubItems.Add(CInt(p_drSubject("nSchedule")).ToString)
                        ' The flags are stored as "True" or "False" text so that CBool in
                        ' btnSTHomeAssign_Click can read them back.
                        p_cpListItem.SubItems.Add(CBool(p_drSubject("bassigned")).ToString)
                        p_cpListItem.SubItems.Add(CBool(p_drSubject("bLifeStyle")).ToString)
                        lstAssignSTHomeSubjects.Items.Add(p_cpListItem)
                    End If
                Next
                p_cpListItem = Nothing
                p_chColumn = Nothing
            End If

        Catch p_enError As Exception
            ' Any exception, including a failed CInt or CBool on a row value, ends here and clears
            ' the frame, leaving the lists partly filled up to that row.
            MsgBox("Failure connecting to TalroTia.example site." & vbCrLf & p_enError.Message, MsgBoxStyle.OkOnly, "Connection Error")
            ClearFrames()
        End Try
    End Sub

    Private Sub btnSTHomeDeAssignDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTHomeDeAssingDone.Click
        ' Closes the de-assign group by clearing all frames.
        ClearFrames()
    End Sub

    Private Sub btnSTHomeDeAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTHomeDeAssign.Click
        Dim p_cpItem As ListViewItem
        Dim p_nSubjectID As Integer
        Dim p_strType As String
        ' Each selected entry (Selected, not Checked) is de-assigned with its own service call.
        For Each p_cpItem In lstSTHomeDeAssign.SelectedItems
            Try
                ' Despite its name, p_nSubjectID holds the device type code here. It goes in the
                ' same argument position as p_nDeviceType in btnSTHomeAssign_Click, with the same
                ' prefix mapping, and "STH" or any unknown prefix gives 0.
                p_strType = "STH"
                p_nSubjectID = 0
                ' Text shorter than three characters makes Substring throw, and the Catch below
                ' reports it as a connection error.
                p_strType = p_cpItem.SubItems(0).Text.Substring(0, 3)

                If p_strType = "STM" Then p_nSubjectID = 2
                If p_strType = "MBW" Then p_nSubjectID = 3
                If p_strType = "MBS" Then p_nSubjectID = 4
                If p_strType = "STW" Then p_nSubjectID = 5


                ' De-assignment reuses the assign service with subject 0, schedule 0, time 0, an
                ' empty time-zone name and mode 1. CInt on the text after the prefix throws if
                ' that part is not numeric.
                If Not Services.AddSTHomeAssignment3(KV_USER, KV_PWD, CInt(p_cpItem.SubItems(0).Text.Substring(3)), 0, 0, 0, "", 1, p_nSubjectID, bSilentTest) Then
                    MsgBox("Failure to deassign STHome " & p_cpItem.SubItems(0).Text & ".", MsgBoxStyle.OkOnly, "Error")
                    ' A failure on one device stops the loop, so later selected devices are not
                    ' processed.
                    ClearFrames()
                    Exit Sub
                End If
                lstSTHomeDeAssign.Items(lstSTHomeDeAssign.SelectedIndices(0)).Remove()
            Catch p_enError As Exception
                MsgBox("Failure connecting to TalroTia.example site." & vbCrLf & p_enError.Message, MsgBoxStyle.OkOnly, "Connection Error")
                ClearFrames()
                Exit Sub

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Validates the two lists and the mode boxes in order, stopping with a message at the first
    ''' problem, and only then calls the service.
    ''' </summary>
    Private Sub btnSTHomeAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTHomeAssign.Click
        Dim p_nDeviceID, p_nSubjectID As Integer
        ' Assigning Nothing to an Integer gives 0.
        Dim p_nSchedule As Integer = Nothing
        Dim p_nTime As Integer = 12
        Dim p_nSelected As Integer = -1
        Dim p_nAssignSTHomeSubject As Integer = -1
        Dim p_nSTHomeAssign As Integer = Nothing
        Dim p_strType As String = Nothing
        Dim p_nDeviceType As Integer = Nothing
        For Each p_cpItem As ListViewItem In lstSTHomeAssign.Items
            If p_cpItem.Checked Then
                If p_nSelected = -1 Then
                    p_nSelected = p_cpItem.Index
                Else
                    MsgBox("Select only one device to assign.", MsgBoxStyle.OkOnly, "Select Device")
                    Exit Sub
                End If
            End If
        Next
        If p_nSelected = -1 Then
            MsgBox("Select a device to assign.", MsgBoxStyle.OkOnly, "Select Device")
            Exit Sub
        End If
        ' "STH" and any unrecognised prefix map to type 0; the four named prefixes map to 2 to 5.
        p_strType = "STH"
        p_nDeviceType = 0

        p_strType = lstSTHomeAssign.Items(p_nSelected).SubItems(0).Text.Substring(0, 3)
        If p_strType = "STM" Then p_nDeviceType = 2
        If p_strType = "MBW" Then p_nDeviceType = 3
        If p_strType = "MBS" Then p_nDeviceType = 4
        If p_strType = "STW" Then p_nDeviceType = 5

        ' The device ID is everything after the three-character prefix, as built in
        ' mnuSTHomeAssign_Click.
        p_nDeviceID = CInt(lstSTHomeAssign.Items(p_nSelected).SubItems(0).Text.Substring(3))
        p_nAssignSTHomeSubject = -1
        ' The same one-checked-item rule applies to the subject list.
        For Each p_cpItem As ListViewItem In lstAssignSTHomeSubjects.Items
            If p_cpItem.Checked Then
                If p_nAssignSTHomeSubject = -1 Then
                    p_nAssignSTHomeSubject = p_cpItem.Index
                Else
                    MsgBox("Select only one Subject to assign.", MsgBoxStyle.OkOnly, "Select Device")
                    Exit Sub
                End If
            End If
        Next
        If p_nAssignSTHomeSubject = -1 Then
            MsgBox("Select a Subject to assign.", MsgBoxStyle.OkOnly, "Select Device")
            Exit Sub
        End If
        ' STHome mode needs the hidden watch-assigned column (index 8) to read True.
        If chkSTHome.Checked And Not CBool(lstAssignSTHomeSubjects.Items(p_nAssignSTHomeSubject).SubItems(8).Text) Then
            MsgBox("To Assign STHome the subject must first be assigned a watch.", MsgBoxStyle.OkOnly, "No Watch Assigned")
            Exit Sub
        End If
        ' Breathalyzer mode needs the hidden schedules column (index 9) to be True, unless the
        ' mnuMBNoSched menu is checked.
        If Not mnuMBNoSched.Checked And chkBreathalyzer.Checked And Not CBool(lstAssignSTHomeSubjects.Items(p_nAssignSTHomeSubject).SubItems(9).Text) Then
            MsgBox("To Assign MobileBreath the subject must first be assigned Schedules.", MsgBoxStyle.OkOnly, "No Schedules")
            Exit Sub
        End If
        p_nSubjectID = CInt(lstAssignSTHomeSubjects.Items(p_nAssignSTHomeSubject).SubItems(6).Text)
        p_nSchedule = CInt(lstAssignSTHomeSubjects.Items(p_nAssignSTHomeSubject).SubItems(7).Text)
        ' The time sent is the drop-down index, not its text.
        p_nTime = dudAssignSTHomeTime.SelectedIndex
        ' bSilentTest is a form-level field, so this value is also the one btnSTHomeDeAssign_Click
        ' sends later.
        bSilentTest = chkSilentTest.Checked
        Try
            ' The mode is a bitmask: 1 for STHome, 2 for breathalyzer, and 3 for both.
            p_nSTHomeAssign = 0
            If chkBreathalyzer.Checked Then p_nSTHomeAssign += 2
            If chkSTHome.Checked Then p_nSTHomeAssign += 1
            ' For an "STH" device with neither box checked, the mode is forced to 1 and the box is
            ' checked to match.
            If p_nSTHomeAssign = 0 And p_strType = "STH" Then
                p_nSTHomeAssign = 1
                chkSTHome.Checked = True
            End If

            ' STH and STW devices accept only mode 1. For example, an STW device with breathalyzer
            ' alone gives 2, and with neither box gives 0; both are rejected here.
            If Not p_nSTHomeAssign = 1 And (p_strType = "STH" Or p_strType = "STW") Then
                MsgBox("Cannot select Breathalyzer mode of operation for STHome.", MsgBoxStyle.OkOnly, "Select Mode")
                Exit Sub
            End If
            ' Mode 0 can reach this line only for the other prefixes, because STH was forced to 1
            ' and STW was rejected above.
            If p_nSTHomeAssign = 0 Then
                MsgBox("Select Breathalyzer or STHome mode of operation for MobileBreath.", MsgBoxStyle.OkOnly, "Select Mode")
                Exit Sub
            End If
            ' Modes 2 and 3 include breathalyzer and need enrollment. The flags start as False, so
            ' the check rejects the request unless the call sets both image and voice to True.
            If p_nSTHomeAssign > 1 Then
                Dim p_bSubject, p_bImage, p_bVoice As Boolean
                p_bSubject = False
                p_bImage = False
                p_bVoice = False
                Services.IsEnrolled2(KV_USER, KV_PWD, p_nSubjectID, p_bSubject, p_bImage, p_bVoice)

                If Not p_bImage Or Not p_bVoice Then
                    MsgBox("Cannot assign Breathalyzer without Image and Voice enrollment.", MsgBoxStyle.OkOnly, "Not Enrolled")
                    Exit Sub
                End If

            End If

            ' Sends the local standard time-zone name along with the schedule, the time index, the
            ' mode and the silent-test flag.
            If Not Services.AddSTHomeAssignment3(KV_USER, KV_PWD, p_nDeviceID, p_nSubjectID, p_nSchedule, p_nTime, TimeZone.CurrentTimeZone.StandardName, p_nSTHomeAssign, p_nDeviceType, bSilentTest) Then
                MsgBox("Failure to assign STHome.", MsgBoxStyle.OkOnly, "Error")
                ClearFrames()
                Exit Sub
            End If
            ' On success, the two entries are removed from their separate lists, so removing one
            ' does not shift the index of the other.
            lstSTHomeAssign.Items(p_nSelected).Remove()
            lstAssignSTHomeSubjects.Items(p_nAssignSTHomeSubject).Remove()
        Catch p_enError As Exception
            ' Exceptions from the enrollment check or the assignment call end here and clear the
            ' frame.
            MsgBox("Failure connecting to TalroTia.example site." & vbCrLf & p_enError.Message, MsgBoxStyle.OkOnly, "Connection Error")
            ClearFrames()
        End Try
    End Sub

    Private Sub btnSTHomeAssignDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTHomeAssignDone.Click
        ClearFrames()
    End Sub
    Private Sub btnModifySubjectDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifySubjectDone.Click
        ' blockout is reset before the frames are cleared.
        blockout = False
        ClearFrames()
    End Sub
    ''' <summary>
    ''' Blocks the calling thread in a loop, calling STPollResult with TaskID until a result
    ''' arrives, the retry limit is passed, or an exception occurs. Every exit sets bUploading to
    ''' False.
    ''' </summary>
    Public Sub PollResult()
        Dim p_nResult As Integer
        Dim p_sResult, p_sDisplay As String
        PollCount = 0
        ' p_sDisplay starts as the not-responding message, so an exception before a result arrives
        ' shows that message together with the error.
        p_sDisplay = "Analysis Not Responding." & vbCrLf & vbCrLf & _
                     "If you have not received an email please go to www.talrotia.example" & vbCrLf & _
                     "and sign in with your user name and password." & vbCrLf & _
                     "Click on the TalroTia tab at the top of the page." & vbCrLf & vbCrLf & _
                     "Click the 'Blue Dot' next to the name of the subject at the bottom of the page." & vbCrLf & _
                     "If no analysis is available please contact 888-555-0100" & vbCrLf & _
                     "to speak with TalroTia Technical Support."
        ' The loop has no exit condition of its own; only the three Exit Do statements end it.
        Do Until False
            Try
                p_sResult = Services.STPollResult(KV_USER, KV_PWD, TaskID, p_nResult, bPass, bAutodirty, bfirstdirty, Receipt, CurrentUserEmail)
                ' An empty TaskID sets PollCount to 999, so the first not-ready result gives up
                ' without sleeping.
                If TaskID = "" Then PollCount = 999
                If p_nResult < 1 Then
                    ' PollCount counts the retries already made, so a result that never arrives
                    ' means 22 calls and 21 five-second sleeps, about 105 seconds, before the
                    ' message appears.
                    If PollCount > 20 Then
                        lblUploadWatchProgress.Text = "Analysis Not Responding."
                        MsgBox(p_sDisplay, MsgBoxStyle.OkOnly, "Analysis Not Responding")
                        bUploading = False
                        p_sDisplay = ""
                        p_sResult = ""
                        Exit Do
                    Else
                        PollCount = PollCount + 1
                        System.Threading.Thread.Sleep(5000)

                    End If
                Else
                    ' A leading "*" is removed from the result before it is shown. An empty result
                    ' string would throw on Chars(0) and end in the Catch branch.
                    If p_sResult.Chars(0) = "*" Then
                        p_sDisplay = p_sResult.Remove(0, 1)
                    Else
                        p_sDisplay = p_sResult
                    End If
                    ' When no receipt comes back, a bug report is sent along with the subject, the
                    ' unit and the current time.
                    If Receipt.Length > 0 Then
                        p_sDisplay = p_sDisplay & vbCrLf & vbCrLf & Receipt
                    Else
                        p_sDisplay = p_sDisplay & vbCrLf & vbCrLf & "No receipt available.  See email. "
                        Services.ReportBug(KV_USER, KV_PWD, CurrentSubjectID, CurrentUnitID, Now.ToString, "No receipt.")
                    End If
                    ' The report counts as failed if the test did not pass or either dirty flag is
                    ' set, and this decides the print filter in DisplayResult.
                    DisplayResult(Not bPass Or bAutodirty Or bfirstdirty)


                    MsgBox(p_sDisplay, MsgBoxStyle.OkOnly, "Analysis Response")
                    bUploading = False
                    p_sDisplay = ""
                    p_sResult = ""
                    Exit Do
                End If
            Catch p_enError As Exception
                MsgBox("Failure retrieving analysis result." & vbCrLf & p_enError.Message & vbCrLf & vbCrLf & p_sDisplay, MsgBoxStyle.OkOnly, "Analysis Not Responding")
                bUploading = False
                p_sDisplay = ""
                p_sResult = ""
                Exit Do
            End Try
        Loop
    End Sub
    Private Sub mnuClearReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearReport.Click
        ' Each toggle is saved right away, so the setting is kept for the next run.
        mnuClearReport.Checked = Not mnuClearReport.Checked
        SetRegistryValue("ClearReport", mnuClearReport.Checked)
    End Sub

    Private Sub mnuPrintFails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintFails.Click
        mnuPrintFails.Checked = Not mnuPrintFails.Checked
        ' Checking "print fails" turns printing on and clears "print passed", so the two filters
        ' are never both checked; unchecking it changes nothing else.
        If mnuPrintFails.Checked Then
            mnuEnablePrint.Checked = True
            mnuPrintPassed.Checked = False
            SetRegistryValue("PrintPassed", mnuPrintPassed.Checked)
            SetRegistryValue("PrintResults", mnuEnablePrint.Checked)
        End If
        SetRegistryValue("PrintFails", mnuPrintFails.Checked)

    End Sub

    Private Sub mnuPrintPassed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintPassed.Click
        mnuPrintPassed.Checked = Not mnuPrintPassed.Checked
        ' This mirrors mnuPrintFails_Click with the roles of passed and failed swapped.
        If mnuPrintPassed.Checked Then
            mnuEnablePrint.Checked = True
            mnuPrintFails.Checked = False
            SetRegistryValue("PrintFails", mnuPrintFails.Checked)
            SetRegistryValue("PrintResults", mnuEnablePrint.Checked)
        End If
        SetRegistryValue("PrintPassed", mnuPrintPassed.Checked)
    End Sub

    Private Sub mnuEnableDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnableDisplay.Click
        mnuEnableDisplay.Checked = Not mnuEnableDisplay.Checked
        SetRegistryValue("DisplayResults", mnuEnableDisplay.Checked)
    End Sub

    Private Sub mnuEnablePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnablePrint.Click
        mnuEnablePrint.Checked = Not mnuEnablePrint.Checked
        SetRegistryValue("PrintResults", mnuEnablePrint.Checked)

    End Sub
    ''' <summary>
    ''' Descriptions of a job classification and of an other classification, from dsClass and
    ''' dsClass2 (read from the server here if no subject frame has read them yet).
    ''' </summary>
    Private Function JobClassification(ByVal nID As Integer) As String
        ' The classification set is fetched once and kept in dsClass for later calls. If the fetch
        ' leaves it as Nothing, Tables(0) throws, and the caller's Catch handles it.
        If dsClass Is Nothing Then Services.GetJobClassifications(KV_USER, KV_PWD, dsClass)
        Return GetJobClassDescription(dsClass.Tables(0), nID)
    End Function

    Private Function Classification(ByVal nID As Integer) As String
        ' Works the same way as JobClassification, using dsClass2.
        If dsClass2 Is Nothing Then Services.GetClassifications(KV_USER, KV_PWD, dsClass2)
        Return GetClassDescription(dsClass2.Tables(0), nID)
    End Function

    Private Sub DisplayResult(ByVal bFailed As Boolean)
        ' Nothing is shown or printed unless CurrentUserEmail has non-blank text, which becomes
        ' the body of the report window.
        If Not CurrentUserEmail Is Nothing AndAlso CurrentUserEmail.Trim.Length > 0 Then
            If mnuEnableDisplay.Checked Or mnuEnablePrint.Checked Then
                ' The report window is reused unless it was never created or has been closed,
                ' since closing disposes it.
                If frmreporthtml Is Nothing OrElse frmreporthtml.IsDisposed Then
                    frmreporthtml = New ReportHTML
                    frmreporthtml.Width = 700
                    frmreporthtml.Height = 512

                End If

                frmreporthtml.Show()

                frmreporthtml.SetTitle("Results for " & CurrentSubject & " - " & CurrentFirstname & " " & CurrentLastName)


                frmreporthtml.Body = CurrentUserEmail
                frmreporthtml.UpdateBody()
                frmreporthtml.Visible = mnuEnableDisplay.Checked

                ' DoEvents lets pending window messages run so the updated body can be processed
                ' before any printing.
                Application.DoEvents()

                ' With "clear report" on, tmrClear closes the window after 20 seconds.
                If mnuClearReport.Checked Then
                    tmrClear.Interval = 20000
                    tmrClear.Enabled = True

                End If

                If mnuEnablePrint.Checked Then

                    Application.DoEvents()
                    ' A report prints if the fails filter matches a failure or the passed filter
                    ' matches a pass. If neither filter is checked, every report prints.
                    If (mnuPrintFails.Checked And bFailed) Or (mnuPrintPassed.Checked And Not bFailed) Or (Not mnuPrintPassed.Checked And Not mnuPrintFails.Checked) Then
                        frmreporthtml.Print()
                    End If
                    Application.DoEvents()
                    ' When display is off, the window is closed right after printing, and tmrClear
                    ' then finds it disposed.
                    If Not mnuEnableDisplay.Checked Then
                        Application.DoEvents()
                        frmreporthtml.Close()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub tmrClear_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClear.Tick
        ' Each timer is one-shot: it turns itself off before acting.
        tmrClear.Enabled = False
        If Not frmreporthtml Is Nothing AndAlso Not frmreporthtml.IsDisposed Then
            frmreporthtml.Close()
        End If

    End Sub

    Private Sub tmrLoading_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLoading.Tick
        tmrLoading.Enabled = False
        ' Closes the loading progress form when tmrLoading fires.
        frmProgressloading.Close()
    End Sub

    Private Sub mnuForceSTHomeUA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuForceSTHomeUA.Click
        Dim p_sState As String
        Try
            Application.DoEvents()
            ' The server is sent the opposite of the current check state first. The menu check
            ' flips only if the call does not throw, so it always matches the last value sent.
            Services.SetSTHomeUAMissed(KV_USER, KV_PWD, Not mnuForceSTHomeUA.Checked)
        Catch p_enError As Exception
            MsgBox("Cannot access the internet." & vbCrLf & "Cannot update Force UA When STHome Upload Missed." & vbCrLf & p_enError.Message, MsgBoxStyle.OkOnly, "Error Updating")
            Exit Sub
        End Try
        mnuForceSTHomeUA.Checked = Not mnuForceSTHomeUA.Checked
        p_sState = "disabled"
        If mnuForceSTHomeUA.Checked Then p_sState = "enabled"
        MsgBox("Force UA When STHome Upload Missed " & p_sState & "." & vbCrLf & "It will take effect after then next upload.", MsgBoxStyle.OkOnly, "Updated")
    End Sub

    Private Sub mnuSTHomeWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSTHomeWindow.Click
        Dim p_frmGetWindow As New GetWindow
        ' Opens the window dialog modally and discards it after it closes.
        p_frmGetWindow.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows only the modify group and lists the devices that already have a subject, so their
    ''' settings can be viewed.
    ''' </summary>
    Private Sub mnuModifySTHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModifySTHome.Click
        SetFrame("fraSTHome")
        gbSTHomeAssign.Visible = False
        gbSTHomeDeAssign.Visible = False
        lstModifySTHome.Clear()
        ' The schedule drop-down starts at entry 0 and the time at index 12, the same default as
        ' the assign group.
        dudModifySTHomeSchedule.SelectedIndex = 0
        dudModifySTHomeTime.SelectedIndex = 12
        chkModSTHome.Checked = False
        chkModBreathalyzer.Checked = True
        gbModifySTHome.Visible = True
        chkModSilent.Checked = False

        Dim Row As ListViewItem
        Dim column As ColumnHeader

        Dim p_drSTHome As DataRow

        Try
            dsData = Nothing
            ' The same device list as the assign frame, but here only rows with a non-zero subject
            ' are kept.
            If Not Services.GetSTDeviceList2(KV_USER, KV_PWD, dsData) Then
                MsgBox("Failure retrieving STHome list.", MsgBoxStyle.OkOnly, "Error")
                ClearFrames()
                Exit Sub
            End If
            column = New ColumnHeader
            column.Text = "Device ID"
            column.Width = 70
            lstModifySTHome.Columns.Add(column)
            column = New ColumnHeader
            column.Text = "Subject ID"
            column.Width = 80
            lstModifySTHome.Columns.Add(column)

            column = New ColumnHeader
            column.Text = "LastName"
            column.Width = 150
            lstModifySTHome.Columns.Add(column)

            column = New ColumnHeader
            column.Text = "FirstName"
            column.Width = 130
            lstModifySTHome.Columns.Add(column)

            column = New ColumnHeader
            column.Text = "Schedule"
            column.Width = 110
            lstModifySTHome.Columns.Add(column)

            column = New ColumnHeader
            column.Text = "Time"
            column.Width = 50
            lstModifySTHome.Columns.Add(column)

            column = New ColumnHeader
            column.Text = "Mode"
            column.Width = 70
            lstModifySTHome.Columns.Add(column)

            ' Hidden columns sit at indices 7 to 9 (subject ID, watch-assigned, schedules),
            ' followed by a visible "No Voice" column at index 10 that shows the silent-test flag.
            ' Unlike the assign list, there is no raw schedule column.
            column = New ColumnHeader
            column.Text = "nSubjectID"
            column.Width = 0
            lstModifySTHome.Columns.Add(column)

            column = New ColumnHeader
            column.Text = "WatchAssigned"
            column.Width = 0
            lstModifySTHome.Columns.Add(column)

            column = New ColumnHeader
            column.Text = "Schedules"
            column.Width = 0
            lstModifySTHome.Columns.Add(column)

            column = New ColumnHeader
            column.Text = "No Voice"
            column.Width = 60
            lstModifySTHome.Columns.Add(column)

            ' If the fetch succeeds but leaves dsData as Nothing, Tables(0) throws here, and the
            ' Catch clears the frame after the columns have been added.
            For Each p_drSTHome In dsData.Tables(0).Rows
                If CInt(p_drSTHome("nSubjectID")) <> 0 Then
                    Row = New ListViewItem()
                    Row = New ListViewItem()

                    ' The same Prefix-plus-ID text as the assign list, so the three-character
                    ' split still applies.
                    Row.Text = Prefix(CInt(p_drSTHome("nType"))) & CInt(p_drSTHome("nDeviceID")).ToString
                    Row.SubItems.Add(CStr(p_drSTHome("Subject")).Trim)
                    If Not IsDBNull(p_drSTHome("LastName")) Then
                        Row.SubItems.Add(CStr(p_drSTHome("Lastname")).Trim)
                    Else
                        Row.SubItems.Add("")
                    End If
                    If Not IsDBNull(p_drSTHome("FirstName")) Then
                        Row.SubItems.Add(CStr(p_drSTHome("Firstname")).Trim)
                    Else
                        Row.SubItems.Add("")
                    End If
                    ' As in the assign list, negative schedule codes are shown as entry 0.
                    Row.SubItems.Add(Schedule(Math.Max(0, CInt(p_drSTHome("nSchedule")))))
                    Row.SubItems.Add(Time(CInt(p_drSTHome("ntime"))))
                    Row.SubItems.Add(Mode(CInt(p_drSTHome("nMode"))))
                    Row.SubItems.Add(CInt(p_drSTHome("nSubjectID")).ToString)
                    Row.SubItems.Add(CBool(p_drSTHome("bassigned")).ToString)
                    Row.SubItems.Add(CBool(p_drSTHome("bLifeStyle")).ToString)
                    ' A null silent-test value is shown as "No", the same as False.
                    If Not IsDBNull(p_drSTHome("bsilenttest")) Then
                        If CBool(p_drSTHome("bsilenttest")) Then
                            Row.SubItems.Add("Yes")
                        Else
                            Row.SubItems.Add("No")
                        End If
                    Else
                        Row.SubItems.Add("No")
                    End If
                    lstModifySTHome.Items.Add(Row)
                End If
            Next
            Row = Nothing
            column = Nothing

        Catch p_enError As Exception
            MsgBox("Failure connecting to TalroTia.example site." & vbCrLf & p_enError.Message, MsgBoxStyle.OkOnly, "Connection Error")
            ClearFrames()
        End Try

    End Sub

End Class
