' Client-side SOAP proxy members that call the STHomeInit6, STHomeInit7 and STHomeInit8 web
' operations over HTTP, through blocking calls, IAsyncResult Begin/End pairs and event-based Async
' calls. Each call packs its arguments into an object array in a fixed order. The reply comes back
' as an object array whose element 0 is the Boolean result and whose later elements are the
' updated values of the in/out parameters, copied back in declaration order. A Begin call must be
' finished by the matching End call with the same IAsyncResult. The event-based path stores a
' completion delegate in a per-operation field the first time it runs, and that delegate raises
' the operation's Completed event with the raw results.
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
        
        '''<remarks/>
        Public Function BeginSTHomeInit6(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts STHomeInit6 without blocking and returns the IAsyncResult that the caller
            ' must later pass to EndSTHomeInit6. The array carries all 23 values in wire order,
            ' including the current values of the in/out fields. The callback and asyncState
            ' travel beside the array and are not serialized into the request.
            Return Me.BeginInvoke("STHomeInit6", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit6(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer) As Boolean
            ' EndInvoke waits until the call finishes and rethrows any failure from it. When the
            ' call failed, none of the ByRef parameters below are assigned and they keep the
            ' caller's values.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' results(0) holds the return value, so the 20 in/out values start at index 1 and
            ' follow their order in the parameter list. email, pwd and nDeviceID are only sent and
            ' never come back. Under CType a Nothing element becomes 0 for Integer, False for
            ' Boolean and Nothing for String or DataSet.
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
            ' FCheckSum takes index 13 in this operation, so dsFR lands at 14 and every later
            ' value sits one index higher than in STHomeInit7, which has no FCheckSum. Reusing the
            ' STHomeInit7 mapping here would shift every field from dsFR onward. For example,
            ' nlogs is read from 20 here but from 19 there.
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            nCustomerid = CType(results(16),Integer)
            bForce = CType(results(17),Boolean)
            bImmediateBAC = CType(results(18),Boolean)
            b2Hr = CType(results(19),Boolean)
            nlogs = CType(results(20),Integer)
            ' The Boolean outcome is read last but sits first in the array, ahead of all the
            ' in/out values.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit6Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer)
            ' Convenience overload that forwards every argument and passes Nothing as userState.
            ' Overlapping calls made this way therefore cannot be told apart by the UserState of
            ' their completion events.
            Me.STHomeInit6Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit6Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in a field, so later calls
            ' reuse the same instance instead of building a new one each time.
            If (Me.STHomeInit6OperationCompleted Is Nothing) Then
                Me.STHomeInit6OperationCompleted = AddressOf Me.OnSTHomeInit6OperationCompleted
            End If
            ' InvokeAsync returns at once. When the call ends, it invokes the stored delegate with
            ' an InvokeCompletedEventArgs that carries the results, any error, the cancellation
            ' flag and the userState given here.
            Me.InvokeAsync("STHomeInit6", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs}, Me.STHomeInit6OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion object from InvokeAsync and turns it into the operation-specific
        ''' STHomeInit6Completed event.
        ''' </summary>
        Private Sub OnSTHomeInit6OperationCompleted(ByVal arg As Object)
            ' STHomeInit6CompletedEvent is the backing field VB generates for the
            ' STHomeInit6Completed event. It is Nothing while no handler is attached, and in that
            ' case the outcome, including any error, is silently dropped.
            If (Not (Me.STHomeInit6CompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always hands its completion callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on as the raw object array, unconverted. A failure arrives in
                ' Error rather than being thrown, so handlers must check Error and Cancelled
                ' before reading the results.
                RaiseEvent STHomeInit6Completed(Me, New STHomeInit6CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit7", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit7(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer) As Boolean
            ' Sends 22 values and waits for the reply. A SOAP fault or transport failure is thrown
            ' from Invoke before any ByRef parameter is updated, so the caller's variables then
            ' keep their old values.
            Dim results() As Object = Me.Invoke("STHomeInit7", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs})
            ' Uses the same mapping as STHomeInit6 up to CheckSum at index 12. With no FCheckSum
            ' in this operation, dsFR follows directly at 13. For example, nlogs is the 19th
            ' in/out parameter, so it is read from index 19.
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
            ' Element 0 is the operation's Boolean result, returned after all in/out values have
            ' been copied back.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit7(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of STHomeInit7. The array must keep exactly the order used by the
            ' blocking call so that each value maps to the right request element.
            Return Me.BeginInvoke("STHomeInit7", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit7(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer) As Boolean
            ' Reads the same response layout as the blocking STHomeInit7, so any index change in
            ' one must be mirrored in the other. If the call failed, EndInvoke throws here before
            ' any assignment.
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
            ' dsFR and dsWHB are replaced by the DataSets from the reply, not merged into the ones
            ' the caller passed in.
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            ' The Boolean result comes from element 0, as in every End method here.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit7Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer)
            ' Forwards to the overload below with Nothing as userState, so completion handlers get
            ' no per-call identifier.
            Me.STHomeInit7Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit7Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal userState As Object)
            ' Uses its own delegate field, separate from the one for STHomeInit6, so each
            ' operation's completion raises only its own Completed event.
            If (Me.STHomeInit7OperationCompleted Is Nothing) Then
                Me.STHomeInit7OperationCompleted = AddressOf Me.OnSTHomeInit7OperationCompleted
            End If
            ' Same 22-value order as STHomeInit7 and BeginSTHomeInit7. The stored delegate
            ' receives the outcome on completion.
            Me.InvokeAsync("STHomeInit7", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs}, Me.STHomeInit7OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion object into STHomeInit7CompletedEventArgs and raises
        ''' STHomeInit7Completed.
        ''' </summary>
        Private Sub OnSTHomeInit7OperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached; otherwise the
            ' outcome is discarded.
            If (Not (Me.STHomeInit7CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so a failed call reaches
                ' handlers as data rather than as a thrown exception.
                RaiseEvent STHomeInit7Completed(Me, New STHomeInit7CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit8", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit8(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer, ByRef Tag As String, ByRef nMBRandomUA As Integer, ByRef nMBRandomdays As Integer, ByRef bMBNoSched As Boolean) As Boolean
            ' Extends the STHomeInit7 argument list with four more in/out values at the end,
            ' giving 26 values sent. The blocking Invoke throws on a fault before any ByRef
            ' assignment.
            Dim results() As Object = Me.Invoke("STHomeInit8", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched})
            ' Indexes 1 through 19 match STHomeInit7 exactly, so code that handles both operations
            ' can share the meaning of those positions.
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
            ' The four values added in this operation take indexes 20 to 23, directly after nlogs
            ' at 19. They follow the same order as in the parameter list and the request array.
            Tag = CType(results(20),String)
            nMBRandomUA = CType(results(21),Integer)
            nMBRandomdays = CType(results(22),Integer)
            bMBNoSched = CType(results(23),Boolean)
            ' The Boolean result is taken from element 0 after all 23 in/out values are copied
            ' back.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit8(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of STHomeInit8 with the same 26-value order as the blocking call.
            ' The IAsyncResult must be passed to EndSTHomeInit8.
            Return Me.BeginInvoke("STHomeInit8", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit8(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer, ByRef Tag As String, ByRef nMBRandomUA As Integer, ByRef nMBRandomdays As Integer, ByRef bMBNoSched As Boolean) As Boolean
            ' EndInvoke rethrows any failure of the call, in which case no ByRef parameter below
            ' is assigned.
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
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            ' The layout matches the blocking STHomeInit8. Tag, nMBRandomUA, nMBRandomdays and
            ' bMBNoSched are at 20 to 23.
            Tag = CType(results(20),String)
            nMBRandomUA = CType(results(21),Integer)
            nMBRandomdays = CType(results(22),Integer)
            bMBNoSched = CType(results(23),Boolean)
            ' The result comes from element 0, read after every ByRef parameter has been set.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit8Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean)
            ' Forwards every argument to the STHomeInit8Async overload that takes a userState,
            ' passing Nothing. Completion events from calls made this way therefore carry no
            ' caller-supplied state.
            Me.STHomeInit8Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, Nothing)
        End Sub
        
    End Class
    
End Namespace
