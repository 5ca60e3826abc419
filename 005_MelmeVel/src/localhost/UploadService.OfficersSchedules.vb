' Client-side SOAP proxy calls for the officer and schedule operations of a remote upload service;
' each call crosses the network through the base SoapHttpClientProtocol. Every operation comes in
' three shapes: a blocking call, a Begin/End pair that returns and consumes an IAsyncResult, and
' an event-based Async call. The event-based shape stores its completion delegate in a
' per-operation field on first use. That delegate later raises a matching Completed event. All
' shapes unpack one results array, where slot 0 is the return value and the following slots are
' the ByRef outputs in declaration order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the event-based GetOfficersBySubject call; InvokeAsync hands it
        ''' the finished operation's InvokeCompletedEventArgs as a plain Object.
        ''' </summary>
        Private Sub OnGetOfficersBySubjectOperationCompleted(ByVal arg As Object)
            ' Reads the compiler-generated backing field of the GetOfficersBySubjectCompleted
            ' event, so with no subscribers the result, including any error, is silently dropped.
            If (Not (Me.GetOfficersBySubjectCompletedEvent) Is Nothing) Then
                ' The cast holds because the base protocol passes InvokeCompletedEventArgs to this
                ' callback; the raw Results array is forwarded unparsed to the typed event args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOfficersBySubjectCompleted(Me, New GetOfficersBySubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SOAP action and wrapped literal binding for FindOfficer; the action URI and namespaces
        ''' must match the service's contract exactly or the server will not dispatch the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/FindOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindOfficer(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByRef OfficerEmail As String) As Integer
            ' The array order must match the service's parameter order. OfficerEmail is ByRef, so
            ' its current value is also serialized into the request before being replaced by the
            ' reply.
            Dim results() As Object = Me.Invoke("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail})
            ' Slot 0 holds the Integer return and slot 1 the returned OfficerEmail. For a reply of
            ' 5 and "x", results is {5, "x"}, so the function returns 5 and sets OfficerEmail to
            ' "x".
            OfficerEmail = CType(results(1),String)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Starts FindOfficer without blocking; OfficerEmail is ByVal here because the output only
        ''' becomes available when EndFindOfficer is called with the returned IAsyncResult.
        ''' </summary>
        Public Function BeginFindOfficer(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call begun by BeginFindOfficer finishes, then unpacks the same slots as
        ''' the synchronous call; a fault raised by the service surfaces here as an exception.
        ''' </summary>
        Public Function EndFindOfficer(ByVal asyncResult As System.IAsyncResult, ByRef OfficerEmail As String) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            OfficerEmail = CType(results(1),String)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, leaving the caller no token to
        ''' tell overlapping FindOfficer calls apart in the Completed event.
        ''' </summary>
        Public Overloads Sub FindOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            Me.FindOfficerAsync(email, pwd, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        Public Overloads Sub FindOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' The completion delegate is created once and cached in the field, so repeated calls
            ' reuse one delegate instead of allocating a new one each time.
            If (Me.FindOfficerOperationCompleted Is Nothing) Then
                Me.FindOfficerOperationCompleted = AddressOf Me.OnFindOfficerOperationCompleted
            End If
            ' InvokeAsync returns at once; when the reply arrives, the cached delegate runs
            ' OnFindOfficerOperationCompleted with userState carried through unchanged.
            Me.InvokeAsync("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail}, Me.FindOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the generic completion into the typed FindOfficerCompleted event; results are not
        ''' unpacked here, so subscribers read the OfficerEmail output from the event args.
        ''' </summary>
        Private Sub OnFindOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindOfficerCompleted(Me, New FindOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteOfficerAssignment sends credentials plus two integer ids and has no ByRef outputs,
        ''' so the reply carries only the Boolean in slot 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID})
            ' If the reply's value is Nothing, the VB conversion CType(Nothing, Boolean) yields
            ' False, so an empty result reads the same as an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of DeleteOfficerAssignment; pair every call with
        ''' EndDeleteOfficerAssignment to collect the result or any exception.
        ''' </summary>
        Public Function BeginDeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, callback, asyncState)
        End Function
        
        Public Function EndDeleteOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer)
            Me.DeleteOfficerAssignmentAsync(email, pwd, nOfficerID, nSubjectID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate pattern as FindOfficerAsync, using the DeleteOfficerAssignment field
        ''' and handler.
        ''' </summary>
        Public Overloads Sub DeleteOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal userState As Object)
            If (Me.DeleteOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteOfficerAssignmentOperationCompleted = AddressOf Me.OnDeleteOfficerAssignmentOperationCompleted
            End If
            Me.InvokeAsync("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, Me.DeleteOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteOfficerAssignmentCompleted only when a handler is attached; Error and
        ''' Cancelled from the base protocol are passed through for the subscriber to inspect.
        ''' </summary>
        Private Sub OnDeleteOfficerAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteOfficerAssignmentCompleted(Me, New DeleteOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdateOfficer pushes eight values; nOfficerID selects the record, and the remaining
        ''' strings are sent as given, with no validation on the client side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Boolean
            ' The order email, pwd, id, Lastname, Firstname, POID, EmpID, OfficerEmail must line
            ' up with the wrapped request elements, because Invoke serializes the array
            ' positionally.
            Dim results() As Object = Me.Invoke("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same argument order as the synchronous call; changing one without the other
            ' would send mismatched fields.
            Return Me.BeginInvoke("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks only slot 0, because UpdateOfficer declares no ByRef outputs.
        ''' </summary>
        Public Function EndUpdateOfficer(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            Me.UpdateOfficerAsync(email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based UpdateOfficer; the result arrives through UpdateOfficerCompleted on the
        ''' context that InvokeAsync captured when this call was made.
        ''' </summary>
        Public Overloads Sub UpdateOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            If (Me.UpdateOfficerOperationCompleted Is Nothing) Then
                Me.UpdateOfficerOperationCompleted = AddressOf Me.OnUpdateOfficerOperationCompleted
            End If
            Me.InvokeAsync("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail}, Me.UpdateOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Typed wrapper for the UpdateOfficer completion; it does nothing when no handler is
        ''' subscribed.
        ''' </summary>
        Private Sub OnUpdateOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOfficerCompleted(Me, New UpdateOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AssignWatch links a subject id to a unit id; dFileStartDate is a String, so its date
        ''' format is whatever the caller supplies and is sent unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AssignWatch", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String) As Boolean
            Dim results() As Object = Me.Invoke("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginAssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate}, callback, asyncState)
        End Function
        
        Public Function EndAssignWatch(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String)
            Me.AssignWatchAsync(email, pwd, nSubjectID, UnitID, dFileStartDate, Nothing)
        End Sub
        
        Public Overloads Sub AssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String, ByVal userState As Object)
            If (Me.AssignWatchOperationCompleted Is Nothing) Then
                Me.AssignWatchOperationCompleted = AddressOf Me.OnAssignWatchOperationCompleted
            End If
            ' Starts the AssignWatch request; the outcome is reported through AssignWatchCompleted
            ' via OnAssignWatchOperationCompleted.
            Me.InvokeAsync("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate}, Me.AssignWatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards Results, Error, Cancelled and UserState into AssignWatchCompletedEventArgs
        ''' without reading them.
        ''' </summary>
        Private Sub OnAssignWatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.AssignWatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AssignWatchCompleted(Me, New AssignWatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetSubjectSchedule looks up by nDeviceID and returns five outputs through ByRef
        ''' parameters alongside its Boolean result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjectSchedule", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjectSchedule(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef LastUpload As String, ByRef UnitID As String) As Boolean
            ' All five ByRef arguments are also sent in the request with their current values, so
            ' callers should initialize them even though each is overwritten below.
            Dim results() As Object = Me.Invoke("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID})
            ' Outputs occupy slots 1 to 5 in declaration order. For a reply of {True, 42, 3, 15,
            ' "a", "b"}, nSubjectID becomes 42, nSchedule 3, nTime 15, LastUpload "a" and UnitID
            ' "b", and the function returns True.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            LastUpload = CType(results(4),String)
            UnitID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The ByRef outputs turn into ByVal inputs here; their values are only sent, and the
        ''' outputs are recovered through EndGetSubjectSchedule.
        ''' </summary>
        Public Function BeginGetSubjectSchedule(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Repeats the slot 1 to 5 unpacking of the synchronous call; both must change together if
        ''' the service's output order changes.
        ''' </summary>
        Public Function EndGetSubjectSchedule(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef LastUpload As String, ByRef UnitID As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            LastUpload = CType(results(4),String)
            UnitID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSubjectScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String)
            Me.GetSubjectScheduleAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form; subscribers to GetSubjectScheduleCompleted receive the raw six-slot
        ''' Results array inside the typed event args.
        ''' </summary>
        Public Overloads Sub GetSubjectScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String, ByVal userState As Object)
            If (Me.GetSubjectScheduleOperationCompleted Is Nothing) Then
                Me.GetSubjectScheduleOperationCompleted = AddressOf Me.OnGetSubjectScheduleOperationCompleted
            End If
            Me.InvokeAsync("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID}, Me.GetSubjectScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubjectScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSubjectScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSubjectScheduleCompleted(Me, New GetSubjectScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetUnitSchedule is the inverse lookup: given UnitID, it returns the assigned subject's
        ''' ids, name, schedule and last upload as six ByRef outputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetUnitSchedule", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
            ' Nine request values are sent, and the six ByRef ones carry their current contents
            ' even though the reply replaces them.
            Dim results() As Object = Me.Invoke("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload})
            ' Slots 1 to 6 map to nSubjectID, SubjectID, Lastname, Firstname, nSchedule and
            ' LastUpload; CType on a Nothing slot gives 0 for the Integers and Nothing for the
            ' Strings.
            nSubjectID = CType(results(1),Integer)
            SubjectID = CType(results(2),String)
            Lastname = CType(results(3),String)
            Firstname = CType(results(4),String)
            nSchedule = CType(results(5),Integer)
            LastUpload = CType(results(6),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Asynchronous counterpart of the unpacking above; the slot indexes here must stay
        ''' identical to the synchronous version.
        ''' </summary>
        Public Function EndGetUnitSchedule(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            SubjectID = CType(results(2),String)
            Lastname = CType(results(3),String)
            Firstname = CType(results(4),String)
            nSchedule = CType(results(5),Integer)
            LastUpload = CType(results(6),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetUnitScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String)
            Me.GetUnitScheduleAsync(email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches OnGetUnitScheduleOperationCompleted on first use, then queues the nine-value
        ''' request.
        ''' </summary>
        Public Overloads Sub GetUnitScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String, ByVal userState As Object)
            If (Me.GetUnitScheduleOperationCompleted Is Nothing) Then
                Me.GetUnitScheduleOperationCompleted = AddressOf Me.OnGetUnitScheduleOperationCompleted
            End If
            Me.InvokeAsync("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload}, Me.GetUnitScheduleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetUnitScheduleCompleted only when it has subscribers; the outputs stay inside
        ''' the Results array passed to the event args.
        ''' </summary>
        Private Sub OnGetUnitScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUnitScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUnitScheduleCompleted(Me, New GetUnitScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' IsSubject resolves a SubjectID string to its record, returning the Boolean in slot 0 and
        ''' ten ByRef outputs, the most of any operation here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
            ' Thirteen values are serialized positionally; slots 3 to 12 are the ByRef parameters,
            ' echoed to the server before being overwritten.
            Dim results() As Object = Me.Invoke("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload})
            ' The reply array has eleven entries, with outputs at indexes 1 to 10 in declaration
            ' order, for example results(6) to bDefaultEmail and results(10) to LastUpload.
            nSubjectID = CType(results(1),Integer)
            Firstname = CType(results(2),String)
            LastName = CType(results(3),String)
            DOBStr = CType(results(4),String)
            UserEmail = CType(results(5),String)
            ' This is the only Boolean output; a Nothing slot converts to False, just as the
            ' Integer slots convert to 0.
            bDefaultEmail = CType(results(6),Boolean)
            nJobClassification = CType(results(7),Integer)
            nClassification = CType(results(8),Integer)
            Schedule = CType(results(9),Integer)
            LastUpload = CType(results(10),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginIsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Asynchronous unpacking of the same eleven-slot reply; any fault from the call begun by
        ''' BeginIsSubject is raised when this method runs.
        ''' </summary>
        Public Function EndIsSubject(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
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
        
        Public Overloads Sub IsSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String)
            Me.IsSubjectAsync(email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based IsSubject; the userState passed here comes back unchanged in the completion
        ''' event so callers can match replies to requests.
        ''' </summary>
        Public Overloads Sub IsSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String, ByVal userState As Object)
            If (Me.IsSubjectOperationCompleted Is Nothing) Then
                Me.IsSubjectOperationCompleted = AddressOf Me.OnIsSubjectOperationCompleted
            End If
            Me.InvokeAsync("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload}, Me.IsSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last of the completion wrappers; like the others, it builds IsSubjectCompletedEventArgs
        ''' only when IsSubjectCompleted has a handler.
        ''' </summary>
        Private Sub OnIsSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsSubjectCompleted(Me, New IsSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
