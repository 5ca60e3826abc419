' Client-side calls to a SOAP web service, with each remote operation offered as a blocking
' method, a Begin/End pair and, for most operations, an event-based Async method. Every path packs
' the arguments into an object array in signature order and hands it, with the operation name, to
' the SoapHttpClientProtocol base, which sends a wrapped literal SOAP request and gives back the
' response values as an object array. The blocking and End methods read the return value from
' index 0 and any ByRef outputs from the indexes after it. Async calls reuse one lazily created
' callback delegate per operation, which turns the base's completion data into a typed event.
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
        ''' Completion events named for further service operations; none of them is raised by the
        ''' code in this file.
        ''' </summary>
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
        
        ''' <summary>
        ''' The SOAPAction and namespaces must match what the service publishes; Literal with
        ''' Wrapped means the request body is one element named after the operation, with each
        ''' parameter as a child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Upload", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Upload(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String) As String
            ' The base looks up this method by the name string to read its SOAP attribute, so
            ' renaming the method without changing the string breaks the call; the call blocks
            ' until the response arrives, and a SOAP fault is thrown as a SoapException.
            Dim results() As Object = Me.Invoke("Upload", New Object() {email, pwd, File, FileContent})
            ' The return value is always at index 0; if the response carries no value, CType turns
            ' Nothing into a Nothing string rather than failing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking; the callback runs when the response arrives,
        ''' and the returned IAsyncResult must be passed to EndUpload to get the result.
        ''' </summary>
        Public Function BeginUpload(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Upload", New Object() {email, pwd, File, FileContent}, callback, asyncState)
        End Function
        
        Public Function EndUpload(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke waits if the call has not finished yet and rethrows any error from the
            ' request, so failures surface here rather than in Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState leaves the handler unable to tell this call apart from
        ''' other outstanding Upload calls.
        ''' </summary>
        Public Overloads Sub UploadAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String)
            Me.UploadAsync(email, pwd, File, FileContent, Nothing)
        End Sub
        
        Public Overloads Sub UploadAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal userState As Object)
            ' The delegate is created on first use and reused by every later call from this
            ' instance.
            If (Me.UploadOperationCompleted Is Nothing) Then
                Me.UploadOperationCompleted = AddressOf Me.OnUploadOperationCompleted
            End If
            ' InvokeAsync returns at once; on completion the base calls the delegate through the
            ' synchronization context captured at the start, so UI code gets the event on its own
            ' thread.
            Me.InvokeAsync("Upload", New Object() {email, pwd, File, FileContent}, Me.UploadOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadOperationCompleted(ByVal arg As Object)
            ' UploadCompletedEvent is the backing field Visual Basic generates for the event;
            ' testing it skips building event arguments when no handler is attached.
            If (Not (Me.UploadCompletedEvent) Is Nothing) Then
                ' The base always supplies an InvokeCompletedEventArgs here, so the cast does not
                ' fail for calls started by UploadAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on as the untyped object array, together with any error and
                ' the cancel flag; turning it into a typed value is left to the event-argument
                ' type.
                RaiseEvent UploadCompleted(Me, New UploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP attribute ties this method to the ValidateSubject operation in the service
        ''' namespace, with the same literal, wrapped body layout as the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ValidateSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateSubject(ByVal email As String, ByVal pwd As String, ByVal PinID As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef Subject As String, ByRef FirstName As String, ByRef LastName As String, ByRef bInactive As Boolean, ByVal nSTKiosk As Integer) As Boolean
            ' The ByRef arguments are sent in the request as well, so whatever values the caller
            ' holds in them go to the service in signature order.
            Dim results() As Object = Me.Invoke("ValidateSubject", New Object() {email, pwd, PinID, nDeviceID, nSubjectID, Subject, FirstName, LastName, bInactive, nSTKiosk})
            ' Outputs follow the return value in declaration order: index 1 is nSubjectID, 2 is
            ' Subject, 3 is FirstName, 4 is LastName and 5 is bInactive; reordering these lines
            ' would put values into the wrong variables.
            nSubjectID = CType(results(1),Integer)
            Subject = CType(results(2),String)
            FirstName = CType(results(3),String)
            LastName = CType(results(4),String)
            bInactive = CType(results(5),Boolean)
            ' A missing return value becomes False through CType, which looks the same as a
            ' service reply of False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Output parameters are ByVal here because a Begin call cannot write back to them; their
        ''' values are only sent, and the outputs come back through EndValidateSubject.
        ''' </summary>
        Public Function BeginValidateSubject(ByVal email As String, ByVal pwd As String, ByVal PinID As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal FirstName As String, ByVal LastName As String, ByVal bInactive As Boolean, ByVal nSTKiosk As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ValidateSubject", New Object() {email, pwd, PinID, nDeviceID, nSubjectID, Subject, FirstName, LastName, bInactive, nSTKiosk}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginValidateSubject; it reads the same index layout
        ''' as ValidateSubject, 0 for the result and 1 to 5 for the outputs.
        ''' </summary>
        Public Function EndValidateSubject(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef Subject As String, ByRef FirstName As String, ByRef LastName As String, ByRef bInactive As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            Subject = CType(results(2),String)
            FirstName = CType(results(3),String)
            LastName = CType(results(4),String)
            bInactive = CType(results(5),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ValidateSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal PinID As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal FirstName As String, ByVal LastName As String, ByVal bInactive As Boolean, ByVal nSTKiosk As Integer)
            Me.ValidateSubjectAsync(email, pwd, PinID, nDeviceID, nSubjectID, Subject, FirstName, LastName, bInactive, nSTKiosk, Nothing)
        End Sub
        
        ''' <summary>
        ''' The event-based form also takes the outputs ByVal, so their returned values are only in
        ''' the untyped Results array carried by the completion event.
        ''' </summary>
        Public Overloads Sub ValidateSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal PinID As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal FirstName As String, ByVal LastName As String, ByVal bInactive As Boolean, ByVal nSTKiosk As Integer, ByVal userState As Object)
            If (Me.ValidateSubjectOperationCompleted Is Nothing) Then
                Me.ValidateSubjectOperationCompleted = AddressOf Me.OnValidateSubjectOperationCompleted
            End If
            Me.InvokeAsync("ValidateSubject", New Object() {email, pwd, PinID, nDeviceID, nSubjectID, Subject, FirstName, LastName, bInactive, nSTKiosk}, Me.ValidateSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs for each finished ValidateSubjectAsync call; when no handler is attached, the
        ''' result is dropped.
        ''' </summary>
        Private Sub OnValidateSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidateSubjectCompleted(Me, New ValidateSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP attribute ties this method to the isEnrolledSTKiosk operation; the method name
        ''' string passed to the base must stay identical to the method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/isEnrolledSTKiosk", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isEnrolledSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bFinger As Boolean, ByRef bImage As Boolean, ByRef bVoice As Boolean, ByVal nScanner As Integer) As Boolean
            ' bFinger, bImage and bVoice are sent with the caller's current values and then
            ' overwritten from the response.
            Dim results() As Object = Me.Invoke("isEnrolledSTKiosk", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner})
            ' Index 1 is bFinger, 2 is bImage and 3 is bVoice; any value missing from the response
            ' becomes False.
            bFinger = CType(results(1),Boolean)
            bImage = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginisEnrolledSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("isEnrolledSTKiosk", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same layout as isEnrolledSTKiosk once the Begin call completes, and rethrows
        ''' any request error.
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
            If (Me.isEnrolledSTKioskOperationCompleted Is Nothing) Then
                Me.isEnrolledSTKioskOperationCompleted = AddressOf Me.OnisEnrolledSTKioskOperationCompleted
            End If
            Me.InvokeAsync("isEnrolledSTKiosk", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner}, Me.isEnrolledSTKioskOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises isEnrolledSTKioskCompleted with the raw results only when a handler is attached.
        ''' </summary>
        Private Sub OnisEnrolledSTKioskOperationCompleted(ByVal arg As Object)
            If (Not (Me.isEnrolledSTKioskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent isEnrolledSTKioskCompleted(Me, New isEnrolledSTKioskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the two credential arguments and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Validate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Validate(ByVal email As String, ByVal pwd As String) As String
            ' The two-element array must keep email before pwd to match the parameter order the
            ' base serializes.
            Dim results() As Object = Me.Invoke("Validate", New Object() {email, pwd})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginValidate(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Validate", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        Public Function EndValidate(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ValidateAsync(ByVal email As String, ByVal pwd As String)
            Me.ValidateAsync(email, pwd, Nothing)
        End Sub
        
        Public Overloads Sub ValidateAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            If (Me.ValidateOperationCompleted Is Nothing) Then
                Me.ValidateOperationCompleted = AddressOf Me.OnValidateOperationCompleted
            End If
            ' Uses the same lazily created delegate pattern, so one handler instance serves every
            ' Validate call on this client.
            Me.InvokeAsync("Validate", New Object() {email, pwd}, Me.ValidateOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidateCompleted(Me, New ValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP attribute ties this method to the ValidateCustomerID operation; it returns an
        ''' Integer instead of a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ValidateCustomerID", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateCustomerID(ByVal email As String, ByVal pwd As String) As Integer
            Dim results() As Object = Me.Invoke("ValidateCustomerID", New Object() {email, pwd})
            ' A missing return value becomes 0 through CType, which cannot be told apart from a
            ' service reply of 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginValidateCustomerID(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ValidateCustomerID", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        Public Function EndValidateCustomerID(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same conversion as the blocking form, so 0 also results here when the response holds
            ' no value.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ValidateCustomerIDAsync(ByVal email As String, ByVal pwd As String)
            Me.ValidateCustomerIDAsync(email, pwd, Nothing)
        End Sub
        
        Public Overloads Sub ValidateCustomerIDAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            If (Me.ValidateCustomerIDOperationCompleted Is Nothing) Then
                Me.ValidateCustomerIDOperationCompleted = AddressOf Me.OnValidateCustomerIDOperationCompleted
            End If
            ' Completion goes through OnValidateCustomerIDOperationCompleted, which raises
            ' ValidateCustomerIDCompleted.
            Me.InvokeAsync("ValidateCustomerID", New Object() {email, pwd}, Me.ValidateCustomerIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateCustomerIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateCustomerIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidateCustomerIDCompleted(Me, New ValidateCustomerIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP attribute ties this method to the UpdateDefaultEmail operation; unlike the
        ''' others in this file, it has only the blocking and Begin/End forms.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateDefaultEmail", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' nDeviceID goes as the third element, after the credentials, matching the signature
            ' order.
            Dim results() As Object = Me.Invoke("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID})
            ' A missing return value becomes False, the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts UpdateDefaultEmail without blocking; the IAsyncResult it returns is what
        ''' EndUpdateDefaultEmail needs.
        ''' </summary>
        Public Function BeginUpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        Public Function EndUpdateDefaultEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks if the call is still running, and rethrows any SOAP fault or transport error
            ' from the request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
