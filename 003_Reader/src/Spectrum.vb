' Wraps a device library's watch object so callers can find a logger on its reader dock, configure
' and start it, download its activity samples and turn numeric results into messages. Each public
' operation claims the bInProcess busy flag, calls one library method (GetStatus, Configure or
' Retrieve) in a retry loop, then passes the shared Err code through FilterWarnings so that listed
' warnings count as success. Results stay in shared fields (Logger, Subject, Status,
' DetailedStatus, Err, errmsg) for later calls to read. ReadDataChannel copies from the Logger the
' last Retrieve filled, and GetErrorMsg and bParseError report on whatever the last operation left
' behind.
Imports System.Globalization
Imports System.Threading
Imports MelraLia

Partial Public Class Spectrum
#Region " Error Codes "
    'Define the limits for each classes error code possibilities
    '       10000	> class_main
    '       10100	> Class_Actical
    '       10200	> Class_Base64Class
    '       10300	> Class_Registry
    '       10400	> Class_Signature
    '       10500	> Class_SystemFont
    '       10600	> Class_SystemTime
    '       10700	> Class_TimeZoneInfo
    '       10800	> Class_TimeZoneTools
    '       10900	> Class_Error
    '       11000	> Class_ErrorAction
    '       11100	> Class_ErrorRecord
    '       11200	> Class_HourGlass
    '       11200	> Class_Tools
    '       11300   > Class_Packet
    '       11400   > Class_ButtonProperties
    '       11500   > Class_DenverLogger
    '----------------------------------------------------------
    '---- Class
    Private Const ERR_Class_Main As Integer = 10000
    ''' <summary>
    ''' Error text lookup for codes 10000 to 10099: the index is Err minus ERR_Class_Main, so 10019
    ''' gives "Invalid Time Zone". Index 0 is blank because a zero offset is not an error.
    ''' FilterWarnings uses indexes 14, 15 and 26 to 29 of this table as non-fatal codes, and the
    ''' retry loops treat 10030 as worth retrying.
    ''' </summary>
    Private Class_Main() As String = {"", "No INI file", "No All Users App Access", "Device Not Found", "Not Registered", _
                                            "Invalid Acquisition Mode", "Invalid Epoch Length", "Invalid Start Time", "COMport Open Error", "Invalid Device", _
                                            "Invalid FWversion", "Invalid Calibration", "Setup Verify Failed", "Process Aborted", "Invalid Subject", _
                                            "No Data Collected", "Invalid Bytes Used", "Data Overrun", "Invalid Battery Date", "Invalid Time Zone", _
                                            "Too Many Docks", "Invalid Date Format", "Invalid Time Format", "Invalid End Time", "Invalid Config Version", _
                                            "Clock Time Verify Failed", "Warning Resets", "Warning Data Avail", "Warning Time Zone", "No Data Decoded", _
                                            "Decode Error"}
    Private Const ERR_Class_Actical As Integer = 10100
    ''' <summary>
    ''' Indexed by Err minus 10100 in GetErrorMsg, for example 10108 gives "Invalid Checksum".
    ''' </summary>
    Private Actical() As String = {"", "Invalid Memory Size", "Invalid Device", "Invalid Input", "Invalid Epoch Length", _
                                        "Invalid Encoded Setup", "Invalid COM settings", "Invalid Block", "Invalid Checksum", "Invalid Memory Address", _
                                        "Start Time Passed", "Invalid Delay", "Wrong Echo", "Invalid Acq Mode"}

    Private Const ERR_Class_Base64Class As Integer = 10200
    Private Const ERR_Class_Registry As Integer = 10300
    Private Const ERR_Class_Signature As Integer = 10400
    ''' <summary>
    ''' Indexed by Err minus 10400. Only codes 10400 to 10406 have text, and higher codes in that
    ''' hundred are reported as unknown.
    ''' </summary>
    Private Signature() As String = {"", "Invalid Input", "Invalid Domain", "Invalid User", "Invalid Computer", _
                                            "Guest Account", "No Context Guest"}

    Private Const ERR_Class_SystemFont As Long = 10500
    Private Const ERR_CLass_SystemTime As Long = 10600
    Private Const ERR_Class_TimeZoneInfo As Long = 10700
    Private Const ERR_Class_TimeZoneTools As Long = 10800
    Private Const ERR_Class_Error As Long = 10900
    Private Const ERR_Class_ErrorAction As Long = 11000
    Private Const ERR_Class_ErrorRecord As Long = 11100
    Private Const ERR_Class_HourGlass As Long = 11200

    Private Const ERR_Class_Tools As Integer = 11200
    ''' <summary>
    ''' GetErrorMsg routes the whole 11200 hundred to this table, so 11203 gives "Device API calls".
    ''' </summary>
    Private Tools() As String = {"", "Invalid Input", "fnc Set Access", "Device API calls"}

    Private Const ERR_Class_Packet As Integer = 11300
    Private Packet() As String = {"", "Invalid Input"}

    Private Const ERR_Class_ButtonProperties As Long = 11400
    Private Const ERR_Class_DenverLogger As Integer = 11500
    ''' <summary>
    ''' Codes 11500 to 11599 are retried by every polling loop before GetErrorMsg looks them up here
    ''' by Err minus 11500. For example, 11508 gives "COM open Issue".
    ''' </summary>
    Private DenverLogger() As String = {"", "Invalid Memory Size", "Invalid Device", "Invalid Input", "Unsupported Config Version", _
                                               "Checksum Failed", "Bad Data Stream", "Invalid Checksum", "COM open Issue", "Invalid COM settings", _
                                               "Wrong Echo"}

    ''' <summary>
    ''' The retry loops treat codes 3000 to 3099 as transient, because Err \ 100 = 30 keeps them
    ''' looping. Text comes from Form_Comm(Err - 3000).
    ''' </summary>
    Private Const ERR_Form_Comm As Integer = 3000
    Private Form_Comm() As String = {"", "No Chars RX", "No CR", "Wrong Echo", "Invalid COM settings", _
                                            "Not Enough Binary Bytes", "Data Over run", "Invalid Input", "No Starting NAK received", "Send Packet Timeout", _
                                            "No ACK or NAK response", "Too Many Packet Tx Retries", "No Response To EOT", "No Packet Received"}

    '---- Form
    Private Const ERR_Form_MsgBox As Long = 3100
    Private Const ERR_frmSort As Long = 3200
    '---- Module
    Private Const ERR_basError As Long = 2000
    Private Const ERR_basMain As Long = 2100

    Private Const Err_RaiseThisErrorToTop As Long = 23333
    Private Const Err_Log_and_ResumeNext As Long = 25000

