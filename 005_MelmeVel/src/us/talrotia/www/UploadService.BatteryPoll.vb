' Wraps a remote SOAP service as a client proxy: each remote operation gets a blocking method, a
' Begin/End pair built on IAsyncResult, and an event-based Async method whose completion goes
' through a cached callback to a typed Completed event. All three shapes hand the arguments to the
' SoapHttpClientProtocol base class as an object array. The base class serialises that array by
' position into a wrapped, literal SOAP body and sends it to the configured Url. It returns an
' object array whose first slot is the return value and whose later slots are the ByRef values in
' declaration order. The operation name passed to Invoke, BeginInvoke and InvokeAsync is matched
' to the attributed method of the same name on this class, so names, argument order and method
' signatures must stay in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces for
        ''' this operation; with Wrapped style the parameters become child elements of an element
        ''' named after the operation, each named after its parameter, so renaming a parameter
        ''' changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Upload", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Upload(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String) As String
            ' Invoke blocks until the response arrives; a SOAP fault from the server surfaces as a
            ' SoapException and an HTTP or network failure as a WebException, so on failure the
            ' return line is never reached.
            Dim results() As Object = Me.Invoke("Upload", New Object() {email, pwd, File, FileContent})
            ' Slot 0 holds the deserialised return element; Upload has no ByRef parameters, so
            ' nothing else in the array is read.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns at once; the callback runs when the
        ''' response is in, and the caller must pass the returned IAsyncResult to EndUpload to get
        ''' the string or see any error.
        ''' </summary>
        Public Function BeginUpload(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Upload", New Object() {email, pwd, File, FileContent}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits if the call is still running and rethrows any fault from it; the
        ''' IAsyncResult must come from BeginUpload, because the array is read by position as
        ''' Upload's return value.
        ''' </summary>
        Public Function EndUpload(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so handlers of UploadCompleted cannot tell overlapping
        ''' calls apart by their state and CancelAsync has no token for this call.
        ''' </summary>
        Public Overloads Sub UploadAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String)
            Me.UploadAsync(email, pwd, File, FileContent, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels with the call and comes back in the event args; it is also the key for
        ''' CancelAsync, and the base class rejects a userState that a pending call is already
        ''' using, so each overlapping call needs its own.
        ''' </summary>
        Public Overloads Sub UploadAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal userState As Object)
            ' The delegate is created on first use and kept in the field, so later calls reuse the
            ' same callback instead of building a new one each time.
            If (Me.UploadOperationCompleted Is Nothing) Then
                Me.UploadOperationCompleted = AddressOf Me.OnUploadOperationCompleted
            End If
            ' InvokeAsync records the caller's synchronisation context, so in a UI application the
            ' completion callback below runs on the thread that started the call rather than on a
            ' worker thread.
            Me.InvokeAsync("Upload", New Object() {email, pwd, File, FileContent}, Me.UploadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion arguments and re-raises them as the typed
        ''' UploadCompleted event, carrying the result array, any error, the cancelled flag and the
        ''' userState.
        ''' </summary>
        Private Sub OnUploadOperationCompleted(ByVal arg As Object)
            ' With no handler attached the outcome is dropped, errors included, so a caller using
            ' UploadAsync must subscribe before starting the call to learn what happened.
            If (Not (Me.UploadCompletedEvent) Is Nothing) Then
                ' The argument is the InvokeCompletedEventArgs built by the base class for this
                ' call, which is why the cast matches what this callback was registered for.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadCompleted(Me, New UploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped, literal binding as Upload but with its own action and wrapper element;
        ''' only the two credential elements are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Validate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Validate(ByVal email As String, ByVal pwd As String) As String
            ' Validate hands back the server's string reply unchanged; a rejected login shows up
            ' only in that string or as a fault, depending on the server.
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
        
        ''' <summary>
        ''' Like UploadAsync, this overload supplies Nothing as userState and defers to the full
        ''' overload.
        ''' </summary>
        Public Overloads Sub ValidateAsync(ByVal email As String, ByVal pwd As String)
            Me.ValidateAsync(email, pwd, Nothing)
        End Sub
        
        Public Overloads Sub ValidateAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' ValidateOperationCompleted is a separate field from the Upload one, so each
            ' operation keeps its own callback and raises only its own event.
            If (Me.ValidateOperationCompleted Is Nothing) Then
                Me.ValidateOperationCompleted = AddressOf Me.OnValidateOperationCompleted
            End If
            Me.InvokeAsync("Validate", New Object() {email, pwd}, Me.ValidateOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateOperationCompleted(ByVal arg As Object)
            ' If nobody handles ValidateCompleted the result and any error are discarded here.
            If (Not (Me.ValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidateCompleted(Me, New ValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' nDeviceID is an Integer, so it is written as a typed numeric element rather than text
        ''' like the other two arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateDefaultEmail", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID})
            ' The Boolean reply is unboxed from slot 0; the caller gets True or False exactly as
            ' the response element states.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be paired with BeginUpdateDefaultEmail, since slot 0 is unboxed as a Boolean.
        ''' </summary>
        Public Function EndUpdateDefaultEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateDefaultEmailAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.UpdateDefaultEmailAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        Public Overloads Sub UpdateDefaultEmailAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Cached per operation like the others, so repeated UpdateDefaultEmailAsync calls
            ' share one callback.
            If (Me.UpdateDefaultEmailOperationCompleted Is Nothing) Then
                Me.UpdateDefaultEmailOperationCompleted = AddressOf Me.OnUpdateDefaultEmailOperationCompleted
            End If
            Me.InvokeAsync("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID}, Me.UpdateDefaultEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDefaultEmailOperationCompleted(ByVal arg As Object)
            ' Without a handler on UpdateDefaultEmailCompleted the Boolean outcome is lost.
            If (Not (Me.UpdateDefaultEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDefaultEmailCompleted(Me, New UpdateDefaultEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same three arguments as UpdateDefaultEmail but uses a different action and
        ''' element name, so the server dispatches it as a separate operation; the name strings
        ''' below must say UpdateDefaultEmail2 or the request reaches the other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateDefaultEmail2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDefaultEmail2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' Same argument order as UpdateDefaultEmail: email, pwd, then nDeviceID.
            Dim results() As Object = Me.Invoke("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdateDefaultEmail2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' An IAsyncResult from BeginUpdateDefaultEmail would also yield a Boolean here, so pairing
        ''' the right Begin call is up to the caller.
        ''' </summary>
        Public Function EndUpdateDefaultEmail2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateDefaultEmail2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.UpdateDefaultEmail2Async(email, pwd, nDeviceID, Nothing)
        End Sub
        
        Public Overloads Sub UpdateDefaultEmail2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Uses its own cached callback field, kept apart from UpdateDefaultEmail's so the two
            ' events stay distinct.
            If (Me.UpdateDefaultEmail2OperationCompleted Is Nothing) Then
                Me.UpdateDefaultEmail2OperationCompleted = AddressOf Me.OnUpdateDefaultEmail2OperationCompleted
            End If
            Me.InvokeAsync("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID}, Me.UpdateDefaultEmail2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDefaultEmail2OperationCompleted(ByVal arg As Object)
            ' Only raises UpdateDefaultEmail2Completed; handlers of the first variant never see
            ' this outcome.
            If (Not (Me.UpdateDefaultEmail2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDefaultEmail2Completed(Me, New UpdateDefaultEmail2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BatteryLow sends six strings, Daysleft among them as text, and returns a string;
        ''' BatteryLowCheck below sends Daysleft as an Integer and returns a Boolean, so the two are
        ''' not interchangeable even though their argument names match.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLow", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BatteryLow(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String) As String
            ' The order email, pwd, Subject, Unit, Fitted, Daysleft must match the parameter
            ' order, as the base class pairs array values with elements by position; swapping Unit
            ' and Fitted here would send each value under the other's element.
            Dim results() As Object = Me.Invoke("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same six values in the same order as the blocking call, followed by the callback and
        ''' state that the base class passes back through the IAsyncResult.
        ''' </summary>
        Public Function BeginBatteryLow(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function
        
        Public Function EndBatteryLow(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BatteryLowAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String)
            Me.BatteryLowAsync(email, pwd, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub
        
        ''' <summary>
        ''' All six arguments and the userState are captured in the call, so later changes to the
        ''' caller's variables do not affect the request once it has started.
        ''' </summary>
        Public Overloads Sub BatteryLowAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String, ByVal userState As Object)
            If (Me.BatteryLowOperationCompleted Is Nothing) Then
                Me.BatteryLowOperationCompleted = AddressOf Me.OnBatteryLowOperationCompleted
            End If
            Me.InvokeAsync("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion into BatteryLowCompleted, whose args carry the string result or
        ''' the error.
        ''' </summary>
        Private Sub OnBatteryLowOperationCompleted(ByVal arg As Object)
            If (Not (Me.BatteryLowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCompleted(Me, New BatteryLowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Daysleft is typed Integer here, so the element carries a number; a fractional day count
        ''' cannot be expressed in this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLowCheck", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean
            ' Daysleft sits last in the array, after the four strings, matching the declaration
            ' order.
            Dim results() As Object = Me.Invoke("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginBatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function
        
        Public Function EndBatteryLowCheck(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The Boolean comes from slot 0 of the response; there are no ByRef parameters, so no
            ' other slot is read.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BatteryLowCheckAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer)
            Me.BatteryLowCheckAsync(email, pwd, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub
        
        Public Overloads Sub BatteryLowCheckAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal userState As Object)
            ' Cached callback for this operation only, separate from BatteryLow's.
            If (Me.BatteryLowCheckOperationCompleted Is Nothing) Then
                Me.BatteryLowCheckOperationCompleted = AddressOf Me.OnBatteryLowCheckOperationCompleted
            End If
            Me.InvokeAsync("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowCheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnBatteryLowCheckOperationCompleted(ByVal arg As Object)
            ' If no handler is attached to BatteryLowCheckCompleted, both the Boolean and any
            ' error are silently discarded.
            If (Not (Me.BatteryLowCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCheckCompleted(Me, New BatteryLowCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds nDeviceID third, between pwd and Subject, so every array below has seven values;
        ''' with nDeviceID 7 and Daysleft 3, the request carries 7 as the third element and 3 as the
        ''' seventh.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLowCheckSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean
            ' The position of nDeviceID here must match its position in the signature, or the
            ' server would read the wrong values into Subject and the rest.
            Dim results() As Object = Me.Invoke("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginBatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same seven values in the same order as the blocking call.
            Return Me.BeginInvoke("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function
        
        Public Function EndBatteryLowCheckSTHome(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BatteryLowCheckSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer)
            Me.BatteryLowCheckSTHomeAsync(email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub
        
        Public Overloads Sub BatteryLowCheckSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal userState As Object)
            ' Uses its own cached callback field, so STHome completions raise only
            ' BatteryLowCheckSTHomeCompleted.
            If (Me.BatteryLowCheckSTHomeOperationCompleted Is Nothing) Then
                Me.BatteryLowCheckSTHomeOperationCompleted = AddressOf Me.OnBatteryLowCheckSTHomeOperationCompleted
            End If
            Me.InvokeAsync("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowCheckSTHomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnBatteryLowCheckSTHomeOperationCompleted(ByVal arg As Object)
            ' Drops the result when no handler is attached, like the other completion routines.
            If (Not (Me.BatteryLowCheckSTHomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCheckSTHomeCompleted(Me, New BatteryLowCheckSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends four strings and returns the server's string; SmartBandID goes as text, so no
        ''' numeric check happens on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SmartBand", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SmartBand(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String) As String
            Dim results() As Object = Me.Invoke("SmartBand", New Object() {email, pwd, Subject, SmartBandID})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginSmartBand(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SmartBand", New Object() {email, pwd, Subject, SmartBandID}, callback, asyncState)
        End Function
        
        Public Function EndSmartBand(ByVal asyncResult As System.IAsyncResult) As String
            ' Slot 0 holds the string reply; a fault from the call is rethrown by EndInvoke
            ' instead.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SmartBandAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String)
            Me.SmartBandAsync(email, pwd, Subject, SmartBandID, Nothing)
        End Sub
        
        Public Overloads Sub SmartBandAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String, ByVal userState As Object)
            ' The callback is cached on first use so repeated SmartBandAsync calls share one
            ' delegate.
            If (Me.SmartBandOperationCompleted Is Nothing) Then
                Me.SmartBandOperationCompleted = AddressOf Me.OnSmartBandOperationCompleted
            End If
            Me.InvokeAsync("SmartBand", New Object() {email, pwd, Subject, SmartBandID}, Me.SmartBandOperationCompleted, userState)
        End Sub
        
        Private Sub OnSmartBandOperationCompleted(ByVal arg As Object)
            ' Without a handler on SmartBandCompleted, the reply and any error are lost.
            If (Not (Me.SmartBandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SmartBandCompleted(Me, New SmartBandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' nResultCode is ByRef, so its current value is sent as an input element and the server's
        ''' value in the response overwrites it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/PollResult", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As String) As String
            ' The ByRef value goes into the request like any other argument, so whatever the
            ' caller left in nResultCode is transmitted.
            Dim results() As Object = Me.Invoke("PollResult", New Object() {email, pwd, TaskID, nResultCode})
            ' Slot 1 holds nResultCode because ByRef values follow the return value in declaration
            ' order; it is written back before the return so the caller's variable reflects the
            ' server's code.
            nResultCode = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Here nResultCode is ByVal: its value is only sent, and the server's updated code is read
        ''' out later by EndPollResult.
        ''' </summary>
        Public Function BeginPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PollResult", New Object() {email, pwd, TaskID, nResultCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke yields a two-slot array; for example a reply with return text and code
        ''' produces slot 1 assigned to nResultCode and slot 0 returned.
        ''' </summary>
        Public Function EndPollResult(ByVal asyncResult As System.IAsyncResult, ByRef nResultCode As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nResultCode = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' nResultCode is passed by value, so the caller's variable is never updated; the returned
        ''' code is reachable only through the results carried by the completion event args.
        ''' </summary>
        Public Overloads Sub PollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String)
            Me.PollResultAsync(email, pwd, TaskID, nResultCode, Nothing)
        End Sub
        
        Public Overloads Sub PollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String, ByVal userState As Object)
            ' The PollResult callback is cached in its own field like the other operations.
            If (Me.PollResultOperationCompleted Is Nothing) Then
                Me.PollResultOperationCompleted = AddressOf Me.OnPollResultOperationCompleted
            End If
            Me.InvokeAsync("PollResult", New Object() {email, pwd, TaskID, nResultCode}, Me.PollResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnPollResultOperationCompleted(ByVal arg As Object)
            ' Without a handler on PollResultCompleted, both the return string and the returned
            ' code are discarded.
            If (Not (Me.PollResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PollResultCompleted(Me, New PollResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six parameters are ByRef; each is sent with its current value and each is overwritten
        ''' from the response, so the caller must pass variables, not values it expects to keep.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STPollResult", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
            ' The array holds the three inputs followed by the six ByRef values, in exactly the
            ' declared order.
            Dim results() As Object = Me.Invoke("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail})
            ' Slot layout is 0 return string, 1 nResultCode, 2 bPass, 3 bAutoDirty, 4 bFirstDirty,
            ' 5 Receipt, 6 Useremail; adding or reordering a ByRef parameter shifts every index
            ' that follows.
            nResultCode = CType(results(1),Integer)
            bPass = CType(results(2),Boolean)
            bAutoDirty = CType(results(3),Boolean)
            bFirstDirty = CType(results(4),Boolean)
            Receipt = CType(results(5),String)
            Useremail = CType(results(6),String)
            ' The ByRef outputs are all assigned before the return value is read, so they are set
            ' whenever the method returns normally.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' All six former ByRef values are passed ByVal here, so they only feed the request; their
        ''' updated values come back through EndSTPollResult.
        ''' </summary>
        Public Function BeginSTPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginSTPollResult and unpacks the same seven slots as
        ''' the blocking method, in the same order.
        ''' </summary>
        Public Function EndSTPollResult(ByVal asyncResult As System.IAsyncResult, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same index layout as the blocking call: slot 1 is the Integer code and slots 2 to 4
            ' are the three flags.
            nResultCode = CType(results(1),Integer)
            bPass = CType(results(2),Boolean)
            bAutoDirty = CType(results(3),Boolean)
            bFirstDirty = CType(results(4),Boolean)
            Receipt = CType(results(5),String)
            Useremail = CType(results(6),String)
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
