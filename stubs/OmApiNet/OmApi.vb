' Stands in for OmApiNet.OmApi, the .NET API of the AX3 USB accelerometer that 003's AX3.vb calls.
Imports System.Runtime.InteropServices

Public Class OmApi
    Public Enum OM_LED_ENUM
        OM_LED_OFF = 0
        OM_LED_BLUE = 1
        OM_LED_GREEN = 2
        OM_LED_RED = 4
        OM_LED_ON = 7
        OM_LED_BUSY = 5
        OM_LED_ERROR = 4
    End Enum
    Public Enum OM_ECC
        OM_ECC_OFF = 0
        OM_ECC_ON = 1
    End Enum
    Public Enum OM_ERASE_LEVEL
        OM_ERASE_NONE = 0
        OM_ERASE_DELETE = 1
        OM_ERASE_QUICKFORMAT = 2
        OM_ERASE_WIPE = 3
    End Enum
    Public Enum OM_READER_VALUE_TYPE
        OM_VALUE_DEVICEID = 3
        OM_VALUE_SESSIONID = 4
        OM_VALUE_TEMPERATURE_MC = 11
    End Enum
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmDeviceCallback(ByVal reference As IntPtr, ByVal deviceId As Integer, ByVal status As Integer)
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmDownloadCallback(ByVal reference As IntPtr, ByVal deviceId As Integer, ByVal status As Integer, ByVal value As Integer)
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub OmLogCallback(ByVal reference As IntPtr, ByVal message As String)

    Public Const OM_OK As Integer = 0
    Public Shared Function OM_FAILED(ByVal v As Integer) As Boolean
        Return v < 0
    End Function
    Public Shared Function OmErrorString(ByVal v As Integer) As String
        Return "Error " & v
    End Function
    Public Shared Function OmSetDeviceCallback(ByVal cb As OmDeviceCallback, ByVal reference As IntPtr) As Integer
        Return 0
    End Function
    Public Shared Function OmSetDownloadCallback(ByVal cb As OmDownloadCallback, ByVal reference As IntPtr) As Integer
        Return 0
    End Function
    Public Shared Function OmSetLogCallback(ByVal cb As OmLogCallback, ByVal reference As IntPtr) As Integer
        Return 0
    End Function
    Public Shared Function OmStartup(ByVal version As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmShutdown() As Integer
        Return 0
    End Function
    Public Shared Function OmGetDeviceIds(ByVal ids As Integer(), ByVal max As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmIsLocked(ByVal id As Integer, ByRef hasLock As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmUnlock(ByVal id As Integer, ByVal code As UShort) As Integer
        Return 0
    End Function
    Public Shared Function OmSetLock(ByVal id As Integer, ByVal code As UShort) As Integer
        Return 0
    End Function
    Public Shared Function OmSetLed(ByVal id As Integer, ByVal led As OM_LED_ENUM) As Integer
        Return 0
    End Function
    Public Shared Function OmSetDelays(ByVal id As Integer, ByVal startTime As UInteger, ByVal stopTime As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OmGetSessionId(ByVal id As Integer, ByRef sessionId As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OmSetSessionId(ByVal id As Integer, ByVal sessionId As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OmGetVersion(ByVal id As Integer, ByRef firmware As Integer, ByRef hardware As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmGetBatteryHealth(ByVal id As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmGetBatteryLevel(ByVal id As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmGetDataRange(ByVal id As Integer, ByRef blockSize As Integer, ByRef offsetBlocks As Integer, ByRef numBlocks As Integer, ByRef startTime As UInteger, ByRef endTime As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OM_DATETIME_YEAR(ByVal t As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OM_DATETIME_MONTH(ByVal t As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OM_DATETIME_DAY(ByVal t As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OM_DATETIME_HOURS(ByVal t As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OM_DATETIME_MINUTES(ByVal t As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OM_DATETIME_SECONDS(ByVal t As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OM_DATETIME_FROM_YMDHMS(ByVal y As Integer, ByVal mo As Integer, ByVal d As Integer, ByVal h As Integer, ByVal mi As Integer, ByVal s As Integer) As UInteger
        Return 0
    End Function
    Public Shared Function OmSetTime(ByVal id As Integer, ByVal t As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OmSetMetadata(ByVal id As Integer, ByVal metadata As String, ByVal size As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmSetAccelConfig(ByVal id As Integer, ByVal rate As Integer, ByVal range As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmSetEcc(ByVal id As Integer, ByVal state As OM_ECC) As Integer
        Return 0
    End Function
    Public Shared Function OmEraseDataAndCommit(ByVal id As Integer, ByVal level As OM_ERASE_LEVEL) As Integer
        Return 0
    End Function
    Public Shared Function OmGetAccelerometer(ByVal id As Integer, ByRef x As Integer, ByRef y As Integer, ByRef z As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmSelfTest(ByVal id As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmGetMemoryHealth(ByVal id As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmCancelDownload(ByVal id As Integer) As Integer
        Return 0
    End Function
    Public Shared Function OmReaderOpenDeviceData(ByVal id As Integer) As IntPtr
        Return IntPtr.Zero
    End Function
    Public Shared Function OmReaderDataRange(ByVal h As IntPtr, ByRef blockSize As Integer, ByRef offsetBlocks As Integer, ByRef numBlocks As Integer, ByRef startTime As UInteger, ByRef endTime As UInteger) As Integer
        Return 0
    End Function
    Public Shared Function OmReaderNextBlock(ByVal h As IntPtr) As Integer
        Return 0
    End Function
    Public Shared Function OmReaderBuffer(ByVal h As IntPtr) As IntPtr
        Return IntPtr.Zero
    End Function
    Public Shared Function OmReaderTimestamp(ByVal h As IntPtr, ByVal index As Integer, ByRef fractional As UShort) As UInteger
        Return 0
    End Function
    Public Shared Function OmReaderGetValue(ByVal h As IntPtr, ByVal valueType As OM_READER_VALUE_TYPE) As Integer
        Return 0
    End Function
    Public Shared Sub OmReaderClose(ByVal h As IntPtr)
    End Sub
End Class
