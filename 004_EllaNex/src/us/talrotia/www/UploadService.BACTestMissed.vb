' Client proxy calls for five remote SOAP operations: BACTest6, BACTest7, BACTest8, BACTest9 and
' CheckMissed. Each operation is offered three ways: a blocking call, a Begin/End pair built on
' IAsyncResult, and event-based Async overloads that raise a Completed event. Every style packs
' its arguments into an object array in exact parameter order and hands it to the
' SoapHttpClientProtocol base class, which sends a wrapped document-literal request and returns
' the reply as an array whose first element is the Boolean result. The event-based path keeps one
' completion delegate field per operation, created on first use, and routes completion through a
' private handler that raises the matching event. BACTest6 alone returns a second value through
' its ByRef bPass, and each Begin call must be finished by the matching End call on the same proxy
' instance.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest6", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest6(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String) As Boolean
            ' Invoke looks up the operation by the name string on this proxy type and takes the
            ' SOAP action and namespaces from that method's attribute, so the string must match
            ' the method name exactly. The array is mapped to parameters by position, so its order
            ' must match the declared parameter list. A SOAP fault from the server is thrown as a
            ' SoapException and transport failures also propagate, so on failure bPass is left
            ' unchanged.
            Dim results() As Object = Me.Invoke("BACTest6", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag})
            ' Because bPass is ByRef, the reply carries its new value after the return value:
            ' results(0) is the result and results(1) the updated bPass. The caller's variable is
            ' overwritten here, so whatever was passed in is sent to the server but not kept.
            bPass = CType(results(1),Boolean)
            ' CType unboxes the deserialized return element. Option Strict Off would allow the
            ' conversion implicitly, but the explicit CType keeps the expected type visible.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest6(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Here bPass is ByVal and only supplies the outgoing value; the value the server
            ' returns is read later in EndBACTest6. The call returns at once, callback runs when
            ' the request finishes, and asyncState comes back through the IAsyncResult's
            ' AsyncState.
            Return Me.BeginInvoke("BACTest6", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest6(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            ' EndInvoke blocks until the request started by BeginBACTest6 finishes and returns the
            ' same array layout as the blocking call. Server faults and transport errors from the
            ' request are thrown here, not in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This uses the same layout as the blocking call: index 1 holds the returned bPass,
            ' which reaches the caller through the ByRef parameter.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTest6Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String)
            ' This overload forwards Nothing as userState, so the completion event carries no
            ' state that could tell overlapping BACTest6 calls apart.
            Me.BACTest6Async(email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTest6Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal userState As Object)
            ' The delegate field is created once per proxy instance and reused for every later
            ' BACTest6Async call. All concurrent calls therefore share one completion handler and
            ' are distinguished only by the userState each passes.
            If (Me.BACTest6OperationCompleted Is Nothing) Then
                Me.BACTest6OperationCompleted = AddressOf Me.OnBACTest6OperationCompleted
            End If
            ' InvokeAsync returns immediately and runs the request in the background. It posts the
            ' delegate back through the synchronization context captured at this call, so handlers
            ' attached on a UI thread run on that thread. bPass is only sent, and its returned
            ' value appears only in the Results array handed to the completed event args.
            Me.InvokeAsync("BACTest6", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag}, Me.BACTest6OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished BACTest6Async request, whether it succeeded, failed or was
        ''' cancelled. The base class passes an InvokeCompletedEventArgs as arg, which is why a
        ''' direct CType is used.
        ''' </summary>
        Private Sub OnBACTest6OperationCompleted(ByVal arg As Object)
            ' BACTest6CompletedEvent is the hidden backing field VB creates for the
            ' BACTest6Completed event. Testing it first skips the cast and the event-args
            ' allocation when no handler is attached.
            If (Not (Me.BACTest6CompletedEvent) Is Nothing) Then
                ' The cast exposes Results, Error, Cancelled and UserState from the base class's
                ' completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed on unchanged, so handlers should check Error and
                ' Cancelled before relying on the returned values.
                RaiseEvent BACTest6Completed(Me, New BACTest6CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest7", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest7(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String) As Boolean
            ' BACTest7 drops bPass and appends PollGuid after Tag. Both arrays have 24 elements,
            ' but position 15 holds nLifeStyleID here instead of bPass, so an argument array built
            ' for BACTest6 cannot be reused for this operation.
            Dim results() As Object = Me.Invoke("BACTest7", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid})
            ' With no ByRef parameter, the reply holds only the return value, at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest7(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This starts BACTest7 without blocking, using the same 24-element order as the
            ' blocking call. It must be finished with EndBACTest7 so that the result is read and
            ' any error is raised.
            Return Me.BeginInvoke("BACTest7", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest7(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' This blocks until the BeginBACTest7 request finishes and throws any fault or
            ' transport error it produced.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The only result is the Boolean at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTest7Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String)
            ' This forwards Nothing as userState, which is enough when only one BACTest7Async call
            ' is outstanding at a time.
            Me.BACTest7Async(email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTest7Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal userState As Object)
            ' The completion delegate is built lazily on first use and reused afterwards, so the
            ' check-then-assign costs a delegate allocation only once per proxy.
            If (Me.BACTest7OperationCompleted Is Nothing) Then
                Me.BACTest7OperationCompleted = AddressOf Me.OnBACTest7OperationCompleted
            End If
            ' The request runs in the background. Completion is marshalled through the
            ' synchronization context current at this call to OnBACTest7OperationCompleted, and
            ' userState is carried through to the event args unchanged.
            Me.InvokeAsync("BACTest7", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid}, Me.BACTest7OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs for success, failure and cancellation alike, so it never reads Results itself
        ''' and only forwards the data to subscribers.
        ''' </summary>
        Private Sub OnBACTest7OperationCompleted(ByVal arg As Object)
            ' If no handler is attached to BACTest7Completed, the result is discarded here,
            ' including any error.
            If (Not (Me.BACTest7CompletedEvent) Is Nothing) Then
                ' The base class always supplies InvokeCompletedEventArgs for InvokeAsync
                ' completions, so the cast matches what is passed in.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded beside Results, and handlers read them before
                ' using the returned Boolean.
                RaiseEvent BACTest7Completed(Me, New BACTest7CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest8", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest8(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String) As Boolean
            ' BACTest8 takes exactly the same parameters in the same order as BACTest7. Only the
            ' operation name differs, and that name and its SOAP action are what select the server
            ' operation.
            Dim results() As Object = Me.Invoke("BACTest8", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid})
            ' The Boolean result is read from index 0, and the reply carries no other values.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest8(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This uses the same argument order as the blocking BACTest8 call, so any parameter
            ' added to one call must also be added to the Begin and Async arrays at the same
            ' position.
            Return Me.BeginInvoke("BACTest8", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest8(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' This waits for the matching BeginBACTest8 request and throws any error that request
            ' produced.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The return value is the only element the caller needs from the reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTest8Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String)
            ' This overload forwards a Nothing userState, and the completion event then carries no
            ' caller state.
            Me.BACTest8Async(email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTest8Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal userState As Object)
            ' The completion delegate is created lazily on first use and shared by every
            ' BACTest8Async call on this instance.
            If (Me.BACTest8OperationCompleted Is Nothing) Then
                ' The delegate targets the private handler below, which turns the base class's
                ' completion data into the BACTest8Completed event.
                Me.BACTest8OperationCompleted = AddressOf Me.OnBACTest8OperationCompleted
            End If
            ' This returns immediately, and the base class calls the shared delegate on the
            ' captured synchronization context when the reply arrives or the call fails.
            Me.InvokeAsync("BACTest8", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid}, Me.BACTest8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This bridges the base class's completion data to the public BACTest8Completed event.
        ''' </summary>
        Private Sub OnBACTest8OperationCompleted(ByVal arg As Object)
            ' The backing field is Nothing when no handler is attached, and then no event args
            ' object is built.
            If (Not (Me.BACTest8CompletedEvent) Is Nothing) Then
                ' arg is always the InvokeCompletedEventArgs created by the base class for this
                ' operation's InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four fields are forwarded so handlers can tell success, failure and
                ' cancellation apart and match the completion to their userState.
                RaiseEvent BACTest8Completed(Me, New BACTest8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest9", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest9(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal bSilentTest As Boolean) As Boolean
            ' BACTest9 extends the BACTest7 and BACTest8 parameter list with bSilentTest as a 25th
            ' element after PollGuid. The array order must keep it last to match the declared
            ' parameters.
            Dim results() As Object = Me.Invoke("BACTest9", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, bSilentTest})
            ' As with BACTest7 and BACTest8, there is no ByRef parameter, so index 0 holds the
            ' only result.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest9(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form carries the same 25 arguments, followed by callback and asyncState,
            ' which the base class keeps for completion rather than sending them.
            Return Me.BeginInvoke("BACTest9", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, bSilentTest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest9(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' This blocks until the BeginBACTest9 request completes and throws any fault or
            ' transport error here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only index 0 is read, because this operation returns nothing else.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTest9Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal bSilentTest As Boolean)
            ' This forwards with Nothing as userState and leaves all other arguments in their
            ' original order.
            Me.BACTest9Async(email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, bSilentTest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTest9Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal bSilentTest As Boolean, ByVal userState As Object)
            ' The BACTest9 completion delegate is created once and reused, like those of the other
            ' operations.
            If (Me.BACTest9OperationCompleted Is Nothing) Then
                ' The delegate points at OnBACTest9OperationCompleted, so every BACTest9Async call
                ' completes through that one handler.
                Me.BACTest9OperationCompleted = AddressOf Me.OnBACTest9OperationCompleted
            End If
            ' The call returns at once, and the base class invokes the delegate on the
            ' synchronization context captured here when the reply arrives or the call fails.
            Me.InvokeAsync("BACTest9", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, bSilentTest}, Me.BACTest9OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when a BACTest9Async request ends for any reason.
        ''' </summary>
        Private Sub OnBACTest9OperationCompleted(ByVal arg As Object)
            ' With no subscribers, the completion is dropped silently, and any error goes unseen.
            If (Not (Me.BACTest9CompletedEvent) Is Nothing) Then
                ' The cast relies on the base class always passing InvokeCompletedEventArgs to
                ' InvokeAsync callbacks.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on as received, and handlers
                ' check Error and Cancelled first.
                RaiseEvent BACTest9Completed(Me, New BACTest9CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/CheckMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckMissed(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer) As Boolean
            ' CheckMissed has its own 10-argument shape: device and subject IDs, the LastMB values
            ' and strNow. Its order must match the declared parameters, including nSubjectid last.
            Dim results() As Object = Me.Invoke("CheckMissed", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid})
            ' The reply holds only the Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckMissed(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This starts CheckMissed without blocking and sends the same 10 arguments, while
            ' callback and asyncState stay local to the client.
            Return Me.BeginInvoke("CheckMissed", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' This blocks until the BeginCheckMissed request completes and raises any fault or
            ' transport error it produced.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only the Boolean result is returned, because CheckMissed has no ByRef parameters.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckMissedAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer)
            ' This forwards Nothing as userState, which is suitable when calls do not overlap.
            Me.CheckMissedAsync(email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckMissedAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal userState As Object)
            ' The CheckMissed completion delegate is created lazily, once per proxy instance.
            If (Me.CheckMissedOperationCompleted Is Nothing) Then
                ' Every CheckMissedAsync call on this instance completes through this one handler.
                Me.CheckMissedOperationCompleted = AddressOf Me.OnCheckMissedOperationCompleted
            End If
            ' The request runs in the background, and the base class calls the delegate on the
            ' captured synchronization context with userState unchanged.
            Me.InvokeAsync("CheckMissed", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid}, Me.CheckMissedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This turns the base class's completion data into the CheckMissedCompleted event for
        ''' success, failure or cancellation.
        ''' </summary>
        Private Sub OnCheckMissedOperationCompleted(ByVal arg As Object)
            ' The handler skips all work when nothing subscribes to CheckMissedCompleted.
            If (Not (Me.CheckMissedCompletedEvent) Is Nothing) Then
                ' arg always holds the InvokeCompletedEventArgs built by the base class for this
                ' operation.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four fields are forwarded unchanged, and handlers check Error and Cancelled
                ' before reading the returned Boolean.
                RaiseEvent CheckMissedCompleted(Me, New CheckMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
