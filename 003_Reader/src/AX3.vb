' Drives one AX3 device through the OmApi native library. The constructor registers device,
' download and log callbacks and then starts the library. The device callback records whether a
' device is attached and signals TaskCompleted, which OpenReader waits on. IsWatchOnReader
' refreshes nDeviceID from the library and unlocks the first device, and device operations then
' use only nDeviceID(0). ConfigureAndStartWatch runs SelfTest and then configure, which sets up
' the device and wipes its data, while ReadDataUnCompressed turns the recording into one movement
' value and one temperature per minute in the shared Accel and Temp lists that ReadDataChannel
' hands out. bInProcess keeps these operations from overlapping, and AddErrorMsg gathers messages
' for GetErrorMsg.
Option Strict On
Imports OmApiNet.OmApi
Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' Holds one library session and implements IDisposable so that Dispose can call OmShutdown when
''' the library was started.
''' </summary>
Public Class AX3
    Implements IDisposable

#Region "Declarations"
    ''' <summary>
    ''' Set only by DeviceIDCallback; IsWatchOnReader refuses to go on while it is False.
    ''' </summary>
    Private devicePluggedIn As Boolean
    ''' <summary>
    ''' A single -1 means no ID has been looked up yet; StartWatch and OpenReader(CPort) test for
    ''' it, CancelFlag needs a value of at least 0, and CloseReader restores it.
    ''' </summary>
    Private nDeviceID() As Integer = {-1}
    Private ErrorMsg As String
    Private result As Integer
    ''' <summary>
    ''' Set by the read, info and configure entry points to turn away overlapping calls, and cleared
    ''' again before those methods return on their normal paths.
    ''' </summary>
    Private bInProcess As Boolean = False
    Public bParseError As Boolean = False
    ''' <summary>
    ''' Accel and Temp are parallel lists with one entry per minute from the first recorded minute,
    ''' where gap minutes hold 0 and -99999; ReadDataUnCompressed fills them and ReadDataChannel
    ''' copies them out and clears them.
    ''' </summary>
    Private Accel As New ArrayList
    Private Temp As New ArrayList
    ''' <summary>
    ''' Created by OpenReader with a 500 ms interval; its Elapsed handler disables it, which ends
    ''' OpenReader's wait.
    ''' </summary>
    Protected WithEvents ResponseTimer As Timers.Timer
    ''' <summary>
    ''' Auto-reset event set by DeviceIDCallback; OpenReader polls it in 100 ms waits.
    ''' </summary>
    Protected TaskCompleted As New AutoResetEvent(False)
#End Region

    '--This is called when waiting for the watch with the watch already hooked up
    Public Function WaitForDeviceOrCancel(ByRef owner As Object, ByRef prompt As String, ByVal style As MsgBoxStyle, ByRef title As String) As MsgBoxResult
        Dim answer As MsgBoxResult = MsgBoxResult.Retry
        Dim mbox As New ThreadedCenteredMessageBox.ThreadedCenteredMessageBox(owner)
        ' And evaluates both sides, so IsWatchOnReader runs on every test; if the device is
        ' already present, no box is shown and Retry is returned.
        Do While ((answer = MsgBoxResult.Retry) And (Not IsWatchOnReader))
            answer = mbox.ShowMessageBox(prompt, style, title, AddressOf IsWatchOnReader)
        Loop
        Return answer
    End Function

    ''' <summary>
    ''' Status 1 counts as attached and any other status as removed; the device ID argument is not
    ''' consulted, so with several devices the flag follows whichever reported last.
    ''' </summary>
    Public Sub DeviceIDCallback(ByVal reference As IntPtr, ByVal mdeviceid As Integer, ByVal status As Integer)
        devicePluggedIn = (status = 1)
        Console.WriteLine("devicePluggedIn " & devicePluggedIn.ToString)
        ' Releases OpenReader's wait whether the device arrived or left.
        TaskCompleted.Set()
    End Sub

    ''' <summary>
    ''' Registered in the constructor through ddDelegate; it takes no action on download events.
    ''' </summary>
    Public Sub DownloadCallback(ByVal reference As IntPtr, ByVal mdeviceid As Integer, ByVal status As Integer, ByVal value As Integer)

    End Sub

    ''' <summary>
    ''' Writes library log messages to the console.
    ''' </summary>
    Public Sub LogCallback(ByVal reference As IntPtr, ByVal message As String)
        Console.WriteLine(message)

    End Sub

    '--Description: Turn off device
    Public Function TurnOff() As Boolean
        ErrorMsg = ""
        If bInProcess = True Then Return False
        '--Description: disables device delays
        result = OmSetDelays(nDeviceID(0), UInteger.MaxValue, UInteger.MaxValue)
        ' On failure the LED is set to error and the result of that LED call is not checked.
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetDelays() " + OmErrorString(result))
            result = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ERROR)
            Return False
        End If
        '-Description: Sets the wav led
        result = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_OFF)
        ' Returns True without checking the OmSetLed result.
        Return True
    End Function

    Private Function FindDrive(ByVal sn As Integer) As String
        ' Looks for a ready drive whose volume label splits on "_" into exactly two parts, the
        ' first starting with AX3 and the second equal to sn; e.g. label "AX3_12345" with sn 12345
        ' returns that drive's name. A non-numeric suffix makes CInt throw, the Catch swallows it
        ' and the next drive is tried. With no match the result is an empty string.
        For Each compDrive As System.IO.DriveInfo In My.Computer.FileSystem.Drives
            Try
                If compDrive.IsReady = True Then
                    Dim SplitLabel() As String = compDrive.VolumeLabel.Split(New Char() {"_"c})
                    If SplitLabel.Length = 2 Then
                        If SplitLabel(0).StartsWith("AX3") Then
                            If CInt(SplitLabel(1)) = sn Then
                                Return compDrive.Name
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
        Return ""
    End Function
    '-----------------------------------------------------------------------
    '--- Start ReadDataUnCompressed 
    '    Utils
    Private rh As IntPtr
    ''' <summary>
    ''' Number of samples in the current block as returned by OmReaderNextBlock; a value of 0 or
    ''' less marks the end of the data.
    ''' </summary>
    Private sampleCount As Integer
    ''' <summary>
    ''' samples holds the current block as interleaved x, y, z Int16 values copied from the native
    ''' buffer nblk; dlastDate is the minute (seconds dropped) of the latest timestamp seen.
    ''' </summary>
    Private samples() As Int16 = New Int16(0) {}, nblk As IntPtr, lastFract As UInt16, dlastDate As DateTime
    ''' <summary>
    ''' idxSample counts samples gathered into the current minute, and idxbuffer is the position of
    ''' the next sample within the current block.
    ''' </summary>
    Private idxSample As Integer = 0, idxbuffer As Integer = 0

    ''' <summary>
    ''' First sample's timestamp including seconds, set by getStartDate.
    ''' </summary>
    Private dStartdate As DateTime
    '-------------------------------------------
    Private Function getStartDate() As Boolean
        ' Opens the device data, checks its range and loads the first block so that getAccSample
        ' can start at index 0. rh stays open for getAccSample and is closed by
        ' ReadDataUnCompressed.
        Dim wDay As Integer, wMonth As Integer, wYear As Integer, nDate As UInteger, nErrCount As Integer = 0
        Try
            rh = OmReaderOpenDeviceData(nDeviceID(0))
            result = OmReaderDataRange(rh, wYear, wDay, wMonth, 0, nDate)
            ' A failed range query ends the read here with the reason appended to ErrorMsg.
            If OM_FAILED(result) Then
                AddErrorMsg("ERROR: OmReaderDataRange() " + OmErrorString(result))
                nErrCount += 1
                Return False
            Else
                'file open with no errors 
            End If
        Catch ex As Exception
            ' The format pads the ID to five digits, e.g. 42 gives "00042".
            AddErrorMsg("ERROR: Cannot read CWA file on device -" & nDeviceID(0).ToString("0####"))
            nErrCount += 1
            Return False
        End Try
        sampleCount = OmReaderNextBlock(rh) : nblk = OmReaderBuffer(rh)
        ReDim samples(sampleCount * 3)
        ' Copies sampleCount * 3 Int16 values, three per sample; an empty block copies nothing.
        Runtime.InteropServices.Marshal.Copy(nblk, samples, 0, sampleCount * 3)
        ' cnvDate returns the timestamp with seconds into dStartdate and writes the
        ' minute-truncated value into dlastDate, which becomes the first minute getAccSample
        ' groups.
        dStartdate = cnvDate(OmReaderTimestamp(rh, 0, lastFract), dlastDate)
        idxSample = 0 : idxbuffer = 0
        Return True
    End Function
    '-------------------------------------------
    Private Function getAccSample(ByRef dTime As Date, ByRef reading As Integer, ByRef temperature As Integer) As Boolean
        ' Gathers samples until a timestamp falls in a later minute than dlastDate, then reports
        ' the finished minute: dTime gets that minute, reading the scaled mean movement and
        ' temperature the mean temperature. Returns False only when no samples were gathered,
        ' which ends the loop in ReadDataUnCompressed.
        Dim sampleDate As DateTime, avg As Double = 0, sampleFract As UInt16
        reading = 0 : temperature = 0
        Do While True
            If idxbuffer >= sampleCount Then
                '-- need to get another block
                sampleCount = OmReaderNextBlock(rh) 'load next block of samples
                ' At the end of the data the loop exits so that whatever the current minute
                ' gathered is still averaged below.
                If sampleCount <= 0 Then
                    Exit Do
                End If
                nblk = OmReaderBuffer(rh) : ReDim samples(sampleCount * 3) : Runtime.InteropServices.Marshal.Copy(nblk, samples, 0, sampleCount * 3) : idxbuffer = 0
            End If
            '-------------------------------------------------------
            Dim nDate As UInteger = OmReaderTimestamp(rh, idxbuffer, sampleFract) : cnvDate(nDate, sampleDate)
            If sampleDate > dlastDate Then
                ' The first sample of a new minute reports the previous minute and makes the new
                ' one current; idxbuffer is not advanced, so that sample is counted in the next
                ' call.
                dTime = dlastDate : dlastDate = sampleDate : Exit Do
            End If
            Dim movement As Double, Threshold As Double = 0.2
            Try
                Dim d As Double
                ' Each raw axis is divided by 256; e.g. raw (0, 0, 256) gives magnitude 1 and
                ' movement 0, while (0, 0, 320) gives 1.25 and movement 0.25, above the 0.2
                ' threshold, so it counts.
                Dim ax As Double = samples(idxbuffer * 3) / 256.0
                Dim ay As Double = samples(idxbuffer * 3 + 1) / 256.0
                Dim az As Double = samples(idxbuffer * 3 + 2) / 256.0
                d = Math.Sqrt(ax * ax + ay * ay + az * az)
                movement = Math.Abs(d - 1)
                ' Deviations below 0.2 are zeroed so that small values add nothing to the average.
                If movement < Threshold Then
                    movement = 0
                End If

                avg += movement
                idxSample += 1


                ' Summed per sample here and divided by idxSample below.
                temperature += OmReaderGetValue(rh, OmApiNet.OmApi.OM_READER_VALUE_TYPE.OM_VALUE_TEMPERATURE_MC) 'includes decimal
                idxbuffer += 1
            Catch ex As Exception
            End Try
        Loop
        Try
            ' A call that gathered nothing returns False, which ends the caller's loop.
            If idxSample = 0 Then
                reading = 0 : temperature = 0
                Return False
            End If
            ' Reports the mean movement of the minute scaled by 10000 and capped at Short.MaxValue. For
            ' example, a mean of 0.35 gives 3500.
            reading = CInt(avg * 10000 / idxSample)
            If reading > Short.MaxValue Then
                reading = Short.MaxValue
            End If
            ' Integer mean of the per-sample temperatures; e.g. three samples summing 7500 give
            ' 2500.
            temperature = CInt(temperature / idxSample)
            ' Reset for the next minute; avg is local, so it starts at 0 on every call.
            idxSample = 0
        Catch ex As Exception
            Return True
        End Try
        Return True
    End Function
    '-------------------------------------------
    Public Function ReadDataUnCompressed(ByRef info As WatchInfo, ByRef nArray() As Integer, ByRef nCount As Integer) As Boolean

        ' Reads device info, then rebuilds Accel and Temp from the recording as one entry per
        ' minute, copies Accel into nArray, closes the reader and sets the LED to on or error.
        Dim nErrCount As Integer = 0
        Dim nData As Integer, lDate As Date, mDate As Date, nTemp As Integer
        ErrorMsg = ""
        If bInProcess Then Return False
        ' ReadInfo checks the device and clears bInProcess itself, so it must run before
        ' bInProcess is set here.
        If Not ReadInfo(info) Then
            bInProcess = False
            Return False
        End If
        '-----------------------------------------------
        If bInProcess = True Then Return False
        ' nErrCount is still 0 here, so both lists are cleared before each read.
        If nErrCount = 0 Then
            Accel.Clear()
            Temp.Clear()
        End If
        bInProcess = True
        Try
            If getStartDate() Then
                ' mDate starts at the first sample's minute, the same minute getAccSample reports
                ' first.
                mDate = dlastDate
                Do While getAccSample(lDate, nData, nTemp)
                    ' E.g. if 10:05 was the last minute stored, mDate is now 10:06; with lDate
                    ' 10:09 the loop adds fillers for 10:06, 10:07 and 10:08, the data goes in for
                    ' 10:09 and mDate becomes 10:10.
                    Dim span As TimeSpan = lDate - mDate
                    ' Fills gaps so that each list index stays one minute after the previous one.
                    ' mDate is the minute expected next; each filler advances it until it reaches lDate.
                    ' Hours and Days are tested because Minutes is only the minute component.
                    ' Seconds are ignored.
                    While ((span.Minutes > 0) Or (span.Hours > 0) Or (span.Days > 0))
                        Accel.Add(0)
                        ' -99999 marks a gap minute in Temp, while Accel gets 0.
                        Temp.Add(-99999)
                        mDate = mDate.AddMinutes(1)
                        span = lDate - mDate
                    End While
                    Accel.Add(nData)
                    Temp.Add(nTemp)
                    mDate = mDate.AddMinutes(1)
                Loop
                ' With no minutes collected, nArray and nCount are left as passed in.
                If (Accel.Count > 0) Then
                    ReDim nArray(Accel.Count - 1)
                    ' nCount is the loop variable, so it ends equal to Accel.Count.
                    For nCount = 0 To Accel.Count - 1
                        nArray(nCount) = CInt(Accel.Item(nCount))
                    Next nCount
                    Exit Try
                End If
            Else
                nErrCount += 1
            End If
        Catch ex As Exception
            nErrCount += 1
            AddErrorMsg("Error reading data - " & ex.Message)
        End Try
        bInProcess = False
        ' Closes the reader handle from getStartDate once the lists are complete, on both success
        ' and failure.
        OmReaderClose(rh)
        If nErrCount > 0 Then
            result = OmApiNet.OmApi.OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ERROR)
            Return False
        End If
        '-Description: Sets the wav led
        result = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ON)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetLed() " + OmErrorString(result))
            Return False
        End If
        '--Description: Returns true
        Return True
    End Function
    '-----------------------------------------------------------------------
    '--- End ReadDataUnCompressed 
    '-----------------------------------------------------------------------
    Public Function ReadDataChannel(ByVal Channel As Integer, ByRef info As WatchInfo, ByRef nArray() As Single, ByRef nCount As Integer) As Boolean
        ' Channel 0 returns the movement list and channel 4 the temperature list as Single values,
        ' and each clears the list it returned, so a channel can be taken once per read; other
        ' channels return False. Only channel 0 triggers a read when its list is empty, so channel
        ' 0 has to be fetched before channel 4.
        Dim nErrCount As Integer = 0
        ErrorMsg = ""
        If bInProcess = True Then Return False
        Select Case Channel
            Case 0
                If Accel.Count = 0 Then
                    Dim justread(0) As Integer
                    ' justread is a throwaway; the data needed is left in Accel and Temp.
                    If Not ReadDataUnCompressed(info, justread, nCount) Then
                        Return False
                    End If
                    ReDim justread(0)
                End If
                bInProcess = True
                ' If Accel is still empty, ReDim to -1 gives an empty array and nCount ends at 0.
                ReDim nArray(Accel.Count - 1)
                For nCount = 0 To Accel.Count - 1
                    nArray(nCount) = CInt(Accel.Item(nCount))
                Next nCount
                Accel.Clear()

            Case 4
                If Temp.Count = 0 Then
                    Return False
                End If
                bInProcess = True
                ReDim nArray(Temp.Count - 1)
                For nCount = 0 To Temp.Count - 1
                    ' Gap minutes come through as -99999.
                    nArray(nCount) = CInt(Temp.Item(nCount))
                Next nCount
                Temp.Clear()
            Case Else
                Return False
        End Select
        bInProcess = True
        '-----------------------------------------------------------------------
        bInProcess = False
        If nErrCount > 0 Then
            result = OmApiNet.OmApi.OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ERROR)
            Return False
        End If
        '-Description: Sets the wav led
        result = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ON)
        bInProcess = False
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetLed() " + OmErrorString(result))
            Return False
        End If
        '--Description: Returns true
        Return True
    End Function

    Public Function StartWatch(ByVal watchinfo As WatchInfo) As Boolean
        ErrorMsg = ""
        ' With no ID known yet the device is looked up first; configure calls IsWatchOnReader
        ' again in any case.
        If nDeviceID(0) = -1 Then
            If Not IsWatchOnReader() Then Return False
        End If
        ' configure wipes the device's data, so any recording must be read before this call.
        If Not configure() Then
            Return False
        End If
        '-Description: Sets the wav led
        result = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ON)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetLed() " + OmErrorString(result))
            Return False
        End If
        Return True
    End Function
    '-----------------------------------------------------------------


    Public Function ReadInfo(ByRef Info As WatchInfo) As Boolean
        ' Fills a WatchInfo from the device: start date and time, the number of minutes in the
        ' recorded range, battery figures, and fields built from the device ID, with fixed values
        ' for the rest. A failed library call counts as an error, so the fields are still filled
        ' but the LED is set to error and False is returned.
        Dim nErrCount As Integer = 0, nEndDate As Integer, nStartDate As Integer, nEndFraction As UInteger, mDate As Date
        ErrorMsg = ""
        bParseError = False
        If (bInProcess = True) Then Return False
        If Not IsWatchOnReader() Then Return False
        bInProcess = True
        '-Description: Sets the wav led
        result = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_BUSY)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetLed() " + OmErrorString(result))
            bInProcess = False
            Return False
        End If
        ' Pre-filled with spaces so these fields hold blanks if a later step fails.
        Info.UnitID = "                                          "
        Info.StartDate = "                       "
        Info.StartTime = "                       "
        Info.SubjectID = "                                       "
        '--------------------
        Dim sessionId As UInteger = 0
        result = OmGetSessionId(Me.nDeviceID(0), sessionId)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmGetSessionId() " + OmErrorString(result))
            nErrCount = (nErrCount + 1)
        End If
        Dim firmwareMajor As Integer
        Dim firmwareMinor As Integer
        result = OmGetVersion(nDeviceID(0), firmwareMajor, firmwareMinor)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmGetVersion() " & OmErrorString(result))
            nErrCount += 1
        ElseIf firmwareMajor < 31 Then
            ' Firmware with a major version below 31 shows a modal message but does not count as
            ' an error.
            MsgBox("Watch has older firmware.  Contact customer service for replacement.", vbInformation, "Firmware")
        End If
        '----------------------
        result = OmGetBatteryHealth(nDeviceID(0))
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmGetBatteryLevel() " & OmErrorString(result))
            nErrCount += 1
        End If
        ' A non-negative battery-health result is subtracted from 550, e.g. 50 gives 500; a
        ' negative result gives 0.
        If result >= 0 Then
            Info.BatteryLife = 550 - result
        Else
            Info.BatteryLife = 0
        End If
        Info.BatteryPercent = OmGetBatteryLevel(nDeviceID(0))
        '--------------------
        Dim nStart As UInteger, nStartFraction As Integer
        ' Of the values written back, only nStart and nEndFraction are used below, as the start
        ' and end timestamps.
        result = OmApiNet.OmApi.OmGetDataRange(nDeviceID(0), nStartDate, nEndDate, nStartFraction, nStart, nEndFraction)
        If OM_FAILED(result) Then
            AddErrorMsg("ERROR: OmGetDataRange() " + OmErrorString(result))
            nErrCount += 1
        End If
        '----------------------------------------

        'Read Start Time
        Dim sDate As DateTime, eDate As DateTime
        Try
            ' cnvDate's ByRef output drops seconds, so sDate and eDate are whole minutes.
            cnvDate(nStart, sDate)
            cnvDate(nEndFraction, eDate)
            ' Invariant culture fixes the separators: two-digit month/day/year and 24-hour
            ' hour:minute.
            Info.StartDate = sDate.ToString("MM/dd/yy", Globalization.CultureInfo.InvariantCulture)
            Info.StartTime = sDate.ToString("HH:mm", Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            nErrCount += 1
            AddErrorMsg("ERROR: Bad start date")
        End Try
        ' The ID is padded to five digits and prefixed with X, e.g. 42 gives "X00042".
        Info.UnitID = "X" & nDeviceID(0).ToString("0000#")
        Info.SubjectID = "X" & nDeviceID(0).ToString("0000#")
        Info.Age = 99
        Info.Gender = "M" : Info.Epoch = 4
        ' Battery holds the current local date formatted with the current culture.
        Info.Battery = Now.ToString("MM/dd/yy") : Info.WatchType = "X"
        Info.SerialNumber = nDeviceID(0).ToString("0000#")


        Info.RecordingTime = 0
        Dim diff As TimeSpan = eDate - sDate
        ' Counts minutes inclusive of both ends; e.g. a span of 1 day, 2 hours and 3 minutes gives
        ' 1440 + 120 + 3 + 1 = 1564.
        Info.SampleCount = CInt(diff.Days * 24 * 60 + diff.Hours * 60 + diff.Minutes + 1)

        Info.WasReset = 0
        ' Cleared before the LED calls so that a failing LED call does not leave it set.
        bInProcess = False
        '-Description: Sets the wav led
        If nErrCount > 0 Then
            result = OmApiNet.OmApi.OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ERROR)
            Return False
        End If
        result = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ON)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetLed() " + OmErrorString(result))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Builds a DateTime from a packed OmApi timestamp by adding its fields to DateTime's minimum
    ''' value; mindate receives the value truncated to the minute and the return value includes
    ''' seconds, e.g. 10:07:42 gives mindate 10:07:00 and returns 10:07:42.
    ''' </summary>
    Private Function cnvDate(ByVal intdate As UInteger, ByRef mindate As Date) As Date
        Dim ebsdate As New DateTime
        ' Year, month and day subtract 1 because the base is year 1, month 1, day 1, while hours
        ' and minutes start at 0.
        ebsdate = ebsdate.AddYears(OM_DATETIME_YEAR(intdate) - 1)
        ebsdate = ebsdate.AddMonths(OM_DATETIME_MONTH(intdate) - 1)
        ebsdate = ebsdate.AddDays(OM_DATETIME_DAY(intdate) - 1)
        ebsdate = ebsdate.AddHours(OM_DATETIME_HOURS(intdate))
        ebsdate = ebsdate.AddMinutes(OM_DATETIME_MINUTES(intdate))
        mindate = ebsdate
        ebsdate = ebsdate.AddSeconds(OM_DATETIME_SECONDS(intdate))
        Return ebsdate
    End Function
    '-----------------------------------------------------------------
    '--Description: Makes sure a device is plugged into the usb port
    Public Function IsWatchOnReader() As Boolean
        ' Succeeds only when the device callback has reported a device, the library lists at least
        ' one ID, and the first device is unlocked or can be unlocked; failures replace ErrorMsg
        ' rather than append to it.
        ErrorMsg = ""
        If Not devicePluggedIn Then
            ErrorMsg = "Attach the AX3 watch to the USB cable."
            Return False
        End If
        '--Description: Returns the number of devices found, and populate the buffer with the device IDs of the first available devices
        result = OmGetDeviceIds(Nothing, 0)
        ' A zero count means no device is listed even though the callback reported one.
        If OM_FAILED(result) Or result = 0 Then
            ErrorMsg = "Attach the AX3 watch to the USB cable."
            Return False
        End If
        ' Sized from the count the first call returned, e.g. 2 gives two slots; the second call
        ' fills them.
        ReDim nDeviceID(result - 1)
        result = OmGetDeviceIds(nDeviceID, nDeviceID.Length)
        If OM_FAILED(result) Then
            ErrorMsg = OmErrorString(result)
            Return False
        End If
        '--Description: See if the device is locked.
        Dim nIsLocked As Integer = 0
        result = OmIsLocked(nDeviceID(0), nIsLocked)
        If OM_FAILED(result) Then
            ErrorMsg = OmErrorString(result)
            Return False
        End If
        If nIsLocked = 1 Then
            ' Uses the same code that configure passes to OmSetLock, so a device locked by
            ' configure can be opened again.
            result = OmUnlock(nDeviceID(0), 2013)
            If OM_FAILED(result) Then
                ErrorMsg = OmErrorString(result)
                Return False
            End If
        End If
        Return True
    End Function


    Private Sub ResponseTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles ResponseTimer.Elapsed
        ' Disabling the timer is the signal OpenReader's loop checks to stop waiting.
        ResponseTimer.Enabled = False
    End Sub
#Region "Dispose Pattern Implementation"

    ''' <summary>
    ''' -1 during construction and after Dispose, 0 once the callbacks are registered, and 1 only
    ''' after OmStartup succeeds; OpenReader, IsPortAvailable and Dispose read it.
    ''' </summary>
    Protected disposed As Integer

    ''' <summary>
    ''' OmShutdown runs only when the library was started and managed code is disposing; setting -1
    ''' afterwards makes any later Dispose do nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposed = 1 Then
            If disposing Then
                '--Description: the device has been unplugged and no other references to this usb decide exist
                result = OmShutdown()
                Console.WriteLine("OmApi.OmShutdown() called result:" & result)
            End If
        End If
        disposed = -1
    End Sub
