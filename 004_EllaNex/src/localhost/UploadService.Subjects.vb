' Calls a remote SOAP web service to add, delete, list and search subject records, offering each
' operation as a blocking call, a Begin/End pair over IAsyncResult, and an event-based Async
' overload pair. The blocking and Begin forms pack arguments into an object array in declaration
' order; replies come back as an array holding the return value first, then any ByRef outputs. The
' Async forms lazily create one completion delegate per operation, pass it to InvokeAsync, and
' that private handler raises a typed completion event. All forms of an operation share one name
' string, which must match the blocking method carrying the SOAP attribute.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion handler for the AddPPtoST operation, called by the protocol base once an
        ''' InvokeAsync request finishes; it receives the outcome as a plain Object and turns it
        ''' into the typed event raised to subscribers.
        ''' </summary>
        Private Sub OnAddPPtoSTOperationCompleted(ByVal arg As Object)
            ' AddPPtoSTCompletedEvent is the backing delegate field VB creates for the
            ' AddPPtoSTCompleted event; testing it first skips the cast and the event-args
            ' allocation when nobody has subscribed, since RaiseEvent alone would also do nothing
            ' then.
            If (Not (Me.AddPPtoSTCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this direct cast
                ' holds; any other argument type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a handler
                ' sees the server's return value, any fault or transport exception, whether the
                ' call was cancelled, and the userState given when the call started.
                RaiseEvent AddPPtoSTCompleted(Me, New AddPPtoSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddPPtoST2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPPtoST2(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean) As Boolean
            ' Invoke blocks until the reply arrives and finds its serialization rules by the name
            ' string, so "AddPPtoST2" must match this method's name; each array position maps to
            ' the parameter at that position, so the order must follow the signature. A SOAP fault
            ' or HTTP failure surfaces as an exception rather than as a False result.
            Dim results() As Object = Me.Invoke("AddPPtoST2", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, bSendBacEmail})
            ' With no ByRef parameters the reply holds only the return value, so results(0) is the
            ' Boolean the server sent and there is no results(1).
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddPPtoST2(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same exchange without blocking and returns at once; the answer is only
            ' read by passing the returned IAsyncResult to EndAddPPtoST2, and callback, if given,
            ' runs when the reply is ready.
            Return Me.BeginInvoke("AddPPtoST2", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, bSendBacEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddPPtoST2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running and rethrows any failure from the
            ' exchange; pass the handle returned by BeginAddPPtoST2, since the array it unpacks
            ' belongs to whichever call produced that handle.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unpacking as the blocking form: slot 0 is the Boolean return value.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddPPtoST2Async(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean)
            ' Convenience overload that passes Nothing as userState, so completion handlers cannot
            ' tell concurrent calls made this way apart.
            Me.AddPPtoST2Async(email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, bSendBacEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddPPtoST2Async(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal userState As Object)
            ' The delegate field is created on first use and then reused by every later call on
            ' this instance instead of allocating a new delegate per request.
            If (Me.AddPPtoST2OperationCompleted Is Nothing) Then
                Me.AddPPtoST2OperationCompleted = AddressOf Me.OnAddPPtoST2OperationCompleted
            End If
            ' InvokeAsync returns immediately; when the reply or an error arrives it calls the
            ' delegate above, which raises AddPPtoST2Completed. The argument array mirrors the
            ' blocking call's order exactly, because positions map to the parameters of
            ' AddPPtoST2.
            Me.InvokeAsync("AddPPtoST2", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, bSendBacEmail}, Me.AddPPtoST2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs after an AddPPtoST2Async request finishes and relays its outcome through the
        ''' AddPPtoST2Completed event.
        ''' </summary>
        Private Sub OnAddPPtoST2OperationCompleted(ByVal arg As Object)
            ' Skips building event args when the event has no subscribers; the cast below relies
            ' on InvokeAsync supplying an InvokeCompletedEventArgs.
            If (Not (Me.AddPPtoST2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddPPtoST2Completed(Me, New AddPPtoST2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Integer
            ' Same pattern as AddPPtoST2 but returns an Integer instead of a Boolean. The argument
            ' order differs from AddPPtoST2 (SubjectName third, UtcOffset sixth), so copying an
            ' array between operations would misplace values.
            Dim results() As Object = Me.Invoke("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification})
            ' Slot 0 holds the Integer the server returned; CType converts it from the boxed
            ' Object.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of AddNewST; pair it with EndAddNewST using the returned handle.
            Return Me.BeginInvoke("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddNewST(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Blocks until done if needed and rethrows any exchange failure before the result is
            ' read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewSTAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' Forwards with a Nothing userState.
            Me.AddNewSTAsync(email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewSTAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' Lazily creates the AddNewST completion delegate once per instance.
            If (Me.AddNewSTOperationCompleted Is Nothing) Then
                Me.AddNewSTOperationCompleted = AddressOf Me.OnAddNewSTOperationCompleted
            End If
            ' The completion delegate passed here raises AddNewSTCompleted when the reply arrives.
            Me.InvokeAsync("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification}, Me.AddNewSTOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays AddNewSTAsync outcomes; results, error, cancellation flag and userState go into
        ''' AddNewSTCompletedEventArgs unchanged.
        ''' </summary>
        Private Sub OnAddNewSTOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNewSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewSTCompleted(Me, New AddNewSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewST2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewST2(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean) As Integer
            ' Differs from AddNewST only by a trailing bSendBacEmail flag, sent as a thirteenth
            ' value; the two are separate server operations, chosen by the name string.
            Dim results() As Object = Me.Invoke("AddNewST2", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, bSendBacEmail})
            ' Integer return value in slot 0, as for AddNewST.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddNewST2(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of AddNewST2; its argument array must stay in step with the blocking
            ' method's parameter list.
            Return Me.BeginInvoke("AddNewST2", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, bSendBacEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddNewST2(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Ends a BeginAddNewST2 call, rethrowing any failure before unpacking.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewST2Async(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean)
            ' Forwards with a Nothing userState.
            Me.AddNewST2Async(email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, bSendBacEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewST2Async(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal userState As Object)
            ' One delegate per instance, created on the first Async call.
            If (Me.AddNewST2OperationCompleted Is Nothing) Then
                Me.AddNewST2OperationCompleted = AddressOf Me.OnAddNewST2OperationCompleted
            End If
            ' When the reply arrives, the delegate raises AddNewST2Completed.
            Me.InvokeAsync("AddNewST2", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, bSendBacEmail}, Me.AddNewST2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the finished AddNewST2Async outcome in AddNewST2CompletedEventArgs.
        ''' </summary>
        Private Sub OnAddNewST2OperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNewST2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewST2Completed(Me, New AddNewST2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            ' Sends only the credentials and the record identifier; the Boolean reply is the
            ' server's answer, while transport or SOAP errors throw instead.
            Dim results() As Object = Me.Invoke("DeleteSTSubject", New Object() {email, pwd, nSubjectID})
            ' Slot 0 is the Boolean return value.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form; read the result with EndDeleteSTSubject.
            Return Me.BeginInvoke("DeleteSTSubject", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteSTSubject(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows failures of the started call before unpacking.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteSTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Forwards with a Nothing userState.
            Me.DeleteSTSubjectAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteSTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Lazily creates the DeleteSTSubject completion delegate once per instance.
            If (Me.DeleteSTSubjectOperationCompleted Is Nothing) Then
                Me.DeleteSTSubjectOperationCompleted = AddressOf Me.OnDeleteSTSubjectOperationCompleted
            End If
            ' The reply triggers OnDeleteSTSubjectOperationCompleted.
            Me.InvokeAsync("DeleteSTSubject", New Object() {email, pwd, nSubjectID}, Me.DeleteSTSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteSTSubjectCompleted with the forwarded outcome.
        ''' </summary>
        Private Sub OnDeleteSTSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSTSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSTSubjectCompleted(Me, New DeleteSTSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' SubjectList is ByRef, so the caller's DataSet is serialized into the request as the
            ' fourth value and another one comes back in the reply.
            Dim results() As Object = Me.Invoke("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList})
            ' The reply holds the return value and then ByRef outputs in order, so slot 1 is the
            ' returned DataSet, which replaces the caller's reference; the DataSet passed in is
            ' not filled in place.
            SubjectList = CType(results(1),System.Data.DataSet)
            ' The Boolean return value is read after the DataSet has been assigned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Takes SubjectList ByVal because here it is only sent; the returned DataSet is read
            ' later through EndGetSTSubjects.
            Return Me.BeginInvoke("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Rethrows any failure before either slot is read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Assigns the returned DataSet to the caller's ByRef argument; slot 1 follows the
            ' Boolean in slot 0.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.GetSTSubjectsAsync(email, pwd, UtcOffset, SubjectList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates the GetSTSubjects completion delegate once per instance.
            If (Me.GetSTSubjectsOperationCompleted Is Nothing) Then
                Me.GetSTSubjectsOperationCompleted = AddressOf Me.OnGetSTSubjectsOperationCompleted
            End If
            ' The returned DataSet is not written back to any argument here; it travels in the
            ' Results array given to the completion handler.
            Me.InvokeAsync("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, Me.GetSTSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the whole Results array, so both the Boolean and the returned DataSet reach
        ''' GetSTSubjectsCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetSTSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTSubjectsCompleted(Me, New GetSTSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjects(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Same shape as GetSTSubjects, but the third value is a customer identifier instead of
            ' a UTC offset and the server operation is GetSubjects.
            Dim results() As Object = Me.Invoke("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList})
            ' Slot 1 is the DataSet returned for the ByRef SubjectList, replacing the caller's
            ' reference.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSubjects(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form; the DataSet comes back through EndGetSubjects.
            Return Me.BeginInvoke("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Rethrows failures, then unpacks as in the blocking form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.GetSubjectsAsync(email, pwd, nCustomerID, SubjectList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates the GetSubjects completion delegate once per instance.
            If (Me.GetSubjectsOperationCompleted Is Nothing) Then
                Me.GetSubjectsOperationCompleted = AddressOf Me.OnGetSubjectsOperationCompleted
            End If
            Me.InvokeAsync("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList}, Me.GetSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the full Results array, including the returned DataSet, to the typed event args.
        ''' </summary>
        Private Sub OnGetSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSubjectsCompleted(Me, New GetSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchPPSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal UTCoffset As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' SubjectList sits fifth in the request array because that is its parameter position,
            ' between LastName and Type.
            Dim results() As Object = Me.Invoke("SearchPPSubjects", New Object() {email, pwd, UTCoffset, LastName, SubjectList, Type})
            ' In the reply it is slot 1, not slot 4: the reply lists only the return value and
            ' ByRef outputs, so for request values {email, pwd, UTCoffset, LastName, SubjectList,
            ' Type} the results are {Boolean, DataSet}.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal UTCoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form; SubjectList is sent here and the returned DataSet arrives at
            ' EndSearchPPSubjects.
            Return Me.BeginInvoke("SearchPPSubjects", New Object() {email, pwd, UTCoffset, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchPPSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Rethrows failures of the started call before unpacking.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UTCoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            ' Forwards with a Nothing userState.
            Me.SearchPPSubjectsAsync(email, pwd, UTCoffset, LastName, SubjectList, Type, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UTCoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            ' Lazily creates the SearchPPSubjects completion delegate once per instance.
            If (Me.SearchPPSubjectsOperationCompleted Is Nothing) Then
                Me.SearchPPSubjectsOperationCompleted = AddressOf Me.OnSearchPPSubjectsOperationCompleted
            End If
            Me.InvokeAsync("SearchPPSubjects", New Object() {email, pwd, UTCoffset, LastName, SubjectList, Type}, Me.SearchPPSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome, including the returned DataSet inside Results.
        ''' </summary>
        Private Sub OnSearchPPSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchPPSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchPPSubjectsCompleted(Me, New SearchPPSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchSTSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' Identical shape to SearchPPSubjects but calls the SearchSTSubjects operation; the
            ' name string alone picks which one the server runs.
            Dim results() As Object = Me.Invoke("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type})
            ' Slot 1 is the returned DataSet, as in SearchPPSubjects.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form paired with EndSearchSTSubjects.
            Return Me.BeginInvoke("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchSTSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Rethrows failures of the started call before unpacking.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            ' Forwards with a Nothing userState.
            Me.SearchSTSubjectsAsync(email, pwd, utcoffset, LastName, SubjectList, Type, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            ' Lazily creates the SearchSTSubjects completion delegate once per instance.
            If (Me.SearchSTSubjectsOperationCompleted Is Nothing) Then
                Me.SearchSTSubjectsOperationCompleted = AddressOf Me.OnSearchSTSubjectsOperationCompleted
            End If
            Me.InvokeAsync("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, Me.SearchSTSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SearchSTSubjectsCompleted with the forwarded results, error, cancellation flag
        ''' and userState.
        ''' </summary>
        Private Sub OnSearchSTSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchSTSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchSTSubjectsCompleted(Me, New SearchSTSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
