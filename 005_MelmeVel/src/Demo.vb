' Serves every upload-service call from hard-coded values instead of a server. List queries build
' a fresh DataSet holding one DataTable of fixed rows. Lookups fill their ByRef parameters with
' constants. Add, update, delete and set calls return success without storing anything. No method
' checks the email or password it is given, and no call changes what a later call returns; the
' only member whose state moves between calls is the random generator behind poll results. Subject
' 9999, customer 8, device 100 and officer 1 recur across methods, so a client that chains a
' device list, an init call and a poll sees matching records. Upload and analysis times are taken
' from the local clock at call time, so repeated calls give different dates.
Imports System.Data.SqlClient

''' <summary>
''' Demo stand-in for the upload service, including TalroTia Home devices.
''' </summary>
Public Class Demo

    Dim Task As New TaskInfo
    Public Timeout As Long

    ''' <summary>
    ''' One generator is created with the instance and reused by every STPollResult call, so
    ''' successive polls continue one random sequence instead of starting a new one each time.
    ''' </summary>
    Private rand As New System.Random

    ''' <summary>
    ''' Accepts any credentials and returns the same owner string whatever email and pwd hold, so a
    ''' login step against this class always succeeds.
    ''' </summary>
    Function Validate(ByVal email As String, ByVal pwd As String) As String

        Return "LORVOVIADemo" ' valid and return device owner name

    End Function


    ''' <summary>
    ''' Returns two devices in a DataSet named by its single table "Devices". Device 100 is paired
    ''' with subject 9999, the subject that IsSubject, STHomeInit and GetUnitSchedule also report.
    ''' Device 101 has subject 0 and empty names. The credentials are ignored and the result is
    ''' always True.
    ''' </summary>
    Function GetSTDeviceList(ByVal email As String, ByVal pwd As String, ByRef dsData As DataSet) As Boolean

        ' The ByRef DataSet is replaced outright, so anything the caller passed in is discarded
        ' rather than appended to.
        dsData = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtDevices As New DataTable("Devices")
        'Create table columns
        dtDevices.Columns.Add("nDeviceID", System.Type.GetType("System.Int32"))
        dtDevices.Columns.Add("nSubjectID", System.Type.GetType("System.Int32"))
        dtDevices.Columns.Add("Firstname", System.Type.GetType("System.String"))
        dtDevices.Columns.Add("LastName", System.Type.GetType("System.String"))
        dtDevices.Columns.Add("nSchedule", System.Type.GetType("System.Int32"))
        dtDevices.Columns.Add("Subject", System.Type.GetType("System.String"))
        dtDevices.Columns.Add("nTime", System.Type.GetType("System.Int32"))
        dtDevices.Columns.Add("timezone", System.Type.GetType("System.String"))

        'Create a new row
        Dim newrow As DataRow = dtDevices.NewRow()
        ' Item indexes follow the order of the Columns.Add calls above: 0 is nDeviceID, 1 is
        ' nSubjectID, and so on up to 7 for timezone. Inserting or reordering a column shifts
        ' every index below it in both rows.
        newrow.Item(0) = 100
        newrow.Item(1) = 9999
        newrow.Item(2) = "Test"
        newrow.Item(3) = "Subject"
        newrow.Item(4) = 0
        newrow.Item(5) = "Demo"
        newrow.Item(6) = 14
        ' StandardName comes from the local machine's zone, so the timezone column changes with
        ' the computer that runs the demo instead of being a fixed string.
        newrow.Item(7) = TimeZone.CurrentTimeZone().StandardName
        dtDevices.Rows.Add(newrow)

        ' The second row reuses the same variable for a new row from the same table. It has the
        ' same column layout, but subject 0 and empty strings stand in for an unassigned device.
        newrow = dtDevices.NewRow()
        newrow.Item(0) = 101
        newrow.Item(1) = 0
        newrow.Item(2) = ""
        newrow.Item(3) = ""
        newrow.Item(4) = 0
        newrow.Item(5) = ""
        newrow.Item(6) = 12
        newrow.Item(7) = TimeZone.CurrentTimeZone().StandardName
        dtDevices.Rows.Add(newrow)

        ' The table is attached only after both rows are added. Callers can reach it by the name
        ' "Devices" or at index 0, since it is the only table.
        dsData.Tables.Add(dtDevices)

        Return True
    End Function


    ''' <summary>
    ''' Returns one subject in a table that is also named "Devices", even though its columns
    ''' describe subjects. A caller that looks up the table by name must use "Devices". Subject 9999
    ''' is the same record that the device and subject lists return.
    ''' </summary>
    Function GetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByRef dsData As DataSet) As Boolean

        dsData = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtSubjects As New DataTable("Devices")
        'Create table columns
        dtSubjects.Columns.Add("nSubjectID", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("Firstname", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("LastName", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("nSchedule", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("nJobClassification", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("nClassification", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("Subject", System.Type.GetType("System.String"))

        'Create a new row
        Dim newrow As DataRow = dtSubjects.NewRow()
        ' Column order here is nSubjectID, Firstname, LastName, nSchedule, nJobClassification,
        ' nClassification, Subject. This differs from GetSTSubjects, so indexes cannot be shared
        ' between the two tables.
        newrow.Item(0) = 9999
        newrow.Item(1) = "Test"
        newrow.Item(2) = "Subject"
        newrow.Item(3) = 0
        newrow.Item(4) = 1
        newrow.Item(5) = 0
        newrow.Item(6) = "Demo"
        dtSubjects.Rows.Add(newrow)

        dsData.Tables.Add(dtSubjects)

        Return True
    End Function


    ''' <summary>
    ''' Builds the twelve-column subject table with one row for subject 9999 under customer 8. The
    ''' UTC argument and the credentials do not affect the result. GetSubjectsByOfficer produces an
    ''' identical table.
    ''' </summary>
    Function GetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UTC As Integer, ByRef SubjectList As DataSet) As Boolean

        SubjectList = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtSubjects As New DataTable("Subjects")
        'Create table columns
        dtSubjects.Columns.Add("nSubjectID", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("nCustomerID", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("Subject", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("Firstname", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("LastName", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("nSchedule", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("STEmail", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("bUseSTDefaultEmail", System.Type.GetType("System.Boolean"))
        dtSubjects.Columns.Add("dDOB", System.Type.GetType("System.DateTime"))
        dtSubjects.Columns.Add("nJobClassification", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("nClassification", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("bPasspoint", System.Type.GetType("System.Boolean"))


        'Create a new row
        Dim newrow As DataRow = dtSubjects.NewRow()
        ' Indexes 0 to 11 match the twelve Columns.Add calls in order. nJobClassification (index
        ' 9) is 1, which matches the "Client" row returned by GetJobClassifications.
        newrow.Item(0) = 9999
        newrow.Item(1) = 8
        newrow.Item(2) = "Demo"
        newrow.Item(3) = "Test"
        newrow.Item(4) = "Subject"
        newrow.Item(5) = 0
        newrow.Item(6) = "email@agency.com"
        newrow.Item(7) = False
        ' CDate reads the literal with the current culture's date rules, so the stored dDOB
        ' depends on the regional settings of the machine running the demo.
        newrow.Item(8) = CDate("1/1/1970")
        newrow.Item(9) = 1
        newrow.Item(10) = 0
        newrow.Item(11) = False
        dtSubjects.Rows.Add(newrow)

        SubjectList.Tables.Add(dtSubjects)

        Return True
    End Function

    ''' <summary>
    ''' Returns one officer, id 1 under customer 8, in a table named "Subjects". Callers must look
    ''' it up by that name or at index 0. AddOfficer also returns id 1, so a newly added officer and
    ''' this listed one share an id.
    ''' </summary>
    Function GetAllOfficers(ByVal email As String, ByVal pwd As String, ByRef dsdata As DataSet) As Boolean

        dsdata = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtOfficers As New DataTable("Subjects")
        'Create table columns
        dtOfficers.Columns.Add("nOfficerID", System.Type.GetType("System.Int32"))
        dtOfficers.Columns.Add("nCustomerID", System.Type.GetType("System.Int32"))
        dtOfficers.Columns.Add("Firstname", System.Type.GetType("System.String"))
        dtOfficers.Columns.Add("LastName", System.Type.GetType("System.String"))
        dtOfficers.Columns.Add("POID", System.Type.GetType("System.String"))
        dtOfficers.Columns.Add("EmpID", System.Type.GetType("System.String"))
        dtOfficers.Columns.Add("Email", System.Type.GetType("System.String"))

        'Create a new row
        Dim newrow As DataRow = dtOfficers.NewRow()
        ' Indexes follow the officer column order: id, customer, first name, last name, POID,
        ' EmpID, email.
        newrow.Item(0) = 1
        newrow.Item(1) = 8
        newrow.Item(2) = "Test"
        newrow.Item(3) = "Officer"
        newrow.Item(4) = "PO001"
        newrow.Item(5) = "Emp001"
        newrow.Item(6) = "email@agency.com"
        dtOfficers.Rows.Add(newrow)

        dsdata.Tables.Add(dtOfficers)

        Return True
    End Function

    ''' <summary>
    ''' The nOfficerID filter is ignored. Every officer gets the same single-subject table that
    ''' GetSTSubjects builds, with identical columns and values.
    ''' </summary>
    Function GetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByRef dsData As DataSet) As Boolean

        dsData = New DataSet()

        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtSubjects As New DataTable("Subjects")
        'Create table columns
        dtSubjects.Columns.Add("nSubjectID", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("nCustomerID", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("Subject", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("Firstname", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("LastName", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("nSchedule", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("STEmail", System.Type.GetType("System.String"))
        dtSubjects.Columns.Add("bUseSTDefaultEmail", System.Type.GetType("System.Boolean"))
        dtSubjects.Columns.Add("dDOB", System.Type.GetType("System.DateTime"))
        dtSubjects.Columns.Add("nJobClassification", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("nClassification", System.Type.GetType("System.Int32"))
        dtSubjects.Columns.Add("bPasspoint", System.Type.GetType("System.Boolean"))


        'Create a new row
        Dim newrow As DataRow = dtSubjects.NewRow()
        newrow.Item(0) = 9999
        newrow.Item(1) = 8
        newrow.Item(2) = "Demo"
        newrow.Item(3) = "Test"
        newrow.Item(4) = "Subject"
        newrow.Item(5) = 0
        newrow.Item(6) = "email@agency.com"
        newrow.Item(7) = False
        newrow.Item(8) = CDate("1/1/1970")
        newrow.Item(9) = 1
        newrow.Item(10) = 0
        newrow.Item(11) = False
        dtSubjects.Rows.Add(newrow)

        dsData.Tables.Add(dtSubjects)

        Return True
    End Function


    ''' <summary>
    ''' Fills every ByRef field with the fixed subject 9999 whatever SubjectID is passed, and always
    ''' reports a match. DOBStr and LastUpload come back empty, so a caller that parses them as
    ''' dates must handle the empty string. bDefaultEmail is True here, while the subject tables
    ''' carry bUseSTDefaultEmail False.
    ''' </summary>
    Function IsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean

        nSubjectID = 9999
        Firstname = "Test"
        LastName = "Subject"
        DOBStr = ""
        UserEmail = "Demo"
        bDefaultEmail = True
        nJobClassification = 1
        nClassification = 0
        Schedule = 0
        LastUpload = ""
        Return True

    End Function


    ''' <summary>
    ''' Ignores the device, unit, date and type. It only writes subject 9999 into the ByRef id and
    ''' reports success.
    ''' </summary>
    Function SendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer) As Boolean


        nSubjectID = 9999


        Return True

    End Function

    ''' <summary>
    ''' Always returns False whatever days-left value is passed, so a battery warning path in the
    ''' caller is never taken with this class.
    ''' </summary>
    Function BatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean


        Return False

    End Function

    ''' <summary>
    ''' Returns four holiday rows for customer 8 in a table named "Presets". In each row nPreset
    ''' equals nHolidayID (1, 8, 12, 15), whereas GetPresets returns the same holidays with nPreset
    ''' 0 and customer 0.
    ''' </summary>
    Function GetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByRef dsData As DataSet) As Boolean


        dsData = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtHolidays As New DataTable("Presets")
        'Create table columns
        dtHolidays.Columns.Add("nHolidayID", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("nCustomerID", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("nType", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Month", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Day", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("WeekDay", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Ordinal", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Description", System.Type.GetType("System.String"))
        dtHolidays.Columns.Add("bWeekEndFix", System.Type.GetType("System.Boolean"))
        dtHolidays.Columns.Add("nPreset", System.Type.GetType("System.Int32"))

        'Create a new row
        Dim newrow As DataRow = dtHolidays.NewRow()
        newrow.Item(0) = 1
        newrow.Item(1) = 8
        newrow.Item(2) = 0
        newrow.Item(3) = 0
        newrow.Item(4) = 1
        newrow.Item(5) = 0
        newrow.Item(6) = 1
        newrow.Item(7) = "New Year's Day"
        ' bWeekEndFix is a Boolean column assigned an Integer. The row converts the value on
        ' storage, so 1 becomes True and 0 becomes False.
        newrow.Item(8) = 1
        newrow.Item(9) = 1
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 8
        newrow.Item(1) = 8
        newrow.Item(2) = 0
        newrow.Item(3) = 6
        newrow.Item(4) = 4
        newrow.Item(5) = 0
        newrow.Item(6) = 0
        newrow.Item(7) = "Indpendence Day"
        newrow.Item(8) = 1
        newrow.Item(9) = 8
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 12
        newrow.Item(1) = 8
        ' This is the only row with nType 1, and the only one stored with bWeekEndFix False.
        newrow.Item(2) = 1
        newrow.Item(3) = 10
        newrow.Item(4) = 1
        newrow.Item(5) = 4
        newrow.Item(6) = 3
        newrow.Item(7) = "Thanksgiving"
        newrow.Item(8) = 0
        newrow.Item(9) = 12
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 15
        newrow.Item(1) = 8
        newrow.Item(2) = 0
        newrow.Item(3) = 11
        newrow.Item(4) = 25
        newrow.Item(5) = 1
        newrow.Item(6) = 0
        newrow.Item(7) = "Christmas Day"
        newrow.Item(8) = 1
        newrow.Item(9) = 15
        dtHolidays.Rows.Add(newrow)

        ' The table is added after all four rows, so a caller sees them in insertion order, sorted
        ' by ascending nHolidayID.
        dsData.Tables.Add(dtHolidays)

        Return True

    End Function

    ''' <summary>
    ''' Ignores UnitID and always reports subject 9999 with schedule 0. The last upload is placed
    ''' four days before the call.
    ''' </summary>
    Function GetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
        'Returns schedule number of the supplied unit

        nSubjectID = 9999
        SubjectID = "Demo"
        Lastname = "Subject"
        Firstname = "Test"
        nSchedule = 0
        ' ToString without a format uses the current culture's general date pattern, so a caller
        ' must parse it under the same culture to read it back.
        LastUpload = Now.AddDays(-4).ToString
        Return True

    End Function
    ''' <summary>
    ''' Reports the current assignment for any nDeviceID as subject 9999 on schedule 0. The
    ''' scheduled hour is always the one after the current hour, so the demo's next window is always
    ''' close at hand.
    ''' </summary>
    Function STHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindows As Integer, ByRef CurrentTimeZone As String) As Boolean

        CurrentSubjectID = 9999
        CurrentSubject = "Demo"
        CurrentSchedule = 0
        ' Now.Hour runs 0 to 23, so adding 1 gives 1 to 24. Only 24 needs the wrap below. For
        ' example, at 09:40 the value is 10, and at 23:15 it is 24, which is reset to 0.
        CurrentTime = Now.Hour + 1
        If CurrentTime > 23 Then
            CurrentTime = 0
        End If
        ' The date string is culture-formatted and lies four days back, as in GetUnitSchedule.
        ' Both calls therefore report an equally old last upload.
        CurrentLastUpload = Now.AddDays(-4).ToString
        ' A literal asterisk is returned as the unit id rather than a device serial; callers
        ' receive it unchanged.
        CurrentUnitID = "*"
        CurrentTimeZone = TimeZone.CurrentTimeZone.StandardName
        bForceMissedUA = True
        ' The init reports a 120-minute window, while UploaderInit2 reports 60. The two calls do
        ' not share a value.
        nWindows = 120
        Return True

    End Function
    ''' <summary>
    ''' Always hands back 100, the id of the first row in GetSTDeviceList, so a newly added device
    ''' matches the device already listed.
    ''' </summary>
    Function AddDevice(ByVal email As String, ByVal pwd As String, ByRef nDeviceID As Integer) As Boolean

        nDeviceID = 100
        Return True

    End Function
    ''' <summary>
    ''' Uses the UTC clock, not local time. Plain ToString formats it with the current culture and
    ''' drops the UTC marker, so the receiver must already know the string is UTC.
    ''' </summary>
    Function GetDate(ByVal email As String, ByVal pwd As String, ByRef dNow As String) As Boolean

        dNow = System.DateTime.UtcNow.ToString
        Return True     'Return true for success or false for failure

    End Function

    ''' <summary>
    ''' Simulates a finished analysis. nResultCode is always 1, and the pass or fail outcome is
    ''' drawn at random, so repeated polls with the same TaskID can give different results. TaskID
    ''' and the credentials are not read.
    ''' </summary>
    Function STPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String

        nResultCode = 1
        'simulate outcome of report upload and analysis

        If rand.NextDouble > 0.75 Then
            bPass = False
            bAutoDirty = False
            bFirstDirty = False


            ' The analysis range runs from three days before the call up to today. In a custom
            ' format "/" is replaced by the culture's date separator, so the text shows slashes
            ' only under cultures that use them.
            Useremail = "Subject Name = Demo      (Unit F630164)" & vbCrLf & _
                        "Analysis: " & Now.AddDays(-3).ToString("MM/dd/yyyy") & " - " & Now.ToString("MM/dd/yyyy") & vbCrLf & _
                        "OnMeds = False" & vbCrLf & vbCrLf & _
                        "1.    Inform subject that TalroTia indicates possible alcohol or other drug use." & vbCrLf & _
                        "2.    Ask subject if he/she has used beverage alcohol or any other drug in the past three days." & vbCrLf & _
                        "3.    If subject acknowledges alcohol or other drug use, email notification to upload@uploads.example" & vbCrLf & _
                        "4.    If subject denies alcohol or other drug use, collect a urine sample." & vbCrLf & _
                        "5.    Inform subject of fee for positive toxicology result." & vbCrLf & _
                        "6.    Send sample to lab for testing." & vbCrLf & vbCrLf & _
                        "7.    Print this email and attach it to the Chain of Custody form to insure proper posting of lab result." & vbCrLf & vbCrLf & _
                        "Please(note)" & vbCrLf & _
                        "(A) The possible use conclusion is based on a severely disrupted sleep pattern on one or more nights. Serious sleep disorders not only reflect possible use, they also are a major risk factor for relapse. It is strongly recommended that clean subjects with poor sleep hygiene be encouraged to participate in treatment or counseling designed to address this problem." & vbCrLf & _
                        "(B) The window of detection for alcohol and many other drugs is about three days, so confirming TalroTia possible positives beyond three days may be difficult or impossible." & vbCrLf & _
                        "(C) Certain drugs of abuse may be difficult to detect in routine urine toxicology and the possibility of their use should be the focus of email to upload@uploads.example" & vbCrLf

            ' "hh:mmt" gives a 12-hour clock with a one-letter AM/PM designator. For example,
            ' 14:05 prints as "02:05P".
            Receipt = "Receipt: " & vbCrLf & _
                                "    Agency:Agency" & vbCrLf & _
                        "       Name:Test Subject" & vbCrLf & _
                        "         ID #: Demo" & vbCrLf & _
                        "Date/Time: " & Now.ToString("MM/dd/yyyy hh:mmt") & vbCrLf & vbCrLf & _
                        "Conclusion: UA Required" & vbCrLf
        Else
            ' The passing branch clears all three flags. Its email and receipt are short, with a
            ' conclusion text that differs from the failing branch.
            bPass = True
            bAutoDirty = False
            bFirstDirty = False

            Useremail = "Subject Name = Demo      (Unit F630164)" & vbCrLf & _
                        "Analysis: " & Now.AddDays(-3).ToString("MM/dd/yyyy") & " - " & Now.ToString("MM/dd/yyyy") & vbCrLf & _
                        "OnMeds = False" & vbCrLf & _
                        "No Evidence of Alcohol or Drug Use." & vbCrLf

            Receipt = "Receipt: " & vbCrLf & _
                                "    Agency:Agency" & vbCrLf & _
                        "       Name:Test Subject" & vbCrLf & _
                        "         ID #: Demo" & vbCrLf & _
                        "Date/Time: " & Now.ToString("MM/dd/yyyy hh:mmt") & vbCrLf & vbCrLf & _
                        "Conclusion: No Evidence of Alcohol or Drug Use" & vbCrLf

        End If

        ' The same status text is returned in both branches. The caller can tell pass from fail
        ' only through bPass and the ByRef strings, not through the return value.
        Return "Analysis Completed"
    End Function
    ''' <summary>
    ''' Returns the fixed text "xxxx" whatever file name or content arrives. Result is never
    ''' assigned, so the caller's ByRef value comes back unchanged.
    ''' </summary>
    Function UploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByRef Result As String) As String


        Dim tick As Date = Now


        Dim newTask As New TaskInfo
        newTask.email = email


        newTask.dNewDataDate = Now.AddDays(-4)
        newTask.nCustomerID = 4
        newTask.nNewDataMinutes = 420
        newTask.nSubjectID = 9999
        newTask.nResultcode = -1
        newTask.ResultMsg = ""
        newTask.UnitID = "F630024"
        newTask.dLastFileDate = Now.AddDays(-4)

        newTask.nResultcode = 1
        newTask.ResultMsg = "Analysis Completed"
        newTask.bPass = False
        newTask.bAutoDirty = False
        newTask.bFirstDirty = False

        newTask.UserEmailSent = "useremail"

        newTask.Receipt = "receipt"

        newTask.UploadDate = Now


        ' The return does not depend on anything set above it, so every upload reports the same
        ' string.
        Return "xxxx"

    End Function
    ''' <summary>
    ''' Behaves exactly like UploadData. nDeviceID is ignored, Result is left unchanged and the same
    ''' fixed text is returned.
    ''' </summary>
    Function UploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByRef Result As String) As String


        Dim tick As Date = Now


        Dim newTask As New TaskInfo
        newTask.email = email


        newTask.dNewDataDate = Now.AddDays(-4)
        newTask.nCustomerID = 4
        newTask.nNewDataMinutes = 420
        newTask.nSubjectID = 9999
        newTask.nResultcode = -1
        newTask.ResultMsg = ""
        newTask.UnitID = "F630024"
        newTask.dLastFileDate = Now.AddDays(-4)

        newTask.nResultcode = 1
        newTask.ResultMsg = "Analysis Completed"
        newTask.bPass = False
        newTask.bAutoDirty = False
        newTask.bFirstDirty = False

        newTask.UserEmailSent = "useremail"

        newTask.Receipt = "receipt"

        newTask.UploadDate = Now

        Return "xxxx"

    End Function

    ''' <summary>
    ''' Accepts any assignment and reports success without recording it. GetSTDeviceList keeps
    ''' returning its original rows afterwards.
    ''' </summary>
    Function ModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Reports success without storing the new officer details. GetAllOfficers still returns the
    ''' original officer 1.
    ''' </summary>
    Function UpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Boolean


        Return True

    End Function

    ''' <summary>
    ''' Always succeeds and deletes nothing, so subject 9999 stays in every subject list afterwards.
    ''' </summary>
    Function DeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returns True for any officer and subject pair. GetSubjectsByOfficer still returns the same
    ''' row after the call.
    ''' </summary>
    Function DeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Reports the officer deleted, but GetAllOfficers keeps listing officer 1.
    ''' </summary>
    Function DeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Succeeds for any holiday id while the holiday tables stay unchanged.
    ''' </summary>
    Function DeleteHoliday(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Accepts the unit and start date and reports success. GetUnitSchedule still reports the same
    ''' subject for every unit.
    ''' </summary>
    Function AssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Fills the account flags with constants: missed-UA alerts on for both kinds, UA-first off,
    ''' no-email on, and a 60-minute window. None of the matching set methods change these values.
    ''' </summary>
    Function UploaderInit2(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean

        bUAMissed = True
        bUAFirst = False
        bNoEmail = True
        bUAMissedSTHome = True
        nWindowMinutes = 60
        Return True

    End Function

    ''' <summary>
    ''' Returns True yet sets the DataSet to Nothing. A caller must check for Nothing before reading
    ''' Tables, or it will fail on a successful call.
    ''' </summary>
    Function SearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByRef SubjectList As DataSet, ByVal Type As Integer) As Boolean
        SubjectList = Nothing
        Return True
    End Function
    ''' <summary>
    ''' Like SearchPPSubjects, this reports success with a Nothing DataSet whatever last name or
    ''' type is searched.
    ''' </summary>
    Function SearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByRef SubjectList As DataSet, ByVal Type As Integer) As Boolean
        SubjectList = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Returns the four holiday rows with the same ids, types, months, days and ordinals as
    ''' GetHolidaysForCustomer. Here nCustomerID and nPreset are 0 in every row.
    ''' </summary>
    Function GetPresets(ByVal email As String, ByVal pwd As String, ByRef dsData As DataSet) As Boolean

        dsData = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtHolidays As New DataTable("Presets")
        'Create table columns
        dtHolidays.Columns.Add("nHolidayID", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("nCustomerID", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("nType", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Month", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Day", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("WeekDay", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Ordinal", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Description", System.Type.GetType("System.String"))
        dtHolidays.Columns.Add("bWeekEndFix", System.Type.GetType("System.Boolean"))
        dtHolidays.Columns.Add("nPreset", System.Type.GetType("System.Int32"))

        'Create a new row
        Dim newrow As DataRow = dtHolidays.NewRow()
        newrow.Item(0) = 1
        newrow.Item(1) = 0
        newrow.Item(2) = 0
        newrow.Item(3) = 0
        newrow.Item(4) = 1
        newrow.Item(5) = 0
        newrow.Item(6) = 1
        newrow.Item(7) = "New Year's Day"
        newrow.Item(8) = 1
        newrow.Item(9) = 0
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 8
        newrow.Item(1) = 0
        newrow.Item(2) = 0
        newrow.Item(3) = 6
        newrow.Item(4) = 4
        newrow.Item(5) = 0
        newrow.Item(6) = 0
        newrow.Item(7) = "Independence Day"
        newrow.Item(8) = 1
        newrow.Item(9) = 0
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 12
        newrow.Item(1) = 0
        newrow.Item(2) = 1
        newrow.Item(3) = 10
        newrow.Item(4) = 1
        newrow.Item(5) = 4
        newrow.Item(6) = 3
        newrow.Item(7) = "Thanksgiving"
        newrow.Item(8) = 0
        newrow.Item(9) = 0
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 15
        newrow.Item(1) = 0
        newrow.Item(2) = 0
        newrow.Item(3) = 11
        newrow.Item(4) = 25
        newrow.Item(5) = 1
        newrow.Item(6) = 0
        newrow.Item(7) = "Christmas Day"
        newrow.Item(8) = 1
        newrow.Item(9) = 0
        dtHolidays.Rows.Add(newrow)

        dsData.Tables.Add(dtHolidays)
        Return True

    End Function

    ''' <summary>
    ''' Ignores every field and reports success. GetSTSubjects and IsSubject return the unchanged
    ''' subject afterwards.
    ''' </summary>
    Function ModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Returns True without changing the holiday tables, whatever the type, month, day or ordinal.
    ''' </summary>
    Function UpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Builds the same one-paragraph HTML page for every schedule number and always reports
    ''' success.
    ''' </summary>
    Function ScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByRef reportHTML As String) As Boolean

        Dim sb As New System.Text.StringBuilder

        sb.Length = 0
        sb.Append("<html><body>")
        sb.Append("<p>No Report Available.</p>")

        sb.Append("</body></html>")
        reportHTML = sb.ToString()
        Return True
    End Function

    ''' <summary>
    ''' Matches GetHolidaysForCustomer in ids, dates, flags and nPreset values. Every Description is
    ''' an empty string, and nDeviceID does not affect the rows.
    ''' </summary>
    Function GetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef dsData As DataSet) As Boolean


        dsData = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtHolidays As New DataTable("Presets")
        'Create table columns
        dtHolidays.Columns.Add("nHolidayID", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("nCustomerID", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("nType", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Month", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Day", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("WeekDay", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Ordinal", System.Type.GetType("System.Int32"))
        dtHolidays.Columns.Add("Description", System.Type.GetType("System.String"))
        dtHolidays.Columns.Add("bWeekEndFix", System.Type.GetType("System.Boolean"))
        dtHolidays.Columns.Add("nPreset", System.Type.GetType("System.Int32"))

        'Create a new row
        Dim newrow As DataRow = dtHolidays.NewRow()
        newrow.Item(0) = 1
        newrow.Item(1) = 8
        newrow.Item(2) = 0
        newrow.Item(3) = 0
        newrow.Item(4) = 1
        newrow.Item(5) = 0
        newrow.Item(6) = 1
        newrow.Item(7) = ""
        newrow.Item(8) = 1
        newrow.Item(9) = 1
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 8
        newrow.Item(1) = 8
        newrow.Item(2) = 0
        newrow.Item(3) = 6
        newrow.Item(4) = 4
        newrow.Item(5) = 0
        newrow.Item(6) = 0
        newrow.Item(7) = ""
        newrow.Item(8) = 1
        newrow.Item(9) = 8
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 12
        newrow.Item(1) = 8
        newrow.Item(2) = 1
        newrow.Item(3) = 10
        newrow.Item(4) = 1
        newrow.Item(5) = 4
        newrow.Item(6) = 3
        newrow.Item(7) = ""
        newrow.Item(8) = 0
        newrow.Item(9) = 12
        dtHolidays.Rows.Add(newrow)

        'Create a new row
        newrow = dtHolidays.NewRow()
        newrow.Item(0) = 15
        newrow.Item(1) = 8
        newrow.Item(2) = 0
        newrow.Item(3) = 11
        newrow.Item(4) = 25
        newrow.Item(5) = 1
        newrow.Item(6) = 0
        newrow.Item(7) = ""
        newrow.Item(8) = 1
        newrow.Item(9) = 15
        dtHolidays.Rows.Add(newrow)

        dsData.Tables.Add(dtHolidays)

        Return True


    End Function

    ''' <summary>
    ''' The flag is not stored. UploaderInit2 keeps reporting bUAMissedSTHome True after this call.
    ''' </summary>
    Function SetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Reports success but hands back Nothing, so callers need the same Nothing check as for the
    ''' search methods.
    ''' </summary>
    Function GetPPSubjects(ByVal email As String, ByVal pwd As String, ByRef SubjectList As DataSet) As Boolean
        SubjectList = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Discards the flag and returns True. UploaderInit2 still reports bUAMissed True.
    ''' </summary>
    Function SetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Returns job classifications 1 and 2 in a table named "TestDefinitiions". Any lookup by name
    ''' must use that exact spelling. Subject rows elsewhere carry job classification 1.
    ''' </summary>
    Function GetJobClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As DataSet) As Boolean
        Definitions = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtTestDefs As New DataTable("TestDefinitiions")
        'Create table columns
        dtTestDefs.Columns.Add("nJobClassificationID", System.Type.GetType("System.Int32"))
        dtTestDefs.Columns.Add("Description", System.Type.GetType("System.String"))

        'Create a new row
        Dim newrow As DataRow = dtTestDefs.NewRow()
        newrow.Item(0) = 1
        newrow.Item(1) = "Client"
        dtTestDefs.Rows.Add(newrow)


        'Create a new row
        newrow = dtTestDefs.NewRow()
        newrow.Item(0) = 2
        newrow.Item(1) = "Office"
        dtTestDefs.Rows.Add(newrow)

        Definitions.Tables.Add(dtTestDefs)

        Return True
    End Function

    ''' <summary>
    ''' Builds classifications 1 and 2 in a table with the same name and shape as
    ''' GetJobClassifications, except that the id column is nClassificationID.
    ''' </summary>
    Function GetClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As DataSet) As Boolean
        Definitions = New DataSet()
        '-------------------------------------------------------------------------
        ' Create table
        '-------------------------------------------------------------------------
        Dim dtTestDefs As New DataTable("TestDefinitiions")
        'Create table columns
        dtTestDefs.Columns.Add("nClassificationID", System.Type.GetType("System.Int32"))
        dtTestDefs.Columns.Add("Description", System.Type.GetType("System.String"))

        'Create a new row
        Dim newrow As DataRow = dtTestDefs.NewRow()
        newrow.Item(0) = 1
        newrow.Item(1) = "Class1"
        dtTestDefs.Rows.Add(newrow)


        'Create a new row
        newrow = dtTestDefs.NewRow()
        newrow.Item(0) = 2
        newrow.Item(1) = "Class2"
        dtTestDefs.Rows.Add(newrow)

        Definitions.Tables.Add(dtTestDefs)

        Return True
    End Function

    ''' <summary>
    ''' Ignores the report id, subject list, dates and schedule, and returns the same placeholder
    ''' HTML page as ScheduleReport.
    ''' </summary>
    Function GenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByRef ReportHTML As String) As Boolean


        Dim sb As New System.Text.StringBuilder

        sb.Length = 0
        sb.Append("<html><body>")
        sb.Append("<p>No Report Available.</p>")

        sb.Append("</body></html>")
        ReportHTML = sb.ToString()
        Return True

    End Function

    ''' <summary>
    ''' Sets Reports to Nothing while returning True, so a caller that lists reports must treat
    ''' Nothing as an empty list.
    ''' </summary>
    Function GetReportList(ByVal email As String, ByVal pwd As String, ByRef Reports As DataSet) As Boolean

        Reports = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Always answers False whatever the credentials, so callers that branch on this value always
    ''' take the False path.
    ''' </summary>
    Function IsCustomerPP(ByVal email As String, ByVal pwd As String) As Boolean

        Return False
    End Function

    ''' <summary>
    ''' The minutes are not kept. STHomeInit still reports 120 and UploaderInit2 still reports 60.
    ''' </summary>
    Function SetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Returns True without storing anything. UploaderInit2 keeps returning bUAFirst False.
    ''' </summary>
    Function SetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' The value passed is dropped, and UploaderInit2 still reports bNoEmail True.
    ''' </summary>
    Function SetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Always returns False whatever the device or days left, like BatteryLowCheck.
    ''' </summary>
    Function BatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean

        Return False
    End Function

    ''' <summary>
    ''' Reports success for any device without changing the subject email fields.
    ''' </summary>
    Function UpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Reports success, but nHolidayID is never assigned. The caller gets back whatever id it
    ''' passed in, so it cannot rely on this call for a new id.
    ''' </summary>
    Function AddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByRef nHolidayID As Integer) As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Always returns 1 as the new subject id. This differs from the 9999 that the subject lists
    ''' and lookups report, so the added subject never appears in them.
    ''' </summary>
    Function AddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Integer

        Dim nSubjectID As Integer = 1
        Return nSubjectID
    End Function

    ''' <summary>
    ''' Returns 1 for every new officer, the same id that GetAllOfficers already lists.
    ''' </summary>
    Function AddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Integer
        Dim nOfficerID As Integer = 1
        Return nOfficerID

    End Function

    ''' <summary>
    ''' Accepts any officer and subject pair and records nothing.
    ''' </summary>
    Function AddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Reports success whatever subject details are given, and changes no list.
    ''' </summary>
    Function AddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Returns True for any device, subject, schedule, hour and zone without storing the
    ''' assignment.
    ''' </summary>
    Function AddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean

        Return True

    End Function
End Class
