''' <summary>
''' Drives a wrist recorder that sits on a serial reader, using an MSComm control that OpenReader or
''' IsPortAvailable must create and whose port number they set. Most public operations clear the
''' error state, open the port at 600 baud, and send "***" commands one character at a time. Each
''' echoed character must match what was sent, and each command gets a text reply that ends in
''' "&gt;". The operations then close the port again, and failures add lines to ErrorMsg instead of
''' throwing. Configuration replies are parsed by parseInfo and read back after writes to verify
''' them. Recorded samples are read as 16 binary pages at 4800 baud, with a checksum check for some
''' watch types, and can be expanded through the values table.
''' </summary>
Public Class Actiwatch


    ''' <summary>
    ''' Set to True by parseInfo whenever the configuration reply is corrupt; every public operation
    ''' except ValidateInfo's callers resets it on entry, so it describes only the latest call.
    ''' </summary>
    Public bParseError As Boolean

    ''' <summary>
    ''' Accumulates one line per failure through AddErrorMsg, so a single failed call can leave both
    ''' an inner message (such as an echo mismatch) and the caller's summary.
    ''' </summary>
    Private ErrorMsg As String
    ''' <summary>
    ''' Polled by ReadData before it starts and between blocks and pages; it stays set until
    ''' CancelFlag(False), so later ReadData calls return False at once.
    ''' </summary>
    Private Cancel As Boolean = False

    ''' <summary>
    ''' Used as the receive buffer size when OpenPort configures the control.
    ''' </summary>
    Const Size = 4096
    ''' <summary>
    ''' Nothing until OpenReader or IsPortAvailable runs; OpenPort reads its PortOpen property
    ''' first, so one of those must be called before any port operation.
    ''' </summary>
    Private m_CommPort As MSCommLib.MSCommClass
    ''' <summary>
    ''' Collects every character read back while a string is sent, including anything ClearBuffer
    ''' drains between characters; OutputString returns it for comparison with the command.
    ''' </summary>
    Private SentEcho As String
    Private ComPort As Integer
    ''' <summary>
    ''' Holds the echo of the last command and is then overwritten with the "&gt;"-terminated reply
    ''' that parseInfo and ReadByte consume.
    ''' </summary>
    Private CommandOutput As String
    ''' <summary>
    ''' Lookup table of 256 expanded values indexed by a stored sample byte, filled once by
    ''' InitCompressionArray.
    ''' </summary>
    Private values(255) As Integer
    Private bInitCompressionArray As Boolean = False


    ''' <summary>
    ''' Reply lines are separated by carriage returns; parseInfo addresses them by index.
    ''' </summary>
    Private delim() As Char = {ControlChars.Cr}
    Private sdelim() As Char = " ".ToCharArray
    ''' <summary>
    ''' Configuration text may carry padding spaces and null characters, both stripped from the
    ''' subject line.
    ''' </summary>
    Private trimchars() As Char = {" "c, ControlChars.NullChar}

    Sub New()


    End Sub

    ''' <summary>
    ''' Passing True makes a running or later ReadData stop at its next check and return False.
    ''' </summary>
    Public Sub CancelFlag(ByVal flag As Boolean)

        Cancel = flag

    End Sub

    Public Function GetErrorMsg() As String

        Return ErrorMsg

    End Function

    ''' <summary>
    ''' Only creates the control and records the port number; the port itself is opened and closed
    ''' inside each operation.
    ''' </summary>
    Public Sub OpenReader(ByVal CPort As Integer)
        If Not (m_CommPort Is Nothing) Then
            CloseReader()
        End If
        ComPort = CPort
        m_CommPort = New MSCommLib.MSCommClass

    End Sub

    ''' <summary>
    ''' After this, another OpenReader is needed before any operation, because m_CommPort is
    ''' Nothing.
    ''' </summary>
    Public Sub CloseReader()

        bParseError = False
        ErrorMsg = ""
        ClosePort()
        m_CommPort = Nothing

    End Sub

    ''' <summary>
    ''' Replaces the control just as OpenReader does and sets ComPort even when the test fails.
    ''' Opening with bflag False waits for no reply, so this checks only that the port can be opened
    ''' at 600 baud, not that a watch answers.
    ''' </summary>
    Public Function IsPortAvailable(ByVal nComm As Integer) As Boolean

        bParseError = False
        ErrorMsg = ""
        If Not (m_CommPort Is Nothing) Then
            CloseReader()
        End If
        ComPort = nComm
        m_CommPort = New MSCommLib.MSCommClass
        Try

            OpenPort(ComPort, 600, False)
            ClosePort()
            IsPortAvailable = True

        Catch E As Exception
            AddErrorMsg("Finding port failed - " & E.Message)
            IsPortAvailable = False
        End Try

    End Function

    ''' <summary>
    ''' The inner handler returns False without a message for timeouts such as "No Watch On Reader";
    ''' only an echo mismatch inside OutputCommand leaves text in ErrorMsg.
    ''' </summary>
    Public Function IsWatchOnReader() As Boolean

        bParseError = False
        ErrorMsg = ""
        Try

            Try

                OpenPort(ComPort, 600, True)
                If Not OutputCommand("***C") Then
                    ClosePort()
                    Return False
                End If
                ClosePort()

                Return True

            Catch ex As Exception
                ClosePort()
                Return False
            End Try

        Catch E As Exception

            AddErrorMsg("Finding watch failed - " & E.Message)
            IsWatchOnReader = False
        End Try

    End Function

    ''' <summary>
    ''' Sends the configuration query "***C" and parses its reply into Info. A parse failure closes
    ''' the port and rethrows so the outer handler records the message; ClosePort tolerates the
    ''' second close.
    ''' </summary>
    Public Function ReadInfo(ByRef Info As WatchInfo) As Boolean

        bParseError = False
        ErrorMsg = ""
        Try
            OpenPort(ComPort, 600, True)
            If Not OutputCommand("***C") Then
                ClosePort()
                Return False
            End If

            Try
                parseInfo(CommandOutput, Info)
                ClosePort()
                Return True
            Catch ex As Exception
                ClosePort()
                Throw ex
            End Try

        Catch E As Exception

            ClosePort()
            AddErrorMsg("Reading configuration failed - " & E.Message)
            ReadInfo = False

        End Try

    End Function

    ''' <summary>
    ''' Performs no port I/O; it checks that the epoch is 4, that UnitID is a known three-character
    ''' prefix followed by a number from 1 to 65535, and that SubjectID equals UnitID.
    ''' </summary>
    Public Function ValidateInfo(ByVal info As WatchInfo) As Boolean

        bParseError = False
        ErrorMsg = ""

        'better also to check battery, but for now...

        If info.Epoch <> 4 Then
            AddErrorMsg("Validation failed - Invalid Epoch.")
            ValidateInfo = False
            Exit Function
        End If
        Try
            ' The suffix is converted implicitly, so a non-numeric or too-short UnitID throws into
            ' the handler and is reported as corrupted; for example "F98123" gives prefix "F98"
            ' and ID 123, which passes.
            Dim ID As Integer = info.UnitID.Substring(3)
            If ID < 1 Or ID > 65535 Or (info.UnitID.Substring(0, 3) <> "F63" And info.UnitID.Substring(0, 3) <> "F98" And info.UnitID.Substring(0, 3) <> "V96") Then
                AddErrorMsg("Validation failed - Invalid UnitID.")
                ValidateInfo = False
                Exit Function
            End If

            If info.SubjectID <> info.UnitID Then
                AddErrorMsg("Validation failed - SubjectID does not match UnitID.")
                ValidateInfo = False
                Exit Function
            End If

            ValidateInfo = True

        Catch

            AddErrorMsg("Validation failed - Configuration corrupted")
            ValidateInfo = False

        End Try


    End Function

    ''' <summary>
    ''' Sets interval, start date and start time, issues "***GU", then reads the configuration back
    ''' and compares it. No subject is written here, so the SubjectID check passes only if the watch
    ''' already holds the caller's subject.
    ''' </summary>
    Public Function StartWatch(ByVal watchinfo As WatchInfo) As Boolean

        bParseError = False
        ErrorMsg = ""

        Dim s As String
        Try
            OpenPort(ComPort, 600, True)

            ' A zero epoch becomes 4, the only value ValidateInfo accepts.
            If watchinfo.Epoch = 0 Then watchinfo.Epoch = 4
            ' "0#" always yields two digits, e.g. 4 becomes "04" and 15 stays "15".
            s = "***A" & watchinfo.Epoch.ToString("0#")
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set interval command failed.")
                StartWatch = False
                Exit Function
            End If
            ' StartDate must be "MM/dd/yy", the form parseInfo produces; it is reordered to
            ' ddMMyy, so "03/25/11" is sent as "***D250311".
            s = "***D" & watchinfo.StartDate.Substring(3, 2) & watchinfo.StartDate.Substring(0, 2) & watchinfo.StartDate.Substring(6, 2)
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set start date command failed.")
                StartWatch = False
                Exit Function
            End If
            ' StartTime must be "HH:mm"; "08:30" is sent as "***E0830".
            s = "***E" & watchinfo.StartTime.Substring(0, 2) & watchinfo.StartTime.Substring(3, 2)
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set start time command failed.")
                StartWatch = False
                Exit Function
            End If

            ' initialize free memory
            If Not OutputCommand("***GU") Then
                ClosePort()
                AddErrorMsg("Init command failed.")
                StartWatch = False
                Exit Function
            End If

            ' The read-back goes into a fresh object so the caller's values remain available for
            ' the comparison below.
            Dim watchinfotemp As New WatchInfo
            s = "***C"
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Get configuration command failed.")
                StartWatch = False
                Exit Function
            End If

            Try
                parseInfo(CommandOutput, watchinfotemp)
            Catch exint As Exception
                ClosePort()
                Throw exint
            End Try

            With watchinfotemp
                ' SubjectID is compared trimmed because parseInfo trims it; epoch, date and time
                ' must match exactly, so StartTime has to be in the same text form the watch
                ' reports.
                If .SubjectID.Trim <> watchinfo.SubjectID.Trim Or _
                    .Epoch <> watchinfo.Epoch Or _
                    .StartDate <> watchinfo.StartDate Or _
                    .StartTime <> watchinfo.StartTime Then
                    ClosePort()
                    AddErrorMsg("Configuration failed to verify")
                    StartWatch = False
                    Exit Function
                End If
            End With

            ' Assigning to a ByVal parameter does not reach the caller, so the read-back values
            ' are used only by ValidateInfo here.
            watchinfo = watchinfotemp
            ClosePort()

            StartWatch = ValidateInfo(watchinfo)

        Catch E As Exception

            ClosePort()
            AddErrorMsg("Starting watch failed - " & E.Message)
            StartWatch = False

        End Try

    End Function

    ''' <summary>
    ''' Battery must be "MM/dd/yy" and is sent as ddMMyy after "***L"; no read-back is done.
    ''' </summary>
    Public Function ChangeBattery(ByVal Battery As String) As Boolean

        bParseError = False
        ErrorMsg = ""

        Try
            OpenPort(ComPort, 600, True)
            Dim s As String
            s = "***L" & Battery.Substring(3, 2) & Battery.Substring(0, 2) & Battery.Substring(6, 2)
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set battery date command failed.")
                ChangeBattery = False
                Exit Function
            End If

            ClosePort()

            ChangeBattery = True

        Catch E As Exception

            ClosePort()
            AddErrorMsg("Change battery failed - " & E.Message)
            ChangeBattery = False

        End Try

    End Function
    ''' <summary>
    ''' Writes the subject, then interval, start date and start time, and verifies them with a
    ''' "***C" read-back. It does not issue "***GU", and on success Info is replaced by the watch's
    ''' own report.
    ''' </summary>
    Public Function ConfigureWatch(ByRef Info As WatchInfo) As Boolean

        bParseError = False
        ErrorMsg = ""


        Try
            OpenPort(ComPort, 600, True)

            Dim s As String
            ' SubjectID is padded to 16 characters but not cut; with "##" an age of 34 gives "34",
            ' 7 gives "7" and 0 gives nothing, so "F98123", 34, "M" sends "***BF98123" plus ten
            ' spaces, "34M" and a carriage return.
            s = "***B" & Info.SubjectID.PadRight(16) & Info.Age.ToString("##") & Info.Gender & ControlChars.Cr
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Write Subject command failed.")
                ConfigureWatch = False
                Exit Function
            End If

            ' The default is applied before the interval is sent, so the later comparison sees the
            ' same epoch the watch received.
            If Info.Epoch = 0 Then Info.Epoch = 4

            s = "***A" & Info.Epoch.ToString("0#")
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set interval command failed.")
                ConfigureWatch = False
                Exit Function
            End If
            s = "***D" & Info.StartDate.Substring(3, 2) & Info.StartDate.Substring(0, 2) & Info.StartDate.Substring(6, 2)
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set start date command failed.")
                ConfigureWatch = False
                Exit Function
            End If
            s = "***E" & Info.StartTime.Substring(0, 2) & Info.StartTime.Substring(3, 2)
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set start time command failed.")
                ConfigureWatch = False
                Exit Function
            End If

            Dim watchinfotemp As New WatchInfo
            s = "***C"
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Get configuration command failed.")
                ConfigureWatch = False
                Exit Function
            End If
            Try
                parseInfo(CommandOutput, watchinfotemp)
            Catch exint As Exception
                ClosePort()
                Throw exint
            End Try


            With watchinfotemp
                If .SubjectID.Trim <> Info.SubjectID.Trim Or _
                    .Epoch <> Info.Epoch Or _
                    .StartDate <> Info.StartDate Or _
                    .StartTime <> Info.StartTime Then
                    ClosePort()
                    AddErrorMsg("Configuration failed to verify")
                    ConfigureWatch = False
                    Exit Function
                End If
            End With

            ' Because Info is ByRef, the caller receives everything the watch reports, including
            ' SampleCount and WatchType.
            Info = watchinfotemp
            ClosePort()

            ConfigureWatch = ValidateInfo(Info)

        Catch E As Exception

            ClosePort()
            AddErrorMsg("Configure watch failed - " & E.Message)
            ConfigureWatch = False

        End Try

    End Function

    ''' <summary>
    ''' Performs ConfigureWatch's write and verification steps and then issues "***GU" in the same
    ''' port session. Here "***GU" comes after verification, whereas StartWatch sends it before the
    ''' read-back.
    ''' </summary>
    Public Function ConfigureAndStartWatch(ByRef Info As WatchInfo) As Boolean

        bParseError = False
        ErrorMsg = ""


        Try
            OpenPort(ComPort, 600, True)

            Dim s As String
            s = "***B" & Info.SubjectID.PadRight(16) & Info.Age.ToString("##") & Info.Gender & ControlChars.Cr
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Write Subject command failed.")
                ConfigureAndStartWatch = False
                Exit Function
            End If

            If Info.Epoch = 0 Then Info.Epoch = 4

            s = "***A" & Info.Epoch.ToString("0#")

            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set interval command failed.")
                ConfigureAndStartWatch = False
                Exit Function
            End If
            s = "***D" & Info.StartDate.Substring(3, 2) & Info.StartDate.Substring(0, 2) & Info.StartDate.Substring(6, 2)
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set start date command failed.")
                ConfigureAndStartWatch = False
                Exit Function
            End If
            s = "***E" & Info.StartTime.Substring(0, 2) & Info.StartTime.Substring(3, 2)
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Set start time command failed.")
                ConfigureAndStartWatch = False
                Exit Function
            End If
            Dim watchinfotemp As New WatchInfo
            s = "***C"
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Get configuration command failed.")
                ConfigureAndStartWatch = False
                Exit Function
            End If
            Try
                parseInfo(CommandOutput, watchinfotemp)
            Catch exint As Exception
                ClosePort()
                Throw exint
            End Try

            With watchinfotemp
                If .SubjectID.Trim <> Info.SubjectID.Trim Or _
                    .Epoch <> Info.Epoch Or _
                    .StartDate <> Info.StartDate Or _
                    .StartTime <> Info.StartTime Then
                    ClosePort()
                    AddErrorMsg("Configuration failed to verify")
                    ConfigureAndStartWatch = False
                    Exit Function
                End If
            End With

            Info = watchinfotemp

            ' initialize free memory
            If Not OutputCommand("***GU") Then
                ClosePort()
                AddErrorMsg("Init command failed.")
                ConfigureAndStartWatch = False
                Exit Function
            End If

            ClosePort()

            ConfigureAndStartWatch = ValidateInfo(Info)

        Catch E As Exception

            ClosePort()
            AddErrorMsg("Configuring and starting watch failed - " & E.Message)
            ConfigureAndStartWatch = False

        End Try

    End Function

    ''' <summary>
    ''' The address is sent as four hex digits, so nbyte 300 becomes "***O012C".
    ''' </summary>
    Public Function ReadByte(ByVal nbyte As Integer, ByRef byteValue As Integer) As Boolean

        bParseError = False
        ErrorMsg = ""


        Try
            OpenPort(ComPort, 600, True)

            Dim s As String
            s = "***O" & Hex(nbyte).PadLeft(4, "0"c)
            If Not OutputCommand(s) Then
                ClosePort()
                AddErrorMsg("Write Subject command failed.")
                ReadByte = False
                Exit Function
            End If

            ' The last two characters of the reply, which end with the ">" GetResponse requires,
            ' are dropped and the rest is read as hex; "A7" followed by two more characters gives
            ' 167.
            byteValue = CInt("&H" & CommandOutput.Substring(0, CommandOutput.Length - 2))

            ClosePort()
            ReadByte = True

        Catch E As Exception

            ClosePort()

            AddErrorMsg("Reading watch failed - " & E.Message)
            ReadByte = False

        End Try

    End Function

    ''' <summary>
    ''' ReadInfo and ReadData each open and close the port themselves. The configuration read first
    ''' supplies the sample count and watch type that ReadData needs.
    ''' </summary>
    Public Function ReadDataCompressed(ByRef Watchinfo As WatchInfo, ByRef bytArray() As Byte, ByRef nCount As Integer) As Boolean

        bParseError = False
        ErrorMsg = ""

        Try

            If Not ReadInfo(Watchinfo) Then
                Return False
            End If
            If Not ReadData(Watchinfo.SampleCount, Watchinfo.WatchType, bytArray, nCount) Then
                Return False
            End If
            Return True

        Catch E As Exception

            ClosePort()

            AddErrorMsg("Reading compressed data failed - " & E.Message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Requests pages "***N00", "***N10" … "***NF0", each read as 16 binary blocks, and copies
    ''' bytes into bytArray until SampleCount bytes are collected. The first 128 bytes of the first
    ''' block are not copied.
    ''' </summary>
    Public Function ReadData(ByVal SampleCount As Integer, ByVal WatchType As String, ByRef bytArray() As Byte, ByRef nCount As Integer) As Boolean

        bParseError = False
        ErrorMsg = ""

        Dim j As Integer
        Dim s, x As String
        Dim nSkip As Integer = 0
        Dim nRetries As Integer = 0
        Dim bytarray2() As Byte
        Dim pageSum As Long
        Dim nSkipbytes As Integer
        Dim nStartingIndex As Integer
        Dim nByteIndex As Integer

        If Cancel Then Return False


        Try

            nCount = 0

            ' Non-zero only for the first block of page 0; after that block it becomes 0, and it
            ' is restored only when page 0 is retried.
            nStartingIndex = 128
            OpenPort(ComPort, 600, True)


            ReDim bytarray2(255)



            ' Hex(j * 16) is one digit only for j = 0, which is why a "0" is added: j = 0 sends
            ' "***N00" and j = 15 sends "***NF0".
            For j = 0 To 15

                x = Hex(j * 16)
                If x.Length > 1 Then
                    s = "***N"
                Else
                    s = "***N0"
                End If
                s = s & x

                nRetries = 0
                ' Snapshot of the output position so a page that fails its checksum can be reread
                ' without duplicating bytes.
                Dim nPageCount As Integer = nCount, nPageStart As Integer = nStartingIndex
' The command is sent with OutputString instead of OutputCommand because the reply is binary data
' rather than a ">"-terminated text reply.
retry:

                ClearBuffer()
                m_CommPort.InBufferCount = 0
                CommandOutput = OutputString(s)
                If CommandOutput.CompareTo(s) <> 0 Then
                    AddErrorMsg("Echo did not match original command. " & CommandOutput)
                    ClosePort()
                    Return False
                End If
                m_CommPort.InBufferCount = 0

                ' Once the echo is confirmed, the open port switches to 4800 baud binary for the
                ' page and back to 600 baud text afterwards.
                m_CommPort.Settings = "4800,n,8,1"
                m_CommPort.InputMode = MSCommLib.InputModeConstants.comInputModeBinary

                pageSum = 0
                Dim nBlock As Integer
                For nBlock = 0 To 15

                    ' The two digits after the first character of WatchType select checksummed
                    ' pages: "F98" gives 98 and "V96" gives 96, so their sixteenth block carries
                    ' two extra bytes, while "F63" gives 63 and has none.
                    If (CInt(WatchType.Substring(1, 2)) >= 96 And nBlock = 15) Then
                        nSkip = 2
                        bytarray2 = New Byte(255 + 2) {}
                    Else
                        nSkip = 0
                    End If

                    If Cancel Then Return False

                    Dim i As Integer = 0
                    ' Ticks are 100 ns, so each block gets 30 seconds to arrive.
                    Dim blockDeadline As Long = Now.Ticks + 30 * 10000000
                    ' Each poll appends whatever bytes are pending until the block plus any
                    ' trailing checksum bytes are in.
                    Do
                        If m_CommPort.InBufferCount > 0 Then
                            Dim bytInput() As Byte
                            Dim ibytInput As Byte
                            bytInput = m_CommPort.Input
                            For Each ibytInput In bytInput
                                bytarray2(i) = ibytInput
                                i = i + 1
                            Next
                        End If

                    Loop While (blockDeadline >= Now.Ticks AndAlso i < 256 + nSkip)
                    ' A block that is not complete when the deadline passes aborts the whole read
                    ' through the outer handler.
                    If blockDeadline < Now.Ticks Then
                        Throw New Exception("Timeout Error.")
                    End If

                    ' Runs only while nStartingIndex is non-zero, so bytArray is sized once per
                    ' read (and again on a page-0 retry); with SampleCount 0 or less it gets one
                    ' element and nothing is copied.
                    If nStartingIndex Then
                        If SampleCount <= 0 Then
                            SampleCount = 0
                            ReDim bytArray(0)
                        Else
                            ReDim bytArray(SampleCount - 1)
                        End If
                    End If

                    ' The upper bound excludes the checksum bytes. With SampleCount 300, the first
                    ' block copies indexes 128–255 (128 bytes) and the second stops after 172
                    ' more.
                    For nByteIndex = nStartingIndex To i - 1 - nSkip
                        If nCount > SampleCount - 1 Then
                            Exit For
                        End If
                        bytArray(nCount) = bytarray2(nByteIndex)
                        nCount = nCount + 1
                    Next

                    nStartingIndex = 0

                    ' The page sum adds all 256 data bytes of every block, whether or not they
                    ' were copied.
                    If CInt(WatchType.Substring(1, 2)) >= 96 Then
                        nSkipbytes = 0
                        Do
                            pageSum = pageSum + bytarray2(nSkipbytes)
                            nSkipbytes = nSkipbytes + 1
                        Loop While nSkipbytes <= 255
                    End If

                Next
                m_CommPort.InputMode = MSCommLib.InputModeConstants.comInputModeText
                m_CommPort.Settings = "600,n,8,1"
                m_CommPort.InBufferCount = 0
                ClearBuffer()


                ' nSkip still holds the value chosen for block 15, so only checksummed watch types
                ' are checked here.
                If nSkip Then
                    ' The sum is compared modulo 65536 with a big-endian word: a sum of 70000
                    ' gives 4464, which matches checksum bytes &H11 and &H70.
                    Dim pageSum16 As Integer = pageSum And &HFFFF
                    Dim pageChecksum = bytarray2(&H100) * &H100& + bytarray2(&H101)
                    If pageSum16 <> pageChecksum Then
                        nRetries = nRetries + 1
                        If nRetries > 5 Then
                            bytarray2 = New Byte(0) {}
                            Throw New Exception("Fatal Checksum error.")
                        Else
                            ' Up to five rereads of the same page are allowed, with output
                            ' position restored; a sixth mismatch throws.
                            nCount = nPageCount : nStartingIndex = nPageStart : GoTo retry
                        End If
                    End If
                End If


                ' Paging stops once enough bytes are stored, but only after the whole current page
                ' has been read and checked.
                If nCount > SampleCount - 1 Then Exit For

                If Cancel Then
                    bytarray2 = New Byte(0) {}
                    Return False
                End If

            Next

            bytarray2 = New Byte(0) {}
            ClosePort()
            Return True

        Catch ex As Exception

            ClosePort()

            AddErrorMsg("Reading watch data failed - " & ex.Message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Expands each stored byte through the values table and scales it by 128/255 with rounding;
    ''' byte 10 maps to 10 and then to 5. The table is filled because ReadDataCompressed opens the
    ''' port, which triggers InitCompressionArray.
    ''' </summary>
    Public Function ReadDataUnCompressed(ByRef info As WatchInfo, ByRef nArray() As Integer, ByRef nCount As Integer) As Boolean

        Dim bytArray(0) As Byte
        If Not ReadDataCompressed(info, bytArray, nCount) Then
            Return False
        End If

        ReDim nArray(nCount - 1)
        Dim i As Integer
        For i = 0 To nCount - 1
            nArray(i) = values(bytArray(i)) * 128 / 255
        Next
        ReDim bytArray(0)

        Return True

    End Function

    ''' <summary>
    ''' Builds the table once per instance: values rise by 1 up to 32 and then by steps that grow
    ''' with the value, capped at 32767.
    ''' </summary>
    Private Sub InitCompressionArray()

        If bInitCompressionArray Then Exit Sub

        Dim n As Integer
        Dim value As Integer = 0

        For n = 0 To 255

            values(n) = value

            ' Tracing: entry 31 is 31, so the next value is 32; entry 32 is 32, so the next is 32
            ' + 1 + 1 = 34; entry 33 is 34 and the next is 36.
            value = value + 1 + CInt(Math.Floor(value / 32))

            If value > CInt(Short.MaxValue) Then value = CInt(Short.MaxValue)

        Next

        ' Entry 254 is set after the loop, so it does not follow the growth rule.
        values(254) = -32767

        bInitCompressionArray = True

    End Sub

    ''' <summary>
    ''' Echo and reply exceptions from EchoChar and GetResponse propagate to the caller. Only a
    ''' mismatched echo is turned into False with a message.
    ''' </summary>
    Private Function OutputCommand(ByVal Command As String) As Boolean
        CommandOutput = OutputString(Command)
        If CommandOutput.CompareTo(Command) <> 0 Then
            ClosePort()
            AddErrorMsg("Echo did not match original command. " & CommandOutput)
            Return False
        End If
        CommandOutput = GetResponse()
        Return True

    End Function

    ''' <summary>
    ''' The "already open" check sits outside the Try, so it is not rewrapped. Any failure while
    ''' configuring or waiting for the first reply is rethrown with the reader message.
    ''' </summary>
    Private Function OpenPort(ByVal nPort As Integer, ByVal Baud As Integer, ByVal bflag As Boolean) As Boolean


        If m_CommPort.PortOpen Then
            Throw New Exception("Port already open")
        End If


        If Not bInitCompressionArray Then InitCompressionArray()


        Try

            m_CommPort.CommPort = nPort
            m_CommPort.Settings = Baud.ToString & ",n,8,1"
            m_CommPort.InputMode = MSCommLib.InputModeConstants.comInputModeText
            ' With InputLen 1, each Input read in text mode returns at most one character.
            m_CommPort.InputLen = 1
            m_CommPort.InBufferSize = Size
            m_CommPort.RTSEnable = True
            m_CommPort.DTREnable = True
            m_CommPort.InBufferCount = 0
            ' A threshold of 0 raises no receive events, so all input is collected by polling.
            m_CommPort.RThreshold = 0
            m_CommPort.NullDiscard = False
            m_CommPort.PortOpen = True

            ' With bflag set, pending input is drained and a ">"-terminated prompt is awaited; a
            ' silent device times out after 3 seconds.
            If bflag = True Then
                ClearBuffer()
                GetResponse()
            End If

            Return True

        Catch ex As Exception

            Throw New Exception("No ActiWatch on reader when opening Comm port." & ControlChars.NewLine & ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Safe to call repeatedly; it does nothing when the control is Nothing or already closed,
    ''' which the error paths rely on.
    ''' </summary>
    Private Sub ClosePort()

        If Not m_CommPort Is Nothing Then
            If m_CommPort.PortOpen Then m_CommPort.PortOpen = False
        End If


    End Sub

    ''' <summary>
    ''' Leftover input is drained before SentEcho is reset, so it does not count as echo. Input
    ''' drained between characters is appended, so stray bytes make the echo comparison fail.
    ''' </summary>
    Private Function OutputString(ByVal str As String) As String

        ClearBuffer()
        SentEcho = ""

        Try

            Dim c As Char
            For Each c In str
                OutputChar(c)
            Next

        Catch ex As Exception

            Throw New Exception("Cannot write to com port." & ControlChars.NewLine & ex.Message)

        End Try

        Return SentEcho

    End Function

    Private Sub OutputChar(ByVal c As Char)

        ClearBuffer()

        'write Char
        m_CommPort.Output = CStr(c)
        ' Each character costs at least 200 ms of sleeps (ClearBuffer then EchoChar), so "***C"
        ' takes at least 0.8 seconds to send.
        EchoChar()

    End Sub

    ''' <summary>
    ''' Sleeps 100 ms to let the line settle, then moves every pending character into SentEcho.
    ''' </summary>
    Private Sub ClearBuffer()

        System.Threading.Thread.Sleep(100)
        While m_CommPort.InBufferCount > 0
            SentEcho = SentEcho & CStr(m_CommPort.Input)
        End While
        m_CommPort.InBufferCount = 0

    End Sub

    ''' <summary>
    ''' Waits up to 500 ms after the initial sleep for one echoed character; if none comes, it
    ''' throws "No Watch On Reader".
    ''' </summary>
    Private Function EchoChar() As Char

        Dim s As String = ""

        System.Threading.Thread.Sleep(100)

        Dim Time As Long = Now.Ticks + 500 * 10000


        m_CommPort.InputLen = 1

        Do
            If m_CommPort.InBufferCount > 0 Then
                s = m_CommPort.Input
                SentEcho = SentEcho & Left(s, 1)
                Return s.Chars(0)
            End If
        Loop While Time >= Now.Ticks

        If s.Length > 0 Then Return s.Chars(0)

        Throw New System.Exception("No Watch On Reader")

    End Function

    ''' <summary>
    ''' Allows 3 seconds for the first data, and each received chunk resets the deadline to 2
    ''' seconds later. The reply ends only when the accumulated text ends with "&gt;".
    ''' </summary>
    Private Function GetResponse() As String

        Dim respIn As String
        Dim respOut As String = ""
        Dim Time As Long = Now.Ticks + 3000 * 10000


        Do

            If m_CommPort.InBufferCount > 0 Then

                respIn = m_CommPort.Input
                respOut = respOut + respIn
                ' Extending the deadline on every chunk lets long replies arrive without a fixed
                ' total limit.
                Time = Now.Ticks + 2000 * 10000

            End If

        Loop Until Time < Now.Ticks Or respOut.EndsWith(">")

        If Not respOut.EndsWith(">") Then

            Throw New Exception("Timeout Error.")

        End If

        Return respOut

    End Function

    Private Sub parseInfo(ByVal str As String, ByRef info As WatchInfo)

        Dim s() As String = str.Split(delim)

        Dim sec() As String
        Dim d, m, y As Integer

        Try

            'Clear properties

            info.Age = 0
            ' Every field is reset first so a partial parse never leaves values from a previous
            ' read.
            info.Battery = ""
            info.BatteryLife = 0
            info.Epoch = 0
            info.Gender = ""
            info.Memory = 0
            info.RecordingTime = 0
            info.SampleCount = 0
            info.SerialNumber = ""
            info.StartDate = ""
            info.StartTime = ""
            info.SubjectID = ""
            info.UnitID = ""
            info.WasReset = 0
            info.WatchType = ""

            info.WatchType = ""

            With info
                ' The last character is the gender, the two before it the age, and the rest the
                ' subject: "F98123    34M" gives "F98123", 34 and "M".
                s(1) = s(1).Trim(trimchars)

                Try
                    .SubjectID = s(1).Substring(0, s(1).Length - 3).Trim()
                    .Age = ParseInt(s(1).Substring(s(1).Length - 3, 2), 99)
                    .Gender = s(1)(s(1).Length - 1)
                Catch exint As Exception
                    bParseError = True
                    Throw New Exception("Configuration data corrupted")
                End Try

                '2010-11-09, interval can be greater than 9 now (10,15,...)
                .Epoch = ParseInt(s(2), 4)
                ' The "&H" prefix makes ParseInt read hex, so "12C" gives 300; a value that
                ' converts to a negative number is clamped to 0.
                .SampleCount = ParseInt("&H" & s(4), 0)
                If .SampleCount < 0 Then .SampleCount = 0

                sec = s(5).Split(sdelim)
                ' Fixed positions of "dd/MM/yy"; unparsable parts fall back to day 1, month 1,
                ' year 7. "25/03/11 08:30" gives StartDate "03/25/11" and StartTime "08:30".
                d = ParseInt(sec(0).Substring(0, 2), 1)
                m = ParseInt(sec(0).Substring(3, 2), 1)
                y = ParseInt(sec(0).Substring(6, 2), 7)

                .StartDate = m.ToString("00") & "/" & d.ToString("00") & "/" & y.ToString("00")
                .StartTime = sec(1)

                d = ParseInt(s(6).Substring(0, 2), 1)
                m = ParseInt(s(6).Substring(3, 2), 1)
                y = ParseInt(s(6).Substring(6, 2), 7)

                .Battery = m.ToString("00") & "/" & d.ToString("00") & "/" & y.ToString("00")

                'The info is seperated by spaces. Serial number and watch type are first.
                sec = s(7).Split(sdelim)

                ' The second space-separated field is skipped. UnitID is formed from type and
                ' serial, which ValidateInfo later checks against SubjectID.
                .WatchType = sec(0).Trim()
                .SerialNumber = sec(2).Trim()
                .Memory = ParseInt("&H" & sec(3), 16)
                ' RecordingTime is simply the hex memory field times 256; a missing or bad memory
                ' field counts as 16.
                .RecordingTime = .Memory * 256
                .UnitID = .WatchType & .SerialNumber

                'if WasReset was in hex watch needs a certain firmware version, 9602 for 16k, 936b for 64k
                'if WasReset is in ascii (case 2) only BY this app has been this value written, so it works for older watches
                'to determine later if WasReset was written before 2010-11 we have to check if it has four bytes (hex)
                s(7) = s(7).Trim()
                ' Reads hex from the sixteenth character of the trimmed line on; a shorter line
                ' makes Substring throw, which the outer handler reports as a parse error.
                .WasReset = ParseInt("&H" & s(7).Substring(15), 0)

                ' A fixed en-US culture makes "MM/dd/yy" parse the same way whatever the machine's
                ' regional settings.
                Dim ei As New System.Globalization.CultureInfo("en-US")

                Try

                    ' The raw day, month and year are re-read without defaults and range-checked,
                    ' so fallback values from above cannot pass as a valid start date.
                    Dim t As Date = System.DateTime.Parse(.StartDate, ei, System.Globalization.DateTimeStyles.NoCurrentDateDefault)

                    sec = s(5).Split(sdelim)
                    d = CInt(sec(0).Substring(0, 2))
                    If d < 1 Or d > 31 Then Throw New System.Exception
                    m = CInt(sec(0).Substring(3, 2))
                    If m < 1 Or m > 12 Then Throw New System.Exception
                    y = CInt(sec(0).Substring(6, 2))
                    If y < 7 Or y > 30 Then Throw New System.Exception

                Catch ex As Exception
                    bParseError = True
                    Try
                        ' BatteryLife is computed even when the start date fails, so callers still
                        ' see it; a battery date 30 days in the past gives 150.
                        .BatteryLife = 180 + System.DateTime.Parse(.Battery, ei, Globalization.DateTimeStyles.NoCurrentDateDefault).Subtract(Now).Days
                    Catch
                        .BatteryLife = 180
                    End Try
                    Throw New System.Exception("Invalid Start Date")
                End Try

                ' An unparsable battery date sets BatteryLife to 180 and fails the whole parse.
                Try
                    Dim t As Date = System.DateTime.Parse(.Battery, ei, Globalization.DateTimeStyles.NoCurrentDateDefault)
                    .BatteryLife = 180 + t.Subtract(Now).Days
                Catch ex As Exception
                    bParseError = True
                    .BatteryLife = 180
                    Throw New System.Exception("Invalid Battery Date")
                End Try

            End With

            ReDim s(0)
            ReDim sec(0)

        Catch ex As Exception

            ' Every failure is flagged and rethrown, leaving the public caller to close the port
            ' and record the message.
            bParseError = True
            Throw (ex)

        End Try

    End Sub

    ''' <summary>
    ''' CInt on a string accepts the "&amp;H" prefix, so this one helper parses both decimal and hex
    ''' fields, returning defValue on any conversion failure.
    ''' </summary>
    Private Function ParseInt(ByVal str As String, ByVal defValue As Integer) As Integer

        Try
            ParseInt = CInt(str)
        Catch ex As Exception
            ParseInt = defValue
        End Try

    End Function

    Private Function ParseInt(ByVal str As Byte, ByVal defValue As Integer) As Integer

        Try
            ParseInt = CInt(str)
        Catch ex As Exception
            ParseInt = defValue
        End Try

    End Function

    ''' <summary>
    ''' Collects characters from nStart up to the byte before the first carriage return found
    ''' between nStart and nEnd. With no carriage return, IndexOf gives -1, the loop is empty and
    ''' the result is "".
    ''' </summary>
    Private Function packBytes(ByVal bytinfo() As Byte, ByVal nStart As Integer, ByVal nEnd As Integer) As String

        Dim temp As String
        Dim i As Integer
        Dim nIndex As Integer
        temp = ""
        nIndex = Array.IndexOf(bytinfo, CByte(13), nStart, nEnd - nStart + 1) - 1
        For i = nStart To nIndex
            temp = temp & Convert.ToChar(bytinfo(i))
        Next

        Return temp

    End Function

    ''' <summary>
    ''' Messages are joined with CR LF, so an echo mismatch followed by "Set interval command
    ''' failed." reads as two lines.
    ''' </summary>
    Private Sub AddErrorMsg(ByVal msg As String)
        If ErrorMsg.Length > 0 Then ErrorMsg = ErrorMsg & ControlChars.CrLf
        ErrorMsg = ErrorMsg & msg
    End Sub

    Public Function TurnOff(ByVal ID As String, ByVal strDate As String, ByVal strTime As String) As Boolean

        Return True

    End Function

End Class
