' Builds the text sent for an upload, uploads a previously saved file, shows the details of a
' connected watch, opens report windows and lists devices that have a subject. AddContent ends
' every line with "@" or CRLF, depending on KV_AUTOUPLOAD. SaveToString writes a seven-line header
' and then one line per sample. The file upload reads that same header layout back, checks the
' unit's assignment, turns CRLF into "@" and sends the text to the service. Uploading and viewing
' share the same frame labels. The bUploading and bInProcess flags guard them, and during
' Application.DoEvents the cancel button can clear bUploading.
Imports System.Text
Imports System.Threading
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

#Region " Reporting and View Features "


    ''' <summary>
    ''' Fills Content with the upload text: seven header lines, then the samples. The header order
    ''' is subject, start date, start time, server time, watch subject ID, unit ID and reset flag.
    ''' The file upload below reads this order back by position.
    ''' </summary>
    Public Sub SaveToString(ByVal Content As System.Text.StringBuilder)
        ' Setting Length to zero empties the caller's builder, so a reused builder never keeps
        ' text from a previous call.
        Content.Length = 0
        Dim cnt As Integer

        ' Dummy mode writes a synthetic recording instead of the watch data. The start time is
        ' 4230 minutes before NowDate, and one value follows for each of those minutes.
        If DummyUpload Then
            Content.Append(AddContent(CurrentSubject.Trim))
            Content.Append(AddContent(NowDate.AddMinutes(-4230).ToShortDateString))
            Content.Append(AddContent(NowDate.AddMinutes(-4230).ToString("HH:mm")))
            Content.Append(AddContent(NowDate.ToString("dd-MMM-yyyy HH:mm")))
            Content.Append(AddContent(watchinfo.SubjectID))
            Content.Append(AddContent(watchinfo.UnitID))

            Content.Append(AddContent(watchinfo.WasReset.ToString))


            ' 0 To 4229 gives 4230 values, one per minute of the shifted start time. CInt(500 *
            ' Rnd()) rounds to a whole number from 0 to 500.
            For cnt = 0 To 4229
                Content.Append(AddContent(CInt(500 * Rnd()).ToString))
            Next
        Else
            ' Write the header information
            Content.Append(AddContent(CurrentSubject.Trim))
            ' Unlike the dummy branch, the start date and time come from the watch as given, with
            ' no formatting applied here.
            Content.Append(AddContent(watchinfo.StartDate))
            Content.Append(AddContent(watchinfo.StartTime))
            Content.Append(AddContent(NowDate.ToString("dd-MMM-yyyy HH:mm")))
            Content.Append(AddContent(watchinfo.SubjectID))
            Content.Append(AddContent(watchinfo.UnitID))
            Content.Append(AddContent(watchinfo.WasReset.ToString))

            ' With no samples, or a WatchType that matches none of the cases, only the seven
            ' header lines are written.
            If DataCount > 0 Then
                ' Write data points
                Select Case WatchType
                    ' The watch type sets the columns of each data line: value only; value and
                    ' life; value, life and temperature; or value and temperature. Each line is
                    ' joined with commas.
                    Case "ActiWatch"
                        For cnt = 0 To DataCount - 1
                            Content.Append(AddContent(Data(cnt).ToString))
                        Next
                    Case "Spectrum"
                        For cnt = 0 To DataCount - 1
                            ' DataLife goes through CInt, so it is rounded to a whole number
                            ' before it is written, for example 12.6 becomes 13.
                            Content.Append(AddContent(Data(cnt).ToString & "," & CInt(DataLife(cnt)).ToString))
                        Next
                    Case "MotionLogger"
                        For cnt = 0 To DataCount - 1
                            Content.Append(AddContent(Data(cnt).ToString & "," & CInt(DataLife(cnt)).ToString & "," & DataTemp(cnt).ToString))
                        Next
                    Case "AX3"
                        For cnt = 0 To DataCount - 1
                            Content.Append(AddContent(Data(cnt).ToString & "," & DataTemp(cnt).ToString))
                        Next
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns str with a terminator: "@" when KV_AUTOUPLOAD is set, otherwise CRLF. The same "@"
    ''' separator is used when a saved file is uploaded.
    ''' </summary>
    Private Function AddContent(ByVal str As String) As String

        If KV_AUTOUPLOAD Then
            Return str & "@"
        Else
            Return str & vbCrLf
        End If
    End Function


    ''' <summary>
    ''' Uploads a saved data file. The steps are: pick the file, read it as ASCII, show its header,
    ''' find the watch type from the unit ID, check the assignment online, send the text and poll
    ''' for the result. On success the source file is deleted. Every failure or cancel clears the
    ''' frames and resets bUploading.
    ''' </summary>
    Private Sub mnuFromFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFromFile.Click
        Dim contenterror As String
        Dim datafile As Stream
        Dim content As System.Text.StringBuilder
        Dim filename As String
        Dim Buffer() As Byte
        Dim nRead As Integer
        Dim AsciiReader As System.Text.Encoding
        Dim Index As Integer
        Dim lines() As String

        ' Only one upload may run at a time. Re-entry can happen because DoEvents lets menu clicks
        ' through while an upload runs.
        If bUploading Then
            MsgBox("Upload already in progress.", , "Working")
            Exit Sub
        End If

        ' Clears any cancel left on the reader by an earlier cancel click, so this run does not
        ' stop at once.
        ReadWatch.CancelFlag(False)
        bUploading = True                       ' System is Processing a Request
        btnUploadCancel.Text = "Cancel"         ' Setup Cancel Button
        btnUploadCancel.Enabled = True
        SetFrame("fraUploadWatch")
        fraUploadWatch.Text = "Upload File"
        lblUploadWatchProgress.Text = "Selecting File ..."
        lblUploadWatchProgress.Visible = True
        lblUploadSubject.Text = ""
        lblUploadLastName.Text = ""
        lblUploadFirstName.Text = ""
        lblUploadSchedule.Text = ""
        lblUploadUnitID.Text = ""
        lblUploadBattery.Text = ""
        lblUploadLife.Text = ""
        lblUploadStartDate.Text = ""
        lblUploadStartTime.Text = ""
        lblUploadRecorded.Text = ""
        lblUploadLastUpload.Text = ""
        Application.DoEvents()

        ' DoEvents may have run the cancel button's handler, which sets bUploading to False. That
        ' is the only way this check can be true.
        If bUploading = False Then
            MsgBox("Upload cancelled by user.", , "Upload Cancelled")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If

        content = New System.Text.StringBuilder

        dlgOpenFile.InitialDirectory = KV_DIRECTORY
        If dlgOpenFile.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            bUploading = False
            ClearFrames()
            Exit Sub
        End If
        datafile = dlgOpenFile.OpenFile

        Try
            filename = dlgOpenFile.FileName

            ' ReDim gives an upper bound, so the buffer has one byte more than the file. Only
            ' Length bytes are requested, and only nRead bytes are decoded.
            ReDim Buffer(CInt(datafile.Length))
            Index = 0
            AsciiReader = System.Text.ASCIIEncoding.ASCII

            lblUploadWatchProgress.Text = "Reading File ..."
            Application.DoEvents()

            If bUploading = False Then
                MsgBox("Upload cancelled by user.", , "Upload Cancelled")
                bUploading = False
                ClearFrames()
                datafile.Close()
                Exit Sub
            End If

            'read in the whole file
            Application.DoEvents()
            nRead = datafile.Read(Buffer, 0, CInt(datafile.Length))
            If nRead > 0 Then
                content.Append(AsciiReader.GetString(Buffer, 0, nRead))
            End If

            'parse the file
            lines = content.ToString.Split(vbCrLf.ToCharArray)
            datafile.Close()

            ' Header entries sit at even indexes: 0 is the subject, 2 the start date, 4 the start
            ' time and 10 the unit ID. The other header entries are not shown here.
            lblUploadSubject.Text = lines(0)
            lblUploadUnitID.Text = lines(10)
            lblUploadBattery.Text = "N/A"
            lblUploadLife.Text = "N/A"
            lblUploadStartDate.Text = lines(2)
            ' Date and time are parsed together with the form's culture. A bad or short header
            ' throws and lands in the outer Catch as a file error.
            CurrentFileStartDate = DateTime.Parse(lines(2) & " " & lines(4), culture, Globalization.DateTimeStyles.NoCurrentDateDefault)
            lblUploadStartTime.Text = lines(4)
            ' Split runs on CR and LF as separate characters, so a CRLF file gives an empty entry
            ' after every line. That is why the header is read only at even indexes. The 7 header
            ' lines take 14 entries, so 215 entries give (215 - 14) / 2 = 100 recorded values.
            lblUploadRecorded.Text = Math.Floor((lines.Length - 14) / 2).ToString

            ' CRLF line ends become "@", the terminator that AddContent uses in auto-upload mode.
            ' The uploaded text then has the same layout however the file was saved.
            content.Replace(vbCrLf, "@")


            'retrieve the subject name
            lblUploadWatchProgress.Text = "Retrieving Subject Assignment ..."
            Application.DoEvents()
            If bUploading = False Then
                MsgBox("Upload cancelled by user.", , "Upload Cancelled")
                ClearFrames()
                bUploading = False
                Exit Sub
            End If
            Application.DoEvents()

            ' The lookup is keyed by the unit ID from the file. Afterwards the file's subject must
            ' match CurrentSubject, ignoring case and surrounding spaces, or the upload stops.
            CurrentSubject = lblUploadUnitID.Text
            ' The first character of the unit ID picks the watch type: "A", "S" and "X" each name
            ' a type, and anything else falls back to the default. An empty unit ID throws here
            ' and is reported as a file error.
            Select Case lblUploadUnitID.Text.Chars(0)
                Case "A"
                    WatchType = "MotionLogger"
                Case "S"
                    WatchType = "Spectrum"
                Case "X"
                    WatchType = "AX3"
                Case Else
                    WatchType = "ActiWatch"
            End Select
            lblWatchType.Text = WatchType

            Application.DoEvents()

            Try

                If Services.GetUnitSchedule(KV_USER, KV_PWD, CurrentSubject, CurrentSubjectID, CurrentSubject, _
                        CurrentLastName, CurrentFirstname, CurrentSchedule, CurrentLastUpload) = False Then
                    lblUploadWatchProgress.Text = "Retrieving Subject Assignment Failed"
                    MsgBox("Cannot find subject assignment." & vbCrLf & "Contact Customer Service.", , "Missing Assignment")
                    ClearFrames()
                    bUploading = False
                    Exit Sub
                End If

                lblUploadLastName.Text = CurrentLastName
                lblUploadFirstName.Text = CurrentFirstname
                ' This guard stops data from being sent for a subject other than the one the
                ' service has assigned to this unit.
                If CurrentSubject.Trim.ToUpper <> lblUploadSubject.Text.Trim.ToUpper Then
                    MsgBox("Subject assigned this unit doesn't match the subject in the file." & vbCrLf & "Cannot upload file.", , "Error")
                    ClearFrames()
                    bUploading = False
                    Exit Sub
                End If
                lblUploadSubject.Text = CurrentSubject
                lblUploadLastUpload.Text = CurrentLastUpload
                lblUploadSchedule.Text = Schedule(CurrentSchedule)
            Catch ex As Exception
                lblUploadWatchProgress.Text = "Retrieving Subject Assignment Failed"
                MsgBox("Failure connecting to portal.example site." & vbCrLf & ex.Message, , "Connection Error")
                ClearFrames()
                bUploading = False
                Exit Sub
            End Try

        Catch ex As Exception
            MsgBox("Failure retrieving data from file." & vbCrLf & ex.Message, , "Error")
            ClearFrames()
            datafile.Close()
            bUploading = False
            Exit Sub
        End Try

        ' Set the date........
        NowDate = GetServerDate()
        lblUploadWatchProgress.Text = "Analyzing Data ..."
        Application.DoEvents()


        If bUploading = False Then
            MsgBox("Upload cancelled by user.", , "Upload Cancelled")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If


        ' Cancel is disabled from this point, so the user cannot stop the upload once sending
        ' begins.
        btnUploadCancel.Text = "Cancel"
        btnUploadCancel.Enabled = False

        Application.DoEvents()
        If bUploading = False Then
            Exit Sub
        End If

        Application.DoEvents()
        ' The upload is named from the subject and the server time, in the same format
        ' SaveToString uses for its fourth header line, for example "S123 05-Mar-2021 14:07".
        filename = CurrentSubject.Trim & " " & NowDate.ToString("dd-MMM-yyyy HH:mm")
        Try
            contenterror = ""
            bUploading = True
            TaskID = Services.UploadData(KV_USER, KV_PWD, filename, content.ToString, contenterror)
            ' An empty task ID means the service refused the upload. contenterror holds its
            ' reason, which is shown by the Catch below.
            If TaskID = "" Then Throw New Exception(contenterror)

            PollResult()

            ' Remove the WUP file from the UPLOAD directory since it is queued up to the ST site....
            DeleteWUPFile(dlgOpenFile.FileName)

        Catch ex As Exception
            MsgBox("Uploading failed." & vbCrLf & ex.Message, , "Error")
            ClearFrames()
            bUploading = False
            Exit Sub
        End Try
        ClearFrames()
        lblUploadWatchProgress.Text = "Upload Complete"
        Application.DoEvents()
        bUploading = False
    End Sub

    ''' <summary>
    ''' Deletes the uploaded file unless Debugging is set. Any delete error is ignored, so a file
    ''' that is locked or missing does not fail an upload that has already finished.
    ''' </summary>
    Private Sub DeleteWUPFile(ByVal filename As String)
        If Debugging Then
            Return
        End If

        Try
            ' Remove the WUP file from the UPLOAD directory since it is queued up to the ST site....
            System.IO.File.Delete(filename)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The button's text decides its role. "Cancel" stops an upload in progress and tells the
    ''' reader to stop. Any other text, such as "Done" from View, just closes the frame.
    ''' </summary>
    Private Sub btnUploadCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadCancel.Click
        'Cancel an upload in process

        If btnUploadCancel.Text = "Cancel" Then
            bUploading = False
            ReadWatch.CancelFlag(True)
        Else
            ClearFrames()
        End If

    End Sub

    ''' <summary>
    ''' Keeps a single reports window, and makes a new one only if none exists or the last one was
    ''' closed and disposed.
    ''' </summary>
    Private Sub mnuGetReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGetReports.Click
        If frmreports Is Nothing OrElse frmreports.IsDisposed Then
            frmreports = New Reports
        End If

        frmreports.frmcaller = Me
        frmreports.Show()
    End Sub

    ''' <summary>
    ''' Asks for a schedule, fetches its report from the service and shows it in the shared HTML
    ''' report window. If the service returns False, a placeholder page is shown instead.
    ''' </summary>
    Private Sub mnuRepSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRepSchedule.Click
        Dim reportstring As String = ""
        Dim frmGetSchedule As GetSchedule
        frmGetSchedule = New GetSchedule

        If frmGetSchedule.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Try
            If Services.ScheduleReport(KV_USER, KV_PWD, frmGetSchedule.nSchedule, reportstring) = False Then
                reportstring = "<html><body><p>No report available.</p></body></html>"
            End If

            ' Size is set only when the window is created, so a window the user has resized keeps
            ' its size.
            If frmreporthtml Is Nothing OrElse frmreporthtml.IsDisposed Then
                frmreporthtml = New ReportHTML
                frmreporthtml.Width = 700
                frmreporthtml.Height = 512
            End If

            frmreporthtml.Show()
            frmreporthtml.SetTitle("Upload Schedule")
            frmreporthtml.Body = reportstring
            frmreporthtml.UpdateBody()

            'Toggle the report clear
            If mnuClearReport.Checked Then
                ' 20000 ms is 20 seconds. The timer runs only when the clear-report option is
                ' checked.
                tmrClear.Interval = 20000
                tmrClear.Enabled = True
            End If

        Catch ex As Exception
            MsgBox("Cannot access TalroTia site." & vbCrLf & ex.Message, , "Access Failure")
        End Try

    End Sub

    Private Sub mnuViewActiWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewActiWatch.Click
        WatchType = "ActiWatch"
        View()
    End Sub

    ''' <summary>
    ''' Reads the watch on the configured COM port and shows its details and assignment. Nothing is
    ''' uploaded. bInProcess blocks a second run while DoEvents lets clicks through, and every exit
    ''' path resets it.
    ''' </summary>
    Private Sub View()
        If bInProcess Then
            Exit Sub
        End If

        bInProcess = True

        SetFrame("fraUploadWatch")
        fraUploadWatch.Text = "View Watch"
        btnUploadCancel.Text = "Done"
        btnUploadCancel.Enabled = True
        lblUploadWatchProgress.Text = "Looking for Watch ..."
        lblUploadWatchProgress.Visible = True
        lblUploadSubject.Text = ""
        lblUploadLastName.Text = ""
        lblUploadFirstName.Text = ""
        lblUploadSchedule.Text = ""
        lblUploadUnitID.Text = ""
        lblUploadBattery.Text = ""
        lblUploadLife.Text = ""
        lblUploadStartDate.Text = ""
        lblUploadStartTime.Text = ""
        lblUploadRecorded.Text = ""
        lblUploadLastUpload.Text = ""
        lblWatchType.Text = WatchType
        Application.DoEvents()

        ' ReportOff is paired with ReportOn on every exit below, including the cancel and error
        ' paths.
        ReportOff(frmreporthtml)

        'find watch
        Try
            ReadWatch.SetWatchType(WatchType)
            ReadWatch.OpenReader(KV_COMPORT)
            ' The read is retried until ReadInfo succeeds. A parse error ends the loop with an
            ' exception. Otherwise the user is asked to place or attach the device, and Cancel
            ' leaves the view.
            Do While Not ReadWatch.ReadInfo(watchinfo)
                If ReadWatch.bParseError Then
                    bInProcess = False
                    Throw New Exception(ReadWatch.GetErrorMsg)
                End If

                Select Case WatchType
                Case "ActiWatch"
                    If MsgBox("Place Watch on reader with the green dots aligned.", MsgBoxStyle.OkCancel, "No Watch") = vbCancel Then
                        ReportOn(frmreporthtml)
                        ClearFrames()
                        bInProcess = False
                        Exit Sub
                    End If
                Case "Spectrum"
                    If MsgBox("Place Spectrum watch in reader and check alignment.", MsgBoxStyle.OkCancel, "No Watch") = vbCancel Then
                        ReportOn(frmreporthtml)
                        ClearFrames()
                        bInProcess = False
                        Exit Sub
                    End If
                Case "MotionLogger"
                    If MsgBox("Prepare MotionLogger for reading and check alignment.", MsgBoxStyle.OkCancel, "No Watch") = vbCancel Then
                        ReportOn(frmreporthtml)
                        ClearFrames()
                        bInProcess = False
                        Exit Sub
                    End If
                Case "AX3"
                    ' This type waits for the device on USB through the reader, which returns
                    ' either the user's Cancel or some other result.
                    If ReadWatch.WaitForDeviceOrCancel(Me, "Attach the AX3 watch to the USB cable.", MsgBoxStyle.OkCancel, "No Watch") = vbCancel Then
                        ReportOn(frmreporthtml)
                        ClearFrames()
                        bInProcess = False
                        Exit Sub
                    End If
                End Select

                Application.DoEvents()
            Loop
        Catch ex As Exception
            MsgBox("Error reading Watch configuration." & vbCrLf & "Watch must be reassigned." & vbCrLf & ex.Message, , "Error")
            ReportOn(frmreporthtml)
            ClearFrames()
            bInProcess = False
            Exit Sub
        End Try
        ReportOn(frmreporthtml)

        lblUploadSubject.Text = ""
        lblUploadUnitID.Text = watchinfo.UnitID
        Dim sn As Integer
        Try
            ' A serial number that is not numeric becomes -1. "0000" and "FFFF" are caught by the
            ' string test, so for example "FFFF" gives -1 and "0000" gives 0. Either way the unit
            ' label shows SubjectID/UnitID.
            sn = CInt(watchinfo.SerialNumber)
        Catch ex As Exception
            sn = -1
        End Try
        If watchinfo.SerialNumber = "0000" Or watchinfo.SerialNumber = "FFFF" Or (sn < 0) Then
            lblUploadUnitID.Text = watchinfo.SubjectID.Trim & "/" & watchinfo.UnitID.Trim
        End If
        lblUploadBattery.Text = watchinfo.Battery
        lblUploadRecorded.Text = watchinfo.SampleCount.ToString
        Select Case WatchType
            Case "ActiWatch"
                ' For this type, 30 days are taken off the reported battery life and the result
                ' never goes below zero, so 45 shows as 15 Days and 20 shows as 0 Days.
                lblUploadLife.Text = (Math.Max(0, watchinfo.BatteryLife - 30)).ToString & " Days "
            Case "Spectrum"
                lblUploadLife.Text = (Math.Max(0, watchinfo.BatteryLife)).ToString & " Days "
                lblUploadRecorded.Text = "N/A"
            Case "MotionLogger"
                lblUploadLife.Text = (Math.Max(0, watchinfo.BatteryLife)).ToString & " Days "
            Case "AX3"
                ' This type reports charge cycles and a percentage, not days.
                lblUploadLife.Text = (Math.Max(0, watchinfo.BatteryLife)).ToString & " Cycles / " & watchinfo.BatteryPercent.ToString & "%"
        End Select
        lblUploadStartDate.Text = watchinfo.StartDate
        ' Following lines added to use start date/time for fast upload
        Try
            ' If the watch's start date and time cannot be parsed, the server time is used as the
            ' start time instead.
            CurrentFileStartDate = DateTime.Parse(watchinfo.StartDate & " " & watchinfo.StartTime, culture, Globalization.DateTimeStyles.NoCurrentDateDefault)
        Catch
            NowDate = GetServerDate()
            CurrentFileStartDate = NowDate
        End Try

        lblUploadStartTime.Text = watchinfo.StartTime

        Try
            'retrieve the subject name
            lblUploadWatchProgress.Text = "Retrieving Subject Assignment ..."
            Application.DoEvents()
            CurrentSubject = watchinfo.SubjectID
            CurrentLastName = Nothing
            CurrentFirstname = Nothing
            ' The assignment is looked up only when the unit ID equals the subject ID, and AndAlso
            ' skips the call otherwise. Names left as Nothing, whether the lookup was skipped or
            ' returned none, lead to the not-assigned message.
            If watchinfo.UnitID = watchinfo.SubjectID AndAlso Services.GetUnitSchedule(KV_USER, KV_PWD, CurrentSubject, CurrentSubjectID, CurrentSubject, _
                    CurrentLastName, CurrentFirstname, CurrentSchedule, CurrentLastUpload) = False Then
                lblUploadWatchProgress.Text = "Subject Assignment Not Found"
            ElseIf CurrentLastName Is Nothing Or CurrentFirstname Is Nothing Then
                lblUploadWatchProgress.Text = "Not Assigned by STUploadManager"
                CurrentLastName = ""
                CurrentFirstname = ""
            Else
                lblUploadWatchProgress.Text = "Assigned by STUploadManager"
                lblUploadLastName.Text = CurrentLastName
                lblUploadFirstName.Text = CurrentFirstname
            End If

            lblUploadSubject.Text = CurrentSubject
            lblUploadLastUpload.Text = CurrentLastUpload
            lblUploadSchedule.Text = Schedule(CurrentSchedule)

        Catch ex As Exception
            lblUploadWatchProgress.Text = "Retrieving Subject Assignment Failed"
            MsgBox("Failure connecting to portal.example site." & vbCrLf & ex.Message, , "Connection Error")
            ClearFrames()
            bInProcess = False
            Exit Sub
        End Try

        bInProcess = False
    End Sub

