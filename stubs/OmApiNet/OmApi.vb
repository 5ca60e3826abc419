' Stands in for OmApiNet.OmApi, the .NET API of the AX3 USB accelerometer that 003's AX3.vb calls: one AX3 whose
' state (plugged in, id, session id, lock code, clock, recording start and stop, rate, battery, memory health, firmware) persists in a
' key=value file, setting OMAPI_STATE (environment variable first, then appSettings; default ax3.state in the working
' directory). Samples (x, y, z in 1/256 g) and block temperatures are made from that state. Writing Plugged=0 or 1 into
' the file unplugs or plugs the device: the stand-in watches the file and calls the device callback.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading

Public Class OmApi
    Public Enum OM_LED_ENUM
        OM_LED_OFF = 0
        OM_LED_ON = 1
        OM_LED_BUSY = 2
        OM_LED_ERROR = 3
    End Enum
    Public Enum OM_ECC
        OM_ECC_OFF = 0
    End Enum
    Public Enum OM_ERASE_LEVEL
        OM_ERASE_WIPE = 3
    End Enum
    Public Enum OM_READER_VALUE_TYPE
        OM_VALUE_TEMPERATURE_MC = 11
    End Enum
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmDeviceCallback(ByVal reference As IntPtr, ByVal deviceId As Integer, ByVal status As Integer)
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmDownloadCallback(ByVal reference As IntPtr, ByVal deviceId As Integer, ByVal status As Integer, ByVal value As Integer)
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmLogCallback(ByVal reference As IntPtr, ByVal message As String)

    Public Const OM_OK As Integer = 0
    Public Const OM_E_FAIL As Integer = -1
    Public Const OM_E_NO_DEVICE As Integer = -2
    Public Const OM_E_LOCKED As Integer = -3
    Public Const OM_E_INVALID_ARG As Integer = -4
    Public Const OM_E_NOT_STARTED As Integer = -5
    Private Const NEVER As UInteger = UInteger.MaxValue
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Private Shared deviceCb As OmDeviceCallback, logCb As OmLogCallback
    Private Shared watcher As Thread, running As Boolean, reportedPlugged As Boolean, locked As Boolean
    Private Shared ReadOnly gate As New Object()

    Private Shared Function StatePath() As String
        Dim v = Environment.GetEnvironmentVariable("OMAPI_STATE")
        If String.IsNullOrEmpty(v) Then v = ConfigurationManager.AppSettings("OMAPI_STATE")
        Return If(String.IsNullOrEmpty(v), "ax3.state", v)
    End Function

    ''' <summary>The device state; a new device is plugged in, unlocked, and has recorded the last 30 minutes.</summary>
    Private Shared Function Load() As Dictionary(Of String, String)
        Dim st As New Dictionary(Of String, String) From {
            {"Plugged", "1"}, {"Id", "12345"}, {"SessionId", "0"}, {"LockCode", "0"}, {"Firmware", "45"}, {"Hardware", "17"},
            {"BatteryLevel", "85"}, {"BatteryHealth", "120"}, {"MemoryHealth", "200"}, {"ClockOffsetSeconds", "0"}, {"Rate", "25"}, {"Range", "8"},
            {"RecordingFrom", Now.AddMinutes(-30).ToString("s", Inv)}, {"DelayStart", "0"}, {"DelayStop", NEVER.ToString()},
            {"Pauses", ""}, {"Motion", "0.2,1,0.5,0,1.5"}, {"Metadata", ""}, {"Led", "OM_LED_OFF"}}
        Dim p = StatePath()
        If File.Exists(p) Then
            For Each line In File.ReadAllLines(p)
                Dim i = line.IndexOf("="c)
                If i > 0 Then st(line.Substring(0, i)) = line.Substring(i + 1)
            Next
        Else
            Save(st)
        End If
        Return st
    End Function

    Private Shared Sub Save(ByVal st As Dictionary(Of String, String))
        File.WriteAllLines(StatePath(), st.Select(Function(kv) kv.Key & "=" & kv.Value).ToArray())
    End Sub

    ''' <summary>Runs f on the state of device id if it is attached (and, for writes, not locked), saving changes.</summary>
    Private Shared Function Dev(ByVal id As Integer, ByVal write As Boolean, ByVal f As Func(Of Dictionary(Of String, String), Integer)) As Integer
        SyncLock gate
            If Not running Then Return OM_E_NOT_STARTED
            Dim st = Load()
            If Not reportedPlugged OrElse CInt(st("Id")) <> id Then Return OM_E_NO_DEVICE
            If write AndAlso locked Then Return OM_E_LOCKED
            Dim r = f(st)
            If write Then Save(st)
            Return r
        End SyncLock
    End Function

    Private Shared Function Setv(ByVal st As Dictionary(Of String, String), ByVal key As String, ByVal value As String) As Integer
        st(key) = value : Return OM_OK
    End Function

    Private Shared Function DeviceNow(ByVal st As Dictionary(Of String, String)) As Date
        Return Now.AddSeconds(CDbl(st("ClockOffsetSeconds")))
    End Function

    Public Shared Function OM_FAILED(ByVal v As Integer) As Boolean
        Return v < 0
    End Function
    Public Shared Function OmErrorString(ByVal v As Integer) As String
        Select Case v
            Case OM_E_NO_DEVICE : Return "No such device attached"
            Case OM_E_LOCKED : Return "Device is locked"
            Case OM_E_INVALID_ARG : Return "Invalid argument"
            Case OM_E_NOT_STARTED : Return "API not started"
            Case Is >= 0 : Return "OK"
            Case Else : Return "Failed (" & v & ")"
        End Select
    End Function

    Public Shared Function OmSetDeviceCallback(ByVal cb As OmDeviceCallback, ByVal reference As IntPtr) As Integer
        deviceCb = cb : Return OM_OK
    End Function
    Public Shared Function OmSetDownloadCallback(ByVal cb As OmDownloadCallback, ByVal reference As IntPtr) As Integer
        Return OM_OK
    End Function
    Public Shared Function OmSetLogCallback(ByVal cb As OmLogCallback, ByVal reference As IntPtr) As Integer
        logCb = cb : Return OM_OK
    End Function

    ''' <summary>Starts the API: a watcher thread reports the device through the device callback at once if it is plugged
    ''' in, and later whenever the state file's Plugged changes (status 1 attached, 2 removed).</summary>
    Public Shared Function OmStartup(ByVal version As Integer) As Integer
        SyncLock gate
            If running Then Return OM_OK
            running = True : reportedPlugged = False
        End SyncLock
        watcher = New Thread(AddressOf Watch) With {.IsBackground = True}
        watcher.Start()
        Return OM_OK
    End Function

    Private Shared Sub Watch()
        Do While running
            Dim plugged As Boolean, id As Integer, changed As Boolean
            SyncLock gate
                Dim st = Load()
                plugged = st("Plugged") = "1" : id = CInt(st("Id"))
                changed = plugged <> reportedPlugged
                If changed Then reportedPlugged = plugged : locked = st("LockCode") <> "0"
            End SyncLock
            If changed Then
                If logCb IsNot Nothing Then logCb(IntPtr.Zero, "Device " & id & If(plugged, " attached", " removed"))
                If deviceCb IsNot Nothing Then deviceCb(IntPtr.Zero, id, If(plugged, 1, 2))
            End If
            Thread.Sleep(200)
        Loop
    End Sub

    Public Shared Function OmShutdown() As Integer
        running = False
        If watcher IsNot Nothing Then watcher.Join(1000)
        Return OM_OK
    End Function

    Public Shared Function OmGetDeviceIds(ByVal ids As Integer(), ByVal max As Integer) As Integer
        SyncLock gate
            If Not running Then Return OM_E_NOT_STARTED
            If Not reportedPlugged Then Return 0
            If ids IsNot Nothing AndAlso max > 0 Then ids(0) = CInt(Load()("Id"))
            Return 1
        End SyncLock
    End Function
    Public Shared Function OmIsLocked(ByVal id As Integer, ByRef hasLock As Integer) As Integer
        Dim r = Dev(id, False, Function(st) If(locked, 1, 0))
        If r >= 0 Then hasLock = r : Return OM_OK
        Return r
    End Function
    Public Shared Function OmUnlock(ByVal id As Integer, ByVal code As UShort) As Integer
        Return Dev(id, False, Function(st)
                                  If st("LockCode") <> "0" AndAlso st("LockCode") <> code.ToString() Then Return OM_E_LOCKED
                                  locked = False : Return OM_OK
                              End Function)
    End Function
    ''' <summary>Sets the lock code; it locks the device from its next attach on.</summary>
    Public Shared Function OmSetLock(ByVal id As Integer, ByVal code As UShort) As Integer
        Return Dev(id, True, Function(st) Setv(st, "LockCode", code.ToString()))
    End Function
    Public Shared Function OmSetLed(ByVal id As Integer, ByVal led As OM_LED_ENUM) As Integer
        Return Dev(id, True, Function(st) Setv(st, "Led", led.ToString()))
    End Function
    Public Shared Function OmSetDelays(ByVal id As Integer, ByVal startTime As UInteger, ByVal stopTime As UInteger) As Integer
        Return Dev(id, True, Function(st) Setv(st, "DelayStart", startTime.ToString()) + Setv(st, "DelayStop", stopTime.ToString()))
    End Function
    Public Shared Function OmGetSessionId(ByVal id As Integer, ByRef sessionId As UInteger) As Integer
        Dim v As UInteger
        Dim r = Dev(id, False, Function(st)
                                   v = UInteger.Parse(st("SessionId")) : Return OM_OK
                               End Function)
        sessionId = v
        Return r
    End Function
    Public Shared Function OmSetSessionId(ByVal id As Integer, ByVal sessionId As UInteger) As Integer
        Return Dev(id, True, Function(st) Setv(st, "SessionId", sessionId.ToString()))
    End Function
    Public Shared Function OmGetVersion(ByVal id As Integer, ByRef firmware As Integer, ByRef hardware As Integer) As Integer
        Dim fw, hw As Integer
        Dim r = Dev(id, False, Function(st)
                                   fw = CInt(st("Firmware")) : hw = CInt(st("Hardware")) : Return OM_OK
                               End Function)
        firmware = fw : hardware = hw
        Return r
    End Function
    Public Shared Function OmGetBatteryHealth(ByVal id As Integer) As Integer
        Return Dev(id, False, Function(st) CInt(st("BatteryHealth")))
    End Function
    Public Shared Function OmGetBatteryLevel(ByVal id As Integer) As Integer
        Return Dev(id, False, Function(st) CInt(st("BatteryLevel")))
    End Function
    Public Shared Function OmGetAccelerometer(ByVal id As Integer, ByRef x As Integer, ByRef y As Integer, ByRef z As Integer) As Integer
        Dim v As Short() = Nothing
        Dim r = Dev(id, False, Function(st)
                                   Dim first, last As Date
                                   Span(st, first, last) : v = Sample(Motion(st), first, DeviceNow(st), 0) : Return OM_OK
                               End Function)
        If r >= 0 Then x = v(0) : y = v(1) : z = v(2)
        Return r
    End Function
    ''' <summary>0 = pass; 2 = the clock has never been set.</summary>
    Public Shared Function OmSelfTest(ByVal id As Integer) As Integer
        Return Dev(id, False, Function(st) If(DeviceNow(st).Year < 2000, 2, 0))
    End Function
    Public Shared Function OmGetMemoryHealth(ByVal id As Integer) As Integer
        Return Dev(id, False, Function(st) CInt(st("MemoryHealth")))
    End Function
    Public Shared Function OmCancelDownload(ByVal id As Integer) As Integer
        Return Dev(id, False, Function(st) OM_OK)
    End Function
    Public Shared Function OmSetTime(ByVal id As Integer, ByVal t As UInteger) As Integer
        Return Dev(id, True, Function(st) Setv(st, "ClockOffsetSeconds", CLng((FromPacked(t) - Now).TotalSeconds).ToString()))
    End Function
    Public Shared Function OmSetMetadata(ByVal id As Integer, ByVal metadata As String, ByVal size As Integer) As Integer
        Return Dev(id, True, Function(st) Setv(st, "Metadata", If(metadata, "")))
    End Function
    Public Shared Function OmSetAccelConfig(ByVal id As Integer, ByVal rate As Integer, ByVal range As Integer) As Integer
        If Array.IndexOf({6, 12, 25, 50, 100, 200, 400, 800}, rate) < 0 OrElse Array.IndexOf({2, 4, 8, 16}, range) < 0 Then Return OM_E_INVALID_ARG
        Return Dev(id, True, Function(st) Setv(st, "Rate", rate.ToString()) + Setv(st, "Range", range.ToString()))
    End Function
    Public Shared Function OmSetEcc(ByVal id As Integer, ByVal state As OM_ECC) As Integer
        Return Dev(id, True, Function(st) OM_OK)
    End Function
    ''' <summary>Wipes the recorded data and commits the settings: the recording runs from now within the delays.</summary>
    Public Shared Function OmEraseDataAndCommit(ByVal id As Integer, ByVal level As OM_ERASE_LEVEL) As Integer
        Return Dev(id, True, Function(st) Setv(st, "RecordingFrom", Now.ToString("s", Inv)) + Setv(st, "Pauses", ""))
    End Function

    ' Packed date-time: (year-2000)<<26 | month<<22 | day<<17 | hours<<12 | minutes<<6 | seconds.
    Public Shared Function OM_DATETIME_FROM_YMDHMS(ByVal y As Integer, ByVal mo As Integer, ByVal d As Integer, ByVal h As Integer, ByVal mi As Integer, ByVal s As Integer) As UInteger
        Return CUInt(y - 2000) << 26 Or CUInt(mo) << 22 Or CUInt(d) << 17 Or CUInt(h) << 12 Or CUInt(mi) << 6 Or CUInt(s)
    End Function
    Public Shared Function OM_DATETIME_YEAR(ByVal t As UInteger) As Integer
        Return CInt(t >> 26 And &H3FUI) + 2000
    End Function
    Public Shared Function OM_DATETIME_MONTH(ByVal t As UInteger) As Integer
        Return CInt(t >> 22 And &HFUI)
    End Function
    Public Shared Function OM_DATETIME_DAY(ByVal t As UInteger) As Integer
        Return CInt(t >> 17 And &H1FUI)
    End Function
    Public Shared Function OM_DATETIME_HOURS(ByVal t As UInteger) As Integer
        Return CInt(t >> 12 And &H1FUI)
    End Function
    Public Shared Function OM_DATETIME_MINUTES(ByVal t As UInteger) As Integer
        Return CInt(t >> 6 And &H3FUI)
    End Function
    Public Shared Function OM_DATETIME_SECONDS(ByVal t As UInteger) As Integer
        Return CInt(t And &H3FUI)
    End Function
    Private Shared Function ToPacked(ByVal d As Date) As UInteger
        Return OM_DATETIME_FROM_YMDHMS(d.Year, d.Month, d.Day, d.Hour, d.Minute, d.Second)
    End Function
    Private Shared Function FromPacked(ByVal t As UInteger) As Date
        Return New Date(OM_DATETIME_YEAR(t), OM_DATETIME_MONTH(t), OM_DATETIME_DAY(t), OM_DATETIME_HOURS(t), OM_DATETIME_MINUTES(t), OM_DATETIME_SECONDS(t))
    End Function

    ''' <summary>Acceleration of sample number n in 1/256 g: 1 g down, and on every other sample a sideways swing of the
    ''' size listed in the state's Motion for the minute (minutes counted from the recording's start, the list repeating).</summary>
    Private Shared Function Sample(ByVal motion As Double(), ByVal first As Date, ByVal t As Date, ByVal n As Long) As Short()
        Dim a = motion(CInt(Math.Max(0, (t - first).Ticks \ TimeSpan.TicksPerMinute) Mod motion.Length))
        Return {CShort(If(n Mod 2 = 0, Math.Round(256 * a), 0)), CShort(0), CShort(256)}
    End Function
    Private Shared Function Motion(ByVal st As Dictionary(Of String, String)) As Double()
        Return st("Motion").Split(","c).Select(Function(v) Double.Parse(v, Inv)).ToArray()
    End Function

    ''' <summary>Recorded span on the device clock: from the commit (or the delayed start) to now (or the stop).</summary>
    Private Shared Sub Span(ByVal st As Dictionary(Of String, String), ByRef first As Date, ByRef last As Date)
        first = Date.Parse(st("RecordingFrom"), Inv).AddSeconds(CDbl(st("ClockOffsetSeconds")))
        last = DeviceNow(st)
        Dim startAt = UInteger.Parse(st("DelayStart")), stopAt = UInteger.Parse(st("DelayStop"))
        If startAt = NEVER Then last = first
        If startAt <> 0 AndAlso startAt <> NEVER AndAlso FromPacked(startAt) > first Then first = FromPacked(startAt)
        If stopAt <> 0 AndAlso stopAt <> NEVER AndAlso FromPacked(stopAt) < last Then last = FromPacked(stopAt)
        If last < first Then last = first
    End Sub

    Public Shared Function OmGetDataRange(ByVal id As Integer, ByRef blockSize As Integer, ByRef offsetBlocks As Integer, ByRef numBlocks As Integer, ByRef startTime As UInteger, ByRef endTime As UInteger) As Integer
        Dim first, last As Date, rate As Integer
        Dim r = Dev(id, False, Function(st)
                                   Span(st, first, last) : rate = CInt(st("Rate")) : Return OM_OK
                               End Function)
        If r < 0 Then Return r
        blockSize = 512 : offsetBlocks = 2 : numBlocks = CInt(Math.Ceiling((last - first).TotalSeconds * rate / 120))
        startTime = ToPacked(first) : endTime = ToPacked(last)
        Return OM_OK
    End Function

    ''' <summary>An open reader: blocks of up to 120 samples stepping through the recorded span, skipping pauses.</summary>
    Private Class DataReader
        Public First, NextTime, Last, BlockTime As Date, Rate As Integer, Motion As Double()
        Public Pauses As New List(Of Tuple(Of Date, Date))
        Public Buffer As IntPtr = Marshal.AllocHGlobal(120 * 6)
        Function Paused(ByVal t As Date) As Boolean
            Return Pauses.Any(Function(p) t >= p.Item1 AndAlso t < p.Item2)
        End Function
    End Class
    Private Shared ReadOnly readers As New Dictionary(Of Integer, DataReader)
    Private Shared nextHandle As Integer = 1

    ''' <summary>Pauses (state key Pauses) are "yyyy-MM-ddTHH:mm:ss+minutes" items, comma-separated: times the device
    ''' did not record.</summary>
    Public Shared Function OmReaderOpenDeviceData(ByVal id As Integer) As IntPtr
        Dim rd As New DataReader()
        If Dev(id, False, Function(st)
                              Span(st, rd.First, rd.Last) : rd.NextTime = rd.First : rd.Rate = CInt(st("Rate")) : rd.Motion = Motion(st)
                              For Each p In st("Pauses").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                                  Dim from = Date.Parse(p.Split("+"c)(0), Inv)
                                  rd.Pauses.Add(Tuple.Create(from, from.AddMinutes(CDbl(p.Split("+"c)(1)))))
                              Next
                              Return OM_OK
                          End Function) < 0 Then Return IntPtr.Zero
        SyncLock readers
            readers(nextHandle) = rd : nextHandle += 1
            Return New IntPtr(nextHandle - 1)
        End SyncLock
    End Function
    Private Shared Function Rd(ByVal h As IntPtr) As DataReader
        SyncLock readers
            Dim r As DataReader = Nothing
            If Not readers.TryGetValue(h.ToInt32(), r) Then Throw New ArgumentException("Invalid reader handle")
            Return r
        End SyncLock
    End Function
    Public Shared Function OmReaderDataRange(ByVal h As IntPtr, ByRef blockSize As Integer, ByRef offsetBlocks As Integer, ByRef numBlocks As Integer, ByRef startTime As UInteger, ByRef endTime As UInteger) As Integer
        If h = IntPtr.Zero Then Return OM_E_INVALID_ARG
        Dim r = Rd(h)
        blockSize = 512 : offsetBlocks = 2 : numBlocks = CInt(Math.Ceiling((r.Last - r.First).TotalSeconds * r.Rate / 120))
        startTime = ToPacked(r.First) : endTime = ToPacked(r.Last)
        Return OM_OK
    End Function
    Public Shared Function OmReaderNextBlock(ByVal h As IntPtr) As Integer
        Dim r = Rd(h)
        Do While r.Paused(r.NextTime)
            r.NextTime = r.Pauses.First(Function(p) r.NextTime >= p.Item1 AndAlso r.NextTime < p.Item2).Item2
        Loop
        Dim stepTicks = TimeSpan.TicksPerSecond \ r.Rate
        Dim values(120 * 3 - 1) As Short, n = 0
        r.BlockTime = r.NextTime
        Do While n < 120 AndAlso r.NextTime < r.Last AndAlso Not r.Paused(r.NextTime)
            Array.Copy(Sample(r.Motion, r.First, r.NextTime, r.NextTime.Ticks \ stepTicks), 0, values, n * 3, 3)
            n += 1 : r.NextTime = r.NextTime.AddTicks(stepTicks)
        Loop
        Marshal.Copy(values, 0, r.Buffer, n * 3)
        Return n
    End Function
    Public Shared Function OmReaderBuffer(ByVal h As IntPtr) As IntPtr
        Return Rd(h).Buffer
    End Function
    Public Shared Function OmReaderTimestamp(ByVal h As IntPtr, ByVal index As Integer, ByRef fractional As UShort) As UInteger
        Dim r = Rd(h)
        Dim t = r.BlockTime.AddTicks(index * (TimeSpan.TicksPerSecond \ r.Rate))
        fractional = CUShort((t.Ticks Mod TimeSpan.TicksPerSecond) * 65536 \ TimeSpan.TicksPerSecond)
        Return ToPacked(t)
    End Function
    ''' <summary>Block temperature in m°C: about 31 °C by day, 27 °C at night.</summary>
    Public Shared Function OmReaderGetValue(ByVal h As IntPtr, ByVal valueType As OM_READER_VALUE_TYPE) As Integer
        Dim r = Rd(h)
        If valueType <> OM_READER_VALUE_TYPE.OM_VALUE_TEMPERATURE_MC Then Return OM_E_INVALID_ARG
        Return 29000 + CInt(2000 * Math.Sin((r.BlockTime.TimeOfDay.TotalHours - 9) / 24 * 2 * Math.PI))
    End Function
    Public Shared Sub OmReaderClose(ByVal h As IntPtr)
        SyncLock readers
            Dim r As DataReader = Nothing
            If readers.TryGetValue(h.ToInt32(), r) Then Marshal.FreeHGlobal(r.Buffer) : readers.Remove(h.ToInt32())
        End SyncLock
    End Sub
End Class
