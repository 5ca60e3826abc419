' Client-side SOAP calls that upload file content, register devices, and create, change and remove
' schedule assignments on a remote service, built on the SoapHttpClientProtocol base. Each
' operation comes in up to three calling styles. The blocking form packs its arguments into an
' object array in declared order, calls Invoke, and reads back a reply array in which index 0 is
' the return value and index 1 is the single ByRef output, if there is one. The Begin/End pair
' splits that same exchange around an IAsyncResult. The event-based Async form caches a completion
' delegate in a per-operation field, calls InvokeAsync, and a private handler re-wraps the base
' class's InvokeCompletedEventArgs into the operation's own args and raises the matching event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Passes Nothing as userState, so the STPollResultCompleted handler sees UserState as
        ''' Nothing and cannot tell two overlapping STPollResult calls apart; use the next overload
        ''' when several may be in flight at once.
        ''' </summary>
        Public Overloads Sub STPollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String)
            Me.STPollResultAsync(email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call and returns at once; the outcome, including any failure, arrives only
        ''' through STPollResultCompleted. Whatever is passed as userState comes back unchanged in
        ''' the event args.
        ''' </summary>
        Public Overloads Sub STPollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String, ByVal userState As Object)
            ' The delegate is built on the first call and then reused from the field by every
            ' later call on this instance, so all STPollResult completions route through the one
            ' handler below.
            If (Me.STPollResultOperationCompleted Is Nothing) Then
                Me.STPollResultOperationCompleted = AddressOf Me.OnSTPollResultOperationCompleted
            End If
            ' The array order must match the service's parameter order: the base class serializes
            ' element i under the name of parameter i of the method named by the first argument,
            ' so reordering either side silently shifts values into the wrong fields.
            Me.InvokeAsync("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail}, Me.STPollResultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called through the cached SendOrPostCallback, normally on the synchronization context
        ''' that was current when InvokeAsync ran, so handlers of a UI client run on that thread.
        ''' arg is always the base class's InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnSTPollResultOperationCompleted(ByVal arg As Object)
            ' STPollResultCompletedEvent is the hidden backing delegate Visual Basic creates for
            ' the STPollResultCompleted event; it is Nothing when no handler is attached, and then
            ' the result, including any Error, is dropped without notice.
            If (Not (Me.STPollResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. When Error is
                ' set, the typed args are expected to throw from their result accessor rather than
                ' return a stale value.
                RaiseEvent STPollResultCompleted(Me, New STPollResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is sent as the SOAPAction header. Literal use with Wrapped style puts
        ''' all parameters inside a single element named after the operation, one child element per
        ''' parameter name, so renaming a parameter here changes what goes over the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploadData", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByRef strResult As String) As String
            ' strResult is ByRef, so its current value is sent in the request as well as read back
            ' from the reply. A SOAP fault or transport failure throws out of Invoke, and then
            ' strResult keeps the value the caller passed in.
            Dim results() As Object = Me.Invoke("UploadData", New Object() {email, pwd, File, FileContent, strResult})
            ' The reply array holds only the return value followed by the ByRef outputs, never the
            ' plain inputs. For example, a reply of {"ok", "saved"} sets strResult to "saved" and
            ' returns "ok". A missing element converts to Nothing for a String.
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' strResult is taken ByVal here because nothing can be written back until the exchange
        ''' ends; it is only sent as input. Its output value is collected by EndUploadData.
        ''' </summary>
        Public Function BeginUploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadData", New Object() {email, pwd, File, FileContent, strResult}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult returned by BeginUploadData. EndInvoke blocks until the
        ''' reply arrives and rethrows any failure from the call, in which case strResult is left
        ''' untouched.
        ''' </summary>
        Public Function EndUploadData(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same as the next overload with Nothing as userState. The strResult value is only sent;
        ''' the service's output copy is read from the UploadDataCompleted args, not written back to
        ''' the caller.
        ''' </summary>
        Public Overloads Sub UploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String)
            Me.UploadDataAsync(email, pwd, File, FileContent, strResult, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts UploadData without blocking. Any ByRef output reaches the caller only through the
        ''' UploadDataCompletedEventArgs raised when the call finishes.
        ''' </summary>
        Public Overloads Sub UploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal userState As Object)
            ' The delegate is created once per instance and shared by all later UploadData calls.
            If (Me.UploadDataOperationCompleted Is Nothing) Then
                Me.UploadDataOperationCompleted = AddressOf Me.OnUploadDataOperationCompleted
            End If
            ' Same argument order as UploadData, so one server-side parameter change must be
            ' applied to all four UploadData entry points together.
            Me.InvokeAsync("UploadData", New Object() {email, pwd, File, FileContent, strResult}, Me.UploadDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class's generic completion args into UploadDataCompletedEventArgs.
        ''' Without any subscriber, the reply and any error are discarded.
        ''' </summary>
        Private Sub OnUploadDataOperationCompleted(ByVal arg As Object)
            ' Checks the hidden backing delegate of UploadDataCompleted; Nothing means no handler
            ' is attached.
            If (Not (Me.UploadDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is the same reply array the blocking form reads, with the
                ' return at index 0 and strResult at index 1.
                RaiseEvent UploadDataCompleted(Me, New UploadDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as UploadData, under its own operation name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploadDataSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByRef strResult As String) As String
            ' Although strResult is the sixth argument, its reply value sits at index 1, because
            ' inputs such as nDeviceID are never echoed back in the reply array.
            Dim results() As Object = Me.Invoke("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult})
            ' A reply of {"ok", "done"} sets strResult to "done" and the method returns "ok".
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends strResult as input only; the output copy is collected by EndUploadDataSTHome.
        ''' </summary>
        Public Function BeginUploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows any failure from the call, leaving strResult unchanged. It blocks if the
        ''' exchange has not finished yet.
        ''' </summary>
        Public Function EndUploadDataSTHome(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so overlapping calls cannot be told apart in the completion
        ''' handler.
        ''' </summary>
        Public Overloads Sub UploadDataSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String)
            Me.UploadDataSTHomeAsync(email, pwd, nDeviceID, File, FileContent, strResult, Nothing)
        End Sub
        
        ''' <summary>
        ''' The element order must stay in step with UploadDataSTHome, because the same positional
        ''' array is used.
        ''' </summary>
        Public Overloads Sub UploadDataSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal userState As Object)
            ' The delegate is created lazily once and reused for every UploadDataSTHomeAsync call
            ' on this proxy.
            If (Me.UploadDataSTHomeOperationCompleted Is Nothing) Then
                Me.UploadDataSTHomeOperationCompleted = AddressOf Me.OnUploadDataSTHomeOperationCompleted
            End If
            Me.InvokeAsync("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult}, Me.UploadDataSTHomeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UploadDataSTHomeCompleted only when a handler is attached. Otherwise the outcome,
        ''' including errors, is lost.
        ''' </summary>
        Private Sub OnUploadDataSTHomeOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadDataSTHomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error are forwarded as-is, so handlers must check them before
                ' reading the result.
                RaiseEvent UploadDataSTHomeCompleted(Me, New UploadDataSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal operation whose only output besides the Boolean result is nDeviceID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddDevice", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDevice(ByVal email As String, ByVal pwd As String, ByRef nDeviceID As Integer) As Boolean
            ' If Invoke throws, the assignment to nDeviceID never runs and the caller keeps its
            ' original value.
            Dim results() As Object = Me.Invoke("AddDevice", New Object() {email, pwd, nDeviceID})
            ' For example, with nDeviceID = 0 sent and a reply of {True, 42}, nDeviceID becomes 42
            ' and the method returns True. A missing element would convert to 0 for Integer and to
            ' False for Boolean.
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' nDeviceID is taken ByVal and only sent. The service's value reaches the caller through
        ''' EndAddDevice.
        ''' </summary>
        Public Function BeginAddDevice(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddDevice", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Writes the reply's index 1 into nDeviceID only after EndInvoke succeeds. A failure
        ''' surfaces as an exception here instead.
        ''' </summary>
        Public Function EndAddDevice(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Delegates with Nothing as userState; the new device number is read from the
        ''' AddDeviceCompleted args.
        ''' </summary>
        Public Overloads Sub AddDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.AddDeviceAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking AddDevice: the caller's nDeviceID is sent but never updated, because the
        ''' result only arrives through AddDeviceCompleted.
        ''' </summary>
        Public Overloads Sub AddDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' The shared delegate field means every AddDeviceAsync call on this instance completes
            ' through OnAddDeviceOperationCompleted.
            If (Me.AddDeviceOperationCompleted Is Nothing) Then
                Me.AddDeviceOperationCompleted = AddressOf Me.OnAddDeviceOperationCompleted
            End If
            Me.InvokeAsync("AddDevice", New Object() {email, pwd, nDeviceID}, Me.AddDeviceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base class's completion to AddDeviceCompleted, raised on the context
        ''' captured when the call started.
        ''' </summary>
        Private Sub OnAddDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array keeps the Boolean at index 0 and the returned device number at
                ' index 1 for the typed args to expose.
                RaiseEvent AddDeviceCompleted(Me, New AddDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Separate operation from AddDevice: it adds an nType input, and the service treats it as
        ''' a distinct action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddDevice2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDevice2(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByRef nDeviceID As Integer) As Boolean
            ' nType is sent before nDeviceID; swapping them in this array would send the device
            ' number as the type.
            Dim results() As Object = Me.Invoke("AddDevice2", New Object() {email, pwd, nType, nDeviceID})
            ' The reply still puts nDeviceID at index 1, since the nType input is not echoed. A
            ' reply of {True, 7} sets nDeviceID to 7.
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Both nType and nDeviceID are sent only; the device number comes back through
        ''' EndAddDevice2.
        ''' </summary>
        Public Function BeginAddDevice2(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddDevice2", New Object() {email, pwd, nType, nDeviceID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair with the IAsyncResult from BeginAddDevice2. A failure raised by the call is
        ''' rethrown here, and nDeviceID is left unchanged.
        ''' </summary>
        Public Function EndAddDevice2(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as userState, so the completion event's UserState is Nothing.
        ''' </summary>
        Public Overloads Sub AddDevice2Async(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer)
            Me.AddDevice2Async(email, pwd, nType, nDeviceID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends nType and nDeviceID in the same order as AddDevice2. The returned device number
        ''' arrives in AddDevice2CompletedEventArgs.
        ''' </summary>
        Public Overloads Sub AddDevice2Async(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' The handler delegate is created once and then reused for this operation.
            If (Me.AddDevice2OperationCompleted Is Nothing) Then
                Me.AddDevice2OperationCompleted = AddressOf Me.OnAddDevice2OperationCompleted
            End If
            Me.InvokeAsync("AddDevice2", New Object() {email, pwd, nType, nDeviceID}, Me.AddDevice2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Does nothing when no handler is attached to AddDevice2Completed, so failures go
        ''' unreported in that case.
        ''' </summary>
        Private Sub OnAddDevice2OperationCompleted(ByVal arg As Object)
            If (Not (Me.AddDevice2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddDevice2Completed(Me, New AddDevice2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal operation with no ByRef parameters, so its reply array carries only the
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean
            ' The seven values go out positionally: email, pwd, nDeviceID, nSubjectID, nSchedule,
            ' nTime, TimeZone. They must match the service's declared order.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone})
            ' Only index 0 is read. A reply of {False} returns False, which is distinct from a
            ' thrown fault.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same seven inputs as the blocking form, followed by the standard callback and state
        ''' parameters of the Begin/End pattern.
        ''' </summary>
        Public Function BeginAddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the reply arrives if it has not already, and rethrows any call failure
        ''' rather than returning False.
        ''' </summary>
        Public Function EndAddSTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState; the Boolean outcome is read from
        ''' AddSTHomeAssignmentCompleted.
        ''' </summary>
        Public Overloads Sub AddSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String)
            Me.AddSTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of AddSTHomeAssignment using the same positional argument array.
        ''' </summary>
        Public Overloads Sub AddSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal userState As Object)
            ' The delegate is created once, so every completion of this operation on the instance
            ' shares one handler.
            If (Me.AddSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignmentOperationCompleted = AddressOf Me.OnAddSTHomeAssignmentOperationCompleted
            End If
            Me.InvokeAsync("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, Me.AddSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Re-wraps the generic completion args for AddSTHomeAssignmentCompleted. If nothing is
        ''' subscribed, the result is dropped.
        ''' </summary>
        Private Sub OnAddSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSTHomeAssignmentCompleted(Me, New AddSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Separate operation that extends AddSTHomeAssignment with nMode and nType, appended after
        ''' TimeZone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer) As Boolean
            ' nMode precedes nType in the array; the service binds them by position within the
            ' wrapper element, so their order here is significant.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType})
            ' As with the other assignment calls, False is a normal reply and only a fault raises
            ' an exception.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends all nine inputs in the same order as the blocking form.
        ''' </summary>
        Public Function BeginAddSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows any failure captured during the call; on success it returns the Boolean at
        ''' index 0.
        ''' </summary>
        Public Function EndAddSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState; the outcome arrives through AddSTHomeAssignment2Completed.
        ''' </summary>
        Public Overloads Sub AddSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer)
            Me.AddSTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the nine-argument call without blocking, with userState echoed back in the
        ''' completion args.
        ''' </summary>
        Public Overloads Sub AddSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            ' The delegate is created lazily once per proxy instance.
            If (Me.AddSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignment2OperationCompleted = AddressOf Me.OnAddSTHomeAssignment2OperationCompleted
            End If
            Me.InvokeAsync("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType}, Me.AddSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome only when AddSTHomeAssignment2Completed has a handler.
        ''' </summary>
        Private Sub OnAddSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            If (Not (Me.AddSTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSTHomeAssignment2Completed(Me, New AddSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same seven inputs, in the same order, as AddSTHomeAssignment but invokes a
        ''' different operation on the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean
            ' Positional array; nDeviceID and nSubjectID sit at indexes 2 and 3 and must not be
            ' swapped.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone})
            ' The only reply element is the Boolean result, since there is no ByRef output.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half of ModifySTHomeAssignment; the matching End call yields the Boolean result.
        ''' </summary>
        Public Function BeginModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows any failure from the call instead of returning False.
        ''' </summary>
        Public Function EndModifySTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as userState.
        ''' </summary>
        Public Overloads Sub ModifySTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String)
            Me.ModifySTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form; the Boolean result is delivered through
        ''' ModifySTHomeAssignmentCompleted.
        ''' </summary>
        Public Overloads Sub ModifySTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal userState As Object)
            ' The delegate is reused by every later call of this operation.
            If (Me.ModifySTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignmentOperationCompleted = AddressOf Me.OnModifySTHomeAssignmentOperationCompleted
            End If
            Me.InvokeAsync("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, Me.ModifySTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion is discarded when no handler is attached.
        ''' </summary>
        Private Sub OnModifySTHomeAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTHomeAssignmentCompleted(Me, New ModifySTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds nMode after TimeZone but, unlike AddSTHomeAssignment2, takes no nType, so the two
        ''' argument arrays are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer) As Boolean
            ' Eight positional values, with nMode last.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same eight inputs as the blocking form, followed by the callback and state.
        ''' </summary>
        Public Function BeginModifySTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean at index 0 once the exchange ends, or rethrows the call's failure.
        ''' </summary>
        Public Function EndModifySTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as userState, so concurrent calls cannot be distinguished in the handler.
        ''' </summary>
        Public Overloads Sub ModifySTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer)
            Me.ModifySTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the outcome arrives through ModifySTHomeAssignment2Completed together
        ''' with the given userState.
        ''' </summary>
        Public Overloads Sub ModifySTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal userState As Object)
            ' The delegate is created lazily and shared by later calls.
            If (Me.ModifySTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignment2OperationCompleted = AddressOf Me.OnModifySTHomeAssignment2OperationCompleted
            End If
            Me.InvokeAsync("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode}, Me.ModifySTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds the typed completion args only when ModifySTHomeAssignment2Completed has a
        ''' subscriber.
        ''' </summary>
        Private Sub OnModifySTHomeAssignment2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTHomeAssignment2Completed(Me, New ModifySTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identifies the assignment by device alone: only nDeviceID is sent besides the
        ''' credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' A three-element array, matching the service's email, pwd, nDeviceID order.
            Dim results() As Object = Me.Invoke("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID})
            ' False is a normal reply from the service. A fault or transport error throws from
            ' Invoke instead.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half of the delete operation. Its IAsyncResult must be passed to
        ''' EndDeleteSTHomeAssignment.
        ''' </summary>
        Public Function BeginDeleteSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the delete reply arrives, and rethrows any failure from the call.
        ''' </summary>
        Public Function EndDeleteSTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
