' Client-side SOAP proxy calls for the STHomeInit8/STHomeInit9 and UploaderInit, UploaderInit2 and
' UploaderInit3 operations, each posting an email, a password and a set of settings values to the
' remote UploadService. Each operation is offered in up to three calling styles: a blocking call,
' a Begin/End pair and an event-based Async call that finishes in a private callback. Every style
' sends the same ordered Object array, so the array order must match the service's parameter
' order. On return, slot 0 holds the Boolean result and later slots refill the ByRef arguments in
' declaration order. The Async style shares one lazily created callback delegate per operation
' across calls.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Sends 26 values, the same list STHomeInit9 sends but without bSilentTest. Every
        ''' parameter is ByVal, so returned values are never written back to the caller's variables
        ''' and can only be read from the completed event's Results.
        ''' </summary>
        Public Overloads Sub STHomeInit8Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal userState As Object)
            ' The delegate is built on the first call and reused afterwards, so repeated calls do
            ' not allocate new delegates; leaving it Nothing would pass no completion callback to
            ' InvokeAsync.
            If (Me.STHomeInit8OperationCompleted Is Nothing) Then
                Me.STHomeInit8OperationCompleted = AddressOf Me.OnSTHomeInit8OperationCompleted
            End If
            ' The array order is the wire order. Moving or dropping an element shifts every later
            ' value onto the wrong parameter without any compile-time error, because the array is
            ' typed as Object.
            Me.InvokeAsync("STHomeInit8", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched}, Me.STHomeInit8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync completes; arg is cast to InvokeCompletedEventArgs because that is
        ''' the type the SoapHttpClientProtocol async machinery hands to the callback.
        ''' </summary>
        Private Sub OnSTHomeInit8OperationCompleted(ByVal arg As Object)
            ' With no subscribers the response, including any error, is dropped without notice, so
            ' callers must attach a handler before starting the call if they need the outcome.
            If (Not (Me.STHomeInit8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed args; when
                ' Error is set, Results should not be relied on.
                RaiseEvent STHomeInit8Completed(Me, New STHomeInit8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use with the Wrapped parameter style places every parameter inside one element
        ''' named after the operation, and each element name comes from the parameter name, so
        ''' renaming a parameter here changes the XML sent. The action string selects the operation
        ''' on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit9", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit9(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer, ByRef Tag As String, ByRef nMBRandomUA As Integer, ByRef nMBRandomdays As Integer, ByRef bMBNoSched As Boolean, ByRef bSilentTest As Boolean) As Boolean
            ' Blocks the calling thread until the response arrives; a SOAP fault or transport
            ' failure surfaces here as an exception, and in that case none of the ByRef arguments
            ' below are changed.
            Dim results() As Object = Me.Invoke("STHomeInit9", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, bSilentTest})
            ' results(0) is the return value, so each ByRef argument sits one slot later than its
            ' position among the ByRef parameters; for example CurrentLastUpload, the fifth ByRef
            ' parameter, is read from results(5). email, pwd and nDeviceID are ByVal and get no
            ' slot.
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
            ' The caller's dsFR and dsWHB references are replaced by whatever DataSet objects the
            ' response holds, so any references taken to the old sets before the call keep
            ' pointing at those old sets.
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            Tag = CType(results(20),String)
            nMBRandomUA = CType(results(21),Integer)
            nMBRandomdays = CType(results(22),Integer)
            bMBNoSched = CType(results(23),Boolean)
            ' results(24) is the last slot, so a well-formed response carries 25 entries: the
            ' Boolean result plus the 24 ByRef values.
            bSilentTest = CType(results(24),Boolean)
            ' CType with Option Strict Off converts loosely: an entry of Nothing becomes False for
            ' Booleans and 0 for Integers, while a value that cannot be converted throws
            ' InvalidCastException.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request as STHomeInit9 but returns at once. Every argument is ByVal
        ''' here; the returned values reach the caller only by passing the IAsyncResult to
        ''' EndSTHomeInit9.
        ''' </summary>
        Public Function BeginSTHomeInit9(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STHomeInit9", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, bSilentTest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginSTHomeInit9. The ByRef list starts at
        ''' CurrentSubjectID, because email, pwd and nDeviceID are never returned.
        ''' </summary>
        Public Function EndSTHomeInit9(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer, ByRef Tag As String, ByRef nMBRandomUA As Integer, ByRef nMBRandomdays As Integer, ByRef bMBNoSched As Boolean, ByRef bSilentTest As Boolean) As Boolean
            ' EndInvoke waits for the call if it is still running and rethrows any error it hit,
            ' so the unpacking below runs only after a successful response.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The slot mapping is identical to STHomeInit9, so the two methods must be changed
            ' together if a field is added or reordered.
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
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            Tag = CType(results(20),String)
            nMBRandomUA = CType(results(21),Integer)
            nMBRandomdays = CType(results(22),Integer)
            bMBNoSched = CType(results(23),Boolean)
            bSilentTest = CType(results(24),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState; the outcome still arrives through
        ''' STHomeInit9Completed.
        ''' </summary>
        Public Overloads Sub STHomeInit9Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal bSilentTest As Boolean)
            Me.STHomeInit9Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, bSilentTest, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the completed event's args, which lets a caller
        ''' match responses to requests when several calls are in flight.
        ''' </summary>
        Public Overloads Sub STHomeInit9Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal bSilentTest As Boolean, ByVal userState As Object)
            If (Me.STHomeInit9OperationCompleted Is Nothing) Then
                Me.STHomeInit9OperationCompleted = AddressOf Me.OnSTHomeInit9OperationCompleted
            End If
            ' Uses the same 27-value order as the blocking and Begin variants; results come back
            ' through the completion event, not through these ByVal parameters.
            Me.InvokeAsync("STHomeInit9", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, bSilentTest}, Me.STHomeInit9OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the STHomeInit8 handler: it builds typed event args only when at least
        ''' one handler is attached.
        ''' </summary>
        Private Sub OnSTHomeInit9OperationCompleted(ByVal arg As Object)
            If (Not (Me.STHomeInit9CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the raw Results array, so its layout (slot 0 result,
                ' slots 1 to 24 ByRef values) is the one STHomeInit9 reads.
                RaiseEvent STHomeInit9Completed(Me, New STHomeInit9CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same Literal, Wrapped binding as the other operations; only the action string and the
        ''' parameter list differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean) As Boolean
            ' Sends 5 values; the three flags go out with the caller's current values, and the
            ' response overwrites them.
            Dim results() As Object = Me.Invoke("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail})
            ' Slots 1 to 3 map in order to bUAMissed, bUAFirst and bNoEmail; slot 0 is the result
            ' read last.
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            ' The flags are assigned before the result is returned, so the caller sees updated
            ' flags even when the result is False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of UploaderInit; the flags are sent ByVal and come back only through
        ''' EndUploaderInit.
        ''' </summary>
        Public Function BeginUploaderInit(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same slots 1 to 3 as UploaderInit; an error raised during the call is rethrown
        ''' by EndInvoke before any flag is changed.
        ''' </summary>
        Public Function EndUploaderInit(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState to the full overload below.
        ''' </summary>
        Public Overloads Sub UploaderInitAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean)
            Me.UploaderInitAsync(email, pwd, bUAMissed, bUAFirst, bNoEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the shared completion delegate, then starts the call; the response
        ''' reaches callers only through UploaderInitCompleted.
        ''' </summary>
        Public Overloads Sub UploaderInitAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal userState As Object)
            If (Me.UploaderInitOperationCompleted Is Nothing) Then
                Me.UploaderInitOperationCompleted = AddressOf Me.OnUploaderInitOperationCompleted
            End If
            Me.InvokeAsync("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail}, Me.UploaderInitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A completion with no subscribers to UploaderInitCompleted is ignored.
        ''' </summary>
        Private Sub OnUploaderInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploaderInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInitCompleted(Me, New UploaderInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends UploaderInit with two trailing ByRef values, bUAMissedSTHome and nWindowMinutes,
        ''' while keeping the first five parameters in the same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit2(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean
            ' Sends 7 values; the response is expected to hold 6 entries, the result plus five
            ' ByRef values.
            Dim results() As Object = Me.Invoke("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes})
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            ' Slots 4 and 5 are the two values UploaderInit lacks; slots 1 to 3 keep the same
            ' meaning as in UploaderInit.
            bUAMissedSTHome = CType(results(4),Boolean)
            ' nWindowMinutes is converted to Integer, so a missing entry yields 0 rather than an
            ' error.
            nWindowMinutes = CType(results(5),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start with the same 7-value order as UploaderInit2.
        ''' </summary>
        Public Function BeginUploaderInit2(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks slots 1 to 5 exactly as UploaderInit2 does and returns slot 0.
        ''' </summary>
        Public Function EndUploaderInit2(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            nWindowMinutes = CType(results(5),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a userState of Nothing.
        ''' </summary>
        Public Overloads Sub UploaderInit2Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer)
            Me.UploaderInit2Async(email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the shared UploaderInit2 completion delegate, then starts the
        ''' non-blocking call.
        ''' </summary>
        Public Overloads Sub UploaderInit2Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal userState As Object)
            If (Me.UploaderInit2OperationCompleted Is Nothing) Then
                Me.UploaderInit2OperationCompleted = AddressOf Me.OnUploaderInit2OperationCompleted
            End If
            Me.InvokeAsync("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes}, Me.UploaderInit2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UploaderInit2Completed only when a handler is attached; the Results array uses
        ''' UploaderInit2's slot layout.
        ''' </summary>
        Private Sub OnUploaderInit2OperationCompleted(ByVal arg As Object)
            If (Not (Me.UploaderInit2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInit2Completed(Me, New UploaderInit2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends UploaderInit2 with a trailing bMBNoSched flag; the earlier parameters keep their
        ''' positions, so slots 1 to 5 mean the same as in UploaderInit2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit3(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer, ByRef bMBNoSched As Boolean) As Boolean
            ' Sends 8 values and expects 7 back: the result plus six ByRef values.
            Dim results() As Object = Me.Invoke("UploaderInit3", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, bMBNoSched})
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            nWindowMinutes = CType(results(5),Integer)
            ' Slot 6 is the only value UploaderInit3 adds over UploaderInit2.
            bMBNoSched = CType(results(6),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start with the 8-value order of UploaderInit3.
        ''' </summary>
        Public Function BeginUploaderInit3(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal bMBNoSched As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploaderInit3", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, bMBNoSched}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Mirrors UploaderInit3's unpacking of slots 1 to 6, so both must stay in step with the
        ''' service's parameter list.
        ''' </summary>
        Public Function EndUploaderInit3(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer, ByRef bMBNoSched As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            nWindowMinutes = CType(results(5),Integer)
            bMBNoSched = CType(results(6),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a userState of Nothing.
        ''' </summary>
        Public Overloads Sub UploaderInit3Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal bMBNoSched As Boolean)
            Me.UploaderInit3Async(email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, bMBNoSched, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other Async overloads, using the UploaderInit3
        ''' completion delegate.
        ''' </summary>
        Public Overloads Sub UploaderInit3Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal bMBNoSched As Boolean, ByVal userState As Object)
            If (Me.UploaderInit3OperationCompleted Is Nothing) Then
                Me.UploaderInit3OperationCompleted = AddressOf Me.OnUploaderInit3OperationCompleted
            End If
            Me.InvokeAsync("UploaderInit3", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, bMBNoSched}, Me.UploaderInit3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UploaderInit3Completed only when it has subscribers; otherwise the result and any
        ''' error are discarded.
        ''' </summary>
        Private Sub OnUploaderInit3OperationCompleted(ByVal arg As Object)
            If (Not (Me.UploaderInit3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInit3Completed(Me, New UploaderInit3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
