' Offers a reader interface for a watch device but does no device work: TurnOff reports success,
' while every read, start, probe and configuration call reports failure. OpenReader only records
' the port, and the error queries read fields no member here assigns.
Option Explicit On

Public Class MotionLogger
    Private comPort As Integer
    Private bParseErrorFlag As Boolean
    Private Err As Integer

    Public Function TurnOff(ByVal ID As String, ByVal strDate As String, ByVal strTime As String) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' ByRef arguments come back exactly as passed, so callers must check the False result before
    ''' using info, nArray or nCount.
    ''' </summary>
    Public Function ReadDataChannel(ByVal Channel As Integer, ByRef info As WatchInfo, ByRef nArray() As Single, ByRef nCount As Integer) As Boolean
        Return False
    End Function

    Public Function ReadDataUnCompressed(ByRef info As WatchInfo, ByRef nArray() As Integer, ByRef nCount As Integer) As Boolean
        Return False
    End Function

    Public Function StartWatch(ByVal watchinfo As WatchInfo) As Boolean
        Return False
    End Function

    Public Function ReadInfo(ByRef Info As WatchInfo) As Boolean
        Return False
    End Function

    Public Function IsWatchOnReader() As Boolean
        Return False
    End Function

    Public Function IsPortAvailable(ByVal nComm As Integer) As Boolean
        Return False
    End Function

    Public Function ConfigureAndStartWatch(ByRef WatchInfo As WatchInfo) As Boolean
        Return False
    End Function

    Public Function ChangeBattery(ByVal Battery As String) As Boolean
        Return False
    End Function

    Public Function GetErrorMsg() As String
        ' No space separates text and number, so the default code 0 yields "Error code0".
        Return "Error code" & Err.ToString
    End Function

    Public Sub OpenReader(ByVal CPort As Integer)
        comPort = CPort
    End Sub
    Public Sub CloseReader()
    End Sub
    Public Sub CancelFlag(ByVal val As Boolean)
    End Sub

    Public Function bParseError() As Boolean
        ' Stays False, since bParseErrorFlag keeps its default.
        Return (bParseErrorFlag)
    End Function

End Class
