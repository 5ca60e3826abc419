' Stand-in for the company's upload web service (UploadService.asmx): the web methods the
' programs call, on the wire contract of their generated client (document/literal wrapped,
' namespace and SOAPAction base http://tempuri.org//UploadService), working on Store's state.
Imports System.Collections.Concurrent
Imports System.Threading.Tasks
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Web.Services.Protocols

<WebService(Namespace:="http://tempuri.org//UploadService")>
<WebServiceBinding(Name:="UploadServiceSoap", Namespace:="http://tempuri.org//UploadService")>
<SoapDocumentService(Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
Public Class UploadService
    Inherits WebService

    Private Const SubjectCols As String = "nSubjectID:I, Subject, FirstName, LastName, ddob, STEmail, bUseSTDefaultEmail:B, PPEmail, bUsePPDefaultEmail:B, nSchedule:I, nJobClassification:I, nClassification:I, bfingerscan:B, bImages:B, bVoice:B"
    Private Const HolidayCols As String = "Description, Month:I, Day:I, Ordinal:I, weekday:I, bWeekEndFix:B, ntype:I, nPreset:I, nholidayid:I"
    Private Shared ReadOnly Schedules() As String = {"Monday/Thursday", "Tuesday/Friday", "Monday/Friday"}
    Private Shared ReadOnly ScheduleDays()() As DayOfWeek = {({DayOfWeek.Monday, DayOfWeek.Thursday}), ({DayOfWeek.Tuesday, DayOfWeek.Friday}), ({DayOfWeek.Monday, DayOfWeek.Friday})}
    ' Analyses of uploaded data run in the background; a task is pending until its analysis ends.
    Private Shared ReadOnly Analyses As New ConcurrentDictionary(Of String, Task(Of Object()))

#Region "Helpers"
    Private Shared Function Account() As DataRow
        Return Rows("Account").First()
    End Function

    ' Every call carries the account's e-mail and password; any other pair is refused.
    Private Shared Function Ok(email As String, pwd As String) As Boolean
        Return String.Equals(Trim(email), CStr(Account()!email), StringComparison.OrdinalIgnoreCase) AndAlso pwd = CStr(Account()!pwd)
    End Function

    Private Shared Function Done() As Boolean
        Save()
        Return True
    End Function

    Private Shared Function Str(v As Object) As String
        Return If(IsDBNull(v) OrElse v Is Nothing, "", CStr(v))
    End Function

    Private Shared Function Same(v As Object, text As String) As Boolean
        Return String.Equals(Str(v).Trim(), Trim(text), StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function Starts(v As Object, text As String) As Boolean
        Return Str(v).StartsWith(Trim(text), StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function Find(table As String, col As String, id As Integer) As DataRow
        Return Rows(table).FirstOrDefault(Function(r) CInt(r(col)) = id)
    End Function

    Private Shared Sub Remove(rs As IEnumerable(Of DataRow))
        For Each r In rs.ToList() : r.Table.Rows.Remove(r) : Next
    End Sub

    ' A subject in the monitoring program (st) or any subject on record.
    Private Shared Function Subj(id As Object, Optional st As Boolean = True) As DataRow
        Dim r = Find("Subject", "nSubjectID", CInt(id))
        Return If(r IsNot Nothing AndAlso (Not st OrElse CBool(r!bST)), r, Nothing)
    End Function

    Private Shared Function STSubjects() As IEnumerable(Of DataRow)
        Return Rows("Subject").Where(Function(r) CBool(r!bST))
    End Function

    Private Shared Function PPSubjects() As IEnumerable(Of DataRow)
        Return Rows("Subject").Where(Function(r) CBool(r!bPP) AndAlso Not CBool(r!bST))
    End Function

    ' Type 1 searches the Subject ID, otherwise the last name.
    Private Shared Function Search(rs As IEnumerable(Of DataRow), text As String, type As Integer) As IEnumerable(Of DataRow)
        Return rs.Where(Function(r) Starts(If(type = 1, r!Subject, r!LastName), text))
    End Function

    Private Shared Function Dob(d As Date) As Object
        Return If(d.Year < 1900, DBNull.Value, d.ToString("MM/dd/yyyy", US))
    End Function

    Private Shared Function Watches(active As Boolean) As IEnumerable(Of DataRow)
        Return Rows("Watch").Where(Function(w) IsDBNull(w!ddeleted) = active)
    End Function

    ' Whether the subject has a watch assigned and breath-test schedules.
    Private Shared Function Flags(s As DataRow) As Dictionary(Of String, Object)
        Dim id = If(s Is Nothing, -1, CInt(s!nSubjectID))
        Return New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"bassigned", Watches(True).Any(Function(w) CInt(w!nSubjectID) = id)},
            {"bLifeStyle", Rows("LifeStyle").Any(Function(l) CInt(l!nSubjectID) = id)}}
    End Function

    Private Shared Function Computed(name As String, value As Object) As Dictionary(Of String, Object)
        Return New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {{name, value}}
    End Function

    Private Shared Function Prefix(nType As Integer) As String
        Return If(nType = 2, "STM", If(nType = 3, "MBW", If(nType = 4, "MBS", "STH")))
    End Function
#End Region

#Region "Login and customer options"
    <WebMethod> Public Function Validate(email As String, pwd As String) As String
        Return If(Ok(email, pwd), CStr(Account()!email), "")
    End Function

    <WebMethod> Public Function UploaderInit3(email As String, pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer, ByRef bMBNoSched As Boolean) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim a = Account()
        bUAMissed = a!bUAMissed : bUAFirst = a!bUAFirst : bNoEmail = a!bNoEmail
        bUAMissedSTHome = a!bUAMissedSTHome : nWindowMinutes = a!nWindowMinutes : bMBNoSched = a!bMBNoSched
        Return True
    End Function

    Private Shared Function SetAccount(email As String, pwd As String, col As String, value As Object) As Boolean
        If Not Ok(email, pwd) Then Return False
        Account()(col) = value
        Return Done()
    End Function

    <WebMethod> Public Function SetUAMissed(email As String, pwd As String, bUAMissed As Boolean) As Boolean
        Return SetAccount(email, pwd, "bUAMissed", bUAMissed)
    End Function

    <WebMethod> Public Function SetUAFirst(email As String, pwd As String, bUAFirst As Boolean) As Boolean
        Return SetAccount(email, pwd, "bUAFirst", bUAFirst)
    End Function

    <WebMethod> Public Function SetNoEmail(email As String, pwd As String, bNoEmail As Boolean) As Boolean
        Return SetAccount(email, pwd, "bNoEmail", bNoEmail)
    End Function

    <WebMethod> Public Function SetSTHomeUAMissed(email As String, pwd As String, bUAMissed As Boolean) As Boolean
        Return SetAccount(email, pwd, "bUAMissedSTHome", bUAMissed)
    End Function

    <WebMethod> Public Function SetMBNoSched(email As String, pwd As String, bMBNoSched As Boolean) As Boolean
        Return SetAccount(email, pwd, "bMBNoSched", bMBNoSched)
    End Function

    <WebMethod> Public Function SetSTHomeWindowMinutes(email As String, pwd As String, nWindowMinutes As Integer) As Boolean
        Return SetAccount(email, pwd, "nWindowMinutes", nWindowMinutes)
    End Function

    ' The server's clock in UTC, in en-US text.
    <WebMethod> Public Function GetDate(email As String, pwd As String, ByRef strDate As String) As Boolean
        If Not Ok(email, pwd) Then Return False
        strDate = Date.UtcNow.ToString(US)
        Return True
    End Function
#End Region

#Region "MobileBreath options (nTypeID 0 customer, 1 officer, 2 subject)"
    Private Shared Function Opt(nID As Integer, nTypeID As Integer) As DataRow
        Return Rows("Options").FirstOrDefault(Function(r) CInt(r!nID) = nID AndAlso CInt(r!nTypeID) = nTypeID)
    End Function

    ' A level with no row yet: n2hr 0; "Not set" (nBACEmail 16, nMissedEmail 4) below the customer level, which has no
    ' level above it, so nothing is chosen there.
    Private Shared Function Unset(col As String, nTypeID As Integer) As Integer
        Return If(col = "n2hr" OrElse nTypeID = 0, 0, If(col = "nBACEmail", 16, 4))
    End Function

    Private Shared Function GetOpt(email As String, pwd As String, nID As Integer, nTypeID As Integer, col As String, ByRef value As Integer) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim r = Opt(nID, nTypeID)
        value = If(r IsNot Nothing, CInt(r(col)), Unset(col, nTypeID))
        Return True
    End Function

    Private Shared Function SetOpt(email As String, pwd As String, nID As Integer, nTypeID As Integer, col As String, value As Integer) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim r = If(Opt(nID, nTypeID), Add("Options", "nID", nID, "nTypeID", nTypeID, "nBACEmail", Unset("nBACEmail", nTypeID), "nMissedEmail", Unset("nMissedEmail", nTypeID)))
        r(col) = value
        Return Done()
    End Function

    <WebMethod> Public Function Get2HrBACOption(email As String, pwd As String, nID As Integer, nTypeID As Integer, ByRef n2hr As Integer) As Boolean
        Return GetOpt(email, pwd, nID, nTypeID, "n2hr", n2hr)
    End Function

    <WebMethod> Public Function GetBACEmailOption(email As String, pwd As String, nID As Integer, nTypeID As Integer, ByRef nBACEmail As Integer) As Boolean
        Return GetOpt(email, pwd, nID, nTypeID, "nBACEmail", nBACEmail)
    End Function

    <WebMethod> Public Function GetMissedEmailOption(email As String, pwd As String, nID As Integer, nTypeID As Integer, ByRef nBACEmail As Integer) As Boolean
        Return GetOpt(email, pwd, nID, nTypeID, "nMissedEmail", nBACEmail)
    End Function

    <WebMethod> Public Function Update2HrBACOption(email As String, pwd As String, nID As Integer, nTypeID As Integer, n2hr As Integer) As Boolean
        Return SetOpt(email, pwd, nID, nTypeID, "n2hr", n2hr)
    End Function

    <WebMethod> Public Function UpdateBACEmailOption(email As String, pwd As String, nID As Integer, nTypeID As Integer, nBACEmail As Integer) As Boolean
        Return SetOpt(email, pwd, nID, nTypeID, "nBACEmail", nBACEmail)
    End Function

    <WebMethod> Public Function UpdateMissedEmailOption(email As String, pwd As String, nID As Integer, nTypeID As Integer, nBACEmail As Integer) As Boolean
        Return SetOpt(email, pwd, nID, nTypeID, "nMissedEmail", nBACEmail)
    End Function
#End Region

#Region "Subjects"
    <WebMethod> Public Function GetSTSubjects(email As String, pwd As String, UtcOffset As Integer, ByRef SubjectList As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        SubjectList = Result(SubjectCols, STSubjects())
        Return True
    End Function

    <WebMethod> Public Function SearchSTSubjects(email As String, pwd As String, utcoffset As Integer, LastName As String, ByRef SubjectList As DataSet, Type As Integer) As Boolean
        If Not Ok(email, pwd) Then Return False
        SubjectList = Result(SubjectCols, Search(STSubjects(), LastName, Type))
        Return True
    End Function

    <WebMethod> Public Function IsCustomerPP(email As String, pwd As String) As Boolean
        Return Ok(email, pwd) AndAlso CBool(Account()!bPP)
    End Function

    <WebMethod> Public Function GetPPSubjects(email As String, pwd As String, ByRef SubjectList As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        SubjectList = Result(SubjectCols, PPSubjects())
        Return True
    End Function

    <WebMethod> Public Function SearchPPSubjects(email As String, pwd As String, UTCoffset As Integer, LastName As String, ByRef SubjectList As DataSet, Type As Integer) As Boolean
        If Not Ok(email, pwd) Then Return False
        SubjectList = Result(SubjectCols, Search(PPSubjects(), LastName, Type))
        Return True
    End Function

    Private Shared Function SetSubject(s As DataRow, UtcOffset As Integer, FirstName As String, LastName As String, STEmail As String, bUseSTDefaultEmail As Boolean, nSchedule As Integer, dDOB As Date, nJobClassification As Integer, nClassification As Integer, bSendBacEmail As Boolean) As DataRow
        Return Put(s, "UtcOffset", UtcOffset, "FirstName", Trim(FirstName), "LastName", Trim(LastName), "STEmail", STEmail, "bUseSTDefaultEmail", bUseSTDefaultEmail, "nSchedule", nSchedule,
                   "ddob", Dob(dDOB), "nJobClassification", nJobClassification, "nClassification", nClassification, "bSendBacEmail", bSendBacEmail, "bST", True)
    End Function

    ' Takes a PassPoint subject into the monitoring program under its own nSubjectID.
    <WebMethod> Public Function AddPPtoST2(email As String, pwd As String, UTCOffset As Integer, nSubjectID As Integer, FirstName As String, LastName As String, bUseSTDefaultEmail As Boolean, DOB As Date, STEmail As String, nSchedule As Integer, nJobClassification As Integer, nClassification As Integer, bSendBacEmail As Boolean) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim s = PPSubjects().FirstOrDefault(Function(r) CInt(r!nSubjectID) = nSubjectID)
        If s Is Nothing Then Return False
        SetSubject(s, UTCOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, DOB, nJobClassification, nClassification, bSendBacEmail)
        Return Done()
    End Function

    Private Shared Function SubjectIdTaken(subject As String, exceptId As Integer) As Boolean
        Return Rows("Subject").Any(Function(r) (CBool(r!bST) OrElse CBool(r!bPP)) AndAlso CInt(r!nSubjectID) <> exceptId AndAlso Same(r!Subject, subject))
    End Function

    ' The new nSubjectID; -1 when the Subject ID is taken; 0 on failure.
    <WebMethod> Public Function AddNewST2(email As String, pwd As String, SubjectName As String, FirstName As String, LastName As String, UtcOffset As Integer, nSchedule As Integer, STEmail As String, bUseSTDefaultEmail As Boolean, dDOB As Date, nJobClassification As Integer, nClassification As Integer, bSendBacEmail As Boolean) As Integer
        If Not Ok(email, pwd) OrElse Trim(SubjectName) = "" Then Return 0
        If SubjectIdTaken(SubjectName, 0) Then Return -1
        Dim id = NextId("Subject", "nSubjectID")
        SetSubject(Add("Subject", "nSubjectID", id, "Subject", SubjectName.Trim()), UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, dDOB, nJobClassification, nClassification, bSendBacEmail)
        Save()
        Return id
    End Function

    <WebMethod> Public Function ModifySTSubject2(email As String, pwd As String, nSubjectID As Integer, UtcOffset As Integer, FirstName As String, LastName As String, STEmail As String, bUseSTDefaultEmail As Boolean, nSchedule As Integer, SubjectID As String, dDOB As Date, nJobClassification As Integer, nClassification As Integer, bSendBacEmail As Boolean) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim s = Subj(nSubjectID)
        If s Is Nothing OrElse Trim(SubjectID) = "" OrElse SubjectIdTaken(SubjectID, nSubjectID) Then Return False
        SetSubject(s, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, dDOB, nJobClassification, nClassification, bSendBacEmail)
        s!Subject = SubjectID.Trim()
        Return Done()
    End Function

    ' Takes the subject out of the program: its watches become deleted assignments, its devices
    ' and officer links are freed.
    <WebMethod> Public Function DeleteSTSubject(email As String, pwd As String, nSubjectID As Integer) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim s = Subj(nSubjectID)
        If s Is Nothing Then Return False
        s!bST = False
        For Each w In Watches(True).Where(Function(r) CInt(r!nSubjectID) = nSubjectID).ToList() : w!ddeleted = Now.ToString(US) : Next
        For Each d In Rows("Device").Where(Function(r) CInt(r!nSubjectID) = nSubjectID).ToList() : Put(d, "nSubjectID", 0, "nMode", 0) : Next
        Remove(Rows("OfficerSubject").Where(Function(r) CInt(r!nSubjectID) = nSubjectID))
        Return Done()
    End Function

    <WebMethod> Public Function IsSubject(email As String, pwd As String, SubjectID As String, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim s = STSubjects().FirstOrDefault(Function(r) Same(r!Subject, SubjectID))
        If s Is Nothing Then Return False
        nSubjectID = s!nSubjectID : Firstname = Str(s!FirstName) : LastName = Str(s!LastName) : DOBStr = Str(s!ddob)
        UserEmail = Str(s!STEmail) : bDefaultEmail = s!bUseSTDefaultEmail : nJobClassification = s!nJobClassification
        nClassification = s!nClassification : Schedule = s!nSchedule : LastUpload = Str(s!LastUpload)
        Return True
    End Function

    <WebMethod> Public Function GetEnrollment(email As String, pwd As String, nSubjectID As Integer, ByRef bFinger As Boolean, ByRef bImage As Boolean, ByRef bVoice As Boolean, ByRef nScanner As Integer) As Boolean
        Dim s = If(Ok(email, pwd), Subj(nSubjectID, False), Nothing)
        If s Is Nothing Then Return False
        bFinger = s!bfingerscan : bImage = s!bImages : bVoice = s!bVoice : nScanner = s!nScanner
        Return True
    End Function

    <WebMethod> Public Function IsEnrolled2(email As String, pwd As String, nSubjectID As Integer, ByRef bFinger As Boolean, ByRef bImages As Boolean, ByRef bVoice As Boolean) As Boolean
        Return GetEnrollment(email, pwd, nSubjectID, bFinger, bImages, bVoice, 0)
    End Function

    <WebMethod> Public Function GetJobClassifications(email As String, pwd As String, ByRef Definitions As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        Definitions = Result("nJobClassificationID:I, Description", Rows("JobClass"))
        Return True
    End Function

    <WebMethod> Public Function GetClassifications(email As String, pwd As String, ByRef Definitions As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        Definitions = Result("nClassificationID:I, Description", Rows("Class"))
        Return True
    End Function

    ' Bit 1 watch, bit 2 breathalyzer; none for a subject not yet on record (being added).
    <WebMethod> Public Function GetSTKiosk(email As String, pwd As String, nSubjectID As Integer, ByRef nSTKiosk As Integer) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim s = Subj(nSubjectID, False)
        nSTKiosk = If(s Is Nothing, 0, CInt(s!nSTKiosk))
        Return True
    End Function

    <WebMethod> Public Function UpdateSTKiosk(email As String, pwd As String, nSubjectID As Integer, nSTKiosk As Integer) As Boolean
        Dim s = If(Ok(email, pwd), Subj(nSubjectID), Nothing)
        If s Is Nothing Then Return False
        s!nSTKiosk = nSTKiosk
        Return Done()
    End Function
#End Region

#Region "Officers"
    <WebMethod> Public Function GetAllOfficers(email As String, pwd As String, ByRef dsdata As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        dsdata = Result("Lastname, Firstname, POID, EmpID, Email, nofficerid:I", Rows("Officer"))
        Return True
    End Function

    <WebMethod> Public Function GetOfficers(email As String, pwd As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        dsData = Result("nOfficerID:I, Officer", Rows("Officer").Select(Function(o) New Object() {o, Computed("Officer", o!Lastname & ", " & o!Firstname)}))
        Return True
    End Function

    Private Shared Function PoidTaken(POID As String, exceptId As Integer) As Boolean
        Return Rows("Officer").Any(Function(o) CInt(o!nOfficerID) <> exceptId AndAlso Same(o!POID, POID))
    End Function

    ' The new nOfficerID; -1 when an officer with that PO ID exists; 0 on failure.
    <WebMethod> Public Function AddOfficer(email As String, pwd As String, Lastname As String, Firstname As String, POID As String, EmpID As String, OfficerEmail As String) As Integer
        If Not Ok(email, pwd) OrElse Trim(Lastname) = "" OrElse Trim(POID) = "" Then Return 0
        If PoidTaken(POID, 0) Then Return -1
        Dim id = NextId("Officer", "nOfficerID")
        Add("Officer", "nOfficerID", id, "Lastname", Lastname.Trim(), "Firstname", Trim(Firstname), "POID", POID.Trim(), "EmpID", Trim(EmpID), "Email", Trim(OfficerEmail))
        Save()
        Return id
    End Function

    <WebMethod> Public Function UpdateOfficer(email As String, pwd As String, nOfficerID As Integer, Lastname As String, Firstname As String, POID As String, EmpID As String, OfficerEmail As String) As Boolean
        Dim o = If(Ok(email, pwd), Find("Officer", "nOfficerID", nOfficerID), Nothing)
        If o Is Nothing OrElse Trim(Lastname) = "" OrElse Trim(POID) = "" OrElse PoidTaken(POID, nOfficerID) Then Return False
        Put(o, "Lastname", Lastname.Trim(), "Firstname", Trim(Firstname), "POID", POID.Trim(), "EmpID", Trim(EmpID), "Email", Trim(OfficerEmail))
        Return Done()
    End Function

    <WebMethod> Public Function DeleteOfficer(email As String, pwd As String, nOfficerID As Integer) As Boolean
        Dim o = If(Ok(email, pwd), Find("Officer", "nOfficerID", nOfficerID), Nothing)
        If o Is Nothing Then Return False
        Remove({o})
        Remove(Rows("OfficerSubject").Where(Function(r) CInt(r!nOfficerID) = nOfficerID))
        Remove(Rows("Options").Where(Function(r) CInt(r!nTypeID) = 1 AndAlso CInt(r!nID) = nOfficerID))
        Return Done()
    End Function

    Private Shared Function Assigned(nOfficerID As Integer) As IEnumerable(Of DataRow)
        Return Rows("OfficerSubject").Where(Function(r) CInt(r!nOfficerID) = nOfficerID).Select(Function(r) Subj(r!nSubjectID)).Where(Function(s) s IsNot Nothing)
    End Function

    <WebMethod> Public Function GetSubjectsByOfficer(email As String, pwd As String, nOfficerID As Integer, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) OrElse Find("Officer", "nOfficerID", nOfficerID) Is Nothing Then Return False
        dsData = Result("nSubjectID:I, Subject, LastName, FirstName", Assigned(nOfficerID))
        Return True
    End Function

    <WebMethod> Public Function AddOfficerAssignment(email As String, pwd As String, nOfficerID As Integer, nSubjectID As Integer) As Boolean
        If Not Ok(email, pwd) OrElse Find("Officer", "nOfficerID", nOfficerID) Is Nothing OrElse Subj(nSubjectID) Is Nothing Then Return False
        If Not Assigned(nOfficerID).Any(Function(s) CInt(s!nSubjectID) = nSubjectID) Then Add("OfficerSubject", "nOfficerID", nOfficerID, "nSubjectID", nSubjectID)
        Return Done()
    End Function

    <WebMethod> Public Function DeleteOfficerAssignment(email As String, pwd As String, nOfficerID As Integer, nSubjectID As Integer) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim r = Rows("OfficerSubject").Where(Function(a) CInt(a!nOfficerID) = nOfficerID AndAlso CInt(a!nSubjectID) = nSubjectID).ToList()
        If r.Count = 0 Then Return False
        Remove(r)
        Return Done()
    End Function

    <WebMethod> Public Function DeleteAllOfficerAssignment(email As String, pwd As String, nSubjectID As Integer) As Boolean
        If Not Ok(email, pwd) OrElse Subj(nSubjectID) Is Nothing Then Return False
        Remove(Rows("OfficerSubject").Where(Function(r) CInt(r!nSubjectID) = nSubjectID))
        Return Done()
    End Function
#End Region

#Region "Watches"
    ' The subject the watch is assigned to.
    <WebMethod> Public Function GetUnitSchedule(email As String, pwd As String, UnitID As String, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
        Dim w = If(Ok(email, pwd), Watches(True).FirstOrDefault(Function(r) Same(r!UnitID, UnitID)), Nothing)
        Dim s = If(w Is Nothing, Nothing, Subj(w!nSubjectID))
        If s Is Nothing Then Return False
        nSubjectID = s!nSubjectID : SubjectID = Str(s!Subject) : Lastname = Str(s!LastName) : Firstname = Str(s!FirstName)
        nSchedule = s!nSchedule : LastUpload = Str(s!LastUpload)
        Return True
    End Function

    ' Assigns (or repairs the assignment of) the watch to the subject from the file's start date.
    <WebMethod> Public Function AssignWatch(email As String, pwd As String, nSubjectID As Integer, UnitID As String, dFileStartDate As String) As Boolean
        If Not Ok(email, pwd) OrElse Subj(nSubjectID) Is Nothing OrElse Trim(UnitID) = "" Then Return False
        Dim w = If(Rows("Watch").FirstOrDefault(Function(r) Same(r!UnitID, UnitID)), Add("Watch", "UnitID", UnitID.Trim()))
        Put(w, "nSubjectID", nSubjectID, "dStart", dFileStartDate, "ddeleted", Nothing)
        Return Done()
    End Function

    <WebMethod> Public Function UnAssignWatch(email As String, pwd As String, nSubjectID As Integer, UnitID As String) As Boolean
        Dim w = If(Ok(email, pwd), Watches(True).FirstOrDefault(Function(r) Same(r!UnitID, UnitID) AndAlso CInt(r!nSubjectID) = nSubjectID), Nothing)
        If w Is Nothing Then Return False
        w!ddeleted = Now.ToString(US)
        Return Done()
    End Function

    <WebMethod> Public Function GetWatchAssignments(email As String, pwd As String, ByRef data As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        data = Result("nSubjectID:I, UnitID, Subject, LastName, FirstName", Watches(True).Select(Function(w) New Object() {w, Subj(w!nSubjectID, False)}))
        Return True
    End Function

    <WebMethod> Public Function GetSTAllDeletedAssignments(email As String, pwd As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        dsData = Result("Unitid, ddeleted, Subject, LastName, FirstName, nSchedule:I, nsubjectid:I", Watches(False).Select(Function(w) New Object() {w, Subj(w!nSubjectID, False)}))
        Return True
    End Function

    ' Low when the watch reports fewer than 30 days of battery left.
    <WebMethod> Public Function BatteryLowCheck(email As String, pwd As String, Subject As String, Unit As String, Fitted As String, Daysleft As Integer) As Boolean
        Return Ok(email, pwd) AndAlso Daysleft < 30
    End Function
#End Region

#Region "Devices"
    <WebMethod> Public Function GetSTDeviceList2(email As String, pwd As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        dsData = Result("nType:I, nDeviceID:I, nSubjectID:I, Subject, LastName, FirstName, nSchedule:I, ntime:I, nMode:I, bassigned:B, bLifeStyle:B, bsilenttest:B",
                        Rows("Device").Select(Function(d)
                                                  Dim s = Subj(d!nSubjectID, False)
                                                  Return New Object() {d, s, Flags(s)}
                                              End Function))
        Return True
    End Function

    ' Subjects in the program with no device.
    <WebMethod> Public Function GetSTHomeUnAssigned2(email As String, pwd As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        dsData = Result("nSubjectID:I, Subject, LastName, FirstName, nSchedule:I, njobclassification:I, nclassification:I, bassigned:B, bLifeStyle:B",
                        STSubjects().Where(Function(s) Not Rows("Device").Any(Function(d) CInt(d!nSubjectID) = CInt(s!nSubjectID))).Select(Function(s) New Object() {s, Flags(s)}))
        Return True
    End Function

    ' Assigns a free device to a subject; nSubjectID 0 frees it.
    <WebMethod> Public Function AddSTHomeAssignment3(email As String, pwd As String, nDeviceID As Integer, nSubjectID As Integer, nSchedule As Integer, nTime As Integer, TimeZone As String, nMode As Integer, nType As Integer, bSilentTest As Boolean) As Boolean
        Dim d = If(Ok(email, pwd), Find("Device", "nDeviceID", nDeviceID), Nothing)
        If d Is Nothing OrElse (nSubjectID <> 0 AndAlso (CInt(d!nSubjectID) <> 0 OrElse Subj(nSubjectID) Is Nothing)) Then Return False
        Put(d, "nSubjectID", nSubjectID, "nSchedule", nSchedule, "ntime", nTime, "TimeZone", TimeZone, "nMode", nMode, "bsilenttest", bSilentTest)
        Return Done()
    End Function

    <WebMethod> Public Function ModifySTHomeAssignment3(email As String, pwd As String, nDeviceID As Integer, nSubjectID As Integer, nSchedule As Integer, nTime As Integer, TimeZone As String, nMode As Integer, bSilentTest As Boolean) As Boolean
        Dim d = If(Ok(email, pwd), Find("Device", "nDeviceID", nDeviceID), Nothing)
        If d Is Nothing OrElse nSubjectID = 0 OrElse CInt(d!nSubjectID) <> nSubjectID Then Return False
        Put(d, "nSchedule", nSchedule, "ntime", nTime, "TimeZone", TimeZone, "nMode", nMode, "bsilenttest", bSilentTest)
        Return Done()
    End Function

    <WebMethod> Public Function GetBreathalyzers(email As String, pwd As String, ByRef data As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        data = Result("txtSerialNo, ID:I", Rows("Breathalyzer"))
        Return True
    End Function

    <WebMethod> Public Function ChangeAssociation(email As String, pwd As String, nDeviceID As Integer, nChildID As Integer) As Boolean
        Dim d = If(Ok(email, pwd), Find("Device", "nDeviceID", nDeviceID), Nothing)
        If d Is Nothing OrElse Find("Breathalyzer", "ID", nChildID) Is Nothing Then Return False
        d!nassocID = nChildID
        Return Done()
    End Function

    ' MobileBreath units (types 2-4) as "<prefix><nDeviceID>/<breathalyzer>".
    <WebMethod> Public Function GetActivationsForCustomer(email As String, pwd As String, ByRef ds As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        ds = Result("UnitID, Simcard, bActState:B, nassocID:I", Rows("Device").Where(Function(d) CInt(d!nType) >= 2 AndAlso CInt(d!nType) <= 4).Select(
                    Function(d)
                        Dim ba = Find("Breathalyzer", "ID", CInt(d!nassocID))
                        Return New Object() {d, Computed("UnitID", Prefix(d!nType) & d!nDeviceID & "/" & If(ba Is Nothing, "", Str(ba!txtSerialNo).Split("/"c)(0)))}
                    End Function))
        Return True
    End Function

    ' A request to change a unit's activation state: it flips.
    <WebMethod> Public Function ChangeActivation(email As String, pwd As String, nDeviceID As Integer) As Boolean
        Dim d = If(Ok(email, pwd), Find("Device", "nDeviceID", nDeviceID), Nothing)
        If d Is Nothing Then Return False
        d!bActState = Not CBool(d!bActState)
        Return Done()
    End Function
#End Region

#Region "Holidays and reports"
    <WebMethod> Public Function GetHolidaysForCustomer(email As String, pwd As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        dsData = Result(HolidayCols, Rows("Holiday"))
        Return True
    End Function

    ' Presets list their preset number as nholidayid too.
    <WebMethod> Public Function GetPresets(email As String, pwd As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        dsData = Result(HolidayCols, Rows("Preset"))
        Return True
    End Function

    ' A holiday given by its fields, or by a preset (nPreset > 0) whose fields it takes.
    Private Shared Function SetHoliday(h As DataRow, nType As Integer, nMonth As Integer, nDay As Integer, nWeekDay As Integer, nOrdinal As Integer, Description As String, bWeekendFix As Boolean, nPreset As Integer) As Boolean
        Dim p = If(nPreset = 0, Nothing, Find("Preset", "nPreset", nPreset))
        If p IsNot Nothing Then
            Put(h, "Description", p!Description, "ntype", p!ntype, "Month", p!Month, "Day", p!Day, "weekday", p!weekday, "Ordinal", p!Ordinal, "bWeekEndFix", p!bWeekEndFix, "nPreset", nPreset)
        ElseIf nPreset = 0 AndAlso Trim(Description) <> "" Then
            Put(h, "Description", Description.Trim(), "ntype", nType, "Month", nMonth, "Day", nDay, "weekday", nWeekDay, "Ordinal", nOrdinal, "bWeekEndFix", bWeekendFix, "nPreset", 0)
        Else
            Return False
        End If
        Return True
    End Function

    <WebMethod> Public Function AddHoliday(email As String, pwd As String, nType As Integer, nMonth As Integer, nDay As Integer, nWeekDay As Integer, nOrdinal As Integer, Description As String, bWeekendFix As Boolean, nPreset As Integer, ByRef nHolidayID As Integer) As Boolean
        If Not Ok(email, pwd) Then Return False
        Dim h = Db().Tables("Holiday").NewRow()
        h!nHolidayID = NextId("Holiday", "nHolidayID")
        If Not SetHoliday(h, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset) Then Return False
        h.Table.Rows.Add(h)
        nHolidayID = h!nHolidayID
        Return Done()
    End Function

    <WebMethod> Public Function UpdateHoliday(email As String, pwd As String, nType As Integer, nMonth As Integer, nDay As Integer, nWeekDay As Integer, nOrdinal As Integer, Description As String, bWeekendFix As Boolean, nPreset As Integer, nHolidayID As Integer) As Boolean
        Dim h = If(Ok(email, pwd), Find("Holiday", "nHolidayID", nHolidayID), Nothing)
        Return h IsNot Nothing AndAlso SetHoliday(h, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset) AndAlso Done()
    End Function

    <WebMethod> Public Function DeleteHoliday(email As String, pwd As String, nHolidayID As Integer) As Boolean
        Dim h = If(Ok(email, pwd), Find("Holiday", "nHolidayID", nHolidayID), Nothing)
        If h Is Nothing Then Return False
        Remove({h})
        Return Done()
    End Function

    <WebMethod> Public Function GetReportList(email As String, pwd As String, ByRef Reports As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        Reports = Result("ReportName, nReportID:I, nReportArgs:I", Rows("Report"))
        Return True
    End Function

    Private Shared Function ScheduleHtml(nSchedule As Integer) As String
        If nSchedule < 0 OrElse nSchedule >= Schedules.Length Then Return Nothing
        Return Html("Upload schedule " & Schedules(nSchedule), "Subject ID, Last Name, First Name, Last Upload",
                    STSubjects().Where(Function(s) CInt(s!nSchedule) = nSchedule).Select(Function(s) {Str(s!Subject), Str(s!LastName), Str(s!FirstName), Str(s!LastUpload)}))
    End Function

    ' Report 1: uploads of the chosen subjects in the date range; 2: each officer's subjects
    ' (nOfficerID 0 = all); 3: the subjects on a schedule.
    <WebMethod> Public Function GenerateReport1(email As String, pwd As String, nReportID As Integer, UtcOffset As Integer, nSubjectArgs() As Integer, dDate1 As Date, dDate2 As Date, dUTCDate1 As Date, dUTCDate2 As Date, nSchedule As Integer, nOfficerID As Integer, ByRef ReportHTML As String) As Boolean
        If Not Ok(email, pwd) Then Return False
        Select Case nReportID
            Case 1
                ReportHTML = Html("Upload History " & dDate1.ToString("MM/dd/yyyy", US) & " - " & dDate2.ToString("MM/dd/yyyy", US), "Subject ID, Uploaded, Result",
                                  Rows("Upload").Where(Function(u) nSubjectArgs IsNot Nothing AndAlso nSubjectArgs.Contains(CInt(u!nSubjectID)) AndAlso CDate(u!dUploaded).Date >= dDate1.Date AndAlso CDate(u!dUploaded).Date <= dDate2.Date).
                                  Select(Function(u) {Str(u!Subject), CDate(u!dUploaded).ToString("MM/dd/yyyy HH:mm", US), If(CInt(u!nResultCode) < 1, "pending", Str(u!Result).TrimStart("*"c))}))
            Case 2
                ReportHTML = Html("Officer Caseload", "Officer, Subject ID, Last Name, First Name",
                                  Rows("Officer").Where(Function(o) nOfficerID = 0 OrElse CInt(o!nOfficerID) = nOfficerID).SelectMany(
                                      Function(o) Assigned(o!nOfficerID).Select(Function(s) {Str(o!Lastname) & ", " & Str(o!Firstname), Str(s!Subject), Str(s!LastName), Str(s!FirstName)})))
            Case 3
                ReportHTML = ScheduleHtml(nSchedule)
            Case Else
                Return False
        End Select
        Return ReportHTML IsNot Nothing
    End Function

    <WebMethod> Public Function ScheduleReport(email As String, pwd As String, nSchedule As Integer, ByRef report As String) As Boolean
        If Not Ok(email, pwd) Then Return False
        report = ScheduleHtml(nSchedule)
        Return report IsNot Nothing
    End Function
#End Region

#Region "Lifestyles (breath-test schedules)"
    <WebMethod> Public Function GetLifeStyles2(email As String, pwd As String, nSubjectID As Integer, ByRef dsWHB As DataSet, ByRef dsFR As DataSet, ByRef bImmediateBAC As Boolean) As Boolean
        Dim s = If(Ok(email, pwd), Subj(nSubjectID), Nothing)
        If s Is Nothing Then Return False
        Dim l = Rows("LifeStyle").Where(Function(r) CInt(r!nSubjectID) = nSubjectID)
        dsWHB = Result("nDay:I, WTStartTime:I, WTWindow:I, HTStartTime:I, HTWindow:I, BTStartTime:I, BTWindow:I, nid:I", l.Where(Function(r) Not CBool(r!bFR)))
        dsFR = Result("nDay:I, StartTime:I, EndTime:I, Window:I, nType:I, nid:I", l.Where(Function(r) CBool(r!bFR)))
        bImmediateBAC = s!bImmediateBAC
        Return True
    End Function

    Private Shared Function AddLife(email As String, pwd As String, nSubjectID As Integer, ParamArray nv() As Object) As Integer
        If Not Ok(email, pwd) OrElse Subj(nSubjectID) Is Nothing Then Return 0
        Dim id = NextId("LifeStyle", "nid")
        Put(Add("LifeStyle", "nid", id, "nSubjectID", nSubjectID), nv)
        Save()
        Return id
    End Function

    ' One wake/home/bed row per subject and day: a day sent again replaces that row's times and keeps its id.
    <WebMethod> Public Function AddLifeStyle(email As String, pwd As String, nSubjectID As Integer, WTStartTime As Integer, WTWindow As Integer, HTStartTime As Integer, HTWindow As Integer, BTStartTime As Integer, BTWindow As Integer, nDay As Integer) As Integer
        Dim nv = New Object() {"WTStartTime", WTStartTime, "WTWindow", WTWindow, "HTStartTime", HTStartTime, "HTWindow", HTWindow, "BTStartTime", BTStartTime, "BTWindow", BTWindow, "nDay", nDay}
        Dim l = If(Ok(email, pwd), Rows("LifeStyle").FirstOrDefault(Function(r) CInt(r!nSubjectID) = nSubjectID AndAlso Not CBool(r!bFR) AndAlso CInt(r!nDay) = nDay), Nothing)
        If l Is Nothing Then Return AddLife(email, pwd, nSubjectID, nv)
        Put(l, nv)
        Save()
        Return CInt(l!nid)
    End Function

    <WebMethod> Public Function AddLifeStyleFR(email As String, pwd As String, nSubjectID As Integer, nType As Integer, StartTime As Integer, EndTime As Integer, Window As Integer, nDay As Integer) As Integer
        Return AddLife(email, pwd, nSubjectID, "bFR", True, "nType", nType, "StartTime", StartTime, "EndTime", EndTime, "Window", Window, "nDay", nDay)
    End Function

    <WebMethod> Public Function DeleteLifeStyle(email As String, pwd As String, nID As Integer) As Boolean
        Dim l = If(Ok(email, pwd), Find("LifeStyle", "nid", nID), Nothing)
        If l Is Nothing Then Return False
        Remove({l})
        Return Done()
    End Function

    <WebMethod> Public Function SetImmediateBAC(email As String, pwd As String, nsubjectid As Integer, bImmediateBAC As Boolean) As Boolean
        Dim s = If(Ok(email, pwd), Subj(nsubjectid), Nothing)
        If s Is Nothing Then Return False
        s!bImmediateBAC = bImmediateBAC
        Return Done()
    End Function
#End Region

#Region "Medications and intake"
    <WebMethod> Public Function GetAllMedications(email As String, pwd As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) Then Return False
        dsData = Result("txtMedName, nmedid:I", Rows("Medication").OrderBy(Function(m) Str(m!txtMedName)))
        Return True
    End Function

    ' Adds the medication to the list unless it is there, and returns the list.
    <WebMethod> Public Function AddNewMedications(email As String, pwd As String, MedName As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) OrElse Trim(MedName) = "" Then Return False
        If Not Rows("Medication").Any(Function(m) Same(m!txtMedName, MedName)) Then Add("Medication", "nmedid", NextId("Medication", "nmedid"), "txtMedName", MedName.Trim())
        Done()
        Return GetAllMedications(email, pwd, dsData)
    End Function

    <WebMethod> Public Function GetMedHistory(email As String, pwd As String, nSubjectID As Integer, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) OrElse Subj(nSubjectID) Is Nothing Then Return False
        dsData = Result("ddeleted:D, dmedend:D, dmedstart:D, dnotified:D, nsubjmedsid:I, txtMedName, nMedID:I, txtContactPhone",
                        Rows("SubjMed").Where(Function(m) CInt(m!nsubjectid) = nSubjectID).Select(Function(m) New Object() {m, Find("Medication", "nmedid", CInt(m!nMedID))}))
        Return True
    End Function

    <WebMethod> Public Function MedAssign(email As String, pwd As String, nsubjectid As Integer, nMedID As Integer, dMedNotificationDate As Date, dMedStart As Date, dMedEnd As Date, strMedsPhone As String) As Boolean
        If Not Ok(email, pwd) OrElse Subj(nsubjectid) Is Nothing OrElse Find("Medication", "nmedid", nMedID) Is Nothing Then Return False
        Add("SubjMed", "nsubjmedsid", NextId("SubjMed", "nsubjmedsid"), "nsubjectid", nsubjectid, "nMedID", nMedID, "dnotified", dMedNotificationDate, "dmedstart", dMedStart, "dmedend", dMedEnd, "txtContactPhone", If(strMedsPhone, ""))
        Return Done()
    End Function

    <WebMethod> Public Function MedDeleteAssign(email As String, pwd As String, nsubjMedsID As Integer) As Boolean
        Dim m = If(Ok(email, pwd), Find("SubjMed", "nsubjmedsid", nsubjMedsID), Nothing)
        If m Is Nothing OrElse Not IsDBNull(m!ddeleted) Then Return False
        m!ddeleted = Now
        Return Done()
    End Function

    <WebMethod> Public Function UpdateIntake(email As String, pwd As String, nSubjectID As Integer, bwakeup As Boolean, bNightPain As Boolean, bApnea As Boolean, bShiftWork As Boolean, bWorkAlcohol As Boolean, bWorkout As Boolean, bTobacco As Boolean, bMedsPain As Boolean, bMedsAnxiety As Boolean, bMedsADHD As Boolean, bMedsDepression As Boolean, bMedsOther As Boolean, bRxMorning As Boolean, bRxNoon As Boolean, bRxEvening As Boolean, bRxBedtime As Boolean, nSnore As Integer, nActivityWork As Integer, nActivityGeneral As Integer, nSupplements As Integer, nPastUse As Integer, job As String) As Boolean
        If Not Ok(email, pwd) OrElse Subj(nSubjectID) Is Nothing Then Return False
        Dim r = If(Find("Intake", "nSubjectID", nSubjectID), Add("Intake", "nSubjectID", nSubjectID))
        ' In the Intake table's column order.
        r.ItemArray = {nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther,
                       bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, If(job, "")}
        Return Done()
    End Function

    ' bFound tells whether a worksheet is on record for the subject.
    <WebMethod> Public Function GetIntake(email As String, pwd As String, nSubjectID As Integer, ByRef bwakeup As Boolean, ByRef bNightPain As Boolean, ByRef bApnea As Boolean, ByRef bShiftWork As Boolean, ByRef bWorkAlcohol As Boolean, ByRef bWorkout As Boolean, ByRef bTobacco As Boolean, ByRef bMedsPain As Boolean, ByRef bMedsAnxiety As Boolean, ByRef bMedsADHD As Boolean, ByRef bMedsDepression As Boolean, ByRef bMedsOther As Boolean, ByRef bRxMorning As Boolean, ByRef bRxNoon As Boolean, ByRef bRxEvening As Boolean, ByRef bRxBedtime As Boolean, ByRef nSnore As Integer, ByRef nActivityWork As Integer, ByRef nActivityGeneral As Integer, ByRef nSupplements As Integer, ByRef nPastUse As Integer, ByRef job As String, ByRef bFound As Boolean) As Boolean
        If Not Ok(email, pwd) OrElse Subj(nSubjectID) Is Nothing Then Return False
        Dim r = Find("Intake", "nSubjectID", nSubjectID)
        bFound = r IsNot Nothing
        If Not bFound Then Return True
        bwakeup = r!bwakeup : bNightPain = r!bNightPain : bApnea = r!bApnea : bShiftWork = r!bShiftWork : bWorkAlcohol = r!bWorkAlcohol : bWorkout = r!bWorkout
        bTobacco = r!bTobacco : bMedsPain = r!bMedsPain : bMedsAnxiety = r!bMedsAnxiety : bMedsADHD = r!bMedsADHD : bMedsDepression = r!bMedsDepression
        bMedsOther = r!bMedsOther : bRxMorning = r!bRxMorning : bRxNoon = r!bRxNoon : bRxEvening = r!bRxEvening : bRxBedtime = r!bRxBedtime
        nSnore = r!nSnore : nActivityWork = r!nActivityWork : nActivityGeneral = r!nActivityGeneral : nSupplements = r!nSupplements : nPastUse = r!nPastUse : job = Str(r!job)
        Return True
    End Function
#End Region

#Region "Chain of custody"
    ' ntype 0 all, 1 Subject ID, 2 last name, 3 control ID.
    <WebMethod> Public Function SearchForCOC(email As String, pwd As String, ntype As Integer, StrText As String, ByRef dsData As DataSet) As Boolean
        If Not Ok(email, pwd) OrElse ntype < 0 OrElse ntype > 3 Then Return False
        Dim match = Function(c As DataRow)
                        Dim s = Subj(c!nsubjectid, False)
                        Return ntype = 0 OrElse Starts(If(ntype = 3, c!Controlid, If(s Is Nothing, Nothing, If(ntype = 1, s!Subject, s!LastName))), StrText)
                    End Function
        dsData = Result("Controlid, dCreated, Requested, Subject, LastName, FirstName, nsubjectid:I", Rows("COC").Where(match).Select(Function(c) New Object() {c, Subj(c!nsubjectid, False)}))
        Return True
    End Function

    Private Shared ReadOnly Reasons As New Dictionary(Of String, String) From {
        {"O", "Requested by the agency"}, {"W", "Unable to upload"}, {"L", "Less than 3 nights of data"}, {"M", "Missed upload"}}

    ' The form and its label, made from the record.
    Private Shared Sub Documents(c As DataRow, ByRef COC() As Byte, ByRef Label() As Byte)
        Dim s = Subj(c!nsubjectid, False)
        COC = Text.Encoding.UTF8.GetBytes("CHAIN OF CUSTODY FORM" & vbCrLf & vbCrLf & "Control ID: " & c!Controlid & vbCrLf & "Subject ID: " & Str(s!Subject) & vbCrLf &
            "Name: " & Str(c!SubjectFullName) & vbCrLf & "Reason: " & Reasons(Str(c!Requested)) & vbCrLf & "Created: " & Str(c!dCreated) & vbCrLf & vbCrLf &
            "Collected by: ____________________  Date/time: ______________" & vbCrLf & "Received by: ____________________  Date/time: ______________" & vbCrLf)
        Label = Text.Encoding.UTF8.GetBytes(c!Controlid & vbCrLf & Str(s!Subject) & vbCrLf & Str(c!SubjectFullName) & vbCrLf & Str(c!dCreated) & vbCrLf)
    End Sub

    <WebMethod> Public Function CreateCOC(email As String, pwd As String, nSubjectID As Integer, SubjectFullName As String, Reason As String, ByRef COC() As Byte, ByRef Label() As Byte) As Boolean
        If Not Ok(email, pwd) OrElse Subj(nSubjectID) Is Nothing OrElse Not Reasons.ContainsKey(Trim(Reason)) Then Return False
        Dim c = Add("COC", "Controlid", "C" & (Rows("COC").Count() + 1).ToString("D6"), "nsubjectid", nSubjectID, "SubjectFullName", If(SubjectFullName, ""), "Requested", Reason.Trim(), "dCreated", Now.ToString(US))
        Documents(c, COC, Label)
        Return Done()
    End Function

    <WebMethod> Public Function GetCOC(email As String, pwd As String, ControlID As String, ByRef COC() As Byte, ByRef Label() As Byte) As Boolean
        Dim c = If(Ok(email, pwd), Rows("COC").FirstOrDefault(Function(r) Same(r!Controlid, ControlID)), Nothing)
        If c Is Nothing Then Return False
        Documents(c, COC, Label)
        Return True
    End Function
#End Region

#Region "Uploaded data"
    ' Fields of an upload: "@"-separated (or one per line); 7 header fields, then one sample a minute.
    Private Shared Function Fields(content As String) As String()
        content = If(content, "")
        Dim f = content.Split(If(content.Contains("@"), {"@"}, {vbCrLf, vbLf}), StringSplitOptions.None).ToList()
        If f.Count > 0 AndAlso f.Last() = "" Then f.RemoveAt(f.Count - 1)
        Return f.ToArray()
    End Function

    ' Stores the upload as a task and starts its analysis; "" with the reason when refused.
    <WebMethod> Public Function UploadData(email As String, pwd As String, File As String, FileContent As String, ByRef strResult As String) As String
        If Not Ok(email, pwd) Then strResult = "Invalid user e-mail or password." : Return ""
        Dim f = Fields(FileContent)
        If f.Length < 7 Then strResult = "The upload has no data header." : Return ""
        Dim s = STSubjects().FirstOrDefault(Function(r) Same(r!Subject, f(0)))
        If s Is Nothing Then strResult = "Subject " & f(0).Trim() & " is not registered." : Return ""
        Dim id = "T" & (Rows("Upload").Count() + 1).ToString("D6"), at = Date.Now
        Dim t = Add("Upload", "TaskID", id, "nSubjectID", s!nSubjectID, "Subject", s!Subject, "UnitID", f(5).Trim(), "FileName", File, "Content", FileContent, "dUploaded", at)
        s!LastUpload = at.ToString("MM/dd/yyyy HH:mm", US)
        Save()
        StartAnalysis(t)
        strResult = ""
        Return id
    End Function

    Private Shared Function StartAnalysis(t As DataRow) As Task(Of Object())
        Dim s = Subj(t!nSubjectID, False), id = CStr(t!TaskID), uploaded = CDate(t!dUploaded)
        Dim prior = Rows("Upload").Where(Function(u) CInt(u!nSubjectID) = CInt(s!nSubjectID) AndAlso CDate(u!dUploaded) < uploaded AndAlso CInt(u!nResultCode) >= 1).OrderBy(Function(u) CDate(u!dUploaded)).LastOrDefault()
        Dim priorFailed = prior IsNot Nothing AndAlso Not CBool(prior!bPass)
        Dim args = {id, Str(s!Subject), Str(s!LastName) & ", " & Str(s!FirstName), CStr(t!Content), CStr(t!UnitID)}
        Dim sched = Math.Max(0, Math.Min(2, CInt(s!nSchedule)))
        Return Analyses.GetOrAdd(id, Function(k) Task.Run(Function() Analyze(args, sched, uploaded, priorFailed)))
    End Function

    ' The rule: the data must run from the evening (18:00) of the last scheduled upload day
    ' before the upload's day until 06:00 of that day (or until an hour before an earlier upload).
    ' Returns bPass, bAutoDirty (watch was reset), bFirstDirty (first failure in a row), result
    ' text (failures start with "*"), receipt and the HTML report.
    Private Shared Function Analyze(a() As String, nSchedule As Integer, uploaded As Date, priorFailed As Boolean) As Object()
        Dim f = Fields(a(3)), start As Date
        Dim readable = Date.TryParse(f(1) & " " & f(2), US, Globalization.DateTimeStyles.None, start) OrElse Date.TryParse(f(1) & " " & f(2), start)
        Dim samples = f.Skip(7).Select(Function(v) Val(v.Split(","c)(0))).ToList()
        Dim finish = start.AddMinutes(samples.Count)
        Dim last = uploaded.Date.AddDays(-1)
        While Not ScheduleDays(nSchedule).Contains(last.DayOfWeek) : last = last.AddDays(-1) : End While
        Dim from = last.AddHours(18), until = If(uploaded < uploaded.Date.AddHours(7), uploaded.AddHours(-1), uploaded.Date.AddHours(6))
        Dim pass = readable AndAlso samples.Count > 0 AndAlso start <= from AndAlso finish >= until
        Dim reset = Val(f(6)) <> 0
        Dim span = from.ToString("MM/dd/yyyy HH:mm", US) & " - " & until.ToString("MM/dd/yyyy HH:mm", US)
        Dim text = If(pass, "Data accepted: it covers the scheduled period " & span & ".", "*Data incomplete: it does not cover the scheduled period " & span & ".")
        Dim data = If(readable AndAlso samples.Count > 0, start.ToString("MM/dd/yyyy HH:mm", US) & " - " & finish.ToString("MM/dd/yyyy HH:mm", US), "none")
        Dim report = Html("Upload " & a(0) & " - " & If(pass, "PASS", "FAIL"), "Subject ID, Name, Unit, Data, Minutes, Mean activity, Scheduled period, Watch reset",
                          {New String() {a(1), a(2), a(4), data, samples.Count.ToString(), If(samples.Count > 0, samples.Average().ToString("0.0", US), "-"), span, reset.ToString()}})
        Dim receipt = "Receipt " & a(0) & ": " & a(1) & " uploaded " & uploaded.ToString("MM/dd/yyyy HH:mm", US) & ", " & samples.Count & " minutes of data."
        Return New Object() {pass, reset, Not pass AndAlso Not priorFailed, text, receipt, report}
    End Function

    ' nResultCode 0 while the task's analysis runs, 1 when its result is there.
    <WebMethod> Public Function STPollResult(email As String, pwd As String, TaskID As String, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
        Receipt = "" : Useremail = "" : nResultCode = 1
        If Not Ok(email, pwd) Then Return "*Invalid user e-mail or password."
        Dim t = Rows("Upload").FirstOrDefault(Function(r) Same(r!TaskID, TaskID))
        If t Is Nothing Then Return "*No upload with task " & TaskID & "."
        If CInt(t!nResultCode) < 1 Then
            Dim job = StartAnalysis(t)
            If Not job.IsCompleted Then nResultCode = 0 : Return ""
            Dim r = job.Result
            Put(t, "nResultCode", 1, "bPass", r(0), "bAutoDirty", r(1), "bFirstDirty", r(2), "Result", r(3), "Receipt", r(4), "Report", r(5))
            Save()
        End If
        bPass = t!bPass : bAutoDirty = t!bAutoDirty : bFirstDirty = t!bFirstDirty : Receipt = Str(t!Receipt) : Useremail = Str(t!Report)
        Return Str(t!Result)
    End Function

    <WebMethod> Public Function ReportBug(email As String, pwd As String, ByRef nSubjectID As Integer, UnitID As String, Uploaddate As String, Bug As String) As Boolean
        If Not Ok(email, pwd) Then Return False
        Add("Bug", "nSubjectID", nSubjectID, "UnitID", UnitID, "Uploaddate", Uploaddate, "Bug", Bug, "dReported", Now)
        Return Done()
    End Function
#End Region
End Class
