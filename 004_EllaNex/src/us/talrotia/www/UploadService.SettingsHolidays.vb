' Client-side SOAP calls for a remote upload service, covering account flags, a window-minutes
' setting, holidays and presets. Each operation is offered as a blocking call through Invoke, as a
' Begin/End pair through BeginInvoke and EndInvoke, or as an event-based Async method through
' InvokeAsync. Every style packs its arguments into an object array in the order the server
' expects. Every style reads the reply as an object array: element 0 is the Boolean return value
' and the later elements are the ByRef values in declaration order. On the event-based path, one
' completion delegate per operation is created on first use; it wraps the raw
' InvokeCompletedEventArgs in the operation's own event-args type and raises the matching event.
' Option Strict Off permits implicit narrowing and late binding, but the reply conversions here
' use explicit CType calls.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts UploaderInit3 without blocking, sending the credentials and six setting values;
        ''' the returned IAsyncResult must be passed to EndUploaderInit3 to collect the reply or any
        ''' exception.
        ''' </summary>
        Public Function BeginUploaderInit3(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal bMBNoSched As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array order here must match the order the server expects and the indexes
            ' EndUploaderInit3 reads back. The six setting values go out as the starting values of
            ' the in/out parameters.
            Return Me.BeginInvoke("UploaderInit3", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, bMBNoSched}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call started by BeginUploaderInit3 finishes. It then copies the
        ''' server's values for the six settings into the ByRef arguments and returns the
        ''' operation's Boolean result.
        ''' </summary>
        Public Function EndUploaderInit3(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer, ByRef bMBNoSched As Boolean) As Boolean
            ' EndInvoke rethrows any SOAP or transport error from the call, so none of the ByRef
            ' arguments are assigned on failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Elements 1 to 6 hold the in/out parameters in the order they were sent, because
            ' element 0 is reserved for the return value. For example, a reply of {True, False,
            ' True, False, False, 30, True} sets bUAMissed False, nWindowMinutes 30 and bMBNoSched
            ' True, and the call returns True.
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            ' nWindowMinutes is the only integer among the six values; the rest are converted to
            ' Boolean.
            nWindowMinutes = CType(results(5),Integer)
            bMBNoSched = CType(results(6),Boolean)
            ' The return value is read last, after every ByRef argument has been filled.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the event-based call with no user state; completion
        ''' arrives only through the UploaderInit3Completed event.
        ''' </summary>
        Public Overloads Sub UploaderInit3Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal bMBNoSched As Boolean)
            Me.UploaderInit3Async(email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, bMBNoSched, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form; userState is handed back unchanged in the completed event args so a
        ''' caller can tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub UploaderInit3Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal bMBNoSched As Boolean, ByVal userState As Object)
            ' The completion delegate is created only once and then reused, so repeated calls do
            ' not allocate a new delegate each time.
            If (Me.UploaderInit3OperationCompleted Is Nothing) Then
                Me.UploaderInit3OperationCompleted = AddressOf Me.OnUploaderInit3OperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives it calls the cached delegate
            ' with an InvokeCompletedEventArgs, through the synchronization context captured when
            ' the call started.
            Me.InvokeAsync("UploaderInit3", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, bMBNoSched}, Me.UploaderInit3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the event-based UploaderInit3 call; arg is always the
        ''' InvokeCompletedEventArgs that InvokeAsync supplies.
        ''' </summary>
        Private Sub OnUploaderInit3OperationCompleted(ByVal arg As Object)
            ' Skips the cast and the event-args allocation when nobody has subscribed to
            ' UploaderInit3Completed.
            If (Not (Me.UploaderInit3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged;
                ' subscribers must check Error and Cancelled before reading any result.
                RaiseEvent UploaderInit3Completed(Me, New UploaderInit3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction and namespaces with literal, wrapped parameters; the
        ''' operation name and parameter names must stay matched to the server's contract or the
        ''' request will not bind.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetUAMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean
            ' Blocking call; the server's Boolean answer comes back as element 0, and a SOAP fault
            ' surfaces as an exception instead of a False result.
            Dim results() As Object = Me.Invoke("SetUAMissed", New Object() {email, pwd, bUAMissed})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts SetUAMissed without blocking; pair it with EndSetUAMissed on the same
        ''' IAsyncResult.
        ''' </summary>
        Public Function BeginSetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetUAMissed", New Object() {email, pwd, bUAMissed}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the SetUAMissed call to finish; it rethrows any error raised during the call,
        ''' otherwise it returns element 0 as Boolean.
        ''' </summary>
        Public Function EndSetUAMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state, which completes only through the SetUAMissedCompleted
        ''' event.
        ''' </summary>
        Public Overloads Sub SetUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean)
            Me.SetUAMissedAsync(email, pwd, bUAMissed, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels with the request and comes back in SetUAMissedCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub SetUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal userState As Object)
            ' The completion delegate is created on first use and shared by all later
            ' SetUAMissedAsync calls.
            If (Me.SetUAMissedOperationCompleted Is Nothing) Then
                Me.SetUAMissedOperationCompleted = AddressOf Me.OnSetUAMissedOperationCompleted
            End If
            Me.InvokeAsync("SetUAMissed", New Object() {email, pwd, bUAMissed}, Me.SetUAMissedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the generic completion data into SetUAMissedCompletedEventArgs, but only when a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnSetUAMissedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetUAMissedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetUAMissedCompleted(Me, New SetUAMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other setters, SetImmediateBAC also sends a subject identifier, so the
        ''' request carries four parameters in the order email, pwd, nsubjectid, bImmediateBAC.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetImmediateBAC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetImmediateBAC(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal bImmediateBAC As Boolean) As Boolean
            ' nsubjectid is passed through without any range check on the client, so validation
            ' rests with the server.
            Dim results() As Object = Me.Invoke("SetImmediateBAC", New Object() {email, pwd, nsubjectid, bImmediateBAC})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SetImmediateBAC; the four values are packed in the same order as
        ''' in the blocking call.
        ''' </summary>
        Public Function BeginSetImmediateBAC(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal bImmediateBAC As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetImmediateBAC", New Object() {email, pwd, nsubjectid, bImmediateBAC}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean from element 0 once the call completes; EndInvoke throws if the call
        ''' failed.
        ''' </summary>
        Public Function EndSetImmediateBAC(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts SetImmediateBAC with no user state; the outcome arrives via
        ''' SetImmediateBACCompleted.
        ''' </summary>
        Public Overloads Sub SetImmediateBACAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal bImmediateBAC As Boolean)
            Me.SetImmediateBACAsync(email, pwd, nsubjectid, bImmediateBAC, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full event-based form of SetImmediateBAC; the userState object is returned unchanged in
        ''' the completed event.
        ''' </summary>
        Public Overloads Sub SetImmediateBACAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal bImmediateBAC As Boolean, ByVal userState As Object)
            ' The cached delegate means the handler method is bound only once for this operation.
            If (Me.SetImmediateBACOperationCompleted Is Nothing) Then
                Me.SetImmediateBACOperationCompleted = AddressOf Me.OnSetImmediateBACOperationCompleted
            End If
            Me.InvokeAsync("SetImmediateBAC", New Object() {email, pwd, nsubjectid, bImmediateBAC}, Me.SetImmediateBACOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler invoked by InvokeAsync for SetImmediateBAC; it raises SetImmediateBACCompleted
        ''' only when a subscriber exists.
        ''' </summary>
        Private Sub OnSetImmediateBACOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetImmediateBACCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetImmediateBACCompleted(Me, New SetImmediateBACCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SetSTHomeUAMissed sends the same three-parameter shape as SetUAMissed but targets its
        ''' own SOAP action, so the two calls are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetSTHomeUAMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean
            ' The flag is sent under the wire name bUAMissed, matching the parameter name in the
            ' server contract.
            Dim results() As Object = Me.Invoke("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SetSTHomeUAMissed; complete it with EndSetSTHomeUAMissed.
        ''' </summary>
        Public Function BeginSetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Retrieves the Boolean result or rethrows the call's exception.
        ''' </summary>
        Public Function EndSetSTHomeUAMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state for the event-based SetSTHomeUAMissed call.
        ''' </summary>
        Public Overloads Sub SetSTHomeUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean)
            Me.SetSTHomeUAMissedAsync(email, pwd, bUAMissed, Nothing)
        End Sub
        
        ''' <summary>
        ''' The event-based call delivers its result only through SetSTHomeUAMissedCompleted;
        ''' nothing is returned here.
        ''' </summary>
        Public Overloads Sub SetSTHomeUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal userState As Object)
            If (Me.SetSTHomeUAMissedOperationCompleted Is Nothing) Then
                Me.SetSTHomeUAMissedOperationCompleted = AddressOf Me.OnSetSTHomeUAMissedOperationCompleted
            End If
            Me.InvokeAsync("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed}, Me.SetSTHomeUAMissedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion data for SetSTHomeUAMissed and raises the event when handlers are
        ''' attached.
        ''' </summary>
        Private Sub OnSetSTHomeUAMissedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSTHomeUAMissedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSTHomeUAMissedCompleted(Me, New SetSTHomeUAMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SetMBNoSched writes the single bMBNoSched flag that UploaderInit3 also carries in and
        ''' out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetMBNoSched", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetMBNoSched(ByVal email As String, ByVal pwd As String, ByVal bMBNoSched As Boolean) As Boolean
            ' Element 0 of the reply is the server's Boolean outcome for the update.
            Dim results() As Object = Me.Invoke("SetMBNoSched", New Object() {email, pwd, bMBNoSched})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SetMBNoSched.
        ''' </summary>
        Public Function BeginSetMBNoSched(ByVal email As String, ByVal pwd As String, ByVal bMBNoSched As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetMBNoSched", New Object() {email, pwd, bMBNoSched}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the Boolean answer for SetMBNoSched once the asynchronous call has completed.
        ''' </summary>
        Public Function EndSetMBNoSched(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state; the outcome is reported by SetMBNoSchedCompleted.
        ''' </summary>
        Public Overloads Sub SetMBNoSchedAsync(ByVal email As String, ByVal pwd As String, ByVal bMBNoSched As Boolean)
            Me.SetMBNoSchedAsync(email, pwd, bMBNoSched, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based SetMBNoSched; userState comes back in SetMBNoSchedCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub SetMBNoSchedAsync(ByVal email As String, ByVal pwd As String, ByVal bMBNoSched As Boolean, ByVal userState As Object)
            If (Me.SetMBNoSchedOperationCompleted Is Nothing) Then
                Me.SetMBNoSchedOperationCompleted = AddressOf Me.OnSetMBNoSchedOperationCompleted
            End If
            Me.InvokeAsync("SetMBNoSched", New Object() {email, pwd, bMBNoSched}, Me.SetMBNoSchedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SetMBNoSched; no event args are built when no listener is
        ''' attached.
        ''' </summary>
        Private Sub OnSetMBNoSchedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetMBNoSchedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetMBNoSchedCompleted(Me, New SetMBNoSchedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SetSTHomeWindowMinutes sends an integer minute count; it is the same value that
        ''' UploaderInit3 returns in nWindowMinutes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetSTHomeWindowMinutes", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer) As Boolean
            ' The client applies no bounds to nWindowMinutes, so zero or negative values are sent
            ' as given.
            Dim results() As Object = Me.Invoke("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SetSTHomeWindowMinutes.
        ''' </summary>
        Public Function BeginSetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean outcome or rethrows the call's failure.
        ''' </summary>
        Public Function EndSetSTHomeWindowMinutes(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state for the event-based window-minutes update.
        ''' </summary>
        Public Overloads Sub SetSTHomeWindowMinutesAsync(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer)
            Me.SetSTHomeWindowMinutesAsync(email, pwd, nWindowMinutes, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is built once and cached before the request is queued.
        ''' </summary>
        Public Overloads Sub SetSTHomeWindowMinutesAsync(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer, ByVal userState As Object)
            If (Me.SetSTHomeWindowMinutesOperationCompleted Is Nothing) Then
                Me.SetSTHomeWindowMinutesOperationCompleted = AddressOf Me.OnSetSTHomeWindowMinutesOperationCompleted
            End If
            Me.InvokeAsync("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes}, Me.SetSTHomeWindowMinutesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetSTHomeWindowMinutesCompleted with the wrapped results when a subscriber
        ''' exists.
        ''' </summary>
        Private Sub OnSetSTHomeWindowMinutesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSTHomeWindowMinutesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSTHomeWindowMinutesCompleted(Me, New SetSTHomeWindowMinutesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SetUAFirst updates the flag that UploaderInit3 reports as bUAFirst.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetUAFirst", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean) As Boolean
            ' Three parameters are sent; only element 0, the Boolean result, is expected back.
            Dim results() As Object = Me.Invoke("SetUAFirst", New Object() {email, pwd, bUAFirst})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SetUAFirst.
        ''' </summary>
        Public Function BeginSetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetUAFirst", New Object() {email, pwd, bUAFirst}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the SetUAFirst result after completion.
        ''' </summary>
        Public Function EndSetUAFirst(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state, which completes through SetUAFirstCompleted.
        ''' </summary>
        Public Overloads Sub SetUAFirstAsync(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean)
            Me.SetUAFirstAsync(email, pwd, bUAFirst, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based SetUAFirst; the result is delivered by event, not by a return value.
        ''' </summary>
        Public Overloads Sub SetUAFirstAsync(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean, ByVal userState As Object)
            If (Me.SetUAFirstOperationCompleted Is Nothing) Then
                Me.SetUAFirstOperationCompleted = AddressOf Me.OnSetUAFirstOperationCompleted
            End If
            Me.InvokeAsync("SetUAFirst", New Object() {email, pwd, bUAFirst}, Me.SetUAFirstOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SetUAFirst; it casts the argument and raises the event when
        ''' handlers exist.
        ''' </summary>
        Private Sub OnSetUAFirstOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetUAFirstCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetUAFirstCompleted(Me, New SetUAFirstCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SetNoEmail updates the flag that UploaderInit3 reports as bNoEmail.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetNoEmail", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean) As Boolean
            ' The reply array holds a single element, the Boolean outcome.
            Dim results() As Object = Me.Invoke("SetNoEmail", New Object() {email, pwd, bNoEmail})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SetNoEmail.
        ''' </summary>
        Public Function BeginSetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetNoEmail", New Object() {email, pwd, bNoEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the SetNoEmail result after completion.
        ''' </summary>
        Public Function EndSetNoEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state; the result arrives via SetNoEmailCompleted.
        ''' </summary>
        Public Overloads Sub SetNoEmailAsync(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean)
            Me.SetNoEmailAsync(email, pwd, bNoEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based SetNoEmail with the caller's userState carried through.
        ''' </summary>
        Public Overloads Sub SetNoEmailAsync(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean, ByVal userState As Object)
            If (Me.SetNoEmailOperationCompleted Is Nothing) Then
                Me.SetNoEmailOperationCompleted = AddressOf Me.OnSetNoEmailOperationCompleted
            End If
            Me.InvokeAsync("SetNoEmail", New Object() {email, pwd, bNoEmail}, Me.SetNoEmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SetNoEmail; no event args are built without a subscriber.
        ''' </summary>
        Private Sub OnSetNoEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetNoEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetNoEmailCompleted(Me, New SetNoEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddHoliday sends the holiday fields and gets an identifier back through the ByRef
        ''' nHolidayID; the server decides how nType, nMonth, nDay, nWeekDay, nOrdinal, bWeekendFix
        ''' and nPreset combine.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByRef nHolidayID As Integer) As Boolean
            ' nHolidayID goes out as the in/out parameter's starting value, and it is the last
            ' element because it is the last parameter in the contract.
            Dim results() As Object = Me.Invoke("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID})
            ' The reply puts the returned identifier in element 1, after the Boolean result. For
            ' example, a reply of {True, 42} sets nHolidayID to 42 and returns True.
            nHolidayID = CType(results(1),Integer)
            ' If Invoke throws, nHolidayID keeps the value the caller passed in.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking AddHoliday; nHolidayID is taken by value here, so the new identifier must
        ''' be read through EndAddHoliday.
        ''' </summary>
        Public Function BeginAddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes AddHoliday; it writes the server's identifier into the ByRef nHolidayID and
        ''' returns the Boolean result.
        ''' </summary>
        Public Function EndAddHoliday(ByVal asyncResult As System.IAsyncResult, ByRef nHolidayID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 1 is read as Integer, matching the layout of the blocking AddHoliday call.
            nHolidayID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state for the event-based AddHoliday; the new identifier is
        ''' available only in the completed event args.
        ''' </summary>
        Public Overloads Sub AddHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer)
            Me.AddHolidayAsync(email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based AddHoliday; the same eleven values are sent in the same order as the
        ''' blocking call.
        ''' </summary>
        Public Overloads Sub AddHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal userState As Object)
            ' The completion delegate is created lazily and reused for all later AddHolidayAsync
            ' calls.
            If (Me.AddHolidayOperationCompleted Is Nothing) Then
                Me.AddHolidayOperationCompleted = AddressOf Me.OnAddHolidayOperationCompleted
            End If
            Me.InvokeAsync("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, Me.AddHolidayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for AddHoliday; AddHolidayCompletedEventArgs receives the full
        ''' Results array, which includes the returned identifier.
        ''' </summary>
        Private Sub OnAddHolidayOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddHolidayCompleted(Me, New AddHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetPresets returns its data as a DataSet through the ByRef dsData, alongside the Boolean
        ''' result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetPresets", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPresets(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData is also sent in the request, because a ByRef parameter travels both ways;
            ' callers normally pass an empty or Nothing DataSet.
            Dim results() As Object = Me.Invoke("GetPresets", New Object() {email, pwd, dsData})
            ' The reply's DataSet in element 1 replaces the caller's reference instead of filling
            ' the object that was passed in.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking GetPresets; dsData is taken by value here, so the result DataSet comes from
        ''' EndGetPresets.
        ''' </summary>
        Public Function BeginGetPresets(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPresets", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes GetPresets; it assigns the returned DataSet to dsData and returns the Boolean
        ''' result.
        ''' </summary>
        Public Function EndGetPresets(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state for the event-based GetPresets.
        ''' </summary>
        Public Overloads Sub GetPresetsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetPresetsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based GetPresets; the caller's userState travels with the request and comes back
        ''' on completion.
        ''' </summary>
        Public Overloads Sub GetPresetsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is created on first use and cached for later GetPresetsAsync
            ' calls.
            If (Me.GetPresetsOperationCompleted Is Nothing) Then
                Me.GetPresetsOperationCompleted = AddressOf Me.OnGetPresetsOperationCompleted
            End If
            ' InvokeAsync returns at once; the returned DataSet is delivered later through the
            ' delegate's InvokeCompletedEventArgs Results.
            Me.InvokeAsync("GetPresets", New Object() {email, pwd, dsData}, Me.GetPresetsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
