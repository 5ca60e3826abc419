' Sends a BAC test record to a remote SOAP web service and reads back two Boolean results. The
' record carries account credentials, device and subject identifiers, verification flags and
' timestamps. There are five wire operations, BACTest1 to BACTest5, and each takes more inputs
' than the one before, except that BACTest4 takes exactly the same parameters as BACTest3 under a
' different operation name. Each operation can be called three ways, all through the base class: a
' blocking Invoke, a Begin/End pair on BeginInvoke and EndInvoke, or an event-based call through
' InvokeAsync. In every style the response array holds the function result at index 0 and the
' returned bPass at index 1.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Binds BACTest1 to a document/literal SOAP operation. The first string is the SOAPAction
        ''' value. The wrapped parameter style sends every argument as a child element of one
        ''' wrapper element, named after the operation, in the given request namespace. The base
        ''' class finds this attribute through the method name string passed to Invoke, so that
        ''' string and this method's name must stay equal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest1", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest1(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean) As Boolean
            ' Arguments are packed in the same order as the signature, including bPass, so the
            ' current value of the ByRef flag is also sent in the request. Invoke blocks until the
            ' response arrives and throws if the call fails or the service returns a fault. The
            ' two assignments below therefore run only on success.
            Dim results() As Object = Me.Invoke("BACTest1", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce})
            ' Index 1 holds the value of the only ByRef parameter from the response, and it
            ' overwrites what the caller passed in. Example: the caller passes bPass = False and
            ' the service replies True, so the caller's variable reads True after return.
            bPass = CType(results(1),Boolean)
            ' Index 0 is the operation's own return value, which is separate from bPass; callers
            ' must read both to get the full outcome.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. bPass is ByVal here because only its input
        ''' value is sent; the value returned by the service is collected later through EndBACTest1.
        ''' The callback and asyncState arguments go to BeginInvoke and are not part of the SOAP
        ''' message.
        ''' </summary>
        Public Function BeginBACTest1(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' strLocalDate and strLocalDateUTC are sent exactly as given, with no formatting or
            ' parsing in this method, and BAC travels at Single precision.
            Return Me.BeginInvoke("BACTest1", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Takes the IAsyncResult returned by BeginBACTest1. EndInvoke waits for completion if
        ''' needed, rethrows any error from the call, and returns the same two-element layout that
        ''' the blocking method unpacks.
        ''' </summary>
        Public Function EndBACTest1(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Assigns the returned bPass through the ByRef argument, which is the only way the
            ' asynchronous caller receives the service's value for it.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so completion handlers cannot tell apart several of these
        ''' calls that are in flight at the same time.
        ''' </summary>
        Public Overloads Sub BACTest1Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean)
            Me.BACTest1Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, Nothing)
        End Sub
        
        Public Overloads Sub BACTest1Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal userState As Object)
            ' Creates the completion delegate once on first use and caches it in the field, so
            ' later calls reuse the same SendOrPostCallback instead of building a new one each
            ' time.
            If (Me.BACTest1OperationCompleted Is Nothing) Then
                Me.BACTest1OperationCompleted = AddressOf Me.OnBACTest1OperationCompleted
            End If
            ' InvokeAsync returns at once. When the call finishes, the cached delegate is invoked
            ' with an InvokeCompletedEventArgs that carries the results, the error, the
            ' cancellation flag and the userState passed here.
            Me.InvokeAsync("BACTest1", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce}, Me.BACTest1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Connects InvokeAsync completion to the BACTest1Completed event.
        ''' </summary>
        Private Sub OnBACTest1OperationCompleted(ByVal arg As Object)
            ' BACTest1CompletedEvent is the event's backing delegate. When no handler is attached,
            ' the outcome is dropped without building event arguments, and any error from the call
            ' goes unreported.
            If (Not (Me.BACTest1CompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync handing this callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array is forwarded without unpacking, together with Error and
                ' Cancelled. A failed or cancelled call still raises the event, so handlers must
                ' check those flags before using the results.
                RaiseEvent BACTest1Completed(Me, New BACTest1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding pattern as BACTest1, but for the BACTest2 operation, whose request adds
        ''' nContaminated after bForce. The SOAPAction and wrapper element differ, so the service
        ''' sees the two as separate operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest2(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer) As Boolean
            ' nContaminated is appended last to match its place in the signature. Putting it
            ' anywhere else would pair values with the wrong parameters.
            Dim results() As Object = Me.Invoke("BACTest2", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated})
            ' The added parameter is input only, so the response layout matches BACTest1 and bPass
            ' stays at index 1.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginBACTest2(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This array must list the same values in the same order as the blocking BACTest2, so
            ' both forms send the same request.
            Return Me.BeginInvoke("BACTest2", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated}, callback, asyncState)
        End Function
        
        Public Function EndBACTest2(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            ' Completes a call started by BeginBACTest2 and rethrows any error it raised, before
            ' the result and bPass are unpacked.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BACTest2Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer)
            ' Forwards to the full overload with a Nothing user state.
            Me.BACTest2Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, Nothing)
        End Sub
        
        Public Overloads Sub BACTest2Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal userState As Object)
            ' BACTest2 has its own callback field and completion event, so a BACTest2 completion
            ' reaches only BACTest2Completed handlers and never the handlers of another operation.
            If (Me.BACTest2OperationCompleted Is Nothing) Then
                Me.BACTest2OperationCompleted = AddressOf Me.OnBACTest2OperationCompleted
            End If
            ' The parameter array here must stay in step with the other three BACTest2 entry
            ' points whenever the signature changes.
            Me.InvokeAsync("BACTest2", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated}, Me.BACTest2OperationCompleted, userState)
        End Sub
        
        Private Sub OnBACTest2OperationCompleted(ByVal arg As Object)
            ' With no handler subscribed, the call's results, including any error, are discarded.
            If (Not (Me.BACTest2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in BACTest2CompletedEventArgs and passes userState through so
                ' the handler can match it to the request.
                RaiseEvent BACTest2Completed(Me, New BACTest2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BACTest3 appends three inputs after nContaminated: bImmediateBAC, Brlyzr and bService.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest3(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean) As Boolean
            ' The request has twenty-one elements, one per parameter in signature order. bPass
            ' sits at request index 13 as an input.
            Dim results() As Object = Me.Invoke("BACTest3", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService})
            ' bPass is sent at request index 13 but read back from response index 1, because the
            ' response holds only the return value and the ByRef parameter.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginBACTest3(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback and asyncState arguments follow the twenty-one operation parameters and
            ' are kept out of the request array.
            Return Me.BeginInvoke("BACTest3", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService}, callback, asyncState)
        End Function
        
        Public Function EndBACTest3(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            ' EndInvoke throws here if the call failed, so no bPass is assigned in that case.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BACTest3Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean)
            ' Forwards to the full overload with a Nothing user state.
            Me.BACTest3Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, Nothing)
        End Sub
        
        Public Overloads Sub BACTest3Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal userState As Object)
            ' Lazily creates and caches the BACTest3 completion callback, as the other operations
            ' do with their own fields.
            If (Me.BACTest3OperationCompleted Is Nothing) Then
                Me.BACTest3OperationCompleted = AddressOf Me.OnBACTest3OperationCompleted
            End If
            ' The request array matches the blocking BACTest3 element for element, so the
            ' event-based call sends the same message.
            Me.InvokeAsync("BACTest3", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService}, Me.BACTest3OperationCompleted, userState)
        End Sub
        
        Private Sub OnBACTest3OperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before building event arguments. Without a handler, the
            ' outcome of the call is not observable.
            If (Not (Me.BACTest3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the raw results array and must consult Error and Cancelled
                ' before reading results.
                RaiseEvent BACTest3Completed(Me, New BACTest3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BACTest4 has the same parameters as BACTest3. Only the operation name, SOAPAction and
        ''' wrapper element differ, so choosing between them changes which service operation runs,
        ''' not what data is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest4", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest4(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean) As Boolean
            ' Built like the BACTest3 request except for the operation name passed to Invoke,
            ' which selects this method's attribute and therefore the BACTest4 endpoint.
            Dim results() As Object = Me.Invoke("BACTest4", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService})
            ' Same response layout as the earlier operations: return value at index 0, bPass at
            ' index 1.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginBACTest4(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same twenty-one values as the blocking BACTest4, in signature order.
            Return Me.BeginInvoke("BACTest4", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService}, callback, asyncState)
        End Function
        
        Public Function EndBACTest4(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            ' Waits for and completes the call started by BeginBACTest4, rethrowing any error
            ' before unpacking.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BACTest4Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean)
            ' Forwards to the full overload with a Nothing user state.
            Me.BACTest4Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, Nothing)
        End Sub
        
        Public Overloads Sub BACTest4Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal userState As Object)
            ' Caches the completion delegate on first use so every BACTest4Async call shares it.
            If (Me.BACTest4OperationCompleted Is Nothing) Then
                Me.BACTest4OperationCompleted = AddressOf Me.OnBACTest4OperationCompleted
            End If
            ' Completion is reported through OnBACTest4OperationCompleted, not through any other
            ' operation's event.
            Me.InvokeAsync("BACTest4", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService}, Me.BACTest4OperationCompleted, userState)
        End Sub
        
        Private Sub OnBACTest4OperationCompleted(ByVal arg As Object)
            ' Skips all work when nothing has subscribed to BACTest4Completed.
            If (Not (Me.BACTest4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancellation and userState to the handler unchanged.
                RaiseEvent BACTest4Completed(Me, New BACTest4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BACTest5 extends the BACTest3 parameter list with bANPR and Tag at the end, which gives
        ''' twenty-three inputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest5", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest5(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String) As Boolean
            ' Tag is the last element, so the request holds twenty-three values and bPass is still
            ' at index 13.
            Dim results() As Object = Me.Invoke("BACTest5", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag})
            ' The added parameters are input only, so bPass is still read from response index 1.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginBACTest5(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback and asyncState arguments follow the twenty-three operation parameters
            ' and are not sent.
            Return Me.BeginInvoke("BACTest5", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag}, callback, asyncState)
        End Function
        
        Public Function EndBACTest5(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            ' Completes the BeginBACTest5 call. Errors surface here as exceptions rather than
            ' through the return value.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BACTest5Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String)
            ' Forwards to the full overload with a Nothing user state.
            Me.BACTest5Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, Nothing)
        End Sub
        
        Public Overloads Sub BACTest5Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal userState As Object)
            ' Creates the BACTest5 completion delegate once and reuses it for later calls.
            If (Me.BACTest5OperationCompleted Is Nothing) Then
                Me.BACTest5OperationCompleted = AddressOf Me.OnBACTest5OperationCompleted
            End If
            ' The array here must match the blocking and Begin forms of BACTest5 element for
            ' element.
            Me.InvokeAsync("BACTest5", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag}, Me.BACTest5OperationCompleted, userState)
        End Sub
        
        Private Sub OnBACTest5OperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached, so errors from an unobserved call are
            ' lost.
            If (Not (Me.BACTest5CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive BACTest5CompletedEventArgs built from the raw results, and must
                ' check Error and Cancelled before reading them.
                RaiseEvent BACTest5Completed(Me, New BACTest5CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
