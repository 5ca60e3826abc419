' Wraps three versions of one remote SOAP operation, STHomeInit3, STHomeInit4 and STHomeInit5, as
' client calls on a partial proxy class. Each later version takes the previous argument list plus
' one extra Boolean that is both sent and returned. Every version comes in three styles that share
' the same wire format: a blocking call, a Begin/End pair built on IAsyncResult, and an
' event-based call whose completion goes through a lazily created callback field and is then
' raised as a typed completed event. In all styles the request is a positional object array, and
' the reply is an object array whose slot 0 holds the Boolean result and whose later slots refill
' the ByRef arguments in declaration order.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer) As Boolean
            ' Invoke blocks until the reply arrives and looks up this method's SOAP attribute by
            ' the name string, so the string must keep matching the method name and the array
            ' order must match the parameter order. All nineteen values go out, including the
            ' ByRef ones, so the server receives the caller's current values for those too. A SOAP
            ' fault or transport error surfaces here as an exception, before any ByRef argument is
            ' overwritten.
            Dim results() As Object = Me.Invoke("STHomeInit3", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid})
            ' The reply array has seventeen slots. Slot 0 is the return value, and slots 1 to 16
            ' map in order to the sixteen ByRef parameters, CurrentSubjectID through nCustomerid.
            ' The ByVal inputs email, pwd and nDeviceID take no slot, so numbering starts right
            ' after the return value.
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            ' CType of Nothing to a value type such as Boolean or Integer yields False or 0, so an
            ' empty slot resets the caller's variable instead of leaving its old value.
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            nMode = CType(results(10),Integer)
            nType = CType(results(11),Integer)
            CheckSum = CType(results(12),Integer)
            FCheckSum = CType(results(13),Integer)
            ' The two DataSet arguments are replaced by the DataSets read from the reply, so after
            ' the call the caller's variables no longer point at the DataSets that were passed in.
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            nCustomerid = CType(results(16),Integer)
            ' The Boolean result is read last, after every ByRef argument has been assigned. If a
            ' cast above throws InvalidCastException, the arguments already written keep their new
            ' values and nothing is returned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Every argument here is ByVal because nothing can be handed back until the call
            ' completes. The IAsyncResult returned here must later be passed to EndSTHomeInit3,
            ' which supplies the outputs. If a callback is given, it runs when the reply is ready,
            ' and asyncState travels with the IAsyncResult for the caller's own use.
            Return Me.BeginInvoke("STHomeInit3", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit3(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer) As Boolean
            ' EndInvoke waits if the call has not finished and rethrows any error the call raised,
            ' so the unpacking below only runs on a successful reply. The slot layout assumed here
            ' belongs to STHomeInit3, so the IAsyncResult must come from BeginSTHomeInit3.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same layout as the blocking call: seventeen entries, with slot 0 the result and
            ' slots 1 to 16 the outputs. Keeping the two unpacking blocks identical lets callers
            ' switch between the blocking and Begin/End styles without different results.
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
            FCheckSum = CType(results(13),Integer)
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            nCustomerid = CType(results(16),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer)
            ' This overload forwards with Nothing as the user state. The completed event then
            ' carries Nothing as UserState, so handlers cannot tell overlapping calls apart by it.
            Me.STHomeInit3Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and stored in the instance field.
            ' Later event-based calls to this operation reuse that one delegate instead of
            ' allocating a new one each time.
            If (Me.STHomeInit3OperationCompleted Is Nothing) Then
                Me.STHomeInit3OperationCompleted = AddressOf Me.OnSTHomeInit3OperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or an error arrives, it calls the cached
            ' delegate, and because ByRef values cannot be written back from here, results reach
            ' the caller only through the completed event.
            Me.InvokeAsync("STHomeInit3", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid}, Me.STHomeInit3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the protocol's untyped completion callback to this operation's typed event, and
        ''' runs once for each finished STHomeInit3Async call.
        ''' </summary>
        Private Sub OnSTHomeInit3OperationCompleted(ByVal arg As Object)
            ' STHomeInit3CompletedEvent is the hidden field Visual Basic generates for the
            ' STHomeInit3Completed event. When no handler is attached it is Nothing, and the reply
            ' is dropped without building any event args.
            If (Not (Me.STHomeInit3CompletedEvent) Is Nothing) Then
                ' InvokeAsync passes an InvokeCompletedEventArgs as the callback argument, which
                ' is what this cast relies on.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed unchanged into the typed
                ' args. When the call failed, Error carries the exception, because no caller is on
                ' the stack to catch a thrown one.
                RaiseEvent STHomeInit3Completed(Me, New STHomeInit3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit4", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit4(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean) As Boolean
            ' Version 4 sends the same nineteen values as STHomeInit3, in the same order, plus
            ' bForce as a twentieth. Its name string and SOAP action differ, so the two are
            ' separate remote operations rather than overloads of one.
            Dim results() As Object = Me.Invoke("STHomeInit4", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce})
            ' The reply has eighteen slots here. Slot 0 is the result, slots 1 to 16 are laid out
            ' exactly as in STHomeInit3, and slot 17 is the returned bForce.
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
            FCheckSum = CType(results(13),Integer)
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            nCustomerid = CType(results(16),Integer)
            ' bForce is the only output added over version 3. Its index, 17, is one past
            ' nCustomerid's 16, so inserting a parameter anywhere earlier would shift every later
            ' index.
            bForce = CType(results(17),Boolean)
            ' As in version 3, a failed cast above leaves earlier ByRef arguments already
            ' overwritten, since the return value is read only at the end.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit4(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The bForce passed here is only sent. The server's returned bForce reaches the caller
            ' through the ByRef parameter of EndSTHomeInit4.
            Return Me.BeginInvoke("STHomeInit4", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit4(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean) As Boolean
            ' The slot layout read below assumes this IAsyncResult came from BeginSTHomeInit4. Any
            ' error from the call is rethrown here, before any output is written.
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
            FCheckSum = CType(results(13),Integer)
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            nCustomerid = CType(results(16),Integer)
            bForce = CType(results(17),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit4Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean)
            ' Forwards with Nothing as user state, just like the STHomeInit3 overload, so
            ' completion events from it carry no caller token.
            Me.STHomeInit4Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit4Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal userState As Object)
            ' Each version owns its own cached delegate field and completion method, so a handler
            ' on one version's event never receives another version's replies.
            If (Me.STHomeInit4OperationCompleted Is Nothing) Then
                Me.STHomeInit4OperationCompleted = AddressOf Me.OnSTHomeInit4OperationCompleted
            End If
            ' The twentieth array element, bForce, is the only difference from the version 3
            ' request. Its position must match the parameter order of STHomeInit4.
            Me.InvokeAsync("STHomeInit4", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce}, Me.STHomeInit4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a STHomeInit4Async call finishes, turning the untyped callback argument into
        ''' this version's typed event.
        ''' </summary>
        Private Sub OnSTHomeInit4OperationCompleted(ByVal arg As Object)
            ' With no handler attached, the finished call's results and any error are discarded
            ' without notice.
            If (Not (Me.STHomeInit4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On success the event args receive the full eighteen-slot result array, so anyone
                ' reading Results must use the same indices as EndSTHomeInit4.
                RaiseEvent STHomeInit4Completed(Me, New STHomeInit4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit5", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit5(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean) As Boolean
            ' Version 5 extends version 4's twenty values with bImmediateBAC, making twenty-one
            ' request elements. email, pwd and nDeviceID remain the only values that are sent but
            ' never returned.
            Dim results() As Object = Me.Invoke("STHomeInit5", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC})
            ' Nineteen reply slots: slot 0 is the result, slots 1 to 17 match version 4, and slot
            ' 18 is the returned bImmediateBAC.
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
            FCheckSum = CType(results(13),Integer)
            ' DataSets travel both ways. The caller's dsFR and dsWHB are serialized into the
            ' request above and replaced here with the DataSet objects built from the reply.
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            nCustomerid = CType(results(16),Integer)
            bForce = CType(results(17),Boolean)
            ' This is the highest index in the class. For example, results(18) exists only because
            ' the reply has 1 + 18 entries: one for the result plus eighteen ByRef outputs.
            bImmediateBAC = CType(results(18),Boolean)
            ' The return value sits in slot 0 in every version, so adding outputs at the end never
            ' moves it.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit5(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of version 5. The value-type and string arguments are fixed into the
            ' request array when it is built here, while the two DataSets go into it by reference.
            Return Me.BeginInvoke("STHomeInit5", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit5(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean) As Boolean
            ' Unpacks the nineteen-slot layout of STHomeInit5, so the IAsyncResult must come from
            ' BeginSTHomeInit5. Errors from the call are rethrown here, before any output is
            ' written.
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
            FCheckSum = CType(results(13),Integer)
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            nCustomerid = CType(results(16),Integer)
            bForce = CType(results(17),Boolean)
            ' This is the last output written before the result is returned, matching the
            ' synchronous STHomeInit5 slot for slot.
            bImmediateBAC = CType(results(18),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit5Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean)
            ' Nothing becomes the user state here, so the STHomeInit5Completed event raised for
            ' this call carries Nothing as UserState.
            Me.STHomeInit5Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit5Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal userState As Object)
            ' Same lazy delegate creation as the other versions, tied to this version's own field
            ' and completion method.
            If (Me.STHomeInit5OperationCompleted Is Nothing) Then
                Me.STHomeInit5OperationCompleted = AddressOf Me.OnSTHomeInit5OperationCompleted
            End If
            ' The request array must keep the same order as the ones in STHomeInit5 and
            ' BeginSTHomeInit5, since all three send the same operation. The reply is routed to
            ' the delegate cached just above.
            Me.InvokeAsync("STHomeInit5", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC}, Me.STHomeInit5OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
