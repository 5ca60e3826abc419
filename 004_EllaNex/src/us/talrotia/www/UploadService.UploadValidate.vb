' A client-side proxy for a SOAP web service that offers each remote operation three ways: a
' blocking call, a Begin/End pair built on IAsyncResult, and an ...Async method that reports back
' through a Completed event. Every path hands an argument array to the SoapHttpClientProtocol base
' class, which sends it as a wrapped, literal, document-style message named by the method and the
' namespaces in each SoapDocumentMethodAttribute. The reply comes back as an Object array. Slot 0
' holds the return value and the later slots hold the ByRef outputs in declaration order, and the
' wrappers unpack these by position. For the event path, each operation keeps one lazily created
' callback field, which routes completion to a private On...OperationCompleted method that raises
' the event only when it has a subscriber.
Option Strict On
Option Explicit On


Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callers of the event-based ...Async methods get their results only by subscribing here,
        ''' because, as the On...OperationCompleted methods below show, a completion with no
        ''' subscriber is dropped along with any error it carried.
        ''' </summary>
        Public Event BACTest6Completed As BACTest6CompletedEventHandler
        
        Public Event BACTest7Completed As BACTest7CompletedEventHandler
        
        Public Event BACTest8Completed As BACTest8CompletedEventHandler
        
        Public Event BACTest9Completed As BACTest9CompletedEventHandler
        
        Public Event CheckMissedCompleted As CheckMissedCompletedEventHandler
        
        Public Event CheckMissed2Completed As CheckMissed2CompletedEventHandler
        
        Public Event AddFingerScan2Completed As AddFingerScan2CompletedEventHandler
        
        Public Event AddVoiceTemplateCompleted As AddVoiceTemplateCompletedEventHandler
        
        Public Event DeleteVoiceTemplatesCompleted As DeleteVoiceTemplatesCompletedEventHandler
        
        Public Event GetAllPhrasesCompleted As GetAllPhrasesCompletedEventHandler
        
        Public Event GetVoiceEnrolledSTCompleted As GetVoiceEnrolledSTCompletedEventHandler
        
        Public Event GetOfficersCompleted As GetOfficersCompletedEventHandler
        
        Public Event Get2HrBACOptionCompleted As Get2HrBACOptionCompletedEventHandler
        
        Public Event Update2HrBACOptionCompleted As Update2HrBACOptionCompletedEventHandler
        
        Public Event UpdateBACEmailOptionCompleted As UpdateBACEmailOptionCompletedEventHandler
        
        Public Event GetBACEmailOptionCompleted As GetBACEmailOptionCompletedEventHandler
        
        Public Event LoadSTHomeLogRequestCompleted As LoadSTHomeLogRequestCompletedEventHandler
        
        Public Event RebootErrorCompleted As RebootErrorCompletedEventHandler
        
        Public Event RebootErrorMsgCompleted As RebootErrorMsgCompletedEventHandler
        
        Public Event UpdateMissedEmailOptionCompleted As UpdateMissedEmailOptionCompletedEventHandler
        
        Public Event GetMissedEmailOptionCompleted As GetMissedEmailOptionCompletedEventHandler
        
        Public Event UnAssignWatchCompleted As UnAssignWatchCompletedEventHandler
        
        Public Event GetWatchAssignmentsCompleted As GetWatchAssignmentsCompletedEventHandler
        
        Public Event RandomUARequiredCompleted As RandomUARequiredCompletedEventHandler
        
        Public Event AlertMsgCompleted As AlertMsgCompletedEventHandler
        
        Public Event GetBreathalyzersCompleted As GetBreathalyzersCompletedEventHandler
        
        Public Event ChangeAssociationCompleted As ChangeAssociationCompletedEventHandler
        
        Public Event ChangeActivationCompleted As ChangeActivationCompletedEventHandler
        
        Public Event GetActivationForUnitCompleted As GetActivationForUnitCompletedEventHandler
        
        Public Event GetActivationsForCustomerCompleted As GetActivationsForCustomerCompletedEventHandler
        
        Public Event KioskNextUploadCompleted As KioskNextUploadCompletedEventHandler
        
        Public Event KioskLogRequestCompleted As KioskLogRequestCompletedEventHandler
        
        ''' <summary>
        ''' Invoke finds this attribute through the method name string it is given, so the Function
        ''' name and the "Upload" literal inside it must stay the same, and the action and
        ''' namespaces must match what the server expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Upload", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Upload(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String) As String
            ' Blocks until the reply arrives and throws on a SOAP fault or transport failure, so
            ' no result array is ever unpacked after a failed call.
            Dim results() As Object = Me.Invoke("Upload", New Object() {email, pwd, File, FileContent})
            ' Slot 0 is the string return value; a Nothing in that slot stays Nothing after CType,
            ' so callers must allow for a null result.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginUpload(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once with the same four inputs as Upload; the IAsyncResult must later be
            ' passed to EndUpload to collect the reply.
            Return Me.BeginInvoke("Upload", New Object() {email, pwd, File, FileContent}, callback, asyncState)
        End Function
        
        Public Function EndUpload(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke waits if the call is still running and rethrows any error raised during
            ' it, so failures surface here and not in the callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UploadAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String)
            ' Delegates with a Nothing userState, so a handler cannot tell this call apart from
            ' others through UserState.
            Me.UploadAsync(email, pwd, File, FileContent, Nothing)
        End Sub
        
        Public Overloads Sub UploadAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal userState As Object)
            ' The delegate is created on the first call only and reused afterwards, so every
            ' Upload completion goes through the same handler.
            If (Me.UploadOperationCompleted Is Nothing) Then
                Me.UploadOperationCompleted = AddressOf Me.OnUploadOperationCompleted
            End If
            ' Returns without waiting; the base class later calls the stored delegate with an
            ' InvokeCompletedEventArgs, and userState is carried through to it unchanged.
            Me.InvokeAsync("Upload", New Object() {email, pwd, File, FileContent}, Me.UploadOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadOperationCompleted(ByVal arg As Object)
            ' Testing the event's backing delegate field skips building the args when nobody
            ' listens, which also means an error from the call is silently lost in that case.
            If (Not (Me.UploadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, Error, Cancelled flag and UserState are handed over
                ' as-is; the typed args class exposes them to the handler.
                RaiseEvent UploadCompleted(Me, New UploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The seven ByRef parameters are both sent and received: their current values go out in
        ''' the request, and the server's values replace them on return.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ValidateSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateSubject(ByVal email As String, ByVal pwd As String, ByVal PinID As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef Subject As String, ByRef FirstName As String, ByRef LastName As String, ByRef bInactive As Boolean, ByRef nSTKiosk As Integer, ByRef bfinger As Boolean) As Boolean
            ' The request array keeps the exact parameter order of the signature, with all eleven
            ' values including the ByRef ones, because the wrapped message is built by position.
            Dim results() As Object = Me.Invoke("ValidateSubject", New Object() {email, pwd, PinID, nDeviceID, nSubjectID, Subject, FirstName, LastName, bInactive, nSTKiosk, bfinger})
            ' Slots 1 to 7 map in order to the ByRef parameters. For example, a reply of {True,
            ' 42, "S", "Ann", "Lee", False, 3, True} sets nSubjectID=42, Subject="S", nSTKiosk=3,
            ' bfinger=True and returns True; a Nothing slot becomes 0 or False through CType.
            nSubjectID = CType(results(1),Integer)
            Subject = CType(results(2),String)
            FirstName = CType(results(3),String)
            LastName = CType(results(4),String)
            bInactive = CType(results(5),Boolean)
            nSTKiosk = CType(results(6),Integer)
            bfinger = CType(results(7),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The ByRef inputs are taken ByVal here because this step only sends them; their returned
        ''' values come from EndValidateSubject.
        ''' </summary>
        Public Function BeginValidateSubject(ByVal email As String, ByVal pwd As String, ByVal PinID As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal FirstName As String, ByVal LastName As String, ByVal bInactive As Boolean, ByVal nSTKiosk As Integer, ByVal bfinger As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ValidateSubject", New Object() {email, pwd, PinID, nDeviceID, nSubjectID, Subject, FirstName, LastName, bInactive, nSTKiosk, bfinger}, callback, asyncState)
        End Function
        
        Public Function EndValidateSubject(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef Subject As String, ByRef FirstName As String, ByRef LastName As String, ByRef bInactive As Boolean, ByRef nSTKiosk As Integer, ByRef bfinger As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same slot mapping as the blocking call, so the two unpacking blocks must change
            ' together if the reply shape changes.
            nSubjectID = CType(results(1),Integer)
            Subject = CType(results(2),String)
            FirstName = CType(results(3),String)
            LastName = CType(results(4),String)
            bInactive = CType(results(5),Boolean)
            nSTKiosk = CType(results(6),Integer)
            bfinger = CType(results(7),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ValidateSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal PinID As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal FirstName As String, ByVal LastName As String, ByVal bInactive As Boolean, ByVal nSTKiosk As Integer, ByVal bfinger As Boolean)
            Me.ValidateSubjectAsync(email, pwd, PinID, nDeviceID, nSubjectID, Subject, FirstName, LastName, bInactive, nSTKiosk, bfinger, Nothing)
        End Sub
        
        Public Overloads Sub ValidateSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal PinID As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal FirstName As String, ByVal LastName As String, ByVal bInactive As Boolean, ByVal nSTKiosk As Integer, ByVal bfinger As Boolean, ByVal userState As Object)
            ' Lazy, one-time creation of the completion delegate, as in UploadAsync.
            If (Me.ValidateSubjectOperationCompleted Is Nothing) Then
                Me.ValidateSubjectOperationCompleted = AddressOf Me.OnValidateSubjectOperationCompleted
            End If
            ' Only the initial values are sent; the server's outputs reach the caller solely
            ' through the Results inside ValidateSubjectCompletedEventArgs, since there are no
            ' ByRef parameters here to fill.
            Me.InvokeAsync("ValidateSubject", New Object() {email, pwd, PinID, nDeviceID, nSubjectID, Subject, FirstName, LastName, bInactive, nSTKiosk, bfinger}, Me.ValidateSubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateSubjectOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached; otherwise the reply is
            ' discarded.
            If (Not (Me.ValidateSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidateSubjectCompleted(Me, New ValidateSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' nScanner is an input only, while bFinger, bImage and bVoice are sent and overwritten by
        ''' the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/isEnrolledSTKiosk", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isEnrolledSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bFinger As Boolean, ByRef bImage As Boolean, ByRef bVoice As Boolean, ByVal nScanner As Integer) As Boolean
            ' nScanner is sent as the seventh element but has no result slot, so the reply has
            ' four entries: the return value and then the three flags.
            Dim results() As Object = Me.Invoke("isEnrolledSTKiosk", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner})
            ' For example, a reply of {True, True, False, True} gives bFinger=True, bImage=False,
            ' bVoice=True and returns True.
            bFinger = CType(results(1),Boolean)
            bImage = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginisEnrolledSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("isEnrolledSTKiosk", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Only the three flags come back here; nScanner has no output and so is absent from the
        ''' End signature.
        ''' </summary>
        Public Function EndisEnrolledSTKiosk(ByVal asyncResult As System.IAsyncResult, ByRef bFinger As Boolean, ByRef bImage As Boolean, ByRef bVoice As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bFinger = CType(results(1),Boolean)
            bImage = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub isEnrolledSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer)
            Me.isEnrolledSTKioskAsync(email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner, Nothing)
        End Sub
        
        Public Overloads Sub isEnrolledSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer, ByVal userState As Object)
            ' Lazy, one-time creation of the completion delegate, shared by every
            ' isEnrolledSTKioskAsync call.
            If (Me.isEnrolledSTKioskOperationCompleted Is Nothing) Then
                Me.isEnrolledSTKioskOperationCompleted = AddressOf Me.OnisEnrolledSTKioskOperationCompleted
            End If
            ' The flags are sent with their current values; the returned flags are available only
            ' from the event args.
            Me.InvokeAsync("isEnrolledSTKiosk", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner}, Me.isEnrolledSTKioskOperationCompleted, userState)
        End Sub
        
        Private Sub OnisEnrolledSTKioskOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached.
            If (Not (Me.isEnrolledSTKioskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent isEnrolledSTKioskCompleted(Me, New isEnrolledSTKioskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Validate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Validate(ByVal email As String, ByVal pwd As String) As String
            ' The smallest operation here: two inputs and a single string reply in slot 0, with no
            ' ByRef outputs.
            Dim results() As Object = Me.Invoke("Validate", New Object() {email, pwd})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginValidate(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pair with EndValidate, giving it this IAsyncResult to obtain the string reply.
            Return Me.BeginInvoke("Validate", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        Public Function EndValidate(ByVal asyncResult As System.IAsyncResult) As String
            ' Waits for completion if needed and rethrows any error from the call before returning
            ' slot 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ValidateAsync(ByVal email As String, ByVal pwd As String)
            ' Passes a Nothing userState, like the other single-call overloads.
            Me.ValidateAsync(email, pwd, Nothing)
        End Sub
        
        Public Overloads Sub ValidateAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' The delegate is created once and then reused for every Validate completion.
            If (Me.ValidateOperationCompleted Is Nothing) Then
                Me.ValidateOperationCompleted = AddressOf Me.OnValidateOperationCompleted
            End If
            ' The completion is routed to OnValidateOperationCompleted through the stored
            ' delegate, with userState passed through unchanged.
            Me.InvokeAsync("Validate", New Object() {email, pwd}, Me.ValidateOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
