' A SOAP client proxy, built on SoapHttpClientProtocol, for a web service that manages officer
' records and officer-to-subject assignments, plus an event-based call that modifies a subject.
' Most operations come in three forms: a blocking method that uses Invoke, a Begin/End pair that
' uses BeginInvoke and EndInvoke, and an event-based pair of overloads that uses InvokeAsync. In
' the event-based form, completion goes through a delegate field that is created on first use and
' reaches a private handler, which raises a typed Completed event. Every form names its operation
' by a string and packs the arguments into an Object array in declared parameter order. Replies
' arrive as an Object array with the return value at index 0 and, where a ByRef parameter exists,
' its new value at index 1.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub ModifySTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' Passing Nothing as userState leaves the Completed handler with no per-call token for
            ' telling this call apart from other pending ModifySTSubject calls.
            Me.ModifySTSubjectAsync(email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifySTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' The callback delegate is built only on the first call and then stored in the field,
            ' so later calls reuse the same instance instead of allocating a new one each time.
            If (Me.ModifySTSubjectOperationCompleted Is Nothing) Then
                Me.ModifySTSubjectOperationCompleted = AddressOf Me.OnModifySTSubjectOperationCompleted
            End If
            ' The base class finds serialization metadata by looking up the method of this name on
            ' the class, so this string must match that method exactly. The array must follow that
            ' method's parameter order; swapping FirstName and LastName here would put each value
            ' in the other's element.
            Me.InvokeAsync("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification}, Me.ModifySTSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this when the request finishes, through the synchronization context
        ''' captured when the call began, so a caller on a UI thread gets its event on that thread.
        ''' </summary>
        Private Sub OnModifySTSubjectOperationCompleted(ByVal arg As Object)
            ' ModifySTSubjectCompletedEvent is the hidden backing field that Visual Basic creates
            ' for the event. It stays Nothing while no handler is attached, and in that case no
            ' arguments object is built.
            If (Not (Me.ModifySTSubjectCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, which is why this
                ' cast holds. A failed call reports its fault through Error instead of throwing
                ' here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged, so the handler
                ' receives the caller's userState and any fault or cancellation from the call.
                RaiseEvent ModifySTSubjectCompleted(Me, New ModifySTSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllOfficers", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllOfficers(ByVal email As String, ByVal pwd As String, ByRef dsdata As DataSet) As Boolean
            ' A blocking round trip: Invoke serializes email, pwd and dsdata into the wrapped
            ' request, waits for the reply, and throws if the server returns a SOAP fault. The
            ' incoming dsdata is sent along even though the reply replaces it.
            Dim results() As Object = Me.Invoke("GetAllOfficers", New Object() {email, pwd, dsdata})
            ' Index 1 holds the DataSet that the server returns for the ByRef parameter. Assigning
            ' it back replaces the caller's variable, so the DataSet the caller passed in is not
            ' the one it sees afterward.
            dsdata = CType(results(1),DataSet)
            ' Index 0 is always the method's own return value, which comes before any ByRef
            ' outputs.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllOfficers(ByVal email As String, ByVal pwd As String, ByVal dsdata As DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Nothing waits here. dsdata is ByVal because the returned DataSet can only be read
            ' when EndGetAllOfficers is called.
            Return Me.BeginInvoke("GetAllOfficers", New Object() {email, pwd, dsdata}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllOfficers(ByVal asyncResult As System.IAsyncResult, ByRef dsdata As DataSet) As Boolean
            ' EndInvoke blocks if the request is still running and rethrows any failure from it.
            ' asyncResult must be the value returned by BeginGetAllOfficers on this same proxy.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply layout matches the blocking call, with the new DataSet at index 1, handed
            ' out through the ByRef parameter.
            dsdata = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsdata As DataSet)
            ' This forwards to the overload below with no state object.
            Me.GetAllOfficersAsync(email, pwd, dsdata, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsdata As DataSet, ByVal userState As Object)
            ' The GetAllOfficers delegate is created on first use, just like the ModifySTSubject
            ' delegate, and kept for reuse.
            If (Me.GetAllOfficersOperationCompleted Is Nothing) Then
                Me.GetAllOfficersOperationCompleted = AddressOf Me.OnGetAllOfficersOperationCompleted
            End If
            ' Because dsdata is ByVal, the server's DataSet is not written back to the caller's
            ' variable. It travels in the results array wrapped by
            ' GetAllOfficersCompletedEventArgs.
            Me.InvokeAsync("GetAllOfficers", New Object() {email, pwd, dsdata}, Me.GetAllOfficersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per GetAllOfficersAsync call when that request ends, whether it
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnGetAllOfficersOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the outcome of the call, including any error, is dropped
            ' without notice.
            If (Not (Me.GetAllOfficersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new event arguments carry the whole results array, so the returned DataSet
                ' at index 1 is available to the handler.
                RaiseEvent GetAllOfficersCompleted(Me, New GetAllOfficersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Integer
            ' The seven strings go out in declared order, so Lastname comes before Firstname in
            ' the request. The server's Integer reply is read from index 0.
            Dim results() As Object = Me.Invoke("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array here has to match the one in AddOfficer element for element,
            ' because the same method metadata drives serialization.
            Return Me.BeginInvoke("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddOfficer(ByVal asyncResult As System.IAsyncResult) As Integer
            ' There is no ByRef parameter, so only index 0 of the reply is read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' Without a userState, concurrent AddOfficer calls cannot be told apart when they
            ' complete.
            Me.AddOfficerAsync(email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' This lazily creates the AddOfficer completion delegate that the InvokeAsync call
            ' below needs.
            If (Me.AddOfficerOperationCompleted Is Nothing) Then
                Me.AddOfficerOperationCompleted = AddressOf Me.OnAddOfficerOperationCompleted
            End If
            ' The userState given here comes back as the event's UserState and also serves as the
            ' token for cancelling this call through the base class.
            Me.InvokeAsync("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail}, Me.AddOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion path for AddOfficerAsync. It turns the untyped callback argument
        ''' into the typed event.
        ''' </summary>
        Private Sub OnAddOfficerOperationCompleted(ByVal arg As Object)
            ' When no listener is attached, the handler skips the cast and the allocation.
            If (Not (Me.AddOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result is not unpacked here; it stays inside Results for the event
                ' arguments class to read.
                RaiseEvent AddOfficerCompleted(Me, New AddOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean
            ' This sends the two integer IDs after the credentials and returns the Boolean at
            ' index 0. Nothing is written back to the caller.
            Dim results() As Object = Me.Invoke("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Any callback given here runs when the request completes, and it should call
            ' EndAddOfficerAssignment to collect the result.
            Return Me.BeginInvoke("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke rethrows any failure from the call, so a thrown exception and a False
            ' result are separate outcomes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer)
            ' This forwards with a Nothing userState.
            Me.AddOfficerAssignmentAsync(email, pwd, nOfficerID, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' The AddOfficerAssignment delegate is created only on the first call.
            If (Me.AddOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.AddOfficerAssignmentOperationCompleted = AddressOf Me.OnAddOfficerAssignmentOperationCompleted
            End If
            ' Argument order is officer ID and then subject ID, so swapping the two integers would
            ' go undetected and change which records are linked.
            Me.InvokeAsync("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, Me.AddOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This raises AddOfficerAssignmentCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnAddOfficerAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddOfficerAssignmentCompletedEvent) Is Nothing) Then
                ' Failures arrive through invokeArgs.Error, and the handler has to check that
                ' field itself.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddOfficerAssignmentCompleted(Me, New AddOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer) As Boolean
            ' This sends only the officer ID with the credentials and returns the Boolean from
            ' index 0.
            Dim results() As Object = Me.Invoke("DeleteOfficer", New Object() {email, pwd, nOfficerID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This starts DeleteOfficer without blocking; the result has to be collected with
            ' EndDeleteOfficer.
            Return Me.BeginInvoke("DeleteOfficer", New Object() {email, pwd, nOfficerID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteOfficer(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits for completion and then returns the Boolean that the server sent.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer)
            ' This forwards with a Nothing userState.
            Me.DeleteOfficerAsync(email, pwd, nOfficerID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal userState As Object)
            ' The DeleteOfficer delegate is created on first use and then reused.
            If (Me.DeleteOfficerOperationCompleted Is Nothing) Then
                Me.DeleteOfficerOperationCompleted = AddressOf Me.OnDeleteOfficerOperationCompleted
            End If
            ' The integer ID is boxed into the Object array that the base class serializes.
            Me.InvokeAsync("DeleteOfficer", New Object() {email, pwd, nOfficerID}, Me.DeleteOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion path for DeleteOfficerAsync.
        ''' </summary>
        Private Sub OnDeleteOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancellation is reported through Cancelled rather than as an exception.
                RaiseEvent DeleteOfficerCompleted(Me, New DeleteOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjectsByOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByRef dsData As DataSet) As Boolean
            ' dsData goes out with the request, and the reply's DataSet then takes its place. The
            ' order is credentials, the officer ID, and then the DataSet.
            Dim results() As Object = Me.Invoke("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData})
            ' The caller's dsData variable is overwritten with the DataSet the server returned at
            ' index 1.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is sent as-is here, and the server's DataSet is only available through
            ' EndGetSubjectsByOfficer.
            Return Me.BeginInvoke("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSubjectsByOfficer(ByVal asyncResult As System.IAsyncResult, ByRef dsData As DataSet) As Boolean
            ' EndInvoke rethrows any failure before either output is read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The DataSet at index 1 goes back through the ByRef parameter, exactly as in the
            ' blocking call.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsByOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As DataSet)
            ' This forwards with a Nothing userState.
            Me.GetSubjectsByOfficerAsync(email, pwd, nOfficerID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsByOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As DataSet, ByVal userState As Object)
            ' The GetSubjectsByOfficer delegate is created on first use.
            If (Me.GetSubjectsByOfficerOperationCompleted Is Nothing) Then
                Me.GetSubjectsByOfficerOperationCompleted = AddressOf Me.OnGetSubjectsByOfficerOperationCompleted
            End If
            ' The returned DataSet reaches the handler through the event arguments, not through
            ' dsData.
            Me.InvokeAsync("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData}, Me.GetSubjectsByOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion path for GetSubjectsByOfficerAsync.
        ''' </summary>
        Private Sub OnGetSubjectsByOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSubjectsByOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full results array, including the DataSet at index 1, is passed to the event
                ' arguments.
                RaiseEvent GetSubjectsByOfficerCompleted(Me, New GetSubjectsByOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetOfficersBySubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOfficersBySubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsData As DataSet) As Boolean
            ' This mirrors GetSubjectsByOfficer but sends a subject ID in place of an officer ID.
            Dim results() As Object = Me.Invoke("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData})
            ' The DataSet at index 1 replaces the caller's dsData.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOfficersBySubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Nothing waits here; the returned DataSet comes from EndGetOfficersBySubject.
            Return Me.BeginInvoke("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOfficersBySubject(ByVal asyncResult As System.IAsyncResult, ByRef dsData As DataSet) As Boolean
            ' This blocks if the request is still pending and rethrows any fault from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The DataSet at index 1 goes back through the ByRef parameter.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOfficersBySubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As DataSet)
            ' This forwards with a Nothing userState.
            Me.GetOfficersBySubjectAsync(email, pwd, nSubjectID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOfficersBySubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As DataSet, ByVal userState As Object)
            ' The GetOfficersBySubject delegate is created on first use.
            If (Me.GetOfficersBySubjectOperationCompleted Is Nothing) Then
                Me.GetOfficersBySubjectOperationCompleted = AddressOf Me.OnGetOfficersBySubjectOperationCompleted
            End If
            ' The DataSet the server returns is delivered in the completion event and does not
            ' update dsData.
            Me.InvokeAsync("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData}, Me.GetOfficersBySubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion path for GetOfficersBySubjectAsync.
        ''' </summary>
        Private Sub OnGetOfficersBySubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOfficersBySubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged.
                RaiseEvent GetOfficersBySubjectCompleted(Me, New GetOfficersBySubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/FindOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindOfficer(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByRef OfficerEmail As String) As Integer
            ' OfficerEmail is sent as the last request element and is also an output, so it acts
            ' as in/out.
            Dim results() As Object = Me.Invoke("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail})
            ' The caller's OfficerEmail is replaced by the string at index 1, and becomes Nothing
            ' if the reply's element is Nothing.
            OfficerEmail = CType(results(1),String)
            ' The Integer return value comes from index 0, ahead of the string output.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginFindOfficer(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' OfficerEmail is ByVal in this method, and its returned value is only available from
            ' EndFindOfficer.
            Return Me.BeginInvoke("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFindOfficer(ByVal asyncResult As System.IAsyncResult, ByRef OfficerEmail As String) As Integer
            ' EndInvoke rethrows any failure from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The string at index 1 goes back through the ByRef parameter, exactly as in the
            ' blocking FindOfficer.
            OfficerEmail = CType(results(1),String)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FindOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' This forwards with a Nothing userState.
            Me.FindOfficerAsync(email, pwd, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FindOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' The FindOfficer delegate is created on first use.
            If (Me.FindOfficerOperationCompleted Is Nothing) Then
                Me.FindOfficerOperationCompleted = AddressOf Me.OnFindOfficerOperationCompleted
            End If
            ' The updated OfficerEmail and the Integer result both reach the handler inside the
            ' results array.
            Me.InvokeAsync("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail}, Me.FindOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion path for FindOfficerAsync.
        ''' </summary>
        Private Sub OnFindOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the whole results array, with the Integer at
                ' index 0 and the string at index 1.
                RaiseEvent FindOfficerCompleted(Me, New FindOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean
            ' This sends the officer ID and then the subject ID, the same order
            ' AddOfficerAssignment uses, and returns the Boolean at index 0.
            Dim results() As Object = Me.Invoke("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This starts the call without blocking and pairs with EndDeleteOfficerAssignment.
            Return Me.BeginInvoke("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if needed and rethrows any fault from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer)
            ' This forwards with a Nothing userState.
            Me.DeleteOfficerAssignmentAsync(email, pwd, nOfficerID, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' The DeleteOfficerAssignment delegate is created on first use.
            If (Me.DeleteOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteOfficerAssignmentOperationCompleted = AddressOf Me.OnDeleteOfficerAssignmentOperationCompleted
            End If
            ' The userState given here is returned in the completion event.
            Me.InvokeAsync("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, Me.DeleteOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion path for DeleteOfficerAssignmentAsync.
        ''' </summary>
        Private Sub OnDeleteOfficerAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises DeleteOfficerAssignmentCompleted, with any fault carried in Error.
                RaiseEvent DeleteOfficerAssignmentCompleted(Me, New DeleteOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Boolean
            ' The field order is the same as AddOfficer's except for the leading nOfficerID, so
            ' the array must keep the ID right after the credentials.
            Dim results() As Object = Me.Invoke("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This array has to match UpdateOfficer's element for element, because both are
            ' serialized from the same method metadata.
            Return Me.BeginInvoke("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateOfficer(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Only the Boolean at index 0 is read, since there is no ByRef output.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' This forwards with a Nothing userState.
            Me.UpdateOfficerAsync(email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' The UpdateOfficer delegate is created on the first call and reused after that.
            If (Me.UpdateOfficerOperationCompleted Is Nothing) Then
                Me.UpdateOfficerOperationCompleted = AddressOf Me.OnUpdateOfficerOperationCompleted
            End If
            ' The completion goes through UpdateOfficerOperationCompleted along with the caller's
            ' userState.
            Me.InvokeAsync("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail}, Me.UpdateOfficerOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