#End Region
    ''' <summary>
    ''' Passed to Retrieve on each download attempt. No other code here reads it.
    ''' </summary>
    Private DecodeResult As enmDecodeResult
    ''' <summary>
    ''' Passed to Retrieve. When True, FillWatchInfo caps the reported battery life at 5.
    ''' </summary>
    Private LowBatteryState As Boolean
    Private BatteryLife As Single
    Private SerialNumber As String
    Private bParseErrorFlag As Boolean
    ''' <summary>
    ''' Shared result code of the last operation. Library calls store their return value here.
    ''' Negative values -1 to -6 are local codes that GetErrorMsg labels by the step that failed.
    ''' </summary>
    Private Err As Integer
    Private Logger As Class_DenverLogger
    Private Subject As Class_Subject
    Private Watch As Class_Main
    ''' <summary>
    ''' Busy flag checked at the start of the public operations. A call made while it is set returns
    ''' False without touching the device. Every exit path of those operations must clear it again,
    ''' or later calls are refused.
    ''' </summary>
    Private bInProcess As Boolean = False
    Private Status As String
    ''' <summary>
    ''' Free text from GetStatus. FixStatus rewrites it, and GetErrorMsg returns it for the -1 code.
    ''' </summary>
    Private DetailedStatus As String
    Private errmsg As String = ""

    Public Function TurnOff() As Boolean
        Watch.Register("TestName", "YOUR-REGISTRATION-KEY")

        If bInProcess Then
            Return False
        End If
        bInProcess = False

        Return False
    End Function
    ''' <summary>
    ''' Refreshes WatchInfo through ReadInfo, then downloads the recording and returns only the
    ''' non-negative activity samples. If ReadInfo fails, Err and Status already describe why.
    ''' </summary>
    Public Function ReadDataUnCompressed(ByRef WatchInfo As WatchInfo, ByRef nArray() As Integer, ByRef nCount As Integer) As Boolean
        Dim nTime As Integer
        Dim bFirstTime As Boolean
        Dim nKept As Integer

        If bInProcess Then
            Return False
        End If
        ' ReadInfo claims and releases bInProcess itself, so the busy flag is only taken here
        ' after it returns.
        If Not ReadInfo(WatchInfo) Then
            bInProcess = False
            Return False
        End If
        Watch.Register("TestName", "YOUR-REGISTRATION-KEY")

        nTime = 0

        If bInProcess Then
            Return False
        Else
            bInProcess = True
        End If

        bFirstTime = True
        Do
            If bFirstTime Then
                bFirstTime = False
            Else
                System.Threading.Thread.Sleep(2000)

            End If
            Try
                Err = Watch.Retrieve(enmLoggerPointer.Primary, Logger, Subject, DecodeResult, LowBatteryState, "None", True, True, True)
            Catch e As Exception
                Err = -4
                errmsg = e.Message
            End Try

            nTime = nTime + 1
        Loop Until ((Not Err \ 100 = 30) And (Not Err = 10030) And (Not Err = 8015) And (Not Err \ 100 = 115)) Or (nTime > 5)
    
        bParseErrorFlag = False
        ' Listed warnings are mapped to 0 and let the download continue. Any other code aborts it,
        ' and bParseErrorFlag is set.
        If FilterWarnings() <> 0 Then
            bInProcess = False
            Return False
        End If
     
        FillWatchInfo(WatchInfo)

        Try
            nKept = 0
            ' A missing or empty recording still succeeds, returning nCount 0 and a one-element
            ' array.
            If Logger.ActivityArray Is Nothing OrElse Logger.ActivityArray.Length = 0 Then
                nCount = 0
                ReDim nArray(nCount)
                bInProcess = False
                Return True
            End If
            nCount = Logger.ActivityArray.Length
            ReDim nArray(nCount - 1)

            ' Negative samples are dropped by overwriting them in place. nKept is the next write
            ' slot, and nCount falls by one per dropped sample. Example: [5, -1, 7] writes 5 to
            ' slot 0, writes -1 to slot 1, then overwrites slot 1 with 7, leaving nCount 2.
            For Each item In Logger.ActivityArray
                nArray(nKept) = CInt(item)
                If nArray(nKept) >= 0 Then
                    nKept = nKept + 1
                Else
                    nCount -= 1
                End If
            Next
        Catch e As Exception
            Err = -6
            errmsg = e.Message
            bInProcess = False
            Return False
        End Try

        If nCount = 0 Then
            ReDim nArray(0)
        Else
            ' Trims the array to the kept samples, so [5, -1, 7] returns as [5, 7]. If every
            ' sample was negative, the array is one zeroed element.
            ReDim Preserve nArray(nCount - 1)
        End If

        bInProcess = False
        Return True
    End Function
    ''' <summary>
    ''' Serves samples from the Logger filled by the last Retrieve or GetStatus without contacting
    ''' the device. Channel 0 gives activity counts, and channel 1 gives the WristStatusArray values
    ''' at the positions where activity is non-negative.
    ''' </summary>
    Public Function ReadDataChannel(ByVal Channel As Integer, ByRef info As WatchInfo, ByRef nArray() As Single, ByRef nCount As Integer) As Boolean
        Dim ind As Integer
        Dim nKept As Integer

        If bInProcess Then
            Return False
        Else
            bInProcess = True
        End If
        Try
            nKept = 0
            If Logger.ActivityArray Is Nothing OrElse Logger.ActivityArray.Length = 0 Then
                nCount = 0
                ReDim nArray(nCount)
                bInProcess = False
                Return True
            End If
            nCount = Logger.ActivityArray.Length

            Select Case Channel
                Case 0
                    ReDim nArray(nCount - 1)

                    For Each item In Logger.ActivityArray
                        nArray(nKept) = CInt(item)
                        If nArray(nKept) >= 0 Then
                            nKept = nKept + 1
                        Else
                            nCount -= 1
                        End If
                    Next
                    If nCount = 0 Then
                        ReDim nArray(0)
                    Else
                        ReDim Preserve nArray(nCount - 1)
                    End If
                Case 1
                    ReDim nArray(nCount - 1)
                    ind = 0
                    ' Walks the status values in step with ActivityArray through ind, so the same
                    ' samples are dropped on both channels. Example: activity [3, -1, 4] with
                    ' status [1, 0, 1] keeps status values [1, 1].
                    For Each item In Logger.WristStatusArray
                        ' Stops writing once every slot of the output array is filled.
                        If nKept >= nArray.Length Then
                            Exit For
                        End If
                        Dim act As Object = Logger.ActivityArray(ind)
                        If CInt(act) >= 0 Then
                            nArray(nKept) = CInt(item)
                            nKept = nKept + 1
                        Else
                            nCount -= 1
                        End If
                        ind += 1
                    Next
                    If nCount = 0 Then
                        ReDim nArray(0)
                    Else
                        ReDim Preserve nArray(nCount - 1)
                    End If

            End Select


        Catch e As Exception
            Err = -5
            errmsg = " " & Channel.ToString + " - " & e.Message
            bInProcess = False
            Return False
        End Try


        bInProcess = False
        Return True
    End Function
    ''' <summary>
    ''' Programs the logger from watchinfo and then confirms through isWatchRunning that it is
    ''' waiting or recording.
    ''' </summary>
    Public Function StartWatch(ByVal watchinfo As WatchInfo) As Boolean
        Dim bFirstTime As Boolean
        Dim nTime As Integer
        Watch.Register("TestName", "YOUR-REGISTRATION-KEY")

        If bInProcess Then
            Return False
        Else
            bInProcess = True
        End If

        FillSubject(watchinfo)
        nTime = 0

        bFirstTime = True
        Do
            If bFirstTime Then
                bFirstTime = False
            Else
                System.Threading.Thread.Sleep(2000)

            End If
            Try
                ' Epoch is held in 15-second units, so an Epoch of 4 configures 60 seconds. The
                ' three second counts come from the caller's start date and time: now, 3 minutes
                ' later and 14 days later.
                Err = Watch.Configure(enmLoggerPointer.Primary, enmDenverLoggingMode.AF, watchinfo.Epoch * 15, Subject, "", True, NowSeconds(watchinfo), _
                                       StartSeconds(watchinfo), EndSeconds(watchinfo), enmDateFormat.MM_DD_YY, enmTimeFormat.Twelve_Hour, BatteryLife, SerialNumber)
            Catch e As Exception
                Err = -2
                errmsg = e.Message
            End Try

            nTime = nTime + 1
        Loop Until ((Not Err \ 100 = 30) And (Not Err = 10030) And (Not Err = 8015) And (Not Err \ 100 = 115)) Or (nTime > 5)

        bInProcess = False
        ' AndAlso polls the device only when the configure result passed FilterWarnings. That poll
        ' then overwrites Err with the GetStatus result.
        Return ((FilterWarnings() = 0) AndAlso (isWatchRunning()))
    End Function
    ''' <summary>
    ''' Polls the status with the same retry rule as the other loops. The result is True only for
    ''' "Waiting for Delayed Start" or "Collecting Data".
    ''' </summary>
    Private Function isWatchRunning() As Boolean
        Dim nTime As Integer
        Dim bFirstTime As Boolean
        Watch.Register("TestName", "YOUR-REGISTRATION-KEY")

        nTime = 0
        bFirstTime = True
        Do
            If bFirstTime Then
                bFirstTime = False
            Else
                System.Threading.Thread.Sleep(2000)

            End If
            Try
                Err = Watch.GetStatus(enmLoggerPointer.Primary, Status, DetailedStatus, Logger, Subject, BatteryLife)
            Catch e As Exception
                Err = -3
                errmsg = e.Message
            End Try

            nTime = nTime + 1
        Loop Until ((Not Err \ 100 = 30) And (Not Err = 10030) And (Not Err = 8015) And (Not Err \ 100 = 115)) Or (nTime > 5)

        Select Case Status
            Case "Waiting for Delayed Start"
                Return True
            Case "Collecting Data"
                Return True
            ' The remaining listed statuses do nothing inside the Select. Like unlisted text, they
            ' fall through to the failure path below.
            Case "Logger Not Found"
            Case "Dock Not Connected"
            Case "Ready for Download (low battery)"
            Case "Ready for Download (memory full)"
            Case "Ready for Download (data collection stopped)"
            Case "Ready to Configure"
            Case "Error: Too Many Docks"
            Case "Error: COM port greater than 64"
            Case "Error: USB dock COM port error"
            Case "Error: Corrupted Logger Configuration"
            Case "Error: Incompatible Firmware Version"
            Case "Error: Problem Reading Configuration"
            Case "Error: Unknown Status"
        End Select
        ' Leaves the cleaned detailed status in errmsg under the GetStatus code, so GetErrorMsg
        ' reports "Getstatus - " followed by that text.
        Err = -3
        DetailedStatus = FixStatus(DetailedStatus)
        errmsg = DetailedStatus

        Return False
    End Function
    ''' <summary>
    ''' Reads the logger status and fills Info from it. The result is False when the logger or dock
    ''' is absent, when an error status is reported, or when FilterWarnings left a non-zero code.
    ''' </summary>
    Public Function ReadInfo(ByRef Info As WatchInfo) As Boolean
        Dim nTime As Integer
        Dim bFirstTime As Boolean
        Watch.Register("TestName", "YOUR-REGISTRATION-KEY")

        nTime = 0

        If bInProcess Then
            Return False
        End If
        bInProcess = True

        bFirstTime = True
        Do
            If bFirstTime Then
                bFirstTime = False
            Else
                System.Threading.Thread.Sleep(2000)

            End If
            Try
                Err = Watch.GetStatus(enmLoggerPointer.Primary, Status, DetailedStatus, Logger, Subject, BatteryLife)
            Catch e As Exception
                Err = -3
                errmsg = e.Message
            End Try

            nTime = nTime + 1
        Loop Until ((Not Err \ 100 = 30) And (Not Err = 10030) And (Not Err = 8015) And (Not Err \ 100 = 115)) Or (nTime > 5)

        bParseErrorFlag = False

        ' Err now holds 0 for success or an allowed warning, and otherwise the raw library code.
        Err = FilterWarnings()

        Select Case Status
            ' Absence of the logger or dock returns -1 without raising bParseErrorFlag. The
            ' "Error:" statuses below also raise the flag.
            Case "Logger Not Found"
                Err = -1
                bInProcess = False
                Return False
            Case "Dock Not Connected"
                Err = -1
                bInProcess = False
                Return False
            Case "Error: Too Many Docks"
                Err = -1
                bInProcess = False
                bParseErrorFlag = True
                Return False
            Case "Error: COM port greater than 64"
                Err = -1
                bParseErrorFlag = True
                bInProcess = False
                Return False
            Case "Error: USB dock COM port error"
                Err = -1
                bParseErrorFlag = True
                bInProcess = False
                Return False
            Case "Error: Corrupted Logger Configuration"
                Err = -1
                bParseErrorFlag = True
                bInProcess = False
                Return False
            Case "Error: Incompatible Firmware Version"
                Err = -1
                bParseErrorFlag = True
                bInProcess = False
                Return False
            Case "Error: Problem Reading Configuration"
                Err = -1
                bParseErrorFlag = True
                bInProcess = False
                Return False
            Case "Error: Unknown Status"
                Err = -1
                bParseErrorFlag = True
                bInProcess = False
                Return False
            Case "Collecting Data"
                bInProcess = False
            Case Else
                bInProcess = False
        End Select
     
        FillWatchInfo(Info)

        bInProcess = False
        ' A non-zero Integer converts to True, so any code FilterWarnings kept makes the call fail
        ' even though Info was filled.
        If Err Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reports whether a logger is docked in a usable state: ready to configure, waiting,
    ''' collecting or ready for download.
    ''' </summary>
    Public Function IsWatchOnReader() As Boolean
        Dim nTime As Integer
        Dim bFirstTime As Boolean
        Watch.Register("TestName", "YOUR-REGISTRATION-KEY")

        nTime = 0

        If bInProcess Then
            Return False
        Else
            bInProcess = True
        End If

        bFirstTime = True
        Do
            If bFirstTime Then
                bFirstTime = False
            Else
                System.Threading.Thread.Sleep(2000)

            End If
            Try
                Err = Watch.GetStatus(enmLoggerPointer.Primary, Status, DetailedStatus, Logger, Subject, BatteryLife)
                DetailedStatus = FixStatus(DetailedStatus)
            Catch e As Exception
                Err = -3
                errmsg = e.Message
            End Try

            nTime = nTime + 1
        Loop Until ((Not Err \ 100 = 30) And (Not Err = 10030) And (Not Err = 8015) And (Not Err \ 100 = 115)) Or (nTime > 5)

        bParseErrorFlag = False
        Err = FilterWarnings()
        ' The busy flag is cleared before the status check, so each Return below leaves it
        ' released.
        bInProcess = False

        Select Case Status
            Case "Logger Not Found"
                ' Clearing Err here means a missing logger or dock is not reported as an error
                ' code.
                Err = 0 ' can be not found and null data
                Return False
            Case "Dock Not Connected"
                Err = 0 ' can be not found and null data
                Return False
            Case "Ready for Download (low battery)"
                Return True
            Case "Ready for Download (memory full)"
                Return True
            Case "Collecting Data"
                Return True
            Case "Ready for Download (data collection stopped)"
                Return True
            Case "Waiting for Delayed Start"
                Return True
            Case "Ready to Configure"
                Return True
            Case "Error: Too Many Docks"
                Err = -1
                bParseErrorFlag = True
                Return False
            Case "Error: COM port greater than 64"
                Err = -1
                bParseErrorFlag = True
                Return False
            Case "Error: USB dock COM port error"
                Err = -1
                bParseErrorFlag = True
                Return False
            Case "Error: Corrupted Logger Configuration"
                Err = -1
                bParseErrorFlag = True
                Return False
            Case "Error: Incompatible Firmware Version"
                Err = -1
                bParseErrorFlag = True
                Return False
            Case "Error: Problem Reading Configuration"
                Err = -1
                bParseErrorFlag = True
                Return False
            Case "Error: Unknown Status"
                Err = -1
                bParseErrorFlag = True
                Return False
            ' Status text not listed above is treated like the error statuses.
            Case Else
                Err = -1
                bParseErrorFlag = True
                Return False
        End Select

    End Function
    ''' <summary>
    ''' Answers from the logger status alone. Only "Dock Not Connected" gives False, while a missing
    ''' logger with a connected dock still gives True.
    ''' </summary>
    Public Function IsPortAvailable(ByVal nComm As Integer) As Boolean
        Dim nTime As Integer
        Dim bFirstTime As Boolean
        Watch.Register("TestName", "YOUR-REGISTRATION-KEY")

        nTime = 0

        If bInProcess Then
            Return False
        Else
            bInProcess = True
        End If

        bFirstTime = True
        Do
            If bFirstTime Then
                bFirstTime = False
            Else
                System.Threading.Thread.Sleep(2000)

            End If
            Try
                Err = Watch.GetStatus(enmLoggerPointer.Primary, Status, DetailedStatus, Logger, Subject, BatteryLife)
                DetailedStatus = FixStatus(DetailedStatus)
            Catch e As Exception
                Err = -3
                errmsg = e.Message
            End Try

            nTime = nTime + 1
        Loop Until ((Not Err \ 100 = 30) And (Not Err = 10030) And (Not Err = 8015) And (Not Err \ 100 = 115)) Or (nTime > 5)

        bInProcess = False
        bParseErrorFlag = False
        Select Case Status
            Case "Logger Not Found"
                Return True
            Case "Dock Not Connected"
                Return False
            Case Else
                Return True
        End Select

    End Function
    ''' <summary>
    ''' Follows the same configure, filter and confirm sequence as StartWatch.
    ''' </summary>
    Public Function ConfigureAndStartWatch(ByRef WatchInfo As WatchInfo) As Boolean
        Dim bFirstTime As Boolean
        Dim nTime As Integer

        FillSubject(WatchInfo)
        Watch.Register("TestName", "YOUR-REGISTRATION-KEY")
        nTime = 0

        If bInProcess Then
            Return False
        Else
            bInProcess = True
        End If

        bFirstTime = True
        Do
            If bFirstTime Then
                bFirstTime = False
            Else
                System.Threading.Thread.Sleep(2000)

            End If
            Try
                Err = Watch.Configure(enmLoggerPointer.Primary, enmDenverLoggingMode.AF, WatchInfo.Epoch * 15, Subject, "", True, NowSeconds(WatchInfo), _
                                   StartSeconds(WatchInfo), EndSeconds(WatchInfo), enmDateFormat.MM_DD_YY, enmTimeFormat.Twelve_Hour, BatteryLife, SerialNumber)
            Catch e As Exception
                Err = -2
                errmsg = e.Message
            End Try

            nTime = nTime + 1
        Loop Until ((Not Err \ 100 = 30) And (Not Err = 10030) And (Not Err = 8015) And (Not Err \ 100 = 115)) Or (nTime > 5)

        bInProcess = False
        Return ((FilterWarnings() = 0) AndAlso (isWatchRunning()))
    End Function
    Public Function ChangeBattery(ByVal Battery As String) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Turns the shared Err into text. Local negative codes are labelled with the step that set
    ''' them. Library codes are looked up in the table chosen by Err \ 100, and anything else is
    ''' returned as a number.
    ''' </summary>
    Public Function GetErrorMsg() As String
        Dim ErrNumber As Integer

        ' The last two digits are used only for the bounds check. Within each hundred block, Err
        ' minus the block's base gives the same index.
        ErrNumber = Err Mod 100

        Select Case Err
            Case -6
                Return "ReadDataCompressed - " + errmsg
            Case -5
                Return "ReadDataChannel " + errmsg
            Case -4
                Return "Retrieve - " + errmsg
            Case -3
                Return "Getstatus - " + errmsg
            Case -2
                Return "Configure - " + errmsg
            Case -1
                ' A missing logger gets fixed guidance text. Other -1 cases return the cleaned
                ' detailed status from the last GetStatus.
                If (Status = "Logger Not Found") Then
                    Return "Place Spectrum watch in reader and check alignment."
                End If
                DetailedStatus = FixStatus(DetailedStatus)
                Return DetailedStatus
        End Select

        Select Case Err \ 100
            Case 30
                Select Case True
                    ' Codes past the end of the table are reported as unknown. For example, 3020
                    ' has ErrNumber 20, which exceeds 13, the highest index of Form_Comm.
                    Case ErrNumber > Form_Comm.Length - 1
                        Return "Unknown Form Comm Error - " + Err.ToString
                    Case Else
                        Return Form_Comm(Err - ERR_Form_Comm)
                End Select

            Case 100
                Select Case True
                    Case ErrNumber > Class_Main.Length - 1
                        Return "Unknown Class_Main Error - " + Err.ToString
                    Case Else
                        Return Class_Main(Err - ERR_Class_Main)
                End Select

            Case 101
                Select Case True
                    Case ErrNumber > Actical.Length - 1
                        Return "Unknown Actical Error - " + Err.ToString
                    Case Else
                        Return Actical(Err - ERR_Class_Actical)
                End Select

            Case 104
                Select Case True
                    Case ErrNumber > Signature.Length - 1
                        Return "Unknown Signature Error - " + Err.ToString
                    Case Else
                        Return Signature(Err - ERR_Class_Signature)
                End Select

            Case 112
                Select Case True
                    Case ErrNumber > Tools.Length - 1
                        Return "Unknown Tools Error - " + Err.ToString
                    Case Else
                        Return Tools(Err - ERR_Class_Tools)
                End Select

            Case 113
                Select Case True
                    Case ErrNumber > Packet.Length - 1
                        Return "Unknown Packet Error - " + Err.ToString
                    Case Else
                        Return Packet(Err - ERR_Class_Packet)
                End Select

            Case 115
                Select Case True
                    Case ErrNumber > DenverLogger.Length - 1
                        Return "Unknown DenverLogger Error - " + Err.ToString
                    Case Else
                        Return DenverLogger(Err - ERR_Class_DenverLogger)
                End Select

            ' Covers Err = 0, codes in hundreds without a table and negative codes below -6. For
            ' example, -7 \ 100 = 0.
            Case Else
                Return "Spectrum Error Code = " + Err.ToString
        End Select

    End Function

    ''' <summary>
    ''' Drops the library objects and releases the busy flag so that a stuck operation no longer
    ''' blocks calls.
    ''' </summary>
    Public Sub CloseReader()
        Logger = Nothing
        Subject = Nothing
        Watch = Nothing
        bInProcess = False
    End Sub
    Public Sub CancelFlag(ByVal val As Boolean)
    End Sub
    ''' <summary>
    ''' True after FilterWarnings kept a code, FillWatchInfo threw, or a status check hit an error
    ''' status. Each operation resets it before setting it again.
    ''' </summary>
    Public Function bParseError() As Boolean
        Return bParseErrorFlag
    End Function
    ''' <summary>
    ''' Copies logger and subject data into info. The clock-based start date and time written first
    ''' stay in place if a later logger read throws.
    ''' </summary>
    Private Sub FillWatchInfo(ByVal info As WatchInfo)
        Try
            With info
                .StartDate = DateAndTime.Now.ToString("MM/dd/yy", CultureInfo.InvariantCulture)
                .StartTime = DateAndTime.Now.ToString("HH:mm", CultureInfo.InvariantCulture)
                .Battery = DateAndTime.Now.ToString("MM/dd/yyyy")
                .Age = Subject.Age
                ' Converts seconds back to 15-second units, so 60 gives 4. Integer division drops
                ' any remainder.
                .Epoch = Logger.EpochLength \ 15
                .Gender = Subject.Gender
                .Memory = Logger.BytesUsed
                .RecordingTime = Logger.BytesUsed
                .SampleCount = Logger.Samples
                ' SerialNumber drops the first character while UnitID keeps the whole string. An
                ' empty serial makes Substring throw, and the Catch turns that into
                ' bParseErrorFlag.
                .SerialNumber = Logger.SerialNumber.Substring(1)
                .SubjectID = Subject.Identity
                .UnitID = Logger.SerialNumber
                .WasReset = Logger.Resets

                .WatchType = Logger.Model
                .BatteryLife = CInt(Logger.BattLifeRemaining)
                If LowBatteryState Then
                    ' A low-battery state caps the figure, so 40 reports as 5 and 3 stays 3.
                    .BatteryLife = Math.Min(.BatteryLife, 5)
                End If
                .Battery = Logger.BatteryDate.ToString("MM/dd/yyyy")
                .StartDate = Logger.StartTimeGMT.ToLocalTime.ToString("MM/dd/yy", CultureInfo.InvariantCulture)
                .StartTime = Logger.StartTimeGMT.ToLocalTime.ToString("HH:mm", CultureInfo.InvariantCulture)

            End With

        Catch e As Exception
            bParseErrorFlag = True
        End Try
    End Sub
    ''' <summary>
    ''' Parses StartDate and StartTime as en-US text and adds 3 minutes. With NoCurrentDateDefault,
    ''' a string with no date falls on the first day of year 1 instead of today.
    ''' </summary>
    Private Function StartSeconds(ByVal WatchInfo As WatchInfo) As Integer
        Dim ci As New CultureInfo("en-US")
        Dim dt As DateTime

        dt = DateTime.Parse(WatchInfo.StartDate + " " + WatchInfo.StartTime, ci, DateTimeStyles.NoCurrentDateDefault)
        Return Watch.DateToLoggerSeconds(dt.AddMinutes(3))

    End Function
    ''' <summary>
    ''' Returns the same parsed start date and time without any offset. Configure receives it as the
    ''' current time.
    ''' </summary>
    Private Function NowSeconds(ByVal WatchInfo As WatchInfo) As Integer
        Dim ci As New CultureInfo("en-US")
        Dim dt As DateTime

        dt = DateTime.Parse(WatchInfo.StartDate + " " + WatchInfo.StartTime, ci, DateTimeStyles.NoCurrentDateDefault)
        Return Watch.DateToLoggerSeconds(dt)
    End Function
    ''' <summary>
    ''' Places the end of recording 14 days after the parsed start.
    ''' </summary>
    Private Function EndSeconds(ByVal WatchInfo As WatchInfo) As Integer
        Dim ci As New CultureInfo("en-US")
        Dim dt As DateTime

        dt = DateTime.Parse(WatchInfo.StartDate + " " + WatchInfo.StartTime, ci, DateTimeStyles.NoCurrentDateDefault)
        Return Watch.DateToLoggerSeconds(dt.AddDays(14))
    End Function
    ''' <summary>
    ''' Maps allowed codes to 0 and returns every other code while raising bParseErrorFlag. Return
    ''' Nothing in an Integer function yields 0. The allowed codes are 0, 10014, 10015 and 10026 to
    ''' 10029, which the Class_Main table names as invalid subject, no data collected, the three
    ''' warnings and no data decoded.
    ''' </summary>
    Private Function FilterWarnings() As Integer
        Select Case Err
            Case 10026 To 10029
                Return Nothing
            Case 10015
                Return Nothing
            Case 10014
                Return Nothing
            Case 0
                Return Nothing
            Case Else
                bParseErrorFlag = True
                Return Err
        End Select
    End Function

    ''' <summary>
    ''' Replaces the first case-insensitive match of a fixed support phrase with different contact
    ''' text. Any other status is returned unchanged.
    ''' </summary>
    Public Function FixStatus(ByVal status As String) As String
        Dim ind As Integer

        ind = InStr(status, "Respironics Product Support", CompareMethod.Text)
        If ind > 0 Then
            ' InStr is 1-based, so the text before the match is Substring(0, ind - 1).
            ' Substring(ind + 26) resumes 27 characters after the match's first character, which
            ' is the phrase's length. For a match at position 5, characters 0 to 3 are kept and
            ' copying resumes at index 31.
            Return status.Substring(0, ind - 1) + "Talrotia Customer Service" + status.Substring(ind + 26)
        Else
            Return status
        End If
    End Function
End Class
