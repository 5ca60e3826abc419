' Reads a recording from a watch on a reader or USB, matches it to a subject through the Services
' calls, sends it for analysis or writes it to a .wup file, and then restarts the watch for its
' next recording. UploadWatch sets up the frame and calls FromWatch, which drives the steps in
' order. It reads the watch info, gets server time from GetServerDate and looks up the assignment,
' falling back to ConvertWatch when the watch is not properly assigned. It then enforces the
' 60-hour minimum, reads the data channels, uploads or saves, and restarts the watch. State is
' shared through form-level fields such as watchinfo, the Current* values and NowDate, and
' bUploading serves as the running/cancel flag rechecked after UI pumps. ReportOff and ReportOn
' remove and restore the report window's title-bar buttons around the watch reads and restarts.
Imports EllaNex.Common
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Text
Imports System.Globalization.CultureInfo
Imports System.Globalization.DateTimeStyles
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports AxSHDocVw
Imports SHDocVw
Imports Microsoft.Win32

Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Code For Uploading"

    ''' <summary>
    ''' Uploads from the watch on the reader: the setup mnuFromFile_Click does, then FromWatch.
    ''' </summary>
    Private Sub UploadWatch()
        ' Resets the reader's cancel flag to False and marks an upload as running; FromWatch
        ' checks bUploading at each stage and stops once it goes False.
        ReadWatch.CancelFlag(False)
        bUploading = True
        btnUploadCancel.Text = "Cancel"
        btnUploadCancel.Enabled = True
        SetFrame("fraUploadWatch")
        lblWatchType.Text = WatchType
        FromWatch()
    End Sub

    ''' <summary>
    ''' The server's date, read twice. The two readings must agree within 4 minutes; otherwise, or
    ''' on any error, a warning is shown and the local clock is used.
    ''' </summary>
    Private Function GetServerDate() As Date
        Try
            Dim sDate As String = ""
            Dim sDateLocal As String = ""
            ' Two separate GetDate calls give two server readings; a failed call throws so the
            ' Catch falls back to the local clock.
            If Not Services.GetDate(KV_USER, KV_PWD, sDate) Then
                Throw New Exception("Cannot retreive date from server")
            End If
            If Not Services.GetDate(KV_USER, KV_PWD, sDateLocal) Then
                Throw New Exception("Cannot retreive comparison Date from server")
            End If
            ' ToLocalTime treats a parsed time with no offset as UTC and shifts it to the PC's
            ' zone; NoCurrentDateDefault leaves a time-only string on 1/1/0001 rather than today.
            Dim dataDate As Date = Date.Parse(sDate, culture, System.Globalization.DateTimeStyles.NoCurrentDateDefault).ToLocalTime
            Dim dataDateLocal As Date = Date.Parse(sDateLocal, culture, System.Globalization.DateTimeStyles.NoCurrentDateDefault).ToLocalTime
            Dim diffTime As System.TimeSpan = dataDateLocal.Subtract(dataDate)
            ' Example: readings 10:00 and 10:03 differ by 3 minutes and pass; 10:00 and 10:05
            ' differ by 5 and throw. The second reading is the one returned.
            If diffTime.TotalMinutes() > 4 Or diffTime.TotalMinutes() < -4 Then
                Throw New Exception("Invalid date retrieved from server")
            End If
            Return dataDateLocal
        Catch ex As Exception
            MsgBox("Warning - Using local date/time. " & _
                   "Please verify it is correct before continuing." & ex.Message, _
                   MsgBoxStyle.OkOnly, "Error Retreiving Date")
            ' Now is the PC clock in local time, the same kind of value the server path returns
            ' after ToLocalTime.
            Return Now
        End Try
    End Function

    ''' <summary>
    ''' Runs the whole upload of one watch. Failures and cancels end with ClearFrames and bUploading
    ''' set False before Exit Sub, so the restart loop near the end is reached only after the data
    ''' was sent or written to a file. The labels are blanked first so values from an earlier watch
    ''' never show during this one.
    ''' </summary>
    Private Sub FromWatch()

        fraUploadWatch.Text = "Upload Watch"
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
        ' Pumps the message queue so the cleared labels repaint before the blocking reader calls
        ' below.
        Application.DoEvents()

        ' The report window's title-bar buttons are removed while the reader is opened and polled,
        ' and restored on each way out of the Try below.
        ReportOff(frmreporthtml)

        Try

            ReadWatch.SetWatchType(WatchType)

            ReadWatch.OpenReader(KV_COMPORT)

            ' ReadInfo is retried until it returns True. A parse error aborts at once; otherwise
            ' the user gets a placement prompt worded for the WatchType, and Cancel ends the
            ' upload. A WatchType matching no case skips the prompt and retries straight away.
            While Not ReadWatch.ReadInfo(watchinfo)
                If ReadWatch.bParseError Then
                    Throw New Exception(ReadWatch.GetErrorMsg())
                End If
                Select Case WatchType
                    Case "ActiWatch"
                        If MsgBox("Place Watch on reader with the green dots aligned.", MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then
                            ReportOn(frmreporthtml)
                            ClearFrames()
                            bUploading = False
                            Exit Sub
                        End If
                    Case "Spectrum"
                        If MsgBox("Place Spectrum watch in reader and check alignment.", MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then
                            ReportOn(frmreporthtml)
                            ClearFrames()
                            bUploading = False
                            Exit Sub
                        End If
                    Case "MotionLogger"
                        If MsgBox("Prepare MotionLogger for reading and check alignment.", MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then
                            ReportOn(frmreporthtml)
                            ClearFrames()
                            bUploading = False
                            Exit Sub
                        End If
                    Case "AX3"
                        ' This type waits for the device through ReadWatch.WaitForDeviceOrCancel,
                        ' passing the form, instead of a plain message box.
                        If ReadWatch.WaitForDeviceOrCancel(Me, "Attach the AX3 watch to a USB cable.", MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then
                            ReportOn(frmreporthtml)
                            ClearFrames()
                            bUploading = False
                            Exit Sub
                        End If
                End Select
                ' A handler run during DoEvents can clear bUploading; the check right after turns
                ' that into a user cancel.
                Application.DoEvents()
                If bUploading = False Then
                    ReportOn(frmreporthtml)
                    MsgBox("Upload cancelled by user.", MsgBoxStyle.OkOnly, "Upload Cancelled")
                    ClearFrames()
                    bUploading = False
                    Exit Sub
                End If
            End While
        Catch ex As Exception
            ' Any exception while opening the reader or reading its info lands here, including the
            ' parse error thrown above.
            MsgBox("Error reading Watch configuration." & vbCrLf & "Watch must be reassigned." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Error")
            ReportOn(frmreporthtml)
            ClearFrames()
            bUploading = False
            Exit Sub
        End Try

        ReportOn(frmreporthtml)

        lblUploadSubject.Text = ""
        lblUploadUnitID.Text = watchinfo.UnitID
        ' CurrentUnitID holds the ID later used to assign the watch; it may be replaced just
        ' below.
        CurrentUnitID = watchinfo.UnitID

        Dim i As Integer
        Try
            ' CInt throws on non-numeric text, which is mapped to -1. Example: "FFFF" throws and
            ' gives -1; "0000" parses to 0 and is caught by its own test; "1234" gives 1234 and
            ' leaves the unit ID as it is.
            i = CInt(watchinfo.SerialNumber)
        Catch ex As Exception
            i = -1
        End Try

        ' With an unusable serial the label shows SubjectID/UnitID and the trimmed subject ID
        ' becomes CurrentUnitID.
        If watchinfo.SerialNumber = "0000" Or watchinfo.SerialNumber = "FFFF" Or i < 0 Then
            lblUploadUnitID.Text = watchinfo.SubjectID.Trim & "/" & watchinfo.UnitID.Trim
            CurrentUnitID = watchinfo.SubjectID.Trim
        End If

        lblUploadBattery.Text = watchinfo.Battery
        lblUploadRecorded.Text = watchinfo.SampleCount.ToString

        Select Case WatchType
            Case "ActiWatch"
                ' Days shown for the first watch type are the reported life less 30, floored at 0:
                ' 45 shows "15 Days", 20 shows "0 Days". The USB-attached type shows cycles and a
                ' percentage instead of days.
                lblUploadLife.Text = Math.Max(0, watchinfo.BatteryLife - 30).ToString & " Days "
            Case "Spectrum"
                lblUploadLife.Text = Math.Max(0, watchinfo.BatteryLife).ToString & " Days "
            Case "MotionLogger"
                lblUploadLife.Text = Math.Max(0, watchinfo.BatteryLife).ToString & " Days "
            Case "AX3"
                lblUploadLife.Text = Math.Max(0, watchinfo.BatteryLife).ToString & " Cycles / " & watchinfo.BatteryPercent.ToString & "%"
        End Select
        lblUploadStartDate.Text = watchinfo.StartDate
        ' Start of the current recording from the watch's own date and time; it sets the 60-hour
        ' span below and the date ConvertWatch sends to AssignWatch.
        CurrentFileStartDate = Date.Parse(watchinfo.StartDate & " " & watchinfo.StartTime, culture, System.Globalization.DateTimeStyles.NoCurrentDateDefault)
        lblUploadStartTime.Text = watchinfo.StartTime

        If bUploading = False Then
            MsgBox("Upload cancelled by user.", MsgBoxStyle.OkOnly, "Upload Cancelled")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If

        ' Set when the watch lacks a valid assignment; it later makes the saved text carry the
        ' unit ID as subject and picks ConfigureAndStartWatch over StartWatch.
        Dim bLostAssignment As Boolean = False

        ' Server time drives the 60-hour check, the upload ID, the file name and the next
        ' recording's start.
        NowDate = GetServerDate()
        lblUploadWatchProgress.Text = "Retrieving Subject Assignment ..."
        Application.DoEvents()

        Try
            ' The names are cleared so a lookup that does not fill them is caught by the Nothing
            ' tests below.
            CurrentSubject = watchinfo.SubjectID
            CurrentLastName = Nothing
            CurrentFirstname = Nothing

            ' A watch whose UnitID and SubjectID differ is taken as not initialized; if the user
            ' goes on, it is routed through ConvertWatch.
            If watchinfo.UnitID <> watchinfo.SubjectID Then
                lblUploadWatchProgress.Text = "Watch not initialized"

                If MsgBox(WatchType & " was not initialized." & vbCrLf & vbCrLf & _
                "If this Watch was assigned select 'Cancel' and contact Talrotia Customer Service", _
                MsgBoxStyle.OkCancel, "Not Initialized") = MsgBoxResult.Cancel Then
                    ClearFrames()
                    bUploading = False
                    Exit Sub
                End If
                bLostAssignment = True

            ElseIf Not Services.GetUnitSchedule(KV_USER, KV_PWD, watchinfo.UnitID, CurrentSubjectID, CurrentSubject, CurrentLastName, CurrentFirstname, CurrentSchedule, CurrentLastUpload) Then
                ' GetUnitSchedule returned False, so no assignment was found for the unit;
                ' continuing also routes the watch through ConvertWatch.
                lblUploadWatchProgress.Text = "Subject Assignment Not Found"

                If MsgBox("Cannot find subject assignment." & vbCrLf & vbCrLf & _
                "If this Watch was assigned select 'Cancel' and contact Talrotia Customer Service", _
                MsgBoxStyle.OkCancel, "Missing Assignment") = MsgBoxResult.Cancel Then
                    ClearFrames()
                    bUploading = False
                    Exit Sub
                End If
                bLostAssignment = True
            End If

            If bUploading = False Then
                MsgBox("Upload cancelled by user.", MsgBoxStyle.OkOnly, "Upload Cancelled")
                ClearFrames()
                bUploading = False
                Exit Sub
            End If

            ' Any of these conditions forces ConvertWatch(True), which lets the user create or
            ' edit the subject and assigns the watch; the name tests also catch a lookup that
            ' succeeded without returning names.
            If bLostAssignment Or watchinfo.UnitID <> watchinfo.SubjectID Or CurrentLastName Is Nothing Or CurrentFirstname Is Nothing Then
                bLostAssignment = True
                CurrentUnitID = watchinfo.UnitID
                If Not ConvertWatch(True) Then
                    ClearFrames()
                    bUploading = False
                    Exit Sub
                End If
            End If

            ' Values filled by GetUnitSchedule or ConvertWatch are shown once the assignment is
            ' settled.
            lblUploadLastName.Text = CurrentLastName
            lblUploadFirstName.Text = CurrentFirstname
            lblUploadSubject.Text = CurrentSubject
            lblUploadLastUpload.Text = CurrentLastUpload
            lblUploadSchedule.Text = Schedule(CurrentSchedule)

            If bUploading = False Then
                MsgBox("Upload cancelled by user.", MsgBoxStyle.OkOnly, "Upload Cancelled")
                ClearFrames()
                bUploading = False
                Exit Sub
            End If

        Catch ex As Exception
            ' ConvertWatch catches its own exceptions, so errors landing here come from the rest
            ' of this block, such as the schedule lookup.
            lblUploadWatchProgress.Text = "Retrieving Subject Assignment Failed"
            MsgBox("Failure connecting to TalroTia.us site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            ClearFrames()
            bUploading = False
            Exit Sub
        End Try

        lblUploadWatchProgress.Text = "Checking Schedule ..."
        Application.DoEvents()

        ' Only whole days and hours count; minutes are dropped. Example: 2 days 12 h 59 min gives
        ' 60 and is refused; 2 days 13 h gives 61 and passes. No60Hour skips the check.
        Dim dataSpan As TimeSpan = NowDate.Subtract(CurrentFileStartDate)
        If dataSpan.Days * 24 + dataSpan.Hours <= 60 AndAlso Not No60Hour Then
            MsgBox("Cannot upload when less than 60 hours of data." & vbCrLf & "Remove Watch from reader.", MsgBoxStyle.OkOnly, "Schedule Error")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If

        lblUploadWatchProgress.Text = "Reading Watch ..."
        Application.DoEvents()
        If bUploading = False Then
            MsgBox("Upload cancelled by user.", MsgBoxStyle.OkOnly, "Upload Cancelled")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If

        ' Title-bar buttons stay off for the three data reads and come back on each failure or
        ' after the last read.
        ReportOff(frmreporthtml)
        ' Fills Data and DataCount with the samples. For one watch type the failure message adds
        ' that the watch is no longer collecting data.
        If Not ReadWatch.ReadDataUnCompressed(watchinfo, Data, DataCount) Then
            ReportOn(frmreporthtml)
            If WatchType = "Spectrum" Then
                MsgBox("Error Reading Watch. Watch is no longer collecting data." & vbCrLf & ReadWatch.GetErrorMsg() & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
            Else
                MsgBox("Error Reading Watch." & vbCrLf & ReadWatch.GetErrorMsg() & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
            End If

            ClearFrames()
            bUploading = False
            Exit Sub
        End If

        lblUploadRecorded.Text = watchinfo.SampleCount.ToString

        ' Channels 2 and 4 are read into DataLife and DataTemp with their counts; either failure
        ' stops the upload before anything is sent or written.
        If Not ReadWatch.ReadDataChannel(2, watchinfo, DataLife, DataLifeCount) Then
            ReportOn(frmreporthtml)
            MsgBox("Error Reading Watch." & vbCrLf & ReadWatch.GetErrorMsg() & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If
        If Not ReadWatch.ReadDataChannel(4, watchinfo, DataTemp, DataTempCount) Then
            ReportOn(frmreporthtml)
            MsgBox("Error Reading Watch." & vbCrLf & ReadWatch.GetErrorMsg() & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If

        ReportOn(frmreporthtml)

        If Not bUploading Then Exit Sub

        Dim sb As New StringBuilder()
        ' With a lost assignment the saved text carries the unit ID as the subject ID, matching
        ' what ConvertWatch set.
        If bLostAssignment Then
            watchinfo.SubjectID = watchinfo.UnitID
        End If
        ' SaveToString builds the text into sb; that same text is what gets sent to the server or
        ' written to the file.
        SaveToString(sb)

        If bUploading = False Then
            MsgBox("Upload cancelled by user.", MsgBoxStyle.OkOnly, "Upload Cancelled")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If

        btnUploadCancel.Text = "Cancel"
        ' From here the Cancel button is disabled, so the user can no longer stop the upload once
        ' sending or writing begins.
        btnUploadCancel.Enabled = False

        Application.DoEvents()
        If bUploading = False Then
            MsgBox("Upload cancelled by user.", MsgBoxStyle.OkOnly, "Upload Cancelled")
            ClearFrames()
            bUploading = False
            Exit Sub
        End If

        Dim ServerId As String
        If KV_AUTOUPLOAD Then

            lblUploadWatchProgress.Text = "Analyzing Data ..."
            Application.DoEvents()

            ' Upload ID is the trimmed subject plus server time; this form keeps the colon, unlike
            ' the file names below.
            ServerId = CurrentSubject.Trim & " " & NowDate.ToString("dd-MMM-yyyy HH:mm")

            Try
                Dim strServerError As String = ""

                ' A low-battery result only warns; the upload carries on.
                If Services.BatteryLowCheck(KV_USER, KV_PWD, CurrentSubject, watchinfo.UnitID, watchinfo.Battery, watchinfo.BatteryLife) Then
                    MsgBox("Change battery on watch " & watchinfo.UnitID & " and battery fitted date on next visit.", MsgBoxStyle.OkOnly, "Low Battery")
                End If
                ' ForceFile jumps to the Catch, skipping UploadData, so the data goes to a file
                ' instead.
                If ForceFile Then
                    Throw New Exception("Force File Write")
                End If

                ' An empty TaskID means the server refused the data; its error text becomes the
                ' exception message shown below.
                TaskID = Services.UploadData(KV_USER, KV_PWD, ServerId, sb.ToString, strServerError)
                If TaskID = "" Then
                    Throw New Exception(strServerError)
                End If
                bUploading = True
                ' PollResult is called only after a non-empty TaskID has come back.
                PollResult()

            Catch ex As Exception
                ' Declining the file exits before the configure loop, so the watch is not
                ' restarted and keeps its recording, as the message tells the user.
                If MsgBox("Uploading failed." & vbCrLf & ex.Message & vbCrLf & vbCrLf & "Create a file for manual upload?", MsgBoxStyle.OkCancel, "Error") = MsgBoxResult.Cancel Then
                    MsgBox("Watch will not be cleared." & vbCrLf & "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                    bUploading = False
                    ClearFrames()
                    Exit Sub
                End If

                Try
                    If Not bUploading Then Exit Sub

                    lblUploadWatchProgress.Text = "Writing Data to File ..."
                    Application.DoEvents()

                    ' File names drop the colon from the time, since Windows does not allow ':' in
                    ' file names.
                    ServerId = CurrentSubject.Trim & " " & NowDate.ToString("dd-MMM-yyyy HHmm")

                    Dim strDataFileName As String = KV_DIRECTORY & ServerId
                    Dim nDuplicate As Integer = 0
                    Dim strPostfix As String = ""
                    Dim asciiEncoding As New ASCIIEncoding()

                    ' Existing files are never overwritten: the base name is tried first, then "
                    ' 1", " 2" and so on are appended until a free name is found.
                    While File.Exists(strDataFileName & strPostfix & ".wup")
                        nDuplicate += 1
                        strPostfix = " " & nDuplicate.ToString
                    End While
                    Using fs As FileStream = File.Create(strDataFileName & strPostfix & ".wup")

                        ' On this path each '@' in the built text becomes CR-LF before writing.
                        sb.Replace("@", vbCrLf)

                        ' ASCIIEncoding writes any character above 127 as '?'.
                        Dim fileBytes As Byte() = asciiEncoding.GetBytes(sb.ToString)
                        fs.Write(fileBytes, 0, fileBytes.Length)
                        fs.Close()
                    End Using
                    MsgBox("File: " & strDataFileName & strPostfix & ".wup created." & vbCrLf & _
                    "Manual upload of file is required for analysis.", MsgBoxStyle.OkOnly, "File Created")

                Catch ex2 As Exception
                    MsgBox("File cannot be written." & vbCrLf & ex2.Message & vbCrLf & vbCrLf & _
                    "Watch will not be cleared." & vbCrLf & "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                    bUploading = False
                    ClearFrames()
                    Exit Sub
                End Try
            End Try
        Else
            ' Without KV_AUTOUPLOAD the data goes straight to a .wup file for manual upload, using
            ' the same unique-name scheme as the fallback.
            Try
                If Not bUploading Then Exit Sub

                lblUploadWatchProgress.Text = "Writing Data to File ..."
                Application.DoEvents()

                ServerId = CurrentSubject.Trim & " " & NowDate.ToString("dd-MMM-yyyy HHmm")

                Dim strDataFileName As String = KV_DIRECTORY & ServerId
                Dim nDuplicate As Integer = 0
                Dim strPostfix As String = ""
                Dim asciiEncoding As New ASCIIEncoding()

                While File.Exists(strDataFileName & strPostfix & ".wup")
                    nDuplicate += 1
                    strPostfix = " " & nDuplicate.ToString
                End While
                Using fs As FileStream = File.Create(strDataFileName & strPostfix & ".wup")

                    Dim fileBytes As Byte() = asciiEncoding.GetBytes(sb.ToString)
                    fs.Write(fileBytes, 0, fileBytes.Length)
                    fs.Close()
                End Using
                MsgBox("File: " & strDataFileName & strPostfix & ".wup created." & vbCrLf & _
                "Manual upload of file is required for analysis.", MsgBoxStyle.OkOnly, "File Created")

            Catch ex2 As Exception
                ' A failed write exits before the configure loop, so the watch is not restarted,
                ' as the message says.
                MsgBox("File cannot be written." & vbCrLf & _
                "Watch will not be cleared." & vbCrLf & "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                bUploading = False
                ClearFrames()
                Exit Sub
            End Try
        End If

        ' The next recording is stamped with server time, not the watch clock. The en-US culture
        ' keeps '/' as the date separator whatever the machine's settings.
        CurrentFileStartDate = NowDate
        watchinfo.StartDate = CurrentFileStartDate.ToString("MM/dd/yy", culture)
        watchinfo.StartTime = CurrentFileStartDate.ToString("HH:mm", culture)


        'Puts the watch back to dangling
        If Not NoInit Then
            ' Retries until the watch is started or the user picks Cancel; an exception gets the
            ' same retry prompt. NoInit skips this step entirely.
            While True
                lblUploadWatchProgress.Text = "Configuring Watch ..."
                Application.DoEvents()
                Try
                    ReportOff(frmreporthtml)
                    ' A watch that lost its assignment is fully reconfigured with SubjectID set to
                    ' UnitID; otherwise it is only restarted. Both paths set Epoch to 4 first.
                    If bLostAssignment Then
                        watchinfo.SubjectID = watchinfo.UnitID
                        watchinfo.Epoch = 4
                        If Not ReadWatch.ConfigureAndStartWatch(watchinfo) Then
                            lblUploadWatchProgress.Text = "Configuring Watch Failed"
                            Application.DoEvents()
                            ReportOn(frmreporthtml)
                            If MsgBox("Watch failed conversion and is not assigned properly." & vbCrLf & ReadWatch.GetErrorMsg() & vbCrLf & "Do you wish to retry?", _
                                MsgBoxStyle.OkCancel, "Conversion") = MsgBoxResult.Cancel Then
                                bUploading = False
                                ClearFrames()
                                Exit Sub
                            End If
                        Else
                            Exit While
                        End If
                    Else
                        watchinfo.Epoch = 4
                        If Not ReadWatch.StartWatch(watchinfo) Then
                            lblUploadWatchProgress.Text = "Configuring Watch Failed"
                            Application.DoEvents()
                            ReportOn(frmreporthtml)
                            If MsgBox("Watch failed initialization." & vbCrLf & ReadWatch.GetErrorMsg() & vbCrLf & "Do you wish to retry?", _
                                MsgBoxStyle.OkCancel, "Initialization") = MsgBoxResult.Cancel Then
                                bUploading = False
                                ClearFrames()
                                Exit Sub
                            End If
                        Else
                            Exit While
                        End If
                    End If
                Catch exinit As Exception
                    ReportOn(frmreporthtml)
                    lblUploadWatchProgress.Text = "Configuring Watch Failed"
                    Application.DoEvents()
                    If MsgBox("Watch failed initialization." & vbCrLf & ReadWatch.GetErrorMsg() & vbCrLf & "Do you wish to retry?", _
                        MsgBoxStyle.OkCancel, "Initialization") = MsgBoxResult.Cancel Then
                        bUploading = False
                        ClearFrames()
                        Exit Sub
                    End If
                End Try
                Application.DoEvents()
            End While
            ' Restores the title-bar buttons after the loop; each failing pass had already
            ' restored them before its prompt and removed them again on the next try.
            ReportOn(frmreporthtml)
        End If

        lblUploadWatchProgress.Text = "Configuring Watch Completed"
        Application.DoEvents()


        MsgBox(WatchType & " is initialized." & vbCrLf & "Remove " & WatchType & " from reader.", MsgBoxStyle.OkOnly, "Initialization")
        bUploading = False
        ClearFrames()
    End Sub

    ''' <summary>
    ''' Turning off ControlBox hides the window's close, minimize and maximize buttons; a Nothing or
    ''' disposed form is ignored, so callers need not check whether a report is open.
    ''' </summary>
    Public Sub ReportOff(ByVal frm As ReportHTML)
        If Not frm Is Nothing AndAlso Not frm.IsDisposed Then
            frm.ControlBox = False
        End If
    End Sub
    ''' <summary>
    ''' Puts the title-bar buttons back; paired with ReportOff around the watch operations in
    ''' FromWatch.
    ''' </summary>
    Public Sub ReportOn(ByVal frm As ReportHTML)
        If Not frm Is Nothing AndAlso Not frm.IsDisposed Then
            frm.ControlBox = True
        End If
    End Sub


    ''' <summary>
    ''' Makes sure the subject named by watchinfo.SubjectID exists on the server, opening AddSubject
    ''' to create or edit it, and with bAssign True assigns CurrentUnitID to CurrentSubjectID.
    ''' Returns False on any cancel or failure, and the caller then ends the upload.
    ''' </summary>
    Private Function ConvertWatch(ByVal bAssign As Boolean) As Boolean
        Try
            lblUploadWatchProgress.Text = "Retrieving Subject Assignment ..."
            Application.DoEvents()
            CurrentSubject = watchinfo.SubjectID

            ' IsSubject fills the Current* fields when the subject exists. Either way AddSubject
            ' opens with this form as frmParent, and bModify picks create or edit.
            If Not Services.IsSubject(KV_USER, KV_PWD, CurrentSubject, CurrentSubjectID, CurrentFirstname, CurrentLastName, CurrentDOBStr, CurrentUserEmail, CurrentDefaultEmail, CurrentJobClassification, CurrentClassification, CurrentSchedule, CurrentLastUpload) Then
                If MsgBox("If you do not wish to create a subject with the Subject ID of " & CurrentSubject & " select Cancel", MsgBoxStyle.OkCancel, "Add New Subject") = MsgBoxResult.Cancel Then
                    Return False
                End If
                Dim form As New AddSubject
                form.frmParent = Me
                form.bModify = False
                If form.ShowDialog = DialogResult.Cancel Then
                    Return False
                End If
            Else
                Dim form As New AddSubject
                form.frmParent = Me
                form.bModify = True
                If form.ShowDialog = DialogResult.Cancel Then
                    Return False
                End If

            End If
            ' SubjectID is set to UnitID before and after the assignment, so it holds the unit ID
            ' on every path that returns True.
            watchinfo.SubjectID = watchinfo.UnitID

            If bAssign Then
                Try
                    lblUploadWatchProgress.Text = "Assigning Watch To Subject ..."
                    Application.DoEvents()
                    ' Start time goes out in 12-hour form with AM/PM after the date; for example
                    ' 2:05 PM becomes "02:05PM".
                    If Not Services.AssignWatch(KV_USER, KV_PWD, CurrentSubjectID, CurrentUnitID, CurrentFileStartDate.ToString("MM/dd/yy hh:mmtt", culture)) Then
                        MsgBox("Cannot assign Watch to subject." & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Error")
                        Return False
                    End If
                Catch exassign As Exception
                    ' Assignment errors return False without ClearFrames here; FromWatch calls
                    ' ClearFrames when it gets False.
                    lblUploadWatchProgress.Text = "Assigning Watch Failed"
                    MsgBox("Failure connecting to TalroTia.us site." & vbCrLf & exassign.Message, MsgBoxStyle.OkOnly, "Connection Error")
                    Return False
                End Try
                watchinfo.SubjectID = watchinfo.UnitID
            End If

        Catch ex As Exception
            lblUploadWatchProgress.Text = "Retrieving Subject Assignment Failed"
            MsgBox("Failure connecting to TalroTia.us site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            ClearFrames()
            Return False
        End Try

        Return True
    End Function
#End Region

End Class
