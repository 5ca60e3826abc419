' Client-side SOAP proxy calls for the STHomeInit6, STHomeInit7 and STHomeInit8 operations of
' UploadService, plus the completion handler for STHomeInit5. STHomeInit6 and STHomeInit7 each
' come in three styles: a blocking call, a Begin/End pair built on IAsyncResult, and an
' event-based Async call. In every style the arguments go out as one positional object array.
' Replies come back as an array whose element 0 is the Boolean result, followed by the ByRef
' values in declaration order. The event-based path routes completion through a cached delegate
' into a private handler, which raises the matching Completed event. STHomeInit8 has a blocking
' call and a Begin method.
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
        
        ''' <summary>
        ''' Completion callback for the event-based STHomeInit5 call; it only translates the
        ''' library's completion data into the typed STHomeInit5CompletedEventArgs and raises the
        ''' event.
        ''' </summary>
        Private Sub OnSTHomeInit5OperationCompleted(ByVal arg As Object)
            ' STHomeInit5CompletedEvent is the delegate field Visual Basic generates for the
            ' STHomeInit5Completed event; it is Nothing while no handler is attached, so nothing
            ' is built or raised in that case.
            If (Not (Me.STHomeInit5CompletedEvent) Is Nothing) Then
                ' The protocol base class passes an InvokeCompletedEventArgs as a plain Object, so
                ' the cast is needed to reach its Results, Error, Cancelled and UserState members.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed over unchanged, so a failed
                ' or cancelled call still raises the event and handlers must check Error and
                ' Cancelled before reading results.
                RaiseEvent STHomeInit5Completed(Me, New STHomeInit5CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit6", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function [STHomeInit6](ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer) As Boolean
            ' Invoke matches "STHomeInit6" against the attributed method of that name, so the
            ' string must stay equal to the method name. The 23-element array holds email, pwd and
            ' nDeviceID followed by the 20 ByRef parameters in declared order. Because value
            ' arguments are boxed copies inside the array, the call cannot change the caller's
            ' variables itself.
            Dim results() As Object = Me.Invoke("STHomeInit6", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs})
            ' The reply array is results(0) for the return value, then results(1) through
            ' results(20) for the ByRef parameters in the same order as the signature. For
            ' example, index 13 is FCheckSum and index 14 is dsFR; reordering the parameters
            ' without reordering these indexes would silently mismatch them.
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
            ' dsFR and dsWHB are overwritten with the DataSet objects taken from the reply array,
            ' so the caller ends up holding those objects rather than the ones it passed in.
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            nCustomerid = CType(results(16),Integer)
            bForce = CType(results(17),Boolean)
            bImmediateBAC = CType(results(18),Boolean)
            b2Hr = CType(results(19),Boolean)
            nlogs = CType(results(20),Integer)
            ' The Boolean result is read last, after every ByRef parameter has been assigned from
            ' the reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit6(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking; only inputs are taken, since outputs are
            ' delivered later by EndSTHomeInit6. The callback and asyncState are passed through to
            ' the IAsyncResult that the caller must later give to EndSTHomeInit6.
            Return Me.BeginInvoke("STHomeInit6", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit6(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer) As Boolean
            ' EndInvoke waits until the call begun by BeginSTHomeInit6 finishes. It returns the
            ' same layout of reply array as the blocking call, and rethrows any failure from the
            ' request here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The index layout repeats the blocking STHomeInit6 exactly, results(1) through
            ' results(20); a change to one must be mirrored in the other.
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
            bImmediateBAC = CType(results(18),Boolean)
            b2Hr = CType(results(19),Boolean)
            nlogs = CType(results(20),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit6Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer)
            ' Convenience overload that passes Nothing as userState, which leaves handlers no
            ' value to tell overlapping calls apart.
            Me.STHomeInit6Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit6Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and cached in
            ' STHomeInit6OperationCompleted, so later calls reuse the same delegate instead of
            ' allocating a new one each time.
            If (Me.STHomeInit6OperationCompleted Is Nothing) Then
                Me.STHomeInit6OperationCompleted = AddressOf Me.OnSTHomeInit6OperationCompleted
            End If
            ' InvokeAsync returns at once; when the reply or an error arrives it calls the cached
            ' delegate with an InvokeCompletedEventArgs carrying userState. Failures surface
            ' through that argument's Error rather than as an exception here.
            Me.InvokeAsync("STHomeInit6", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs}, Me.STHomeInit6OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion from InvokeAsync and turns it into the typed
        ''' STHomeInit6Completed event; if no handler is attached, the outcome is dropped.
        ''' </summary>
        Private Sub OnSTHomeInit6OperationCompleted(ByVal arg As Object)
            If (Not (Me.STHomeInit6CompletedEvent) Is Nothing) Then
                ' The cast is needed because the completion delegate passes its argument as
                ' Object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the raw reply array through STHomeInit6CompletedEventArgs, together
                ' with error, cancellation and userState, so success must be confirmed before
                ' results are read.
                RaiseEvent STHomeInit6Completed(Me, New STHomeInit6CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit7", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function [STHomeInit7](ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer) As Boolean
            ' STHomeInit7 sends the same fields as STHomeInit6 but has no FCheckSum. That gives a
            ' 22-element array, with dsFR directly after CheckSum.
            Dim results() As Object = Me.Invoke("STHomeInit7", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs})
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
            ' From here the indexes sit one lower than in STHomeInit6: CheckSum stays at 12, but
            ' dsFR moves from 14 to 13 because FCheckSum is absent. The last ByRef value, nlogs,
            ' ends at 19 instead of 20.
            CheckSum = CType(results(12),Integer)
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            ' Element 0 of the reply is the operation's Boolean result, returned after all ByRef
            ' values are copied out.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit7(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of STHomeInit7 with the same 22-element payload as the blocking
            ' call; the returned IAsyncResult is what EndSTHomeInit7 expects.
            Return Me.BeginInvoke("STHomeInit7", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit7(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer) As Boolean
            ' Blocks until the STHomeInit7 request finishes and rethrows any failure; the reply is
            ' unpacked with the same indexes as the blocking STHomeInit7.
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
            ' dsFR at 13 and dsWHB at 14 follow the shorter STHomeInit7 layout, not the
            ' STHomeInit6 one.
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit7Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer)
            ' Same as the full overload with userState set to Nothing.
            Me.STHomeInit7Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit7Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal userState As Object)
            ' Lazily caches the completion delegate, exactly as the STHomeInit6 path does, so
            ' repeated calls share one delegate.
            If (Me.STHomeInit7OperationCompleted Is Nothing) Then
                Me.STHomeInit7OperationCompleted = AddressOf Me.OnSTHomeInit7OperationCompleted
            End If
            ' Starts STHomeInit7 without blocking; completion, error or cancellation reaches
            ' OnSTHomeInit7OperationCompleted through the cached delegate.
            Me.InvokeAsync("STHomeInit7", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs}, Me.STHomeInit7OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion data for STHomeInit7 into the typed STHomeInit7Completed
        ''' event.
        ''' </summary>
        Private Sub OnSTHomeInit7OperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached, since the event's delegate field is then
            ' Nothing.
            If (Not (Me.STHomeInit7CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the reply array, error, cancellation flag and userState
                ' passed through unchanged.
                RaiseEvent STHomeInit7Completed(Me, New STHomeInit7CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit8", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function [STHomeInit8](ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer, ByRef Tag As String, ByRef nMBRandomUA As Integer, ByRef nMBRandomdays As Integer, ByRef bMBNoSched As Boolean) As Boolean
            ' STHomeInit8 keeps the STHomeInit7 layout and appends Tag, nMBRandomUA, nMBRandomdays
            ' and bMBNoSched. That yields a 26-element request array: 3 inputs and 23 ByRef
            ' values.
            Dim results() As Object = Me.Invoke("STHomeInit8", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched})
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
            ' The first 19 reply indexes match STHomeInit7. The four added values follow at 20
            ' through 23 in the order they appear in the signature, so Tag comes first and
            ' bMBNoSched last.
            Tag = CType(results(20),String)
            nMBRandomUA = CType(results(21),Integer)
            nMBRandomdays = CType(results(22),Integer)
            bMBNoSched = CType(results(23),Boolean)
            ' As in the other operations, the operation's Boolean result is element 0 of the reply
            ' and is returned only after every ByRef value has been set.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit8(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of STHomeInit8 with the same 26 values in the same order as the
            ' blocking call. The callback and asyncState travel with the returned IAsyncResult to
            ' whatever completes the call.
            Return Me.BeginInvoke("STHomeInit8", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched}, callback, asyncState)
        End Function
        
    End Class
    
End Namespace
