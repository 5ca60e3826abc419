' Client-side operations that call a remote SOAP service for home assignment, device lists and
' home initialisation data, all through the SoapHttpClientProtocol base. Each operation comes in
' three shapes: a blocking call, a Begin/End pair, and an event-based Async overload pair whose
' completion goes through a private handler to a public Completed event. In every shape the
' request carries all arguments, including those that receive output. The reply is an object array
' whose element 0 is the Boolean result and whose later elements fill the ByRef outputs in
' declaration order. Each Async callback field is created lazily and shared by all Async calls of
' that operation on one instance.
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
        Private Sub OnGetSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            ' Runs when the base class finishes an InvokeAsync for GetSTHomeAssignment2. If no
            ' handler is attached to the Completed event, the reply is discarded here and no event
            ' args are built.
            If (Not (Me.GetSTHomeAssignment2CompletedEvent) Is Nothing) Then
                ' The base passes the completion data as Object, so it is cast back to
                ' InvokeCompletedEventArgs to reach the results array, any exception, the cancel
                ' flag and the caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results are handed over unread, so a transport or SOAP fault surfaces through
                ' the Error property of the event args instead of as an exception on this thread.
                RaiseEvent GetSTHomeAssignment2Completed(Me, New EllaNex.us.talrotia.www.GetSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef bSilentTest As Boolean) As Boolean
            ' Invoke blocks until the reply arrives. The base maps array elements to this method's
            ' parameters by position, so the order must follow the signature. The ByRef values are
            ' sent with whatever the caller currently holds and are overwritten afterwards.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, bSilentTest})
            ' The reply holds the return value at index 0 and the eight ByRef outputs at 1 through
            ' 8 in declaration order; for example nMode, the sixth output, is read from index 6.
            ' CType of Nothing yields 0 for Integer and False for Boolean, so a missing value
            ' becomes a default rather than an error.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            bSilentTest = CType(results(8),Boolean)
            ' The Boolean result is read last, after all outputs are written, so the caller's
            ' variables are already updated whether it is True or False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The output parameters are ByVal here
            ' because they are only sent; their new values come back through
            ' EndGetSTHomeAssignment3.
            Return Me.BeginInvoke("GetSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, bSilentTest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTHomeAssignment3(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef bSilentTest As Boolean) As Boolean
            ' EndInvoke waits for, or collects, the reply started by BeginGetSTHomeAssignment3,
            ' using the IAsyncResult that call returned. Any fault raised by the request is thrown
            ' here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            bSilentTest = CType(results(8),Boolean)
            ' Uses the same index layout as the blocking call: element 0 is the result, and
            ' elements 1 to 8 were copied into the ByRef outputs above.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean)
            ' This shorter overload passes Nothing as userState, so handlers cannot tell
            ' concurrent calls of this operation apart by state.
            Me.GetSTHomeAssignment3Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, bSilentTest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean, ByVal userState As Object)
            ' The callback delegate is created on first use and then reused by every later Async
            ' call of this operation on this instance.
            If (Me.GetSTHomeAssignment3OperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignment3OperationCompleted = AddressOf Me.OnGetSTHomeAssignment3OperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or a fault arrives, the stored delegate
            ' runs OnGetSTHomeAssignment3OperationCompleted with the completion data, and
            ' userState comes back unchanged in the event args.
            Me.InvokeAsync("GetSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, bSilentTest}, Me.GetSTHomeAssignment3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetSTHomeAssignment3Async. It unwraps the
        ''' InvokeCompletedEventArgs and raises GetSTHomeAssignment3Completed with the results,
        ''' error, cancel flag and userState, or does nothing when no handler is attached.
        ''' </summary>
        Private Sub OnGetSTHomeAssignment3OperationCompleted(ByVal arg As Object)
            ' GetSTHomeAssignment3CompletedEvent is the event's hidden backing field; testing it
            ' against Nothing skips building event args when nobody listens.
            If (Not (Me.GetSTHomeAssignment3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole results array is passed on rather than unpacked here, so the handler
                ' sees the outputs only through the event args object.
                RaiseEvent GetSTHomeAssignment3Completed(Me, New EllaNex.us.talrotia.www.GetSTHomeAssignment3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeviceList", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeviceList(ByVal email As String, ByVal pwd As String, ByRef dsData As DataSet) As Boolean
            ' The credentials and the current dsData reference are serialized into the request,
            ' and a DataSet is then read back from the reply.
            Dim results() As Object = Me.Invoke("GetSTDeviceList", New Object() {email, pwd, dsData})
            ' dsData is replaced by the reference from reply element 1 rather than merged into the
            ' caller's instance; if that element is Nothing, dsData becomes Nothing.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTDeviceList(ByVal email As String, ByVal pwd As String, ByVal dsData As DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here because it is only sent. The returned DataSet is obtained by
            ' calling EndGetSTDeviceList with the IAsyncResult this returns.
            Return Me.BeginInvoke("GetSTDeviceList", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTDeviceList(ByVal asyncResult As System.IAsyncResult, ByRef dsData As DataSet) As Boolean
            ' Collects the reply for a BeginGetSTDeviceList call, blocking if it has not arrived
            ' yet, and throws any fault from the request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTDeviceListAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As DataSet)
            ' Passes Nothing as userState to the full overload below.
            Me.GetSTDeviceListAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTDeviceListAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As DataSet, ByVal userState As Object)
            ' Lazily creates the shared completion delegate, as the other Async operations do.
            If (Me.GetSTDeviceListOperationCompleted Is Nothing) Then
                Me.GetSTDeviceListOperationCompleted = AddressOf Me.OnGetSTDeviceListOperationCompleted
            End If
            ' Returns immediately. The reply is delivered through
            ' OnGetSTDeviceListOperationCompleted and the GetSTDeviceListCompleted event, not
            ' through dsData, which is only sent.
            Me.InvokeAsync("GetSTDeviceList", New Object() {email, pwd, dsData}, Me.GetSTDeviceListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTDeviceListOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the reply, including any fault, is dropped without
            ' notice.
            If (Not (Me.GetSTDeviceListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded alongside the results, so handlers can check
                ' them before reading results from the event args.
                RaiseEvent GetSTDeviceListCompleted(Me, New EllaNex.us.talrotia.www.GetSTDeviceListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeviceList2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeviceList2(ByVal email As String, ByVal pwd As String, ByRef dsData As DataSet) As Boolean
            ' Same request shape as GetSTDeviceList, differing only in the operation name, which
            ' selects a different SOAP action. dsData must stay third in the array to match this
            ' method's parameters.
            Dim results() As Object = Me.Invoke("GetSTDeviceList2", New Object() {email, pwd, dsData})
            ' As in GetSTDeviceList, element 1 is the returned DataSet and element 0 the Boolean
            ' result.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTDeviceList2(ByVal email As String, ByVal pwd As String, ByVal dsData As DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts GetSTDeviceList2 without blocking; the DataSet from the reply is read by
            ' passing the returned IAsyncResult to EndGetSTDeviceList2.
            Return Me.BeginInvoke("GetSTDeviceList2", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTDeviceList2(ByVal asyncResult As System.IAsyncResult, ByRef dsData As DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Replaces the caller's dsData reference with the DataSet from the reply.
            dsData = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTDeviceList2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As DataSet)
            ' Passes Nothing as userState.
            Me.GetSTDeviceList2Async(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTDeviceList2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As DataSet, ByVal userState As Object)
            ' The delegate field is per operation, so GetSTDeviceList and GetSTDeviceList2
            ' completions never reach each other's handler.
            If (Me.GetSTDeviceList2OperationCompleted Is Nothing) Then
                Me.GetSTDeviceList2OperationCompleted = AddressOf Me.OnGetSTDeviceList2OperationCompleted
            End If
            Me.InvokeAsync("GetSTDeviceList2", New Object() {email, pwd, dsData}, Me.GetSTDeviceList2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTDeviceList2OperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: with no listener, no event args are built and no
            ' notification is sent.
            If (Not (Me.GetSTDeviceList2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTDeviceList2Completed(Me, New EllaNex.us.talrotia.www.GetSTDeviceList2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String) As Boolean
            ' Sends twelve arguments, including the nine ByRef outputs with their current values.
            ' The reply fills those nine outputs and supplies the Boolean result.
            Dim results() As Object = Me.Invoke("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone})
            ' Outputs map one to one from index 1 to index 9 in declaration order; for example
            ' nWindowMinutes, the eighth output, comes from results(8), and CurrentTimeZone from
            ' results(9).
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            ' Element 0 is the result; the outputs are already written before it is returned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All outputs are ByVal because they are only serialized; their reply values are
            ' available only through EndSTHomeInit.
            Return Me.BeginInvoke("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String) As Boolean
            ' Collects the reply of a BeginSTHomeInit call, blocking until it arrives, and throws
            ' any fault from the request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            ' Same layout as the blocking STHomeInit. A Nothing element becomes Nothing for
            ' strings, 0 for integers and False for bForceMissedUA.
            CurrentTimeZone = CType(results(9),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String)
            ' Passes Nothing as userState to the overload below.
            Me.STHomeInitAsync(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal userState As Object)
            ' Lazily creates the completion delegate that every STHomeInitAsync call on this
            ' instance reuses.
            If (Me.STHomeInitOperationCompleted Is Nothing) Then
                Me.STHomeInitOperationCompleted = AddressOf Me.OnSTHomeInitOperationCompleted
            End If
            ' Returns immediately. Outputs reach the caller only through STHomeInitCompleted,
            ' since the ByVal arguments here are only sent.
            Me.InvokeAsync("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone}, Me.STHomeInitOperationCompleted, userState)
        End Sub
        
        Private Sub OnSTHomeInitOperationCompleted(ByVal arg As Object)
            ' Skips building the event args and raising the event when no handler is attached.
            If (Not (Me.STHomeInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STHomeInitCompleted(Me, New EllaNex.us.talrotia.www.STHomeInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As DataSet, ByRef dsWHB As DataSet) As Boolean
            ' Sends eighteen arguments, fifteen of them ByRef outputs including two DataSets. The
            ' array order must match this method's parameter order.
            Dim results() As Object = Me.Invoke("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB})
            ' The reply is read at indices 0 through 15: index 0 is the result and 1 through 15
            ' are the outputs. For example CheckSum, the twelfth output, is at 12, and dsWHB, the
            ' fifteenth, is at 15.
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
            ' The two DataSets replace the caller's references rather than filling the instances
            ' that were sent.
            dsFR = CType(results(14),DataSet)
            dsWHB = CType(results(15),DataSet)
            ' The result is returned only after all fifteen outputs are assigned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As DataSet, ByVal dsWHB As DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts STHomeInit2 without blocking. The outputs, including both DataSets, are only
            ' sent here and come back through EndSTHomeInit2.
            Return Me.BeginInvoke("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit2(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef FCheckSum As Integer, ByRef dsFR As DataSet, ByRef dsWHB As DataSet) As Boolean
            ' Collects the reply for a BeginSTHomeInit2 call, blocking until it arrives, and
            ' throws any fault from the request.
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
            ' Uses the same indices as the blocking STHomeInit2, so the two methods must change
            ' together if the parameter list changes.
            dsFR = CType(results(14),DataSet)
            dsWHB = CType(results(15),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub STHomeInit2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As DataSet, ByVal dsWHB As DataSet)
            ' Passes Nothing as userState.
            Me.STHomeInit2Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInit2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal FCheckSum As Integer, ByVal dsFR As DataSet, ByVal dsWHB As DataSet, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later STHomeInit2Async calls
            ' on this instance.
            If (Me.STHomeInit2OperationCompleted Is Nothing) Then
                Me.STHomeInit2OperationCompleted = AddressOf Me.OnSTHomeInit2OperationCompleted
            End If
            ' Returns at once. Completion runs OnSTHomeInit2OperationCompleted, which raises
            ' STHomeInit2Completed with the results array and userState.
            Me.InvokeAsync("STHomeInit2", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, FCheckSum, dsFR, dsWHB}, Me.STHomeInit2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for STHomeInit2Async, matching the other handlers. It casts the base
        ''' class's completion data and forwards the results, error, cancel flag and userState.
        ''' </summary>
        Private Sub OnSTHomeInit2OperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply is discarded.
            If (Not (Me.STHomeInit2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STHomeInit2Completed(Me, New EllaNex.us.talrotia.www.STHomeInit2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
