' Wraps remote web-service operations for subject lookup, report generation, report listing and
' report scheduling in SOAP client calls. Each operation has up to four entry points: a blocking
' call, a Begin/End pair built on IAsyncResult, and event-based Async overloads that finish by
' raising a Completed event. Every entry point packs its arguments into an object array whose
' order must match the operation's parameter order on the wire. Replies come back as an object
' array where element 0 is the Boolean return value and later elements are the ByRef outputs in
' declared order. The event-based overloads share one callback delegate field per operation,
' created on first use and reused afterwards.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts GetUnitSchedule without blocking the caller, and the result arrives later through
        ''' the GetUnitScheduleCompleted event. All nine values are sent by position, so swapping
        ''' two arguments of the same type, such as Lastname and Firstname, goes through silently
        ''' and sends wrong data.
        ''' </summary>
        Public Overloads Sub GetUnitScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String, ByVal userState As Object)
            ' The completion delegate is built once and kept in the field, so repeated calls reuse
            ' one delegate instead of allocating a new one each time.
            If (Me.GetUnitScheduleOperationCompleted Is Nothing) Then
                Me.GetUnitScheduleOperationCompleted = AddressOf Me.OnGetUnitScheduleOperationCompleted
            End If
            ' userState is handed back unchanged in the event args, which is how a handler can
            ' tell apart several calls that are still running at once.
            Me.InvokeAsync("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload}, Me.GetUnitScheduleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the framework finishes the asynchronous call and turns the raw completion
        ''' object into the typed event args for subscribers.
        ''' </summary>
        Private Sub OnGetUnitScheduleOperationCompleted(ByVal arg As Object)
            ' The hidden GetUnitScheduleCompletedEvent backing field is Nothing while no handler
            ' is attached. In that case the result is dropped quietly and no event args are built.
            If (Not (Me.GetUnitScheduleCompletedEvent) Is Nothing) Then
                ' arg is always the InvokeCompletedEventArgs that InvokeAsync passes to its
                ' callback, so this cast matches what the framework supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, any error, the cancel flag and the caller's userState are
                ' passed on as they are. A handler must check Error and Cancelled before reading
                ' results.
                RaiseEvent GetUnitScheduleCompleted(Me, New GetUnitScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking lookup. The ByRef parameters are both sent and overwritten, so whatever values
        ''' the caller holds in them go out in the request and are then replaced by the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
            ' Invoke blocks until the reply arrives. The array carries all thirteen values,
            ' including the current contents of the ten ByRef outputs.
            Dim results() As Object = Me.Invoke("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload})
            ' The reply is positional: index 1 is the first ByRef output (nSubjectID) through
            ' index 10 (LastUpload). With Option Strict Off, a missing value (Nothing) converts to
            ' 0 for Integer, False for Boolean and Nothing for String rather than failing.
            nSubjectID = CType(results(1),Integer)
            Firstname = CType(results(2),String)
            LastName = CType(results(3),String)
            DOBStr = CType(results(4),String)
            UserEmail = CType(results(5),String)
            bDefaultEmail = CType(results(6),Boolean)
            nJobClassification = CType(results(7),Integer)
            nClassification = CType(results(8),Integer)
            Schedule = CType(results(9),Integer)
            LastUpload = CType(results(10),String)
            ' The Boolean return value sits at index 0 even though it is read last. Reading it
            ' last means every ByRef output is already filled in when the function returns.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' All parameters here are ByVal because the outputs only exist once the call finishes.
        ''' Pass the returned IAsyncResult to EndIsSubject to get them.
        ''' </summary>
        Public Function BeginIsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult returned by BeginIsSubject. EndInvoke waits for
        ''' completion if the call is still running, and any failure of the call surfaces here.
        ''' </summary>
        Public Function EndIsSubject(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
            ' The reply layout is the same as in IsSubject: index 0 is the return flag and indexes
            ' 1 to 10 map to the ByRef outputs in the order they are listed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            Firstname = CType(results(2),String)
            LastName = CType(results(3),String)
            DOBStr = CType(results(4),String)
            UserEmail = CType(results(5),String)
            bDefaultEmail = CType(results(6),Boolean)
            nJobClassification = CType(results(7),Integer)
            nClassification = CType(results(8),Integer)
            Schedule = CType(results(9),Integer)
            LastUpload = CType(results(10),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so a completion handler cannot
        ''' tell this call apart from other calls started the same way.
        ''' </summary>
        Public Overloads Sub IsSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String)
            Me.IsSubjectAsync(email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy-delegate pattern as the other Async overloads. The outputs are only
        ''' readable through the IsSubjectCompleted event args, never through these ByVal
        ''' parameters.
        ''' </summary>
        Public Overloads Sub IsSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String, ByVal userState As Object)
            If (Me.IsSubjectOperationCompleted Is Nothing) Then
                Me.IsSubjectOperationCompleted = AddressOf Me.OnIsSubjectOperationCompleted
            End If
            Me.InvokeAsync("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload}, Me.IsSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips all work when nobody has subscribed to IsSubjectCompleted; otherwise it wraps the
        ''' framework result in the typed args.
        ''' </summary>
        Private Sub OnIsSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsSubjectCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always passing its own completion args to the
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array keeps the same index layout as the blocking call: index 0
                ' is the flag and indexes 1 to 10 are the outputs.
                RaiseEvent IsSubjectCompleted(Me, New IsSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking report request. Both the local dates (dDate1/dDate2) and the UTC dates
        ''' (dUTCDate1/dUTCDate2) are sent together with UtcOffset, and nothing here converts
        ''' between them, so the caller must keep them consistent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GenerateReport", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByRef ReportHTML As String) As Boolean
            ' nSubjectArgs goes into the request as given. ReportHTML is both sent and replaced,
            ' so its incoming value also travels in the request.
            Dim results() As Object = Me.Invoke("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML})
            ' Index 1 holds the report text. If the reply carries none, ReportHTML becomes
            ' Nothing.
            ReportHTML = CType(results(1),String)
            ' Index 0 is the success flag. Callers should check it before using ReportHTML.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same eleven arguments as GenerateReport, in the same order. ReportHTML is ByVal here
        ''' because the output is only read in EndGenerateReport.
        ''' </summary>
        Public Function BeginGenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same two-element result shape as the blocking call: index 0 is the flag and
        ''' index 1 is the report text.
        ''' </summary>
        Public Function EndGenerateReport(ByVal asyncResult As System.IAsyncResult, ByRef ReportHTML As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState and defers to the full overload below.
        ''' </summary>
        Public Overloads Sub GenerateReportAsync(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String)
            Me.GenerateReportAsync(email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML, Nothing)
        End Sub
        
        ''' <summary>
        ''' The report text is only available to callers through the GenerateReportCompleted event
        ''' args.
        ''' </summary>
        Public Overloads Sub GenerateReportAsync(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String, ByVal userState As Object)
            If (Me.GenerateReportOperationCompleted Is Nothing) Then
                Me.GenerateReportOperationCompleted = AddressOf Me.OnGenerateReportOperationCompleted
            End If
            Me.InvokeAsync("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML}, Me.GenerateReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GenerateReportCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnGenerateReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.GenerateReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded so that a handler can see a failure instead of
                ' reading an empty result.
                RaiseEvent GenerateReportCompleted(Me, New GenerateReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same as GenerateReport except for nOfficerID, which is inserted just before ReportHTML.
        ''' The reply layout is unchanged: index 0 is the flag and index 1 is the HTML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GenerateReport1", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateReport1(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal nOfficerID As Integer, ByRef ReportHTML As String) As Boolean
            ' nOfficerID sits at position 10 of the request array and ReportHTML at position 11.
            ' Reordering these would send the integer where the string is expected.
            Dim results() As Object = Me.Invoke("GenerateReport1", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, nOfficerID, ReportHTML})
            ' Because nOfficerID is an input only, it does not shift the reply, so the report text
            ' is still at index 1.
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The argument order matches GenerateReport1 exactly. Finish with EndGenerateReport1 using
        ''' the returned IAsyncResult.
        ''' </summary>
        Public Function BeginGenerateReport1(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal nOfficerID As Integer, ByVal ReportHTML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateReport1", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, nOfficerID, ReportHTML}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Same result handling as EndGenerateReport: the flag is at index 0 and the text at index
        ''' 1.
        ''' </summary>
        Public Function EndGenerateReport1(ByVal asyncResult As System.IAsyncResult, ByRef ReportHTML As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState and forwards to the full overload.
        ''' </summary>
        Public Overloads Sub GenerateReport1Async(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal nOfficerID As Integer, ByVal ReportHTML As String)
            Me.GenerateReport1Async(email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, nOfficerID, ReportHTML, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares the lazy completion-delegate pattern, keyed to the GenerateReport1 delegate
        ''' field.
        ''' </summary>
        Public Overloads Sub GenerateReport1Async(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal nOfficerID As Integer, ByVal ReportHTML As String, ByVal userState As Object)
            If (Me.GenerateReport1OperationCompleted Is Nothing) Then
                Me.GenerateReport1OperationCompleted = AddressOf Me.OnGenerateReport1OperationCompleted
            End If
            Me.InvokeAsync("GenerateReport1", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, nOfficerID, ReportHTML}, Me.GenerateReport1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the framework completion into GenerateReport1CompletedEventArgs when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnGenerateReport1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GenerateReport1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GenerateReport1Completed(Me, New GenerateReport1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking fetch of the report list. Whatever DataSet the caller passes in Reports is
        ''' serialized into the request, then the variable is reassigned from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetReportList", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportList(ByVal email As String, ByVal pwd As String, ByRef Reports As System.Data.DataSet) As Boolean
            ' If Reports is Nothing on entry, the request simply carries Nothing for that
            ' parameter.
            Dim results() As Object = Me.Invoke("GetReportList", New Object() {email, pwd, Reports})
            ' Reports now refers to the DataSet from the reply. It is Nothing if the service
            ' returned none, so callers should check the flag at index 0 first.
            Reports = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Pair this with EndGetReportList. The DataSet passed here is only sent, never updated.
        ''' </summary>
        Public Function BeginGetReportList(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetReportList", New Object() {email, pwd, Reports}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and puts the reply DataSet into Reports.
        ''' </summary>
        Public Function EndGetReportList(ByVal asyncResult As System.IAsyncResult, ByRef Reports As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Reports = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState and forwards to the full overload.
        ''' </summary>
        Public Overloads Sub GetReportListAsync(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet)
            Me.GetReportListAsync(email, pwd, Reports, Nothing)
        End Sub
        
        ''' <summary>
        ''' The list is delivered through GetReportListCompleted and not through the Reports
        ''' argument.
        ''' </summary>
        Public Overloads Sub GetReportListAsync(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetReportListOperationCompleted Is Nothing) Then
                Me.GetReportListOperationCompleted = AddressOf Me.OnGetReportListOperationCompleted
            End If
            Me.InvokeAsync("GetReportList", New Object() {email, pwd, Reports}, Me.GetReportListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetReportListCompleted only if subscribers exist; otherwise the fetched list is
        ''' discarded.
        ''' </summary>
        Private Sub OnGetReportListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReportListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReportListCompleted(Me, New GetReportListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Follows the same request and reply shape as GetReportList: credentials in, a DataSet
        ''' both sent and replaced, and a Boolean flag at index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeUnAssigned", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' The incoming dsData is serialized into the request before the reply overwrites it,
            ' so passing a large DataSet makes the request larger.
            Dim results() As Object = Me.Invoke("GetSTHomeUnAssigned", New Object() {email, pwd, dsData})
            ' dsData becomes whatever DataSet the reply holds at index 1, or Nothing if there is
            ' none.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Arguments match GetSTHomeUnAssigned. Read the result with EndGetSTHomeUnAssigned.
        ''' </summary>
        Public Function BeginGetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeUnAssigned", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The layout is the same as the blocking call: flag at 0, DataSet at 1.
        ''' </summary>
        Public Function EndGetSTHomeUnAssigned(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState and forwards to the full overload.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssignedAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTHomeUnAssignedAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Result is delivered through GetSTHomeUnAssignedCompleted.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssignedAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTHomeUnAssignedOperationCompleted Is Nothing) Then
                Me.GetSTHomeUnAssignedOperationCompleted = AddressOf Me.OnGetSTHomeUnAssignedOperationCompleted
            End If
            Me.InvokeAsync("GetSTHomeUnAssigned", New Object() {email, pwd, dsData}, Me.GetSTHomeUnAssignedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Does nothing when no handler is attached to GetSTHomeUnAssignedCompleted.
        ''' </summary>
        Private Sub OnGetSTHomeUnAssignedOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTHomeUnAssignedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeUnAssignedCompleted(Me, New GetSTHomeUnAssignedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Has exactly the same signature and result layout as GetSTHomeUnAssigned. Only the
        ''' operation name sent to the service differs, so the two cannot be told apart by their
        ''' arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeUnAssigned2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeUnAssigned2(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' The operation name string here must match the SOAP action in the attribute above for
            ' the request to reach this operation.
            Dim results() As Object = Me.Invoke("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData})
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Arguments match GetSTHomeUnAssigned2. Finish with EndGetSTHomeUnAssigned2.
        ''' </summary>
        Public Function BeginGetSTHomeUnAssigned2(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Uses the same flag-then-DataSet reply layout as the other DataSet calls.
        ''' </summary>
        Public Function EndGetSTHomeUnAssigned2(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState and forwards to the full overload.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssigned2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTHomeUnAssigned2Async(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps its own delegate field, separate from GetSTHomeUnAssigned, so the two operations
        ''' raise different events.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssigned2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTHomeUnAssigned2OperationCompleted Is Nothing) Then
                Me.GetSTHomeUnAssigned2OperationCompleted = AddressOf Me.OnGetSTHomeUnAssigned2OperationCompleted
            End If
            Me.InvokeAsync("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData}, Me.GetSTHomeUnAssigned2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion to GetSTHomeUnAssigned2Completed when it has subscribers.
        ''' </summary>
        Private Sub OnGetSTHomeUnAssigned2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTHomeUnAssigned2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeUnAssigned2Completed(Me, New GetSTHomeUnAssigned2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends nSchedule and the caller's current report string, then replaces report with the
        ''' text from the reply. The Boolean return value comes from index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ScheduleReport", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByRef report As String) As Boolean
            ' The array order (email, pwd, nSchedule, report) must match the operation's parameter
            ' order.
            Dim results() As Object = Me.Invoke("ScheduleReport", New Object() {email, pwd, nSchedule, report})
            ' report becomes Nothing if the reply carries no value at index 1.
            report = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' report is ByVal here. The updated text is only available from EndScheduleReport.
        ''' </summary>
        Public Function BeginScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ScheduleReport", New Object() {email, pwd, nSchedule, report}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginScheduleReport. The flag is at index 0 and the
        ''' text at index 1.
        ''' </summary>
        Public Function EndScheduleReport(ByVal asyncResult As System.IAsyncResult, ByRef report As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            report = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState and forwards to the full overload.
        ''' </summary>
        Public Overloads Sub ScheduleReportAsync(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String)
            Me.ScheduleReportAsync(email, pwd, nSchedule, report, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy completion-delegate setup as the other Async overloads. The result arrives
        ''' through ScheduleReportCompleted.
        ''' </summary>
        Public Overloads Sub ScheduleReportAsync(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String, ByVal userState As Object)
            If (Me.ScheduleReportOperationCompleted Is Nothing) Then
                Me.ScheduleReportOperationCompleted = AddressOf Me.OnScheduleReportOperationCompleted
            End If
            Me.InvokeAsync("ScheduleReport", New Object() {email, pwd, nSchedule, report}, Me.ScheduleReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ScheduleReportCompleted with the forwarded results, error, cancel flag and
        ''' userState when a handler is attached.
        ''' </summary>
        Private Sub OnScheduleReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.ScheduleReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ScheduleReportCompleted(Me, New ScheduleReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class
    
End Namespace
