' Client-side proxy for a SOAP web service, inheriting SoapHttpClientProtocol, with each remote
' operation exposed in three calling styles. The synchronous method blocks on Invoke, and the
' Begin/End pair splits that call around an IAsyncResult. The event-based Async overloads start
' InvokeAsync and report through a per-operation completion delegate that raises a public
' Completed event. Each operation gets back a results array in which index 0 is the Boolean return
' value and the following indexes hold the ByRef outputs in declaration order. The only shared
' state is each operation's completion delegate field and its event's handler list, both on the
' proxy instance.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' InvokeAsync calls this with an InvokeCompletedEventArgs once the call ends. VB backs
        ''' each event with a hidden field named by adding "Event", so the Nothing test skips
        ''' building event arguments when no handler is attached.
        ''' </summary>
        Private Sub OnModifySTHomeAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is forwarded unchanged, along with Error, Cancelled and
                ' the caller's UserState. The event arguments type therefore sees the same index
                ' layout that the synchronous method reads.
                RaiseEvent ModifySTHomeAssignmentCompleted(Me, New ModifySTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' Invoke serializes the three arguments as wrapped literal child elements of the
            ' request and blocks until the response arrives. A SOAP fault surfaces as a
            ' SoapException rather than a False return, so False here means the server itself
            ' answered false.
            Dim results() As Object = Me.Invoke("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID})
            ' Index 0 is the operation's return element. If the element came back empty, CType of
            ' Nothing to Boolean yields False, so the caller cannot tell that case from an
            ' explicit false.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once without a result. The caller must pass the returned IAsyncResult to
            ' EndDeleteSTHomeAssignment to get the Boolean and any exception, and the callback, if
            ' given, runs when the response has arrived.
            Return Me.BeginInvoke("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteSTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running and rethrows any error the request hit,
            ' so exceptions appear here, not in BeginDeleteSTHomeAssignment.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' The completion event then carries Nothing as UserState, so a handler cannot tell
            ' overlapping calls started through this overload apart.
            Me.DeleteSTHomeAssignmentAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' The delegate is created on first use and stored on the proxy, so every later call on
            ' this instance reuses the same callback instead of allocating a new one.
            If (Me.DeleteSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteSTHomeAssignmentOperationCompleted = AddressOf Me.OnDeleteSTHomeAssignmentOperationCompleted
            End If
            ' InvokeAsync returns immediately, and when the call ends it invokes the stored
            ' delegate, which turns the outcome into the DeleteSTHomeAssignmentCompleted event.
            Me.InvokeAsync("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID}, Me.DeleteSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same completion path as the other operations: handlers receive the Boolean result
        ''' through DeleteSTHomeAssignmentCompletedEventArgs, and a failure arrives in Error rather
        ''' than as a thrown exception.
        ''' </summary>
        Private Sub OnDeleteSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSTHomeAssignmentCompleted(Me, New DeleteSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String) As Boolean
            ' The ByRef values are sent in the request as well, because the operation treats them
            ' as in/out elements, so whatever the caller's variables hold before the call is
            ' serialized.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID})
            ' Outputs sit at indexes 1 to 5 in parameter order after the return value. For
            ' example, a response unpacked as {True, 12, 3, 540, "Y", "A7"} sets nSubjectID=12,
            ' nSchedule=3, nTime=540, Assigned="Y" and SubjectID="A7", then returns True.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            ' The return value is read last, after every ByRef parameter has been overwritten, so
            ' the outputs are replaced even when the call reports False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The in/out values are taken ByVal here because this method cannot write them back.
            ' They are returned only through the ByRef parameters of EndGetSTHomeAssignment.
            Return Me.BeginInvoke("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTHomeAssignment(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String) As Boolean
            ' Uses the same index layout as the synchronous GetSTHomeAssignment, so the two
            ' unpacking blocks must stay in step if the operation's outputs change.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String)
            ' Delegates to the full overload with a Nothing user state. The changed output values
            ' reach the caller only through the completion event, never through these ByVal
            ' parameters.
            Me.GetSTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal userState As Object)
            If (Me.GetSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignmentOperationCompleted = AddressOf Me.OnGetSTHomeAssignmentOperationCompleted
            End If
            ' All eight values are serialized in the same order as the synchronous call, and the
            ' completion delegate receives the response's results array unparsed.
            Me.InvokeAsync("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID}, Me.GetSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the unparsed results to GetSTHomeAssignmentCompletedEventArgs, which is where
        ''' handlers read the five outputs.
        ''' </summary>
        Private Sub OnGetSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeAssignmentCompleted(Me, New GetSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeviceList", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeviceList(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' The caller's DataSet is serialized into the request. The variable is then pointed at
            ' the DataSet deserialized from the response, so the original object is not filled in
            ' place.
            Dim results() As Object = Me.Invoke("GetSTDeviceList", New Object() {email, pwd, dsData})
            ' If the response carries no DataSet, CType of Nothing leaves dsData as Nothing, so
            ' callers should check it before reading tables.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTDeviceList(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Takes dsData ByVal, and the server's DataSet is obtained only from
            ' EndGetSTDeviceList.
            Return Me.BeginInvoke("GetSTDeviceList", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTDeviceList(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Rethrows any failure of the request. The DataSet comes from index 1 and the Boolean
            ' from index 0, as in the synchronous form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTDeviceListAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTDeviceListAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTDeviceListAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The callback delegate is created once per proxy instance and shared by every
            ' GetSTDeviceList async call on it.
            If (Me.GetSTDeviceListOperationCompleted Is Nothing) Then
                Me.GetSTDeviceListOperationCompleted = AddressOf Me.OnGetSTDeviceListOperationCompleted
            End If
            ' The returned DataSet is reachable only through GetSTDeviceListCompletedEventArgs,
            ' not through the dsData argument passed here.
            Me.InvokeAsync("GetSTDeviceList", New Object() {email, pwd, dsData}, Me.GetSTDeviceListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips work when no handler is attached. Otherwise it forwards the result, error,
        ''' cancellation flag and user state to GetSTDeviceListCompleted.
        ''' </summary>
        Private Sub OnGetSTDeviceListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTDeviceListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTDeviceListCompleted(Me, New GetSTDeviceListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String) As Boolean
            ' Sends three inputs followed by nine in/out values, twelve elements in all, and
            ' receives a results array of ten entries: the Boolean plus the nine outputs.
            Dim results() As Object = Me.Invoke("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone})
            ' Indexes 1 to 9 follow the ByRef parameter order. An empty numeric element becomes 0
            ' and an empty string stays Nothing, so a CurrentTime of 0 may mean either a real zero
            ' or an absent value.
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            ' A missing bForceMissedUA element converts to False, the same value as an explicit
            ' false from the server.
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            ' The return Boolean is read after all nine outputs are assigned, so those variables
            ' are overwritten whatever the return value is.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSTHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All twelve values are passed ByVal and serialized in the synchronous order, and
            ' EndSTHomeInit is where the outputs come back.
            Return Me.BeginInvoke("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSTHomeInit(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String) As Boolean
            ' Unpacks with the same ten-entry layout as STHomeInit, so a change to one must be
            ' mirrored in the other.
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
        
        '''<remarks/>
        Public Overloads Sub STHomeInitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String)
            ' Uses a Nothing user state, so concurrent STHomeInit calls through this overload
            ' cannot be told apart in the completion handler.
            Me.STHomeInitAsync(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub STHomeInitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal userState As Object)
            ' The completion delegate is created lazily once and then reused for every later
            ' STHomeInit async call on this instance.
            If (Me.STHomeInitOperationCompleted Is Nothing) Then
                Me.STHomeInitOperationCompleted = AddressOf Me.OnSTHomeInitOperationCompleted
            End If
            ' Completion is reported through STHomeInitCompleted, whose arguments carry the
            ' ten-entry results array, and the ByVal outputs given here are never updated.
            Me.InvokeAsync("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone}, Me.STHomeInitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the raw results so STHomeInitCompletedEventArgs can expose the nine outputs,
        ''' and it does nothing when no handler is subscribed.
        ''' </summary>
        Private Sub OnSTHomeInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.STHomeInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STHomeInitCompleted(Me, New STHomeInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean) As Boolean
            ' The three flags are sent in the request and come back at indexes 1 to 3. For
            ' example, {True, False, True, False} sets bUAMissed=False, bUAFirst=True and
            ' bNoEmail=False, and returns True.
            Dim results() As Object = Me.Invoke("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail})
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUploaderInit(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The flags are passed ByVal, and their returned values are available only through
            ' EndUploaderInit.
            Return Me.BeginInvoke("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploaderInit(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean) As Boolean
            ' Rethrows any error from the request and then unpacks indexes 1 to 3 exactly as
            ' UploaderInit does.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploaderInitAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean)
            ' Supplies Nothing as user state, so the completed event's UserState is Nothing for
            ' calls made this way.
            Me.UploaderInitAsync(email, pwd, bUAMissed, bUAFirst, bNoEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploaderInitAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal userState As Object)
            ' The delegate is set once per proxy instance, and later UploaderInit async calls
            ' reuse the stored callback.
            If (Me.UploaderInitOperationCompleted Is Nothing) Then
                Me.UploaderInitOperationCompleted = AddressOf Me.OnUploaderInitOperationCompleted
            End If
            Me.InvokeAsync("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail}, Me.UploaderInitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome to UploaderInitCompleted, and the three flags are read from the
        ''' event arguments, not from the call's parameters.
        ''' </summary>
        Private Sub OnUploaderInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploaderInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInitCompleted(Me, New UploaderInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit2(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean
            ' Indexes 1 to 3 share UploaderInit's layout, and two more outputs follow, with
            ' bUAMissedSTHome at index 4 and nWindowMinutes at index 5, giving a results array of
            ' six entries.
            Dim results() As Object = Me.Invoke("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes})
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            ' An empty nWindowMinutes element converts to 0 through CType of Nothing, so callers
            ' cannot tell a missing window from a zero-minute one.
            nWindowMinutes = CType(results(5),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUploaderInit2(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All five in/out values are passed ByVal in the synchronous order, and their returned
            ' values come only from EndUploaderInit2.
            Return Me.BeginInvoke("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUploaderInit2(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean
            ' Uses the same six-entry results layout as UploaderInit2, and any failure of the
            ' request is rethrown here.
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
            ' Passes Nothing as user state, so handlers cannot tell overlapping calls started
            ' through this overload apart.
            Me.UploaderInit2Async(email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploaderInit2Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and then kept for every later
            ' UploaderInit2 async call on this proxy.
            If (Me.UploaderInit2OperationCompleted Is Nothing) Then
                Me.UploaderInit2OperationCompleted = AddressOf Me.OnUploaderInit2OperationCompleted
            End If
            Me.InvokeAsync("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes}, Me.UploaderInit2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UploaderInit2Completed only when a handler is attached, passing the raw results
        ''' array for the event arguments to unpack.
        ''' </summary>
        Private Sub OnUploaderInit2OperationCompleted(ByVal arg As Object)
            If (Not (Me.UploaderInit2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInit2Completed(Me, New UploaderInit2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetUAMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean
            ' bUAMissed is input only here, so the results array holds just the Boolean return
            ' value at index 0.
            Dim results() As Object = Me.Invoke("SetUAMissed", New Object() {email, pwd, bUAMissed})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once, and the caller must pass the IAsyncResult to EndSetUAMissed to get
            ' the Boolean and surface any exception.
            Return Me.BeginInvoke("SetUAMissed", New Object() {email, pwd, bUAMissed}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSetUAMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' A missing return element converts to False, matching an explicit false from the
            ' server.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean)
            ' Calls the full overload with a Nothing user state.
            Me.SetUAMissedAsync(email, pwd, bUAMissed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal userState As Object)
            ' The callback is assigned once per instance and shared by every SetUAMissed async
            ' call.
            If (Me.SetUAMissedOperationCompleted Is Nothing) Then
                Me.SetUAMissedOperationCompleted = AddressOf Me.OnSetUAMissedOperationCompleted
            End If
            ' Starts the request without blocking, and the outcome arrives only through the
            ' SetUAMissedCompleted event.
            Me.InvokeAsync("SetUAMissed", New Object() {email, pwd, bUAMissed}, Me.SetUAMissedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the outcome in SetUAMissedCompletedEventArgs, and an error or cancellation reaches
        ''' handlers through the Error and Cancelled fields rather than as an exception.
        ''' </summary>
        Private Sub OnSetUAMissedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetUAMissedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetUAMissedCompleted(Me, New SetUAMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
