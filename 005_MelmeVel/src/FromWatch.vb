' Reads recorded data from a watch through Reader.Reader, checks it against the upload web
' service, then either sends it for analysis or writes a .wup file, and finally restarts the watch
' for a new recording. FromWatch drives the whole session in a fixed order: registry settings,
' watch header, server time, subject assignment, the 60-hour minimum, channel reads, SaveToString,
' upload and result polling, then InitWatch. The class fields carry state from one step to the
' next. ReportOff and ReportOn hide and restore the report window's control box while the watch is
' in use. DisplayResult shows or prints the returned result page according to the registry
' options.
Imports System.IO
Imports System.Text
Imports System.Xml.XPath
Imports Reader
Imports Microsoft.Win32


''' <summary>
''' Holds one upload session. The public fields report the outcome to the caller, and the private
''' fields pass the watch header, data arrays and server replies between the steps of FromWatch.
''' </summary>
Public Class FromWatch


    ''' <summary>
    ''' Filled by STPollResult while polling. Together with bAutodirty and bfirstdirty, it decides
    ''' whether DisplayResult treats the result as failed.
    ''' </summary>
    Public bPass As Boolean
    Public bAutodirty As Boolean
    Public bfirstdirty As Boolean
    ''' <summary>
    ''' Receipt text from the poll reply. When it is empty, a "no receipt" note is shown and a bug
    ''' report is sent.
    ''' </summary>
    Public Receipt As String
    Public Useremail As String
    ''' <summary>
    ''' Set True when the user name or COM port is missing from the registry, so the caller can tell
    ''' that no session ran.
    ''' </summary>
    Public bKill As Boolean = False
    ''' <summary>
    ''' The time used to label the upload and the file, and as the new start time written to the
    ''' watch: the server's time when its two readings agree, otherwise the local clock.
    ''' </summary>
    Public NowDate As Date
    ''' <summary>
    ''' Used for every parse of device and server dates so they do not depend on the machine's
    ''' regional settings. Formatting with ToString uses the current culture unless this one is passed.
    ''' </summary>
    Private culture As System.Globalization.CultureInfo = _
New System.Globalization.CultureInfo("en-US")


#Region "Datatypes"
    ''' <summary>
    ''' Each array starts with one element. ReDim Data(0) returns Data to that size after a session,
    ''' so the read values are not kept.
    ''' </summary>
    Private Data(0) As Integer
    Private DataLife(0) As Single
    Private DataTemp(0) As Single

    ''' <summary>
    ''' Number of valid entries in Data. SaveToString writes only indexes 0 to DataCount - 1, and it
    ''' indexes DataLife and DataTemp with the same values.
    ''' </summary>
    Private DataCount As Integer

    Private DataLifeCount As Integer
    Private DataTempCount As Integer

    Private watchinfo As New WatchInfo
    Private bUploading As Boolean = False
    Private TaskID As String
    ''' <summary>
    ''' Counts polls for the analysis result. Setting it to 999 forces the "not responding" exit on
    ''' the current pass.
    ''' </summary>
    Private PollCount As Integer = 0
    Private nResultCode As Integer = 0
    Private ResultMsg As String = ""
    Private CurrentFirstname As String
    Private CurrentLastName As String
    Private CurrentSubjectID As Integer
    Private CurrentSubject As String
    Private CurrentSchedule As Integer
    Private CurrentTaskID As String
    Private CurrentUserEmail As String
    Private CurrentFileStartDate As DateTime
    Private CurrentLastUpload As String
    Private CurrentUnitID As String

#End Region

