' Stands in for the MelraLia COM component (the Spectrum dock driver): Class_Main, Class_DenverLogger and Class_Subject
' of 002's interfaces, found by VB's CreateObject through their ProgIds. It is a dock with one Spectrum logger whose
' state persists in a key=value file, setting MELRALIA_STATE (environment variable first, then appSettings; default
' spectrum.state in the working directory). Register (licence registration) always refuses and stores nothing.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports MelraLia

<ProgId("MelraLia.Class_Subject")>
Public Class Subject
    Implements Class_Subject
    Public Property Height As Single Implements Class_Subject.Height
    Public Property Weight As Single Implements Class_Subject.Weight
    Public Property Age As Integer Implements Class_Subject.Age
    Public Property Gender As String = "" Implements Class_Subject.Gender
    Public Property Identity As String = "" Implements Class_Subject.Identity
End Class

''' <summary>A logger's header and, after Retrieve, its data, as the dock read them.</summary>
<ProgId("MelraLia.Class_DenverLogger")>
Public Class Logger
    Implements Class_DenverLogger
    Public Property EpochLength As Short Implements Class_DenverLogger.EpochLength
    Public Property StartTimeGMT As Date Implements Class_DenverLogger.StartTimeGMT
    Public Property EndTimeGMT As Date Implements Class_DenverLogger.EndTimeGMT
    Public Property BatteryDate As Date Implements Class_DenverLogger.BatteryDate
    Friend Activity, Wrist As Array, Used, Count, ResetCount As Integer, Serial As String = "", ModelName As String = "", Life As Single
    Public ReadOnly Property ActivityArray As Array Implements Class_DenverLogger.ActivityArray
        Get
            Return Activity
        End Get
    End Property
    Public ReadOnly Property WristStatusArray As Array Implements Class_DenverLogger.WristStatusArray
        Get
            Return Wrist
        End Get
    End Property
    Public ReadOnly Property BytesUsed As Integer Implements Class_DenverLogger.BytesUsed
        Get
            Return Used
        End Get
    End Property
    Public ReadOnly Property Samples As Integer Implements Class_DenverLogger.Samples
        Get
            Return Count
        End Get
    End Property
    Public ReadOnly Property SerialNumber As String Implements Class_DenverLogger.SerialNumber
        Get
            Return Serial
        End Get
    End Property
    Public ReadOnly Property Resets As Integer Implements Class_DenverLogger.Resets
        Get
            Return ResetCount
        End Get
    End Property
    Public ReadOnly Property Model As String Implements Class_DenverLogger.Model
        Get
            Return ModelName
        End Get
    End Property
    Public ReadOnly Property BattLifeRemaining As Single Implements Class_DenverLogger.BattLifeRemaining
        Get
            Return Life
        End Get
    End Property
End Class

''' <summary>The dock. Logger times are local times counted in seconds from 1970; the logger clock runs
''' ClockOffsetSeconds ahead of this machine's.</summary>
<ProgId("MelraLia.Class_Main")>
Public Class Dock
    Implements Class_Main
    Private Shared ReadOnly Epoch1970 As New Date(1970, 1, 1)
    Public Property MaxCommunicationRetries As Short = 3 Implements Class_Main.MaxCommunicationRetries
    Public Property LegacyClearMemoryOnConfigure As Boolean Implements Class_Main.LegacyClearMemoryOnConfigure

    Private Shared Function StatePath() As String
        Dim v = Environment.GetEnvironmentVariable("MELRALIA_STATE")
        If String.IsNullOrEmpty(v) Then v = ConfigurationManager.AppSettings("MELRALIA_STATE")
        Return If(String.IsNullOrEmpty(v), "spectrum.state", v)
    End Function

    ''' <summary>The state; a new logger has been recording 1-minute epochs for three days of a 14-day run.</summary>
    Private Function Load() As Dictionary(Of String, String)
        Dim start = DateToLoggerSeconds(Now.AddDays(-3))
        Dim st As New Dictionary(Of String, String) From {
            {"DockConnected", "1"}, {"LoggerPresent", "1"}, {"CorruptConfig", "0"}, {"CommErrors", "0"}, {"Serial", "S0012345"},
            {"Model", "Spectrum"}, {"EpochSeconds", "60"}, {"ClockOffsetSeconds", "0"}, {"Start", start.ToString()},
            {"End", (start + 14 * 86400).ToString()}, {"Identity", "S0012345"}, {"Age", "40"}, {"Gender", "M"},
            {"BatteryDate", Now.AddDays(-20).ToString("yyyy-MM-dd")}, {"BattLifeDays", "160"}, {"LowBattery", "0"},
            {"Resets", "0"}, {"CapacityEpochs", "43200"}}
        If File.Exists(StatePath()) Then
            For Each line In File.ReadAllLines(StatePath())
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

    Private Function LoggerNow(ByVal st As Dictionary(Of String, String)) As Integer
        Return DateToLoggerSeconds(Now) + CInt(st("ClockOffsetSeconds"))
    End Function

    Private Function SampleCount(ByVal st As Dictionary(Of String, String)) As Integer
        Dim start = CInt(st("Start"))
        If start = 0 Then Return 0
        Dim span = Math.Min(LoggerNow(st), CInt(st("End"))) - start
        Return Math.Max(0, Math.Min(CInt(st("CapacityEpochs")), span \ CInt(st("EpochSeconds"))))
    End Function

    ''' <summary>A comm error left in the state (CommErrors) is reported once per call as 3001, "No Chars RX".</summary>
    Private Shared Function CommError(ByVal st As Dictionary(Of String, String)) As Boolean
        If CInt(st("CommErrors")) <= 0 Then Return False
        st("CommErrors") = (CInt(st("CommErrors")) - 1).ToString()
        Save(st)
        Return True
    End Function

    Private Function Status(ByVal st As Dictionary(Of String, String), ByRef longStatus As String) As String
        Dim s As String, nowL = LoggerNow(st), start = CInt(st("Start"))
        If st("DockConnected") <> "1" Then
            s = "Dock Not Connected" : longStatus = "No dock answered on the USB ports."
        ElseIf st("LoggerPresent") <> "1" Then
            s = "Logger Not Found" : longStatus = "The dock is empty."
        ElseIf st("CorruptConfig") = "1" Then
            s = "Error: Corrupted Logger Configuration" : longStatus = "The logger's configuration failed its check; configure it again."
        ElseIf start = 0 Then
            s = "Ready to Configure" : longStatus = "The logger holds no recording."
        ElseIf nowL < start Then
            s = "Waiting for Delayed Start" : longStatus = "Recording starts at " & LoggerSecondsToDate(start).ToString("g", CultureInfo.InvariantCulture) & "."
        ElseIf st("LowBattery") = "1" Then
            s = "Ready for Download (low battery)" : longStatus = "The battery ran low and recording stopped."
        ElseIf SampleCount(st) >= CInt(st("CapacityEpochs")) Then
            s = "Ready for Download (memory full)" : longStatus = "The memory is full."
        ElseIf nowL >= CInt(st("End")) Then
            s = "Ready for Download (data collection stopped)" : longStatus = "The recording has ended."
        Else
            s = "Collecting Data" : longStatus = "Recording, " & SampleCount(st) & " epochs so far."
        End If
        Return s
    End Function

    Private Function Header(ByVal st As Dictionary(Of String, String)) As Logger
        Dim n = SampleCount(st)
        Return New Logger With {.EpochLength = CShort(st("EpochSeconds")), .Serial = st("Serial"), .ModelName = st("Model"),
            .Count = n, .Used = n * 2, .ResetCount = CInt(st("Resets")), .Life = CSng(st("BattLifeDays")),
            .BatteryDate = Date.ParseExact(st("BatteryDate"), "yyyy-MM-dd", CultureInfo.InvariantCulture),
            .StartTimeGMT = LoggerSecondsToDate(CInt(st("Start"))).ToUniversalTime(), .EndTimeGMT = LoggerSecondsToDate(CInt(st("End"))).ToUniversalTime()}
    End Function

    Public Function GetStatus(LoggerType As enmLoggerPointer, ByRef SimpleStatus As String, ByRef LongStatus As String, ByRef ActiwatchData As Class_DenverLogger, ByRef Subject As Class_Subject, Optional ByRef BatteryLifeRemaining As Single = 0) As Integer Implements Class_Main.GetStatus
        Dim st = Load()
        If CommError(st) Then Return 3001
        SimpleStatus = Status(st, LongStatus)
        If SimpleStatus = "Dock Not Connected" OrElse SimpleStatus = "Logger Not Found" Then Return 0
        ActiwatchData = Header(st)
        Subject = New Subject With {.Identity = st("Identity"), .Age = CInt(st("Age")), .Gender = st("Gender")}
        BatteryLifeRemaining = CSng(st("BattLifeDays"))
        Return If(CInt(st("Resets")) > 0, 10026, 0)
    End Function

    ''' <summary>Reads the recording: one activity count and one wrist flag (1 on, 0 off) per epoch, made from the epoch's
    ''' time of day (off the wrist 02:00-02:30, active by day). With ReconfigureAfterRetrieve the logger starts afresh.</summary>
    Public Function Retrieve(LoggerType As enmLoggerPointer, ByRef ActiwatchData As Class_DenverLogger, ByRef Subject As Class_Subject, ByRef DecodeResult As enmDecodeResult, Optional ByRef LowBatteryDetected As Boolean = False, Optional ByRef XMLfilePath As String = "", Optional IgnoreWarnings As Boolean = False, Optional ReconfigureAfterRetrieve As Boolean = True, Optional AppendData As Boolean = True) As Integer Implements Class_Main.Retrieve
        Dim st = Load()
        If CommError(st) Then Return 3001
        If st("DockConnected") <> "1" OrElse st("LoggerPresent") <> "1" Then Return 10003
        Dim lg = Header(st), n = lg.Count, epoch = CInt(st("EpochSeconds")), start = CInt(st("Start"))
        Dim act(n - 1) As Integer, wrist(n - 1) As Integer
        For i = 0 To n - 1
            Dim t = LoggerSecondsToDate(start + i * epoch)
            wrist(i) = If(t.Hour = 2 AndAlso t.Minute < 30, 0, 1)
            act(i) = If(wrist(i) = 0, 0, CInt((CLng(i) * 2654435761L >> 8) Mod 50) + If(t.Hour >= 7 AndAlso t.Hour < 22, 200, 5))
        Next
        lg.Activity = act : lg.Wrist = wrist
        ActiwatchData = lg
        Subject = New Subject With {.Identity = st("Identity"), .Age = CInt(st("Age")), .Gender = st("Gender")}
        LowBatteryDetected = st("LowBattery") = "1"
        DecodeResult = If(n > 0, enmDecodeResult.Decoded, enmDecodeResult.None)
        If ReconfigureAfterRetrieve AndAlso start <> 0 Then
            Dim length = CInt(st("End")) - start
            st("Start") = LoggerNow(st).ToString() : st("End") = (LoggerNow(st) + length).ToString()
            Save(st)
        End If
        If n = 0 Then Return 10015
        Return If(CInt(st("Resets")) > 0, 10026, 0)
    End Function

    ''' <summary>Sets the logger clock to LoggerLocalSetTime, the subject and epoch, and a recording from
    ''' DataCollectionLocalStartTime to DataCollectionLocalEndTime; clears the memory.</summary>
    Public Function Configure(LoggerType As enmLoggerPointer, AcquisitionMode As enmDenverLoggingMode, EpochLength As Integer, Subject As Class_Subject, Optional TimeZoneAbbrev As String = "", Optional AutoDSTadjust As Boolean = True, Optional LoggerLocalSetTime As Integer = 0, Optional DataCollectionLocalStartTime As Integer = 0, Optional DataCollectionLocalEndTime As Integer = 0, Optional DateFormat As enmDateFormat = enmDateFormat.DateFormat_MMDD, Optional TimeFormat As enmTimeFormat = enmTimeFormat.TimeFormat_12hourAMPM, Optional ByRef BatteryLifeRemaining As Single = 0, Optional ByRef DeviceSerialNumber As String = "") As Integer Implements Class_Main.Configure
        Dim st = Load()
        If CommError(st) Then Return 3001
        If st("DockConnected") <> "1" OrElse st("LoggerPresent") <> "1" Then Return 10003
        If Array.IndexOf({15, 30, 60, 120, 300}, EpochLength) < 0 Then Return 10006
        If DataCollectionLocalStartTime < LoggerLocalSetTime Then Return 10007
        If DataCollectionLocalEndTime <= DataCollectionLocalStartTime Then Return 10023
        If Subject Is Nothing Then Return 10014
        st("ClockOffsetSeconds") = (LoggerLocalSetTime - DateToLoggerSeconds(Now)).ToString()
        st("EpochSeconds") = EpochLength.ToString()
        st("Start") = DataCollectionLocalStartTime.ToString() : st("End") = DataCollectionLocalEndTime.ToString()
        st("Identity") = Subject.Identity : st("Age") = Subject.Age.ToString() : st("Gender") = Subject.Gender
        st("CorruptConfig") = "0" : st("Resets") = "0"
        Save(st)
        BatteryLifeRemaining = CSng(st("BattLifeDays"))
        DeviceSerialNumber = st("Serial")
        Return 0
    End Function

    Public Function LoggerSecondsToDate(LoggerSeconds1970 As Integer) As Date Implements Class_Main.LoggerSecondsToDate
        Return Epoch1970.AddSeconds(LoggerSeconds1970)
    End Function
    Public Function DateToLoggerSeconds(TheDate As Date) As Integer Implements Class_Main.DateToLoggerSeconds
        Return CInt(Math.Floor((TheDate - Epoch1970).TotalSeconds))
    End Function

    ''' <summary>Licence registration: this stand-in has no licence to give, so it always answers 10004 "Not Registered".</summary>
    Public Function Register(RegistrationName As String, RegistrationKey As String) As Integer Implements Class_Main.Register
        Return 10004
    End Function
    Public Sub AbortComms() Implements Class_Main.AbortComms
    End Sub
End Class
