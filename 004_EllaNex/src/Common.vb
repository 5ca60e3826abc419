' Holds the program-wide state and helpers shared by the forms: public fields carry flags, the
' current subject's details and lists between callers, so any code may read or change them.
' Registry settings live in one Software subkey, per user on Windows NT 6 and later and per
' machine otherwise. Email addresses are kept in ArrayLists, matched ignoring case and outer
' spaces, and converted to and from semicolon-separated text. Times are carried as minutes since
' midnight and turned into 12-hour text or DateTime values by strTime, getTime and setTime.
Option Explicit On

Imports Microsoft.Win32
Imports Microsoft.Win32.RegistryKey
Imports Microsoft.Win32.Registry
Imports System.Data
Imports Microsoft.VisualBasic

Module Common
    Public SupervisorMode As Integer = 0
    Public Services As New us.talrotia.www.UploadService
    Public Debugging As Boolean = False
    Public NoInit As Boolean = False
    Public No60Hour As Boolean = False
    Public DummyUpload As Boolean = False
    Public ForceFile As Boolean = False
    Public bUseLifeStyles As Boolean = True
    Public bSilentTest As Boolean = False
    Public bImmediateBAC As Boolean = False
    Public bGotOptions As Boolean = False
    Public culture As New System.Globalization.CultureInfo("en-US")

    Structure WHBEntry
        Public nDay As Integer
        Public WT As Integer
        Public WTWindow As Integer
        Public HT As Integer
        Public HTWindow As Integer
        Public BT As Integer
        Public BTWindow As Integer
        Public nID As Integer
        Public bDelete As Boolean
    End Structure
    ''' <summary>
    ''' Holds boxed WHBEntry values; a structure taken out of an ArrayList is a copy, so an edit
    ''' only takes effect once it is stored back by index, and the same holds for FRArray and
    ''' MedsList.
    ''' </summary>
    Public WHBArray As New ArrayList
    Structure FREntry
        Public nDay As Integer
        Public StartTime As Integer
        Public EndTime As Integer
        Public Window As Integer
        Public nType As Integer
        Public nID As Integer
        Public bDelete As Boolean
        Public bNew As Boolean
    End Structure
    Public FRArray As New ArrayList
    Public bLifeStyleOK As Boolean = False

    Public bMedsUpdate As Boolean = False '  adding l/s for meds/consent
    Structure Meds
        Public txtMedName As String
        Public dMedStart As Date
        Public dMedEnd As Date
        Public dNotified As Date
        Public strPhone As String
        Public nSubjMedsID As Integer
        Public nMedID As Integer
        Public bDeleted As Boolean
    End Structure
    Public MedsList As New ArrayList

    Public bIntakeOK As Boolean = False
    Public bSTKiosk As Boolean = False
    Public bWakeup As Boolean
    Public bNightPain As Boolean
    Public bApnea As Boolean
    Public bShiftWork As Boolean
    Public bWorkAlcohol As Boolean
    Public bWorkout As Boolean
    Public bTobacco As Boolean
    Public bMedsPain As Boolean
    Public bMedsAnxiety As Boolean
    Public bMedsADHD As Boolean
    Public bMedsDepression As Boolean
    Public bMedsOther As Boolean
    Public bRxMorning As Boolean
    Public bRxNoon As Boolean
    Public bRxEvening As Boolean
    Public bRxBedTime As Boolean
    Public nSnore As Integer
    Public nActivityWork As Integer
    Public nActivityGeneral As Integer
    Public nSupplements As Integer
    Public nPastUse As Integer
    Public Job As String = ""
    Public bInProcess As Boolean = False
    Public WatchType As String = "ActiWatch"
    Public nWindowMinutes As Integer = 60

    Public Receipt As String
    Public Useremail As String
    Public bPass As Boolean
    Public bAutodirty As Boolean
    Public bfirstdirty As Boolean
    Public bUploading As Boolean = False
    Public TaskID As String
    Public PollCount As Integer = 0
    Public nRetryCounter As Integer = 0
    Public nResultCode As Integer = 0
    Public ResultMsg As String = ""
    Public CurrentFirstname As String
    Public CurrentLastName As String
    Public CurrentSubjectID As Integer
    Public CurrentSubject As String
    Public CurrentEmail As New ArrayList
    Public CurrentDefaultEmail As Boolean
    Public CurrentSchedule As Integer
    Public CurrentScheduleText As String
    Public CurrentTaskID As String
    Public CurrentUserEmail As String
    Public CurrentUTCOffset As Integer
    Public CurrentDOB As Date
    Public CurrentDOBStr As String
    Public CurrentJobClassification As Integer
    Public CurrentJobClassificationText As String
    Public CurrentClassification As Integer
    Public CurrentClassificationText As String
    Public CurrentFileStartDate As Date
    Public CurrentLastUpload As String
    Public CurrentUnitID As String
    Public Current2Hr As Integer
    Public CurrentBACEmail As Integer
    Public CurrentMissedEmail As Integer
    Public CurrentSTKiosk As Integer
    Public n2HrOff As Integer
    Public nBACEmailOff As Integer
    Public nMissedEmailOff As Integer
    Public bSTHome As Boolean = False

    ''' <summary>
    ''' Opens the key writable, creating it under SOFTWARE first if missing, then returns the named
    ''' value or DefaultValue when absent. The hive is HKEY_CURRENT_USER when IsW7 is true and
    ''' HKEY_LOCAL_MACHINE otherwise.
    ''' </summary>
    Function GetRegistryValue(ByVal key As String, ByVal DefaultValue As Object) As Object
        Dim objRegKey As RegistryKey
        If IsW7() Then
            objRegKey = CurrentUser.OpenSubKey("Software\Talrotia", True)
            If objRegKey Is Nothing Then  'Need to add to current user
                objRegKey = CurrentUser.OpenSubKey("SOFTWARE", True)
                ' CreateSubKey returns the new key, which is closed at once; the key is then
                ' reopened by its full path so objRegKey points at the subkey.
                objRegKey.CreateSubKey("Talrotia").Close()
                objRegKey.Close()
                objRegKey = CurrentUser.OpenSubKey("Software\Talrotia", True)
            End If
        Else
            objRegKey = LocalMachine.OpenSubKey("Software\Talrotia", True)
            If objRegKey Is Nothing Then  'Need to add to LocalMachine
                objRegKey = LocalMachine.OpenSubKey("SOFTWARE", True)
                objRegKey.CreateSubKey("Talrotia").Close()
                objRegKey.Close()
                objRegKey = LocalMachine.OpenSubKey("Software\Talrotia", True)
            End If
        End If
        GetRegistryValue = objRegKey.GetValue(key, DefaultValue)
        objRegKey.Close()
    End Function

    ''' <summary>
    ''' Writes to the same hive GetRegistryValue reads, but does not create the subkey, so the key
    ''' must already exist, for instance from an earlier GetRegistryValue call.
    ''' </summary>
    Sub SetRegistryValue(ByVal key As String, ByVal Val As Object)
        Dim objRegKey As RegistryKey
        If IsW7() Then
            objRegKey = CurrentUser.OpenSubKey("Software\Talrotia", True)
        Else
            objRegKey = LocalMachine.OpenSubKey("Software\Talrotia", True)
        End If
        objRegKey.SetValue(key, Val)
        objRegKey.Close()
    End Sub

    ''' <summary>
    ''' Zero-based, so month number m maps to Months(m - 1).
    ''' </summary>
    Public ReadOnly Months() As String = New String(11) {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
    Public ReadOnly Ordinals() As String = New String(4) {"1st", "2nd", "3rd", "4th", "Last"}
    Public ReadOnly Days() As String = New String(6) {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    Public ReadOnly Schedule() As String = New String(2) {"Monday/Thursday", "Tuesday/Friday", "Monday/Friday"}
    Public ReadOnly Time() As String = New String() {"00 AM", "01 AM", "02 AM", "03 AM", "04 AM", "05 AM", _
            "06 AM", "07 AM", "08 AM", "09 AM", "10 AM", "11 AM", _
            "12 PM", "01 PM", "02 PM", "03 PM", "04 PM", "05 PM", _
            "06 PM", "07 PM", "08 PM", "09 PM", "10 PM", "11 PM"}

    ''' <summary>
    ''' Types 2, 3 and 4 have their own prefix; every other value, including 0 and negatives, yields
    ''' "STH".
    ''' </summary>
    Function Prefix(ByVal ntype As Integer) As String
        Select Case ntype
            Case 2 : Return "STM"
            Case 3 : Return "MBW"
            Case 4 : Return "MBS"
            Case Else : Return "STH"
        End Select
    End Function

    ''' <summary>
    ''' Prepends a fixed salt and folds each character into a running value: mask to the low 30
    ''' bits, double, add the character code, so the value never overflows a Long. For example a
    ''' running value of 100 followed by "A" (code 65) becomes 265. A zero result becomes 42, so the
    ''' hash is never zero.
    ''' </summary>
    Function Hash(ByVal pwd As String) As Long
        ' Stolen from HASH32.ASP
        ' that's stolen from the op_hash function in \php\includes\operations.php
        Dim i As Integer
        Dim usrval As String = "HASH_SALT_PLACEHOLDER"
        Dim lRet As Long

        usrval = usrval & pwd

        lRet = 0

        For i = 1 To Len(usrval)
            lRet = ((lRet And &H3FFFFFFF) * 2) + Asc(Mid(usrval, i, 1))
        Next

        If lRet = 0 Then lRet = 42

        Return lRet

    End Function

    ''' <summary>
    ''' Any exception from the service becomes "", so callers cannot tell a failed call from an
    ''' empty reply.
    ''' </summary>
    Function ValidateUser(ByVal Email As String, ByVal Pwd As String) As String
        Try
            Return (Services.Validate(Email, Pwd))
        Catch ex As Exception
            Return ("")
        End Try
    End Function

    Function FindEmail(ByVal emaillist As ArrayList, ByVal email As String) As Boolean
        ' Return true if the email is on the list
        Dim testemail As String = email.ToUpper.Trim
        Dim listemail As String

        For Each listemail In emaillist
            If listemail.ToUpper.Trim = testemail Then
                Return True
            End If
        Next

        Return False

    End Function
    ''' <summary>
    ''' Removes only the first match ignoring case and outer spaces; an absent address leaves the
    ''' list unchanged.
    ''' </summary>
    Sub RemoveEmail(ByVal EmailList As ArrayList, ByVal Email As String)
        Dim testemail As String = Email.ToUpper.Trim
        Dim listemail As String

        For Each listemail In EmailList
            If listemail.ToUpper.Trim = testemail Then
                ' Leaving right after Remove is required, since continuing a For Each over an
                ' ArrayList after changing it throws.
                EmailList.Remove(listemail)
                Exit Sub
            End If
        Next

    End Sub
    Sub AddEmail(ByVal EmailList As ArrayList, ByVal Email As String)
        Dim testemail As String = Email.ToUpper.Trim
        Dim listemail As String

        For Each listemail In EmailList
            If listemail.ToUpper.Trim = testemail Then
                Exit Sub
            End If
        Next

        EmailList.Add(Email.Trim)

    End Sub

    ''' <summary>
    ''' The addresses are joined with ";" between them, so two addresses give "a;b".
    ''' </summary>
    Function CreateEmailList(ByVal emaillist As ArrayList) As String
        Dim s As String = ""
        Dim listemail As String
        Dim delim As String = ";"
        Dim d() As Char

        d = delim.ToCharArray

        For Each listemail In emaillist
            ' TrimEnd strips every trailing semicolon, so an empty list gives "" and the list
            ' {"a", ""} gives "a".
            s = s & listemail.Trim & ";"
        Next

        Return s.TrimEnd(d)

    End Function

    ''' <summary>
    ''' Clears the passed list and refills it with the non-empty pieces of Email split on ";",
    ''' trimmed; "a; b;;" yields "a" and "b".
    ''' </summary>
    Sub GetEmail(ByVal Email As String, ByRef SubjectEmail As ArrayList)
        Dim delim As String = ";"
        Dim d() As Char
        Dim temp() As String
        Dim onemail As String

        d = delim.ToCharArray
        temp = Email.Trim.Split(d)

        SubjectEmail.Clear()

        For Each onemail In temp
            If onemail.Length > 0 Then
                SubjectEmail.Add(onemail.Trim)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Scans only the first table; on a match it writes that row's nofficerid into nOfficerID and
    ''' returns True, otherwise returns False and leaves nOfficerID unchanged.
    ''' </summary>
    Function FindOfficer(ByVal dsdata As DataSet, ByVal Email As String, ByRef nOfficerID As Integer) As Boolean
        Dim drow As DataRow
        Dim testemail As String
        Dim rowemail As String

        testemail = Email.ToUpper.Trim

        For Each drow In dsdata.Tables(0).Rows
            rowemail = CType(drow("Email"), String).ToUpper.Trim

            If testemail = rowemail Then
                nOfficerID = drow("nofficerid")
                Return True
            End If
        Next
        Return False

    End Function
    Function PrevInstance() As Boolean
        ' Return true if the program is already
        ' running.
        Dim p() As Process

        p = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        ' GetProcessesByName includes this process, so UBound above 0 means at least one other
        ' process with the same name.
        If UBound(p) > 0 Then Return True
        Return False

    End Function

    Sub UTCUpdate()
        ' Ticks are 100 ns, so dividing by 10,000,000 times 60 gives minutes; a zone at UTC minus
        ' 5 hours gives -300. The offset is for the current moment, so daylight saving in force
        ' now is included.
        CurrentUTCOffset = CType((TimeZone.CurrentTimeZone.GetUtcOffset(Now).Ticks) / (10000000 * 60), Integer)
    End Sub

    ''' <summary>
    ''' For a nonzero nClassID returns the matching row's Description or "" if none matches. For 0
    ''' returns the row with the smallest id below 9999, so ids 3, 1 and 7 give the row with 1; an
    ''' empty table gives "".
    ''' </summary>
    Function GetClassDescription(ByVal tbl As DataTable, ByVal nClassID As Integer) As String
        Dim row As DataRow
        Dim nID As Integer
        Dim ndefID As Integer = 9999
        Dim description As String = ""

        If nClassID <> 0 Then  ' Find the actual task
            For Each row In tbl.Rows
                nID = row("nClassificationID")
                If nID = nClassID Then
                    Return CType(row("Description"), String)
                End If
            Next
        Else ' Find the default class ( the one with the lowest nClassID)
            For Each row In tbl.Rows
                nID = row("nClassificationID")
                If nID < ndefID Then
                    description = CType(row("Description"), String)
                    ndefID = nID
                End If
            Next
        End If

        Return description

    End Function

    ''' <summary>
    ''' Same lookup as GetClassDescription, keyed on nJobClassificationID.
    ''' </summary>
    Function GetJobClassDescription(ByVal tbl As DataTable, ByVal nClassID As Integer) As String
        Dim row As DataRow
        Dim nID As Integer
        Dim ndefID As Integer = 9999
        Dim description As String = ""

        If nClassID <> 0 Then  ' Find the actual task
            For Each row In tbl.Rows
                nID = row("nJobClassificationID")
                If nID = nClassID Then
                    Return CType(row("Description"), String)
                End If
            Next
        Else ' Find the default class ( the one with the lowest nClassID)
            For Each row In tbl.Rows
                nID = row("nJobClassificationID")
                If nID < ndefID Then
                    description = CType(row("Description"), String)
                    ndefID = nID
                End If
            Next
        End If

        Return description

    End Function

    ''' <summary>
    ''' Turns minutes since midnight into 12-hour text with two-digit fields and no space before AM
    ''' or PM: 810 is 13:30, so "01:30PM", and 0 gives "12:00AM". Negative input gives "", and 1440
    ''' to 2879 wrap once, so 1500 gives "01:00AM".
    ''' </summary>
    Function strTime(ByVal ntime As Integer) As String
        Dim nhour As Integer
        Dim nminute As Integer

        If ntime < 0 Then Return ""

        nhour = Math.DivRem(ntime, 60, nminute)
        If nhour > 23 Then nhour -= 24

        Select Case nhour
            Case 0 : Return "12:" & nminute.ToString("0#") & "AM"
            Case 1 To 11 : Return nhour.ToString("0#") & ":" & nminute.ToString("0#") & "AM"
            Case 12 : Return "12:" & nminute.ToString("0#") & "PM"
            Case Else : Return (nhour - 12).ToString("0#") & ":" & nminute.ToString("0#") & "PM"
        End Select

    End Function

    ''' <summary>
    ''' Inverse of strTime's input: seconds and date are dropped, so 1:30 PM gives 810.
    ''' </summary>
    Function getTime(ByVal time As DateTime) As Integer
        Return time.Hour * 60 + time.Minute
    End Function

    ''' <summary>
    ''' Builds a DateTime on the fixed date 1/1/1753 from strTime's text, so getTime of the result
    ''' returns ntime for 0 to 1439; a negative ntime converts DefaultTime instead.
    ''' </summary>
    Function setTime(ByVal ntime As Integer, ByVal DefaultTime As String) As DateTime
        If ntime >= 0 Then
            Return CType("1/1/1753 " & strTime(ntime), Date)
        Else
            Return CType(DefaultTime, Date)
        End If
    End Function

    ''' <summary>
    ''' Waits about ms milliseconds (10,000 ticks each) while calling DoEvents, so the window keeps
    ''' repainting and handling input; other event handlers can run, and re-enter the caller, during
    ''' the wait.
    ''' </summary>
    Sub Pause(ByVal ms As Integer)
        Dim endms As Long
        endms = Now.Ticks + ms * 10000
        While Now.Ticks < endms
            System.Windows.Forms.Application.DoEvents()
        End While

    End Sub
    ''' <summary>
    ''' Returns True only on Win32NT with major version 6 or higher; every other branch only sets a
    ''' local string and reaches End Function, returning the default False.
    ''' </summary>
    Function IsW7() As Boolean
        Dim objOS As System.OperatingSystem
        Dim strOS As String
        objOS = Environment.OSVersion
        Select Case objOS.Platform

            Case PlatformID.Win32S
                strOS = "Windows 3.1"

            Case PlatformID.Win32Windows

                Select Case objOS.Version.Minor
                    Case 0
                        strOS = "Windows 95"
                    Case 10
                        strOS = "Windows 98"
                    Case 90
                        strOS = "Windows Me"
                End Select

            Case PlatformID.Win32NT

                Select Case objOS.Version.Major

                    Case 3
                        strOS = "Windows NT 3.51"

                    Case 4
                        strOS = "Windows NT 4.0"

                    Case 5
                        Select Case objOS.Version.Minor
                            Case 0
                                strOS = "Windows 2000"
                            Case 1
                                strOS = "Windows XP"
                            Case 2
                                strOS = "Windows Server 2003"
                        End Select

                    Case 6
                        Return True

                    Case Else
                        Return True

                End Select

            Case PlatformID.WinCE
                strOS = "Windows CE"

            Case Else
                strOS = "Unknown"

        End Select

    End Function

    Public KV_ACCESS As Long = 0
    Public KV_USER As String = ""
    Public KV_PWD As String = ""
    Public KV_DIRECTORY As String = ""
    Public KV_COMPORT As Integer = 1
    Public KV_UAMISSED As Boolean = False
    Public KV_UAFIRST As Boolean = False
    Public KV_AUTOUPLOAD As Boolean = True
    Public KV_SCROLLKEY As Boolean = True

    Public Const VK_CONTROL As Integer = 17
    Public Const VK_ESCAPE As Integer = 27
    Public Const VK_DELETE As Integer = 46
    Public Const VK_MENU As Integer = 18
    Public Const VK_APPS As Integer = 93
    Public Const VK_LWIN As Integer = 91
    Public Const VK_RWIN As Integer = 92
    Public Const VK_BACK As Integer = &H8
    Public Const VK_END As Integer = 35
    Public Const VK_HOME As Integer = 36
    Public Const VK_LEFT As Integer = 37
    Public Const VK_RIGHT As Integer = 39
    Public Const VK_RETURN As Integer = 13
    Public Const VK_INSERT As Integer = 45
    Public Const VK_KEYNUMLOCK As Integer = 144
    Public Const VK_DOWN As Integer = 40
    Public Const VK_UP As Integer = 38
    Public Const VK_PGDN As Integer = 34
    Public Const VK_PGUP As Integer = 33
    Public Const VK_CLEAR As Integer = 12

End Module
