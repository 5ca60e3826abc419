' Wraps a set of remote SOAP operations as client calls, each offered in up to three styles: a
' blocking call, a Begin/End pair built on IAsyncResult, and an event-based Async method that
' reports through a Completed event. Every style packs the arguments into an object array in
' parameter order and hands it to the base SOAP client under the operation's name, so the array
' order must match what the service expects. Replies come back as an object array whose first slot
' is the return value and whose later slots are the ByRef values in declaration order. The
' event-based path reuses one lazily created callback delegate per operation for all calls on the
' instance.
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
        ''' Event-based start of GetSTHomeAssignment3. It returns at once, and the outcome arrives
        ''' later through the GetSTHomeAssignment3Completed event along with the given userState,
        ''' which lets a caller tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub GetSTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean, ByVal userState As Object)
            ' The completion delegate is created on the first call and kept in a field. Later
            ' calls on the same instance reuse it instead of binding a new one each time.
            If (Me.GetSTHomeAssignment3OperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignment3OperationCompleted = AddressOf Me.OnGetSTHomeAssignment3OperationCompleted
            End If
            ' The eleven values are sent in the order the service expects. The base class tracks
            ' pending calls by userState, so a second call started with the same non-Nothing
            ' userState while the first is still outstanding is rejected. Parallel requests need
            ' distinct state objects.
            Me.InvokeAsync("GetSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, bSilentTest}, Me.GetSTHomeAssignment3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call finishes, including when it fails or is cancelled. The
        ''' base class posts it through the synchronization context captured when the call started,
        ''' so in a UI application handlers usually run on the thread that made the call.
        ''' </summary>
        Private Sub OnGetSTHomeAssignment3OperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached. In that case the
            ' reply, and any error it carries, is discarded without notice.
            If (Not (Me.GetSTHomeAssignment3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, Error, Cancelled flag and userState pass through
                ' unchanged, and the typed event args decide how to expose them.
                RaiseEvent GetSTHomeAssignment3Completed(Me, New GetSTHomeAssignment3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces must match the service's strings
        ''' character for character. Wrapped with Literal means the parameters travel as child
        ''' elements of a single element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeviceList", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeviceList(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' The name passed to Invoke must be this method's own name, because the base class
            ' finds the SOAP attribute and parameter layout by looking up the method with that
            ' name. dsData is ByRef, so its current value is sent in the request and then replaced
            ' by the reply.
            Dim results() As Object = Me.Invoke("GetSTDeviceList", New Object() {email, pwd, dsData})
            ' results(1) holds the returned DataSet. If the reply slot is Nothing, dsData becomes
            ' Nothing, overwriting whatever the caller passed in.
            dsData = CType(results(1),System.Data.DataSet)
            ' results(0) is the operation's Boolean return. A SOAP fault makes Invoke throw an
            ' exception instead, so False here is a value the service chose to send back.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the call without blocking. dsData is ByVal here because the updated DataSet can
        ''' only be collected by passing the returned IAsyncResult to EndGetSTDeviceList.
        ''' </summary>
        Public Function BeginGetSTDeviceList(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTDeviceList", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult from BeginGetSTDeviceList. EndInvoke waits if the call is
        ''' still running and rethrows any failure, after which the same slot mapping as the
        ''' blocking call applies.
        ''' </summary>
        Public Function EndGetSTDeviceList(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. This leaves the Completed handler
        ''' with no way to tell overlapping replies apart.
        ''' </summary>
        Public Overloads Sub GetSTDeviceListAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTDeviceListAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as GetSTHomeAssignment3Async: it binds the completion delegate
        ''' lazily, then starts InvokeAsync with the three values in order.
        ''' </summary>
        Public Overloads Sub GetSTDeviceListAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTDeviceListOperationCompleted Is Nothing) Then
                Me.GetSTDeviceListOperationCompleted = AddressOf Me.OnGetSTDeviceListOperationCompleted
            End If
            Me.InvokeAsync("GetSTDeviceList", New Object() {email, pwd, dsData}, Me.GetSTDeviceListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class's generic completion argument into
        ''' GetSTDeviceListCompletedEventArgs. Nothing is raised while the event has no subscribers.
        ''' </summary>
        Private Sub OnGetSTDeviceListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTDeviceListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTDeviceListCompleted(Me, New GetSTDeviceListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate operation from GetSTDeviceList with the same signature and reply layout. Only
        ''' the action and the operation name differ, and these must change together with the method
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeviceList2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeviceList2(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Reply layout is the same as GetSTDeviceList: the return value is in slot 0 and the
            ' DataSet in slot 1.
            Dim results() As Object = Me.Invoke("GetSTDeviceList2", New Object() {email, pwd, dsData})
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start. The DataSet goes out by value, and the reply is read through
        ''' EndGetSTDeviceList2.
        ''' </summary>
        Public Function BeginGetSTDeviceList2(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTDeviceList2", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be paired with an IAsyncResult from BeginGetSTDeviceList2. It rethrows any failure
        ''' before the two slots are read.
        ''' </summary>
        Public Function EndGetSTDeviceList2(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload that passes Nothing as userState to the full Async method.
        ''' </summary>
        Public Overloads Sub GetSTDeviceList2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTDeviceList2Async(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the completion delegate once per instance, then starts the call with the values in
        ''' request order.
        ''' </summary>
        Public Overloads Sub GetSTDeviceList2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTDeviceList2OperationCompleted Is Nothing) Then
                Me.GetSTDeviceList2OperationCompleted = AddressOf Me.OnGetSTDeviceList2OperationCompleted
            End If
            Me.InvokeAsync("GetSTDeviceList2", New Object() {email, pwd, dsData}, Me.GetSTDeviceList2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetSTDeviceList2Completed only when a handler is attached; otherwise the reply is
        ''' dropped.
        ''' </summary>
        Private Sub OnGetSTDeviceList2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTDeviceList2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTDeviceList2Completed(Me, New GetSTDeviceList2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three values are input-only, and nine are ByRef values that the service both receives
        ''' and sends back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String) As Boolean
            ' All twelve values go out in the request, including the nine ByRef ones exactly as
            ' they stand before the call, so callers should set them first.
            Dim results() As Object = Me.Invoke("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone})
            ' Reply layout: results(0) is the Boolean return and results(1) through results(9) are
            ' the nine ByRef values in declaration order, giving a ten-element array. Reordering
            ' the parameters would shift every index below.
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            ' CType of a Nothing slot to a value type gives the default rather than throwing, for
            ' example False for bForceMissedUA or 0 for nWindowMinutes.
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            ' All ByRef values have already been assigned at this point, so they hold the
            ' service's reply even when the return value is False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' All twelve values are passed ByVal. The nine updated values come back only through
        ''' EndSTHomeInit.
        ''' </summary>
        Public Function BeginSTHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same ten-slot reply as STHomeInit. It must receive the IAsyncResult from
        ''' BeginSTHomeInit, because a result from another operation would not match these slot
        ''' casts.
        ''' </summary>
        Public Function EndSTHomeInit(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String) As Boolean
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
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload that forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub STHomeInitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String)
            Me.STHomeInitAsync(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, Nothing)
        End Sub
        
        ''' <summary>
        ''' The values that are ByRef in STHomeInit are passed by value here. Their updated values
        ''' appear only in the STHomeInitCompleted event args.
        ''' </summary>
        Public Overloads Sub STHomeInitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal userState As Object)
            If (Me.STHomeInitOperationCompleted Is Nothing) Then
                Me.STHomeInitOperationCompleted = AddressOf Me.OnSTHomeInitOperationCompleted
            End If
            ' Twelve values are sent in the same order as the blocking call, so the reply array
            ' has the same ten-slot layout.
            Me.InvokeAsync("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone}, Me.STHomeInitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in STHomeInitCompletedEventArgs and raises it only if someone is
        ''' listening.
        ''' </summary>
        Private Sub OnSTHomeInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.STHomeInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STHomeInitCompleted(Me, New STHomeInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' STHomeInit2 extends STHomeInit's reply by adding four integers and two DataSets after
        ''' the original nine values, which keep their positions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet) As Boolean
            ' Eighteen values are sent, and the reply has sixteen elements: the return at 0, the
            ' STHomeInit values at 1 to 9, nMode through FCheckSum at 10 to 13, dsFR at 14 and
            ' dsWHB at 15.
            Dim results() As Object = Me.Invoke("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB})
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
            ' A Nothing slot sets dsFR or dsWHB to Nothing, so callers should check before reading
            ' tables from them.
            dsFR = CType(results(14),System.Data.DataSet)
            dsWHB = CType(results(15),System.Data.DataSet)
            ' The Boolean is read last, after all fifteen ByRef values have been assigned from the
            ' reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start that sends all eighteen values by value. The reply is collected
        ''' through EndSTHomeInit2.
        ''' </summary>
        Public Function BeginSTHomeInit2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Applies the same sixteen-slot mapping as STHomeInit2 to the result of BeginSTHomeInit2,
        ''' rethrowing any failure first.
        ''' </summary>
        Public Function EndSTHomeInit2(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet) As Boolean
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
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload that forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub STHomeInit2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet)
            Me.STHomeInit2Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the completion delegate once, then starts the call with the eighteen values in the
        ''' order the service expects.
        ''' </summary>
        Public Overloads Sub STHomeInit2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal userState As Object)
            If (Me.STHomeInit2OperationCompleted Is Nothing) Then
                Me.STHomeInit2OperationCompleted = AddressOf Me.OnSTHomeInit2OperationCompleted
            End If
            Me.InvokeAsync("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB}, Me.STHomeInit2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises STHomeInit2Completed with the raw results only when a handler is attached.
        ''' </summary>
        Private Sub OnSTHomeInit2OperationCompleted(ByVal arg As Object)
            If (Not (Me.STHomeInit2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STHomeInit2Completed(Me, New STHomeInit2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' STHomeInit3 keeps STHomeInit2's layout and adds nCustomerid as the final ByRef value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer) As Boolean
            ' Nineteen values are sent, and the reply has seventeen slots: nCustomerid is at 16
            ' and every other value is at the same index as in STHomeInit2.
            Dim results() As Object = Me.Invoke("STHomeInit3", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid})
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
            ' As with the other integer values, a Nothing slot casts to 0 here.
            nCustomerid = CType(results(16),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of STHomeInit3. The seventeen-slot reply is read by passing the
        ''' returned IAsyncResult to the base class's EndInvoke, which rethrows any failure.
        ''' </summary>
        Public Function BeginSTHomeInit3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STHomeInit3", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, nCustomerid}, callback, asyncState)
        End Function
        
    End Class
    
End Namespace
