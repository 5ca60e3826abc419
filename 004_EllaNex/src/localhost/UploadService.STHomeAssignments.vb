' Acts as a SOAP client for a remote upload service's home-assignment operations, which modify,
' delete and read an assignment for a device. Each operation is offered three ways: a blocking
' call, a Begin/End pair built on IAsyncResult, and an event-based Async call that reports back
' through a Completed event. Every path packs its arguments into an object array in parameter
' order and passes it, with the operation name string, to the inherited Invoke, BeginInvoke or
' InvokeAsync of SoapHttpClientProtocol, which serializes the request and parses the reply. A
' reply is an object array whose element 0 is the Boolean return value and whose later elements
' are the by-reference outputs, which the Get methods copy back in order. The event-based calls
' keep one completion delegate per operation in a field that is created on first use and reused
' afterwards.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Returns at once without waiting for the service; the outcome arrives later through the
        ''' ModifySTHomeAssignmentCompleted event. userState is passed through untouched so a
        ''' handler can tell overlapping calls apart, and the library requires a non-null userState
        ''' to be unique among calls that are still pending.
        ''' </summary>
        Public Overloads Sub ModifySTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal userState As Object)
            ' The completion delegate is built only on the first call on this proxy instance and
            ' cached in this field, so later calls reuse it instead of allocating a new one.
            If (Me.ModifySTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignmentOperationCompleted = AddressOf Me.OnModifySTHomeAssignmentOperationCompleted
            End If
            ' The base class finds the request and response mapping by this name string, so it
            ' must match the name of the proxy method that carries the operation's SOAP attribute.
            ' The array must also follow that method's parameter order, because wrapped document
            ' style writes one child element per parameter in that order.
            Me.InvokeAsync("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, Me.ModifySTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the library finishes the call, with arg being the InvokeCompletedEventArgs it
        ''' produced. The library posts it through the synchronization context captured when the
        ''' call started, so in a UI application the handler runs on the thread that began the call.
        ''' </summary>
        Private Sub OnModifySTHomeAssignmentOperationCompleted(ByVal arg As Object)
            ' ModifySTHomeAssignmentCompletedEvent is the hidden backing field Visual Basic
            ' creates for the event. When no handler is attached it is Nothing, and the result,
            ' including any error, is dropped without notice.
            If (Not (Me.ModifySTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded unchanged. A SOAP fault or network
                ' failure appears in Error rather than being thrown, so a handler must check Error
                ' before reading the result.
                RaiseEvent ModifySTHomeAssignmentCompleted(Me, New ModifySTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped style: the request and the response are each a single element
        ''' named after the operation, in the given namespace, with one child element per parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer) As Boolean
            ' Blocks the calling thread until the reply arrives. A SOAP fault or transport failure
            ' is thrown from this line as an exception instead of being returned as False.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode})
            ' Element 0 of the reply array holds the operation's return value, already
            ' deserialized as a Boolean, so CType only unboxes it.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half of the IAsyncResult pattern: it returns immediately, and callback, if given,
        ''' may run on a thread-pool thread rather than the caller's thread once the reply is ready.
        ''' asyncState comes back as IAsyncResult.AsyncState, and each Begin call must be matched by
        ''' one EndModifySTHomeAssignment2 call on the object it returns.
        ''' </summary>
        Public Function BeginModifySTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode}, callback, asyncState)
        End Function
        
        Public Function EndModifySTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running, and any fault or transport error from
            ' the call is rethrown here rather than in Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so several such calls may be pending at once, but their
        ''' handlers cannot tell them apart by UserState.
        ''' </summary>
        Public Overloads Sub ModifySTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer)
            Me.ModifySTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, Nothing)
        End Sub
        
        ''' <summary>
        ''' nMode is the only argument this version adds to the request of the first modify
        ''' operation; it is the last array element, matching the parameter order of
        ''' ModifySTHomeAssignment2.
        ''' </summary>
        Public Overloads Sub ModifySTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal userState As Object)
            ' Uses its own cached field, separate from the other operations, so each completion is
            ' routed to the event of the operation that started it.
            If (Me.ModifySTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignment2OperationCompleted = AddressOf Me.OnModifySTHomeAssignment2OperationCompleted
            End If
            Me.InvokeAsync("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode}, Me.ModifySTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ModifySTHomeAssignment2Completed with an args object that wraps the raw results
        ''' array, whose element 0 holds the Boolean outcome.
        ''' </summary>
        Private Sub OnModifySTHomeAssignment2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTHomeAssignment2Completed(Me, New ModifySTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends the version 2 argument list with bSilentTest as a ninth request element; the
        ''' reply still carries only the Boolean return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal bSilentTest As Boolean) As Boolean
            ' Blocks until the reply arrives; faults are thrown from here, so False means only
            ' that the service itself answered False.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, bSilentTest})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The arguments are only copied into the request array here; the Boolean result can be
        ''' read only by passing the returned IAsyncResult to EndModifySTHomeAssignment3.
        ''' </summary>
        Public Function BeginModifySTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifySTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, bSilentTest}, callback, asyncState)
        End Function
        
        Public Function EndModifySTHomeAssignment3(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Calling this twice for one IAsyncResult, or with a result from a different Begin
            ' method, is not supported by the base class.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all values with a Nothing userState to the overload below.
        ''' </summary>
        Public Overloads Sub ModifySTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal bSilentTest As Boolean)
            Me.ModifySTHomeAssignment3Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, bSilentTest, Nothing)
        End Sub
        
        Public Overloads Sub ModifySTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal bSilentTest As Boolean, ByVal userState As Object)
            If (Me.ModifySTHomeAssignment3OperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignment3OperationCompleted = AddressOf Me.OnModifySTHomeAssignment3OperationCompleted
            End If
            ' This nine-element array must stay in step with the parameter list of
            ' ModifySTHomeAssignment3 above. Inserting an argument in only one place would shift
            ' every later value into the wrong request element.
            Me.InvokeAsync("ModifySTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, bSilentTest}, Me.ModifySTHomeAssignment3OperationCompleted, userState)
        End Sub
        
        Private Sub OnModifySTHomeAssignment3OperationCompleted(ByVal arg As Object)
            ' With no handler attached to ModifySTHomeAssignment3Completed, the finished call is
            ' ignored, including any error it carries.
            If (Not (Me.ModifySTHomeAssignment3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTHomeAssignment3Completed(Me, New ModifySTHomeAssignment3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The basic delete takes only credentials and a device ID, so its request has three child
        ''' elements and its reply only the Boolean result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' Blocking call; the reply array has a single element, read on the next line.
            Dim results() As Object = Me.Invoke("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Returns without waiting for the service; the outcome is read by passing the returned
        ''' object to EndDeleteSTHomeAssignment.
        ''' </summary>
        Public Function BeginDeleteSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        Public Function EndDeleteSTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload below with Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.DeleteSTHomeAssignmentAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Each delete variant keeps its own cached completion delegate, created on first use.
            If (Me.DeleteSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteSTHomeAssignmentOperationCompleted = AddressOf Me.OnDeleteSTHomeAssignmentOperationCompleted
            End If
            ' The three-element array must match the parameter order of DeleteSTHomeAssignment,
            ' whose SOAP attribute the base class looks up by this name.
            Me.InvokeAsync("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID}, Me.DeleteSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            ' Checks the backing field of DeleteSTHomeAssignmentCompleted; with no subscribers,
            ' the result and any error are discarded.
            If (Not (Me.DeleteSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSTHomeAssignmentCompleted(Me, New DeleteSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds nMode and nType to the basic delete request as the fourth and fifth elements. Both
        ''' are sent as plain integers, and nothing on this side checks their range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer) As Boolean
            Dim results() As Object = Me.Invoke("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginDeleteSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same five elements in the same order as the blocking call; the callback
            ' fires once the reply or an error is available.
            Return Me.BeginInvoke("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType}, callback, asyncState)
        End Function
        
        Public Function EndDeleteSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Any fault from the call is rethrown here, so a True or False result means the
            ' service actually answered.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer)
            Me.DeleteSTHomeAssignment2Async(email, pwd, nDeviceID, nMode, nType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the delete without blocking; the result is reported through
        ''' DeleteSTHomeAssignment2Completed, provided a handler is attached when the call
        ''' completes.
        ''' </summary>
        Public Overloads Sub DeleteSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            If (Me.DeleteSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.DeleteSTHomeAssignment2OperationCompleted = AddressOf Me.OnDeleteSTHomeAssignment2OperationCompleted
            End If
            Me.InvokeAsync("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType}, Me.DeleteSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            ' The handler list is checked when the call completes, not when it starts, so a
            ' handler attached after the start still receives the result.
            If (Not (Me.DeleteSTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSTHomeAssignment2Completed(Me, New DeleteSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Each ByRef parameter here is both sent and received: its current value goes out in the
        ''' request and is then overwritten from the reply, so callers should pass initialized
        ''' variables.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String) As Boolean
            ' The eight-element request holds the three inputs followed by the five in/out values,
            ' in parameter order.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID})
            ' results(1) through results(5) follow the order of the ByRef parameters. For a reply
            ' beginning {True, 7, 2, 30, ...}, nSubjectID becomes 7, nSchedule 2 and nTime 30.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            ' A string output can come back as Nothing when the reply leaves its element out, so
            ' callers should test for that before using it.
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            ' The return value comes from element 0 but is read last, so every output is assigned
            ' even when the service returns False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes the in/out values ByVal because they are only copied into the request; their
        ''' updated values are delivered later by EndGetSTHomeAssignment.
        ''' </summary>
        Public Function BeginGetSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks the reply the same way as the blocking call; each ByRef parameter receives the
        ''' results index that matches its position in the reply.
        ''' </summary>
        Public Function EndGetSTHomeAssignment(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Outputs of the event-based form arrive through GetSTHomeAssignmentCompletedEventArgs,
        ''' not through these parameters, which are only copied into the request.
        ''' </summary>
        Public Overloads Sub GetSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String)
            Me.GetSTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, Nothing)
        End Sub
        
        Public Overloads Sub GetSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal userState As Object)
            If (Me.GetSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignmentOperationCompleted = AddressOf Me.OnGetSTHomeAssignmentOperationCompleted
            End If
            ' Uses the same operation name and argument order as the blocking GetSTHomeAssignment,
            ' so the request it sends is identical.
            Me.InvokeAsync("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID}, Me.GetSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            ' With no GetSTHomeAssignmentCompleted handler attached, the fetched values are lost
            ' when the call completes.
            If (Not (Me.GetSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeAssignmentCompleted(Me, New GetSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as GetSTHomeAssignment, plus nMode and nType as two more in/out values that the
        ''' reply returns at indices 6 and 7.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer) As Boolean
            ' Ten arguments: three inputs followed by seven in/out values, in parameter order.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType})
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            ' For a reply of {False, 3, 1, 45, a, b, 2, 4}, nMode becomes 2 and nType 4, and the
            ' function returns False after every output has been assigned.
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only sends the request; the seven updated values reach the caller through the ByRef
            ' parameters of EndGetSTHomeAssignment2.
            Return Me.BeginInvoke("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType}, callback, asyncState)
        End Function
        
        Public Function EndGetSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer) As Boolean
            ' Waits for the call if it is still running and rethrows any fault before any output
            ' is assigned, so on failure the caller's variables keep their previous values.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all ten values with a Nothing userState to the overload below.
        ''' </summary>
        Public Overloads Sub GetSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer)
            Me.GetSTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, Nothing)
        End Sub
        
        Public Overloads Sub GetSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            If (Me.GetSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignment2OperationCompleted = AddressOf Me.OnGetSTHomeAssignment2OperationCompleted
            End If
            ' The argument order here must match GetSTHomeAssignment2's parameter list, because
            ' the base class maps elements to the wrapped request by position.
            Me.InvokeAsync("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType}, Me.GetSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            ' The raw results array is handed unchanged to GetSTHomeAssignment2CompletedEventArgs,
            ' so its indices follow the same layout as in the blocking call.
            If (Not (Me.GetSTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeAssignment2Completed(Me, New GetSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds bSilentTest as an eighth in/out value, so the reply array has nine elements, at
        ''' indices 0 to 8.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef bSilentTest As Boolean) As Boolean
            ' Eleven arguments: three inputs followed by eight in/out values, with bSilentTest
            ' last.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, bSilentTest})
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            ' The Boolean output comes from index 8, the last slot, after the two integers at
            ' indices 6 and 7 that this version shares with GetSTHomeAssignment2.
            bSilentTest = CType(results(8),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetSTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only sends the request; the eight updated values are delivered by
            ' EndGetSTHomeAssignment3.
            Return Me.BeginInvoke("GetSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, bSilentTest}, callback, asyncState)
        End Function
        
        Public Function EndGetSTHomeAssignment3(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef bSilentTest As Boolean) As Boolean
            ' Any fault from the call is rethrown here before the ByRef outputs are touched.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            bSilentTest = CType(results(8),Boolean)
            ' The Boolean result is returned only after all eight outputs have been copied into
            ' the caller's variables.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all values, with Nothing as userState, to the GetSTHomeAssignment3Async
        ''' overload that also takes userState.
        ''' </summary>
        Public Overloads Sub GetSTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean)
            Me.GetSTHomeAssignment3Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, bSilentTest, Nothing)
        End Sub
        
    End Class
    
End Namespace
