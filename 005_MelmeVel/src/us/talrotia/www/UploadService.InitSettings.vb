' Calls a remote SOAP web service over HTTP to read and change per-account settings tied to an
' email and pwd pair. Remote operations are exposed as a blocking call, a Begin/End pair, and
' event-based Async overloads. Each request goes through the inherited Invoke, BeginInvoke or
' InvokeAsync with its values in a fixed order. The response comes back as an object array: slot 0
' is the Boolean result, and the following slots fill the ByRef outputs in parameter order. For
' the event-based form, a completion delegate per operation is created on first use and turns the
' finished call into a typed Completed event.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer) As Boolean
            ' Every ByRef argument is also sent in the request, so its current value is what the
            ' service receives. Invoke blocks until the response arrives and throws if the call
            ' fails, so no output is written in that case.
            Dim results() As Object = Me.Invoke("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum})
            ' results holds only the return value and the ByRef values, not email, pwd or
            ' nDeviceID. Slot 0 is the Boolean return and slots 1 to 12 follow the order of the
            ' twelve ByRef parameters, so CurrentSubjectID is slot 1, not slot 4.
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            nMode = CType(results(10),Integer)
            nType = CType(results(11),Integer)
            CheckSum = CType(results(12),Integer)
            ' Slot 0 is read last. For a response array that begins {True, 7, ...}, the function
            ' returns True after CurrentSubjectID has been set to 7.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without waiting. The parameters here are ByVal, so their
            ' values only go into the request, and the returned data is read later through
            ' EndSTHomeInit2 with this IAsyncResult.
            Return Me.BeginInvoke("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit2(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer) As Boolean
            ' EndInvoke waits for the call started by BeginSTHomeInit2 if it is still running and
            ' rethrows any failure. The array has the same layout as in STHomeInit2, so the index
            ' mapping below must stay identical to it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            nMode = CType(results(10),Integer)
            nType = CType(results(11),Integer)
            CheckSum = CType(results(12),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer)
            ' Forwards with Nothing as the user state, which reaches the Completed event arguments
            ' unchanged.
            Me.STHomeInit2Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal userState As Object)
            ' The completion delegate is created on the first async call only and then reused, so
            ' every STHomeInit2Async call on this instance shares one callback.
            If (Me.STHomeInit2OperationCompleted Is Nothing) Then
                Me.STHomeInit2OperationCompleted = AddressOf Me.OnSTHomeInit2OperationCompleted
            End If
            ' InvokeAsync returns at once and runs the stored delegate when the call ends. Nothing
            ' is written back to the caller's variables here; the twelve outputs reach the handler
            ' only through the event arguments.
            Me.InvokeAsync("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum}, Me.STHomeInit2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished call as Object and converts it into the typed STHomeInit2Completed
        ''' event.
        ''' </summary>
        Private Sub OnSTHomeInit2OperationCompleted(ByVal arg As Object)
            ' STHomeInit2CompletedEvent is the backing field Visual Basic creates for the event.
            ' It is Nothing while no handler is attached, and in that case the result, including
            ' any error, is dropped.
            If (Not (Me.STHomeInit2CompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands an InvokeCompletedEventArgs to its
                ' completion callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through as they are. Results
                ' has the same slot layout as the synchronous response array.
                RaiseEvent STHomeInit2Completed(Me, New STHomeInit2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean) As Boolean
            ' Sends email, pwd and the current values of the three flags. The reply carries the
            ' Boolean result followed by the three flags.
            Dim results() As Object = Me.Invoke("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail})
            ' Slots map in parameter order. A response of {True, False, True, False} returns True
            ' with bUAMissed False, bUAFirst True and bNoEmail False.
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUploaderInit(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only starts the request. The three flags are read back by EndUploaderInit from the
            ' same IAsyncResult.
            Return Me.BeginInvoke("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploaderInit(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean) As Boolean
            ' Waits for and unpacks the call begun by BeginUploaderInit, mapping slots 1 to 3 in
            ' the same order as UploaderInit.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploaderInitAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean)
            ' Same call with no user state, so handlers see Nothing as UserState.
            Me.UploaderInitAsync(email, pwd, bUAMissed, bUAFirst, bNoEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploaderInitAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal userState As Object)
            ' Builds the completion delegate once per proxy instance, and later calls reuse it.
            If (Me.UploaderInitOperationCompleted Is Nothing) Then
                Me.UploaderInitOperationCompleted = AddressOf Me.OnUploaderInitOperationCompleted
            End If
            ' The flags passed here only go into the request. Their updated values come back in
            ' the UploaderInitCompleted event arguments.
            Me.InvokeAsync("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail}, Me.UploaderInitOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploaderInitOperationCompleted(ByVal arg As Object)
            ' Raises UploaderInitCompleted only when a handler is attached; otherwise the outcome
            ' of the call is discarded.
            If (Not (Me.UploaderInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInitCompleted(Me, New UploaderInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit2(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean
            ' Extends UploaderInit with bUAMissedSTHome and nWindowMinutes. The request sends all
            ' seven values in this order, and the reply adds the two new values after the first
            ' three flags.
            Dim results() As Object = Me.Invoke("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes})
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            ' Slot 4 is bUAMissedSTHome and slot 5 is the Integer nWindowMinutes. A reply of
            ' {True, False, False, True, True, 30} sets nWindowMinutes to 30 and returns True.
            bUAMissedSTHome = CType(results(4),Boolean)
            nWindowMinutes = CType(results(5),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUploaderInit2(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' ByVal copies of the five outputs go into the request only. EndUploaderInit2 reads
            ' the reply.
            Return Me.BeginInvoke("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploaderInit2(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean
            ' Slots must map exactly as in UploaderInit2, because the response layout is the same
            ' for both call styles.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            nWindowMinutes = CType(results(5),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploaderInit2Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer)
            ' Passes Nothing as the user state to the full overload.
            Me.UploaderInit2Async(email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploaderInit2Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal userState As Object)
            ' Created only on first use, then reused by later calls on this instance.
            If (Me.UploaderInit2OperationCompleted Is Nothing) Then
                Me.UploaderInit2OperationCompleted = AddressOf Me.OnUploaderInit2OperationCompleted
            End If
            ' Returns without waiting. The outcome arrives through
            ' OnUploaderInit2OperationCompleted.
            Me.InvokeAsync("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes}, Me.UploaderInit2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUploaderInit2OperationCompleted(ByVal arg As Object)
            ' With no UploaderInit2Completed handler attached, nothing is raised and any error
            ' goes unseen.
            If (Not (Me.UploaderInit2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInit2Completed(Me, New UploaderInit2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetUAMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean
            ' Sends a single flag for the account identified by email and pwd. There are no ByRef
            ' outputs, so the response array holds only the Boolean result.
            Dim results() As Object = Me.Invoke("SetUAMissed", New Object() {email, pwd, bUAMissed})
            ' That Boolean in slot 0 is the whole answer; the service decides what it means.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts SetUAMissed without blocking. Pair it with EndSetUAMissed on the returned
            ' IAsyncResult.
            Return Me.BeginInvoke("SetUAMissed", New Object() {email, pwd, bUAMissed}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSetUAMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Returns slot 0 of the finished call. A failure during the call surfaces here when
            ' EndInvoke rethrows it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean)
            ' Delegates with Nothing as the user state.
            Me.SetUAMissedAsync(email, pwd, bUAMissed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal userState As Object)
            ' The delegate is stored on first use, so repeated SetUAMissedAsync calls reuse it.
            If (Me.SetUAMissedOperationCompleted Is Nothing) Then
                Me.SetUAMissedOperationCompleted = AddressOf Me.OnSetUAMissedOperationCompleted
            End If
            ' The outcome is reported through SetUAMissedCompleted instead of being returned.
            Me.InvokeAsync("SetUAMissed", New Object() {email, pwd, bUAMissed}, Me.SetUAMissedOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetUAMissedOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no handler is attached.
            If (Not (Me.SetUAMissedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetUAMissedCompleted(Me, New SetUAMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetSTHomeUAMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean
            ' Same shape as SetUAMissed but targets the SetSTHomeUAMissed operation. The request
            ' carries email, pwd and the flag in that order.
            Dim results() As Object = Me.Invoke("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins the same request without blocking. EndSetSTHomeUAMissed returns its Boolean.
            Return Me.BeginInvoke("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSetSTHomeUAMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for completion and rethrows any failure before reading slot 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetSTHomeUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean)
            ' Forwards with a Nothing user state.
            Me.SetSTHomeUAMissedAsync(email, pwd, bUAMissed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetSTHomeUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal userState As Object)
            ' Creates the completion delegate for this operation once, on first use.
            If (Me.SetSTHomeUAMissedOperationCompleted Is Nothing) Then
                Me.SetSTHomeUAMissedOperationCompleted = AddressOf Me.OnSetSTHomeUAMissedOperationCompleted
            End If
            ' Returns immediately. The result, error, cancel flag and user state reach
            ' SetSTHomeUAMissedCompleted.
            Me.InvokeAsync("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed}, Me.SetSTHomeUAMissedOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSTHomeUAMissedOperationCompleted(ByVal arg As Object)
            ' Raises the event only when at least one handler is attached.
            If (Not (Me.SetSTHomeUAMissedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSTHomeUAMissedCompleted(Me, New SetSTHomeUAMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetSTHomeWindowMinutes", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer) As Boolean
            ' Sends nWindowMinutes as an Integer. The proxy does no range check, so any value,
            ' including zero or a negative one, goes to the service as given.
            Dim results() As Object = Me.Invoke("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request. The Boolean result is read by EndSetSTHomeWindowMinutes.
            Return Me.BeginInvoke("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSetSTHomeWindowMinutes(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks until the begun call finishes, then returns its slot 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetSTHomeWindowMinutesAsync(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer)
            ' Uses Nothing as the user state.
            Me.SetSTHomeWindowMinutesAsync(email, pwd, nWindowMinutes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetSTHomeWindowMinutesAsync(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer, ByVal userState As Object)
            ' One delegate per instance, created lazily and shared by all later calls.
            If (Me.SetSTHomeWindowMinutesOperationCompleted Is Nothing) Then
                Me.SetSTHomeWindowMinutesOperationCompleted = AddressOf Me.OnSetSTHomeWindowMinutesOperationCompleted
            End If
            ' The completion callback, not this method, delivers the outcome.
            Me.InvokeAsync("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes}, Me.SetSTHomeWindowMinutesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSTHomeWindowMinutesOperationCompleted(ByVal arg As Object)
            ' Without a SetSTHomeWindowMinutesCompleted handler, the result is not reported
            ' anywhere.
            If (Not (Me.SetSTHomeWindowMinutesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSTHomeWindowMinutesCompleted(Me, New SetSTHomeWindowMinutesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetUAFirst", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean) As Boolean
            ' Sends bUAFirst with the account credentials. Only the Boolean result comes back, in
            ' slot 0.
            Dim results() As Object = Me.Invoke("SetUAFirst", New Object() {email, pwd, bUAFirst})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins SetUAFirst. Complete it with EndSetUAFirst on the returned IAsyncResult.
            Return Me.BeginInvoke("SetUAFirst", New Object() {email, pwd, bUAFirst}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSetUAFirst(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Same single-slot unpacking as the blocking SetUAFirst.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetUAFirstAsync(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean)
            ' Forwards with Nothing as the user state.
            Me.SetUAFirstAsync(email, pwd, bUAFirst, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetUAFirstAsync(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean, ByVal userState As Object)
            ' The delegate is assigned once and reused, so later calls do not create a new
            ' callback.
            If (Me.SetUAFirstOperationCompleted Is Nothing) Then
                Me.SetUAFirstOperationCompleted = AddressOf Me.OnSetUAFirstOperationCompleted
            End If
            ' Returns without waiting. SetUAFirstCompleted carries the Boolean result or the
            ' error.
            Me.InvokeAsync("SetUAFirst", New Object() {email, pwd, bUAFirst}, Me.SetUAFirstOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetUAFirstOperationCompleted(ByVal arg As Object)
            ' The event is raised only if some handler is attached.
            If (Not (Me.SetUAFirstCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetUAFirstCompleted(Me, New SetUAFirstCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetNoEmail", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean) As Boolean
            ' Sends bNoEmail with the account credentials. The response holds just the Boolean
            ' result in slot 0.
            Dim results() As Object = Me.Invoke("SetNoEmail", New Object() {email, pwd, bNoEmail})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts SetNoEmail without blocking. EndSetNoEmail collects the result.
            Return Me.BeginInvoke("SetNoEmail", New Object() {email, pwd, bNoEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSetNoEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for the begun call, rethrows any failure, then returns slot 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetNoEmailAsync(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean)
            ' Passes Nothing as the user state to the overload that takes one, matching the other
            ' operations' short forms.
            Me.SetNoEmailAsync(email, pwd, bNoEmail, Nothing)
        End Sub
    End Class
    
End Namespace
