' Wraps remote SOAP operations for a client that talks to the service over HTTP through the
' SoapHttpClientProtocol base class. Most operations come in three forms: a blocking call, a
' Begin/End pair built on IAsyncResult, and an event-based Async call whose private handler raises
' a typed Completed event. Arguments go out as an Object array in the order the operation declares
' them, starting with email and pwd. Replies come back as an Object array with the Boolean result
' at index 0 and any ByRef value at index 1, which the wrapper copies into the caller's variable.
' Each event-based operation keeps one lazily created callback delegate in a class field and
' reuses it on every call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the event-based GetSTHomeUnAssigned call, run through the
        ''' synchronization context that InvokeAsync captured, so subscribers on a UI thread are
        ''' raised on that thread.
        ''' </summary>
        Private Sub OnGetSTHomeUnAssignedOperationCompleted(ByVal arg As Object)
            ' GetSTHomeUnAssignedCompletedEvent is the delegate field Visual Basic creates for the
            ' event; Nothing means no handler is attached, so the result is dropped without
            ' building event args.
            If (Not (Me.GetSTHomeUnAssignedCompletedEvent) Is Nothing) Then
                ' The base class always hands this callback an InvokeCompletedEventArgs, so the
                ' cast holds; it carries the reply array, any error, the cancel flag and the
                ' caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array goes into the typed args unchanged; reading the Boolean
                ' and the ByRef value out of it is left to the args class.
                RaiseEvent GetSTHomeUnAssignedCompleted(Me, New GetSTHomeUnAssignedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeUnAssigned2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeUnAssigned2(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Invoke serializes the array as the wrapped request and blocks until the reply
            ' arrives; a SOAP fault or transport error throws here, so the lines below run only on
            ' success. dsData is sent in its current state, because the operation treats it as
            ' in/out.
            Dim results() As Object = Me.Invoke("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData})
            ' Index 1 holds the returned DataSet, which replaces the caller's reference; the
            ' object passed in is not updated in place.
            dsData = CType(results(1),System.Data.DataSet)
            ' Index 0 is the operation's own Boolean result, e.g. a reply of {True, ds} sets
            ' dsData to ds and returns True.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTHomeUnAssigned2(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here because nothing can be written back yet; the returned DataSet
            ' is only available from EndGetSTHomeUnAssigned2 with this same IAsyncResult.
            Return Me.BeginInvoke("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTHomeUnAssigned2(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' EndInvoke blocks until the call started by BeginGetSTHomeUnAssigned2 finishes and
            ' rethrows any failure from it; passing an IAsyncResult from a different call is not
            ' valid.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same reply layout as the blocking form: index 1 is the DataSet, written to the
            ' caller's ByRef variable.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeUnAssigned2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Passes Nothing as userState, so the call cannot be singled out later by CancelAsync
            ' with a state object.
            Me.GetSTHomeUnAssigned2Async(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeUnAssigned2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created once and kept, so repeated calls reuse the same callback
            ' instead of allocating a new one each time.
            If (Me.GetSTHomeUnAssigned2OperationCompleted Is Nothing) Then
                Me.GetSTHomeUnAssigned2OperationCompleted = AddressOf Me.OnGetSTHomeUnAssigned2OperationCompleted
            End If
            ' Returns at once; the outcome, including the returned DataSet or an error, reaches
            ' callers only through the GetSTHomeUnAssigned2Completed event. The base class rejects
            ' a non-null userState that is already in use by a pending call.
            Me.InvokeAsync("GetSTHomeUnAssigned2", New Object() {email, pwd, dsData}, Me.GetSTHomeUnAssigned2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTHomeUnAssigned2OperationCompleted(ByVal arg As Object)
            ' Checked before the cast so a completion with no subscribers costs nothing beyond
            ' this test.
            If (Not (Me.GetSTHomeUnAssigned2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results still holds the Boolean at index 0 and the DataSet at index 1; the
                ' original dsData argument is not touched by the async path.
                RaiseEvent GetSTHomeUnAssigned2Completed(Me, New GetSTHomeUnAssigned2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ScheduleReport", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByRef report As String) As Boolean
            ' nSchedule and report are sent together; report goes out with the caller's current
            ' value, so an uninitialized Nothing string is sent as is.
            Dim results() As Object = Me.Invoke("ScheduleReport", New Object() {email, pwd, nSchedule, report})
            ' The string returned at index 1 overwrites the caller's report variable, e.g. a reply
            ' of {False, "x"} still sets report to "x" before returning False.
            report = CType(results(1),String)
            ' The Boolean comes from the reply, not from whether report was filled; callers need
            ' to check both.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginScheduleReport(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request without blocking; report is ByVal because the returned string is
            ' only available from EndScheduleReport.
            Return Me.BeginInvoke("ScheduleReport", New Object() {email, pwd, nSchedule, report}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndScheduleReport(ByVal asyncResult As System.IAsyncResult, ByRef report As String) As Boolean
            ' Must receive the IAsyncResult returned by BeginScheduleReport; it waits if the call
            ' is still running.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Copies the returned string into the caller's variable, matching the blocking form.
            report = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ScheduleReportAsync(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String)
            ' Delegates to the userState overload with Nothing.
            Me.ScheduleReportAsync(email, pwd, nSchedule, report, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ScheduleReportAsync(ByVal email As String, ByVal pwd As String, ByVal nSchedule As Integer, ByVal report As String, ByVal userState As Object)
            ' Lazily binds the completion callback the first time any ScheduleReportAsync call is
            ' made on this instance.
            If (Me.ScheduleReportOperationCompleted Is Nothing) Then
                Me.ScheduleReportOperationCompleted = AddressOf Me.OnScheduleReportOperationCompleted
            End If
            ' The report value passed here only seeds the request; the server's reply string is
            ' read from the ScheduleReportCompleted event args.
            Me.InvokeAsync("ScheduleReport", New Object() {email, pwd, nSchedule, report}, Me.ScheduleReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnScheduleReportOperationCompleted(ByVal arg As Object)
            ' Skips building event args when nothing is subscribed to ScheduleReportCompleted.
            If (Not (Me.ScheduleReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded unchanged, so a failed call still raises the
                ' event and handlers must inspect them before using the results.
                RaiseEvent ScheduleReportCompleted(Me, New ScheduleReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SendForceUA", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer) As Boolean
            ' Seven values go out in declaration order; nSubjectID travels both ways, so its
            ' current value is part of the request.
            Dim results() As Object = Me.Invoke("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType})
            ' The integer at index 1 replaces nSubjectID, e.g. a reply of {True, 42} leaves
            ' nSubjectID at 42 whatever was sent.
            nSubjectID = CType(results(1),Integer)
            ' The Boolean at index 0 is returned after nSubjectID has already been overwritten, so
            ' a False result still changes the caller's variable.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nSubjectID is taken ByVal; the value the server sends back is read from
            ' EndSendForceUA.
            Return Me.BeginInvoke("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSendForceUA(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer) As Boolean
            ' Blocks until the SendForceUA call behind asyncResult completes and rethrows any
            ' failure from that call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the returned nSubjectID into the caller's ByRef variable.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendForceUAAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer)
            ' Forwards to the userState overload with Nothing.
            Me.SendForceUAAsync(email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendForceUAAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer, ByVal userState As Object)
            ' The callback delegate is cached on first use and shared by all later
            ' SendForceUAAsync calls.
            If (Me.SendForceUAOperationCompleted Is Nothing) Then
                Me.SendForceUAOperationCompleted = AddressOf Me.OnSendForceUAOperationCompleted
            End If
            ' Returns at once; the returned nSubjectID arrives only through the
            ' SendForceUACompleted event.
            Me.InvokeAsync("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType}, Me.SendForceUAOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendForceUAOperationCompleted(ByVal arg As Object)
            ' No event args are built unless a handler is attached to SendForceUACompleted.
            If (Not (Me.SendForceUACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the raw reply array, which holds the Boolean and the returned
                ' nSubjectID.
                RaiseEvent SendForceUACompleted(Me, New SendForceUACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetDate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDate(ByVal email As String, ByVal pwd As String, ByRef strDate As String) As Boolean
            ' strDate goes out with its current value and comes back replaced, so it serves as
            ' both input and output.
            Dim results() As Object = Me.Invoke("GetDate", New Object() {email, pwd, strDate})
            ' Index 1 holds the returned string, which overwrites strDate even when the call
            ' returns False.
            strDate = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDate(ByVal email As String, ByVal pwd As String, ByVal strDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' strDate is only sent here; the returned string is obtained from EndGetDate.
            Return Me.BeginInvoke("GetDate", New Object() {email, pwd, strDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDate(ByVal asyncResult As System.IAsyncResult, ByRef strDate As String) As Boolean
            ' Waits for the GetDate call behind asyncResult; a failure in that call surfaces here
            ' as an exception.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Assigns the returned string to the caller's strDate, as in the blocking form.
            strDate = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDateAsync(ByVal email As String, ByVal pwd As String, ByVal strDate As String)
            ' Calls the userState overload with Nothing.
            Me.GetDateAsync(email, pwd, strDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDateAsync(ByVal email As String, ByVal pwd As String, ByVal strDate As String, ByVal userState As Object)
            ' Creates the completion delegate on the first event-based call and keeps it for
            ' reuse.
            If (Me.GetDateOperationCompleted Is Nothing) Then
                Me.GetDateOperationCompleted = AddressOf Me.OnGetDateOperationCompleted
            End If
            ' Returns at once; the returned date string arrives through the GetDateCompleted
            ' event.
            Me.InvokeAsync("GetDate", New Object() {email, pwd, strDate}, Me.GetDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDateOperationCompleted(ByVal arg As Object)
            ' Returns quietly when GetDateCompleted has no subscribers.
            If (Not (Me.GetDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw reply array and completion status into typed args for
                ' GetDateCompleted handlers.
                RaiseEvent GetDateCompleted(Me, New GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeMissedEmails", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeMissedEmails(ByVal email As String, ByVal pwd As String) As Boolean
            ' Only email and pwd are sent and nothing is passed ByRef, so the reply array carries
            ' just the Boolean.
            Dim results() As Object = Me.Invoke("STHomeMissedEmails", New Object() {email, pwd})
            ' With no ByRef parameters, index 0 is the only element read from the reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeMissedEmails(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the two arguments without blocking; the Boolean is available from
            ' EndSTHomeMissedEmails.
            Return Me.BeginInvoke("STHomeMissedEmails", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeMissedEmails(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks until the call completes and rethrows any failure from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads only index 0, since this operation returns no ByRef value.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeMissedEmailsAsync(ByVal email As String, ByVal pwd As String)
            ' Calls the userState overload with Nothing.
            Me.STHomeMissedEmailsAsync(email, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeMissedEmailsAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Binds the completion callback once and reuses it on later calls.
            If (Me.STHomeMissedEmailsOperationCompleted Is Nothing) Then
                Me.STHomeMissedEmailsOperationCompleted = AddressOf Me.OnSTHomeMissedEmailsOperationCompleted
            End If
            ' Returns at once; success is reported only through the STHomeMissedEmailsCompleted
            ' event.
            Me.InvokeAsync("STHomeMissedEmails", New Object() {email, pwd}, Me.STHomeMissedEmailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSTHomeMissedEmailsOperationCompleted(ByVal arg As Object)
            ' Builds no event args unless a handler is attached.
            If (Not (Me.STHomeMissedEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STHomeMissedEmailsCompleted(Me, New STHomeMissedEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteAllOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteAllOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            ' nSubjectID is sent ByVal and no value comes back besides the Boolean.
            Dim results() As Object = Me.Invoke("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID})
            ' The Boolean at index 0 is the whole result of this call.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteAllOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the call without blocking; pair it with EndDeleteAllOfficerAssignment.
            Return Me.BeginInvoke("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteAllOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for the matching Begin call to complete, rethrowing any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only the Boolean is read, as the operation has no ByRef parameters.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteAllOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Calls the userState overload with Nothing.
            Me.DeleteAllOfficerAssignmentAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteAllOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.DeleteAllOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteAllOfficerAssignmentOperationCompleted = AddressOf Me.OnDeleteAllOfficerAssignmentOperationCompleted
            End If
            ' Returns before the server answers; the outcome is reported through
            ' DeleteAllOfficerAssignmentCompleted.
            Me.InvokeAsync("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID}, Me.DeleteAllOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteAllOfficerAssignmentOperationCompleted(ByVal arg As Object)
            ' Skips raising when DeleteAllOfficerAssignmentCompleted has no subscribers.
            If (Not (Me.DeleteAllOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteAllOfficerAssignmentCompleted(Me, New DeleteAllOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeletedAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeletedAssignment(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' UnitID narrows the request; dsData is sent with its current content and replaced by
            ' the reply.
            Dim results() As Object = Me.Invoke("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData})
            ' The DataSet at index 1 replaces the caller's reference rather than being merged into
            ' it.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTDeletedAssignment(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is only sent here; the returned DataSet comes from EndGetSTDeletedAssignment.
            Return Me.BeginInvoke("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTDeletedAssignment(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Blocks until the call behind asyncResult completes; failures are rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Hands the returned DataSet to the caller through the ByRef parameter.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTDeletedAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet)
            ' Calls the userState overload with Nothing.
            Me.GetSTDeletedAssignmentAsync(email, pwd, UnitID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTDeletedAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Binds the callback once per instance and reuses it.
            If (Me.GetSTDeletedAssignmentOperationCompleted Is Nothing) Then
                Me.GetSTDeletedAssignmentOperationCompleted = AddressOf Me.OnGetSTDeletedAssignmentOperationCompleted
            End If
            ' The returned DataSet is delivered through GetSTDeletedAssignmentCompleted, not into
            ' the dsData argument.
            Me.InvokeAsync("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData}, Me.GetSTDeletedAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTDeletedAssignmentOperationCompleted(ByVal arg As Object)
            ' No event args are created when no handler is attached.
            If (Not (Me.GetSTDeletedAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTDeletedAssignmentCompleted(Me, New GetSTDeletedAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTAllDeletedAssignments", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTAllDeletedAssignments(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Same pattern as GetSTDeletedAssignment but without UnitID; dsData is in/out.
            Dim results() As Object = Me.Invoke("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData})
            ' The returned DataSet overwrites the caller's dsData reference.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTAllDeletedAssignments(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the call; the DataSet is returned from EndGetSTAllDeletedAssignments.
            Return Me.BeginInvoke("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTAllDeletedAssignments(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Waits for completion and rethrows any failure from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the returned DataSet to the caller's ByRef variable.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTAllDeletedAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Calls the userState overload with Nothing.
            Me.GetSTAllDeletedAssignmentsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTAllDeletedAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Creates the completion delegate on first use and keeps it for later calls.
            If (Me.GetSTAllDeletedAssignmentsOperationCompleted Is Nothing) Then
                Me.GetSTAllDeletedAssignmentsOperationCompleted = AddressOf Me.OnGetSTAllDeletedAssignmentsOperationCompleted
            End If
            ' The result arrives through GetSTAllDeletedAssignmentsCompleted; dsData only seeds
            ' the request.
            Me.InvokeAsync("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData}, Me.GetSTAllDeletedAssignmentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTAllDeletedAssignmentsOperationCompleted(ByVal arg As Object)
            ' Skips the event when nothing is subscribed.
            If (Not (Me.GetSTAllDeletedAssignmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTAllDeletedAssignmentsCompleted(Me, New GetSTAllDeletedAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifyBaseline", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifyBaseline(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal bAccept As Boolean, ByRef nc As Integer) As Boolean
            ' Nine values go out in declaration order, the four Double values between nSubjectID
            ' and bAccept included; nc is in/out.
            Dim results() As Object = Me.Invoke("ModifyBaseline", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, bAccept, nc})
            ' The integer at index 1 replaces nc, e.g. a reply of {True, 3} sets nc to 3 and
            ' returns True.
            nc = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifyBaseline(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal bAccept As Boolean, ByVal nc As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nc is ByVal here; the value the server sends back is read from EndModifyBaseline.
            Return Me.BeginInvoke("ModifyBaseline", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, bAccept, nc}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifyBaseline(ByVal asyncResult As System.IAsyncResult, ByRef nc As Integer) As Boolean
            ' Blocks until the ModifyBaseline call behind asyncResult completes, rethrowing any
            ' failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Copies the returned integer into the caller's nc.
            nc = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifyBaselineAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal bAccept As Boolean, ByVal nc As Integer)
            ' Calls the userState overload with Nothing.
            Me.ModifyBaselineAsync(email, pwd, nSubjectID, TM, HRM, HRD, TD, bAccept, nc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifyBaselineAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal bAccept As Boolean, ByVal nc As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.ModifyBaselineOperationCompleted Is Nothing) Then
                Me.ModifyBaselineOperationCompleted = AddressOf Me.OnModifyBaselineOperationCompleted
            End If
            ' Returns at once; the returned nc comes through the ModifyBaselineCompleted event
            ' args.
            Me.InvokeAsync("ModifyBaseline", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, bAccept, nc}, Me.ModifyBaselineOperationCompleted, userState)
        End Sub
        
        Private Sub OnModifyBaselineOperationCompleted(ByVal arg As Object)
            ' No args are built unless ModifyBaselineCompleted has a handler.
            If (Not (Me.ModifyBaselineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifyBaselineCompleted(Me, New ModifyBaselineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifyBaseline2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifyBaseline2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal TOTAL As Double, ByVal bAccept As Boolean, ByRef nc As Integer) As Boolean
            ' Same as ModifyBaseline with TOTAL added before bAccept, so the array has ten entries
            ' and the order must match the operation exactly.
            Dim results() As Object = Me.Invoke("ModifyBaseline2", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, TOTAL, bAccept, nc})
            ' nc is overwritten from index 1 before the Boolean is returned.
            nc = CType(results(1),Integer)
            ' Index 0 holds the operation's Boolean result, returned after nc has been updated.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
