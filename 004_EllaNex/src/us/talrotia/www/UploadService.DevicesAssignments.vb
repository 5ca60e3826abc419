' Client-side SOAP calls for an upload service: uploading file content, registering devices,
' changing and checking a per-device password, and creating assignments that tie a device to a
' subject with schedule, time and time zone values. Each operation follows one shape: a
' synchronous method whose attribute holds the SOAP action and the wrapped literal namespaces, a
' Begin/End pair for the IAsyncResult pattern, and a pair of Async overloads that report through a
' private completion callback and a Completed event. Every Begin and Async member reaches the wire
' by passing the synchronous method's name as a string to BeginInvoke or InvokeAsync, so that
' method's attribute and parameter list drive serialization for all three calling styles. A
' response comes back as an Object array whose slot 0 is the return value and slot 1, where the
' operation has a ByRef parameter, the value sent back for it.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploadData", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByRef strResult As String) As String
            ' Invoke looks up the UploadData method by name and serializes this array against its
            ' parameter list by position, so the five values must stay in signature order.
            ' strResult is sent too, because a ByRef parameter is treated as in/out and appears in
            ' both the request and the reply.
            Dim results() As Object = Me.Invoke("UploadData", New Object() {email, pwd, File, FileContent, strResult})
            ' results(1) maps to the first and only ByRef parameter, so whatever value the caller
            ' passed in strResult is replaced by the one in the response before the function
            ' returns.
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginUploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' strResult is ByVal here because nothing can be written back until the reply arrives,
            ' so it is only sent. The IAsyncResult returned must later be handed to EndUploadData
            ' to read the outcome.
            Return Me.BeginInvoke("UploadData", New Object() {email, pwd, File, FileContent, strResult}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploadData(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            ' EndInvoke waits for the call to finish if it has not yet, then returns the same
            ' array shape the synchronous call gets, so the slot mapping below matches UploadData
            ' exactly.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String)
            ' Passing Nothing as userState means UploadDataCompleted handlers receive Nothing in
            ' UserState and cannot tell overlapping calls apart through it.
            Me.UploadDataAsync(email, pwd, File, FileContent, strResult, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal userState As Object)
            ' The delegate is built on the first async call and then reused, so every later
            ' UploadDataAsync on this instance routes its completion through the same callback.
            If (Me.UploadDataOperationCompleted Is Nothing) Then
                Me.UploadDataOperationCompleted = AddressOf Me.OnUploadDataOperationCompleted
            End If
            ' InvokeAsync returns at once; when the reply or a failure arrives, the delegate is
            ' called with an InvokeCompletedEventArgs carrying the results, the error, the cancel
            ' flag and the userState given here, posted through the synchronization context
            ' captured when the call started.
            Me.InvokeAsync("UploadData", New Object() {email, pwd, File, FileContent, strResult}, Me.UploadDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The arg parameter is typed Object to fit the SendOrPostCallback shape that InvokeAsync
        ''' expects.
        ''' </summary>
        Private Sub OnUploadDataOperationCompleted(ByVal arg As Object)
            ' UploadDataCompletedEvent is the backing field VB creates for the UploadDataCompleted
            ' event; it is Nothing when no handler is attached, and then the outcome, including
            ' any error, is dropped without anything being raised.
            If (Not (Me.UploadDataCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always passing an InvokeCompletedEventArgs to
                ' this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so handlers see
                ' the service's raw result array and any failure through the typed event args.
                RaiseEvent UploadDataCompleted(Me, New UploadDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploadDataSTHome", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByRef strResult As String) As String
            ' nDeviceID sits third, between the credentials and the file name, to match
            ' UploadDataSTHome's signature; reordering the array without changing the signature
            ' would send values under the wrong element names.
            Dim results() As Object = Me.Invoke("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult})
            ' As in UploadData, strResult is the only ByRef parameter, so it is read from
            ' results(1) even though nDeviceID comes before it in the request.
            strResult = CType(results(1),String)
            ' The String return value is passed straight through from results(0).
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginUploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke uses the UploadDataSTHome metadata by name, so this array must hold the
            ' same six values in the same order as the synchronous call.
            Return Me.BeginInvoke("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploadDataSTHome(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            ' EndInvoke returns the reply array once the call tied to asyncResult has finished.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' strResult is filled only here, since BeginUploadDataSTHome took it ByVal.
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDataSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String)
            ' Forwards with a Nothing userState, so completion handlers cannot use UserState to
            ' identify this call.
            Me.UploadDataSTHomeAsync(email, pwd, nDeviceID, File, FileContent, strResult, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDataSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate on the first async UploadDataSTHome
            ' call.
            If (Me.UploadDataSTHomeOperationCompleted Is Nothing) Then
                Me.UploadDataSTHomeOperationCompleted = AddressOf Me.OnUploadDataSTHomeOperationCompleted
            End If
            ' The same six-value array as the synchronous call is sent, and the completion
            ' delegate receives the outcome later.
            Me.InvokeAsync("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult}, Me.UploadDataSTHomeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async UploadDataSTHome call completes, failed or cancelled ones included.
        ''' </summary>
        Private Sub OnUploadDataSTHomeOperationCompleted(ByVal arg As Object)
            ' With no handler attached to UploadDataSTHomeCompleted, the result and any error are
            ' silently discarded.
            If (Not (Me.UploadDataSTHomeCompletedEvent) Is Nothing) Then
                ' The cast depends on InvokeAsync passing InvokeCompletedEventArgs as the callback
                ' argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw outcome in the typed args so handlers can read the result without
                ' touching the Object array.
                RaiseEvent UploadDataSTHomeCompleted(Me, New UploadDataSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddDevice", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDevice(ByVal email As String, ByVal pwd As String, ByRef nDeviceID As Integer) As Boolean
            ' nDeviceID is ByRef, so the caller's current value is sent in the request and the
            ' reply carries a value back for it.
            Dim results() As Object = Me.Invoke("AddDevice", New Object() {email, pwd, nDeviceID})
            ' CType to Integer converts results(1) under VB rules, where a Nothing slot becomes 0,
            ' and the result overwrites the caller's nDeviceID.
            nDeviceID = CType(results(1),Integer)
            ' nDeviceID has already been updated before this Boolean is returned, whether it is
            ' True or False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddDevice(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nDeviceID is only sent here; the value the service returns for it is read in
            ' EndAddDevice.
            Return Me.BeginInvoke("AddDevice", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddDevice(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            ' EndInvoke waits for completion if needed and returns the two-slot reply array.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This is the first point on the Begin/End path where the caller sees the returned
            ' device ID.
            nDeviceID = CType(results(1),Integer)
            ' The Boolean from results(0) is returned unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Forwards with Nothing as userState.
            Me.AddDeviceAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Lazily creates the completion delegate that all async AddDevice calls on this
            ' instance share.
            If (Me.AddDeviceOperationCompleted Is Nothing) Then
                Me.AddDeviceOperationCompleted = AddressOf Me.OnAddDeviceOperationCompleted
            End If
            ' On this path the returned device ID reaches the caller only through the
            ' AddDeviceCompleted event args, since nDeviceID is ByVal here.
            Me.InvokeAsync("AddDevice", New Object() {email, pwd, nDeviceID}, Me.AddDeviceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for async AddDevice, called with an InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnAddDeviceOperationCompleted(ByVal arg As Object)
            ' Nothing happens if no handler has been attached to AddDeviceCompleted.
            If (Not (Me.AddDeviceCompletedEvent) Is Nothing) Then
                ' The cast assumes the argument InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result array, error, cancel flag and userState are passed on unchanged to
                ' handlers.
                RaiseEvent AddDeviceCompleted(Me, New AddDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddDevice2", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDevice2(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByRef nDeviceID As Integer) As Boolean
            ' nType goes before nDeviceID to match AddDevice2's signature; results(1) is still
            ' nDeviceID because it is the only ByRef parameter, and nType is never read back.
            Dim results() As Object = Me.Invoke("AddDevice2", New Object() {email, pwd, nType, nDeviceID})
            ' The caller's nDeviceID is replaced by the converted value from results(1), with a
            ' Nothing slot becoming 0.
            nDeviceID = CType(results(1),Integer)
            ' The Boolean from results(0) is returned after nDeviceID has been set.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddDevice2(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All four values are sent in signature order; nDeviceID is ByVal here, so its
            ' returned value waits for EndAddDevice2.
            Return Me.BeginInvoke("AddDevice2", New Object() {email, pwd, nType, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddDevice2(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            ' EndInvoke returns the reply array for the call tied to asyncResult.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The device ID sent back by the service is written into the caller's variable here.
            nDeviceID = CType(results(1),Integer)
            ' The Boolean from results(0) is returned unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddDevice2Async(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer)
            ' Forwards with Nothing as userState.
            Me.AddDevice2Async(email, pwd, nType, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddDevice2Async(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for async AddDevice2 calls.
            If (Me.AddDevice2OperationCompleted Is Nothing) Then
                Me.AddDevice2OperationCompleted = AddressOf Me.OnAddDevice2OperationCompleted
            End If
            ' The same four-value array as the synchronous call; the outcome arrives through
            ' AddDevice2Completed.
            Me.InvokeAsync("AddDevice2", New Object() {email, pwd, nType, nDeviceID}, Me.AddDevice2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for async AddDevice2.
        ''' </summary>
        Private Sub OnAddDevice2OperationCompleted(ByVal arg As Object)
            ' With no subscriber, the result and any error are dropped.
            If (Not (Me.AddDevice2CompletedEvent) Is Nothing) Then
                ' The cast assumes the InvokeCompletedEventArgs that InvokeAsync passes.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the raw outcome unchanged in the typed args for AddDevice2Completed
                ' handlers.
                RaiseEvent AddDevice2Completed(Me, New AddDevice2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddKioskDevice", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddKioskDevice(ByVal email As String, ByVal pwd As String, ByRef nDeviceID As Integer) As Boolean
            ' Same shape as AddDevice, with ByRef nDeviceID, but the operation name routes the
            ' request to the AddKioskDevice SOAP action.
            Dim results() As Object = Me.Invoke("AddKioskDevice", New Object() {email, pwd, nDeviceID})
            ' results(1) is the only ByRef value and replaces the caller's nDeviceID, with a
            ' Nothing slot becoming 0.
            nDeviceID = CType(results(1),Integer)
            ' Returned after nDeviceID has been updated.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddKioskDevice(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nDeviceID is only sent here; its returned value is read in EndAddKioskDevice.
            Return Me.BeginInvoke("AddKioskDevice", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddKioskDevice(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            ' EndInvoke returns the two-slot reply array once the call has finished.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the returned device ID back to the caller.
            nDeviceID = CType(results(1),Integer)
            ' The Boolean from results(0) is returned unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddKioskDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Forwards with Nothing as userState.
            Me.AddKioskDeviceAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddKioskDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for async AddKioskDevice calls.
            If (Me.AddKioskDeviceOperationCompleted Is Nothing) Then
                Me.AddKioskDeviceOperationCompleted = AddressOf Me.OnAddKioskDeviceOperationCompleted
            End If
            ' The returned device ID reaches the caller only through AddKioskDeviceCompleted on
            ' this path.
            Me.InvokeAsync("AddKioskDevice", New Object() {email, pwd, nDeviceID}, Me.AddKioskDeviceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for async AddKioskDevice.
        ''' </summary>
        Private Sub OnAddKioskDeviceOperationCompleted(ByVal arg As Object)
            ' Without a handler on AddKioskDeviceCompleted, nothing is raised and the outcome is
            ' lost.
            If (Not (Me.AddKioskDeviceCompletedEvent) Is Nothing) Then
                ' The cast depends on InvokeAsync supplying InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results, error, cancel flag and userState are handed to handlers
                ' unchanged.
                RaiseEvent AddKioskDeviceCompleted(Me, New AddKioskDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ChangeLORVOVIAPwd", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeLORVOVIAPwd(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' There are no ByRef parameters, so the reply has only the return slot and nDeviceID
            ' is sent but never updated.
            Dim results() As Object = Me.Invoke("ChangeLORVOVIAPwd", New Object() {email, pwd, nDeviceID})
            ' The Boolean from the service is returned as is.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginChangeLORVOVIAPwd(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three values are sent in the same order as the synchronous call.
            Return Me.BeginInvoke("ChangeLORVOVIAPwd", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndChangeLORVOVIAPwd(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke returns the reply array once the call has finished.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only slot 0 exists to read, since the operation returns no ByRef values.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ChangeLORVOVIAPwdAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Forwards with Nothing as userState.
            Me.ChangeLORVOVIAPwdAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ChangeLORVOVIAPwdAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Created once and shared by every async ChangeLORVOVIAPwd on this instance.
            If (Me.ChangeLORVOVIAPwdOperationCompleted Is Nothing) Then
                Me.ChangeLORVOVIAPwdOperationCompleted = AddressOf Me.OnChangeLORVOVIAPwdOperationCompleted
            End If
            ' The result arrives later through ChangeLORVOVIAPwdCompleted.
            Me.InvokeAsync("ChangeLORVOVIAPwd", New Object() {email, pwd, nDeviceID}, Me.ChangeLORVOVIAPwdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for async ChangeLORVOVIAPwd.
        ''' </summary>
        Private Sub OnChangeLORVOVIAPwdOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome is dropped.
            If (Not (Me.ChangeLORVOVIAPwdCompletedEvent) Is Nothing) Then
                ' The cast depends on the argument InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome unchanged in the typed args.
                RaiseEvent ChangeLORVOVIAPwdCompleted(Me, New ChangeLORVOVIAPwdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ValidateLORVOVIAPwd", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateLORVOVIAPwd(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal InputPwd As String) As Boolean
            ' InputPwd follows nDeviceID in the request, matching the signature; all four values
            ' are sent as given, with no check here.
            Dim results() As Object = Me.Invoke("ValidateLORVOVIAPwd", New Object() {email, pwd, nDeviceID, InputPwd})
            ' Only the Boolean in results(0) is read, since there are no ByRef parameters.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginValidateLORVOVIAPwd(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal InputPwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The four values are sent in the same order as the synchronous call.
            Return Me.BeginInvoke("ValidateLORVOVIAPwd", New Object() {email, pwd, nDeviceID, InputPwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValidateLORVOVIAPwd(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke returns the reply array for asyncResult.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The Boolean from results(0) is returned unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValidateLORVOVIAPwdAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal InputPwd As String)
            ' Forwards with Nothing as userState.
            Me.ValidateLORVOVIAPwdAsync(email, pwd, nDeviceID, InputPwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValidateLORVOVIAPwdAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal InputPwd As String, ByVal userState As Object)
            ' Created once and shared by every async ValidateLORVOVIAPwd on this instance.
            If (Me.ValidateLORVOVIAPwdOperationCompleted Is Nothing) Then
                Me.ValidateLORVOVIAPwdOperationCompleted = AddressOf Me.OnValidateLORVOVIAPwdOperationCompleted
            End If
            ' The result reaches handlers through ValidateLORVOVIAPwdCompleted.
            Me.InvokeAsync("ValidateLORVOVIAPwd", New Object() {email, pwd, nDeviceID, InputPwd}, Me.ValidateLORVOVIAPwdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for async ValidateLORVOVIAPwd.
        ''' </summary>
        Private Sub OnValidateLORVOVIAPwdOperationCompleted(ByVal arg As Object)
            ' Nothing is raised if no handler is attached, and the outcome is then lost.
            If (Not (Me.ValidateLORVOVIAPwdCompletedEvent) Is Nothing) Then
                ' The cast assumes the InvokeCompletedEventArgs that InvokeAsync passes.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome unchanged in the typed args.
                RaiseEvent ValidateLORVOVIAPwdCompleted(Me, New ValidateLORVOVIAPwdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean
            ' Seven values in signature order; TimeZone is the only String after the credentials
            ' and is sent as given, and nothing is written back because every parameter is ByVal.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone})
            ' The Boolean from results(0) is the whole result of the call.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The seven values are sent in the same order as the synchronous call.
            Return Me.BeginInvoke("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddSTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke returns the reply array once the call has finished.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only slot 0 is read.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String)
            ' Forwards with Nothing as userState.
            Me.AddSTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for async AddSTHomeAssignment calls.
            If (Me.AddSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignmentOperationCompleted = AddressOf Me.OnAddSTHomeAssignmentOperationCompleted
            End If
            ' Same seven-value array as the synchronous call; the outcome arrives through
            ' AddSTHomeAssignmentCompleted.
            Me.InvokeAsync("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, Me.AddSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for async AddSTHomeAssignment.
        ''' </summary>
        Private Sub OnAddSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome is dropped.
            If (Not (Me.AddSTHomeAssignmentCompletedEvent) Is Nothing) Then
                ' The cast depends on InvokeAsync supplying InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome unchanged in the typed args.
                RaiseEvent AddSTHomeAssignmentCompleted(Me, New AddSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment2", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer) As Boolean
            ' The array is AddSTHomeAssignment's seven values with nMode and nType appended; the
            ' operation name selects AddSTHomeAssignment2's metadata, so this nine-value array
            ' must match that signature and not the shorter one.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType})
            ' Only results(0) is read, since all parameters are ByVal.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The nine values are sent in the same order as the synchronous call.
            Return Me.BeginInvoke("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke returns the reply array for asyncResult.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The Boolean from results(0) is returned unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer)
            ' Forwards with Nothing as userState.
            Me.AddSTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for async AddSTHomeAssignment2 calls.
            If (Me.AddSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignment2OperationCompleted = AddressOf Me.OnAddSTHomeAssignment2OperationCompleted
            End If
            ' Same nine-value array as the synchronous call; the outcome arrives through
            ' AddSTHomeAssignment2Completed.
            Me.InvokeAsync("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType}, Me.AddSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for async AddSTHomeAssignment2.
        ''' </summary>
        Private Sub OnAddSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            ' Without a handler, nothing is raised.
            If (Not (Me.AddSTHomeAssignment2CompletedEvent) Is Nothing) Then
                ' The cast assumes the InvokeCompletedEventArgs that InvokeAsync passes.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome unchanged in the typed args.
                RaiseEvent AddSTHomeAssignment2Completed(Me, New AddSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment3", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean) As Boolean
            ' bSilentTest is appended after nType, making ten values that must follow
            ' AddSTHomeAssignment3's signature order; since none of them is ByRef, only the
            ' Boolean in results(0) is read back.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, bSilentTest})
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
