' Exposes operations of a remote SOAP upload service as methods of a partial client class. Calls
' come in three forms: blocking calls, Begin/End pairs, and event-based Async calls. The blocking
' and Begin/End forms pack arguments into an object array in the service's parameter order and
' unpack the response array, where index 0 holds the Boolean result and later slots hold the ByRef
' outputs in declaration order. The Async forms bind a per-operation completion delegate once,
' hand the call to InvokeAsync, and turn the library's completion data into an operation-specific
' event.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Passes Nothing as userState, so handlers of the completed event cannot tell two
        ''' overlapping calls of this operation apart.
        ''' </summary>
        Public Overloads Sub DeleteSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.DeleteSTHomeAssignmentAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels untouched to the completed event and is the key CancelAsync uses to
        ''' find a pending call, so give concurrent calls distinct state objects.
        ''' </summary>
        Public Overloads Sub DeleteSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' The completion delegate is built only on the first Async call and stored in the
            ' field, so later calls reuse one delegate instead of allocating a new one each time.
            If (Me.DeleteSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteSTHomeAssignmentOperationCompleted = AddressOf Me.OnDeleteSTHomeAssignmentOperationCompleted
            End If
            ' InvokeAsync returns at once; the library sends the request in the background and
            ' runs the stored delegate on the synchronization context captured at call time, such
            ' as a UI thread. The name string must match a method on this class, because the
            ' library looks up serialization metadata by that name.
            Me.InvokeAsync("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID}, Me.DeleteSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once per finished DeleteSTHomeAssignmentAsync call, whether it succeeded, failed
        ''' or was cancelled.
        ''' </summary>
        Private Sub OnDeleteSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field VB creates for the event; with no subscriber, the
            ' results are dropped and no event args are built.
            If (Not (Me.DeleteSTHomeAssignmentCompletedEvent) Is Nothing) Then
                ' The library passes InvokeCompletedEventArgs here, so the cast matches what it
                ' delivers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded as received, so handlers must check
                ' Error and Cancelled before reading any result.
                RaiseEvent DeleteSTHomeAssignmentCompleted(Me, New DeleteSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets the SOAPAction and the request and response namespaces. Literal use with Wrapped
        ''' style sends each parameter as a child of one element named after the operation, so
        ''' renaming a parameter changes the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer) As Boolean
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error, so a returned False is a normal answer from the service.
            Dim results() As Object = Me.Invoke("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType})
            ' Index 0 is the operation's return value; under VB conversion rules a Nothing there
            ' would read as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The returned IAsyncResult must later go to
        ''' EndDeleteSTHomeAssignment2, and no synchronization context is captured for the callback.
        ''' </summary>
        Public Function BeginDeleteSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks if the call has not finished yet, and rethrows here any fault raised by the
        ''' request.
        ''' </summary>
        Public Function EndDeleteSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result is read only after EndInvoke, since Begin carries no result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same as the full overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub DeleteSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer)
            Me.DeleteSTHomeAssignment2Async(email, pwd, nDeviceID, nMode, nType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own delegate field and completed event, separate from DeleteSTHomeAssignment,
        ''' so handlers of one operation never see results of the other.
        ''' </summary>
        Public Overloads Sub DeleteSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            If (Me.DeleteSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.DeleteSTHomeAssignment2OperationCompleted = AddressOf Me.OnDeleteSTHomeAssignment2OperationCompleted
            End If
            ' The five arguments are sent in the same order as in the blocking form.
            Me.InvokeAsync("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType}, Me.DeleteSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same forwarding as the other completion handlers, but builds
        ''' DeleteSTHomeAssignment2CompletedEventArgs, whose Results array has the Boolean at index
        ''' 0.
        ''' </summary>
        Private Sub OnDeleteSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSTHomeAssignment2Completed(Me, New DeleteSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every ByRef parameter is in/out. Its current value is serialized into the request and
        ''' then overwritten from the response. For example, a response array {True, 7, 2, 30, "a",
        ''' "b"} sets nSubjectID to 7, nSchedule to 2 and nTime to 30, sets the two strings, and
        ''' returns True.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String) As Boolean
            ' The request array has eight elements in parameter order, and the response array has
            ' six: the result plus five outputs.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID})
            ' Each output index is its position among the ByRef parameters plus one, because slot
            ' 0 is reserved for the return value.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            ' A missing string in the response comes back as Nothing, so callers should not assume
            ' Assigned or SubjectID is non-empty.
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            ' Read last but stored at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Output parameters are ByVal here because nothing can be written back until the End call;
        ''' here they are only request inputs.
        ''' </summary>
        Public Function BeginGetSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks the response with the same index layout as GetSTHomeAssignment, writing outputs
        ''' into the caller's variables.
        ''' </summary>
        Public Function EndGetSTHomeAssignment(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String)
            Me.GetSTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Outputs are ByVal. Their response values reach handlers only through
        ''' GetSTHomeAssignmentCompletedEventArgs, built from the raw Results array.
        ''' </summary>
        Public Overloads Sub GetSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal userState As Object)
            If (Me.GetSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignmentOperationCompleted = AddressOf Me.OnGetSTHomeAssignmentOperationCompleted
            End If
            ' The eight values are sent exactly as the blocking form sends them.
            Me.InvokeAsync("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID}, Me.GetSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the library's completion data into GetSTHomeAssignmentCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeAssignmentCompleted(Me, New GetSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends GetSTHomeAssignment with two more in/out integers, nMode and nType, appended
        ''' after the string outputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer) As Boolean
            ' The request has ten elements and the response has eight: the result plus seven
            ' outputs.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType})
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            ' For example, a response {False, 0, 0, 0, Nothing, Nothing, 3, 1} sets nMode to 3 and
            ' nType to 1, leaves both strings as Nothing, and returns False.
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes the seven output values as plain inputs; their response values come back only
        ''' through EndGetSTHomeAssignment2.
        ''' </summary>
        Public Function BeginGetSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Uses the same index layout as GetSTHomeAssignment2; the IAsyncResult must come from
        ''' BeginGetSTHomeAssignment2.
        ''' </summary>
        Public Function EndGetSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer)
            Me.GetSTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps its own completion delegate, so this operation and GetSTHomeAssignmentAsync can
        ''' run at the same time without mixing events.
        ''' </summary>
        Public Overloads Sub GetSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            If (Me.GetSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignment2OperationCompleted = AddressOf Me.OnGetSTHomeAssignment2OperationCompleted
            End If
            Me.InvokeAsync("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType}, Me.GetSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion data as GetSTHomeAssignment2CompletedEventArgs.
        ''' </summary>
        Private Sub OnGetSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTHomeAssignment2Completed(Me, New GetSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dsData is in/out. The caller's DataSet, which may be Nothing, is serialized into the
        ''' request, and the variable is then pointed at the DataSet read from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeviceList", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeviceList(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("GetSTDeviceList", New Object() {email, pwd, dsData})
            ' The variable is reassigned rather than filled in place, so other references to the
            ' old DataSet do not see the new data. If the response holds no DataSet, dsData
            ' becomes Nothing.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The DataSet is only sent here; the returned one is delivered by EndGetSTDeviceList.
        ''' </summary>
        Public Function BeginGetSTDeviceList(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTDeviceList", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair with the IAsyncResult from BeginGetSTDeviceList. Passing a result from another
        ''' Begin call would unpack an unrelated response.
        ''' </summary>
        Public Function EndGetSTDeviceList(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSTDeviceListAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTDeviceListAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet passed here is sent as input only; the response DataSet is reached through
        ''' the completed event args.
        ''' </summary>
        Public Overloads Sub GetSTDeviceListAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTDeviceListOperationCompleted Is Nothing) Then
                Me.GetSTDeviceListOperationCompleted = AddressOf Me.OnGetSTDeviceListOperationCompleted
            End If
            Me.InvokeAsync("GetSTDeviceList", New Object() {email, pwd, dsData}, Me.GetSTDeviceListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion data as GetSTDeviceListCompletedEventArgs, with the Boolean at index
        ''' 0 and the DataSet at index 1.
        ''' </summary>
        Private Sub OnGetSTDeviceListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTDeviceListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTDeviceListCompleted(Me, New GetSTDeviceListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and index layout as GetSTDeviceList. Only the operation name differs, and
        ''' that name alone chooses which server operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeviceList2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTDeviceList2(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' The name string here must stay in step with the attribute's action; mixing the two
            ' would call the wrong operation.
            Dim results() As Object = Me.Invoke("GetSTDeviceList2", New Object() {email, pwd, dsData})
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetSTDeviceList2(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTDeviceList2", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks the same way as EndGetSTDeviceList: the DataSet is at index 1 and the Boolean at
        ''' index 0.
        ''' </summary>
        Public Function EndGetSTDeviceList2(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSTDeviceList2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTDeviceList2Async(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own delegate field, so results from GetSTDeviceListAsync and
        ''' GetSTDeviceList2Async never cross events.
        ''' </summary>
        Public Overloads Sub GetSTDeviceList2Async(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTDeviceList2OperationCompleted Is Nothing) Then
                Me.GetSTDeviceList2OperationCompleted = AddressOf Me.OnGetSTDeviceList2OperationCompleted
            End If
            Me.InvokeAsync("GetSTDeviceList2", New Object() {email, pwd, dsData}, Me.GetSTDeviceList2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion data as GetSTDeviceList2CompletedEventArgs.
        ''' </summary>
        Private Sub OnGetSTDeviceList2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTDeviceList2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTDeviceList2Completed(Me, New GetSTDeviceList2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has nine in/out outputs, at response indices 1 to 9 in declaration order. For example,
        ''' results(7) is read as the Boolean bForceMissedUA, and a results(8) of 15 sets
        ''' nWindowMinutes to 15.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String) As Boolean
            ' The request has twelve elements: the three inputs followed by the current values of
            ' all nine outputs.
            Dim results() As Object = Me.Invoke("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone})
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            ' A Nothing here converts to False under VB rules, so a missing flag looks the same as
            ' an explicit False.
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            ' The Boolean result is still at index 0, ahead of the outputs.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes every output as a plain input. Their response values are read only by
        ''' EndSTHomeInit.
        ''' </summary>
        Public Function BeginSTHomeInit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Same ten-slot response layout as STHomeInit; each output is written before the Boolean
        ''' is returned.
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
        
        Public Overloads Sub STHomeInitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String)
            Me.STHomeInitAsync(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, Nothing)
        End Sub
        
        ''' <summary>
        ''' All twelve values are request inputs only. The nine outputs from the response reach
        ''' handlers only through STHomeInitCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub STHomeInitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal userState As Object)
            If (Me.STHomeInitOperationCompleted Is Nothing) Then
                Me.STHomeInitOperationCompleted = AddressOf Me.OnSTHomeInitOperationCompleted
            End If
            ' The argument order must match the blocking STHomeInit, because the library
            ' serializes this array against that method's parameters.
            Me.InvokeAsync("STHomeInit", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone}, Me.STHomeInitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion data as STHomeInitCompletedEventArgs, only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnSTHomeInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.STHomeInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STHomeInitCompleted(Me, New STHomeInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
