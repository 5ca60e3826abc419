' Wraps a remote SOAP service on the client side, covering account validation, default-email
' updates, battery notices and checks, a call that carries a band ID, and polling for task
' results. Each operation comes in three calling styles that all end in the base
' SoapHttpClientProtocol: a blocking call through Invoke, a Begin/End pair over BeginInvoke and
' EndInvoke, and an event-driven Async overload that goes through InvokeAsync and later raises a
' matching Completed event. The Begin/End and Async forms pass only the operation name, so the
' base class reads the SOAP action, the namespaces and the wrapped literal encoding from the
' attributes on the blocking method of that name. Each Async operation stores its completion
' callback in a field that is filled on first use and reused afterwards.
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
        ''' Runs when a Validate call started through InvokeAsync finishes. It turns the framework's
        ''' untyped completion data into ValidateCompletedEventArgs and raises ValidateCompleted.
        ''' The parameter is typed Object so that the method fits the callback shape InvokeAsync
        ''' expects.
        ''' </summary>
        Private Sub OnValidateOperationCompleted(ByVal arg As Object)
            ' ValidateCompletedEvent is the hidden backing delegate that Visual Basic generates
            ' for the ValidateCompleted event. It is Nothing while no handler is attached, and in
            ' that case the outcome of the call, including any error, is silently dropped.
            If (Not (Me.ValidateCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast matches
                ' what arrives. Its Results array holds the response values in the same order a
                ' blocking call would return them.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through unchanged, so a failed or
                ' cancelled call still raises the event. Handlers must check Error and Cancelled
                ' before reading results, and can use UserState to tell which call this event
                ' belongs to.
                RaiseEvent ValidateCompleted(Me, New ValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ValidateCustomerID", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateCustomerID(ByVal email As String, ByVal pwd As String) As Integer
            ' Invoke looks up this method by the exact name given and reads its SoapDocumentMethod
            ' attribute. It then writes email and pwd as wrapped literal elements named after the
            ' parameters and blocks until the reply arrives. Renaming the method or its parameters
            ' therefore changes the request on the wire, and a SOAP fault or transport failure is
            ' thrown as an exception rather than returned.
            Dim results() As Object = Me.Invoke("ValidateCustomerID", New Object() {email, pwd})
            ' Index 0 of the results array is the operation's return value, and the integer
            ' reaches the caller without any interpretation here.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginValidateCustomerID(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same request without blocking. The callback runs once the reply is in, and
            ' the returned IAsyncResult must be passed to EndValidateCustomerID to collect the
            ' value or the failure.
            Return Me.BeginInvoke("ValidateCustomerID", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValidateCustomerID(ByVal asyncResult As System.IAsyncResult) As Integer
            ' EndInvoke waits if the request has not finished and rethrows any failure from it.
            ' Errors from a Begin call therefore surface here, not in the Begin method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Uses the same index and cast as the blocking form, so a change to the reply's type
            ' has to be made in both places.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValidateCustomerIDAsync(ByVal email As String, ByVal pwd As String)
            ' Passes Nothing as the user state, which leaves handlers with no UserState value to
            ' tell overlapping calls apart.
            Me.ValidateCustomerIDAsync(email, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValidateCustomerIDAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Creates the completion delegate only on the first Async call; every later call
            ' reuses the same delegate stored in this field.
            If (Me.ValidateCustomerIDOperationCompleted Is Nothing) Then
                Me.ValidateCustomerIDOperationCompleted = AddressOf Me.OnValidateCustomerIDOperationCompleted
            End If
            ' Returns at once. When the request ends, the base class calls the stored delegate,
            ' which raises ValidateCustomerIDCompleted, and failures are delivered through the
            ' event's Error value instead of being thrown here.
            Me.InvokeAsync("ValidateCustomerID", New Object() {email, pwd}, Me.ValidateCustomerIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateCustomerIDOperationCompleted(ByVal arg As Object)
            ' Handlers must be attached before ValidateCustomerIDAsync is called; a call that
            ' finishes with no subscriber has its result discarded.
            If (Not (Me.ValidateCustomerIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is forwarded, and ValidateCustomerIDCompletedEventArgs
                ' is the type that exposes its first element to handlers.
                RaiseEvent ValidateCustomerIDCompleted(Me, New ValidateCustomerIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateDefaultEmail", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' The serializer pairs array entries with this method's parameters by position, so
            ' nDeviceID must stay third, after email and pwd, in step with the signature.
            Dim results() As Object = Me.Invoke("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID})
            ' The service's Boolean reply is returned as is, with no further check on the client
            ' side.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array must keep the same order as in the blocking UpdateDefaultEmail,
            ' because the element names come from that method's parameters.
            Return Me.BeginInvoke("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateDefaultEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Any failure of the asynchronous request is rethrown here, before the Boolean is
            ' read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDefaultEmailAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Forwards with a Nothing user state, the same way as the other short Async overloads.
            Me.UpdateDefaultEmailAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDefaultEmailAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Lazy one-time creation of the completion delegate, shared by every later
            ' UpdateDefaultEmailAsync call.
            If (Me.UpdateDefaultEmailOperationCompleted Is Nothing) Then
                Me.UpdateDefaultEmailOperationCompleted = AddressOf Me.OnUpdateDefaultEmailOperationCompleted
            End If
            ' The outcome reaches callers only through the UpdateDefaultEmailCompleted event,
            ' raised from OnUpdateDefaultEmailOperationCompleted.
            Me.InvokeAsync("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID}, Me.UpdateDefaultEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDefaultEmailOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the reply and any error from this call are dropped.
            If (Not (Me.UpdateDefaultEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDefaultEmailCompleted(Me, New UpdateDefaultEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateDefaultEmail2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDefaultEmail2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' Takes the same three arguments and returns the same Boolean as UpdateDefaultEmail,
            ' but its attribute names a different SOAP action, so the server receives it as a
            ' separate operation.
            Dim results() As Object = Me.Invoke("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateDefaultEmail2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name here picks the UpdateDefaultEmail2 attributes, not the
            ' UpdateDefaultEmail ones, so the two names must not be swapped.
            Return Me.BeginInvoke("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateDefaultEmail2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDefaultEmail2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.UpdateDefaultEmail2Async(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDefaultEmail2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' The delegate field is separate from the one used by UpdateDefaultEmail, so each
            ' operation's completion raises only its own event.
            If (Me.UpdateDefaultEmail2OperationCompleted Is Nothing) Then
                Me.UpdateDefaultEmail2OperationCompleted = AddressOf Me.OnUpdateDefaultEmail2OperationCompleted
            End If
            Me.InvokeAsync("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID}, Me.UpdateDefaultEmail2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDefaultEmail2OperationCompleted(ByVal arg As Object)
            ' With no handler attached to UpdateDefaultEmail2Completed, the completed call has no
            ' visible effect.
            If (Not (Me.UpdateDefaultEmail2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDefaultEmail2Completed(Me, New UpdateDefaultEmail2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLow", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BatteryLow(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String) As String
            ' All six values are sent as text, including Daysleft, and the reply is returned to
            ' the caller as a string.
            Dim results() As Object = Me.Invoke("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginBatteryLow(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same six arguments in the same order as the blocking BatteryLow, because the base
            ' class names them from that method's parameters.
            Return Me.BeginInvoke("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBatteryLow(ByVal asyncResult As System.IAsyncResult) As String
            ' The asynchronous failure is rethrown here, and on success the string reply is read
            ' from index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BatteryLowAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String)
            Me.BatteryLowAsync(email, pwd, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BatteryLowAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String, ByVal userState As Object)
            ' One-time creation of the BatteryLow completion delegate, reused on every later call.
            If (Me.BatteryLowOperationCompleted Is Nothing) Then
                Me.BatteryLowOperationCompleted = AddressOf Me.OnBatteryLowOperationCompleted
            End If
            Me.InvokeAsync("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowOperationCompleted, userState)
        End Sub
        
        Private Sub OnBatteryLowOperationCompleted(ByVal arg As Object)
            ' No subscriber means the string reply of this call is discarded.
            If (Not (Me.BatteryLowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCompleted(Me, New BatteryLowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLowCheck", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean
            ' Same shape as BatteryLow except that Daysleft is an Integer and is sent as an XML
            ' integer rather than text. The reply is a Boolean instead of a string.
            Dim results() As Object = Me.Invoke("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Daysleft is boxed into the Object array, and the serializer still writes it as an
            ' integer because the blocking method's signature declares it that way.
            Return Me.BeginInvoke("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBatteryLowCheck(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke rethrows any failure before the Boolean at index 0 is read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BatteryLowCheckAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer)
            Me.BatteryLowCheckAsync(email, pwd, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BatteryLowCheckAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal userState As Object)
            ' The delegate field is created lazily and reused, the same way as for the other
            ' operations.
            If (Me.BatteryLowCheckOperationCompleted Is Nothing) Then
                Me.BatteryLowCheckOperationCompleted = AddressOf Me.OnBatteryLowCheckOperationCompleted
            End If
            Me.InvokeAsync("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowCheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnBatteryLowCheckOperationCompleted(ByVal arg As Object)
            ' No handler means the Boolean reply is dropped.
            If (Not (Me.BatteryLowCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCheckCompleted(Me, New BatteryLowCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLowCheckSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean
            ' nDeviceID sits third, between pwd and Subject, and this position must match the
            ' parameter order of this method. Otherwise the arguments follow BatteryLowCheck, with
            ' Daysleft sent as an integer.
            Dim results() As Object = Me.Invoke("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The order of the array must match BatteryLowCheckSTHome's parameters exactly, with
            ' nDeviceID third.
            Return Me.BeginInvoke("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBatteryLowCheckSTHome(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Failures of the asynchronous call surface here as exceptions.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BatteryLowCheckSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer)
            Me.BatteryLowCheckSTHomeAsync(email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BatteryLowCheckSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal userState As Object)
            ' Lazily creates the completion delegate once for this operation.
            If (Me.BatteryLowCheckSTHomeOperationCompleted Is Nothing) Then
                Me.BatteryLowCheckSTHomeOperationCompleted = AddressOf Me.OnBatteryLowCheckSTHomeOperationCompleted
            End If
            Me.InvokeAsync("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowCheckSTHomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnBatteryLowCheckSTHomeOperationCompleted(ByVal arg As Object)
            ' With no handler attached to BatteryLowCheckSTHomeCompleted, the reply is lost.
            If (Not (Me.BatteryLowCheckSTHomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCheckSTHomeCompleted(Me, New BatteryLowCheckSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SmartBand", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SmartBand(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String) As String
            ' Sends four strings in parameter order and returns the string reply.
            Dim results() As Object = Me.Invoke("SmartBand", New Object() {email, pwd, Subject, SmartBandID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginSmartBand(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order mirrors the blocking SmartBand signature, which supplies the
            ' element names.
            Return Me.BeginInvoke("SmartBand", New Object() {email, pwd, Subject, SmartBandID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSmartBand(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke rethrows any failure, then the string reply is taken from index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SmartBandAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String)
            Me.SmartBandAsync(email, pwd, Subject, SmartBandID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SmartBandAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String, ByVal userState As Object)
            ' One-time creation of the SmartBand completion delegate.
            If (Me.SmartBandOperationCompleted Is Nothing) Then
                Me.SmartBandOperationCompleted = AddressOf Me.OnSmartBandOperationCompleted
            End If
            Me.InvokeAsync("SmartBand", New Object() {email, pwd, Subject, SmartBandID}, Me.SmartBandOperationCompleted, userState)
        End Sub
        
        Private Sub OnSmartBandOperationCompleted(ByVal arg As Object)
            ' No subscriber means the result is discarded.
            If (Not (Me.SmartBandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SmartBandCompleted(Me, New SmartBandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/PollResult", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As String) As String
            ' nResultCode is ByRef, and it is also placed in the request array. Whatever value the
            ' caller holds is sent to the service before the response overwrites it.
            Dim results() As Object = Me.Invoke("PollResult", New Object() {email, pwd, TaskID, nResultCode})
            ' After the return value, the results array holds the reference parameters in
            ' declaration order, so the first and only one, nResultCode, is at index 1.
            nResultCode = CType(results(1),String)
            ' The return value always sits at index 0, ahead of the reference outputs.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Here nResultCode is ByVal, so its value is only sent. Callers using Begin/End get
            ' the returned code back only through EndPollResult.
            Return Me.BeginInvoke("PollResult", New Object() {email, pwd, TaskID, nResultCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPollResult(ByVal asyncResult As System.IAsyncResult, ByRef nResultCode As String) As String
            ' The same results layout as the blocking call: index 0 is the return value, index 1
            ' is the code.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the code into the caller's variable, which is the only way it comes back in
            ' the Begin/End style.
            nResultCode = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String)
            ' In the Async style the nResultCode argument is only sent, and the returned code
            ' travels in the Results array handed to PollResultCompletedEventArgs.
            Me.PollResultAsync(email, pwd, TaskID, nResultCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String, ByVal userState As Object)
            ' Lazily creates the completion delegate once and reuses it for later polls.
            If (Me.PollResultOperationCompleted Is Nothing) Then
                Me.PollResultOperationCompleted = AddressOf Me.OnPollResultOperationCompleted
            End If
            ' The reply, including the updated code at Results index 1, reaches the caller only
            ' through the PollResultCompleted event.
            Me.InvokeAsync("PollResult", New Object() {email, pwd, TaskID, nResultCode}, Me.PollResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnPollResultOperationCompleted(ByVal arg As Object)
            ' No handler means the poll's reply and code are dropped.
            If (Not (Me.PollResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PollResultCompleted(Me, New PollResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STPollResult", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
            ' Nine values are sent: three inputs followed by six reference parameters, each sent
            ' with the caller's current value.
            Dim results() As Object = Me.Invoke("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail})
            ' Results 1 through 6 match the six reference parameters in declaration order. For
            ' example, Receipt is the fifth reference parameter, so it is read from index 5, and
            ' inserting or reordering a reference parameter shifts every index after it.
            nResultCode = CType(results(1),Integer)
            bPass = CType(results(2),Boolean)
            bAutoDirty = CType(results(3),Boolean)
            bFirstDirty = CType(results(4),Boolean)
            Receipt = CType(results(5),String)
            Useremail = CType(results(6),String)
            ' The string return value is read last here but always comes from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginSTPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All six outputs are ByVal in this form and are only sent; their returned values come
            ' back through EndSTPollResult.
            Return Me.BeginInvoke("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTPollResult(ByVal asyncResult As System.IAsyncResult, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
            ' The same index mapping as the blocking call applies, so the two methods must change
            ' together.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Each assignment writes back through a ByRef parameter; the cast fails if the reply
            ' at that index does not convert to the declared type.
            nResultCode = CType(results(1),Integer)
            bPass = CType(results(2),Boolean)
            bAutoDirty = CType(results(3),Boolean)
            bFirstDirty = CType(results(4),Boolean)
            Receipt = CType(results(5),String)
            Useremail = CType(results(6),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STPollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String)
            ' Forwards every value with a Nothing user state.
            Me.STPollResultAsync(email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STPollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String, ByVal userState As Object)
            ' One-time creation of the STPollResult completion delegate.
            If (Me.STPollResultOperationCompleted Is Nothing) Then
                Me.STPollResultOperationCompleted = AddressOf Me.OnSTPollResultOperationCompleted
            End If
            ' In the Async style the six outputs return only inside the Results array carried by
            ' STPollResultCompletedEventArgs, never through these ByVal arguments.
            Me.InvokeAsync("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail}, Me.STPollResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnSTPollResultOperationCompleted(ByVal arg As Object)
            ' With no handler attached to STPollResultCompleted, the completed poll is dropped.
            If (Not (Me.STPollResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full Results array, indexes 0 through 6, is forwarded for the typed event
                ' args to expose.
                RaiseEvent STPollResultCompleted(Me, New STPollResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
