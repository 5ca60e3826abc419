' Client-side calls to a SOAP web service for searching and editing subjects and for adding,
' listing, assigning and deleting officers. Operations come in three forms: a blocking call, a
' Begin/End pair, and an event-based Async call. Each form puts its arguments into an Object array
' in declared order, always starting with email and pwd, and passes it to the inherited
' SoapHttpClientProtocol machinery, which serializes it as a wrapped literal document message. The
' reply comes back as an Object array: slot 0 holds the operation's return value, and any later
' slots hold the by-reference parameters, which the blocking and End methods copy back to the
' caller. The Async forms cache one callback delegate per operation in a field and send completion
' through a private handler that raises the matching Completed event.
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
        ''' Completion handler for the event-based GetSubjects call; InvokeAsync hands it a plain
        ''' Object that is really an InvokeCompletedEventArgs, and the cast below depends on that.
        ''' </summary>
        Private Sub OnGetSubjectsOperationCompleted(ByVal arg As Object)
            ' GetSubjectsCompletedEvent is the hidden delegate field VB creates behind the
            ' GetSubjectsCompleted event; testing it skips building the argument object when no
            ' handler is attached.
            If (Not (Me.GetSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so subscribers
                ' should look at Error and Cancelled before using any result, and UserState is
                ' what tells overlapping calls apart.
                RaiseEvent GetSubjectsCompleted(Me, New GetSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchPPSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' Invoke finds this method's SOAP metadata by the name string, so the string must stay
            ' equal to the method name, and the array must follow the declared parameter order
            ' because values are matched to message elements by position; SubjectList is sent out
            ' as well, even though the line below replaces it.
            Dim results() As Object = Me.Invoke("SearchPPSubjects", New Object() {email, pwd, nDeviceID, LastName, SubjectList, Type})
            ' Slot 1 carries the returned SubjectList; a Nothing here sets the caller's variable
            ' to Nothing, and an object of another type throws InvalidCastException.
            SubjectList = CType(results(1),System.Data.DataSet)
            ' Slot 0 is the service's Boolean answer; under VB conversion rules a Nothing in this
            ' slot becomes False instead of throwing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking; SubjectList is ByVal here because its
            ' returned value only reaches the caller through EndSearchPPSubjects, and callback and
            ' asyncState ride along on the returned IAsyncResult.
            Return Me.BeginInvoke("SearchPPSubjects", New Object() {email, pwd, nDeviceID, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchPPSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' EndInvoke waits for the matching BeginSearchPPSubjects request if it is still
            ' running and rethrows any failure it met, so the IAsyncResult must be the one that
            ' Begin call returned on this proxy.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The unpacking layout matches the blocking call: slot 1 refills SubjectList by
            ' reference, and slot 0 becomes the return value.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            ' Passes Nothing as userState, so a handler of SearchPPSubjectsCompleted cannot tell
            ' this call apart from other pending SearchPPSubjects calls by state.
            Me.SearchPPSubjectsAsync(email, pwd, nDeviceID, LastName, SubjectList, Type, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            ' The delegate field starts as Nothing, is filled on the first async call, and is
            ' reused afterwards, so each proxy instance creates only one delegate for this
            ' operation.
            If (Me.SearchPPSubjectsOperationCompleted Is Nothing) Then
                Me.SearchPPSubjectsOperationCompleted = AddressOf Me.OnSearchPPSubjectsOperationCompleted
            End If
            ' InvokeAsync returns at once; when the reply arrives the base class calls the cached
            ' delegate with an InvokeCompletedEventArgs through the synchronization context
            ' captured here, so a caller on a UI thread gets the event back on that thread.
            Me.InvokeAsync("SearchPPSubjects", New Object() {email, pwd, nDeviceID, LastName, SubjectList, Type}, Me.SearchPPSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other completion handlers: it does nothing without subscribers,
        ''' otherwise it passes the raw reply array, laid out like the blocking call's, into
        ''' SearchPPSubjectsCompletedEventArgs.
        ''' </summary>
        Private Sub OnSearchPPSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchPPSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed argument object is built per completion, so each subscriber sees the
                ' same Results array and UserState for this one call.
                RaiseEvent SearchPPSubjectsCompleted(Me, New SearchPPSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchSTSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' Same shape as SearchPPSubjects except the third value is utcoffset instead of
            ' nDeviceID; both are Integers, so mixing up the two operations compiles but sends the
            ' number under the wrong element.
            Dim results() As Object = Me.Invoke("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type})
            ' Slot 1 is the SubjectList the service sends back, replacing whatever the caller
            ' passed in.
            SubjectList = CType(results(1),System.Data.DataSet)
            ' Slot 0 holds the Boolean outcome; a Nothing here would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of SearchSTSubjects; the DataSet goes out by value, and the
            ' returned copy is only picked up in EndSearchSTSubjects.
            Return Me.BeginInvoke("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchSTSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Blocks until the request finishes if needed and surfaces any exception from the
            ' exchange; it must get the IAsyncResult from BeginSearchSTSubjects.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the reply array with the same layout as the blocking call.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            ' Overload without state; it forwards Nothing as userState to the full overload.
            Me.SearchSTSubjectsAsync(email, pwd, utcoffset, LastName, SubjectList, Type, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            ' Lazily binds the per-operation callback field the first time any
            ' SearchSTSubjectsAsync call runs.
            If (Me.SearchSTSubjectsOperationCompleted Is Nothing) Then
                Me.SearchSTSubjectsOperationCompleted = AddressOf Me.OnSearchSTSubjectsOperationCompleted
            End If
            ' The reply is delivered later to OnSearchSTSubjectsOperationCompleted by way of the
            ' cached delegate; the userState passed here comes back in the event arguments.
            Me.InvokeAsync("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, Me.SearchSTSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async SearchSTSubjects finishes, whether it succeeded, failed or was
        ''' cancelled; failures arrive in invokeArgs.Error instead of being thrown here.
        ''' </summary>
        Private Sub OnSearchSTSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchSTSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data in the operation-specific argument type before
                ' raising SearchSTSubjectsCompleted.
                RaiseEvent SearchSTSubjectsCompleted(Me, New SearchSTSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean
            ' Thirteen values in declared order; several neighbours share a type (nSubjectID and
            ' UtcOffset, FirstName and LastName, nJobClassification and nClassification), so
            ' reordering the array still compiles but sends each value under the wrong element
            ' name.
            Dim results() As Object = Me.Invoke("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification})
            ' This operation has no ByRef parameters, so the reply array only carries the Boolean
            ' in slot 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start with the same thirteen-value array; keep it in step with the
            ' blocking version and the Async overload whenever a parameter changes.
            Return Me.BeginInvoke("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifySTSubject(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for and unpacks the reply begun by BeginModifySTSubject; any error from the
            ' call is rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only slot 0 exists to read, because nothing is returned by reference.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifySTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' State-free overload that forwards Nothing as userState, with all thirteen values
            ' passed through unchanged.
            Me.ModifySTSubjectAsync(email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifySTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' Sets up the cached completion delegate on first use so later calls reuse the same
            ' instance.
            If (Me.ModifySTSubjectOperationCompleted Is Nothing) Then
                Me.ModifySTSubjectOperationCompleted = AddressOf Me.OnModifySTSubjectOperationCompleted
            End If
            ' Fires the request and returns immediately; ModifySTSubjectCompleted is raised later
            ' through the handler below.
            Me.InvokeAsync("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification}, Me.ModifySTSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for ModifySTSubjectAsync; arg is the base class's
        ''' InvokeCompletedEventArgs carrying the reply array, error, cancel flag and user state.
        ''' </summary>
        Private Sub OnModifySTSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ModifySTSubjectCompleted only when at least one handler is attached, as
                ' the check above ensures.
                RaiseEvent ModifySTSubjectCompleted(Me, New ModifySTSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllOfficers", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllOfficers(ByVal email As String, ByVal pwd As String, ByRef dsdata As System.Data.DataSet) As Boolean
            ' Besides the credentials, dsdata is the only value sent; it goes out as an input as
            ' well as coming back in slot 1.
            Dim results() As Object = Me.Invoke("GetAllOfficers", New Object() {email, pwd, dsdata})
            ' The returned DataSet overwrites the caller's reference, so a DataSet passed in is
            ' not filled in place.
            dsdata = CType(results(1),System.Data.DataSet)
            ' Slot 0 is the Boolean outcome of the lookup.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllOfficers(ByVal email As String, ByVal pwd As String, ByVal dsdata As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins GetAllOfficers without waiting; dsdata is passed by value because the output
            ' arrives only through EndGetAllOfficers.
            Return Me.BeginInvoke("GetAllOfficers", New Object() {email, pwd, dsdata}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllOfficers(ByVal asyncResult As System.IAsyncResult, ByRef dsdata As System.Data.DataSet) As Boolean
            ' Completes the request begun by BeginGetAllOfficers, blocking if it is still pending.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same reply layout as the blocking call: slot 1 becomes the caller's dsdata.
            dsdata = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsdata As System.Data.DataSet)
            ' Forwards to the full overload with Nothing as userState.
            Me.GetAllOfficersAsync(email, pwd, dsdata, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsdata As System.Data.DataSet, ByVal userState As Object)
            ' The GetAllOfficers callback field is assigned once and then reused by every later
            ' call on this proxy.
            If (Me.GetAllOfficersOperationCompleted Is Nothing) Then
                Me.GetAllOfficersOperationCompleted = AddressOf Me.OnGetAllOfficersOperationCompleted
            End If
            ' Queues the request; OnGetAllOfficersOperationCompleted receives the outcome through
            ' the cached delegate.
            Me.InvokeAsync("GetAllOfficers", New Object() {email, pwd, dsdata}, Me.GetAllOfficersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class's generic completion data into a GetAllOfficersCompleted event.
        ''' </summary>
        Private Sub OnGetAllOfficersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllOfficersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed along as they are, so subscribers decide how to
                ' treat a failed or cancelled call.
                RaiseEvent GetAllOfficersCompleted(Me, New GetAllOfficersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Integer
            ' Unlike the other operations, the answer is an Integer read from slot 0; under VB
            ' conversion rules a Nothing there becomes 0. Five strings follow the credentials, and
            ' they are matched by position, so their order matters.
            Dim results() As Object = Me.Invoke("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of AddOfficer with the same seven-value array.
            Return Me.BeginInvoke("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddOfficer(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Blocks until the AddOfficer reply is in if needed, then returns the Integer from
            ' slot 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' Overload without caller state; Nothing is passed on as userState.
            Me.AddOfficerAsync(email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' First use of AddOfficerAsync binds the completion delegate, and later calls reuse
            ' it.
            If (Me.AddOfficerOperationCompleted Is Nothing) Then
                Me.AddOfficerOperationCompleted = AddressOf Me.OnAddOfficerOperationCompleted
            End If
            ' Returns at once; the Integer answer arrives later inside the AddOfficerCompleted
            ' event arguments.
            Me.InvokeAsync("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail}, Me.AddOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of AddOfficerAsync and raises AddOfficerCompleted only when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnAddOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' AddOfficerCompletedEventArgs receives the raw reply array, whose slot 0 is the
                ' Integer answer.
                RaiseEvent AddOfficerCompleted(Me, New AddOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean
            ' nOfficerID and nSubjectID are both Integers side by side, so swapping them compiles
            ' but links the wrong records on the service.
            Dim results() As Object = Me.Invoke("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID})
            ' Slot 0 holds the Boolean outcome of the assignment.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form of AddOfficerAssignment; callback and asyncState pass straight
            ' through to BeginInvoke.
            Return Me.BeginInvoke("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Finishes the call begun by BeginAddOfficerAssignment and rethrows any error from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer)
            ' State-free overload that delegates with Nothing as userState.
            Me.AddOfficerAssignmentAsync(email, pwd, nOfficerID, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Caches the completion delegate for this operation on the first async call.
            If (Me.AddOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.AddOfficerAssignmentOperationCompleted = AddressOf Me.OnAddOfficerAssignmentOperationCompleted
            End If
            ' The request is sent in the background, and AddOfficerAssignmentCompleted reports the
            ' result.
            Me.InvokeAsync("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, Me.AddOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for AddOfficerAssignmentAsync, reached through the cached delegate.
        ''' </summary>
        Private Sub OnAddOfficerAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Packs the reply into AddOfficerAssignmentCompletedEventArgs; the Boolean outcome
                ' is in slot 0 of Results.
                RaiseEvent AddOfficerAssignmentCompleted(Me, New AddOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer) As Boolean
            ' Sends only the credentials and the officer number, and returns the Boolean from slot
            ' 0.
            Dim results() As Object = Me.Invoke("DeleteOfficer", New Object() {email, pwd, nOfficerID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts DeleteOfficer without blocking the caller.
            Return Me.BeginInvoke("DeleteOfficer", New Object() {email, pwd, nOfficerID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteOfficer(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Collects the DeleteOfficer reply; the IAsyncResult must come from BeginDeleteOfficer
            ' on this proxy.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer)
            ' Forwards Nothing as userState to the full DeleteOfficerAsync overload.
            Me.DeleteOfficerAsync(email, pwd, nOfficerID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal userState As Object)
            ' Binds the DeleteOfficer completion delegate on first use.
            If (Me.DeleteOfficerOperationCompleted Is Nothing) Then
                Me.DeleteOfficerOperationCompleted = AddressOf Me.OnDeleteOfficerOperationCompleted
            End If
            ' Background send; the outcome comes back through DeleteOfficerCompleted.
            Me.InvokeAsync("DeleteOfficer", New Object() {email, pwd, nOfficerID}, Me.DeleteOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion data for DeleteOfficerAsync into the typed event, doing nothing
        ''' when no handler is attached.
        ''' </summary>
        Private Sub OnDeleteOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState reach subscribers unchanged.
                RaiseEvent DeleteOfficerCompleted(Me, New DeleteOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjectsByOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData is sent with the officer number and replaced by the reply's slot 1, following
            ' the same by-reference pattern as GetAllOfficers.
            Dim results() As Object = Me.Invoke("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData})
            ' The service's DataSet replaces the caller's reference; a Nothing reply clears it.
            dsData = CType(results(1),System.Data.DataSet)
            ' Slot 0 is the Boolean outcome.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start; the filled DataSet is only available from
            ' EndGetSubjectsByOfficer.
            Return Me.BeginInvoke("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSubjectsByOfficer(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Waits for the reply if needed and unpacks it the same way as the blocking method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsByOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As System.Data.DataSet)
            ' Delegates to the full overload with Nothing as userState.
            Me.GetSubjectsByOfficerAsync(email, pwd, nOfficerID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsByOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Caches the GetSubjectsByOfficer completion delegate the first time it is needed.
            If (Me.GetSubjectsByOfficerOperationCompleted Is Nothing) Then
                Me.GetSubjectsByOfficerOperationCompleted = AddressOf Me.OnGetSubjectsByOfficerOperationCompleted
            End If
            ' Returns immediately; results reach GetSubjectsByOfficerCompleted subscribers through
            ' the handler below.
            Me.InvokeAsync("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData}, Me.GetSubjectsByOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetSubjectsByOfficerAsync; it builds the event arguments only
        ''' when a subscriber exists.
        ''' </summary>
        Private Sub OnGetSubjectsByOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSubjectsByOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the raw Results array, where slot 0 is the Boolean and slot 1
                ' the DataSet.
                RaiseEvent GetSubjectsByOfficerCompleted(Me, New GetSubjectsByOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetOfficersBySubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOfficersBySubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' Mirror of GetSubjectsByOfficer with a subject number in place of the officer number;
            ' both are Integers, so calling the wrong one still compiles.
            Dim results() As Object = Me.Invoke("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData})
            ' Slot 1 brings back the DataSet, which replaces the caller's reference.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOfficersBySubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form; dsData is only an input here, and the reply's DataSet is
            ' collected in EndGetOfficersBySubject.
            Return Me.BeginInvoke("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOfficersBySubject(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Completes the call from BeginGetOfficersBySubject, blocking if it is still running.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOfficersBySubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet)
            ' Passes Nothing as userState to the full overload.
            Me.GetOfficersBySubjectAsync(email, pwd, nSubjectID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOfficersBySubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Sets the cached callback to OnGetOfficersBySubjectOperationCompleted on the first
            ' async call.
            If (Me.GetOfficersBySubjectOperationCompleted Is Nothing) Then
                Me.GetOfficersBySubjectOperationCompleted = AddressOf Me.OnGetOfficersBySubjectOperationCompleted
            End If
            ' Sends the request in the background; the cached delegate receives the
            ' InvokeCompletedEventArgs when the reply arrives.
            Me.InvokeAsync("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData}, Me.GetOfficersBySubjectOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
