' Stands in for the MelraLia COM component (Spectrum dock and logger): Class_Main, Class_DenverLogger, Class_Subject.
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

<ProgId("MelraLia.Class_DenverLogger")>
Public Class Logger
    Implements Class_DenverLogger
    Public Property EpochLength As Short Implements Class_DenverLogger.EpochLength
    Public Property StartTimeGMT As Date Implements Class_DenverLogger.StartTimeGMT
    Public Property EndTimeGMT As Date Implements Class_DenverLogger.EndTimeGMT
    Public Property BatteryDate As Date Implements Class_DenverLogger.BatteryDate
    Public Property ActivityArray As Array
    Public Property WristStatusArray As Array
    Public Property BytesUsed As Integer
    Public Property Samples As Integer
    Public Property SerialNumber As String = ""
    Public Property Resets As Integer
    Public Property Model As String = ""
    Public Property BattLifeRemaining As Single
    Private ReadOnly Property IActivityArray As Array Implements Class_DenverLogger.ActivityArray
        Get
            Return ActivityArray
        End Get
    End Property
    Private ReadOnly Property IWristStatusArray As Array Implements Class_DenverLogger.WristStatusArray
        Get
            Return WristStatusArray
        End Get
    End Property
    Private ReadOnly Property IBytesUsed As Integer Implements Class_DenverLogger.BytesUsed
        Get
            Return BytesUsed
        End Get
    End Property
    Private ReadOnly Property ISamples As Integer Implements Class_DenverLogger.Samples
        Get
            Return Samples
        End Get
    End Property
    Private ReadOnly Property ISerialNumber As String Implements Class_DenverLogger.SerialNumber
        Get
            Return SerialNumber
        End Get
    End Property
    Private ReadOnly Property IResets As Integer Implements Class_DenverLogger.Resets
        Get
            Return Resets
        End Get
    End Property
    Private ReadOnly Property IModel As String Implements Class_DenverLogger.Model
        Get
            Return Model
        End Get
    End Property
    Private ReadOnly Property IBattLifeRemaining As Single Implements Class_DenverLogger.BattLifeRemaining
        Get
            Return BattLifeRemaining
        End Get
    End Property
End Class

<ProgId("MelraLia.Class_Main")>
Public Class Dock
    Implements Class_Main
    Public Property MaxCommunicationRetries As Short Implements Class_Main.MaxCommunicationRetries
    Public Property LegacyClearMemoryOnConfigure As Boolean Implements Class_Main.LegacyClearMemoryOnConfigure

    Public Function Configure(LoggerType As enmLoggerPointer, AcquisitionMode As enmDenverLoggingMode, EpochLength As Integer, Subject As Class_Subject, Optional TimeZoneAbbrev As String = "", Optional AutoDSTadjust As Boolean = True, Optional LoggerLocalSetTime As Integer = 0, Optional DataCollectionLocalStartTime As Integer = 0, Optional DataCollectionLocalEndTime As Integer = 0, Optional DateFormat As enmDateFormat = enmDateFormat.DateFormat_MMDD, Optional TimeFormat As enmTimeFormat = enmTimeFormat.TimeFormat_12hourAMPM, Optional ByRef BatteryLifeRemaining As Single = 0, Optional ByRef DeviceSerialNumber As String = "") As Integer Implements Class_Main.Configure
        Return 0
    End Function
    Public Function LoggerSecondsToDate(LoggerSeconds1970 As Integer) As Date Implements Class_Main.LoggerSecondsToDate
        Return New Date(1970, 1, 1).AddSeconds(LoggerSeconds1970)
    End Function
    Public Function DateToLoggerSeconds(TheDate As Date) As Integer Implements Class_Main.DateToLoggerSeconds
        Return CInt((TheDate - New Date(1970, 1, 1)).TotalSeconds)
    End Function
    Public Function GetStatus(LoggerType As enmLoggerPointer, ByRef SimpleStatus As String, ByRef LongStatus As String, ByRef ActiwatchData As Class_DenverLogger, ByRef Subject As Class_Subject, Optional ByRef BatteryLifeRemaining As Single = 0) As Integer Implements Class_Main.GetStatus
        Return 0
    End Function
    Public Function Retrieve(LoggerType As enmLoggerPointer, ByRef ActiwatchData As Class_DenverLogger, ByRef Subject As Class_Subject, ByRef DecodeResult As enmDecodeResult, Optional ByRef LowBatteryDetected As Boolean = False, Optional ByRef XMLfilePath As String = "", Optional IgnoreWarnings As Boolean = False, Optional ReconfigureAfterRetrieve As Boolean = True, Optional AppendData As Boolean = True) As Integer Implements Class_Main.Retrieve
        Return 0
    End Function
    Public Function Register(RegistrationName As String, RegistrationKey As String) As Integer Implements Class_Main.Register
        Return 10004
    End Function
    Public Sub AbortComms() Implements Class_Main.AbortComms
    End Sub
End Class
