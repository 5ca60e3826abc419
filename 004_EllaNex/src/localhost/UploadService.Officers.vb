' Client proxy for a remote SOAP web service that adds, deletes, finds and lists officers, lists
' the subjects tied to an officer, and modifies subjects. Every call sends the caller's email and
' pwd as its first two arguments. Most operations come in three shapes: a blocking call, a
' Begin/End pair, and an event-based Async overload set whose private completion handler raises a
' matching Completed event. All shapes go through the base class's Invoke, BeginInvoke or
' InvokeAsync under the name of the attributed blocking method. Replies come back as an object
' array with the return value at index 0, followed by any ByRef values.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean
            ' Invoke finds the SOAP action and namespaces by reflecting on the method with this
            ' exact name, so the string must match the method name. The array must list the
            ' thirteen values in the method's parameter order, because they are serialized by
            ' position; swapping FirstName and LastName here would send each in the other's
            ' element.
            Dim results() As Object = Me.Invoke("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification})
            ' Invoke blocks until the reply arrives and throws on a SOAP fault or transport
            ' failure. Reaching this line therefore means results(0) holds the service's own
            ' Boolean reply, not an error marker.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once without waiting for the service. The returned IAsyncResult must
            ' later be handed to EndModifySTSubject to collect the reply. The string
            ' "ModifySTSubject" lets BeginInvoke reuse the blocking method's SOAP attribute.
            Return Me.BeginInvoke("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifySTSubject(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the request is still running and rethrows any fault it hit, so
            ' errors surface here rather than in BeginModifySTSubject.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 is the only element read because ModifySTSubject has no ByRef parameters to
            ' echo back.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifySTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' Passes Nothing as userState, so a Completed handler cannot tell concurrent
            ' ModifySTSubject calls apart by their state; use the longer overload to tag each
            ' call.
            Me.ModifySTSubjectAsync(email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifySTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in a field, so later calls
            ' reuse one delegate instead of allocating a new one each time.
            If (Me.ModifySTSubjectOperationCompleted Is Nothing) Then
                Me.ModifySTSubjectOperationCompleted = AddressOf Me.OnModifySTSubjectOperationCompleted
            End If
            ' InvokeAsync returns immediately. When the reply arrives, the stored delegate runs
            ' OnModifySTSubjectOperationCompleted through the synchronization context captured at
            ' this call, so on a UI thread the handler runs on that thread.
            Me.InvokeAsync("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification}, Me.ModifySTSubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnModifySTSubjectOperationCompleted(ByVal arg As Object)
            ' Reading the event's implicit backing field skips building event args when no handler
            ' is attached. Faults and cancellation are not thrown here; they travel inside the
            ' args for the handler to inspect.
            If (Not (Me.ModifySTSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTSubjectCompleted(Me, New ModifySTSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTSubject2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTSubject2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean) As Boolean
            ' Sends the same thirteen values as ModifySTSubject with bSendBacEmail appended as the
            ' fourteenth. That trailing element and the operation name are the only differences on
            ' the wire.
            Dim results() As Object = Me.Invoke("ModifySTSubject2", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, bSendBacEmail})
            ' A fault throws out of Invoke before this cast, so a False here is the service's
            ' reply rather than a failed request.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifySTSubject2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The asyncState object is carried on the returned IAsyncResult, which lets one
            ' callback serve several pending ModifySTSubject2 requests.
            Return Me.BeginInvoke("ModifySTSubject2", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, bSendBacEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifySTSubject2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks until the ModifySTSubject2 request started by BeginModifySTSubject2 finishes,
            ' then yields its reply array, or rethrows the fault it raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifySTSubject2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean)
            ' Forwards to the full overload with Nothing as userState; the value array is built
            ' only once, in that overload.
            Me.ModifySTSubject2Async(email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, bSendBacEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifySTSubject2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal userState As Object)
            ' This delegate field is separate from the one ModifySTSubject uses, so each
            ' operation's completions are routed only to its own handler and event.
            If (Me.ModifySTSubject2OperationCompleted Is Nothing) Then
                Me.ModifySTSubject2OperationCompleted = AddressOf Me.OnModifySTSubject2OperationCompleted
            End If
            ' Builds the same fourteen-value array as the blocking ModifySTSubject2. The base
            ' class sends it in the background and later calls back through
            ' ModifySTSubject2OperationCompleted.
            Me.InvokeAsync("ModifySTSubject2", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, bSendBacEmail}, Me.ModifySTSubject2OperationCompleted, userState)
        End Sub
        
        Private Sub OnModifySTSubject2OperationCompleted(ByVal arg As Object)
            ' Same guard as the other completion handlers: event args are built and the event is
            ' raised only when a subscriber exists.
            If (Not (Me.ModifySTSubject2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTSubject2Completed(Me, New ModifySTSubject2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllOfficers", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllOfficers(ByVal email As String, ByVal pwd As String, ByRef dsdata As Data.DataSet) As Boolean
            ' Because dsdata is ByRef, it maps to an in/out element, so the caller's DataSet is
            ' serialized into the request as well as expected back in the reply.
            Dim results() As Object = Me.Invoke("GetAllOfficers", New Object() {email, pwd, dsdata})
            ' Index 1 is the first ByRef value in the reply. It overwrites the caller's variable
            ' with the DataSet deserialized from the response.
            dsdata = CType(results(1),Data.DataSet)
            ' For example, a reply of True plus a DataSet ds gives results = {True, ds}; dsdata
            ' then refers to ds and the function returns True.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllOfficers(ByVal email As String, ByVal pwd As String, ByVal dsdata As Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Here dsdata is ByVal because a Begin method cannot hand anything back yet. The
            ' DataSet from the reply is only available through EndGetAllOfficers.
            Return Me.BeginInvoke("GetAllOfficers", New Object() {email, pwd, dsdata}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllOfficers(ByVal asyncResult As System.IAsyncResult, ByRef dsdata As Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks the reply the same way as the blocking GetAllOfficers: index 1 into dsdata,
            ' index 0 as the return value. Reordering these reads would cast the DataSet to
            ' Boolean.
            dsdata = CType(results(1),Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsdata As Data.DataSet)
            ' Forwards to the full overload with Nothing as userState.
            Me.GetAllOfficersAsync(email, pwd, dsdata, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsdata As Data.DataSet, ByVal userState As Object)
            ' Lazily binds OnGetAllOfficersOperationCompleted once, and keeps it for every later
            ' GetAllOfficersAsync call on this instance.
            If (Me.GetAllOfficersOperationCompleted Is Nothing) Then
                Me.GetAllOfficersOperationCompleted = AddressOf Me.OnGetAllOfficersOperationCompleted
            End If
            ' The DataSet is sent with the request, but this Sub returns nothing. The reply's
            ' DataSet reaches the caller only through the event args built from
            ' invokeArgs.Results.
            Me.InvokeAsync("GetAllOfficers", New Object() {email, pwd, dsdata}, Me.GetAllOfficersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllOfficersOperationCompleted(ByVal arg As Object)
            ' The cast assumes the base class always passes InvokeCompletedEventArgs to this
            ' callback, which is what InvokeAsync supplies.
            If (Not (Me.GetAllOfficersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllOfficersCompleted(Me, New GetAllOfficersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Integer
            ' Sends seven values with Lastname before Firstname. ModifySTSubject takes FirstName
            ' before LastName, so callers reusing arguments between the two must keep each order.
            Dim results() As Object = Me.Invoke("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail})
            ' The reply is an Integer rather than a Boolean. The proxy returns it unchanged and
            ' attaches no meaning to its value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts AddOfficer in the background with the same seven-value layout. The
            ' IAsyncResult must go to EndAddOfficer, which casts the reply to Integer.
            Return Me.BeginInvoke("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddOfficer(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Rethrows any fault from the AddOfficer request. Otherwise it returns the reply array
            ' whose index 0 is the Integer result.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' Forwards with Nothing as userState to the overload that builds the request.
            Me.AddOfficerAsync(email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' Same lazy, one-time binding of the completion delegate as the other operations, kept
            ' in a field of its own.
            If (Me.AddOfficerOperationCompleted Is Nothing) Then
                Me.AddOfficerOperationCompleted = AddressOf Me.OnAddOfficerOperationCompleted
            End If
            ' Queues AddOfficer without blocking. The result arrives later through
            ' AddOfficerCompleted, never as a return value from this Sub.
            Me.InvokeAsync("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail}, Me.AddOfficerOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddOfficerOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before building AddOfficerCompletedEventArgs, so an
            ' unobserved call finishes without creating event args.
            If (Not (Me.AddOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddOfficerCompleted(Me, New AddOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean
            ' Sends the two integer IDs after the credentials, nOfficerID first. The service
            ' distinguishes them only by position, so swapping them would pair the wrong records.
            Dim results() As Object = Me.Invoke("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of AddOfficerAssignment. Pair it with EndAddOfficerAssignment on the same
            ' IAsyncResult.
            Return Me.BeginInvoke("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for and unpacks the reply, rethrowing any fault raised during the background
            ' request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer)
            ' Forwards with Nothing as userState.
            Me.AddOfficerAssignmentAsync(email, pwd, nOfficerID, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Creates the delegate for OnAddOfficerAssignmentOperationCompleted on first use only.
            If (Me.AddOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.AddOfficerAssignmentOperationCompleted = AddressOf Me.OnAddOfficerAssignmentOperationCompleted
            End If
            ' Array order mirrors the blocking AddOfficerAssignment, so the blocking and
            ' event-based paths put the same values in the same wire elements.
            Me.InvokeAsync("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, Me.AddOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddOfficerAssignmentOperationCompleted(ByVal arg As Object)
            ' Raises AddOfficerAssignmentCompleted only when a handler is attached; otherwise the
            ' reply is dropped.
            If (Not (Me.AddOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddOfficerAssignmentCompleted(Me, New AddOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer) As Boolean
            ' Only the officer ID is sent after the credentials; no other field identifies the
            ' officer to delete.
            Dim results() As Object = Me.Invoke("DeleteOfficer", New Object() {email, pwd, nOfficerID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts DeleteOfficer without blocking. The callback, if given, fires when the
            ' request ends, whether it succeeded or faulted.
            Return Me.BeginInvoke("DeleteOfficer", New Object() {email, pwd, nOfficerID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteOfficer(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Any fault from the delete surfaces here as an exception rather than as a False
            ' return.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer)
            ' Forwards with Nothing as userState.
            Me.DeleteOfficerAsync(email, pwd, nOfficerID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal userState As Object)
            ' Binds OnDeleteOfficerOperationCompleted once per proxy instance and reuses it for
            ' later calls.
            If (Me.DeleteOfficerOperationCompleted Is Nothing) Then
                Me.DeleteOfficerOperationCompleted = AddressOf Me.OnDeleteOfficerOperationCompleted
            End If
            ' Sends the three values in the blocking method's order and routes completion to
            ' DeleteOfficerCompleted.
            Me.InvokeAsync("DeleteOfficer", New Object() {email, pwd, nOfficerID}, Me.DeleteOfficerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteOfficerOperationCompleted(ByVal arg As Object)
            ' Errors and cancellation are passed to handlers inside the event args rather than
            ' thrown from this callback.
            If (Not (Me.DeleteOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteOfficerCompleted(Me, New DeleteOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjectsByOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByRef dsData As Data.DataSet) As Boolean
            ' Sends nOfficerID and the caller's dsData. dsData is ByRef, so it is both serialized
            ' into the request and expected back.
            Dim results() As Object = Me.Invoke("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData})
            ' Replaces dsData with the DataSet at index 1 of the reply, so any DataSet passed in
            ' is not the one the caller holds afterwards.
            dsData = CType(results(1),Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here; the returned DataSet is only obtained through
            ' EndGetSubjectsByOfficer.
            Return Me.BeginInvoke("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSubjectsByOfficer(ByVal asyncResult As System.IAsyncResult, ByRef dsData As Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unpacking as the blocking call: index 1 is the DataSet and index 0 the Boolean,
            ' read in that order.
            dsData = CType(results(1),Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsByOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetSubjectsByOfficerAsync(email, pwd, nOfficerID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsByOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As Data.DataSet, ByVal userState As Object)
            ' One delegate per proxy for this operation, created on the first
            ' GetSubjectsByOfficerAsync call.
            If (Me.GetSubjectsByOfficerOperationCompleted Is Nothing) Then
                Me.GetSubjectsByOfficerOperationCompleted = AddressOf Me.OnGetSubjectsByOfficerOperationCompleted
            End If
            ' The reply's DataSet reaches subscribers through
            ' GetSubjectsByOfficerCompletedEventArgs, built from the full Results array.
            Me.InvokeAsync("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData}, Me.GetSubjectsByOfficerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubjectsByOfficerOperationCompleted(ByVal arg As Object)
            ' Builds event args only when GetSubjectsByOfficerCompleted has subscribers.
            If (Not (Me.GetSubjectsByOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSubjectsByOfficerCompleted(Me, New GetSubjectsByOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetOfficersBySubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOfficersBySubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsData As Data.DataSet) As Boolean
            ' Mirror of GetSubjectsByOfficer keyed by nSubjectID instead of nOfficerID, with the
            ' same in/out DataSet at the end of the array.
            Dim results() As Object = Me.Invoke("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData})
            ' Index 1 holds the returned DataSet. For a reply {True, ds}, dsData becomes ds and
            ' True is returned on the next line.
            dsData = CType(results(1),Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOfficersBySubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form. The DataSet goes out in the request, but the updated one comes back only
            ' via EndGetOfficersBySubject.
            Return Me.BeginInvoke("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOfficersBySubject(ByVal asyncResult As System.IAsyncResult, ByRef dsData As Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads index 1 into the ByRef dsData before returning index 0, matching the blocking
            ' method's layout.
            dsData = CType(results(1),Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOfficersBySubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetOfficersBySubjectAsync(email, pwd, nSubjectID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOfficersBySubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As Data.DataSet, ByVal userState As Object)
            ' Lazily creates the completion delegate for this operation and keeps it for reuse.
            If (Me.GetOfficersBySubjectOperationCompleted Is Nothing) Then
                Me.GetOfficersBySubjectOperationCompleted = AddressOf Me.OnGetOfficersBySubjectOperationCompleted
            End If
            ' Queues the request; the result arrives through GetOfficersBySubjectCompleted.
            Me.InvokeAsync("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData}, Me.GetOfficersBySubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOfficersBySubjectOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler exists, passing along error, cancellation and
            ' userState from the base class.
            If (Not (Me.GetOfficersBySubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOfficersBySubjectCompleted(Me, New GetOfficersBySubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/FindOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindOfficer(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByRef OfficerEmail As String) As Integer
            ' OfficerEmail is ByRef, so the caller's current value is sent in the request and then
            ' replaced by the one in the reply. The reply array is {Integer, String}.
            Dim results() As Object = Me.Invoke("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail})
            ' For example, a reply {7, s} sets OfficerEmail to s here, and the next line returns
            ' 7.
            OfficerEmail = CType(results(1),String)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginFindOfficer(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' OfficerEmail is ByVal here; the value returned by the service is only read back
            ' through EndFindOfficer's ByRef parameter.
            Return Me.BeginInvoke("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFindOfficer(ByVal asyncResult As System.IAsyncResult, ByRef OfficerEmail As String) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same order as the blocking FindOfficer: the String at index 1 goes to OfficerEmail,
            ' then the Integer at index 0 is returned.
            OfficerEmail = CType(results(1),String)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FindOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' Forwards with Nothing as userState to the FindOfficerAsync overload that accepts
            ' one.
            Me.FindOfficerAsync(email, pwd, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
    End Class
    
End Namespace