#End Region

#Region "STHOME LOGIC"
    '******************* STHome Assign/Deassign logic *********************
    Private Sub btnAddNewCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewCancel.Click
        ClearFrames()
    End Sub

    ''' <summary>
    ''' Shows the deassign panel, listing every device from the service that has a subject. Clear
    ''' removes columns as well as items, so the six columns are added again on each call.
    ''' </summary>
    Private Sub mnuSTHomeDeAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSTHomeDeAssign.Click
        Dim iView As ListViewItem
        Dim ColB As ColumnHeader
        Dim dRow As DataRow

        SetFrame("fraSTHome")
        gbSTHomeDeAssign.Visible = True
        gbSTHomeAssign.Visible = False
        gbModifySTHome.Visible = False
        lstSTHomeDeAssign.Clear()

        Try
            dsData = Nothing
            If Services.GetSTDeviceList2(KV_USER, KV_PWD, dsData) = False Then
                MsgBox("Failure retrieving STHome list.", , "Error")
                ClearFrames()
                Exit Sub
            End If

            If dsData Is Nothing = False Then
                ColB = New ColumnHeader
                ColB.Text = "Device ID"
                ColB.Width = 60
                lstSTHomeDeAssign.Columns.Add(ColB)

                ColB = New ColumnHeader
                ColB.Text = "Subject ID"
                ColB.Width = 100
                lstSTHomeDeAssign.Columns.Add(ColB)

                ColB = New ColumnHeader
                ColB.Text = "Last Name"
                ColB.Width = 150
                lstSTHomeDeAssign.Columns.Add(ColB)

                ColB = New ColumnHeader
                ColB.Text = "First Name"
                ColB.Width = 140
                lstSTHomeDeAssign.Columns.Add(ColB)

                ColB = New ColumnHeader
                ColB.Text = "Schedule"
                ColB.Width = 100
                lstSTHomeDeAssign.Columns.Add(ColB)

                ColB = New ColumnHeader
                ColB.Text = "Time"
                ColB.Width = 60
                lstSTHomeDeAssign.Columns.Add(ColB)

                For Each dRow In dsData.Tables(0).Rows
                    ' A subject ID of 0 marks a device with no subject, and such rows are left out
                    ' of the list.
                    If CInt(dRow.Item("nSubjectID")) <> 0 Then
                        iView = New ListViewItem
                        ' The device label is the prefix for its type code followed by its numeric
                        ' ID.
                        iView.Text = Prefix(CInt(dRow.Item("nType"))) & CInt(dRow.Item("nDeviceID")).ToString
                        iView.SubItems.Add(CType(dRow.Item("Subject"), String).Trim)
                        If IsDBNull(dRow.Item("LastName")) = False Then
                            iView.SubItems.Add(CType(dRow.Item("Lastname"), String).Trim)
                        Else
                            iView.SubItems.Add("")
                        End If

                        If IsDBNull(dRow.Item("FirstName")) = False Then
                            iView.SubItems.Add(CType(dRow.Item("Firstname"), String).Trim)
                        Else
                            iView.SubItems.Add("")
                        End If

                        ' Negative schedule values become 0 before the Schedule lookup, so they
                        ' show as the first entry.
                        iView.SubItems.Add(Schedule(Math.Max(0, CInt(dRow.Item("nSchedule")))))
                        iView.SubItems.Add(Time(CInt(dRow.Item("ntime"))))

                        lstSTHomeDeAssign.Items.Add(iView)
                    End If
                Next
                iView = Nothing
                ColB = Nothing

            End If
        Catch ex As Exception
            MsgBox("Failure connecting to portal.example site." & vbCrLf & ex.Message, , "Connection Error")
            ClearFrames()
            Exit Sub
        End Try
    End Sub

#End Region

#Region " Windows Form Designer generated code "

#End Region

End Class
