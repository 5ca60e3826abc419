' Calls a remote SOAP upload service for subject records in three ways: adding entries, deleting
' one by ID, and reading subject lists into DataSets. Each add operation has two variants, and the
' "2" variant appends a bSendBacEmail flag. Every remote operation is exposed four ways: a
' blocking call through Invoke, a Begin/End pair over IAsyncResult, and two Async overloads whose
' completion flows through a lazily cached callback delegate into a private handler that raises
' the matching Completed event. Every request starts with email and pwd, and the arguments are
' packed into an object array in exactly the order the remote operation expects. Responses come
' back as an object array with the return value at index 0 and, for the list reads, the returned
' DataSet at index 1.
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
        ''' The attribute ties this method to its SOAP action and to the request and response
        ''' namespaces. In document/literal wrapped style the arguments travel as child elements of
        ''' a wrapper named after the operation, each element named after its parameter, so renaming
        ''' a parameter here changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddPPtoST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean
            ' Invoke blocks until the response arrives. The operation name string must equal this
            ' method's own name, because the base class finds the SOAP settings by that name. The
            ' array order must mirror the parameter list, and an error response from the service
            ' surfaces here as a SoapException.
            Dim results() As Object = Me.Invoke("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification})
            ' Index 0 holds the unwrapped return value; CType turns a Nothing there into False
            ' rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends the same request without blocking. The callback runs once the response is in, on a
        ''' worker thread that is not necessarily the caller's, and asyncState comes back as the
        ''' AsyncState of the returned IAsyncResult. Each Begin call needs a matching EndAddPPtoST
        ''' to collect the result.
        ''' </summary>
        Public Function BeginAddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        Public Function EndAddPPtoST(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running and rethrows any exception from the
            ' request here, not at the Begin call, so error handling for this pattern belongs
            ' around the End call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as user state means a Completed handler cannot tell overlapping calls
        ''' apart by UserState. Use the other overload when more than one call may be outstanding.
        ''' </summary>
        Public Overloads Sub AddPPtoSTAsync(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            Me.AddPPtoSTAsync(email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, Nothing)
        End Sub
        
        Public Overloads Sub AddPPtoSTAsync(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' The completion delegate is created on the first async call and kept in the field, so
            ' every later call reuses the same instance instead of allocating a new one.
            If (Me.AddPPtoSTOperationCompleted Is Nothing) Then
                Me.AddPPtoSTOperationCompleted = AddressOf Me.OnAddPPtoSTOperationCompleted
            End If
            ' InvokeAsync returns at once, and completion is posted through the AsyncOperation
            ' created for userState, so a call started on a UI thread reports back on that thread.
            ' The base class tracks outstanding calls by userState, so two overlapping calls given
            ' the same non-Nothing state object are rejected.
            Me.InvokeAsync("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification}, Me.AddPPtoSTOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the generic completion from InvokeAsync and turns it into the
        ''' operation-specific AddPPtoSTCompleted event.
        ''' </summary>
        Private Sub OnAddPPtoSTOperationCompleted(ByVal arg As Object)
            ' AddPPtoSTCompletedEvent is the backing delegate Visual Basic creates for the
            ' AddPPtoSTCompleted event; checking it skips building event args when no handler is
            ' attached.
            If (Not (Me.AddPPtoSTCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A failed
                ' request raises the event with Error set instead of throwing, so a handler has to
                ' look at Error before relying on the result.
                RaiseEvent AddPPtoSTCompleted(Me, New AddPPtoSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same data as AddPPtoST with bSendBacEmail appended as the last argument. It
        ''' has its own SOAP action and operation name, so both operations can be called side by
        ''' side and callers of AddPPtoST are unaffected.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddPPtoST2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPPtoST2(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean) As Boolean
            ' Thirteen arguments; bSendBacEmail sits at index 12, right after nClassification,
            ' matching the parameter list.
            Dim results() As Object = Me.Invoke("AddPPtoST2", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, bSendBacEmail})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Callback and asyncState behave as in BeginAddPPtoST; collect the outcome with
        ''' EndAddPPtoST2.
        ''' </summary>
        Public Function BeginAddPPtoST2(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddPPtoST2", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, bSendBacEmail}, callback, asyncState)
        End Function
        
        Public Function EndAddPPtoST2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As with AddPPtoST, a missing value in the response reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub AddPPtoST2Async(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean)
            Me.AddPPtoST2Async(email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, bSendBacEmail, Nothing)
        End Sub
        
        Public Overloads Sub AddPPtoST2Async(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal userState As Object)
            ' Each operation keeps its own cached delegate, so AddPPtoST2 completions raise
            ' AddPPtoST2Completed and never AddPPtoSTCompleted.
            If (Me.AddPPtoST2OperationCompleted Is Nothing) Then
                Me.AddPPtoST2OperationCompleted = AddressOf Me.OnAddPPtoST2OperationCompleted
            End If
            ' The argument order copies the synchronous AddPPtoST2 exactly; a change there has to
            ' be repeated here and in BeginAddPPtoST2.
            Me.InvokeAsync("AddPPtoST2", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, bSendBacEmail}, Me.AddPPtoST2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAddPPtoST2OperationCompleted(ByVal arg As Object)
            ' When nothing is subscribed, the outcome, including any error, is dropped without
            ' notice.
            If (Not (Me.AddPPtoST2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddPPtoST2Completed(Me, New AddPPtoST2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddNewST returns an Integer rather than a Boolean, and its argument order differs from
        ''' AddPPtoST. SubjectName comes third, UtcOffset follows the names, and the date (dDOB)
        ''' follows bUseSTDefaultEmail, so keep the array below in step with this list when editing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Integer
            ' Position, not name, decides where each value lands on the wire. Swapping UtcOffset
            ' and nSchedule, both Integer, would still compile and send the values to the wrong
            ' elements.
            Dim results() As Object = Me.Invoke("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification})
            ' CType of Nothing to Integer yields 0, so an absent value reads as 0 rather than
            ' raising an error.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Non-blocking form of AddNewST; the Integer result is read only through EndAddNewST with
        ''' the IAsyncResult returned here.
        ''' </summary>
        Public Function BeginAddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        Public Function EndAddNewST(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same index-0 conversion as the blocking AddNewST.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state.
        ''' </summary>
        Public Overloads Sub AddNewSTAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            Me.AddNewSTAsync(email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, Nothing)
        End Sub
        
        Public Overloads Sub AddNewSTAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            If (Me.AddNewSTOperationCompleted Is Nothing) Then
                ' Created once per client object and reused for every later AddNewSTAsync call.
                Me.AddNewSTOperationCompleted = AddressOf Me.OnAddNewSTOperationCompleted
            End If
            ' The argument order copies AddNewST exactly.
            Me.InvokeAsync("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification}, Me.AddNewSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewSTOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNewSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result travels inside invokeArgs.Results at index 0 for the event
                ' args to expose.
                RaiseEvent AddNewSTCompleted(Me, New AddNewSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddNewST2 is AddNewST plus a trailing bSendBacEmail flag, still returning an Integer
        ''' under its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewST2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewST2(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean) As Integer
            ' Same ordering as AddNewST, with the flag added at index 12.
            Dim results() As Object = Me.Invoke("AddNewST2", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, bSendBacEmail})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginAddNewST2(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pair with EndAddNewST2, which converts the Integer at index 0.
            Return Me.BeginInvoke("AddNewST2", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, bSendBacEmail}, callback, asyncState)
        End Function
        
        Public Function EndAddNewST2(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddNewST2Async(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean)
            ' Nothing as user state, as in the other short overloads.
            Me.AddNewST2Async(email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, bSendBacEmail, Nothing)
        End Sub
        
        Public Overloads Sub AddNewST2Async(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal userState As Object)
            If (Me.AddNewST2OperationCompleted Is Nothing) Then
                ' Separate cached delegate, so completions route only to AddNewST2Completed.
                Me.AddNewST2OperationCompleted = AddressOf Me.OnAddNewST2OperationCompleted
            End If
            ' Keep this array identical in order to the one in AddNewST2 and BeginAddNewST2.
            Me.InvokeAsync("AddNewST2", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, bSendBacEmail}, Me.AddNewST2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewST2OperationCompleted(ByVal arg As Object)
            ' No event args are built, and the result is discarded, unless a handler is attached.
            If (Not (Me.AddNewST2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewST2Completed(Me, New AddNewST2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteSTSubject sends only the credentials and the subject ID and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            ' Three-element array with nSubjectID at index 2.
            Dim results() As Object = Me.Invoke("DeleteSTSubject", New Object() {email, pwd, nSubjectID})
            ' False here covers both a False reply and an absent value.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginDeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form; the Boolean comes from EndDeleteSTSubject.
            Return Me.BeginInvoke("DeleteSTSubject", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        Public Function EndDeleteSTSubject(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteSTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            Me.DeleteSTSubjectAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteSTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Lazily created and reused like the other operations' completion delegates.
            If (Me.DeleteSTSubjectOperationCompleted Is Nothing) Then
                Me.DeleteSTSubjectOperationCompleted = AddressOf Me.OnDeleteSTSubjectOperationCompleted
            End If
            ' With several deletions in flight, give each its own userState so the Completed
            ' handler can tell which subject a result belongs to.
            Me.InvokeAsync("DeleteSTSubject", New Object() {email, pwd, nSubjectID}, Me.DeleteSTSubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSTSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSTSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion state to DeleteSTSubjectCompleted subscribers.
                RaiseEvent DeleteSTSubjectCompleted(Me, New DeleteSTSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SubjectList is ByRef: whatever the caller passes goes out with the request, and the
        ''' variable is then replaced with the DataSet the service returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' SubjectList sits at index 3 of the request, so a DataSet the caller passes in is
            ' serialized and sent along with the credentials.
            Dim results() As Object = Me.Invoke("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList})
            ' With one ByRef parameter the response array has two entries: the return value at 0
            ' and the DataSet at 1. The caller's variable is replaced before the Boolean is
            ' returned, so it changes even when the result is False, possibly to Nothing.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' SubjectList is ByVal here; the returned DataSet is read only at EndGetSTSubjects, which
        ''' takes the variable ByRef.
        ''' </summary>
        Public Function BeginGetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass the variable that should receive the list; EndInvoke's array has the same two-entry
        ''' layout as in the blocking call.
        ''' </summary>
        Public Function EndGetSTSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Async forms take the DataSet ByVal, so the caller's variable is never updated; the
        ''' returned list reaches the caller only through the Completed event args.
        ''' </summary>
        Public Overloads Sub GetSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet)
            Me.GetSTSubjectsAsync(email, pwd, UtcOffset, SubjectList, Nothing)
        End Sub
        
        Public Overloads Sub GetSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTSubjectsOperationCompleted Is Nothing) Then
                Me.GetSTSubjectsOperationCompleted = AddressOf Me.OnGetSTSubjectsOperationCompleted
            End If
            ' The DataSet goes out with the request exactly as in the blocking form.
            Me.InvokeAsync("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, Me.GetSTSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results holds the Boolean and the DataSet, in that order, for the
                ' event args to expose.
                RaiseEvent GetSTSubjectsCompleted(Me, New GetSTSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetSTKIoskSubjects has the same signature and result layout as GetSTSubjects. The
        ''' mixed-case "KIosk" is part of the operation name and SOAP action, and XML element names
        ''' are case-sensitive, so the spelling must be kept exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTKIoskSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTKIoskSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("GetSTKIoskSubjects", New Object() {email, pwd, UtcOffset, SubjectList})
            ' Index 1 again carries the returned DataSet.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetSTKIoskSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pair with EndGetSTKIoskSubjects to receive both the Boolean and the list.
            Return Me.BeginInvoke("GetSTKIoskSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, callback, asyncState)
        End Function
        
        Public Function EndGetSTKIoskSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSTKIoskSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet)
            ' No user state, as in the other short overloads.
            Me.GetSTKIoskSubjectsAsync(email, pwd, UtcOffset, SubjectList, Nothing)
        End Sub
        
        Public Overloads Sub GetSTKIoskSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTKIoskSubjectsOperationCompleted Is Nothing) Then
                Me.GetSTKIoskSubjectsOperationCompleted = AddressOf Me.OnGetSTKIoskSubjectsOperationCompleted
            End If
            ' Same four-entry argument order as the blocking GetSTKIoskSubjects.
            Me.InvokeAsync("GetSTKIoskSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, Me.GetSTKIoskSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTKIoskSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTKIoskSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached; the event args receive the full
                ' two-entry results array.
                RaiseEvent GetSTKIoskSubjectsCompleted(Me, New GetSTKIoskSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetSubjects takes nCustomerID in the third position, where the other list reads take
        ''' UtcOffset. Both are Integer, so calling the wrong method compiles without complaint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjects(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList})
            ' The DataSet is read from index 1 and assigned before the Boolean is returned, as in
            ' GetSTSubjects.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetSubjects(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The returned DataSet is available only through EndGetSubjects.
            Return Me.BeginInvoke("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList}, callback, asyncState)
        End Function
        
        Public Function EndGetSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Replaces the caller's variable with the DataSet from the response.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet)
            Me.GetSubjectsAsync(email, pwd, nCustomerID, SubjectList, Nothing)
        End Sub
        
        Public Overloads Sub GetSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSubjectsOperationCompleted Is Nothing) Then
                Me.GetSubjectsOperationCompleted = AddressOf Me.OnGetSubjectsOperationCompleted
            End If
            ' nCustomerID travels at index 2, matching the blocking GetSubjects.
            Me.InvokeAsync("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList}, Me.GetSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler forwards the completion state, including any Error, to
                ' GetSubjectsCompleted subscribers.
                RaiseEvent GetSubjectsCompleted(Me, New GetSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
