' Client-side SOAP calls to an upload web service for registering devices, changing and checking a
' per-device password, and creating or modifying scheduled assignments for a device. Each web
' method is exposed in three styles that share the same wire call: a blocking function built on
' Invoke, a Begin/End pair built on BeginInvoke and EndInvoke, and an event-based Async overload
' built on InvokeAsync. The event-based style keeps one completion delegate per operation in a
' field, assigns it on first use and reuses it afterwards, and routes the response through a
' private On...Completed handler that raises the matching public event. Every request packs its
' arguments into an object array whose order must match the service's parameter order. Each
' response comes back as an object array: element 0 is the method's return value, and for the
' device-registration methods element 1 is the device id the service hands back.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub UploadDataSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal userState As Object)
            ' The delegate is created only on the first async call and then reused, so every later
            ' call passes the same delegate instance to InvokeAsync.
            If (Me.UploadDataSTHomeOperationCompleted Is Nothing) Then
                Me.UploadDataSTHomeOperationCompleted = AddressOf Me.OnUploadDataSTHomeOperationCompleted
            End If
            ' InvokeAsync returns at once; when the response arrives, the base class calls the
            ' completion delegate, and userState comes back unchanged so the caller can tell
            ' overlapping calls apart.
            Me.InvokeAsync("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult}, Me.UploadDataSTHomeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async call finishes, whether it succeeded, failed or was cancelled; all
        ''' three outcomes travel inside arg rather than being thrown here.
        ''' </summary>
        Private Sub OnUploadDataSTHomeOperationCompleted(ByVal arg As Object)
            ' With no subscribers, nothing is built or raised and the response is dropped; attach
            ' the event handler before starting the call.
            If (Not (Me.UploadDataSTHomeCompletedEvent) Is Nothing) Then
                ' The base class hands over an InvokeCompletedEventArgs, so this cast holds for
                ' calls started through InvokeAsync; any other argument type would throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through as they are, so a
                ' failed call reaches subscribers as a non-null Error instead of as an exception
                ' on this thread.
                RaiseEvent UploadDataSTHomeCompleted(Me, New UploadDataSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddDevice", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDevice(ByVal email As String, ByVal pwd As String, ByRef nDeviceID As Integer) As Boolean
            ' Invoke blocks until the response arrives; a SOAP fault or transport failure is
            ' thrown as an exception, and then the caller's nDeviceID is left unchanged because
            ' the assignment below is never reached.
            Dim results() As Object = Me.Invoke("AddDevice", New Object() {email, pwd, nDeviceID})
            ' nDeviceID goes to the service and is then overwritten with what the service sends
            ' back; for example, passing 0 when the reply is {True, 42} leaves nDeviceID at 42 and
            ' returns True.
            nDeviceID = CType(results(1),Integer)
            ' Element 0 holds the service's Boolean result; a value that cannot convert to Boolean
            ' throws InvalidCastException.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddDevice(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nDeviceID is taken ByVal here, so the id the service assigns is only available
            ' through EndAddDevice.
            Return Me.BeginInvoke("AddDevice", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddDevice(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            ' The IAsyncResult must be the one returned by BeginAddDevice; EndInvoke waits if the
            ' call is still running and throws any fault the call produced.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same layout as the blocking form: element 1 is the returned device id, written into
            ' the caller's ByRef variable.
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Passing Nothing as userState means completion events from overlapping AddDevice
            ' calls cannot be told apart by their state.
            Me.AddDeviceAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Each operation has its own delegate field, so the AddDevice completion never
            ' triggers another operation's event.
            If (Me.AddDeviceOperationCompleted Is Nothing) Then
                Me.AddDeviceOperationCompleted = AddressOf Me.OnAddDeviceOperationCompleted
            End If
            ' The id returned by the service reaches subscribers only through
            ' AddDeviceCompletedEventArgs, because nDeviceID is passed by value here.
            Me.InvokeAsync("AddDevice", New Object() {email, pwd, nDeviceID}, Me.AddDeviceOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the returned flag and id from the event args built from
                ' invokeArgs.Results.
                RaiseEvent AddDeviceCompleted(Me, New AddDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddDevice2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDevice2(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByRef nDeviceID As Integer) As Boolean
            ' nType is inserted between pwd and nDeviceID, and that position must match the
            ' service's parameter order; only nDeviceID is ByRef, so it is still the second
            ' element of the response.
            Dim results() As Object = Me.Invoke("AddDevice2", New Object() {email, pwd, nType, nDeviceID})
            ' As in AddDevice, the caller's nDeviceID is replaced by the id the service returns.
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddDevice2(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array here must list its values in the same order as in AddDevice2 and
            ' AddDevice2Async, or the service would read nType and nDeviceID swapped.
            Return Me.BeginInvoke("AddDevice2", New Object() {email, pwd, nType, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddDevice2(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            ' Only nDeviceID comes back by reference; nType is not returned, so End takes no nType
            ' parameter.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddDevice2Async(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer)
            ' Forwards to the full overload with no user state, which sets up the completion
            ' delegate.
            Me.AddDevice2Async(email, pwd, nType, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddDevice2Async(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal userState As Object)
            If (Me.AddDevice2OperationCompleted Is Nothing) Then
                Me.AddDevice2OperationCompleted = AddressOf Me.OnAddDevice2OperationCompleted
            End If
            ' Argument order matches the blocking AddDevice2 call: email, pwd, nType, then
            ' nDeviceID.
            Me.InvokeAsync("AddDevice2", New Object() {email, pwd, nType, nDeviceID}, Me.AddDevice2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAddDevice2OperationCompleted(ByVal arg As Object)
            ' Same no-subscriber guard as the other handlers: without an AddDevice2Completed
            ' handler the result is discarded.
            If (Not (Me.AddDevice2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddDevice2Completed(Me, New AddDevice2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddKioskDevice", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddKioskDevice(ByVal email As String, ByVal pwd As String, ByRef nDeviceID As Integer) As Boolean
            ' Same request and response shape as AddDevice but with a different web method name;
            ' element 1 of the response again carries the device id.
            Dim results() As Object = Me.Invoke("AddKioskDevice", New Object() {email, pwd, nDeviceID})
            ' The caller's variable is overwritten only after Invoke returns normally.
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddKioskDevice(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The caller gets the kiosk device id back by passing this IAsyncResult to
            ' EndAddKioskDevice.
            Return Me.BeginInvoke("AddKioskDevice", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddKioskDevice(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            ' Throws here, not in BeginAddKioskDevice, when the service faulted.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddKioskDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Forwards with Nothing as userState to the overload that creates the delegate on
            ' first use.
            Me.AddKioskDeviceAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddKioskDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' The delegate is assigned once and reused by every later AddKioskDeviceAsync call on
            ' this instance.
            If (Me.AddKioskDeviceOperationCompleted Is Nothing) Then
                Me.AddKioskDeviceOperationCompleted = AddressOf Me.OnAddKioskDeviceOperationCompleted
            End If
            Me.InvokeAsync("AddKioskDevice", New Object() {email, pwd, nDeviceID}, Me.AddKioskDeviceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddKioskDeviceCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnAddKioskDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddKioskDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddKioskDeviceCompleted(Me, New AddKioskDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ChangeLORVOVIAPwd", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeLORVOVIAPwd(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' This operation has no ByRef parameters, so only element 0 of the response is read;
            ' nDeviceID goes one way, to the service.
            Dim results() As Object = Me.Invoke("ChangeLORVOVIAPwd", New Object() {email, pwd, nDeviceID})
            ' True or False comes straight from the service; nothing is checked on the client
            ' side.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginChangeLORVOVIAPwd(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array order must stay email, pwd, nDeviceID to match the blocking form.
            Return Me.BeginInvoke("ChangeLORVOVIAPwd", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndChangeLORVOVIAPwd(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Reads only the Boolean; no out values exist for this operation.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ChangeLORVOVIAPwdAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Forwards with Nothing as userState.
            Me.ChangeLORVOVIAPwdAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ChangeLORVOVIAPwdAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Delegate created on the first call and reused afterwards.
            If (Me.ChangeLORVOVIAPwdOperationCompleted Is Nothing) Then
                Me.ChangeLORVOVIAPwdOperationCompleted = AddressOf Me.OnChangeLORVOVIAPwdOperationCompleted
            End If
            Me.InvokeAsync("ChangeLORVOVIAPwd", New Object() {email, pwd, nDeviceID}, Me.ChangeLORVOVIAPwdOperationCompleted, userState)
        End Sub
        
        Private Sub OnChangeLORVOVIAPwdOperationCompleted(ByVal arg As Object)
            ' Skips building event args when nobody handles ChangeLORVOVIAPwdCompleted.
            If (Not (Me.ChangeLORVOVIAPwdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ChangeLORVOVIAPwdCompleted(Me, New ChangeLORVOVIAPwdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ValidateLORVOVIAPwd", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateLORVOVIAPwd(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal InputPwd As String) As Boolean
            ' Two passwords travel in this request: pwd with the account email, and InputPwd as
            ' the value to check for the device; element 0 of the reply is the service's verdict.
            Dim results() As Object = Me.Invoke("ValidateLORVOVIAPwd", New Object() {email, pwd, nDeviceID, InputPwd})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginValidateLORVOVIAPwd(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal InputPwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps the same four-value order as the blocking ValidateLORVOVIAPwd call.
            Return Me.BeginInvoke("ValidateLORVOVIAPwd", New Object() {email, pwd, nDeviceID, InputPwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValidateLORVOVIAPwd(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke rethrows any fault from the call started by BeginValidateLORVOVIAPwd.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValidateLORVOVIAPwdAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal InputPwd As String)
            ' Forwards InputPwd unchanged along with Nothing as userState.
            Me.ValidateLORVOVIAPwdAsync(email, pwd, nDeviceID, InputPwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValidateLORVOVIAPwdAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal InputPwd As String, ByVal userState As Object)
            ' Delegate created on the first call and shared by later calls.
            If (Me.ValidateLORVOVIAPwdOperationCompleted Is Nothing) Then
                Me.ValidateLORVOVIAPwdOperationCompleted = AddressOf Me.OnValidateLORVOVIAPwdOperationCompleted
            End If
            ' InputPwd is sent as the fourth value, matching its position in ValidateLORVOVIAPwd.
            Me.InvokeAsync("ValidateLORVOVIAPwd", New Object() {email, pwd, nDeviceID, InputPwd}, Me.ValidateLORVOVIAPwdOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateLORVOVIAPwdOperationCompleted(ByVal arg As Object)
            ' Completion is delivered only to attached ValidateLORVOVIAPwdCompleted handlers.
            If (Not (Me.ValidateLORVOVIAPwdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidateLORVOVIAPwdCompleted(Me, New ValidateLORVOVIAPwdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean
            ' Seven values are sent in a fixed order; the integers and TimeZone string go out
            ' exactly as given, with no range or format check on the client side.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same seven-value order as the blocking call; changing one form without the others
            ' would misalign the service parameters.
            Return Me.BeginInvoke("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddSTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Only the Boolean return is read; the assignment call has no out values.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String)
            ' Forwards all seven values with Nothing as userState.
            Me.AddSTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal userState As Object)
            ' Delegate created once and reused by every later AddSTHomeAssignmentAsync call.
            If (Me.AddSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignmentOperationCompleted = AddressOf Me.OnAddSTHomeAssignmentOperationCompleted
            End If
            ' Completion arrives through OnAddSTHomeAssignmentOperationCompleted with this
            ' userState attached.
            Me.InvokeAsync("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, Me.AddSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.AddSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSTHomeAssignmentCompleted(Me, New AddSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer) As Boolean
            ' Same leading seven values as AddSTHomeAssignment, with nMode and nType added at the
            ' end, nine values in all.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The nine values must stay in the order used by AddSTHomeAssignment2.
            Return Me.BeginInvoke("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 is the only value read from the response.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer)
            ' Forwards the nine values with Nothing as userState.
            Me.AddSTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            ' Delegate created once and reused by every later AddSTHomeAssignment2Async call.
            If (Me.AddSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignment2OperationCompleted = AddressOf Me.OnAddSTHomeAssignment2OperationCompleted
            End If
            ' Same nine-value order as the blocking and Begin forms.
            Me.InvokeAsync("AddSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType}, Me.AddSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            ' Raises AddSTHomeAssignment2Completed only when a handler is attached.
            If (Not (Me.AddSTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSTHomeAssignment2Completed(Me, New AddSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean) As Boolean
            ' Extends the AddSTHomeAssignment2 argument list with bSilentTest as the tenth value;
            ' the Boolean is serialized as is.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, bSilentTest})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddSTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Ten values in the same order as AddSTHomeAssignment3.
            Return Me.BeginInvoke("AddSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, bSilentTest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddSTHomeAssignment3(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Throws any service fault; otherwise returns element 0 as Boolean.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean)
            ' Forwards all ten values with Nothing as userState.
            Me.AddSTHomeAssignment3Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, bSilentTest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean, ByVal userState As Object)
            ' Delegate created on the first call and reused by later calls.
            If (Me.AddSTHomeAssignment3OperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignment3OperationCompleted = AddressOf Me.OnAddSTHomeAssignment3OperationCompleted
            End If
            ' bSilentTest stays last, matching the blocking and Begin forms.
            Me.InvokeAsync("AddSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, bSilentTest}, Me.AddSTHomeAssignment3OperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSTHomeAssignment3OperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no AddSTHomeAssignment3Completed handler exists.
            If (Not (Me.AddSTHomeAssignment3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSTHomeAssignment3Completed(Me, New AddSTHomeAssignment3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean
            ' Takes the same seven values in the same order as AddSTHomeAssignment but calls a
            ' different web method; only the Boolean result is returned.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Value order must match ModifySTHomeAssignment exactly.
            Return Me.BeginInvoke("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifySTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Pass the IAsyncResult from BeginModifySTHomeAssignment; any fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String)
            ' Forwards all seven values with Nothing as userState to the overload that starts the
            ' call.
            Me.ModifySTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, Nothing)
        End Sub
        
    End Class
    
End Namespace