#Region "Options"
    ''' <summary>
    ''' The KV_ fields and the mnu flags are loaded from the registry at the start of FromWatch, and
    ''' their initializers are only the values used before that.
    ''' </summary>
    Private KV_USER As String = ""
    Private KV_PWD As String = ""
    Private KV_DIRECTORY As String = ""
    Private KV_COMPORT As Integer = 1
    ''' <summary>
    ''' Also chooses the field separator in AddContent: "@" for an upload, CRLF for a file.
    ''' </summary>
    Private KV_AUTOUPLOAD As Boolean = True
    Private mnuClearReport As Boolean
    Private mnuEnableDisplay As Boolean
    Private mnuEnablePrint As Boolean
    Private mnuPrintFails As Boolean
    Private mnuPrintPassed As Boolean
    Private Services As New us.talrotia.www.UploadService
    ''' <summary>
    ''' When True, the 60-hour minimum is skipped.
    ''' </summary>
    Private Debugging As Boolean = False
    ''' <summary>
    ''' When True, the watch is not restarted after the upload.
    ''' </summary>
    Private NoInit As Boolean = False
    Private ReadWatch As New Reader.Reader
    Private frmTrayIcon As TrayIcon
    Private frmReportHTML As ReportHTML
#End Region

    ''' <summary>
    ''' An ordinary method whose name matches the class, not a constructor, so it runs only when
    ''' called. ReportUp and fReportHTML are ByRef so the caller gets back the report window
    ''' DisplayResult may create, and whether it should stay up.
    ''' </summary>
    Public Sub FromWatch(ByVal fTrayIcon As TrayIcon, ByRef ReportUp As Boolean, ByRef fReportHTML As ReportHTML)
        frmTrayIcon = fTrayIcon
        frmReportHTML = fReportHTML
        frmTrayIcon.tbProgress.Text = "Looking for Watch ..."
        Services.Timeout = 360000
        KV_USER = GetRegistryValue("User", "")
        KV_PWD = GetRegistryValue("Pwd", "")
        ' The stored registry value comes back as Object and is converted implicitly to each
        ' field's type; the current field value is the default.
        KV_AUTOUPLOAD = GetRegistryValue("AutoUpload", KV_AUTOUPLOAD)
        KV_DIRECTORY = GetRegistryValue("Directory", Application.ExecutablePath)
        ' Keeps the path up to and including its last backslash. For example, "C:\App\Up.exe"
        ' becomes "C:\App\", so file names can be appended directly.
        KV_DIRECTORY = KV_DIRECTORY.Substring(0, KV_DIRECTORY.LastIndexOf("\") + 1)
        KV_COMPORT = GetRegistryValue("ComPort", 0)
        mnuClearReport = GetRegistryValue("ClearReport", False)
        mnuEnableDisplay = GetRegistryValue("DisplayResults", True)
        mnuEnablePrint = GetRegistryValue("PrintResults", False)
        mnuPrintFails = GetRegistryValue("PrintFails", False)
        mnuPrintPassed = GetRegistryValue("PrintPassed", False)
        ' KV_COMPORT is an Integer, so comparing it with Nothing tests for 0, which is also the
        ' default when ComPort is not stored.
        If KV_USER = "" Or KV_COMPORT = Nothing Then
            MsgBox("TalroTia Upload Manager has not been initialized.", MsgBoxStyle.OkOnly, "Initialization Required")
            bKill = True
            Exit Sub
        Else
            bKill = False
        End If

        Common.frmTray.Text = "Uploading  - " & Common.frmTray.WatchType
        ' The watch type must be set before OpenReader, because the reader is opened for that type
        ' on the chosen port.
        ReadWatch.SetWatchType(Common.frmTray.WatchType)
        ReadWatch.OpenReader(KV_COMPORT)

        Dim Content As New System.Text.StringBuilder
        bUploading = True
        ' Lets the tray window repaint the progress text before the blocking reader calls.
        Application.DoEvents()
        ' Removes the report window's control box while the watch is being read. Each exit from
        ' the wait loop below restores it.
        ReportOff(frmReportHTML)
        ' Repeats until the watch header is read. A parse error closes the reader and leaves this
        ' sub as an exception. Otherwise the user is prompted, and Cancel aborts.
        While Not ReadWatch.ReadInfo(watchinfo)
            If ReadWatch.bParseError Then
                Dim sParseMsg As String = ReadWatch.GetErrorMsg
                ReportOn(frmReportHTML)
                bUploading = False
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                ' Cleanup is done before the throw, so the caller gets only the parser's message,
                ' and the reader is already closed.
                Throw New System.Exception(sParseMsg)
            Else

                Select Case Common.frmTray.WatchType
                    Case "ActiWatch"
                        If MsgBox("Place Watch on reader with the green dots aligned.", MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then
                            ReportOn(frmReportHTML)
                            bUploading = False
                            ReadWatch.CloseReader()
                            ReadWatch = Nothing
                            Services = Nothing
                            Exit Sub
                        End If
                    Case "Spectrum"
                        If MsgBox("Place Spectrum watch in reader and check alignment.", MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then
                            ReportOn(frmReportHTML)
                            bUploading = False
                            ReadWatch.CloseReader()
                            ReadWatch = Nothing
                            Services = Nothing
                            Exit Sub
                        End If

                    Case "MotionLogger"
                        If MsgBox("Prepare MotionLogger for reading and check alignment.", MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then
                            ReportOn(frmReportHTML)
                            bUploading = False
                            ReadWatch.CloseReader()
                            ReadWatch = Nothing
                            Services = Nothing
                            Exit Sub
                        End If
                    Case "AX3"
                        ' AX3 waits for the USB device through the reader itself instead of a
                        ' plain prompt; its Cancel result ends the session the same way.
                        If ReadWatch.WaitForDeviceOrCancel(frmTrayIcon, "Connect AX3 watch to USB cable.", MsgBoxStyle.OkCancel, "No Watch") = MsgBoxResult.Cancel Then
                            ReportOn(frmReportHTML)
                            bUploading = False
                            ReadWatch.CloseReader()
                            ReadWatch = Nothing
                            Services = Nothing
                            Exit Sub
                        End If
                End Select
                Application.DoEvents()

            End If
        End While
        ' From here, each exit that closes the reader also sets ReadWatch and Services to Nothing,
        ' which leaves this instance without a reader or a service proxy.
        ReportOn(frmReportHTML)

        ' The first character of the unit ID marks the device family: "S" is required for Spectrum
        ' and "X" for AX3, and ActiWatch must be neither. MotionLogger is not checked.
        Select Case Common.frmTray.WatchType
            Case "ActiWatch"
                If watchinfo.UnitID(0) = "S" Or watchinfo.UnitID(0) = "X" Then
                    MsgBox("Watch is not an ActiWath.", MsgBoxStyle.OkOnly, "Wrong Watch Type")
                    bUploading = False
                    ReadWatch.CloseReader()
                    ReadWatch = Nothing
                    Services = Nothing
                    Exit Sub
                End If
            Case "Spectrum"
                If watchinfo.UnitID(0) <> "S" Then
                    MsgBox("Watch is not an Spectrum.", MsgBoxStyle.OkOnly, "Wrong Watch Type")
                    bUploading = False
                    ReadWatch.CloseReader()
                    ReadWatch = Nothing
                    Services = Nothing
                    Exit Sub
                End If
            Case "AX3"
                If watchinfo.UnitID(0) <> "X" Then
                    MsgBox("Watch is not an AX3.", MsgBoxStyle.OkOnly, "Wrong Watch Type")
                    bUploading = False
                    ReadWatch.CloseReader()
                    ReadWatch = Nothing
                    Services = Nothing
                    Exit Sub
                End If
        End Select
        Common.frmTray.lbUnit.Text = watchinfo.UnitID
        CurrentUnitID = watchinfo.UnitID
        Dim _unitsn As Integer
        ' The serial number is converted implicitly to Integer. Text that does not convert, such
        ' as "FFFF", becomes -1.
        Try
            _unitsn = watchinfo.SerialNumber
        Catch ex As Exception
            _unitsn = -1
        End Try
        ' A blank-looking serial ("0000", "FFFF" or a value that does not convert) makes the
        ' subject ID stand in for the unit ID, both in the label and in later bug reports.
        If watchinfo.SerialNumber = "0000" Or watchinfo.SerialNumber = "FFFF" Or _unitsn < 0 Then
            Common.frmTray.lbUnit.Text = watchinfo.SubjectID.Trim() & "/" & watchinfo.UnitID
            CurrentUnitID = watchinfo.SubjectID.Trim()
        End If

        frmTrayIcon.tbProgress.Text = "Retrieving Subject Assignment ..."
        ' Uses the en-US culture to parse the start date and time, which are written at doneupload
        ' as "MM/dd/yy" and "HH:mm" with the same culture, so the two sides match.
        CurrentFileStartDate = Date.Parse(watchinfo.StartDate & " " & watchinfo.StartTime, culture, Globalization.DateTimeStyles.NoCurrentDateDefault)
        Application.DoEvents()
        ' get the date
        Try
            Dim sDate As String = ""
            Dim sDateLocal As String = ""
            ' The server date is fetched twice, and the two readings must lie within 4 minutes of
            ' each other. For example, 10:00 and 10:05 differ by 5 minutes, so the local clock is
            ' used instead.
            If Not Services.GetDate(KV_USER, KV_PWD, sDate) Then
                Throw New Exception("Cannot retreive date from server")
            End If
            If Not Services.GetDate(KV_USER, KV_PWD, sDateLocal) Then
                Throw New Exception("Cannot retreive comparison Date from server")
            End If
            Dim dataDate As Date = Date.Parse(sDate, culture, Globalization.DateTimeStyles.NoCurrentDateDefault).ToLocalTime
            Dim dataDateLocal As Date = Date.Parse(sDateLocal, culture, Globalization.DateTimeStyles.NoCurrentDateDefault).ToLocalTime
            Dim diffTime As System.TimeSpan = dataDateLocal.Subtract(dataDate)

            If diffTime.TotalMinutes() > 4 Or diffTime.TotalMinutes() < -4 Then
                Throw New Exception("Invalid date retrieved from server")
            End If
            ' date from server is good
            NowDate = dataDateLocal
        Catch ex As Exception
            ' Any failure in the date step, including a parse error, lands here. The user is
            ' warned and the session continues on local time.
            MsgBox("Warning - Using local date/time. " & _
                   "Please verify it is correct before continuing." & ex.Message, _
                   MsgBoxStyle.OkOnly, "Error Retreiving Date")
            NowDate = Now
        End Try

        Try


            CurrentSubject = watchinfo.SubjectID


            CurrentLastName = Nothing
            CurrentFirstname = Nothing
            Common.frmTray.lbSubject.Text = CurrentSubject
            ' An initialized watch carries a subject ID equal to its unit ID. Any other header is
            ' refused before the server is asked.
            If watchinfo.UnitID <> watchinfo.SubjectID Then
                frmTrayIcon.tbProgress.Text = "Watch not initialized"
                MsgBox("Watch was not initialized." & vbCrLf & vbCrLf & _
                       "If this Watch was assigned contact Talrotia Customer Service" & vbCrLf & _
                       "Otherwise this file must be uploaded through the STUploadManager." & vbCrLf & _
                       "It must be converted to the new format.", MsgBoxStyle.OkOnly, "Not Initialized")
                bUploading = False
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            End If
            ' A False return means no assignment exists for this unit. The Current fields passed
            ' here hold the subject, name and schedule values used later in the labels and the
            ' result title.
            If Not Services.GetUnitSchedule(KV_USER, KV_PWD, watchinfo.UnitID, CurrentSubjectID, CurrentSubject, CurrentLastName, CurrentFirstname, CurrentSchedule, CurrentLastUpload) Then
                frmTrayIcon.tbProgress.Text = "Subject Assignment Not Found"
                MsgBox("Cannot find subject assignment." & vbCrLf & vbCrLf & _
                       "If this Watch was assigned contact Talrotia Customer Service" & vbCrLf & _
                       "Otherwise this file must be uploaded through the STUploadManager." & vbCrLf & _
                       "It must be converted to the new format.", MsgBoxStyle.OkOnly, "Missing Assignment")
                bUploading = False
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            End If

            ' A second check after the lookup: missing names also send the user to the other
            ' upload tool.
            If (watchinfo.UnitID <> watchinfo.SubjectID) Or
                        IsDBNull(CurrentLastName) Or
                        IsDBNull(CurrentFirstname) Then
                CurrentUnitID = watchinfo.UnitID
                Common.frmTray.lbSubject.Text = watchinfo.SubjectID
                MsgBox("This file must be uploaded through the STUploadManager." & vbCrLf & _
                               "It must be converted to the new format.", MsgBoxStyle.OkOnly, "Convert ActiWatch")
                bUploading = False
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            End If

        Catch ex As Exception
            frmTrayIcon.tbProgress.Text = "Retrieving Subject Assignment Failed"

            If Common.frmTray.WatchType = "Spectrum" Then
                MsgBox("Failure connecting to TalroTia.example site.  Watch is no longer collecting data." & vbCrLf & _
                           ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                bUploading = False
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            Else
                MsgBox("Failure connecting to TalroTia.example site." & vbCrLf & _
                               ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
                bUploading = False
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            End If

        End Try

        ' Shows the subject again after the lookup, since CurrentSubject was passed to
        ' GetUnitSchedule.
        Common.frmTray.lbSubject.Text = CurrentSubject


        frmTrayIcon.tbProgress.Text = "Checking Schedule ..."
        Application.DoEvents()

        Dim dataSpan As TimeSpan = NowDate.Subtract(CurrentFileStartDate)

        ' Counts whole hours only. For example, 2 days 12 hours 59 minutes gives 60 and is
        ' refused, while 2 days 13 hours gives 61 and is accepted.
        If (dataSpan.Days * 24 + dataSpan.Hours) <= 60 And Not Debugging Then
            MsgBox("Cannot upload when less than 60 hours of data." & vbCrLf & _
                   "Remove Watch from reader.", MsgBoxStyle.OkOnly, "Schedule Error")
            bUploading = False
            ReadWatch.CloseReader()
            ReadWatch = Nothing
            Services = Nothing
            Exit Sub
        End If

        frmTrayIcon.tbProgress.Text = "Reading Watch ..."
        Application.DoEvents()
        ' The control box stays hidden across all three channel reads. Each failure branch
        ' restores it before showing the message.
        ReportOff(frmReportHTML)
        ' Fills Data and DataCount. On failure the partial data is dropped with ReDim, and the
        ' reader's error text is shown.
        If Not ReadWatch.ReadDataUnCompressed(watchinfo, Data, DataCount) Then
            If Common.frmTray.WatchType = "Spectrum" Then
                ReportOn(frmReportHTML)
                MsgBox("Error Reading Watch. Watch is no longer collecting data." & vbCrLf & _
                               ReadWatch.GetErrorMsg & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
                bUploading = False
                ReDim Data(0)
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            Else
                ReportOn(frmReportHTML)
                MsgBox("Error Reading Watch." & vbCrLf & _
                               ReadWatch.GetErrorMsg & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
                bUploading = False
                ReDim Data(0)
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            End If

        End If

        ' SaveToString reads DataLife at the same indexes as Data for Spectrum and MotionLogger,
        ' so this read must yield at least DataCount entries.
        If Not ReadWatch.ReadDataChannel(2, watchinfo, DataLife, DataLifeCount) Then
            If Common.frmTray.WatchType = "Spectrum" Then
                ReportOn(frmReportHTML)
                MsgBox("Error Reading Watch.  Watch is no longer collecting data." & vbCrLf & _
                               ReadWatch.GetErrorMsg & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
                bUploading = False
                ReDim Data(0)
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            Else
                ReportOn(frmReportHTML)
                MsgBox("Error Reading Watch." & vbCrLf & _
                               ReadWatch.GetErrorMsg & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
                bUploading = False
                ReDim Data(0)
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            End If

        End If

        ' DataTemp is read at the same indexes as Data for MotionLogger and AX3.
        If Not ReadWatch.ReadDataChannel(4, watchinfo, DataTemp, DataTempCount) Then
            ReportOn(frmReportHTML)
            MsgBox("Error Reading Watch." & vbCrLf & _
                           ReadWatch.GetErrorMsg & vbCrLf & "Contact TalroTia Customer Service.", MsgBoxStyle.OkOnly, "Reading Watch")
            bUploading = False
            ReDim Data(0)
            ReadWatch.CloseReader()
            ReadWatch = Nothing
            Services = Nothing
            Exit Sub
        End If
        ReportOn(frmReportHTML)
        If Not bUploading Then Exit Sub
        ' With auto upload the content uses "@" separators, because it is sent as a single string.
        SaveToString(Content)

        If KV_AUTOUPLOAD Then
            frmTrayIcon.tbProgress.Text = "Analyzing Data ..."
            Application.DoEvents()
            ' The upload label is the trimmed subject plus NowDate to the minute.
            Dim Message As String = CurrentSubject.Trim & " " & NowDate.ToString("dd-MMM-yyyy HH:mm")
            Try
                Dim sRet As String = ""
                ' The battery check only warns. The upload goes ahead either way.
                If Services.BatteryLowCheck(KV_USER, KV_PWD, CurrentSubject, watchinfo.UnitID, watchinfo.Battery, watchinfo.BatteryLife) Then
                    MsgBox("Change battery on watch " & watchinfo.UnitID & " and battery fitted date on next visit.", MsgBoxStyle.OkOnly, "Low Battery")
                End If
                ' An empty task ID means the upload was refused. The server text in sRet becomes
                ' the exception message, which leads to the outer Catch and the offer to save a
                ' file.
                TaskID = Services.UploadData(KV_USER, KV_PWD, Message, Content.ToString, sRet)
                If TaskID = "" Then
                    Throw New Exception(sRet)
                End If
                bUploading = True
                PollCount = 0
                Dim NoResultMSG As String = "Analysis Not Responding." & vbCrLf & vbCrLf & _
                "If you have not received an email please go to www.talrotia.example" & vbCrLf & _
                "and sign in with your user name and password." & vbCrLf & _
                "Click on the TalroTia tab at the top of the page." & vbCrLf & vbCrLf & _
                "Click the 'Blue Dot' next to the name of the subject at the bottom of the page." & vbCrLf & _
                "If no analysis is available please contact 888-555-0100" & vbCrLf & _
                "to speak with TalroTia Technical Support."
                Dim OtherData As String
                ' Polls every 10 seconds. PollCount goes up after each poll, and the loop gives up
                ' once it exceeds 20, which is the 22nd poll after 21 sleeps, about 210 seconds
                ' plus call time.
                While True
                    Try
                        OtherData = Services.STPollResult(KV_USER, KV_PWD, TaskID, nResultCode, bPass, bAutodirty, bfirstdirty, Receipt, CurrentUserEmail)
                        If TaskID = "" Then
                            PollCount = 999 ' out switch
                        End If
                        ' A result code of 1 or more means the analysis is ready. A leading "*" in
                        ' the reply is removed before it is shown. An empty reply makes
                        ' OtherData(0) throw, and the inner Catch handles it.
                        If nResultCode >= 1 Then
                            If OtherData(0) = "*" Then
                                NoResultMSG = OtherData.Remove(0, 1)
                            Else
                                NoResultMSG = OtherData
                            End If
                            If Receipt.Length > 0 Then
                                NoResultMSG = NoResultMSG & vbCrLf & vbCrLf & Receipt
                            Else
                                NoResultMSG &= vbCrLf & vbCrLf & "No receipt available.  See email. "
                                Services.ReportBug(KV_USER, KV_PWD, CurrentSubjectID, CurrentUnitID, Now.ToString, "No receipt.")
                            End If

                            ' The result counts as failed when the check did not pass or either
                            ' dirty flag is set. For example, bPass True with bAutodirty True
                            ' gives failed.
                            DisplayResult(Not bPass Or bAutodirty Or bfirstdirty, ReportUp, frmReportHTML)
                            ' DisplayResult may have replaced a disposed report window with a new
                            ' one, so the caller's reference is updated.
                            fReportHTML = frmReportHTML
                            MsgBox(NoResultMSG, MsgBoxStyle.OkOnly, "Analysis Response")
                            bUploading = False
                            NoResultMSG = ""
                            OtherData = ""
                            ' Success, timeout and poll failure all go to doneupload, so the watch
                            ' is restarted even when no result arrived.
                            GoTo doneupload
                        End If
                        If PollCount > 20 Then
                            frmTrayIcon.tbProgress.Text = "Analysis Not Responding."
                            MsgBox(NoResultMSG, MsgBoxStyle.OkOnly, "Analysis Not Responding")
                            bUploading = False
                            NoResultMSG = ""
                            OtherData = ""
                            GoTo doneupload
                        Else
                            PollCount = PollCount + 1
                            Threading.Thread.Sleep(10000)
                        End If
                    Catch ex As Exception
                        MsgBox("Failure retreiving analysis result." & vbCrLf & ex.Message & vbCrLf & vbCrLf & NoResultMSG, MsgBoxStyle.OkOnly, "Analysis Not Responding")
                        bUploading = False
                        NoResultMSG = ""
                        OtherData = ""
                        GoTo doneupload
                    End Try
                End While
            Catch ex As Exception
                ' Cancel leaves the watch as it is, with no restart, and discards the data. OK
                ' writes a .wup file and then restarts the watch.
                If MsgBox("Uploading failed." & vbCrLf & ex.Message & vbCrLf & vbCrLf & _
               "Create a file for manual upload?", MsgBoxStyle.OkCancel, "Error") = MsgBoxResult.Cancel Then
                    If Common.frmTray.WatchType = "Spectrum" Then
                        MsgBox("Watch is no longer collecting data." & vbCrLf & _
                       "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                        bUploading = False
                        ReDim Data(0)
                        Content.Length = 0
                        ReadWatch.CloseReader()
                        ReadWatch = Nothing
                        Services = Nothing
                        Exit Sub

                    Else
                        MsgBox("Watch will not be cleared." & vbCrLf & _
               "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                        bUploading = False
                        ReDim Data(0)
                        Content.Length = 0
                        ReadWatch.CloseReader()
                        ReadWatch = Nothing
                        Services = Nothing
                        Exit Sub
                    End If


                End If
                Try

                    If Not bUploading Then Exit Sub
                    frmTrayIcon.tbProgress.Text = "Writing Data to File ..."
                    Application.DoEvents()
                    ' The time part has no colon, because colons are not allowed in Windows file
                    ' names.
                    Dim FileName As String = CurrentSubject.Trim & " " & NowDate.ToString("dd-MMM-yyyy HHmm")
                    FileName = KV_DIRECTORY & FileName
                    Dim NumDup As Integer = 0
                    Dim App As String = ""
                    Dim asciiEncoding As New System.Text.ASCIIEncoding()
                    ' Adds " 1", " 2", and so on until the name is free. For example, "Name.wup"
                    ' becomes "Name 1.wup", then "Name 2.wup".
                    While File.Exists(FileName & App & ".wup")
                        NumDup = NumDup + 1
                        App = " " & NumDup.ToString
                    End While
                    Using fileWrite As FileStream = File.Create(FileName & App & ".wup")
                        ' Turns the "@" separators of upload content into line breaks, so the file
                        ' has the same layout as one written with auto upload off.
                        Content.Replace("@", vbCrLf)
                        ' ASCIIEncoding writes "?" for any character outside ASCII.
                        Dim outFile() As Byte = asciiEncoding.GetBytes(Content.ToString)
                        fileWrite.Write(outFile, 0, outFile.Length)
                        fileWrite.Close()
                    End Using

                    MsgBox("File: " & FileName & App & ".wup created." & vbCrLf & "Manual upload of file is required for analysis.", MsgBoxStyle.OkOnly, "File Created")
                Catch ex2 As Exception
                    If Common.frmTray.WatchType = "Spectrum" Then
                        MsgBox("File cannot be written." & vbCrLf & _
                        ex2.Message & vbCrLf & vbCrLf & _
                     "Watch is no longer collecting data." & vbCrLf & _
                               "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                        bUploading = False
                        ReDim Data(0)
                        Content.Length = 0
                        ReadWatch.CloseReader()
                        ReadWatch = Nothing
                        Services = Nothing
                        Exit Sub

                    Else
                        MsgBox("File cannot be written." & vbCrLf & _
                        ex2.Message & vbCrLf & vbCrLf & _
                    "Watch will not be cleared." & vbCrLf & _
                               "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                        bUploading = False
                        ReDim Data(0)
                        Content.Length = 0
                        ReadWatch.CloseReader()
                        ReadWatch = Nothing
                        Services = Nothing
                        Exit Sub
                    End If

                End Try

                GoTo doneupload
            End Try
        End If
        ' Reached only when auto upload is off. The content already uses CRLF, so no replacement
        ' is needed.
        Try
            If Not bUploading Then Exit Sub


            frmTrayIcon.tbProgress.Text = "Writing Data to File ..."
            Application.DoEvents()
            Dim FileName As String = CurrentSubject.Trim & " " & NowDate.ToString("dd-MMM-yyyy HHmm")
            FileName = KV_DIRECTORY & FileName
            Dim NumDup As Integer = 0
            Dim App As String = ""
            Dim asciiEncoding As New System.Text.ASCIIEncoding()
            While File.Exists(FileName & App & ".wup")
                NumDup = NumDup + 1
                App = " " & NumDup.ToString
            End While
            Using fileWrite As FileStream = File.Create(FileName & App & ".wup")
                Dim outFile() As Byte = asciiEncoding.GetBytes(Content.ToString)
                fileWrite.Write(outFile, 0, outFile.Length)
                fileWrite.Close()
            End Using

            MsgBox("File: " & FileName & App & ".wup created." & vbCrLf & "Manual upload of file is required for analysis.", MsgBoxStyle.OkOnly, "File Created")
        Catch ex2 As Exception
            If Common.frmTray.WatchType = "Spectrum" Then
                MsgBox("File cannot be written." & vbCrLf & _
                  "Watch is no longer collecting data." & vbCrLf & _
                           "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                bUploading = False
                ReDim Data(0)
                Content.Length = 0
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub

            Else
                MsgBox("File cannot be written." & vbCrLf & _
                    "Watch will not be cleared." & vbCrLf & _
                           "No Analysis performed.", MsgBoxStyle.OkOnly, "No Analysis")
                bUploading = False
                ReDim Data(0)
                Content.Length = 0
                ReadWatch.CloseReader()
                ReadWatch = Nothing
                Services = Nothing
                Exit Sub
            End If

        End Try
' Common exit after a result, a timeout or a saved file. It clears the data and writes NowDate as
' the new start, so the next read measures its 60 hours from this moment.
doneupload:
        ReDim Data(0)
        Content.Length = 0
        CurrentFileStartDate = NowDate
        ' Uses the en-US format, so the Date.Parse at the start of the next session reads these
        ' values back.
        watchinfo.StartDate = CurrentFileStartDate.ToString("MM/dd/yy", culture)
        watchinfo.StartTime = CurrentFileStartDate.ToString("HH:mm", culture)
        watchinfo.Epoch = 4
        If Not NoInit Then
            ' InitWatch has already closed the reader when it returns False, so leaving here needs
            ' no further cleanup.
            If Not InitWatch() Then Exit Sub
            ReportOn(frmReportHTML)
        End If

        frmTrayIcon.tbProgress.Text = "Configuring Watch Completed"
        Application.DoEvents()
        MsgBox(Common.frmTray.WatchType & " is initialized." & vbCrLf & "Remove " & Common.frmTray.WatchType & " from reader.", MsgBoxStyle.OkOnly, "Initialization")
        bUploading = False
        ReadWatch.CloseReader()
        ReadWatch = Nothing
        Services = Nothing

    End Sub

    ''' <summary>
    ''' Retries StartWatch until it succeeds or the user cancels. An exception is treated the same
    ''' as a False return. Returns True only on success; on Cancel it closes the reader and returns
    ''' False.
    ''' </summary>
    Private Function InitWatch() As Boolean
        While True

            Try
                frmTrayIcon.tbProgress.Text = "Configuring Watch ..."

                Application.DoEvents()
                ' The control box stays hidden during StartWatch and is restored before each retry
                ' prompt. On success it stays hidden until the caller calls ReportOn.
                ReportOff(frmReportHTML)
                If Not ReadWatch.StartWatch(watchinfo) Then
                    frmTrayIcon.tbProgress.Text = "Configuring Watch Failed"
                    Application.DoEvents()
                    ReportOn(frmReportHTML)
                    If MsgBox("Watch failed initialization." & vbCrLf & _
                                   ReadWatch.GetErrorMsg & vbCrLf & _
                                   "Do you wish to retry?", MsgBoxStyle.OkCancel, "Initialization") = MsgBoxResult.Cancel Then
                        bUploading = False
                        ReadWatch.CloseReader()
                        ReadWatch = Nothing
                        Services = Nothing
                        InitWatch = False
                        Exit Function
                    End If

                Else
                    Exit While

                End If

            Catch ex As Exception
                frmTrayIcon.tbProgress.Text = "Configuring Watch Failed"
                Application.DoEvents()
                ReportOn(frmReportHTML)
                If MsgBox("Watch failed initialization." & vbCrLf & _
                               ReadWatch.GetErrorMsg & vbCrLf & _
                               "Do you wish to retry?", MsgBoxStyle.OkCancel, "Initialization") = MsgBoxResult.Cancel Then
                    bUploading = False
                    ReadWatch.CloseReader()
                    ReadWatch = Nothing
                    Services = Nothing
                    InitWatch = False
                    Exit Function
                End If

            End Try
            Application.DoEvents()
        End While
        Return True
    End Function

    ''' <summary>
    ''' Clears Content, then writes seven header fields (subject, start date, start time, upload
    ''' time, subject ID, unit ID and reset flag) and one record per sample. The record's fields
    ''' depend on the watch type. Spectrum and AX3 round their second value to an integer, while
    ''' MotionLogger writes its temperature value in full.
    ''' </summary>
    Public Sub SaveToString(ByVal Content As System.Text.StringBuilder)

        Content.Length = 0
        Content.Append(AddContent(CurrentSubject.Trim()))
        Content.Append(AddContent(watchinfo.StartDate))
        Content.Append(AddContent(watchinfo.StartTime))
        Content.Append(AddContent(NowDate.ToString("dd-MMM-yyyy HH:mm")))
        Content.Append(AddContent(watchinfo.SubjectID))
        Content.Append(AddContent(watchinfo.UnitID))
        Content.Append(AddContent(watchinfo.WasReset.ToString))

        Select Case Common.frmTray.WatchType

            Case "ActiWatch" ' no compression
                Dim count As Integer
                For count = 0 To DataCount - 1
                    Content.Append(AddContent(Data(count).ToString))

                Next

            Case "Spectrum"
                Dim count As Integer
                For count = 0 To DataCount - 1
                    Content.Append(AddContent(Data(count).ToString & "," & CInt(DataLife(count)).ToString))

                Next

            Case "MotionLogger"
                Dim count As Integer
                For count = 0 To DataCount - 1
                    Content.Append(AddContent(Data(count).ToString & "," & CInt(DataLife(count)).ToString & "," & DataTemp(count).ToString))

                Next

            Case "AX3"
                Dim count As Integer
                For count = 0 To DataCount - 1
                    Content.Append(AddContent(Data(count).ToString & "," & CInt(DataTemp(count)).ToString))

                Next
        End Select


    End Sub

    ''' <summary>
    ''' Ends each field with "@" for an upload or with CRLF for a file, following KV_AUTOUPLOAD.
    ''' </summary>
    Private Function AddContent(ByVal str As String) As String
        If KV_AUTOUPLOAD Then
            Return str & "@"
        Else
            Return str & vbCrLf
        End If
    End Function

    ''' <summary>
    ''' True for the NT platform with major version 6 or higher. Every other platform and older
    ''' version gives False, including the unlisted Win32Windows cases, which reach the function's
    ''' default value.
    ''' </summary>
    Public Function IsW7() As Boolean

        Select Case Environment.OSVersion.Platform
            Case PlatformID.Win32S
                Return False
            Case PlatformID.Win32Windows
                Select Case Environment.OSVersion.Version.Minor
                    Case 0 'Win95
                        Return False
                    Case 10 'Win98
                        Return False
                    Case 90 'WinME
                        Return False
                End Select
            Case PlatformID.Win32NT
                Select Case Environment.OSVersion.Version.Major
                    Case 3, 4
                        Return False
                    Case 5
                        Select Case Environment.OSVersion.Version.Minor
                            Case 0
                                Return False
                            Case 1
                                Return False
                            Case 2
                                Return False
                        End Select
                    Case 6
                        Return True
                    Case Else
                        Return True
                End Select
            Case PlatformID.WinCE
                Return False
        End Select


    End Function

    ''' <summary>
    ''' Settings live under Software\Talrotia in HKCU on NT 6 and above, and in HKLM on earlier
    ''' systems. The key is created if missing. It is opened writable, so write access to that key
    ''' is required. The returned object is converted by the caller.
    ''' </summary>
    Private Function GetRegistryValue(ByVal key As String, ByVal DefaultValue As Object) As Object
        Dim objRegKey As Microsoft.Win32.RegistryKey
        If IsW7() Then
            objRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Talrotia", True)
            If objRegKey Is Nothing Then
                objRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
                ' Creates the missing key and then reopens it, because the key returned by
                ' CreateSubKey is closed here.
                objRegKey.CreateSubKey("Talrotia").Close()
                objRegKey.Close()
                objRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Talrotia", True)
            End If
        Else
            objRegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Talrotia", True)
            If objRegKey Is Nothing Then
                objRegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
                objRegKey.CreateSubKey("Talrotia").Close()
                objRegKey.Close()
                objRegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Talrotia", True)
            End If
        End If
        ' The default is returned when the value name is missing from the key.
        Dim ret As Object = objRegKey.GetValue(key, DefaultValue)
        objRegKey.Close()
        Return ret
    End Function

    ''' <summary>
    ''' Does nothing unless the poll returned a non-empty page in CurrentUserEmail and display or
    ''' print is enabled. ReportUp tells the caller whether the window was left open with the
    ''' clear-report option on.
    ''' </summary>
    Private Sub DisplayResult(ByVal bFailed As Boolean, ByRef ReportUp As Boolean, ByRef frmReportHTML As ReportHTML)
        ReportUp = False
        If CurrentUserEmail IsNot Nothing AndAlso
            CurrentUserEmail.Trim.Length > 0 AndAlso
            (mnuEnableDisplay Or mnuEnablePrint) Then
            ' Reuses the caller's window unless it is missing or disposed, and creates a new one
            ' in that case.
            If frmReportHTML Is Nothing OrElse frmReportHTML.IsDisposed Then
                frmReportHTML = New ReportHTML
            End If
            ' The window is shown first and then hidden when display is off, so it still exists
            ' for printing.
            frmReportHTML.Show()
            frmReportHTML.Width = 700
            frmReportHTML.Height = 512

            frmReportHTML.SetTitle("Results for " & CurrentSubject & " - " & CurrentFirstname & " " & CurrentLastName)
            frmReportHTML.Body = CurrentUserEmail
            frmReportHTML.UpdateBody()
            frmReportHTML.Visible = mnuEnableDisplay
            Application.DoEvents()
            If mnuClearReport Then
                ReportUp = True
            End If

            If mnuEnablePrint Then
                Application.DoEvents()
                ' And binds tighter than Or, so this prints when PrintFails is set and the result
                ' failed, when PrintPassed is set and it passed, or when neither option is set.
                ' For example, with only PrintFails set, a passing result is not printed.
                If mnuPrintFails And bFailed Or mnuPrintPassed And Not bFailed Or Not mnuPrintPassed And Not mnuPrintFails Then
                    frmReportHTML.Print()
                End If

                Application.DoEvents()

                ' When display is off, the window existed only for printing, so it is closed and
                ' not reported as up.
                If Not mnuEnableDisplay Then
                    Application.DoEvents()
                    frmReportHTML.Close()
                    ReportUp = False

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hides the close controls of a live report window while the watch is in use. A null or
    ''' disposed window is ignored.
    ''' </summary>
    Public Sub ReportOff(ByVal frm As ReportHTML)
        If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
            frm.ControlBox = False
        End If
    End Sub
    Public Sub ReportOn(ByVal frm As ReportHTML)
        If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
            frm.ControlBox = True
        End If
    End Sub


End Class
