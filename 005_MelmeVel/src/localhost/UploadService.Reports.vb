' Client methods that call ten operations of a SOAP web service over HTTP, each through a blocking
' call and a Begin method, and most also through an End method and a pair of event-based Async
' overloads. Each form packs its arguments into an object array in the service's parameter order
' and hands it to the inherited Invoke, BeginInvoke or InvokeAsync. The blocking and End forms
' read back a reply array whose element 0 is the Boolean return value and whose element 1, when
' the method has a ByRef parameter, is that parameter's new value. The Async form stores a
' completion delegate per operation on first use and passes it to InvokeAsync. When the call ends,
' the private On...OperationCompleted handler turns the framework's InvokeCompletedEventArgs into
' the operation's own Completed event.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GenerateReport", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByRef ReportHTML As String) As Boolean
            ' Invoke serializes these eleven values, in this order, into a wrapped
            ' document/literal request and blocks until the reply arrives; the framework matches
            ' array positions to the method's parameters, so the order must track the signature. A
            ' SOAP fault or transport error is thrown from here rather than reported as False. No
            ' date is converted and UtcOffset is not applied: all four dates and the offset go out
            ' exactly as given. ReportHTML is ByRef, so the caller's current string is sent too.
            Dim results() As Object = Me.Invoke("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML})
            ' The reply array lists the return value first, then each ByRef parameter in
            ' declaration order; ReportHTML is the only ByRef parameter, so the array has two
            ' elements and index 1 holds the returned HTML, or Nothing if the reply carried none.
            ReportHTML = CType(results(1),String)
            ' CType unboxes the service's Boolean; a Nothing element would convert to False under
            ' Visual Basic conversion rules.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This returns at once without waiting for the reply; ReportHTML is ByVal here because
            ' nothing can come back until EndGenerateReport. The callback and asyncState go
            ' unchanged into the returned IAsyncResult.
            Return Me.BeginInvoke("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGenerateReport(ByVal asyncResult As System.IAsyncResult, ByRef ReportHTML As String) As Boolean
            ' EndInvoke waits if the request is still running and rethrows any fault or transport
            ' error. asyncResult must be the object BeginGenerateReport returned on this same
            ' proxy instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same two-element layout as the blocking call: index 0 is the Boolean result and
            ' index 1 is the HTML string.
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GenerateReportAsync(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String)
            ' Nothing as userState gives this call no token of its own, so completion handlers
            ' cannot tell it apart from other pending GenerateReport calls, and CancelAsync cannot
            ' single it out.
            Me.GenerateReportAsync(email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GenerateReportAsync(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String, ByVal userState As Object)
            ' The delegate is created on the first Async call and then kept on the instance, so
            ' later calls reuse it instead of building a new one each time.
            If (Me.GenerateReportOperationCompleted Is Nothing) Then
                Me.GenerateReportOperationCompleted = AddressOf Me.OnGenerateReportOperationCompleted
            End If
            ' InvokeAsync returns immediately. When the reply arrives, it calls the stored
            ' delegate with an InvokeCompletedEventArgs through the synchronization context that
            ' was current at this call, so a UI caller gets the event on its own thread.
            Me.InvokeAsync("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML}, Me.GenerateReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The parameter is typed Object because the completion delegate takes a single Object
        ''' argument; the real type is known only at run time.
        ''' </summary>
        Private Sub OnGenerateReportOperationCompleted(ByVal arg As Object)
            ' GenerateReportCompletedEvent is the backing delegate Visual Basic creates for the
            ' GenerateReportCompleted event. Testing it first skips the cast and the
            ' event-argument allocation when no handler is attached.
            If (Not (Me.GenerateReportCompletedEvent) Is Nothing) Then
                ' Results uses the same layout as the blocking reply, but it is usable only when
                ' Error is Nothing and Cancelled is False.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded unchanged, so a failed or cancelled
                ' call still raises this event, and handlers must check Error before reading the
                ' result.
                RaiseEvent GenerateReportCompleted(Me, New GenerateReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetReportList", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportList(ByVal email As String, ByVal pwd As String, ByRef Reports As System.Data.DataSet) As Boolean
            ' Reports is ByRef, so the caller's DataSet, which may be Nothing, is serialized into
            ' the request as the third argument before the reply replaces it.
            Dim results() As Object = Me.Invoke("GetReportList", New Object() {email, pwd, Reports})
            ' The caller's variable is reassigned to the DataSet read from results(1); the object
            ' passed in is not filled in place.
            Reports = CType(results(1),System.Data.DataSet)
            ' Index 0 carries the service's success flag; with Reports as the only ByRef
            ' parameter, the reply has exactly two elements.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetReportList(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The DataSet here is only sent. The one the service returns is available only through
            ' EndGetReportList's ByRef argument.
            Return Me.BeginInvoke("GetReportList", New Object() {email, pwd, Reports}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetReportList(ByVal asyncResult As System.IAsyncResult, ByRef Reports As System.Data.DataSet) As Boolean
            ' asyncResult must come from BeginGetReportList on this instance; passing one from
            ' another operation gives a reply array of a different shape.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 is the returned DataSet, matching the blocking GetReportList.
            Reports = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReportListAsync(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet)
            ' userState defaults to Nothing, so overlapping GetReportList calls made through this
            ' overload cannot be told apart in GetReportListCompleted.
            Me.GetReportListAsync(email, pwd, Reports, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReportListAsync(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet, ByVal userState As Object)
            ' The check is not locked; two threads that race here would each store an equivalent
            ' delegate, and either one serves.
            If (Me.GetReportListOperationCompleted Is Nothing) Then
                Me.GetReportListOperationCompleted = AddressOf Me.OnGetReportListOperationCompleted
            End If
            ' The three values go out in the same order as in the blocking call; the returned
            ' DataSet reaches handlers only through the event arguments built in
            ' OnGetReportListOperationCompleted.
            Me.InvokeAsync("GetReportList", New Object() {email, pwd, Reports}, Me.GetReportListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReportListOperationCompleted(ByVal arg As Object)
            ' Nothing is built or raised when no handler is subscribed to GetReportListCompleted.
            If (Not (Me.GetReportListCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs to the delegate
                ' stored on the first GetReportListAsync call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-argument object wraps the raw Results array for each completion;
                ' handlers should check Error before reading the DataSet.
                RaiseEvent GetReportListCompleted(Me, New GetReportListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeUnAssigned", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData is ByRef, so the caller's DataSet is sent as the third element and the
            ' variable is later replaced from the reply.
            Dim results() As Object = Me.Invoke("GetSTHomeUnAssigned", New Object() {email, pwd, dsData})
            ' results(1) is the returned DataSet; a reply that carries none leaves dsData as
            ' Nothing.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The caller's DataSet is only sent; the one the service returns is recovered by
            ' EndGetSTHomeUnAssigned.
            Return Me.BeginInvoke("GetSTHomeUnAssigned", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTHomeUnAssigned(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' EndInvoke blocks until the call started by BeginGetSTHomeUnAssigned finishes and
            ' rethrows any fault it hit.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeUnAssignedAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' This overload passes Nothing as the state token.
            Me.GetSTHomeUnAssignedAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeUnAssignedAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is stored on first use and shared by every later
            ' GetSTHomeUnAssignedAsync call on this instance.
            If (Me.GetSTHomeUnAssignedOperationCompleted Is Nothing) Then
                Me.GetSTHomeUnAssignedOperationCompleted = AddressOf Me.OnGetSTHomeUnAssignedOperationCompleted
            End If
            ' The completion delegate routes the reply to OnGetSTHomeUnAssignedOperationCompleted
            ' rather than to the caller directly.
            Me.InvokeAsync("GetSTHomeUnAssigned", New Object() {email, pwd, dsData}, Me.GetSTHomeUnAssignedOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTHomeUnAssignedOperationCompleted(ByVal arg As Object)
            ' The handler list is tested first, so the cast and allocation below happen only when
            ' someone is listening.
            If (Not (Me.GetSTHomeUnAssignedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the
                ' operation-specific event arguments.
                RaiseEvent GetSTHomeUnAssignedCompleted(Me, New GetSTHomeUnAssignedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ScheduleReport", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByRef report As String) As Boolean
            ' Sends nSchedule and the caller's current report string, so ScheduleReport(e, p, 2,
            ' s) sends {e, p, 2, s}; afterwards s holds whatever string the service put at
            ' results(1).
            Dim results() As Object = Me.Invoke("ScheduleReport", New Object() {email, pwd, nSchedule, report})
            ' report is the only ByRef parameter, so it sits at index 1 of the reply.
            report = CType(results(1),String)
            ' The Boolean comes from index 0; a SOAP fault is thrown by Invoke before this line
            ' runs.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' report is ByVal here; the updated string comes back only through EndScheduleReport.
            Return Me.BeginInvoke("ScheduleReport", New Object() {email, pwd, nSchedule, report}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndScheduleReport(ByVal asyncResult As System.IAsyncResult, ByRef report As String) As Boolean
            ' EndInvoke must receive the IAsyncResult from BeginScheduleReport on this instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            report = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ScheduleReportAsync(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String)
            ' Delegates to the full overload with no state token.
            Me.ScheduleReportAsync(email, pwd, nSchedule, report, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ScheduleReportAsync(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String, ByVal userState As Object)
            ' The completion delegate is created once per instance and reused.
            If (Me.ScheduleReportOperationCompleted Is Nothing) Then
                Me.ScheduleReportOperationCompleted = AddressOf Me.OnScheduleReportOperationCompleted
            End If
            ' The reply is delivered later through ScheduleReportCompleted; no ByRef value is set
            ' on the caller here.
            Me.InvokeAsync("ScheduleReport", New Object() {email, pwd, nSchedule, report}, Me.ScheduleReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnScheduleReportOperationCompleted(ByVal arg As Object)
            ' The event is raised only if ScheduleReportCompleted has at least one handler.
            If (Not (Me.ScheduleReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned report string travels inside invokeArgs.Results; it is meaningful
                ' only if Error is Nothing.
                RaiseEvent ScheduleReportCompleted(Me, New ScheduleReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SendForceUA", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer) As Boolean
            ' The seven values go out in this exact order. Uploaddate is sent as a String, so its
            ' text format is whatever the caller built; this method does no date formatting.
            Dim results() As Object = Me.Invoke("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType})
            ' nSubjectID is the only ByRef parameter, so it comes back at index 1 even though it
            ' is fourth in the request. An Integer conversion of Nothing yields 0.
            nSubjectID = CType(results(1),Integer)
            ' The success flag is read from index 0, as in every blocking method here.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nSubjectID is sent by value; the value the service assigns is recovered through
            ' EndSendForceUA.
            Return Me.BeginInvoke("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSendForceUA(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer) As Boolean
            ' EndInvoke waits for the call started by BeginSendForceUA and rethrows any error it
            ' hit.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same layout as the blocking call: index 1 is the Integer that replaces the caller's
            ' nSubjectID.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendForceUAAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer)
            ' The caller gets no state token with this overload.
            Me.SendForceUAAsync(email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendForceUAAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer, ByVal userState As Object)
            ' The delegate is lazily set once, then shared by later SendForceUAAsync calls.
            If (Me.SendForceUAOperationCompleted Is Nothing) Then
                Me.SendForceUAOperationCompleted = AddressOf Me.OnSendForceUAOperationCompleted
            End If
            ' The argument order must match the blocking SendForceUA, because the same service
            ' method description is used for both.
            Me.InvokeAsync("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType}, Me.SendForceUAOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendForceUAOperationCompleted(ByVal arg As Object)
            ' The event-argument object is created only when SendForceUACompleted has subscribers.
            If (Not (Me.SendForceUACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned subject number sits in the Results array of the event arguments;
                ' handlers must check Error and Cancelled first.
                RaiseEvent SendForceUACompleted(Me, New SendForceUACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetDate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDate(ByVal email As String, ByVal pwd As String, ByRef strDate As String) As Boolean
            ' strDate is both sent and returned as a String; no Date parsing happens in this
            ' method.
            Dim results() As Object = Me.Invoke("GetDate", New Object() {email, pwd, strDate})
            ' Index 1 holds the service's date string, or Nothing if the reply carried no value.
            strDate = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDate(ByVal email As String, ByVal pwd As String, ByVal strDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the caller's current strDate is sent; the reply's string comes back through
            ' EndGetDate.
            Return Me.BeginInvoke("GetDate", New Object() {email, pwd, strDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDate(ByVal asyncResult As System.IAsyncResult, ByRef strDate As String) As Boolean
            ' EndInvoke rethrows any fault raised by the call started in BeginGetDate.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strDate = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDateAsync(ByVal email As String, ByVal pwd As String, ByVal strDate As String)
            ' Calls the full overload with Nothing as the state token.
            Me.GetDateAsync(email, pwd, strDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDateAsync(ByVal email As String, ByVal pwd As String, ByVal strDate As String, ByVal userState As Object)
            ' The completion delegate is stored on first use and reused afterwards.
            If (Me.GetDateOperationCompleted Is Nothing) Then
                Me.GetDateOperationCompleted = AddressOf Me.OnGetDateOperationCompleted
            End If
            ' The result reaches callers only through GetDateCompleted.
            Me.InvokeAsync("GetDate", New Object() {email, pwd, strDate}, Me.GetDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDateOperationCompleted(ByVal arg As Object)
            ' No work is done when GetDateCompleted has no handlers.
            If (Not (Me.GetDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The date string is carried in Results and is usable only when Error is Nothing
                ' and Cancelled is False.
                RaiseEvent GetDateCompleted(Me, New GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeMissedEmails", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeMissedEmails(ByVal email As String, ByVal pwd As String) As Boolean
            ' This operation has no ByRef parameters, so the reply array holds only the return
            ' value, and index 0 is its only element.
            Dim results() As Object = Me.Invoke("STHomeMissedEmails", New Object() {email, pwd})
            ' The Boolean return value is the only outcome of this call.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeMissedEmails(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the two strings are sent; EndSTHomeMissedEmails returns just the Boolean.
            Return Me.BeginInvoke("STHomeMissedEmails", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeMissedEmails(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke blocks until the call finishes and rethrows any fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A one-element array, so only index 0 is read.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeMissedEmailsAsync(ByVal email As String, ByVal pwd As String)
            ' Uses Nothing as the state token.
            Me.STHomeMissedEmailsAsync(email, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeMissedEmailsAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' The completion delegate is created once per instance.
            If (Me.STHomeMissedEmailsOperationCompleted Is Nothing) Then
                Me.STHomeMissedEmailsOperationCompleted = AddressOf Me.OnSTHomeMissedEmailsOperationCompleted
            End If
            ' Completion is reported through STHomeMissedEmailsCompleted.
            Me.InvokeAsync("STHomeMissedEmails", New Object() {email, pwd}, Me.STHomeMissedEmailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSTHomeMissedEmailsOperationCompleted(ByVal arg As Object)
            ' Skips the cast and allocation when no handler is attached.
            If (Not (Me.STHomeMissedEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results here contains only the Boolean, because the operation has no ByRef
                ' output.
                RaiseEvent STHomeMissedEmailsCompleted(Me, New STHomeMissedEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteAllOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteAllOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            ' nSubjectID is ByVal here, unlike in SendForceUA, so the reply contains only the
            ' Boolean at index 0.
            Dim results() As Object = Me.Invoke("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID})
            ' True or False comes from the service; a fault is thrown by Invoke instead of
            ' producing False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteAllOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request array has the same three values in the same order as the blocking call.
            Return Me.BeginInvoke("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteAllOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Only a Boolean is expected, so the reply has a single element.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteAllOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Calls the full overload with no state token.
            Me.DeleteAllOfficerAssignmentAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteAllOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' The delegate is created once and reused for later DeleteAllOfficerAssignmentAsync
            ' calls.
            If (Me.DeleteAllOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteAllOfficerAssignmentOperationCompleted = AddressOf Me.OnDeleteAllOfficerAssignmentOperationCompleted
            End If
            ' The outcome arrives later through DeleteAllOfficerAssignmentCompleted.
            Me.InvokeAsync("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID}, Me.DeleteAllOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteAllOfficerAssignmentOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when the event has no subscribers.
            If (Not (Me.DeleteAllOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is forwarded as-is, so handlers can tell a failed call from a False
                ' result.
                RaiseEvent DeleteAllOfficerAssignmentCompleted(Me, New DeleteAllOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeletedAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeletedAssignment(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' UnitID is input only. dsData is the fourth value sent but the second value returned,
            ' because the reply lists only the return value and the ByRef parameters.
            Dim results() As Object = Me.Invoke("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData})
            ' The caller's variable is reassigned to the DataSet at index 1.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTDeletedAssignment(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here; the returned DataSet is read later by
            ' EndGetSTDeletedAssignment.
            Return Me.BeginInvoke("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTDeletedAssignment(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' asyncResult must be the handle returned by BeginGetSTDeletedAssignment on this
            ' instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 holds the DataSet, as in the blocking form.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTDeletedAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet)
            ' This overload passes Nothing as the state token.
            Me.GetSTDeletedAssignmentAsync(email, pwd, UnitID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTDeletedAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is created on first use and then shared.
            If (Me.GetSTDeletedAssignmentOperationCompleted Is Nothing) Then
                Me.GetSTDeletedAssignmentOperationCompleted = AddressOf Me.OnGetSTDeletedAssignmentOperationCompleted
            End If
            ' The four values go out in the same order as the blocking call.
            Me.InvokeAsync("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData}, Me.GetSTDeletedAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTDeletedAssignmentOperationCompleted(ByVal arg As Object)
            ' No event-argument object is built when no handler is attached.
            If (Not (Me.GetSTDeletedAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned DataSet is carried in Results; handlers must check Error and
                ' Cancelled first.
                RaiseEvent GetSTDeletedAssignmentCompleted(Me, New GetSTDeletedAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTAllDeletedAssignments", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTAllDeletedAssignments(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Sends only the credentials plus the caller's DataSet, with no filter value, unlike
            ' GetSTDeletedAssignment.
            Dim results() As Object = Me.Invoke("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData})
            ' The DataSet at index 1 replaces whatever the caller passed in.
            dsData = CType(results(1),System.Data.DataSet)
            ' The success flag comes from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTAllDeletedAssignments(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The returned IAsyncResult is the handle EndInvoke needs to read the Boolean and the
            ' DataSet from the two-element reply.
            Return Me.BeginInvoke("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
    End Class
    
End Namespace
