' Client-side proxy operations that send a login pair plus per-operation values to a SOAP web
' service and turn the replies back into typed values. Each operation here is reached through one
' or more calling styles built on the base SoapHttpClientProtocol: a blocking call through Invoke,
' a Begin/End pair through BeginInvoke and EndInvoke, and a pair of Async overloads through
' InvokeAsync whose completion handler raises a Completed event. In every style the arguments are
' packed into an object array in the order the service expects. The reply array holds the return
' value at index 0, followed by any ByRef outputs in declaration order. Each Async operation
' caches one completion delegate in an instance field and reuses it for every later call on the
' same proxy.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost

    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' This convenience overload passes Nothing as userState. The completed event's UserState
        ''' is then Nothing, so the caller cannot use state to tell such calls apart.
        ''' </summary>
        Public Overloads Sub UpdateDefaultEmailAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.UpdateDefaultEmailAsync(email, pwd, nDeviceID, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the call without blocking and returns at once; the outcome arrives only through
        ''' the UpdateDefaultEmailCompleted event. userState is handed back in the event args, so a
        ''' caller can match a completion to its request or pass it to CancelAsync.
        ''' </summary>
        Public Overloads Sub UpdateDefaultEmailAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' The delegate is created on first use and cached in the field, so every later call on
            ' this proxy reuses the same instance instead of allocating a new one.
            If (Me.UpdateDefaultEmailOperationCompleted Is Nothing) Then
                Me.UpdateDefaultEmailOperationCompleted = AddressOf Me.OnUpdateDefaultEmailOperationCompleted
            End If
            ' The operation name string must match the proxy method name exactly, because the base
            ' class looks up that method's SOAP attribute and parameter list by this name to build
            ' the message.
            Me.InvokeAsync("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID}, Me.UpdateDefaultEmailOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' InvokeAsync calls this when the exchange finishes, posting it through the
        ''' synchronization context captured when the call started. In a UI application, handlers
        ''' therefore run on the thread that began the call.
        ''' </summary>
        Private Sub OnUpdateDefaultEmailOperationCompleted(ByVal arg As Object)
            ' The hidden UpdateDefaultEmailCompletedEvent field is the event's delegate list. When
            ' no handler is attached it is Nothing, and the result is dropped without building any
            ' event args.
            If (Not (Me.UpdateDefaultEmailCompletedEvent) Is Nothing) Then
                ' The base class always supplies InvokeCompletedEventArgs here. Error is set when
                ' the call failed and Cancelled after CancelAsync, so handlers should check both
                ' before reading Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDefaultEmailCompleted(Me, New UpdateDefaultEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The attribute sets the SOAPAction header and the request and response namespaces.
        ''' Literal use with Wrapped style puts one element named after the operation in the body,
        ''' with one child element per parameter, so these values must match the service contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateDefaultEmail2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateDefaultEmail2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' Blocks until the reply arrives. A SOAP fault surfaces as SoapException and a
            ' transport failure as WebException, so in those cases no value is returned.
            Dim results() As Object = Me.Invoke("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID})
            ' The XML serializer has already typed the return element as Boolean, so CType here
            ' only unboxes results(0).
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' This is the begin half of the Begin/End pattern; it returns immediately. asyncState
        ''' comes back as IAsyncResult.AsyncState, and callback fires when the exchange is over.
        ''' </summary>
        Public Function BeginUpdateDefaultEmail2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Must receive the IAsyncResult from BeginUpdateDefaultEmail2. EndInvoke waits if the call
        ''' is still running and rethrows any failure, so errors appear here rather than in the
        ''' Begin call.
        ''' </summary>
        Public Function EndUpdateDefaultEmail2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState, in the same way as the other single-call convenience
        ''' overloads.
        ''' </summary>
        Public Overloads Sub UpdateDefaultEmail2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.UpdateDefaultEmail2Async(email, pwd, nDeviceID, Nothing)
        End Sub

        ''' <summary>
        ''' Follows the event-based pattern; the Boolean reply reaches handlers inside the Results
        ''' array of UpdateDefaultEmail2CompletedEventArgs.
        ''' </summary>
        Public Overloads Sub UpdateDefaultEmail2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' The lazily created delegate is shared by all UpdateDefaultEmail2Async calls on this
            ' proxy instance.
            If (Me.UpdateDefaultEmail2OperationCompleted Is Nothing) Then
                Me.UpdateDefaultEmail2OperationCompleted = AddressOf Me.OnUpdateDefaultEmail2OperationCompleted
            End If
            ' The argument order email, pwd, nDeviceID must stay identical to the synchronous
            ' method, because the same operation metadata is used to serialize it.
            Me.InvokeAsync("UpdateDefaultEmail2", New Object() {email, pwd, nDeviceID}, Me.UpdateDefaultEmail2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The full Results array is passed to the event args unchanged, so index 0 still holds the
        ''' Boolean return value.
        ''' </summary>
        Private Sub OnUpdateDefaultEmail2OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDefaultEmail2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDefaultEmail2Completed(Me, New UpdateDefaultEmail2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' BatteryLow sends Daysleft as a String and returns a String. BatteryLowCheck sends
        ''' Daysleft as an Integer and returns a Boolean, so the two produce different XML for the
        ''' same field.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLow", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function BatteryLow(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String) As String
            ' Six values in parameter order. Unit and Fitted are both strings, so swapping them
            ' would still compile but would put each value in the other's element.
            Dim results() As Object = Me.Invoke("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The same six values as the blocking call, followed by the callback and asyncState for
        ''' the Begin/End pattern.
        ''' </summary>
        Public Function BeginBatteryLow(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Pairs with BeginBatteryLow. The String reply is read from index 0 after EndInvoke has
        ''' rethrown any failure.
        ''' </summary>
        Public Function EndBatteryLow(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Delegates to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub BatteryLowAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String)
            Me.BatteryLowAsync(email, pwd, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub

        ''' <summary>
        ''' The completion delegate is created once per proxy and reused, and the String reply comes
        ''' back through BatteryLowCompleted.
        ''' </summary>
        Public Overloads Sub BatteryLowAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String, ByVal userState As Object)
            If (Me.BatteryLowOperationCompleted Is Nothing) Then
                Me.BatteryLowOperationCompleted = AddressOf Me.OnBatteryLowOperationCompleted
            End If
            Me.InvokeAsync("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Wraps the base-class result in BatteryLowCompletedEventArgs only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnBatteryLowOperationCompleted(ByVal arg As Object)
            If (Not (Me.BatteryLowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCompleted(Me, New BatteryLowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The attribute gives this operation its own SOAPAction, while the namespaces are shared
        ''' with the other operations shown.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLowCheck", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function BatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean
            ' Daysleft is boxed as an Integer, so a value of 7 is written as an integer element
            ' holding 7 rather than as free text.
            Dim results() As Object = Me.Invoke("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft})
            ' The reply is a Boolean at index 0.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Carries the same six values as BatteryLowCheck, with Daysleft still typed as Integer.
        ''' </summary>
        Public Function BeginBatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Reads the Boolean result once the begun call completes, rethrowing any failure from that
        ''' call.
        ''' </summary>
        Public Function EndBatteryLowCheck(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub BatteryLowCheckAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer)
            Me.BatteryLowCheckAsync(email, pwd, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate on first use, then starts the call. The Boolean reply
        ''' reaches handlers through BatteryLowCheckCompleted.
        ''' </summary>
        Public Overloads Sub BatteryLowCheckAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal userState As Object)
            If (Me.BatteryLowCheckOperationCompleted Is Nothing) Then
                Me.BatteryLowCheckOperationCompleted = AddressOf Me.OnBatteryLowCheckOperationCompleted
            End If
            Me.InvokeAsync("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowCheckOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Skips building event args when no handler is subscribed to BatteryLowCheckCompleted.
        ''' </summary>
        Private Sub OnBatteryLowCheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.BatteryLowCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCheckCompleted(Me, New BatteryLowCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' nDeviceID sits third, between pwd and Subject. Callers moving from BatteryLowCheck must
        ''' insert it there rather than appending it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLowCheckSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function BatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean
            ' Seven values whose order mirrors the parameter list; nDeviceID and Daysleft are
            ' serialized as integers and the rest as strings.
            Dim results() As Object = Me.Invoke("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' The Begin form keeps the same seven-value order as the blocking call.
        ''' </summary>
        Public Function BeginBatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Pairs with BeginBatteryLowCheckSTHome and unboxes the Boolean result.
        ''' </summary>
        Public Function EndBatteryLowCheckSTHome(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub BatteryLowCheckSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer)
            Me.BatteryLowCheckSTHomeAsync(email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub

        ''' <summary>
        ''' The delegate is created lazily and shared across calls, as in the other Async overloads.
        ''' </summary>
        Public Overloads Sub BatteryLowCheckSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal userState As Object)
            If (Me.BatteryLowCheckSTHomeOperationCompleted Is Nothing) Then
                Me.BatteryLowCheckSTHomeOperationCompleted = AddressOf Me.OnBatteryLowCheckSTHomeOperationCompleted
            End If
            Me.InvokeAsync("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowCheckSTHomeOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the full Results array, so index 0 still holds the Boolean outcome.
        ''' </summary>
        Private Sub OnBatteryLowCheckSTHomeOperationCompleted(ByVal arg As Object)
            If (Not (Me.BatteryLowCheckSTHomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCheckSTHomeCompleted(Me, New BatteryLowCheckSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four string parameters; the reply is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SmartBand", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SmartBand(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String) As String
            ' The array order email, pwd, Subject, SmartBandID defines the order of the child
            ' elements in the request.
            Dim results() As Object = Me.Invoke("SmartBand", New Object() {email, pwd, Subject, SmartBandID})
            Return CType(results(0), String)
        End Function

        Public Function BeginSmartBand(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SmartBand", New Object() {email, pwd, Subject, SmartBandID}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Returns the String at index 0 after EndInvoke has rethrown any failure.
        ''' </summary>
        Public Function EndSmartBand(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        Public Overloads Sub SmartBandAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String)
            Me.SmartBandAsync(email, pwd, Subject, SmartBandID, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the delegate on first use, and the reply is surfaced through SmartBandCompleted.
        ''' </summary>
        Public Overloads Sub SmartBandAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String, ByVal userState As Object)
            If (Me.SmartBandOperationCompleted Is Nothing) Then
                Me.SmartBandOperationCompleted = AddressOf Me.OnSmartBandOperationCompleted
            End If
            Me.InvokeAsync("SmartBand", New Object() {email, pwd, Subject, SmartBandID}, Me.SmartBandOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises SmartBandCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnSmartBandOperationCompleted(ByVal arg As Object)
            If (Not (Me.SmartBandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SmartBandCompleted(Me, New SmartBandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' nResultCode is ByRef, so it travels both ways: its current value is written into the
        ''' request and replaced by the value the service returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/PollResult", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function PollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As String) As String
            ' The caller's current nResultCode goes out as the fourth request element.
            Dim results() As Object = Me.Invoke("PollResult", New Object() {email, pwd, TaskID, nResultCode})
            ' Output values follow the return value in the reply array. If the reply array is
            ' {"done", "0"}, the function returns "done" and the caller's variable becomes "0".
            nResultCode = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' nResultCode is ByVal here because this call only sends it; the returned value is
        ''' available only through EndPollResult.
        ''' </summary>
        Public Function BeginPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PollResult", New Object() {email, pwd, TaskID, nResultCode}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Supplies the ByRef output that the Begin call could not return, reading it from index 1
        ''' before returning index 0.
        ''' </summary>
        Public Function EndPollResult(ByVal asyncResult As System.IAsyncResult, ByRef nResultCode As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nResultCode = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' nResultCode is taken ByVal, so the caller's variable is never updated; the new code
        ''' appears at index 1 of the Completed event's Results.
        ''' </summary>
        Public Overloads Sub PollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String)
            Me.PollResultAsync(email, pwd, TaskID, nResultCode, Nothing)
        End Sub

        ''' <summary>
        ''' Sends the same four values as the blocking form and reuses the cached completion
        ''' delegate.
        ''' </summary>
        Public Overloads Sub PollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String, ByVal userState As Object)
            If (Me.PollResultOperationCompleted Is Nothing) Then
                Me.PollResultOperationCompleted = AddressOf Me.OnPollResultOperationCompleted
            End If
            Me.InvokeAsync("PollResult", New Object() {email, pwd, TaskID, nResultCode}, Me.PollResultOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Passes the whole Results array on, so both the returned string and the updated code
        ''' reach PollResultCompleted handlers.
        ''' </summary>
        Private Sub OnPollResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.PollResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PollResultCompleted(Me, New PollResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Six of the parameters are ByRef and travel both ways; only email, pwd and TaskID are
        ''' input-only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STPollResult", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function STPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
            ' Sends nine values, but the reply array has seven entries: the return value plus the
            ' six ByRef outputs.
            Dim results() As Object = Me.Invoke("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail})
            ' Reply indexes count only ByRef parameters, in declaration order. nResultCode is the
            ' fourth argument sent but comes back at index 1, and Useremail comes back at index 6.
            nResultCode = CType(results(1), Integer)
            bPass = CType(results(2), Boolean)
            bAutoDirty = CType(results(3), Boolean)
            bFirstDirty = CType(results(4), Boolean)
            ' Receipt and Useremail overwrite the caller's strings even if the caller passed
            ' Nothing in.
            Receipt = CType(results(5), String)
            Useremail = CType(results(6), String)
            ' The String return value is read last but always sits at index 0.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The six output values are ByVal here because they are only sent; EndSTPollResult returns
        ''' the updated values.
        ''' </summary>
        Public Function BeginSTPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Uses the same index mapping as the blocking call: 1 for nResultCode through 6 for
        ''' Useremail, with the return value at 0.
        ''' </summary>
        Public Function EndSTPollResult(ByVal asyncResult As System.IAsyncResult, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nResultCode = CType(results(1), Integer)
            bPass = CType(results(2), Boolean)
            bAutoDirty = CType(results(3), Boolean)
            bFirstDirty = CType(results(4), Boolean)
            Receipt = CType(results(5), String)
            Useremail = CType(results(6), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Every output parameter is ByVal in this overload, so no caller variable is ever updated;
        ''' handlers must read the values from the event's Results.
        ''' </summary>
        Public Overloads Sub STPollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String)
            Me.STPollResultAsync(email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail, Nothing)
        End Sub

        ''' <summary>
        ''' Sends all nine values in the same order as STPollResult and reuses the cached delegate.
        ''' </summary>
        Public Overloads Sub STPollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String, ByVal userState As Object)
            If (Me.STPollResultOperationCompleted Is Nothing) Then
                Me.STPollResultOperationCompleted = AddressOf Me.OnSTPollResultOperationCompleted
            End If
            Me.InvokeAsync("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail}, Me.STPollResultOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The event args receive the full seven-entry Results array in the same index layout as
        ''' the blocking call.
        ''' </summary>
        Private Sub OnSTPollResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.STPollResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STPollResultCompleted(Me, New STPollResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' File and FileContent are both plain strings sent as XML text, and strResult is an in/out
        ''' value returned alongside the String result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploadData", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByRef strResult As String) As String
            ' strResult is sent as the fifth element, before the service replaces it.
            Dim results() As Object = Me.Invoke("UploadData", New Object() {email, pwd, File, FileContent, strResult})
            ' The updated strResult comes from index 1, and the return value from index 0.
            strResult = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' strResult is ByVal because the Begin call only sends it; its new value comes back
        ''' through EndUploadData.
        ''' </summary>
        Public Function BeginUploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadData", New Object() {email, pwd, File, FileContent, strResult}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Gives the caller the updated strResult that the Begin form could not return.
        ''' </summary>
        Public Function EndUploadData(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strResult = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' strResult is only sent, and its new value appears in the Completed event's Results at
        ''' index 1.
        ''' </summary>
        Public Overloads Sub UploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String)
            Me.UploadDataAsync(email, pwd, File, FileContent, strResult, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the delegate on first use and starts the non-blocking upload.
        ''' </summary>
        Public Overloads Sub UploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal userState As Object)
            If (Me.UploadDataOperationCompleted Is Nothing) Then
                Me.UploadDataOperationCompleted = AddressOf Me.OnUploadDataOperationCompleted
            End If
            Me.InvokeAsync("UploadData", New Object() {email, pwd, File, FileContent, strResult}, Me.UploadDataOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Surfaces the upload outcome through UploadDataCompleted only when a handler exists.
        ''' </summary>
        Private Sub OnUploadDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadDataCompleted(Me, New UploadDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' nDeviceID is placed third, ahead of File and FileContent, unlike UploadData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploadDataSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByRef strResult As String) As String
            ' Six values are sent, and the reply array carries the return value at index 0 and
            ' strResult at index 1.
            Dim results() As Object = Me.Invoke("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult})
            strResult = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Keeps the six-value order of the blocking call, with strResult ByVal.
        ''' </summary>
        Public Function BeginUploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Reads strResult from index 1 of the completed call and returns index 0.
        ''' </summary>
        Public Function EndUploadDataSTHome(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strResult = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Forwards all six values with Nothing as userState to the overload that takes a
        ''' userState.
        ''' </summary>
        Public Overloads Sub UploadDataSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String)
            Me.UploadDataSTHomeAsync(email, pwd, nDeviceID, File, FileContent, strResult, Nothing)
        End Sub

    End Class

End Namespace
