' Stand-in for the company's upload web service: its stored state. One DataSet, one table per
' kind of record, kept as XML in the data file (setting DataFile) so it survives restarts.
Imports System.Globalization
Imports System.IO

Public Module Store
    Public ReadOnly US As CultureInfo = CultureInfo.GetCultureInfo("en-US")
    ' Column specs: name, or name:I (Integer), :B (Boolean), :D (Date); others are strings.
    Private ReadOnly Schema() As String = {
        "Account: email, pwd, bUAMissed:B, bUAFirst:B, bNoEmail:B, bUAMissedSTHome:B, nWindowMinutes:I, bMBNoSched:B, bPP:B",
        "Subject: nSubjectID:I, Subject, FirstName, LastName, ddob, STEmail, bUseSTDefaultEmail:B, PPEmail, bUsePPDefaultEmail:B, nSchedule:I, nJobClassification:I, nClassification:I, bSendBacEmail:B, UtcOffset:I, bfingerscan:B, bImages:B, bVoice:B, nScanner:I, bPP:B, bST:B, nSTKiosk:I, bImmediateBAC:B, LastUpload",
        "JobClass: nJobClassificationID:I, Description",
        "Class: nClassificationID:I, Description",
        "Officer: nOfficerID:I, Lastname, Firstname, POID, EmpID, Email",
        "OfficerSubject: nOfficerID:I, nSubjectID:I",
        "Options: nID:I, nTypeID:I, n2hr:I, nBACEmail:I, nMissedEmail:I",
        "Holiday: nHolidayID:I, Description, Month:I, Day:I, Ordinal:I, weekday:I, bWeekEndFix:B, ntype:I, nPreset:I",
        "Preset: nHolidayID:I, Description, Month:I, Day:I, Ordinal:I, weekday:I, bWeekEndFix:B, ntype:I, nPreset:I",
        "Watch: UnitID, nSubjectID:I, dStart, ddeleted",
        "Device: nDeviceID:I, nType:I, Simcard, bActState:B, nassocID:I, nSubjectID:I, nSchedule:I, ntime:I, nMode:I, bsilenttest:B, TimeZone",
        "Breathalyzer: ID:I, txtSerialNo",
        "LifeStyle: nid:I, nSubjectID:I, bFR:B, nDay:I, WTStartTime:I, WTWindow:I, HTStartTime:I, HTWindow:I, BTStartTime:I, BTWindow:I, nType:I, StartTime:I, EndTime:I, Window:I",
        "Medication: nmedid:I, txtMedName",
        "SubjMed: nsubjmedsid:I, nsubjectid:I, nMedID:I, dnotified:D, dmedstart:D, dmedend:D, txtContactPhone, ddeleted:D",
        "Intake: nSubjectID:I, bwakeup:B, bNightPain:B, bApnea:B, bShiftWork:B, bWorkAlcohol:B, bWorkout:B, bTobacco:B, bMedsPain:B, bMedsAnxiety:B, bMedsADHD:B, bMedsDepression:B, bMedsOther:B, bRxMorning:B, bRxNoon:B, bRxEvening:B, bRxBedtime:B, nSnore:I, nActivityWork:I, nActivityGeneral:I, nSupplements:I, nPastUse:I, job",
        "COC: Controlid, nsubjectid:I, SubjectFullName, Requested, dCreated",
        "Upload: TaskID, nSubjectID:I, Subject, UnitID, FileName, Content, dUploaded:D, nResultCode:I, bPass:B, bAutoDirty:B, bFirstDirty:B, Result, Receipt, Report",
        "Bug: nSubjectID:I, UnitID, Uploaddate, Bug, dReported:D",
        "Report: nReportID:I, ReportName, nReportArgs:I"}
    Private ds As DataSet

    Function Columns(spec As String) As DataColumn()
        Return spec.Split(","c).Select(Function(c)
                                           Dim p = c.Trim().Split(":"c)
                                           Dim t = If(p.Length = 1, GetType(String), If(p(1) = "I", GetType(Integer), If(p(1) = "B", GetType(Boolean), GetType(Date))))
                                           Return New DataColumn(p(0), t)
                                       End Function).ToArray()
    End Function

    Function DataFile() As String
        Return Environment.GetEnvironmentVariable("UPLOADSERVICE_DATA")
    End Function

    Function Db() As DataSet
        If ds IsNot Nothing Then Return ds
        ds = New DataSet("UploadService")
        For Each s In Schema
            Dim p = s.Split(New Char() {":"c}, 2)
            ds.Tables.Add(p(0)).Columns.AddRange(Columns(p(1)))
        Next
        If File.Exists(DataFile()) Then ds.ReadXml(DataFile(), XmlReadMode.IgnoreSchema) Else Seed() : Save()
        Return ds
    End Function

    Sub Save()
        ds.WriteXml(DataFile(), XmlWriteMode.WriteSchema)
    End Sub

    Function Rows(table As String) As IEnumerable(Of DataRow)
        Return Db().Tables(table).Rows.Cast(Of DataRow)()
    End Function

    Function NextId(table As String, col As String) As Integer
        Return Rows(table).Select(Function(r) CInt(r(col))).DefaultIfEmpty(0).Max() + 1
    End Function

    ' Sets name/value pairs on a row.
    Function Put(r As DataRow, ParamArray nv() As Object) As DataRow
        For i = 0 To nv.Length - 1 Step 2
            r(CStr(nv(i))) = If(nv(i + 1), DBNull.Value)
        Next
        Return r
    End Function

    ' Adds a row: numbers 0 and flags False unless given.
    Function Add(table As String, ParamArray nv() As Object) As DataRow
        Dim t = Db().Tables(table), r = t.NewRow()
        For Each c As DataColumn In t.Columns
            If c.DataType Is GetType(Integer) Then r(c) = 0
            If c.DataType Is GetType(Boolean) Then r(c) = False
        Next
        t.Rows.Add(Put(r, nv))
        Return r
    End Function

    ' A DataSet with one table of the spec's columns, each filled from the first source that has
    ' it (a DataRow or a Dictionary of computed values).
    Function Result(spec As String, rows As IEnumerable(Of Object())) As DataSet
        Dim d As New DataSet("NewDataSet"), t = d.Tables.Add("Table")
        t.Columns.AddRange(Columns(spec))
        For Each src In rows
            Dim r = t.NewRow()
            For Each c As DataColumn In t.Columns
                For Each s In src
                    Dim dr = TryCast(s, DataRow), dict = TryCast(s, Dictionary(Of String, Object))
                    If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(c.ColumnName) Then r(c) = dr(c.ColumnName) : Exit For
                    If dict IsNot Nothing AndAlso dict.ContainsKey(c.ColumnName) Then r(c) = dict(c.ColumnName) : Exit For
                Next
            Next
            t.Rows.Add(r)
        Next
        Return d
    End Function

    Function Result(spec As String, rows As IEnumerable(Of DataRow)) As DataSet
        Return Result(spec, rows.Select(Function(r) New Object() {r}))
    End Function

    Function Html(title As String, head As String, rows As IEnumerable(Of String())) As String
        Dim enc = Function(s As String) Web.HttpUtility.HtmlEncode(s)
        Return "<html><body><h2>" & enc(title) & "</h2><table border=""1""><tr>" &
            String.Concat(head.Split(","c).Select(Function(h) "<th>" & enc(h.Trim()) & "</th>")) & "</tr>" &
            String.Concat(rows.Select(Function(r) "<tr>" & String.Concat(r.Select(Function(c) "<td>" & enc(c) & "</td>")) & "</tr>")) &
            "</table></body></html>"
    End Function

    ' First start: the account and the lists the company keeps for a customer.
    Private Sub Seed()
        Add("Account", "email", "admin@example.com", "pwd", "secret1", "bUAMissed", True, "nWindowMinutes", 60, "bPP", True)
        For Each x In {"Driver", "Office", "Shift work"} : Add("JobClass", "nJobClassificationID", NextId("JobClass", "nJobClassificationID"), "Description", x) : Next
        For Each x In {"Probation", "Parole"} : Add("Class", "nClassificationID", NextId("Class", "nClassificationID"), "Description", x) : Next
        For Each x In {"Naltrexone", "Disulfiram", "Acamprosate"} : Add("Medication", "nmedid", NextId("Medication", "nmedid"), "txtMedName", x) : Next
        ' Description, type (0 month/day, 1 ordinal weekday), month (0-11), day, ordinal (4 = last), weekday (0 = Sunday), weekend fix.
        For Each p In {({"New Year's Day", 0, 0, 1, 0, 0, True}), ({"Memorial Day", 1, 4, 0, 4, 1, False}), ({"Independence Day", 0, 6, 4, 0, 0, True}),
                       ({"Labor Day", 1, 8, 0, 0, 1, False}), ({"Thanksgiving", 1, 10, 0, 3, 4, False}), ({"Christmas Day", 0, 11, 25, 0, 0, True})}
            Dim id = NextId("Preset", "nPreset")
            Add("Preset", "nHolidayID", id, "nPreset", id, "Description", p(0), "ntype", p(1), "Month", p(2), "Day", p(3), "Ordinal", p(4), "weekday", p(5), "bWeekEndFix", p(6))
        Next
        ' Report argument bits: 2 several subjects, 8 date range, 16 schedule, 1024 officer.
        Add("Report", "nReportID", 1, "ReportName", "Upload History", "nReportArgs", 2 + 8)
        Add("Report", "nReportID", 2, "ReportName", "Officer Caseload", "nReportArgs", 1024)
        Add("Report", "nReportID", 3, "ReportName", "Upload Schedule", "nReportArgs", 16)
        ' Devices the company has shipped to this customer (type 1 STHome, 2 STM, 3 MBW, 4 MBS).
        For Each d In {({101, 1}), ({102, 1}), ({201, 2}), ({301, 3}), ({401, 4})}
            Add("Device", "nDeviceID", d(0), "nType", d(1), "Simcard", "8901" & d(0).ToString("D6"))
        Next
        Add("Breathalyzer", "ID", 1, "txtSerialNo", "BA1001/Van 1")
        Add("Breathalyzer", "ID", 2, "txtSerialNo", "BA1002/Van 2")
        ' Subjects enrolled at the customer's PassPoint kiosk, not yet in the monitoring program.
        Add("Subject", "nSubjectID", 1, "Subject", "PP1001", "FirstName", "Ann", "LastName", "Baker", "ddob", "04/12/1980", "PPEmail", "ann.baker@example.com;",
            "bUsePPDefaultEmail", True, "bfingerscan", True, "bImages", True, "bVoice", True, "nScanner", 1, "bPP", True, "nJobClassification", 1)
        Add("Subject", "nSubjectID", 2, "Subject", "PP1002", "FirstName", "Carl", "LastName", "Dunn", "ddob", "09/30/1975",
            "bfingerscan", True, "bImages", True, "nScanner", 1, "bPP", True, "nJobClassification", 2)
    End Sub
End Module
