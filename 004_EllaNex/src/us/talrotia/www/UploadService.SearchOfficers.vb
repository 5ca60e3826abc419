' Calls remote SOAP operations that search, edit and add subject and officer records. Each call
' packs its arguments into an object array, and the inherited SoapHttpClientProtocol serializes
' that array into a document-literal request. Most operations come in three styles that share one
' wire format: a blocking Invoke call, a Begin/End pair built on IAsyncResult, and an event-based
' Async call whose private handler raises a typed Completed event. In every style the reply is an
' object array. Element 0 holds the operation's return value and any later element holds a ByRef
' DataSet output, and the code casts each one back by its position. Every request sends email and
' pwd as its first two values.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute sets the SOAPAction header, the namespace of the wrapper request and
        ''' response elements, literal XML serialization and the wrapped parameter style. In wrapped
        ''' literal style each parameter name becomes a child element name, so renaming a parameter
        ''' or editing these strings changes what goes on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchPPSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function SearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal UTCoffset As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' Invoke matches array entries to the method's parameters by position, so this order
            ' must follow the signature exactly. SubjectList is sent in the request as well,
            ' because a ByRef parameter is serialized as both input and output. The call blocks
            ' until the reply arrives and throws on a SOAP fault or an HTTP failure.
            Dim results() As Object = Me.Invoke("SearchPPSubjects", New Object() {email, pwd, UTCoffset, LastName, SubjectList, Type})
            ' Element 1 is the returned DataSet. The assignment replaces the caller's reference
            ' rather than filling the DataSet that was passed in. For example, a reply of {True,
            ' ds} leaves SubjectList pointing at ds and returns True.
            SubjectList = CType(results(1),System.Data.DataSet)
            ' If element 0 comes back as Nothing, CType yields False. A caller therefore cannot
            ' tell a missing value from a real False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' SubjectList is ByVal here because the output is only delivered when EndSearchPPSubjects
        ''' is called. The callback may run on a different thread from the caller.
        ''' </summary>
        Public Function BeginSearchPPSubjects(ByVal email As String, ByVal pwd As String, ByVal UTCoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchPPSubjects", New Object() {email, pwd, UTCoffset, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' This needs the IAsyncResult returned by BeginSearchPPSubjects. EndInvoke waits if the
        ''' request is still running and rethrows any failure, so errors surface here rather than in
        ''' the callback.
        ''' </summary>
        Public Function EndSearchPPSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply layout is the same as in the blocking call: element 0 is the Boolean and
            ' element 1 is the DataSet.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, so completions of overlapping calls made
        ''' through it cannot be told apart by UserState.
        ''' </summary>
        Public Overloads Sub SearchPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UTCoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            Me.SearchPPSubjectsAsync(email, pwd, UTCoffset, LastName, SubjectList, Type, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the Completed event args, which lets a caller match a
        ''' completion to the request that started it.
        ''' </summary>
        Public Overloads Sub SearchPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UTCoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and then reused by every later
            ' SearchPPSubjectsAsync call on this instance.
            If (Me.SearchPPSubjectsOperationCompleted Is Nothing) Then
                Me.SearchPPSubjectsOperationCompleted = AddressOf Me.OnSearchPPSubjectsOperationCompleted
            End If
            ' InvokeAsync returns at once. When the request ends, it posts the delegate through
            ' the synchronization context captured at this call, so a call made on a UI thread
            ' gets its Completed event back on that thread.
            Me.InvokeAsync("SearchPPSubjects", New Object() {email, pwd, UTCoffset, LastName, SubjectList, Type}, Me.SearchPPSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is typed Object to fit the SendOrPostCallback signature. InvokeAsync passes an
        ''' InvokeCompletedEventArgs here, which is why the cast below holds.
        ''' </summary>
        Private Sub OnSearchPPSubjectsOperationCompleted(ByVal arg As Object)
            ' SearchPPSubjectsCompletedEvent is the hidden backing field that VB generates for the
            ' event. Checking it first skips the cast and the allocation of the args when no
            ' handler is attached.
            If (Not (Me.SearchPPSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through without being inspected here. A handler
                ' must check them before it reads the results.
                RaiseEvent SearchPPSubjectsCompleted(Me, New SearchPPSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SearchSTSubjects has the same shape as SearchPPSubjects; only the operation name and
        ''' action differ. Its parameter is spelled utcoffset in lower case, and because parameter
        ''' names become element names, that spelling must be kept.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchSTSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function SearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' The argument order matches SearchPPSubjects: credentials, offset, LastName,
            ' SubjectList and Type.
            Dim results() As Object = Me.Invoke("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type})
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The output DataSet is delivered only through EndSearchSTSubjects, so SubjectList is
        ''' passed ByVal.
        ''' </summary>
        Public Function BeginSearchSTSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Any failure of the request is rethrown from this call.
        ''' </summary>
        Public Function EndSearchSTSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState to the overload below.
        ''' </summary>
        Public Overloads Sub SearchSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            Me.SearchSTSubjectsAsync(email, pwd, utcoffset, LastName, SubjectList, Type, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the completion delegate in the same way as SearchPPSubjectsAsync, then
        ''' starts the request without blocking.
        ''' </summary>
        Public Overloads Sub SearchSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            If (Me.SearchSTSubjectsOperationCompleted Is Nothing) Then
                Me.SearchSTSubjectsOperationCompleted = AddressOf Me.OnSearchSTSubjectsOperationCompleted
            End If
            Me.InvokeAsync("SearchSTSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, Me.SearchSTSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SearchSTSubjectsCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnSearchSTSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchSTSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchSTSubjectsCompleted(Me, New SearchSTSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SearchSTKioskSubjects is a third search operation with the same six parameters and the
        ''' same {Boolean, DataSet} reply. Only the operation name and action distinguish it from
        ''' SearchSTSubjects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchSTKioskSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function SearchSTKioskSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByRef SubjectList As System.Data.DataSet, ByVal Type As Integer) As Boolean
            ' Type and LastName are sent unchanged; nothing in this method filters or validates
            ' them.
            Dim results() As Object = Me.Invoke("SearchSTKioskSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type})
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half of the IAsyncResult pattern for this operation; the results are collected in
        ''' EndSearchSTKioskSubjects.
        ''' </summary>
        Public Function BeginSearchSTKioskSubjects(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchSTKioskSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Element 1 replaces the caller's SubjectList, and element 0 becomes the return value.
        ''' </summary>
        Public Function EndSearchSTKioskSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no userState.
        ''' </summary>
        Public Overloads Sub SearchSTKioskSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer)
            Me.SearchSTKioskSubjectsAsync(email, pwd, utcoffset, LastName, SubjectList, Type, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares its delegate-caching pattern with the other Async methods, but uses its own
        ''' SearchSTKioskSubjectsOperationCompleted field, so each operation raises its own event.
        ''' </summary>
        Public Overloads Sub SearchSTKioskSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal utcoffset As Integer, ByVal LastName As String, ByVal SubjectList As System.Data.DataSet, ByVal Type As Integer, ByVal userState As Object)
            If (Me.SearchSTKioskSubjectsOperationCompleted Is Nothing) Then
                Me.SearchSTKioskSubjectsOperationCompleted = AddressOf Me.OnSearchSTKioskSubjectsOperationCompleted
            End If
            Me.InvokeAsync("SearchSTKioskSubjects", New Object() {email, pwd, utcoffset, LastName, SubjectList, Type}, Me.SearchSTKioskSubjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the raw completion into a SearchSTKioskSubjectsCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnSearchSTKioskSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchSTKioskSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchSTKioskSubjectsCompleted(Me, New SearchSTKioskSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ModifySTSubject has no ByRef parameter, so the reply array carries only the Boolean
        ''' result. The parameters nSubjectID (Integer) and SubjectID (String) are separate
        ''' elements, and both are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean
            ' Thirteen values in signature order. dDOB is serialized as an XML dateTime, and
            ' UtcOffset travels as a separate integer element.
            Dim results() As Object = Me.Invoke("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification})
            ' With no output parameters, element 0 is the only one read.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes the same thirteen values plus the callback and the state, in the same order as the
        ''' blocking call.
        ''' </summary>
        Public Function BeginModifySTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same Boolean as the blocking call, and throws here if the request failed.
        ''' </summary>
        Public Function EndModifySTSubject(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ModifySTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            Me.ModifySTSubjectAsync(email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array must stay identical to the one in ModifySTSubject, because both
        ''' describe the same request.
        ''' </summary>
        Public Overloads Sub ModifySTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            If (Me.ModifySTSubjectOperationCompleted Is Nothing) Then
                Me.ModifySTSubjectOperationCompleted = AddressOf Me.OnModifySTSubjectOperationCompleted
            End If
            Me.InvokeAsync("ModifySTSubject", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification}, Me.ModifySTSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ModifySTSubjectCompleted with the raw results array, the error flag, the cancel
        ''' flag and the caller's state.
        ''' </summary>
        Private Sub OnModifySTSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTSubjectCompleted(Me, New ModifySTSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ModifySTSubject2 is a separate operation that takes the ModifySTSubject parameters plus
        ''' bSendBacEmail. Choosing between the two changes the action and the request element sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTSubject2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTSubject2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean) As Boolean
            ' Fourteen values, with bSendBacEmail appended last. The first thirteen keep the same
            ' order as in ModifySTSubject.
            Dim results() As Object = Me.Invoke("ModifySTSubject2", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, bSendBacEmail})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half for ModifySTSubject2; pair it with EndModifySTSubject2.
        ''' </summary>
        Public Function BeginModifySTSubject2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifySTSubject2", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, bSendBacEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Only the Boolean comes back; there is no output parameter to copy.
        ''' </summary>
        Public Function EndModifySTSubject2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ModifySTSubject2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean)
            Me.ModifySTSubject2Async(email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, bSendBacEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate, so completions of this operation never raise
        ''' ModifySTSubjectCompleted.
        ''' </summary>
        Public Overloads Sub ModifySTSubject2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UtcOffset As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal nSchedule As Integer, ByVal SubjectID As String, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal bSendBacEmail As Boolean, ByVal userState As Object)
            If (Me.ModifySTSubject2OperationCompleted Is Nothing) Then
                Me.ModifySTSubject2OperationCompleted = AddressOf Me.OnModifySTSubject2OperationCompleted
            End If
            Me.InvokeAsync("ModifySTSubject2", New Object() {email, pwd, nSubjectID, UtcOffset, FirstName, LastName, STEmail, bUseSTDefaultEmail, nSchedule, SubjectID, dDOB, nJobClassification, nClassification, bSendBacEmail}, Me.ModifySTSubject2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ModifySTSubject2Completed when a handler is attached.
        ''' </summary>
        Private Sub OnModifySTSubject2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTSubject2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTSubject2Completed(Me, New ModifySTSubject2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetAllOfficers sends only the credentials and dsdata, and returns a Boolean with the
        ''' officer data in dsdata.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllOfficers", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetAllOfficers(ByVal email As String, ByVal pwd As String, ByRef dsdata As System.Data.DataSet) As Boolean
            ' dsdata is serialized into the request as well as read back, because it is ByRef.
            ' Passing Nothing is allowed by this code.
            Dim results() As Object = Me.Invoke("GetAllOfficers", New Object() {email, pwd, dsdata})
            ' The caller's dsdata is replaced by the DataSet from the reply. For example, a reply
            ' of {False, Nothing} sets dsdata to Nothing and returns False.
            dsdata = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' dsdata is ByVal here; the returned data is collected through EndGetAllOfficers.
        ''' </summary>
        Public Function BeginGetAllOfficers(ByVal email As String, ByVal pwd As String, ByVal dsdata As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllOfficers", New Object() {email, pwd, dsdata}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The same positional unpacking as the blocking call, applied after EndInvoke.
        ''' </summary>
        Public Function EndGetAllOfficers(ByVal asyncResult As System.IAsyncResult, ByRef dsdata As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsdata = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetAllOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsdata As System.Data.DataSet)
            Me.GetAllOfficersAsync(email, pwd, dsdata, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches GetAllOfficersOperationCompleted on first use and starts the request.
        ''' </summary>
        Public Overloads Sub GetAllOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsdata As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetAllOfficersOperationCompleted Is Nothing) Then
                Me.GetAllOfficersOperationCompleted = AddressOf Me.OnGetAllOfficersOperationCompleted
            End If
            Me.InvokeAsync("GetAllOfficers", New Object() {email, pwd, dsdata}, Me.GetAllOfficersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the results into a GetAllOfficersCompletedEventArgs; the DataSet stays inside the
        ''' results array.
        ''' </summary>
        Private Sub OnGetAllOfficersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllOfficersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllOfficersCompleted(Me, New GetAllOfficersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddOfficer returns an Integer rather than a Boolean. The seven values are the two
        ''' credentials followed by the officer fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Integer
            ' Lastname comes before Firstname here, following the signature. Swapping the
            ' arguments at a call site would swap the stored names.
            Dim results() As Object = Me.Invoke("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail})
            ' If element 0 is Nothing, CType yields 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Begin half for AddOfficer, with the values in the same order as the blocking call.
        ''' </summary>
        Public Function BeginAddOfficer(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same Integer as AddOfficer once the request completes, or throws.
        ''' </summary>
        Public Function EndAddOfficer(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AddOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            Me.AddOfficerAsync(email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate for AddOfficer completions.
        ''' </summary>
        Public Overloads Sub AddOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            If (Me.AddOfficerOperationCompleted Is Nothing) Then
                Me.AddOfficerOperationCompleted = AddressOf Me.OnAddOfficerOperationCompleted
            End If
            Me.InvokeAsync("AddOfficer", New Object() {email, pwd, Lastname, Firstname, POID, EmpID, OfficerEmail}, Me.AddOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddOfficerCompleted with an AddOfficerCompletedEventArgs.
        ''' </summary>
        Private Sub OnAddOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddOfficerCompleted(Me, New AddOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddOfficerAssignment sends an officer id and a subject id and gets back only a Boolean.
        ''' Both ids are plain integers that this code does not check.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean
            ' The values are ordered nOfficerID then nSubjectID. Since both are Integer, swapping
            ' them at a call site compiles without error but sends the wrong pairing.
            Dim results() As Object = Me.Invoke("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half; pair it with EndAddOfficerAssignment.
        ''' </summary>
        Public Function BeginAddOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean result, or rethrows the request's failure.
        ''' </summary>
        Public Function EndAddOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AddOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer)
            Me.AddOfficerAssignmentAsync(email, pwd, nOfficerID, nSubjectID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own delegate and starts the non-blocking request.
        ''' </summary>
        Public Overloads Sub AddOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal userState As Object)
            If (Me.AddOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.AddOfficerAssignmentOperationCompleted = AddressOf Me.OnAddOfficerAssignmentOperationCompleted
            End If
            Me.InvokeAsync("AddOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, Me.AddOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddOfficerAssignmentCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnAddOfficerAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddOfficerAssignmentCompleted(Me, New AddOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteOfficer takes only the credentials and nOfficerID, and is called through the
        ''' blocking style.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer) As Boolean
            ' Blocks until the reply arrives. Element 0 carries the Boolean result, and an absent
            ' value reads as False.
            Dim results() As Object = Me.Invoke("DeleteOfficer", New Object() {email, pwd, nOfficerID})
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
