''' <summary>
''' Holds the metadata for one recording device (WatchInfo), and routes every device operation
''' through Reader to whichever of four device-specific objects is currently selected. SetWatchType
''' must be called first: it creates the matching device object and records the type string, and
''' every later method uses a Select Case on that string to pick which object's same-named member to
''' call. When no type is selected, or the type is "MotionLogger" while bEnableLogger is False,
''' nothing is delegated and each method returns its own default instead. Some of these defaults are
''' True and some are False. CloseReader tears down the device objects and clears the type, so
''' SetWatchType has to be called again before further use.
''' </summary>
Public Class WatchInfo
    Public SubjectID As String
    Public Age As Integer
    Public Gender As String
    Public Epoch As Integer
    Public SampleCount As Integer
    Public StartDate As String
    Public StartTime As String
    Public Battery As String
    Public WatchType As String
    Public SerialNumber As String
    Public Memory As Integer ' in megabytes
    Public UnitID As String
    Public RecordingTime As Integer ' seconds
    Public BatteryLife As Integer ' days
    Public WasReset As Integer ' 0 for not reset, 1 for reset battery
    Public BatteryPercent As Integer ' Seems to not always be filled in.
End Class
Public Class Reader
    ''' <summary>
    ''' Only the field matching WatchType is created by SetWatchType; the others stay Nothing unless
    ''' an earlier selection created them.
    ''' </summary>
    Public AX3 As AX3
    Public ActiWatch As Actiwatch
    Public MotionLogger As MotionLogger
    Public Spectrum As Spectrum
    ''' <summary>
    ''' Empty until SetWatchType succeeds, and reset to empty by CloseReader. While it is empty,
    ''' every dispatching method falls through to its default result.
    ''' </summary>
    Dim WatchType As String = ""
    ''' <summary>
    ''' Gates every MotionLogger call. When False, selecting "MotionLogger" still succeeds, but no
    ''' object is created and each call returns the method's default.
    ''' </summary>
    Public bEnableLogger As Boolean = False

    ''' <summary>
    ''' Only AX3 has its own device-waiting prompt; any other type, or no type, shows an ordinary
    ''' message box with the same arguments.
    ''' </summary>
    Function WaitForDeviceOrCancel(ByRef owner As Object, ByRef prompt As String, ByVal style As MsgBoxStyle, ByRef title As String) As MsgBoxResult

        Select Case WatchType
            Case "AX3"
                Return Me.AX3.WaitForDeviceOrCancel(owner, prompt, style, title)

            Case Else
                Return MsgBox(prompt, style, title)

        End Select
    End Function

    ''' <summary>
    ''' Returns True when the name is recognised or already selected. An unrecognised name returns
    ''' False and leaves the current selection unchanged.
    ''' </summary>
    Function SetWatchType(ByVal watch As String) As Boolean

        ' Reselecting the current type keeps the existing device object instead of creating a new
        ' one.
        If watch.Trim = WatchType.Trim Then
            Return True
        End If

        Select Case watch.Trim
            Case "ActiWatch"
                ActiWatch = New Actiwatch
                WatchType = watch
            Case "MotionLogger"
                WatchType = watch
                If bEnableLogger Then
                    MotionLogger = New MotionLogger
                End If
            Case "Spectrum"
                Spectrum = New Spectrum
                WatchType = watch
            Case "AX3"
                ' The earlier AX3 instance is disposed before its replacement is made, so only one
                ' is held at a time.
                If Not AX3 Is Nothing Then
                    AX3.Dispose()
                    AX3 = Nothing
                End If
                AX3 = New AX3
                WatchType = watch
            Case Else
                Return False
        End Select

        Return True
    End Function

    Function ReadDataUnCompressed(ByRef info As WatchInfo, ByRef nArray() As Integer, ByRef nCount As Integer) As Boolean

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.ReadDataUnCompressed(info, nArray, nCount)
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.ReadDataUnCompressed(info, nArray, nCount)
                End If
            Case "Spectrum"
                Return Spectrum.ReadDataUnCompressed(info, nArray, nCount)
            Case "AX3"
                Return AX3.ReadDataUnCompressed(info, nArray, nCount)
        End Select

        Return False
    End Function

    ''' <summary>
    ''' Maps the caller's channel numbers onto each device's own numbering. An unsupported channel
    ''' is not an error: it returns True with nCount set to 0.
    ''' </summary>
    Function ReadDataChannel(ByVal Channel As Integer, ByRef info As WatchInfo, ByRef nArray() As Single, ByRef nCount As Integer) As Boolean

        Dim idx As Integer
        Dim nTempArray() As Integer

        Select Case WatchType
            Case "ActiWatch"
                ' for actiwatch
                ' channel left=1, right=2, both 3
                nCount = 0
                ' Actiwatch has a single channel, so only channel 1 returns data; for example,
                ' channel 2 or 3 returns True with zero samples.
                If Channel <> 1 Then
                    Return True
                End If
                ' A one-element placeholder is enough because ReadDataUnCompressed receives the
                ' array ByRef and supplies the real data.
                ReDim nTempArray(0)
                If ActiWatch.ReadDataUnCompressed(info, nTempArray, nCount) = False Then
                    Return False
                End If

                ' The integer samples are copied into a Single array of exactly nCount elements.
                ' When nCount is 0, ReDim to -1 produces an empty array.
                ReDim nArray(nCount - 1)
                For idx = 0 To nCount - 1
                    nArray(idx) = nTempArray(idx)
                Next
                Return True

            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.ReadDataChannel(Channel, info, nArray, nCount)
                End If
            Case "Spectrum"
                ' for spectrum
                ' channel left=0, right=1, both 2
                If Channel = 1 Then
                    Channel = 0
                ElseIf Channel = 2 Then
                    Channel = 1
                Else
                    nCount = 0
                    Return True
                End If

                Return Spectrum.ReadDataChannel(Channel, info, nArray, nCount)
            Case "AX3"
                ' Channel 1 is translated to 0 here, and only 0 and 4 reach the device. For
                ' example, 1 is passed as 0, 4 is passed unchanged, and 2 returns an empty
                ' success.
                If Channel = 1 Then
                    Channel = 0
                End If
                If Channel <> 0 And Channel <> 4 Then
                    nCount = 0
                    Return True
                End If
                Return AX3.ReadDataChannel(Channel, info, nArray, nCount)
        End Select

        Return False
    End Function

    Function StartWatch(ByVal watchinfo As WatchInfo) As Boolean

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.StartWatch(watchinfo)
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.StartWatch(watchinfo)
                End If
            Case "Spectrum"
                Return Spectrum.StartWatch(watchinfo)
            Case "AX3"
                Return AX3.StartWatch(watchinfo)

        End Select

        Return False
    End Function

    Function ReadInfo(ByRef Info As WatchInfo) As Boolean

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.ReadInfo(Info)
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.ReadInfo(Info)
                End If

            Case "Spectrum"
                Return Spectrum.ReadInfo(Info)
            Case "AX3"
                Return AX3.ReadInfo(Info)

        End Select

        Return False
    End Function

    ''' <summary>
    ''' With no matching device the result is True, unlike most other methods here, which default to
    ''' False.
    ''' </summary>
    Function IsWatchOnReader() As Boolean

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.IsWatchOnReader
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.IsWatchOnReader
                End If
            Case "Spectrum"
                Return Spectrum.IsWatchOnReader
            Case "AX3"
                Return AX3.IsWatchOnReader

        End Select

        Return True
    End Function

    Function IsPortAvailable(ByVal nComm As Integer) As Boolean

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.IsPortAvailable(nComm)
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.IsPortAvailable(nComm)
                End If
            Case "Spectrum"
                Return Spectrum.IsPortAvailable(nComm)
            Case "AX3"
                ' AX3 ignores the requested port number and always checks port 0.
                Return AX3.IsPortAvailable(0)

        End Select

        Return True
    End Function

    ''' <summary>
    ''' The default result is True, so calling this with no type selected reports success without
    ''' doing anything.
    ''' </summary>
    Function ConfigureAndStartWatch(ByRef Info As WatchInfo) As Boolean

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.ConfigureAndStartWatch(Info)
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.ConfigureAndStartWatch(Info)
                End If
            Case "Spectrum"
                Return Spectrum.ConfigureAndStartWatch(Info)
            Case "AX3"
                Return AX3.ConfigureAndStartWatch(Info)

        End Select

        Return True
    End Function

    Function ChangeBattery(ByVal Battery As String) As Boolean

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.ChangeBattery(Battery)
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.ChangeBattery(Battery)
                End If
            Case "Spectrum"
                Return Spectrum.ChangeBattery(Battery)
            Case "AX3"
                Return AX3.ChangeBattery(Battery)

        End Select

        Return False
    End Function

    Function GetErrorMsg() As String

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.GetErrorMsg
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.GetErrorMsg()
                End If
            Case "Spectrum"
                Return Spectrum.GetErrorMsg()
            Case "AX3"
                Return AX3.GetErrorMsg()
        End Select

        Return "No error information available."
    End Function

    ''' <summary>
    ''' Only Actiwatch and MotionLogger use the port number; Spectrum and AX3 open their readers
    ''' without it.
    ''' </summary>
    Sub OpenReader(ByVal CPort As Integer)

        Select Case WatchType
            Case "ActiWatch"
                ActiWatch.OpenReader(CPort)
            Case "MotionLogger"
                If bEnableLogger Then
                    MotionLogger.OpenReader(CPort)
                End If
            Case "Spectrum"
                Spectrum.OpenReader()
            Case "AX3"
                AX3.OpenReader()
        End Select
    End Sub

    ''' <summary>
    ''' Closes every device object that exists, not just the selected one, so it is valid whatever
    ''' type was chosen.
    ''' </summary>
    Sub CloseReader()

        If Not ActiWatch Is Nothing Then
            ActiWatch.CloseReader()
            ActiWatch = Nothing
        End If

        ' The MotionLogger object is closed only while logging is enabled, and unlike the other
        ' device objects it is not set to Nothing here.
        If Not MotionLogger Is Nothing Then
            If bEnableLogger Then
                MotionLogger.CloseReader()
            End If
        End If

        If Not Spectrum Is Nothing Then
            Spectrum.CloseReader()
            Spectrum = Nothing
        End If

        ' AX3 is both closed and disposed, matching how SetWatchType disposes an earlier instance
        ' before replacing it.
        If Not AX3 Is Nothing Then
            AX3.CloseReader()
            AX3.Dispose()
            AX3 = Nothing
        End If

        ' Clearing the type makes later calls fall back to their defaults until SetWatchType is
        ' called again.
        WatchType = ""
    End Sub

    Sub CancelFlag(ByVal val As Boolean)

        Select Case WatchType
            Case "ActiWatch"
                ActiWatch.CancelFlag(val)
            Case "MotionLogger"
                If bEnableLogger Then
                    MotionLogger.CancelFlag(val)
                End If
            Case "Spectrum"
                Spectrum.CancelFlag(val)
            Case "AX3"
                AX3.CancelFlag(val)
        End Select
    End Sub

    ''' <summary>
    ''' Only AX3 has a power-off operation; for the other types this call has no effect.
    ''' </summary>
    Sub TurnOff()

        Select Case WatchType
            Case "ActiWatch"
                ' do nothing
            Case "MotionLogger"
                ' do nothing
            Case "Spectrum"
                ' do nothing
            Case "AX3"
                AX3.TurnOff()
        End Select
    End Sub

    Function bParseError() As Boolean

        Select Case WatchType
            Case "ActiWatch"
                Return ActiWatch.bParseError
            Case "MotionLogger"
                If bEnableLogger Then
                    Return MotionLogger.bParseError
                End If
            Case "Spectrum"
                Return Spectrum.bParseError
            Case "AX3"
                Return AX3.bParseError

        End Select

        Return False
    End Function

End Class
