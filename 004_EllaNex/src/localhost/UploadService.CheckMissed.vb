' Sends calls to seven operations of a SOAP upload service: three submissions of a BAC reading
' with device, subject and verification flags, two checks against a last scheduled entry, a
' finger-scan upload and a voice-template upload. Each operation is offered as a blocking call, a
' Begin/End pair and an event-based Async pair, though BACTest7 appears only in its event-based
' form. Every form passes the operation name and a positional object array to the
' SoapHttpClientProtocol base (Invoke, BeginInvoke/EndInvoke or InvokeAsync). The event-based
' forms store one completion delegate per operation in a field. When the base class reports
' completion, that delegate repackages the InvokeCompletedEventArgs into an operation-specific
' args object and raises the matching Completed event.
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
        Public Overloads Sub BACTest7Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal userState As Object)
            ' The completion delegate is created on the first event-based call and kept in this
            ' field, so later calls hand the same instance to InvokeAsync instead of allocating a
            ' new one each time.
            If (Me.BACTest7OperationCompleted Is Nothing) Then
                Me.BACTest7OperationCompleted = AddressOf Me.OnBACTest7OperationCompleted
            End If
            ' InvokeAsync returns at once. The completion delegate is later run through the
            ' synchronization context captured here, so a call started on a UI thread gets its
            ' Completed event back on that thread. The 24 values are matched to the service's
            ' parameters by position, so their order must not change. userState is returned
            ' untouched in the completion args, which lets a handler tell overlapping calls apart.
            Me.InvokeAsync("BACTest7", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid}, Me.BACTest7OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The parameter is typed Object because the delegate must fit SendOrPostCallback. The base
        ''' class passes an InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnBACTest7OperationCompleted(ByVal arg As Object)
            ' This compares the event's hidden backing field, which VB names by appending Event to
            ' the event name. If no handler is attached, the outcome is discarded, including any
            ' error.
            If (Not (Me.BACTest7CompletedEvent) Is Nothing) Then
                ' The cast cannot be avoided because the base class delivers the outcome only as
                ' Object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. When Error is
                ' set, Results from the base class may be Nothing, so a handler has to look at
                ' Error before it reads a result.
                RaiseEvent BACTest7Completed(Me, New BACTest7CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest8", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest8(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String) As Boolean
            ' Invoke blocks until the reply arrives. The values are serialized under the wrapped,
            ' literal document binding that the attribute above declares. A SOAP fault from the
            ' server arrives here as an exception, not as a False return.
            Dim results() As Object = Me.Invoke("BACTest8", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid})
            ' The operation has no out parameters, so results(0), the deserialized return element,
            ' is the only entry.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest8(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke returns an IAsyncResult without waiting. Unlike InvokeAsync, the
            ' callback is not marshalled back to the caller's context. The Boolean is available
            ' only by passing this IAsyncResult to EndBACTest8.
            Return Me.BeginInvoke("BACTest8", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest8(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the exchange is still running and rethrows any failure from it.
            ' That is why errors appear here and not in BeginBACTest8.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This unpacks the single return value the same way BACTest8 does.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTest8Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String)
            ' Passing Nothing as userState means handlers see Nothing in UserState. Several calls
            ' started through this overload therefore cannot be told apart in the Completed event.
            Me.BACTest8Async(email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTest8Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal userState As Object)
            ' This caches the delegate the same way as for BACTest7, but in BACTest8's own field,
            ' so each operation's completions stay on their own event.
            If (Me.BACTest8OperationCompleted Is Nothing) Then
                Me.BACTest8OperationCompleted = AddressOf Me.OnBACTest8OperationCompleted
            End If
            ' The payload has the same 24 values in the same order as BACTest7. Only the operation
            ' name differs, and that name alone decides which server operation and which Completed
            ' event receive the reply.
            Me.InvokeAsync("BACTest8", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid}, Me.BACTest8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs on the captured context once the BACTest8 exchange ends, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnBACTest8OperationCompleted(ByVal arg As Object)
            ' Without a subscriber, nothing is built and the reply is dropped.
            If (Not (Me.BACTest8CompletedEvent) Is Nothing) Then
                ' The InvokeCompletedEventArgs fields are read here and copied into the
                ' operation-specific args below.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The BACTest8 args receive the raw Results array. The Boolean is still at index 0
                ' of that array, as in the blocking form.
                RaiseEvent BACTest8Completed(Me, New BACTest8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest9", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest9(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal bSilentTest As Boolean) As Boolean
            ' bSilentTest is appended as the 25th value, after PollGuid. Apart from that, the
            ' array matches BACTest8, so moving it would shift every value the service receives.
            Dim results() As Object = Me.Invoke("BACTest9", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, bSilentTest})
            ' The Boolean reply is taken from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest9(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same 25 values are sent in the same order as the blocking BACTest9, followed by
            ' the callback and state that BeginInvoke keeps for the caller.
            Return Me.BeginInvoke("BACTest9", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, bSilentTest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest9(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke must receive the IAsyncResult from BeginBACTest9. A result from another
            ' Begin call does not belong to this operation.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The conversion is from the boxed Boolean that the response deserializer produced.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTest9Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal bSilentTest As Boolean)
            ' This forwards to the overload below with a Nothing user state. The other 25
            ' arguments pass through in their declared order.
            Me.BACTest9Async(email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, bSilentTest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTest9Async(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal bImmediateBAC As Boolean, ByVal Brlyzr As String, ByVal bService As Boolean, ByVal bANPR As Boolean, ByVal Tag As String, ByVal PollGuid As String, ByVal bSilentTest As Boolean, ByVal userState As Object)
            ' On the first call this field is set to the BACTest9 handler and is then reused.
            If (Me.BACTest9OperationCompleted Is Nothing) Then
                Me.BACTest9OperationCompleted = AddressOf Me.OnBACTest9OperationCompleted
            End If
            ' The array here must stay in step with BACTest9 and BeginBACTest9. A value added to
            ' one form but not the others would put parameters out of place.
            Me.InvokeAsync("BACTest9", New Object() {email, pwd, nCustomerID, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, nLifeStyleID, nstate, bForce, nContaminated, bImmediateBAC, Brlyzr, bService, bANPR, Tag, PollGuid, bSilentTest}, Me.BACTest9OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this after the BACTest9 response is processed or the call fails.
        ''' </summary>
        Private Sub OnBACTest9OperationCompleted(ByVal arg As Object)
            ' The check stops args from being built when no code listens for BACTest9Completed.
            If (Not (Me.BACTest9CompletedEvent) Is Nothing) Then
                ' The value is cast back from Object to read the outcome fields.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the event with this proxy as sender, so a handler attached to
                ' several proxies can tell which one finished.
                RaiseEvent BACTest9Completed(Me, New BACTest9CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/CheckMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckMissed(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer) As Boolean
            ' The dates in LastMBScheduleDate and strNow are sent as strings, in whatever format
            ' the caller built. The proxy neither parses nor checks them. The ten values are
            ' positional, like every array in this class.
            Dim results() As Object = Me.Invoke("CheckMissed", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid})
            ' A single Boolean comes back from CheckMissed.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckMissed(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This starts CheckMissed without blocking. The result has to be fetched through
            ' EndCheckMissed with the returned IAsyncResult.
            Return Me.BeginInvoke("CheckMissed", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' This waits for the exchange if needed and rethrows any failure that occurred during
            ' it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' index 0 carries the reply because CheckMissed declares no out values.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckMissedAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer)
            ' This forwards to the overload that takes userState, with Nothing as the state.
            Me.CheckMissedAsync(email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckMissedAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal userState As Object)
            ' The CheckMissed completion delegate is stored once and reused by each later
            ' event-based call.
            If (Me.CheckMissedOperationCompleted Is Nothing) Then
                Me.CheckMissedOperationCompleted = AddressOf Me.OnCheckMissedOperationCompleted
            End If
            ' This has the same ten-value payload as CheckMissed. The reply is delivered through
            ' CheckMissedCompleted, not as a return value.
            Me.InvokeAsync("CheckMissed", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid}, Me.CheckMissedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This receives the outcome of an event-based CheckMissed call.
        ''' </summary>
        Private Sub OnCheckMissedOperationCompleted(ByVal arg As Object)
            ' The args object is created only when CheckMissedCompleted has at least one handler.
            If (Not (Me.CheckMissedCompletedEvent) Is Nothing) Then
                ' The incoming value is cast to reach Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four outcome fields are copied into CheckMissedCompletedEventArgs and raised
                ' with this proxy as sender.
                RaiseEvent CheckMissedCompleted(Me, New CheckMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/CheckMissed2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckMissed2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal nRandomID As Integer, ByVal nRandomTime As Integer) As Boolean
            ' CheckMissed2 takes the ten CheckMissed values in the same order, then nRandomID and
            ' nRandomTime as the 11th and 12th. A caller moving from CheckMissed only has to
            ' append those two.
            Dim results() As Object = Me.Invoke("CheckMissed2", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, nRandomID, nRandomTime})
            ' The Boolean reply is unpacked the same way as for CheckMissed.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckMissed2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal nRandomID As Integer, ByVal nRandomTime As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This starts the twelve-value CheckMissed2 request. The callback and asyncState go to
            ' BeginInvoke, not into the payload.
            Return Me.BeginInvoke("CheckMissed2", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, nRandomID, nRandomTime}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckMissed2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' This completes the CheckMissed2 call that the given IAsyncResult refers to.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The Boolean at index 0 is the server's reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckMissed2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal nRandomID As Integer, ByVal nRandomTime As Integer)
            ' The state argument is Nothing, so completions from this overload carry no caller
            ' state.
            Me.CheckMissed2Async(email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, nRandomID, nRandomTime, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckMissed2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal nRandomID As Integer, ByVal nRandomTime As Integer, ByVal userState As Object)
            ' Like the other operations, CheckMissed2 keeps its own cached delegate, set on the
            ' first call.
            If (Me.CheckMissed2OperationCompleted Is Nothing) Then
                Me.CheckMissed2OperationCompleted = AddressOf Me.OnCheckMissed2OperationCompleted
            End If
            ' The payload order must stay in step with CheckMissed2 and BeginCheckMissed2. The
            ' result arrives through CheckMissed2Completed.
            Me.InvokeAsync("CheckMissed2", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, nRandomID, nRandomTime}, Me.CheckMissed2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This relays the CheckMissed2 outcome to subscribers.
        ''' </summary>
        Private Sub OnCheckMissed2OperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the outcome, including any error, is dropped.
            If (Not (Me.CheckMissed2CompletedEvent) Is Nothing) Then
                ' The Object argument is cast to read its outcome fields.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This wraps the outcome in CheckMissed2CompletedEventArgs and raises the event.
                RaiseEvent CheckMissed2Completed(Me, New CheckMissed2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddFingerScan2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddFingerScan2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer) As Boolean
            ' The base64Binary data type makes FingerScan travel as base64 text inside its XML
            ' element. For example, 3 bytes become 4 characters and 10 bytes become 16, so the
            ' encoded payload is about a third larger than the raw scan.
            Dim results() As Object = Me.Invoke("AddFingerScan2", New Object() {email, pwd, nSubjectID, FingerScan, nFinger, nScanner})
            ' The Boolean reply is read from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddFingerScan2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The six values go in the same order as in AddFingerScan2. Only the blocking form
            ' carries the base64Binary attribute on FingerScan, and this form relies on the same
            ' operation name.
            Return Me.BeginInvoke("AddFingerScan2", New Object() {email, pwd, nSubjectID, FingerScan, nFinger, nScanner}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddFingerScan2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' This waits for and completes the upload started by BeginAddFingerScan2, rethrowing
            ' any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This unpacks the Boolean the server returned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddFingerScan2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer)
            ' This forwards to the overload below without caller state.
            Me.AddFingerScan2Async(email, pwd, nSubjectID, FingerScan, nFinger, nScanner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddFingerScan2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer, ByVal userState As Object)
            ' The AddFingerScan2 completion delegate is created once and then reused.
            If (Me.AddFingerScan2OperationCompleted Is Nothing) Then
                Me.AddFingerScan2OperationCompleted = AddressOf Me.OnAddFingerScan2OperationCompleted
            End If
            ' The byte array is placed in the payload as given. The proxy makes no size check
            ' before sending.
            Me.InvokeAsync("AddFingerScan2", New Object() {email, pwd, nSubjectID, FingerScan, nFinger, nScanner}, Me.AddFingerScan2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when an event-based finger-scan upload ends.
        ''' </summary>
        Private Sub OnAddFingerScan2OperationCompleted(ByVal arg As Object)
            ' This skips the work when no handler listens for AddFingerScan2Completed.
            If (Not (Me.AddFingerScan2CompletedEvent) Is Nothing) Then
                ' The value is cast to reach the four outcome fields.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises AddFingerScan2Completed with the outcome fields copied over.
                RaiseEvent AddFingerScan2Completed(Me, New AddFingerScan2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddVoiceTemplate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddVoiceTemplate(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nVoiceID As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal nBlob() As Byte, ByVal nBlobsz As Integer) As Integer
            ' nBlobsz is sent as a separate value, and the proxy never compares it with
            ' nBlob.Length. A 512-byte array sent with nBlobsz 256 goes out whole, alongside the
            ' number 256. nBlob is base64-encoded like FingerScan.
            Dim results() As Object = Me.Invoke("AddVoiceTemplate", New Object() {email, pwd, nSubjectID, nVoiceID, nBlob, nBlobsz})
            ' Unlike every other operation in this class, the reply here is an Integer. The cast
            ' expects a boxed Integer at index 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddVoiceTemplate(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nVoiceID As Integer, ByVal nBlob() As Byte, ByVal nBlobsz As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This sends the same six values in the same order, without blocking.
            Return Me.BeginInvoke("AddVoiceTemplate", New Object() {email, pwd, nSubjectID, nVoiceID, nBlob, nBlobsz}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddVoiceTemplate(ByVal asyncResult As System.IAsyncResult) As Integer
            ' This waits for and completes the AddVoiceTemplate exchange, rethrowing any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply is converted to Integer, matching the blocking form.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddVoiceTemplateAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nVoiceID As Integer, ByVal nBlob() As Byte, ByVal nBlobsz As Integer)
            ' The state is set to Nothing, so handlers cannot tell concurrent calls from this
            ' overload apart.
            Me.AddVoiceTemplateAsync(email, pwd, nSubjectID, nVoiceID, nBlob, nBlobsz, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddVoiceTemplateAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nVoiceID As Integer, ByVal nBlob() As Byte, ByVal nBlobsz As Integer, ByVal userState As Object)
            ' The AddVoiceTemplate delegate is cached on first use.
            If (Me.AddVoiceTemplateOperationCompleted Is Nothing) Then
                Me.AddVoiceTemplateOperationCompleted = AddressOf Me.OnAddVoiceTemplateOperationCompleted
            End If
            ' The reply reaches callers only through AddVoiceTemplateCompleted. This method
            ' returns nothing itself.
            Me.InvokeAsync("AddVoiceTemplate", New Object() {email, pwd, nSubjectID, nVoiceID, nBlob, nBlobsz}, Me.AddVoiceTemplateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handles completion of an event-based voice-template upload.
        ''' </summary>
        Private Sub OnAddVoiceTemplateOperationCompleted(ByVal arg As Object)
            ' No args are built unless AddVoiceTemplateCompleted has at least one handler.
            If (Not (Me.AddVoiceTemplateCompletedEvent) Is Nothing) Then
                ' The cast gives typed access to the outcome passed in as Object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply stays at index 0 of the forwarded Results array, next to
                ' Error, Cancelled and UserState.
                RaiseEvent AddVoiceTemplateCompleted(Me, New AddVoiceTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
