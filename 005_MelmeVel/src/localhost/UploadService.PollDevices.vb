' Wraps the remote upload service's SOAP operations as methods on a client proxy built on
' SoapHttpClientProtocol. The operations cover battery checks, smart band lookups, result polling,
' data upload, device registration and home assignments. Each operation comes in three calling
' styles: a blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and
' an event-based Async overload pair through InvokeAsync, whose private completion handler raises
' a typed Completed event. All three styles build the same positional argument array. The reply is
' an object array with the return value in slot 0, followed by the ByRef outputs in declaration
' order. Each event-based operation keeps its completion delegate in a per-operation field,
' created on first use and then reused.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLowCheckSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, _
                    ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, _
                    ByVal Daysleft As Integer) As Boolean
            ' Invoke matches the array to the operation's parameters by position, serialises it
            ' under the SOAP action named in the attribute above, and blocks until the reply
            ' arrives; a SOAP fault or a transport failure surfaces as an exception here, not as a
            ' False result.
            Dim results() As Object = Me.Invoke("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft})
            ' The operation has no ByRef outputs, so slot 0, the deserialised return value, is the
            ' only slot read.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBatteryLowCheckSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, _
                    ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, _
                    ByVal Daysleft As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once with the IAsyncResult that must later be handed to
            ' EndBatteryLowCheckSTHome; callback runs when the reply is in, and asyncState is
            ' carried along untouched for the caller's own use.
            Return Me.BeginInvoke("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBatteryLowCheckSTHome(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the request is still running and rethrows any failure from it, so
            ' errors from the Begin call appear here rather than in BeginBatteryLowCheckSTHome.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BatteryLowCheckSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, _
                    ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, _
                    ByVal Daysleft As Integer)
            ' Passes Nothing as the user state, so completions of overlapping calls made through
            ' this overload cannot be told apart by UserState.
            Me.BatteryLowCheckSTHomeAsync(email, pwd, nDeviceID, Subject, Unit, Fitted, _
                    Daysleft, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BatteryLowCheckSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, _
                    ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, _
                    ByVal Daysleft As Integer, ByVal userState As Object)
            ' The delegate is built the first time any event-based call of this operation runs and
            ' is kept in the field, so later calls on the same proxy reuse one instance.
            If (Me.BatteryLowCheckSTHomeOperationCompleted Is Nothing) Then
                Me.BatteryLowCheckSTHomeOperationCompleted = AddressOf Me.OnBatteryLowCheckSTHomeOperationCompleted
            End If
            ' InvokeAsync returns immediately; when the reply or an error arrives, the stored
            ' delegate is called with an InvokeCompletedEventArgs, posted through the
            ' synchronisation context captured when the call began.
            Me.InvokeAsync("BatteryLowCheckSTHome", New Object() {email, pwd, nDeviceID, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowCheckSTHomeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns InvokeAsync's untyped callback argument into the typed
        ''' BatteryLowCheckSTHomeCompleted event.
        ''' </summary>
        Private Sub OnBatteryLowCheckSTHomeOperationCompleted(ByVal arg As Object)
            ' BatteryLowCheckSTHomeCompletedEvent is the hidden delegate field Visual Basic
            ' creates for the event; testing it first skips the cast and the event-args allocation
            ' when no handler is attached.
            If (Not (Me.BatteryLowCheckSTHomeCompletedEvent) Is Nothing) Then
                ' The cast holds because this private handler is only given to InvokeAsync, which
                ' passes an InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so handlers
                ' should look at Error and Cancelled before the result, since a failed or
                ' cancelled call carries no reply values.
                RaiseEvent BatteryLowCheckSTHomeCompleted(Me, New BatteryLowCheckSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SmartBand", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SmartBand(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String) As String
            ' The four strings go out in declaration order, and the reply carries a single string
            ' return value.
            Dim results() As Object = Me.Invoke("SmartBand", New Object() {email, pwd, Subject, SmartBandID})
            ' CType of Nothing to String stays Nothing, so an absent result reaches the caller as
            ' Nothing, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginSmartBand(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Each BeginSmartBand call needs one matching EndSmartBand with the returned
            ' IAsyncResult to collect the string or the error.
            Return Me.BeginInvoke("SmartBand", New Object() {email, pwd, Subject, SmartBandID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSmartBand(ByVal asyncResult As System.IAsyncResult) As String
            ' Any exception from the request is rethrown here, before slot 0 is read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SmartBandAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String)
            ' Without a user state, handlers of SmartBandCompleted cannot tell which of several
            ' pending calls finished.
            Me.SmartBandAsync(email, pwd, Subject, SmartBandID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SmartBandAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal SmartBandID As String, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate for this operation, as the other
            ' event-based operations do.
            If (Me.SmartBandOperationCompleted Is Nothing) Then
                Me.SmartBandOperationCompleted = AddressOf Me.OnSmartBandOperationCompleted
            End If
            ' The string result reaches the caller only through the SmartBandCompleted event.
            Me.InvokeAsync("SmartBand", New Object() {email, pwd, Subject, SmartBandID}, Me.SmartBandOperationCompleted, userState)
        End Sub
        
        Private Sub OnSmartBandOperationCompleted(ByVal arg As Object)
            ' Nothing is raised, and no event args are allocated, when no handler is attached to
            ' SmartBandCompleted.
            If (Not (Me.SmartBandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SmartBandCompleted(Me, New SmartBandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/PollResult", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As String) As String
            ' nResultCode is ByRef, yet its current value is still placed in the request array, so
            ' the service receives whatever the caller passed in before it is overwritten from the
            ' reply.
            Dim results() As Object = Me.Invoke("PollResult", New Object() {email, pwd, TaskID, nResultCode})
            ' For this operation the reply is {return string, nResultCode}, so index 1 maps to
            ' nResultCode and index 0 to the return value.
            nResultCode = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Here nResultCode is ByVal and only sent; the code sent back by the service reaches
            ' the caller through the ByRef parameter of EndPollResult.
            Return Me.BeginInvoke("PollResult", New Object() {email, pwd, TaskID, nResultCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPollResult(ByVal asyncResult As System.IAsyncResult, ByRef nResultCode As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the same two-slot layout as the blocking PollResult.
            nResultCode = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String)
            ' Supplies Nothing for userState and delegates to the full overload.
            Me.PollResultAsync(email, pwd, TaskID, nResultCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.PollResultOperationCompleted Is Nothing) Then
                Me.PollResultOperationCompleted = AddressOf Me.OnPollResultOperationCompleted
            End If
            ' The event-based form cannot write back nResultCode, so the returned code travels
            ' only inside the Results array handed to PollResultCompletedEventArgs, at index 1.
            Me.InvokeAsync("PollResult", New Object() {email, pwd, TaskID, nResultCode}, Me.PollResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnPollResultOperationCompleted(ByVal arg As Object)
            ' Only builds event args when PollResultCompleted has a subscriber.
            If (Not (Me.PollResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PollResultCompleted(Me, New PollResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STPollResult", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
            ' All six ByRef values are sent with their current contents and then replaced from a
            ' reply array of seven slots, with the return value first.
            Dim results() As Object = Me.Invoke("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail})
            ' Slot mapping: 1 is nResultCode, 2 bPass, 3 bAutoDirty, 4 bFirstDirty, 5 Receipt and
            ' 6 Useremail; reordering the signature without reordering these indices would put
            ' values in the wrong variables.
            nResultCode = CType(results(1),Integer)
            bPass = CType(results(2),Boolean)
            bAutoDirty = CType(results(3),Boolean)
            bFirstDirty = CType(results(4),Boolean)
            Receipt = CType(results(5),String)
            Useremail = CType(results(6),String)
            ' Outputs are assigned one by one before the return, so if a cast throws partway
            ' through, the earlier ByRef variables already hold reply values while the later ones
            ' keep the caller's inputs.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginSTPollResult(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Every output parameter is ByVal here and is only sent; the results come back through
            ' EndSTPollResult.
            Return Me.BeginInvoke("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTPollResult(ByVal asyncResult As System.IAsyncResult, ByRef nResultCode As Integer, ByRef bPass As Boolean, ByRef bAutoDirty As Boolean, ByRef bFirstDirty As Boolean, ByRef Receipt As String, ByRef Useremail As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same seven-slot layout as the blocking STPollResult, so both methods must change
            ' together if the service's outputs change.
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
            ' Forwards to the full overload with Nothing as userState.
            Me.STPollResultAsync(email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STPollResultAsync(ByVal email As String, ByVal pwd As String, ByVal TaskID As String, ByVal nResultCode As Integer, ByVal bPass As Boolean, ByVal bAutoDirty As Boolean, ByVal bFirstDirty As Boolean, ByVal Receipt As String, ByVal Useremail As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.STPollResultOperationCompleted Is Nothing) Then
                Me.STPollResultOperationCompleted = AddressOf Me.OnSTPollResultOperationCompleted
            End If
            ' The values passed here are inputs only; the six outputs and the return string arrive
            ' together in the Results array of STPollResultCompleted.
            Me.InvokeAsync("STPollResult", New Object() {email, pwd, TaskID, nResultCode, bPass, bAutoDirty, bFirstDirty, Receipt, Useremail}, Me.STPollResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnSTPollResultOperationCompleted(ByVal arg As Object)
            ' Skips the cast and the event args when STPollResultCompleted has no subscriber.
            If (Not (Me.STPollResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STPollResultCompleted(Me, New STPollResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploadData", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByRef strResult As String) As String
            ' FileContent is a String in the SOAP body, so the file's content must already be text
            ' when it reaches this call; strResult is both sent and overwritten.
            Dim results() As Object = Me.Invoke("UploadData", New Object() {email, pwd, File, FileContent, strResult})
            ' The reply holds two separate strings: the return value in slot 0 and strResult in
            ' slot 1.
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginUploadData(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' strResult is sent as given; its replacement is read by EndUploadData.
            Return Me.BeginInvoke("UploadData", New Object() {email, pwd, File, FileContent, strResult}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploadData(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Uses the same two-slot reply layout as UploadData.
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String)
            ' Forwards to the full overload with Nothing as userState.
            Me.UploadDataAsync(email, pwd, File, FileContent, strResult, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.UploadDataOperationCompleted Is Nothing) Then
                Me.UploadDataOperationCompleted = AddressOf Me.OnUploadDataOperationCompleted
            End If
            ' strResult is only sent; the new value comes back in the Results array of
            ' UploadDataCompleted at index 1.
            Me.InvokeAsync("UploadData", New Object() {email, pwd, File, FileContent, strResult}, Me.UploadDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDataOperationCompleted(ByVal arg As Object)
            ' Raises UploadDataCompleted only when a handler is attached.
            If (Not (Me.UploadDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadDataCompleted(Me, New UploadDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploadDataSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByRef strResult As String) As String
            ' Differs from UploadData in placing nDeviceID between pwd and File; because Invoke
            ' maps the array by position, this order must match the service's parameter order.
            Dim results() As Object = Me.Invoke("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult})
            ' Slot 1 is strResult, the only ByRef output; nDeviceID is an input and does not
            ' appear in the reply.
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginUploadDataSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pair with EndUploadDataSTHome to obtain both the return string and strResult.
            Return Me.BeginInvoke("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploadDataSTHome(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same two-slot layout as the blocking call.
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDataSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String)
            ' Forwards to the full overload with Nothing as userState.
            Me.UploadDataSTHomeAsync(email, pwd, nDeviceID, File, FileContent, strResult, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDataSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal File As String, ByVal FileContent As String, ByVal strResult As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.UploadDataSTHomeOperationCompleted Is Nothing) Then
                Me.UploadDataSTHomeOperationCompleted = AddressOf Me.OnUploadDataSTHomeOperationCompleted
            End If
            ' The reply's strResult is delivered only inside the Results array of
            ' UploadDataSTHomeCompleted.
            Me.InvokeAsync("UploadDataSTHome", New Object() {email, pwd, nDeviceID, File, FileContent, strResult}, Me.UploadDataSTHomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDataSTHomeOperationCompleted(ByVal arg As Object)
            ' Does nothing when UploadDataSTHomeCompleted has no subscriber.
            If (Not (Me.UploadDataSTHomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadDataSTHomeCompleted(Me, New UploadDataSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddDevice", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDevice(ByVal email As String, ByVal pwd As String, ByRef nDeviceID As Integer) As Boolean
            ' nDeviceID is both sent and received: its incoming value goes out in the request,
            ' then slot 1 of the reply replaces it.
            Dim results() As Object = Me.Invoke("AddDevice", New Object() {email, pwd, nDeviceID})
            ' CType unboxes the Integer; under Option Strict Off a Nothing in this slot would
            ' become 0.
            nDeviceID = CType(results(1),Integer)
            ' The Boolean return sits in slot 0, separate from the device id in slot 1.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddDevice(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nDeviceID is ByVal in the Begin form; the id from the reply is delivered by
            ' EndAddDevice.
            Return Me.BeginInvoke("AddDevice", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddDevice(ByVal asyncResult As System.IAsyncResult, ByRef nDeviceID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same slot mapping as AddDevice: index 1 is the device id, index 0 the Boolean.
            nDeviceID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Forwards to the full overload with Nothing as userState.
            Me.AddDeviceAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddDeviceAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.AddDeviceOperationCompleted Is Nothing) Then
                Me.AddDeviceOperationCompleted = AddressOf Me.OnAddDeviceOperationCompleted
            End If
            ' The returned device id is available to subscribers only at index 1 of the Results in
            ' AddDeviceCompleted.
            Me.InvokeAsync("AddDevice", New Object() {email, pwd, nDeviceID}, Me.AddDeviceOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddDeviceOperationCompleted(ByVal arg As Object)
            ' Avoids building AddDeviceCompletedEventArgs when AddDeviceCompleted has no handler.
            If (Not (Me.AddDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddDeviceCompleted(Me, New AddDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean
            ' After the credentials come five inputs (device, subject, schedule, time and time
            ' zone) and no outputs, so the reply holds only the Boolean.
            Dim results() As Object = Me.Invoke("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same seven-value array as the blocking call, without waiting for the
            ' reply.
            Return Me.BeginInvoke("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddSTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 is the only slot in the reply for this operation.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String)
            ' Forwards to the full overload with Nothing as userState.
            Me.AddSTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.AddSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignmentOperationCompleted = AddressOf Me.OnAddSTHomeAssignmentOperationCompleted
            End If
            ' The Boolean result reaches the caller only through AddSTHomeAssignmentCompleted.
            Me.InvokeAsync("AddSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, Me.AddSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            ' Raises AddSTHomeAssignmentCompleted only when it has subscribers.
            If (Not (Me.AddSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSTHomeAssignmentCompleted(Me, New AddSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean
            ' Takes the same seven arguments in the same order as AddSTHomeAssignment and differs
            ' only in the operation name and SOAP action, so both arrays must change together if
            ' the service's signature changes.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of ModifySTHomeAssignment; collect the Boolean with
            ' EndModifySTHomeAssignment.
            Return Me.BeginInvoke("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifySTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' No ByRef outputs, so only slot 0 is read.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String)
            ' Forwards to the full overload with Nothing as userState.
            Me.ModifySTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal userState As Object)
            ' As for the other operations, the completion delegate is created once and kept in
            ' this field.
            If (Me.ModifySTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignmentOperationCompleted = AddressOf Me.OnModifySTHomeAssignmentOperationCompleted
            End If
            ' Returns at once; the outcome is delivered later through the cached completion
            ' delegate.
            Me.InvokeAsync("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, Me.ModifySTHomeAssignmentOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
