' Proxy methods that call a remote SOAP upload service, most operations offered three ways: a
' blocking call, a Begin/End pair built on IAsyncResult, and an event-based Async call that ends
' in a Completed event. Each style packs its arguments into an object array in the order the
' wrapped, literal SOAP message expects, and hands it to the SoapHttpClientProtocol base class,
' which sends the request and returns the response parts. Slot 0 of a reply always holds the
' Boolean result, and later slots hold the ByRef values in declaration order. The event-based
' style keeps a per-operation callback delegate, created on first use, that turns the base class's
' completion data into typed event arguments.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SendForceUA", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer) As Boolean
            ' The array order must match the parameter order of the server operation, because the
            ' base class maps elements to SOAP parts by position. nSubjectID is sent here as an
            ' input value and is also expected back as an output, so whatever the caller puts in
            ' it reaches the server. A SOAP fault or transport failure surfaces as an exception
            ' from Invoke, so no result or ByRef value is assigned in that case.
            Dim results() As Object = Me.Invoke("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType})
            ' Index 1 is the first ByRef value in the reply, since index 0 is taken by the return
            ' value. If another ByRef parameter were added before nSubjectID, this index and the
            ' one in EndSendForceUA would both have to move.
            nSubjectID = CType(results(1),Integer)
            ' CType unboxes the response part. With Option Strict Off this would also be allowed
            ' implicitly, but the explicit cast makes a wrong part type fail here with an
            ' InvalidCastException instead of later.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSendForceUA(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nSubjectID is ByVal in the Begin half because the updated value cannot exist until
            ' the call finishes. The caller receives it only by passing the returned IAsyncResult
            ' to EndSendForceUA. The callback and asyncState go to the base class unchanged and
            ' come back through the IAsyncResult.
            Return Me.BeginInvoke("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSendForceUA(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer) As Boolean
            ' EndInvoke blocks until the request started by BeginSendForceUA completes, then
            ' returns the same result array shape as Invoke. Any failure during the call is
            ' rethrown here rather than in the callback. So EndSendForceUA must be called with the
            ' exact IAsyncResult that the Begin half returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same index layout as the blocking call: slot 1 is the updated nSubjectID and
            ' slot 0 is the Boolean. The two methods must stay in step if the reply ever changes.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendForceUAAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer)
            ' The short overload passes Nothing as userState. The base class uses userState to
            ' tell concurrent calls apart and to cancel a specific one, so callers needing either
            ' should use the longer overload with their own state object.
            Me.SendForceUAAsync(email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendForceUAAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal nType As Integer, ByVal userState As Object)
            ' The completion delegate is created lazily, once per proxy instance, and then reused
            ' by every later SendForceUAAsync call. The handler is the same each time, so sharing
            ' it causes no mix-up between calls. Results are told apart by the userState carried
            ' in the completion arguments.
            If (Me.SendForceUAOperationCompleted Is Nothing) Then
                Me.SendForceUAOperationCompleted = AddressOf Me.OnSendForceUAOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, the base class calls the
            ' completion delegate through the synchronization context that was current when this
            ' method ran, so on a UI thread the Completed event fires on that thread. The ByVal
            ' nSubjectID is only the request value; the updated one is read from the event
            ' arguments.
            Me.InvokeAsync("SendForceUA", New Object() {email, pwd, nDeviceID, nSubjectID, UnitID, Uploaddate, nType}, Me.SendForceUAOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendForceUAOperationCompleted(ByVal arg As Object)
            ' The generated event backing field is Nothing while no handler is attached. Checking
            ' it first avoids building event arguments that no one will read, and a completion
            ' with no subscriber is silently dropped.
            If (Not (Me.SendForceUACompletedEvent) Is Nothing) Then
                ' The base class always passes its completion data as an Object, so it is cast
                ' back to InvokeCompletedEventArgs to reach Results, Error, Cancelled and
                ' UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed over together with the error and cancellation
                ' flags. This lets the event-args type read the Boolean from slot 0 and nSubjectID
                ' from slot 1, in the same layout the synchronous method uses.
                RaiseEvent SendForceUACompleted(Me, New SendForceUACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetDate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDate(ByVal email As String, ByVal pwd As String, ByRef strDate As String) As Boolean
            ' strDate is ByRef. Its current value is sent to the server with the credentials, and
            ' the server's value replaces it when the reply returns.
            Dim results() As Object = Me.Invoke("GetDate", New Object() {email, pwd, strDate})
            ' Response slot 1 holds the returned strDate. The result is a String, so a Nothing
            ' reply element would assign Nothing to the caller's variable rather than fail the
            ' cast.
            strDate = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDate(ByVal email As String, ByVal pwd As String, ByVal strDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The caller's strDate goes out as a plain request value. Its replacement is only
            ' available from EndGetDate, after the call completes.
            Return Me.BeginInvoke("GetDate", New Object() {email, pwd, strDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDate(ByVal asyncResult As System.IAsyncResult, ByRef strDate As String) As Boolean
            ' The call blocks until the request finishes and rethrows any error raised while it
            ' was in flight, so the assignments below run only on success.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strDate = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDateAsync(ByVal email As String, ByVal pwd As String, ByVal strDate As String)
            ' Same request as the longer overload, with no userState to tell this call apart from
            ' others or to cancel it later.
            Me.GetDateAsync(email, pwd, strDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDateAsync(ByVal email As String, ByVal pwd As String, ByVal strDate As String, ByVal userState As Object)
            ' Creates the shared GetDate completion delegate the first time any GetDateAsync call
            ' runs on this instance, then reuses it for every later call.
            If (Me.GetDateOperationCompleted Is Nothing) Then
                Me.GetDateOperationCompleted = AddressOf Me.OnGetDateOperationCompleted
            End If
            ' The array contents and order mirror the blocking GetDate, so the server sees an
            ' identical request whichever style is used.
            Me.InvokeAsync("GetDate", New Object() {email, pwd, strDate}, Me.GetDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDateOperationCompleted(ByVal arg As Object)
            ' With no GetDateCompleted handler attached, nothing is raised and the result of the
            ' asynchronous call is discarded.
            If (Not (Me.GetDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Packages the raw reply array and the status flags so the GetDateCompleted
                ' handler can read the Boolean and the returned date string.
                RaiseEvent GetDateCompleted(Me, New GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateEnrollmentInActive", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateEnrollmentInActive(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bVoice As Boolean, ByVal bImage As Boolean) As Boolean
            ' There are no ByRef parameters, so the reply carries only the Boolean. The three
            ' flags are sent as separate SOAP elements, in this order.
            Dim results() As Object = Me.Invoke("UpdateEnrollmentInActive", New Object() {email, pwd, nSubjectID, bFinger, bVoice, bImage})
            ' Slot 0 is the only part read. A fault raised by the server never reaches this line,
            ' because Invoke throws first.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateEnrollmentInActive(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bVoice As Boolean, ByVal bImage As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All six values are final at send time, so unlike the operations with ByRef values,
            ' Begin and the blocking call take identical inputs.
            Return Me.BeginInvoke("UpdateEnrollmentInActive", New Object() {email, pwd, nSubjectID, bFinger, bVoice, bImage}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateEnrollmentInActive(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for and unwraps the reply of the matching BeginUpdateEnrollmentInActive call;
            ' errors from the request are rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateEnrollmentInActiveAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bVoice As Boolean, ByVal bImage As Boolean)
            ' Delegates to the full overload with a Nothing userState.
            Me.UpdateEnrollmentInActiveAsync(email, pwd, nSubjectID, bFinger, bVoice, bImage, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateEnrollmentInActiveAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bVoice As Boolean, ByVal bImage As Boolean, ByVal userState As Object)
            ' Lazily builds the completion delegate for this operation, kept separate from the
            ' other operations' delegates so each raises its own event.
            If (Me.UpdateEnrollmentInActiveOperationCompleted Is Nothing) Then
                Me.UpdateEnrollmentInActiveOperationCompleted = AddressOf Me.OnUpdateEnrollmentInActiveOperationCompleted
            End If
            ' Sends the same six-element request as the blocking call without waiting. The Boolean
            ' arrives later in UpdateEnrollmentInActiveCompleted.
            Me.InvokeAsync("UpdateEnrollmentInActive", New Object() {email, pwd, nSubjectID, bFinger, bVoice, bImage}, Me.UpdateEnrollmentInActiveOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateEnrollmentInActiveOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no handler is subscribed.
            If (Not (Me.UpdateEnrollmentInActiveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply and status in this operation's own event-args type before
                ' raising the event.
                RaiseEvent UpdateEnrollmentInActiveCompleted(Me, New UpdateEnrollmentInActiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateSTKiosk", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer) As Boolean
            ' nSTKiosk is ByVal here and is only sent. GetSTKiosk below is the operation that
            ' reads a value back into a variable of the same name.
            Dim results() As Object = Me.Invoke("UpdateSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk})
            ' Only the Boolean result is returned; the server sends back no ByRef data for this
            ' operation.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request with the same four values as the blocking UpdateSTKiosk.
            Return Me.BeginInvoke("UpdateSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateSTKiosk(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Completes the call begun by BeginUpdateSTKiosk, blocking if it has not finished and
            ' rethrowing any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer)
            ' Forwards to the full overload with no userState.
            Me.UpdateSTKioskAsync(email, pwd, nSubjectID, nSTKiosk, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer, ByVal userState As Object)
            ' Creates the UpdateSTKiosk completion delegate once and reuses it for later calls.
            If (Me.UpdateSTKioskOperationCompleted Is Nothing) Then
                Me.UpdateSTKioskOperationCompleted = AddressOf Me.OnUpdateSTKioskOperationCompleted
            End If
            ' Queues the request and returns; the outcome is delivered through
            ' UpdateSTKioskCompleted.
            Me.InvokeAsync("UpdateSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk}, Me.UpdateSTKioskOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSTKioskOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached.
            If (Not (Me.UpdateSTKioskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSTKioskCompleted(Me, New UpdateSTKioskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTKiosk", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef nSTKiosk As Integer) As Boolean
            ' nSTKiosk is ByRef. Its incoming value is included in the request, and the server's
            ' value overwrites it after the reply.
            Dim results() As Object = Me.Invoke("GetSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk})
            ' Slot 1 holds the returned nSTKiosk, with slot 0 reserved for the Boolean result.
            nSTKiosk = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The incoming nSTKiosk is sent as a plain value. The caller gets the server's value
            ' only from EndGetSTKiosk.
            Return Me.BeginInvoke("GetSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTKiosk(ByVal asyncResult As System.IAsyncResult, ByRef nSTKiosk As Integer) As Boolean
            ' Blocks for the reply to BeginGetSTKiosk and rethrows any error from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same slot layout as the blocking GetSTKiosk.
            nSTKiosk = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer)
            ' Convenience overload that passes Nothing as userState.
            Me.GetSTKioskAsync(email, pwd, nSubjectID, nSTKiosk, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer, ByVal userState As Object)
            ' Sets up the shared GetSTKiosk completion delegate on first use.
            If (Me.GetSTKioskOperationCompleted Is Nothing) Then
                Me.GetSTKioskOperationCompleted = AddressOf Me.OnGetSTKioskOperationCompleted
            End If
            ' Sends the request asynchronously; the returned nSTKiosk reaches the caller only
            ' through the Completed event arguments.
            Me.InvokeAsync("GetSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk}, Me.GetSTKioskOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTKioskOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event and no event-args object.
            If (Not (Me.GetSTKioskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw result array to the event-args type so it can expose both the
                ' Boolean and the returned nSTKiosk.
                RaiseEvent GetSTKioskCompleted(Me, New GetSTKioskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetFingerScan2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFingerScan2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nDeviceID As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef FingerScan() As Byte, ByRef nFinger As Integer, ByRef nScanner As Integer) As Boolean
            ' Three ByRef values travel both ways. The XmlElement attribute makes FingerScan
            ' serialize as base64 text, so a byte array of 300 bytes becomes a 400-character
            ' element in the request and reply.
            Dim results() As Object = Me.Invoke("GetFingerScan2", New Object() {email, pwd, nSubjectID, nDeviceID, FingerScan, nFinger, nScanner})
            ' Reply slots follow the ByRef declaration order: 1 is FingerScan, 2 is nFinger and 3
            ' is nScanner. Reordering the parameters would require changing all three indexes here
            ' and in EndGetFingerScan2.
            FingerScan = CType(results(1),Byte())
            nFinger = CType(results(2),Integer)
            nScanner = CType(results(3),Integer)
            ' The Boolean result is read last, but it is still slot 0 of the reply array.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetFingerScan2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nDeviceID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The FingerScan array reference and both integers are sent as request values. The
            ' returned scan and numbers come only from EndGetFingerScan2.
            Return Me.BeginInvoke("GetFingerScan2", New Object() {email, pwd, nSubjectID, nDeviceID, FingerScan, nFinger, nScanner}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetFingerScan2(ByVal asyncResult As System.IAsyncResult, ByRef FingerScan() As Byte, ByRef nFinger As Integer, ByRef nScanner As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same three-slot layout as the blocking GetFingerScan2, so the caller's array
            ' variable is replaced by the deserialized reply bytes.
            FingerScan = CType(results(1),Byte())
            nFinger = CType(results(2),Integer)
            nScanner = CType(results(3),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFingerScan2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nDeviceID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer)
            ' Forwards all seven values with a Nothing userState.
            Me.GetFingerScan2Async(email, pwd, nSubjectID, nDeviceID, FingerScan, nFinger, nScanner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFingerScan2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nDeviceID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer, ByVal userState As Object)
            ' Lazily creates the GetFingerScan2 completion delegate for this instance.
            If (Me.GetFingerScan2OperationCompleted Is Nothing) Then
                Me.GetFingerScan2OperationCompleted = AddressOf Me.OnGetFingerScan2OperationCompleted
            End If
            ' Starts the request without blocking; the scan bytes and both integers come back
            ' through GetFingerScan2Completed.
            Me.InvokeAsync("GetFingerScan2", New Object() {email, pwd, nSubjectID, nDeviceID, FingerScan, nFinger, nScanner}, Me.GetFingerScan2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFingerScan2OperationCompleted(ByVal arg As Object)
            ' The event is raised only if a handler is attached.
            If (Not (Me.GetFingerScan2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event-args type receives the raw array, so it can read all three returned
                ' values from the same slots that the synchronous method uses.
                RaiseEvent GetFingerScan2Completed(Me, New GetFingerScan2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeMissedEmails", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeMissedEmails(ByVal email As String, ByVal pwd As String) As Boolean
            ' Only the two credential values are sent, and only a Boolean comes back.
            Dim results() As Object = Me.Invoke("STHomeMissedEmails", New Object() {email, pwd})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeMissedEmails(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the two-argument request asynchronously.
            Return Me.BeginInvoke("STHomeMissedEmails", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeMissedEmails(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks for the reply to BeginSTHomeMissedEmails and rethrows any error from the
            ' call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeMissedEmailsAsync(ByVal email As String, ByVal pwd As String)
            ' Short overload with no userState.
            Me.STHomeMissedEmailsAsync(email, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeMissedEmailsAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Creates this operation's completion delegate on first use.
            If (Me.STHomeMissedEmailsOperationCompleted Is Nothing) Then
                Me.STHomeMissedEmailsOperationCompleted = AddressOf Me.OnSTHomeMissedEmailsOperationCompleted
            End If
            ' Sends the request and returns; the Boolean arrives in STHomeMissedEmailsCompleted.
            Me.InvokeAsync("STHomeMissedEmails", New Object() {email, pwd}, Me.STHomeMissedEmailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSTHomeMissedEmailsOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is subscribed.
            If (Not (Me.STHomeMissedEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply for this operation's own event type.
                RaiseEvent STHomeMissedEmailsCompleted(Me, New STHomeMissedEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteAllOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteAllOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            ' nSubjectID is ByVal and is only sent; the server returns just the Boolean result.
            Dim results() As Object = Me.Invoke("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteAllOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same three-value request as the blocking DeleteAllOfficerAssignment.
            Return Me.BeginInvoke("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteAllOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks for and unwraps the reply to BeginDeleteAllOfficerAssignment.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteAllOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Forwards with a Nothing userState.
            Me.DeleteAllOfficerAssignmentAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteAllOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Creates the completion delegate for this operation once per instance.
            If (Me.DeleteAllOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteAllOfficerAssignmentOperationCompleted = AddressOf Me.OnDeleteAllOfficerAssignmentOperationCompleted
            End If
            ' Queues the request; the result is raised through
            ' DeleteAllOfficerAssignmentCompleted.
            Me.InvokeAsync("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID}, Me.DeleteAllOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteAllOfficerAssignmentOperationCompleted(ByVal arg As Object)
            ' The event is skipped when no handler is attached.
            If (Not (Me.DeleteAllOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteAllOfficerAssignmentCompleted(Me, New DeleteAllOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeletedAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeletedAssignment(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef dsData As DataSet) As Boolean
            ' dsData is ByRef. The caller's DataSet is serialized into the request, and the
            ' DataSet deserialized from the reply replaces it afterward.
            Dim results() As Object = Me.Invoke("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData})
            ' Slot 1 holds the returned DataSet. After this line the caller's variable refers to
            ' the deserialized reply object, not the instance it passed in.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTDeletedAssignment(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The caller's DataSet goes out as a request value; the returned one is read in
            ' EndGetSTDeletedAssignment.
            Return Me.BeginInvoke("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTDeletedAssignment(ByVal asyncResult As System.IAsyncResult, ByRef dsData As DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same slot layout as the blocking call: slot 1 is the DataSet and slot 0 the Boolean.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTDeletedAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As DataSet)
            Me.GetSTDeletedAssignmentAsync(email, pwd, UnitID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTDeletedAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As DataSet, ByVal userState As Object)
            ' Lazily creates the GetSTDeletedAssignment completion delegate.
            If (Me.GetSTDeletedAssignmentOperationCompleted Is Nothing) Then
                Me.GetSTDeletedAssignmentOperationCompleted = AddressOf Me.OnGetSTDeletedAssignmentOperationCompleted
            End If
            ' Starts the request; the returned DataSet reaches the caller through the Completed
            ' event arguments.
            Me.InvokeAsync("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData}, Me.GetSTDeletedAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTDeletedAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTDeletedAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Packages the reply so the handler can read the Boolean and the DataSet from
                ' their slots.
                RaiseEvent GetSTDeletedAssignmentCompleted(Me, New GetSTDeletedAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTAllDeletedAssignments", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTAllDeletedAssignments(ByVal email As String, ByVal pwd As String, ByRef dsData As DataSet) As Boolean
            ' Unlike GetSTDeletedAssignment, no UnitID is sent; only the credentials and the ByRef
            ' DataSet make up the request.
            Dim results() As Object = Me.Invoke("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData})
            ' The DataSet from reply slot 1 replaces the caller's dsData, following the same
            ' in/out pattern as the single-unit variant.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
