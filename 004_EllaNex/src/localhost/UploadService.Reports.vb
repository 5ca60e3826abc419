' Makes client-side SOAP calls for report generation, report listing, scheduling, date lookup,
' forced uploads, enrollment updates and kiosk updates, each sent to the remote UploadService
' through the inherited SoapHttpClientProtocol. Most operations come in up to three calling
' styles: a blocking function over Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and an
' event-based ...Async method over InvokeAsync whose completion handler raises a matching
' ...Completed event. Each style sends a positional Object array whose order must match the
' parameters of the attributed function named by the operation string. Each style reads back an
' Object array whose element 0 is the Boolean result and element 1, where present, is the single
' ByRef value. The async methods share per-operation delegate fields that are filled on first use
' and reused by later calls on the same instance.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Passes Nothing as userState, so a GenerateReportCompleted handler cannot use UserState
        ''' to tell this call apart from another GenerateReport call still in flight on the same
        ''' instance.
        ''' </summary>
        Public Overloads Sub GenerateReportAsync(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String)
            Me.GenerateReportAsync(email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the remote GenerateReport operation without blocking and returns at once. This
        ''' overload sends eleven values, with ReportHTML going out as a plain input and no officer
        ''' ID, unlike GenerateReport1 below. Any result arrives only through the
        ''' GenerateReportCompleted event.
        ''' </summary>
        Public Overloads Sub GenerateReportAsync(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String, ByVal userState As Object)
            ' The completion delegate is created on the first async call and cached in the field,
            ' so later calls on this instance reuse one delegate instead of allocating a new one
            ' each time.
            If (Me.GenerateReportOperationCompleted Is Nothing) Then
                Me.GenerateReportOperationCompleted = AddressOf Me.OnGenerateReportOperationCompleted
            End If
            ' The operation name string selects which attributed method's parameter metadata
            ' serializes the array, so the eleven elements must stay in that method's parameter
            ' order. userState is not sent; it is handed back untouched in the completion
            ' arguments.
            Me.InvokeAsync("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML}, Me.GenerateReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes and receives the base class's InvokeCompletedEventArgs
        ''' typed as a plain Object, which is why the cast below is needed.
        ''' </summary>
        Private Sub OnGenerateReportOperationCompleted(ByVal arg As Object)
            ' GenerateReportCompletedEvent is the hidden delegate field that VB creates for the
            ' GenerateReportCompleted event. Testing it skips building event arguments when nobody
            ' has subscribed; RaiseEvent would also tolerate no handlers, so the check only saves
            ' the allocation.
            If (Not (Me.GenerateReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded unchanged, so a failed or cancelled call still
                ' raises the event, and handlers have to check them before reading any results.
                RaiseEvent GenerateReportCompleted(Me, New GenerateReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Binds GenerateReport1 as a document/literal, wrapped SOAP operation. The arguments are
        ''' serialized as children of one wrapper element named after the operation, and the action
        ''' and namespaces given here must agree with the service's description for the request to
        ''' be matched.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GenerateReport1", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateReport1(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal nOfficerID As Integer, ByRef ReportHTML As String) As Boolean
            ' Blocks until the response arrives. All twelve values are sent, including the current
            ' ReportHTML, because a ByRef parameter travels in both directions.
            Dim results() As Object = Me.Invoke("GenerateReport1", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, nOfficerID, ReportHTML})
            ' Invoke returns the return value first and then each ByRef value in declaration
            ' order, and ReportHTML is the only ByRef here, so it sits at index 1. For a response
            ' of {True, "x"}, ReportHTML becomes "x" and the function returns True.
            ReportHTML = CType(results(1),String)
            ' Reached only when Invoke returned normally. SOAP faults and transport errors are
            ' thrown from Invoke instead, which leaves the caller's ReportHTML unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' First half of the callback pattern. ReportHTML is taken ByVal here because it is only
        ''' sent, and the returned IAsyncResult must later be passed to EndGenerateReport1 to obtain
        ''' the outcome.
        ''' </summary>
        Public Function BeginGenerateReport1(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal nOfficerID As Integer, ByVal ReportHTML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateReport1", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, nOfficerID, ReportHTML}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a call started by BeginGenerateReport1 and blocks if that call is still
        ''' running. Errors from the remote call are thrown here rather than from the Begin method.
        ''' </summary>
        Public Function EndGenerateReport1(ByVal asyncResult As System.IAsyncResult, ByRef ReportHTML As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The layout matches the blocking path: index 0 holds the Boolean and index 1 the
            ' ReportHTML returned by the service.
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, with the same consequence for telling overlapping calls
        ''' apart as the GenerateReport shortcut.
        ''' </summary>
        Public Overloads Sub GenerateReport1Async(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal nOfficerID As Integer, ByVal ReportHTML As String)
            Me.GenerateReport1Async(email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, nOfficerID, ReportHTML, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based counterpart of GenerateReport1. The outcome, including the returned
        ''' ReportHTML, is delivered through GenerateReport1CompletedEventArgs and never through
        ''' this method's parameters.
        ''' </summary>
        Public Overloads Sub GenerateReport1Async(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal nOfficerID As Integer, ByVal ReportHTML As String, ByVal userState As Object)
            ' This delegate is kept apart from GenerateReport's, so each completion routine raises
            ' only the event that belongs to its own operation.
            If (Me.GenerateReport1OperationCompleted Is Nothing) Then
                Me.GenerateReport1OperationCompleted = AddressOf Me.OnGenerateReport1OperationCompleted
            End If
            ' The element order matches the blocking GenerateReport1, because both calls are
            ' serialized from that function's parameter metadata.
            Me.InvokeAsync("GenerateReport1", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, nOfficerID, ReportHTML}, Me.GenerateReport1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for GenerateReport1. It follows the same pattern as GenerateReport's,
        ''' but it wraps the results in the GenerateReport1-specific argument type.
        ''' </summary>
        Private Sub OnGenerateReport1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GenerateReport1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results holds the same array that EndInvoke would return, with the
                ' Boolean at index 0 and the ReportHTML at index 1.
                RaiseEvent GenerateReport1Completed(Me, New GenerateReport1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reports is ByRef. The caller's DataSet is sent with the request, and the variable is
        ''' then pointed at the DataSet deserialized from the response, so the caller's original
        ''' object is not filled in place.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetReportList", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportList(ByVal email As String, ByVal pwd As String, ByRef Reports As System.Data.DataSet) As Boolean
            ' Three values go out, and the response array carries the Boolean followed by the
            ' returned DataSet.
            Dim results() As Object = Me.Invoke("GetReportList", New Object() {email, pwd, Reports})
            ' The DataSet read back is a new object. Any references the caller still holds to the
            ' old DataSet keep the old contents.
            Reports = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The DataSet is taken ByVal because the Begin call only sends it. The returned DataSet
        ''' can be read only through EndGetReportList.
        ''' </summary>
        Public Function BeginGetReportList(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetReportList", New Object() {email, pwd, Reports}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginGetReportList. Remote errors are thrown here,
        ''' and in that case Reports keeps its previous value.
        ''' </summary>
        Public Function EndGetReportList(ByVal asyncResult As System.IAsyncResult, ByRef Reports As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Reports = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetReportListAsync(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet)
            Me.GetReportListAsync(email, pwd, Reports, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of GetReportList. The returned DataSet is exposed through
        ''' GetReportListCompletedEventArgs, not through the Reports argument passed here.
        ''' </summary>
        Public Overloads Sub GetReportListAsync(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate for this operation.
            If (Me.GetReportListOperationCompleted Is Nothing) Then
                Me.GetReportListOperationCompleted = AddressOf Me.OnGetReportListOperationCompleted
            End If
            Me.InvokeAsync("GetReportList", New Object() {email, pwd, Reports}, Me.GetReportListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetReportListCompleted only when a handler is attached. Errors and cancellation
        ''' are passed through to the handler.
        ''' </summary>
        Private Sub OnGetReportListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReportListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReportListCompleted(Me, New GetReportListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Binds GetSTHomeUnAssigned as a wrapped document/literal operation with its own action
        ''' value. Its signature matches GetReportList's, but it calls a different remote operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeUnAssigned", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData is ByRef, so the caller's DataSet is sent and its replacement comes back at
            ' index 1.
            Dim results() As Object = Me.Invoke("GetSTHomeUnAssigned", New Object() {email, pwd, dsData})
            ' The ByRef variable is rebound to the deserialized DataSet, not merged into the
            ' caller's existing one.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same operation without blocking. dsData is sent only, and the DataSet
        ''' returned by the service comes back through EndGetSTHomeUnAssigned.
        ''' </summary>
        Public Function BeginGetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeUnAssigned", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call started by BeginGetSTHomeUnAssigned finishes, then unpacks the
        ''' Boolean at index 0 and the DataSet at index 1.
        ''' </summary>
        Public Function EndGetSTHomeUnAssigned(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssignedAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTHomeUnAssignedAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of GetSTHomeUnAssigned. Its results arrive through
        ''' GetSTHomeUnAssignedCompleted.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssignedAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Cached per operation, so this completion delegate is never shared with the
            ' GetSTHomeUnAssigned2 calls.
            If (Me.GetSTHomeUnAssignedOperationCompleted Is Nothing) Then
                Me.GetSTHomeUnAssignedOperationCompleted = AddressOf Me.OnGetSTHomeUnAssignedOperationCompleted
            End If
            Me.InvokeAsync("GetSTHomeUnAssigned", New Object() {email, pwd, dsData}, Me.GetSTHomeUnAssignedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's completion arguments into
        ''' GetSTHomeUnAssignedCompletedEventArgs and raises the event when a handler is present.
        ''' </summary>
        Private Sub OnGetSTHomeUnAssignedOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTHomeUnAssignedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeUnAssignedCompleted(Me, New GetSTHomeUnAssignedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Binds GetSTHomeUnAssigned2, which has the same parameters as GetSTHomeUnAssigned. The
        ''' operation string and action value are the only things that direct the request to the
        ''' second operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeUnAssigned2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeUnAssigned2(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' The first argument to Invoke must stay "GetSTHomeUnAssigned2". Changing it to the
            ' other name would send the request to the other operation, because the array shape is
            ' identical.
            Dim results() As Object = Me.Invoke("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData})
            ' Index 1 carries the DataSet returned by the service, and index 0 carries the success
            ' flag returned below.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends dsData ByVal and returns an IAsyncResult that has to be finished with
        ''' EndGetSTHomeUnAssigned2.
        ''' </summary>
        Public Function BeginGetSTHomeUnAssigned2(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Throws any remote error; otherwise it replaces dsData with the DataSet from the
        ''' response.
        ''' </summary>
        Public Function EndGetSTHomeUnAssigned2(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssigned2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTHomeUnAssigned2Async(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of GetSTHomeUnAssigned2, delivered through the
        ''' GetSTHomeUnAssigned2Completed event.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssigned2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTHomeUnAssigned2OperationCompleted Is Nothing) Then
                Me.GetSTHomeUnAssigned2OperationCompleted = AddressOf Me.OnGetSTHomeUnAssigned2OperationCompleted
            End If
            Me.InvokeAsync("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData}, Me.GetSTHomeUnAssigned2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds GetSTHomeUnAssigned2CompletedEventArgs from the base arguments only when a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnGetSTHomeUnAssigned2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTHomeUnAssigned2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeUnAssigned2Completed(Me, New GetSTHomeUnAssigned2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report is ByRef, so the string passed in is sent and then overwritten with the string
        ''' the service returns. nSchedule is sent as given, with no range check in this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ScheduleReport", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByRef report As String) As Boolean
            ' Sends four values in declaration order. The response array holds the Boolean and
            ' then the returned report string.
            Dim results() As Object = Me.Invoke("ScheduleReport", New Object() {email, pwd, nSchedule, report})
            ' If the call fails, control never gets here and the caller's report string is left
            ' unchanged.
            report = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' report is sent ByVal. The string the service returns can be read only by passing this
        ''' IAsyncResult to EndScheduleReport.
        ''' </summary>
        Public Function BeginScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ScheduleReport", New Object() {email, pwd, nSchedule, report}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Ends a pending ScheduleReport call, blocking if needed, and copies the returned report
        ''' string into the ByRef argument.
        ''' </summary>
        Public Function EndScheduleReport(ByVal asyncResult As System.IAsyncResult, ByRef report As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            report = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub ScheduleReportAsync(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String)
            Me.ScheduleReportAsync(email, pwd, nSchedule, report, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of ScheduleReport. Handlers of ScheduleReportCompleted receive the
        ''' returned report.
        ''' </summary>
        Public Overloads Sub ScheduleReportAsync(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String, ByVal userState As Object)
            If (Me.ScheduleReportOperationCompleted Is Nothing) Then
                Me.ScheduleReportOperationCompleted = AddressOf Me.OnScheduleReportOperationCompleted
            End If
            Me.InvokeAsync("ScheduleReport", New Object() {email, pwd, nSchedule, report}, Me.ScheduleReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ScheduleReportCompleted only when a handler is present, with Error and Cancelled
        ''' passed through unchanged.
        ''' </summary>
        Private Sub OnScheduleReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.ScheduleReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ScheduleReportCompleted(Me, New ScheduleReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' nSubjectID is the only ByRef parameter, even though it sits in the middle of the list.
        ''' The service may replace it, while UnitID and Uploaddate are sent as plain strings with
        ''' no parsing in this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SendForceUA", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer) As Boolean
            ' The request keeps declaration order, so nSubjectID goes out fourth. In the response
            ' array, however, it is the only ByRef value.
            Dim results() As Object = Me.Invoke("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType})
            ' Because nSubjectID is the only ByRef parameter, it comes back at index 1 regardless
            ' of its position in the parameter list. For a response of {True, 42}, nSubjectID
            ' becomes 42 and the function returns True.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' nSubjectID is sent ByVal here. The value returned for it is available only through
        ''' EndSendForceUA.
        ''' </summary>
        Public Function BeginSendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult from BeginSendForceUA. It unpacks the returned subject ID
        ''' from index 1 and the Boolean from index 0.
        ''' </summary>
        Public Function EndSendForceUA(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendForceUAAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer)
            Me.SendForceUAAsync(email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of SendForceUA. The updated subject ID reaches SendForceUACompleted
        ''' handlers through the event arguments.
        ''' </summary>
        Public Overloads Sub SendForceUAAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer, ByVal userState As Object)
            If (Me.SendForceUAOperationCompleted Is Nothing) Then
                Me.SendForceUAOperationCompleted = AddressOf Me.OnSendForceUAOperationCompleted
            End If
            Me.InvokeAsync("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType}, Me.SendForceUAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in SendForceUACompletedEventArgs only when a handler is attached.
        ''' </summary>
        Private Sub OnSendForceUAOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendForceUACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendForceUACompleted(Me, New SendForceUACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' strDate is ByRef and typed String, so the service's date reaches the caller as text. No
        ''' conversion to Date happens in this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetDate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDate(ByVal email As String, ByVal pwd As String, ByRef strDate As String) As Boolean
            ' Sends the credentials and the current strDate, then blocks until the service
            ' replies.
            Dim results() As Object = Me.Invoke("GetDate", New Object() {email, pwd, strDate})
            ' Takes the string at index 1 as is, without any parsing or format check.
            strDate = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' strDate is sent ByVal. The date text returned by the service comes back through
        ''' EndGetDate.
        ''' </summary>
        Public Function BeginGetDate(ByVal email As String, ByVal pwd As String, ByVal strDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDate", New Object() {email, pwd, strDate}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Finishes a pending GetDate call and throws any remote error. On success it copies the
        ''' returned text into strDate.
        ''' </summary>
        Public Function EndGetDate(ByVal asyncResult As System.IAsyncResult, ByRef strDate As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strDate = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetDateAsync(ByVal email As String, ByVal pwd As String, ByVal strDate As String)
            Me.GetDateAsync(email, pwd, strDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of GetDate. The returned text arrives through GetDateCompleted.
        ''' </summary>
        Public Overloads Sub GetDateAsync(ByVal email As String, ByVal pwd As String, ByVal strDate As String, ByVal userState As Object)
            If (Me.GetDateOperationCompleted Is Nothing) Then
                Me.GetDateOperationCompleted = AddressOf Me.OnGetDateOperationCompleted
            End If
            Me.InvokeAsync("GetDate", New Object() {email, pwd, strDate}, Me.GetDateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDateCompleted with the base results only when a handler is attached.
        ''' </summary>
        Private Sub OnGetDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDateCompleted(Me, New GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no ByRef parameters, so the response array holds only the Boolean result. The three
        ''' flags are sent exactly as given, with no checks in this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateEnrollmentInActive", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateEnrollmentInActive(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bVoice As Boolean, ByVal bImage As Boolean) As Boolean
            ' Six values are sent positionally. The order of bFinger, bVoice and bImage matters
            ' because all three are Booleans, and swapping them would not be caught by the
            ' compiler.
            Dim results() As Object = Me.Invoke("UpdateEnrollmentInActive", New Object() {email, pwd, nSubjectID, bFinger, bVoice, bImage})
            ' Index 0 is the only element read, because nothing else comes back for this
            ' operation.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts UpdateEnrollmentInActive without blocking. The Begin method takes the same inputs
        ''' as the blocking version, followed by the callback and its state object.
        ''' </summary>
        Public Function BeginUpdateEnrollmentInActive(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bVoice As Boolean, ByVal bImage As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateEnrollmentInActive", New Object() {email, pwd, nSubjectID, bFinger, bVoice, bImage}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Takes no ByRef argument because the service returns only the Boolean.
        ''' </summary>
        Public Function EndUpdateEnrollmentInActive(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateEnrollmentInActiveAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bVoice As Boolean, ByVal bImage As Boolean)
            Me.UpdateEnrollmentInActiveAsync(email, pwd, nSubjectID, bFinger, bVoice, bImage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of UpdateEnrollmentInActive, reported through
        ''' UpdateEnrollmentInActiveCompleted.
        ''' </summary>
        Public Overloads Sub UpdateEnrollmentInActiveAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bVoice As Boolean, ByVal bImage As Boolean, ByVal userState As Object)
            If (Me.UpdateEnrollmentInActiveOperationCompleted Is Nothing) Then
                Me.UpdateEnrollmentInActiveOperationCompleted = AddressOf Me.OnUpdateEnrollmentInActiveOperationCompleted
            End If
            Me.InvokeAsync("UpdateEnrollmentInActive", New Object() {email, pwd, nSubjectID, bFinger, bVoice, bImage}, Me.UpdateEnrollmentInActiveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds UpdateEnrollmentInActiveCompletedEventArgs from the base results only when a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnUpdateEnrollmentInActiveOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateEnrollmentInActiveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateEnrollmentInActiveCompleted(Me, New UpdateEnrollmentInActiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the subject ID and kiosk value as plain integers and returns only the service's
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateSTKiosk", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer) As Boolean
            ' Both integers go out in declaration order after the credentials, and no ByRef value
            ' comes back.
            Dim results() As Object = Me.Invoke("UpdateSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Callback-style start of UpdateSTKiosk. Its IAsyncResult must be passed to
        ''' EndUpdateSTKiosk to get the outcome.
        ''' </summary>
        Public Function BeginUpdateSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call finishes and throws any remote error. Otherwise it returns the
        ''' single Boolean at index 0.
        ''' </summary>
        Public Function EndUpdateSTKiosk(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
