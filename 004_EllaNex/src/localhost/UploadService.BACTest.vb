' Client-side SOAP calls for the operations BACTest3 through BACTest7, built on
' SoapHttpClientProtocol. Each operation offers up to three calling styles: a blocking call, a
' Begin/End pair, and an event-based Async method. Every style packs the arguments into an object
' array in declared parameter order and passes it with the operation name to Invoke, BeginInvoke
' or InvokeAsync, so the array order must match the signature. Replies come back as an object
' array: element 0 is the Boolean return, and for BACTest3 to BACTest6 element 1 is the updated
' bPass. A Begin call must be finished by the matching End call with the same IAsyncResult, and
' the event path caches one completion delegate per operation in a field.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute binds this method to a document-literal, wrapped SOAP operation. The
        ''' action and the two namespaces set the element names that are written and expected, so a
        ''' change here that the server does not share stops replies from matching. The Begin and
        ''' Async variants carry no attribute, because the base class looks up this method's
        ''' metadata by the operation name string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest3(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean) As Boolean
            ' This is a blocking call. The array must list the arguments in exactly the declared
            ' order, so inserting or moving a parameter means changing the array the same way.
            ' bPass is ByRef, so its current value is sent and the server's value comes back. A
            ' SOAP fault from the server is thrown as an exception here rather than returned as
            ' False.
            Dim results() As Object = Me.Invoke("BACTest3", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService})
            ' Element 1 holds the server's bPass, which is copied back to the caller's variable.
            ' For example, a reply of {True, False} makes the function return True and sets bPass
            ' to False, so the return value and the pass flag are separate outputs.
            bPass = CType(results(1),Boolean)
            ' Element 0 is always the operation's Boolean return value, whatever ByRef outputs
            ' follow it.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. Here bPass is ByVal, so only its outgoing
        ''' value is sent, and the server's value is read later through EndBACTest3. callback runs
        ''' when the reply arrives, and asyncState is returned on the IAsyncResult.
        ''' </summary>
        Public Function BeginBACTest3(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same array layout as the blocking call. Keep the two in step whenever parameters
            ' change.
            Return Me.BeginInvoke("BACTest3", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Takes the IAsyncResult from BeginBACTest3 and blocks until the reply is in. It then
        ''' unpacks the reply like the blocking call, filling bPass from element 1. A server fault
        ''' is thrown from this call, not from the Begin call.
        ''' </summary>
        Public Function EndBACTest3(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the event-based call with Nothing as the user state.
        ''' The outcome is delivered only through the BACTest3Completed event.
        ''' </summary>
        Public Overloads Sub BACTest3Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean)
            Me.BACTest3Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based entry point. userState travels unchanged to the completion arguments, so
        ''' handlers can tell concurrent BACTest3 calls apart by it.
        ''' </summary>
        Public Overloads Sub BACTest3Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in a field. Later calls on
            ' this instance reuse it instead of building a new delegate each time.
            If (Me.BACTest3OperationCompleted Is Nothing) Then
                Me.BACTest3OperationCompleted = AddressOf Me.OnBACTest3OperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or a failure arrives, the base class
            ' calls OnBACTest3OperationCompleted with an InvokeCompletedEventArgs. Errors are
            ' carried in that object rather than thrown to this caller.
            Me.InvokeAsync("BACTest3", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService}, Me.BACTest3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Connects the base class's completion callback to the public BACTest3Completed event. arg
        ''' carries the raw results array, any error, the cancelled flag and the user state.
        ''' </summary>
        Private Sub OnBACTest3OperationCompleted(ByVal arg As Object)
            ' BACTest3CompletedEvent is the backing delegate VB creates for the event. If no
            ' handler is attached, the reply is dropped and nothing else happens.
            If (Not (Me.BACTest3CompletedEvent) Is Nothing) Then
                ' The callback signature types arg as Object, so it is cast back to the
                ' InvokeCompletedEventArgs the base class passes in.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array is passed on unchanged, keeping the layout the blocking
                ' call unpacks: element 0 is the return value and element 1 is bPass.
                RaiseEvent BACTest3Completed(Me, New BACTest3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BACTest4 has the same signature and reply layout as BACTest3. Only the operation name
        ''' and action differ, so the same arguments reach a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest4", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest4(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean) As Boolean
            ' Indices match BACTest3: bPass is sent at index 13 of this 21-element array and read
            ' back from element 1 of the results.
            Dim results() As Object = Me.Invoke("BACTest4", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService})
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of BACTest4, to be finished with EndBACTest4 and the returned
        ''' IAsyncResult. bPass is only sent here; its returned value is read in the End call.
        ''' </summary>
        Public Function BeginBACTest4(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BACTest4", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the BACTest4 reply arrives, then returns element 0 and writes element 1
        ''' into bPass.
        ''' </summary>
        Public Function EndBACTest4(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload below with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub BACTest4Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean)
            Me.BACTest4Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the BACTest3Async pattern but uses its own delegate field and event, so a
        ''' BACTest4 reply raises only BACTest4Completed.
        ''' </summary>
        Public Overloads Sub BACTest4Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal userState As Object)
            ' The delegate is created lazily, once per instance, as for BACTest3.
            If (Me.BACTest4OperationCompleted Is Nothing) Then
                Me.BACTest4OperationCompleted = AddressOf Me.OnBACTest4OperationCompleted
            End If
            Me.InvokeAsync("BACTest4", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService}, Me.BACTest4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises BACTest4Completed only when a handler is attached. The results, error,
        ''' cancellation flag and user state are passed through untouched.
        ''' </summary>
        Private Sub OnBACTest4OperationCompleted(ByVal arg As Object)
            If (Not (Me.BACTest4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BACTest4Completed(Me, New BACTest4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BACTest5 adds bANPR and Tag after bService, and every earlier parameter keeps the
        ''' BACTest3 order. The request array grows from 21 to 23 elements, and bPass stays at index
        ''' 13.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest5", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest5(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String) As Boolean
            ' bANPR and Tag must be the last two elements, because that is where the signature
            ' declares them.
            Dim results() As Object = Me.Invoke("BACTest5", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag})
            ' The two extra inputs do not change the reply layout. bANPR and Tag are ByVal and are
            ' not returned, so element 1 is still bPass.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of BACTest5, with the same 23-element layout. The callback and asyncState
        ''' follow the operation arguments and are not sent to the server.
        ''' </summary>
        Public Function BeginBACTest5(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BACTest5", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pairs with BeginBACTest5. It waits for the reply, then returns element 0 and sets bPass
        ''' from element 1.
        ''' </summary>
        Public Function EndBACTest5(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state, so handlers of BACTest5Completed receive
        ''' Nothing as UserState.
        ''' </summary>
        Public Overloads Sub BACTest5Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String)
            Me.BACTest5Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based BACTest5 call. The cached delegate routes the reply to
        ''' OnBACTest5OperationCompleted.
        ''' </summary>
        Public Overloads Sub BACTest5Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal userState As Object)
            ' The delegate is created once per instance on first use and reused afterwards.
            If (Me.BACTest5OperationCompleted Is Nothing) Then
                Me.BACTest5OperationCompleted = AddressOf Me.OnBACTest5OperationCompleted
            End If
            ' The argument array must stay identical to the blocking BACTest5 array, including
            ' bANPR and Tag at the end.
            Me.InvokeAsync("BACTest5", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag}, Me.BACTest5OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class callback argument and raises BACTest5Completed. If no handler is
        ''' attached, the outcome is dropped.
        ''' </summary>
        Private Sub OnBACTest5OperationCompleted(ByVal arg As Object)
            If (Not (Me.BACTest5CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BACTest5Completed(Me, New BACTest5CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BACTest6 inserts nCustomerID as the third argument, which shifts every later request
        ''' element by one. bPass moves to index 14, and the array now has 24 elements. In the
        ''' reply, bPass stays at element 1, because results hold only the return value and ByRef
        ''' outputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest6", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest6(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String) As Boolean
            ' When editing, check this array against the signature. An argument placed out of
            ' order is written under another parameter's element name.
            Dim results() As Object = Me.Invoke("BACTest6", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag})
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of BACTest6, with nCustomerID third, as in the blocking call. bPass is sent
        ''' but not updated here.
        ''' </summary>
        Public Function BeginBACTest6(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BACTest6", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits on the IAsyncResult from BeginBACTest6, then returns element 0 and writes element
        ''' 1 into bPass.
        ''' </summary>
        Public Function EndBACTest6(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state to the full overload below.
        ''' </summary>
        Public Overloads Sub BACTest6Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String)
            Me.BACTest6Async(email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based BACTest6 call. It shares no delegate or event with the earlier operations.
        ''' </summary>
        Public Overloads Sub BACTest6Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal userState As Object)
            ' The delegate is created lazily and reused for every later BACTest6Async call on this
            ' instance.
            If (Me.BACTest6OperationCompleted Is Nothing) Then
                Me.BACTest6OperationCompleted = AddressOf Me.OnBACTest6OperationCompleted
            End If
            ' The array matches the blocking BACTest6 layout, with nCustomerID at index 2 and Tag
            ' last.
            Me.InvokeAsync("BACTest6", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag}, Me.BACTest6OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises BACTest6Completed with the raw results only when a handler is attached. An error
        ''' or cancellation is passed through in the arguments, not thrown.
        ''' </summary>
        Private Sub OnBACTest6OperationCompleted(ByVal arg As Object)
            If (Not (Me.BACTest6CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BACTest6Completed(Me, New BACTest6CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BACTest7 removes bPass and adds PollGuid as the last argument. With no ByRef parameter
        ''' left, the reply carries only the Boolean return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest7", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest7(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String) As Boolean
            ' The array has 24 elements, like BACTest6. bPassive at index 13 is now followed
            ' directly by nLifeStyleID, and PollGuid sits at index 23.
            Dim results() As Object = Me.Invoke("BACTest7", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid})
            ' Only element 0 is read. Callers that used bPass from BACTest6 get no pass value from
            ' this operation.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of BACTest7. Its array must match the blocking call's layout, with PollGuid
        ''' last.
        ''' </summary>
        Public Function BeginBACTest7(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BACTest7", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unlike the earlier End methods, this one has no bPass parameter. It waits for the reply
        ''' and returns element 0.
        ''' </summary>
        Public Function EndBACTest7(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards the call with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub BACTest7Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String)
            ' PollGuid comes just before the trailing Nothing, which fills the userState parameter
            ' of the overload being called.
            Me.BACTest7Async(email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, Nothing)
        End Sub
        
    End Class
    
End Namespace
