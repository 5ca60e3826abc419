' Client-side SOAP calls for the STHomeInit3 through STHomeInit6 service operations, built on
' SoapHttpClientProtocol. Every operation exchanges the same core block of subject, schedule,
' time-zone, mode, checksum and two DataSet values, and each later operation appends one or two
' trailing values. Three call styles appear: blocking Invoke, Begin/End pairs over IAsyncResult,
' and event-based InvokeAsync that reports back through a cached completion delegate and a
' Completed event. In every style the reply is an object array whose element 0 is the Boolean
' result and whose later elements line up, in order, with the ByRef values. Option Strict Off
' permits implicit narrowing and late binding throughout.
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
        Public Overloads Function EndSTHomeInit3(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer) As Boolean
            ' Completes an STHomeInit3 call and needs the IAsyncResult returned when that call
            ' began. A failed request surfaces here as an exception from EndInvoke rather than as
            ' a False return, and it is raised before any ByRef variable is assigned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reply elements 1 to 16 follow the order of the ByRef parameters, so this array holds
            ' 17 entries: index 0 is the result, then CurrentSubjectID at 1 through nCustomerid at
            ' 16. Reordering the parameters without changing these indices would silently assign
            ' values to the wrong variables.
            CurrentSubjectID = CType(results(1), Integer)
            CurrentSubject = CType(results(2), String)
            CurrentSchedule = CType(results(3), Integer)
            CurrentTime = CType(results(4), Integer)
            ' Under VB conversion rules a Nothing element becomes Nothing for String and DataSet
            ' targets but 0 or False for Integer and Boolean targets, so a missing value cannot be
            ' told apart from a real zero.
            CurrentLastUpload = CType(results(5), String)
            CurrentUnitID = CType(results(6), String)
            bForceMissedUA = CType(results(7), Boolean)
            nWindowMinutes = CType(results(8), Integer)
            CurrentTimeZone = CType(results(9), String)
            nMode = CType(results(10), Integer)
            nType = CType(results(11), Integer)
            CheckSum = CType(results(12), Integer)
            FCheckSum = CType(results(13), Integer)
            ' The DataSet values arrive already deserialized by the protocol, and the cast only
            ' retypes the reference.
            dsFR = CType(results(14), System.Data.DataSet)
            dsWHB = CType(results(15), System.Data.DataSet)
            nCustomerid = CType(results(16), Integer)
            ' Element 0 is the operation's own Boolean result. It is read after all out values are
            ' assigned, so the caller's variables are filled even when the result is False.
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer)
            ' Shorthand that forwards every argument unchanged and passes Nothing as userState, so
            ' completion events from calls made this way cannot be told apart by their state.
            Me.STHomeInit3Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal userState As Object)
            ' The completion delegate is built on first use and kept in a field, so later calls
            ' reuse one delegate instead of allocating a new one each time.
            If (Me.STHomeInit3OperationCompleted Is Nothing) Then
                Me.STHomeInit3OperationCompleted = AddressOf Me.OnSTHomeInit3OperationCompleted
            End If
            ' Starts the request without blocking. The argument array must keep the exact order of
            ' the operation's parameters, because the protocol maps array positions to SOAP
            ' elements by position. When the call finishes, the cached delegate runs
            ' OnSTHomeInit3OperationCompleted with an InvokeCompletedEventArgs carrying the
            ' results, the error, the cancel flag and the userState.
            Me.InvokeAsync("STHomeInit3", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid}, Me.STHomeInit3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the protocol's completion callback to the public STHomeInit3Completed event.
        ''' </summary>
        Private Sub OnSTHomeInit3OperationCompleted(ByVal arg As Object)
            ' STHomeInit3CompletedEvent is the backing delegate VB creates for the
            ' STHomeInit3Completed event. When no handler is attached it is Nothing, and the
            ' outcome is dropped without building event arguments.
            If (Not (Me.STHomeInit3CompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, which makes the
                ' cast valid. Any other object passed here would cause an InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as received, so handlers
                ' should check Error and Cancelled before relying on any returned values.
                RaiseEvent STHomeInit3Completed(Me, New STHomeInit3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit4", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit4(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean) As Boolean
            ' Blocking call for STHomeInit4. The ByRef values are sent as inputs and then
            ' overwritten with the server's replies. The request array has 20 entries: email, pwd
            ' and nDeviceID, which are ByVal and never echoed back, followed by 17 ByRef values.
            ' The reply has 18 entries: index 0 for the result and 1 to 17 for the ByRef values in
            ' the same order.
            Dim results() As Object = Me.Invoke("STHomeInit4", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce})
            ' Indices 1 to 16 match EndSTHomeInit3 exactly, so the shared core block is read the
            ' same way for each operation and only the appended values differ.
            CurrentSubjectID = CType(results(1), Integer)
            CurrentSubject = CType(results(2), String)
            CurrentSchedule = CType(results(3), Integer)
            CurrentTime = CType(results(4), Integer)
            CurrentLastUpload = CType(results(5), String)
            CurrentUnitID = CType(results(6), String)
            bForceMissedUA = CType(results(7), Boolean)
            nWindowMinutes = CType(results(8), Integer)
            CurrentTimeZone = CType(results(9), String)
            nMode = CType(results(10), Integer)
            nType = CType(results(11), Integer)
            CheckSum = CType(results(12), Integer)
            FCheckSum = CType(results(13), Integer)
            dsFR = CType(results(14), System.Data.DataSet)
            dsWHB = CType(results(15), System.Data.DataSet)
            nCustomerid = CType(results(16), Integer)
            ' bForce is the value STHomeInit4 adds over STHomeInit3, appended after nCustomerid at
            ' index 17.
            bForce = CType(results(17), Boolean)
            ' The Boolean result comes from index 0, and a Nothing there would convert to False.
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit4(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin half of the IAsyncResult pattern. Everything is passed ByVal because the
            ' returned values are read later through EndSTHomeInit4. The callback, if supplied,
            ' runs on completion, and asyncState is exposed on the returned IAsyncResult.
            Return Me.BeginInvoke("STHomeInit4", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Overloads Function EndSTHomeInit4(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean) As Boolean
            ' Needs the IAsyncResult from BeginSTHomeInit4. EndInvoke waits for the call if it is
            ' still running and raises any request failure, and only then is the 18-element reply
            ' unpacked exactly as in STHomeInit4.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CurrentSubjectID = CType(results(1), Integer)
            CurrentSubject = CType(results(2), String)
            CurrentSchedule = CType(results(3), Integer)
            CurrentTime = CType(results(4), Integer)
            CurrentLastUpload = CType(results(5), String)
            CurrentUnitID = CType(results(6), String)
            bForceMissedUA = CType(results(7), Boolean)
            nWindowMinutes = CType(results(8), Integer)
            CurrentTimeZone = CType(results(9), String)
            nMode = CType(results(10), Integer)
            nType = CType(results(11), Integer)
            CheckSum = CType(results(12), Integer)
            FCheckSum = CType(results(13), Integer)
            dsFR = CType(results(14), System.Data.DataSet)
            dsWHB = CType(results(15), System.Data.DataSet)
            nCustomerid = CType(results(16), Integer)
            ' Index 17 holds bForce, the last of the 17 ByRef values.
            bForce = CType(results(17), Boolean)
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit4Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean)
            ' Forwards with Nothing as userState, the same way as the STHomeInit3 shorthand.
            Me.STHomeInit4Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit4Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal userState As Object)
            ' Uses the same lazy, cached delegate as STHomeInit3, kept in a separate field so each
            ' operation raises only its own event.
            If (Me.STHomeInit4OperationCompleted Is Nothing) Then
                Me.STHomeInit4OperationCompleted = AddressOf Me.OnSTHomeInit4OperationCompleted
            End If
            ' This 20-element argument array mirrors the ones in STHomeInit4 and BeginSTHomeInit4,
            ' so all three must change together if the parameter list changes.
            Me.InvokeAsync("STHomeInit4", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce}, Me.STHomeInit4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the STHomeInit4 completion callback to the STHomeInit4Completed event.
        ''' </summary>
        Private Sub OnSTHomeInit4OperationCompleted(ByVal arg As Object)
            ' Skips all work when nothing is subscribed to STHomeInit4Completed.
            If (Not (Me.STHomeInit4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with this proxy as sender, so one handler can serve several proxy
                ' instances and still know which one finished.
                RaiseEvent STHomeInit4Completed(Me, New STHomeInit4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit5", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit5(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean) As Boolean
            ' Blocking STHomeInit5 call with 21 request values (three ByVal, then 18 ByRef) and a
            ' 19-element reply, with bImmediateBAC appended after bForce.
            Dim results() As Object = Me.Invoke("STHomeInit5", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC})
            CurrentSubjectID = CType(results(1), Integer)
            CurrentSubject = CType(results(2), String)
            CurrentSchedule = CType(results(3), Integer)
            CurrentTime = CType(results(4), Integer)
            CurrentLastUpload = CType(results(5), String)
            CurrentUnitID = CType(results(6), String)
            bForceMissedUA = CType(results(7), Boolean)
            nWindowMinutes = CType(results(8), Integer)
            CurrentTimeZone = CType(results(9), String)
            nMode = CType(results(10), Integer)
            nType = CType(results(11), Integer)
            CheckSum = CType(results(12), Integer)
            FCheckSum = CType(results(13), Integer)
            dsFR = CType(results(14), System.Data.DataSet)
            dsWHB = CType(results(15), System.Data.DataSet)
            nCustomerid = CType(results(16), Integer)
            bForce = CType(results(17), Boolean)
            ' bImmediateBAC is the value this operation adds over STHomeInit4, read from index 18.
            bImmediateBAC = CType(results(18), Boolean)
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit5(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same argument array as STHomeInit5 to BeginInvoke, along with the caller's
            ' callback and asyncState. The results come back only through EndSTHomeInit5.
            Return Me.BeginInvoke("STHomeInit5", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Overloads Function EndSTHomeInit5(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean) As Boolean
            ' Unpacks the same 19-element layout as STHomeInit5. A mismatched IAsyncResult or a
            ' failed request raises from EndInvoke before any ByRef variable is touched.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CurrentSubjectID = CType(results(1), Integer)
            CurrentSubject = CType(results(2), String)
            CurrentSchedule = CType(results(3), Integer)
            CurrentTime = CType(results(4), Integer)
            CurrentLastUpload = CType(results(5), String)
            CurrentUnitID = CType(results(6), String)
            bForceMissedUA = CType(results(7), Boolean)
            nWindowMinutes = CType(results(8), Integer)
            CurrentTimeZone = CType(results(9), String)
            nMode = CType(results(10), Integer)
            nType = CType(results(11), Integer)
            CheckSum = CType(results(12), Integer)
            FCheckSum = CType(results(13), Integer)
            dsFR = CType(results(14), System.Data.DataSet)
            dsWHB = CType(results(15), System.Data.DataSet)
            nCustomerid = CType(results(16), Integer)
            bForce = CType(results(17), Boolean)
            bImmediateBAC = CType(results(18), Boolean)
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit5Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean)
            ' Forwards with Nothing as userState, like the other shorthand overloads.
            Me.STHomeInit5Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit5Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal userState As Object)
            ' Creates the STHomeInit5 completion delegate once and caches it for every later call.
            If (Me.STHomeInit5OperationCompleted Is Nothing) Then
                Me.STHomeInit5OperationCompleted = AddressOf Me.OnSTHomeInit5OperationCompleted
            End If
            ' Starts STHomeInit5 without blocking, using the same 21-value array as the blocking
            ' and Begin forms.
            Me.InvokeAsync("STHomeInit5", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC}, Me.STHomeInit5OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the STHomeInit5 completion callback to the STHomeInit5Completed event.
        ''' </summary>
        Private Sub OnSTHomeInit5OperationCompleted(ByVal arg As Object)
            ' Builds event arguments only when STHomeInit5Completed has a subscriber.
            If (Not (Me.STHomeInit5CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the results, error, cancel flag and userState unchanged.
                RaiseEvent STHomeInit5Completed(Me, New STHomeInit5CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit6", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit6(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer) As Boolean
            ' Blocking STHomeInit6 call with 23 request values (three ByVal, then 20 ByRef) and a
            ' 21-element reply. b2Hr and nlogs are appended after bImmediateBAC, so index 19 is
            ' b2Hr and index 20 is nlogs, while the earlier indices stay as in STHomeInit5.
            Dim results() As Object = Me.Invoke("STHomeInit6", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs})
            CurrentSubjectID = CType(results(1), Integer)
            CurrentSubject = CType(results(2), String)
            CurrentSchedule = CType(results(3), Integer)
            CurrentTime = CType(results(4), Integer)
            CurrentLastUpload = CType(results(5), String)
            CurrentUnitID = CType(results(6), String)
            bForceMissedUA = CType(results(7), Boolean)
            nWindowMinutes = CType(results(8), Integer)
            CurrentTimeZone = CType(results(9), String)
            nMode = CType(results(10), Integer)
            nType = CType(results(11), Integer)
            CheckSum = CType(results(12), Integer)
            FCheckSum = CType(results(13), Integer)
            dsFR = CType(results(14), System.Data.DataSet)
            dsWHB = CType(results(15), System.Data.DataSet)
            nCustomerid = CType(results(16), Integer)
            bForce = CType(results(17), Boolean)
            bImmediateBAC = CType(results(18), Boolean)
            ' b2Hr is a Boolean, so a Nothing reply element here would become False rather than
            ' raise an error.
            b2Hr = CType(results(19), Boolean)
            ' nlogs is an Integer, so a Nothing reply element becomes 0 under VB conversion.
            nlogs = CType(results(20), Integer)
            ' The result is returned only after all 20 ByRef values have been assigned from the
            ' reply.
            Return CType(results(0), Boolean)
        End Function
        
    End Class
    
End Namespace
