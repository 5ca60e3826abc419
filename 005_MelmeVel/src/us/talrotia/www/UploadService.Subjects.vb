' Calls subject-related operations of a remote SOAP web service and offers each operation in up to
' three calling styles: a blocking call, a Begin/End pair built on IAsyncResult, and event-based
' Async overloads that finish by raising a Completed event. Every style packs its arguments into
' an object array in declared parameter order and hands it, with the operation name, to the
' SoapHttpClientProtocol base, which serializes the request using the attribute on the blocking
' method. Replies come back as an object array whose slot 0 holds the return value and whose later
' slots hold ByRef parameters in order. The event-based path creates one completion delegate per
' operation on first use, then reuses it for every later call.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Document/literal wrapped style puts each parameter inside one request element named
        ''' after the operation, and names each child element after the parameter, so renaming a
        ''' parameter here changes the XML sent to the server; the first argument is sent as the
        ''' SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetPPSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPPSubjects(ByVal email As String, ByVal pwd As String, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Invoke finds this method by the name string to read its SOAP attribute, so the
            ' string must stay equal to the method name; SubjectList is sent as input even though
            ' it is ByRef, carrying whatever value the caller passed in.
            Dim results() As Object = Me.Invoke("GetPPSubjects", New Object() {email, pwd, SubjectList})
            ' The reply array holds the return value in slot 0, then ByRef parameters in declared
            ' order; SubjectList is the only ByRef parameter, so it sits in slot 1, and a missing
            ' value converts to Nothing.
            SubjectList = CType(results(1),System.Data.DataSet)
            ' If the reply has no value for the result, CType of Nothing to Boolean yields False,
            ' so a missing result looks the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking; SubjectList is ByVal here because the returned
        ''' list only becomes available in EndGetPPSubjects, and asyncState comes back through the
        ''' IAsyncResult's AsyncState.
        ''' </summary>
        Public Function BeginGetPPSubjects(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPPSubjects", New Object() {email, pwd, SubjectList}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult returned by BeginGetPPSubjects; EndInvoke waits for the
        ''' call to finish and rethrows any fault the request raised, so errors surface here and not
        ''' in Begin.
        ''' </summary>
        Public Function EndGetPPSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same slot layout as the blocking form: slot 1 is the returned subject list, which
            ' overwrites the caller's variable.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with a Nothing user state, so completion handlers cannot tell this call
            ' apart from other state-less calls.
            Me.GetPPSubjectsAsync(email, pwd, SubjectList, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is handed back in the Completed event's args and is the token CancelAsync
        ''' uses to target this particular call.
        ''' </summary>
        Public Overloads Sub GetPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is built once and kept in a field, so later calls skip allocating a new
            ' callback; the field is the only state shared between calls of this operation.
            If (Me.GetPPSubjectsOperationCompleted Is Nothing) Then
                Me.GetPPSubjectsOperationCompleted = AddressOf Me.OnGetPPSubjectsOperationCompleted
            End If
            ' InvokeAsync returns at once; the base later calls the completion delegate on the
            ' synchronization context captured at this point, which for a UI thread means handlers
            ' run on that thread.
            Me.InvokeAsync("GetPPSubjects", New Object() {email, pwd, SubjectList}, Me.GetPPSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base's completion data as Object; it is always an InvokeCompletedEventArgs,
        ''' which the cast below relies on.
        ''' </summary>
        Private Sub OnGetPPSubjectsOperationCompleted(ByVal arg As Object)
            ' GetPPSubjectsCompletedEvent is the backing field Visual Basic creates for the
            ' GetPPSubjectsCompleted event; the check skips building event args when no handler is
            ' attached.
            If (Not (Me.GetPPSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Faults are not thrown here but passed along in Error, and the whole Results
                ' array is forwarded, so slot 0 is the Boolean result and slot 1 the subject list,
                ' as in the blocking form.
                RaiseEvent GetPPSubjectsCompleted(Me, New GetPPSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Twelve parameters map to twelve child elements in the order declared; DOB is a Date and
        ''' is written as an XML date-time value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddPPtoST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean
            ' No parameter is ByRef, so the reply array carries only the return value; the
            ' argument order must follow the signature exactly, since the base matches values to
            ' parameters by position, with UTCOffset in slot 2 and nSubjectID in slot 3.
            Dim results() As Object = Me.Invoke("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification})
            ' A missing result converts to False, indistinguishable from the server rejecting the
            ' request.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same twelve values as the blocking call, followed by the callback and state; only the
        ''' Boolean result is available later from EndAddPPtoST.
        ''' </summary>
        Public Function BeginAddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        Public Function EndAddPPtoST(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for completion and rethrows any request fault; with no ByRef parameters only
            ' slot 0 is read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AddPPtoSTAsync(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' Passes Nothing as the user state, leaving the caller without a token to cancel this
            ' call.
            Me.AddPPtoSTAsync(email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, Nothing)
        End Sub
        
        Public Overloads Sub AddPPtoSTAsync(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' Builds the AddPPtoST completion delegate on first use and reuses it for every later
            ' call on this instance.
            If (Me.AddPPtoSTOperationCompleted Is Nothing) Then
                Me.AddPPtoSTOperationCompleted = AddressOf Me.OnAddPPtoSTOperationCompleted
            End If
            ' Argument order here must match the blocking signature, because the base maps array
            ' slots to the method's parameters by position.
            Me.InvokeAsync("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification}, Me.AddPPtoSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddPPtoSTOperationCompleted(ByVal arg As Object)
            ' AddPPtoSTCompletedEvent is the compiler-generated backing field of the
            ' AddPPtoSTCompleted event; nothing is raised when no handler is attached.
            If (Not (Me.AddPPtoSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array forwarded here has a single slot holding the Boolean result;
                ' faults arrive through Error and cancellation through Cancelled.
                RaiseEvent AddPPtoSTCompleted(Me, New AddPPtoSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an Integer instead of a Boolean; note its parameter order differs from
        ''' AddPPtoST, with SubjectName third and UtcOffset sixth, so arguments cannot be copied
        ''' across positionally.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Integer
            ' Slot order follows this signature: SubjectName at 2, UtcOffset at 5, STEmail at 7,
            ' dDOB at 9; a mismatch would send values under the wrong element names.
            Dim results() As Object = Me.Invoke("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification})
            ' A missing result converts to 0 through CType of Nothing to Integer.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginAddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts AddNewST without blocking; the Integer result is read only in EndAddNewST.
            Return Me.BeginInvoke("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        Public Function EndAddNewST(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Blocks until the request completes and rethrows any fault raised during it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddNewSTAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' Delegates to the userState overload with Nothing.
            Me.AddNewSTAsync(email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, Nothing)
        End Sub
        
        Public Overloads Sub AddNewSTAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' The AddNewST completion delegate is created once per instance and reused afterwards.
            If (Me.AddNewSTOperationCompleted Is Nothing) Then
                Me.AddNewSTOperationCompleted = AddressOf Me.OnAddNewSTOperationCompleted
            End If
            ' Uses the same argument order as the blocking AddNewST, which the base relies on when
            ' serializing.
            Me.InvokeAsync("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification}, Me.AddNewSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewSTOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached to AddNewSTCompleted.
            If (Not (Me.AddNewSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results slot 0 holds the Integer result; when Error is set, that slot does not
                ' carry a usable value.
                RaiseEvent AddNewSTCompleted(Me, New AddNewSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the credentials and the numeric subject identifier, and reports success as a
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            ' Three values sent in order: email, pwd, nSubjectID.
            Dim results() As Object = Me.Invoke("DeleteSTSubject", New Object() {email, pwd, nSubjectID})
            ' A missing result converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginDeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form; the outcome is read later through EndDeleteSTSubject with the
            ' returned IAsyncResult.
            Return Me.BeginInvoke("DeleteSTSubject", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        Public Function EndDeleteSTSubject(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows any fault raised by the request, after waiting for it to finish.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteSTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Forwards with a Nothing user state.
            Me.DeleteSTSubjectAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteSTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' First call on the instance stores the DeleteSTSubject completion delegate; later
            ' calls reuse it.
            If (Me.DeleteSTSubjectOperationCompleted Is Nothing) Then
                Me.DeleteSTSubjectOperationCompleted = AddressOf Me.OnDeleteSTSubjectOperationCompleted
            End If
            Me.InvokeAsync("DeleteSTSubject", New Object() {email, pwd, nSubjectID}, Me.DeleteSTSubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSTSubjectOperationCompleted(ByVal arg As Object)
            ' Skips raising DeleteSTSubjectCompleted when its backing field shows no handler
            ' attached.
            If (Not (Me.DeleteSTSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results slot 0 carries the Boolean outcome; Error and Cancelled report failure
                ' or cancellation instead of an exception.
                RaiseEvent DeleteSTSubjectCompleted(Me, New DeleteSTSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same reply shape as GetPPSubjects but also sends a UtcOffset integer ahead of the
        ''' subject list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' SubjectList is the fourth argument but, being the only ByRef parameter, its returned
            ' value lands in slot 1 of the reply, not slot 4.
            Dim results() As Object = Me.Invoke("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList})
            ' Example: arguments {email, pwd, 300, list} produce a reply {True, newList}, so
            ' results(1) is the new list and overwrites the caller's variable.
            SubjectList = CType(results(1),System.Data.DataSet)
            ' A missing Boolean converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' SubjectList is sent only as input here; the returned list comes back through
        ''' EndGetSTSubjects.
        ''' </summary>
        Public Function BeginGetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, callback, asyncState)
        End Function
        
        Public Function EndGetSTSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Waits for the reply and rethrows any fault before the slots are read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 1 holds the returned list, as in the blocking form.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with a Nothing user state.
            Me.GetSTSubjectsAsync(email, pwd, UtcOffset, SubjectList, Nothing)
        End Sub
        
        Public Overloads Sub GetSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' The GetSTSubjects completion delegate is created lazily and kept for reuse.
            If (Me.GetSTSubjectsOperationCompleted Is Nothing) Then
                Me.GetSTSubjectsOperationCompleted = AddressOf Me.OnGetSTSubjectsOperationCompleted
            End If
            ' SubjectList travels as input only; the returned list is reachable through the
            ' Results array given to the Completed event.
            Me.InvokeAsync("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, Me.GetSTSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTSubjectsOperationCompleted(ByVal arg As Object)
            ' Raises GetSTSubjectsCompleted only when its backing field shows a handler attached.
            If (Not (Me.GetSTSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The forwarded Results array keeps the blocking layout: Boolean in slot 0,
                ' subject list in slot 1.
                RaiseEvent GetSTSubjectsCompleted(Me, New GetSTSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Filters by an nCustomerID integer and returns its list through the ByRef SubjectList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjects(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Slot order is email, pwd, nCustomerID, SubjectList; the base serializes them in that
            ' order.
            Dim results() As Object = Me.Invoke("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList})
            ' As the only ByRef parameter, SubjectList comes back in slot 1.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetSubjects(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form; the list is returned only through EndGetSubjects.
            Return Me.BeginInvoke("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList}, callback, asyncState)
        End Function
        
        Public Function EndGetSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Waits for completion and rethrows any fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Replaces the caller's SubjectList with reply slot 1, which may be Nothing if the
            ' reply omits it.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with a Nothing user state.
            Me.GetSubjectsAsync(email, pwd, nCustomerID, SubjectList, Nothing)
        End Sub
        
        Public Overloads Sub GetSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' GetSubjects completion delegate is created on first use and reused afterwards.
            If (Me.GetSubjectsOperationCompleted Is Nothing) Then
                Me.GetSubjectsOperationCompleted = AddressOf Me.OnGetSubjectsOperationCompleted
            End If
            ' Returns immediately; the result arrives through GetSubjectsCompleted.
            Me.InvokeAsync("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList}, Me.GetSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubjectsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless a handler is attached to GetSubjectsCompleted.
            If (Not (Me.GetSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results slot 0 is the Boolean, slot 1 the subject list.
                RaiseEvent GetSubjectsCompleted(Me, New GetSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SubjectList sits between LastName and Type, yet it is still the only ByRef parameter, so
        ''' the reply layout stays two slots.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchPPSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' Six values go out in order, with SubjectList at index 4 and Type at index 5.
            Dim results() As Object = Me.Invoke("SearchPPSubjects", New Object() {email, pwd, nDeviceID, LastName, SubjectList, Type})
            ' Example: sending {email, pwd, 7, "Smith", list, 1} yields a reply {result, newList};
            ' Type is ByVal and not echoed, so the list is results(1), not results(4).
            SubjectList = CType(results(1),System.Data.DataSet)
            ' A missing result converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' SubjectList is input only here; its returned value is read in EndSearchPPSubjects.
            Return Me.BeginInvoke("SearchPPSubjects", New Object() {email, pwd, nDeviceID, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        Public Function EndSearchPPSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Waits for the reply and rethrows any fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 1 holds the returned list, matching the blocking form's layout.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SearchPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            ' Forwards with a Nothing user state.
            Me.SearchPPSubjectsAsync(email, pwd, nDeviceID, LastName, SubjectList, Type, Nothing)
        End Sub
        
        Public Overloads Sub SearchPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            ' SearchPPSubjects completion delegate is built once and reused on later calls.
            If (Me.SearchPPSubjectsOperationCompleted Is Nothing) Then
                Me.SearchPPSubjectsOperationCompleted = AddressOf Me.OnSearchPPSubjectsOperationCompleted
            End If
            ' Argument order must match the blocking signature, including Type after SubjectList.
            Me.InvokeAsync("SearchPPSubjects", New Object() {email, pwd, nDeviceID, LastName, SubjectList, Type}, Me.SearchPPSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSearchPPSubjectsOperationCompleted(ByVal arg As Object)
            ' Raises SearchPPSubjectsCompleted only when a handler is attached.
            If (Not (Me.SearchPPSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results slot 0 is the Boolean and slot 1 the list; Type does not appear in the
                ' reply.
                RaiseEvent SearchPPSubjectsCompleted(Me, New SearchPPSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is spelled utcoffset in lowercase here, and in wrapped literal style that
        ''' spelling becomes the XML element name, unlike UtcOffset in the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchSTSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' Same shape as SearchPPSubjects with a UTC offset in place of the device identifier;
            ' SubjectList is index 4 of the request.
            Dim results() As Object = Me.Invoke("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type})
            ' As the only ByRef parameter, the list returns in slot 1.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form; the list is read later through EndSearchSTSubjects.
            Return Me.BeginInvoke("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        Public Function EndSearchSTSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Waits for completion and rethrows any fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Overwrites the caller's SubjectList with reply slot 1.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SearchSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            ' Forwards with a Nothing user state.
            Me.SearchSTSubjectsAsync(email, pwd, utcoffset, LastName, SubjectList, Type, Nothing)
        End Sub
        
        Public Overloads Sub SearchSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            ' SearchSTSubjects completion delegate is created on first use and kept for reuse.
            If (Me.SearchSTSubjectsOperationCompleted Is Nothing) Then
                Me.SearchSTSubjectsOperationCompleted = AddressOf Me.OnSearchSTSubjectsOperationCompleted
            End If
            ' Keeps the blocking argument order, Type last before the user state.
            Me.InvokeAsync("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, Me.SearchSTSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSearchSTSubjectsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached to SearchSTSubjectsCompleted.
            If (Not (Me.SearchSTSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps the two-slot layout: Boolean then subject list.
                RaiseEvent SearchSTSubjectsCompleted(Me, New SearchSTSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends both nSubjectID, an Integer, and SubjectID, a String, as separate elements;
        ''' thirteen parameters in all, none ByRef.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean
            ' Slot order follows this signature: nSubjectID at 2, UtcOffset at 3, nSchedule at 8,
            ' SubjectID at 9, dDOB at 10; reordering would misplace values on the wire.
            Dim results() As Object = Me.Invoke("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification})
            ' A missing result converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same thirteen-value request without blocking; its Boolean result is read
            ' through EndModifySTSubject.
            Return Me.BeginInvoke("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        Public Function EndModifySTSubject(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for the reply and rethrows any fault raised during the request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' With no ByRef parameters, only slot 0 is read.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