#End Region

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        System.GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Reports whether the library is started and not yet disposed; p is not consulted.
    ''' </summary>
    Public Function IsPortAvailable(ByVal p As Integer) As Boolean
        If disposed = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Registers all three callbacks before OmStartup and sets disposed to 1 only if startup
    ''' succeeds, so OpenReader and Dispose act only on a started library. The delegates stay
    ''' reachable through the dcDelegate, ddDelegate and dlDelegate fields for as long as this
    ''' object lives, which native callbacks require.
    ''' </summary>
    Public Sub New()
        disposed = -1
        ErrorMsg = ""
        devicePluggedIn = False
        GC.SuppressFinalize(dcDelegate)
        result = OmSetDeviceCallback(dcDelegate, Nothing)

        GC.SuppressFinalize(ddDelegate)
        result = OmSetDownloadCallback(ddDelegate, Nothing)

        GC.SuppressFinalize(dlDelegate)
        result = OmSetLogCallback(dlDelegate, Nothing)
        disposed = 0
        startUpResult = OmStartup(103)
        Console.WriteLine("OmApi.OmStartup(OmApi.OM_VERSION) called result:" & startUpResult)
        If OM_FAILED(startUpResult) Then
            Exit Sub
        Else
            disposed = 1
        End If
    End Sub
    Public Function OpenReader() As Boolean
        ' Nothing can be waited for unless the library started.
        If disposed <> 1 Then
            Return False
        End If
        If devicePluggedIn Then Return True
        ' Waits about 500 ms for the device callback: the loop ends when TaskCompleted is signaled
        ' or the Elapsed handler disables the timer. A removal callback also ends the wait, and
        ' False is then returned.
        ResponseTimer = New Timers.Timer
        ResponseTimer.Interval = 500
        ResponseTimer.Start()
        Do
        Loop Until ((TaskCompleted.WaitOne(100) = True) Or (ResponseTimer.Enabled = False))
        ResponseTimer.Stop()
        Return devicePluggedIn
    End Function
    '-----------------------------------------------------------------------
    '--- Start SelfTest 
    '-----------------------------------------------------------------------
    Private Function SelfTest() As Boolean
        ' Runs the library's checks on the first device and counts each failure; a non-zero
        ' self-test result and a memory health of 1 or less also count. Any error sets the error
        ' LED and returns False, while on success the LED stays busy for the caller to change.
        Dim firmwareMajor As Integer = -1
        Dim firmwareMinor As Integer = -1

        Dim accelValues(2) As Integer, nErrCount As Integer = 0

        ErrorMsg = ""
        If Not IsWatchOnReader() Then
            Return False
        End If
        '-Description: Sets the wav led
        Dim nResult As Integer = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_BUSY)
        If OM_FAILED(nResult) Then
            AddErrorMsg("WARNING: OmSetLed()" + OmErrorString(nResult))
        End If
        nResult = OmGetVersion(nDeviceID(0), firmwareMajor, firmwareMinor)
        If OM_FAILED(nResult) Then
            AddErrorMsg("WARNING: OmGetVersion() " + OmErrorString(nResult))
            nErrCount += 1
        ElseIf firmwareMajor < 31 Then
            MsgBox("Watch has older firmware.  Contact customer service for replacement.", vbInformation, "Firmware")

        End If
        ' The battery level is only checked for failure; its value is not kept.
        nResult = OmGetBatteryLevel(nDeviceID(0))
        If OM_FAILED(nResult) Then
            AddErrorMsg("WARNING: OmGetBatteryLevel() " + OmErrorString(nResult))
            nErrCount += 1
        End If

        ' The accelerometer reading is only checked for failure.
        nResult = OmGetAccelerometer(nDeviceID(0), accelValues(0), accelValues(1), accelValues(2))
        If OM_FAILED(nResult) Then
            AddErrorMsg("WARNING: OmGetAccelerometer() " + OmErrorString(nResult))
            nErrCount += 1
        End If

        nResult = OmSelfTest(nDeviceID(0))
        If OM_FAILED(nResult) Then
            AddErrorMsg("WARNING: OmSelfTest() " + OmErrorString(nResult))
            nErrCount += 1
        ElseIf nResult <> 0 Then
            nErrCount += 1
            AddErrorMsg("Self-test: FAILED (diagnostic " + nResult.ToString() + ")")
        End If

        nResult = OmGetMemoryHealth(nDeviceID(0))
        If (OM_FAILED(nResult)) Then
            AddErrorMsg("WARNING: OmGetMemoryHealth() " + OmErrorString(nResult))
            nErrCount += 1
        ElseIf nResult <= 1 Then
            nErrCount += 1
            AddErrorMsg("CHECK #%d: Memory health: FAILED (at least one plane has (or is near to having) no free blocks)")
        End If

        nResult = OmGetBatteryHealth(nDeviceID(0))
        If OM_FAILED(nResult) Then
            AddErrorMsg("WARNING: OmGetBatteryHealth() " + OmErrorString(nResult))
            nErrCount += 1
        End If

        If nErrCount > 0 Then
            nResult = OmApiNet.OmApi.OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ERROR)
            If OM_FAILED(nResult) Then
                AddErrorMsg("WARNING: OmSetLed() " + OmErrorString(nResult))
            End If
            Return False
        End If
        Return True
    End Function
    '-----------------------------------------------------------------------
    '--- End SelfTest 
    '-----------------------------------------------------------------------

    '-----------------------------------------------------------------------
    '--- Start Configure 
    '-----------------------------------------------------------------------
    Private Function configure() As Boolean
        ' Prepares the device for a new recording: the session ID set to the device ID, metadata
        ' cleared, delays, accelerometer settings 25 and 4, ECC off, lock, clock set to local
        ' time, and then a wipe with commit. Every step runs even after an earlier one fails; any
        ' failure sets the error LED and returns False.
        Dim nErrCount As Integer = 0
        If Not IsWatchOnReader() Then Return False
        '--------
        result = OmApiNet.OmApi.OmSetSessionId(nDeviceID(0), CUInt(nDeviceID(0)))
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetSessionId() " + OmErrorString(result))
            nErrCount += 1
        End If
        '--------
        result = OmApiNet.OmApi.OmSetMetadata(nDeviceID(0), Nothing, 0)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetMetadata() " + OmErrorString(result))
            nErrCount += 1
        End If
        '--------
        result = OmApiNet.OmApi.OmSetDelays(nDeviceID(0), 0, UInteger.MaxValue)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetDelays() " + OmErrorString(result))
            nErrCount += 1
        End If
        '--------
        result = OmApiNet.OmApi.OmSetAccelConfig(nDeviceID(0), 25, 4)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetAccelConfig() " + OmErrorString(result))
            nErrCount += 1
        End If
        '--------
        result = OmApiNet.OmApi.OmSetEcc(nDeviceID(0), OM_ECC.OM_ECC_OFF)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetEcc() " + OmErrorString(result))
            nErrCount += 1
        End If
        '---Description: Locks the device
        result = OmApiNet.OmApi.OmSetLock(nDeviceID(0), 2013)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetLock() " + OmErrorString(result))
            nErrCount += 1
        End If
        '
        Dim Islocked As Integer = 0
        ' Only the call's success is checked; the lock state it returns is not examined.
        result = OmApiNet.OmApi.OmIsLocked(nDeviceID(0), Islocked)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmIsLocked() " + OmErrorString(result))
            nErrCount += 1
        End If
        '---Description: Set the time
        Dim dTime As DateTime = Now, nTime As UInteger
        ' Local time to whole seconds.
        nTime = OmApiNet.OmApi.OM_DATETIME_FROM_YMDHMS(dTime.Year, dTime.Month, dTime.Day, dTime.Hour, dTime.Minute, dTime.Second)
        result = OmApiNet.OmApi.OmSetTime(nDeviceID(0), nTime)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetTime() " + OmErrorString(result))
            nErrCount += 1
        End If
        '---Description: erases data
        result = OmApiNet.OmApi.OmEraseDataAndCommit(nDeviceID(0), OM_ERASE_LEVEL.OM_ERASE_WIPE)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmEraseDataAndCommit() " + OmErrorString(result))
            nErrCount += 1
        End If

        If nErrCount = 0 Then
            Return True
        End If
        result = OmApiNet.OmApi.OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ERROR)
        '-Description: Sets the wav led
        Return False
    End Function
    '-----------------------------------------------------------------------
    '--- End Configure 
    '-----------------------------------------------------------------------

    '-----------------------------------------------------------------------
    '--- Start ConfigureAndStartWatch
    '--decriptions: Calls apis to config
    '-----------------------------------------------------------------------
    Public Function ConfigureAndStartWatch(ByRef WatchInfo As WatchInfo) As Boolean
        ' Holds bInProcess across SelfTest and configure so the other entry points turn away; each
        ' helper calls IsWatchOnReader itself, so the device list is refreshed twice. The LED is
        ' set on only after both pass.
        Dim nErrCount As Integer = 0
        ErrorMsg = ""
        If (bInProcess = True) Then Return False
        bInProcess = True
        '-Description: Calls execute self test
        If Not SelfTest() Then
            bInProcess = False
            Return False
        End If
        '-Description: Configures the device
        If Not configure() Then
            bInProcess = False
            Return False
        End If
        bInProcess = False
        '-Description: Sets the wav led
        result = OmSetLed(nDeviceID(0), OmApiNet.OmApi.OM_LED_ENUM.OM_LED_ON)
        If OM_FAILED(result) Then
            AddErrorMsg("WARNING: OmSetLed() " + OmErrorString(result))
            Return False
        End If
        Return True
    End Function
    '-----------------------------------------------------------------------
    '--- End ConfigureAndStartWatch
    '-----------------------------------------------------------------------

    Public Sub OpenReader(ByVal CPort As Integer)
        ' The port is not consulted; a lookup runs only when no ID is known, and its reason for
        ' failure, if any, stays in ErrorMsg.
        ErrorMsg = ""
        If nDeviceID(0) = -1 Then
            IsWatchOnReader()
        End If
    End Sub

    Public Sub CloseReader()
        ErrorMsg = ""
        ' Back to a single -1 so the next StartWatch or OpenReader(CPort) looks the device up
        ' again; the library itself stays started.
        ReDim nDeviceID(0)
        nDeviceID(0) = -1
    End Sub

    Public Sub CancelFlag(ByVal val As Boolean)
        ErrorMsg = ""
        ' Cancels a download on the first device only when an ID is known; val is not consulted.
        If nDeviceID(0) >= 0 Then
            OmApiNet.OmApi.OmCancelDownload(nDeviceID(0))
        End If
    End Sub

    Public Function ChangeBattery(ByVal Battery As String) As Boolean
        ' Returns True without touching the device.
        ErrorMsg = ""
        Return True
    End Function

    Public Function GetErrorMsg() As String
        Return ErrorMsg
    End Function

    Private Sub AddErrorMsg(ByVal msg As String)
        ' Separates messages with CRLF so that several failures from one operation all stay in
        ' ErrorMsg.
        If ErrorMsg.Length > 0 Then
            ErrorMsg &= vbCrLf
        End If
        ErrorMsg &= msg
    End Sub
#Region "Var Declarations"
    ''' <summary>
    ''' Delegate types declared in this class; the callback fields below use the OmApi library's own
    ''' delegate types instead.
    ''' </summary>
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmDeviceCallback(ByVal reference As IntPtr, ByVal deviceId As Integer, ByVal status As Integer)
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmDownloadCallback(ByVal reference As IntPtr, ByVal deviceId As Integer, ByVal status As Integer)
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmLogCallback(ByVal reference As IntPtr, ByVal deviceId As Integer, ByVal status As Integer)

    ''' <summary>
    ''' Instance fields that keep the registered callbacks alive for the lifetime of this object.
    ''' </summary>
    Dim dcDelegate As OmApiNet.OmApi.OmDeviceCallback = AddressOf DeviceIDCallback
    Dim ddDelegate As OmApiNet.OmApi.OmDownloadCallback = AddressOf DownloadCallback
    Dim dlDelegate As OmApiNet.OmApi.OmLogCallback = AddressOf LogCallback
    ''' <summary>
    ''' OmStartup's result code, checked only with OM_FAILED in the constructor.
    ''' </summary>
    Private startUpResult As Integer
#End Region

End Class
