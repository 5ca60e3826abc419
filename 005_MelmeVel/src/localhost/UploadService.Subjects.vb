' Client-side SOAP calls on the UploadService proxy class, covering holidays, classifications, a
' customer check and subject records on a remote web service. Most operations come in three forms:
' a blocking call through Invoke, a Begin/End pair on the IAsyncResult pattern, and an event-based
' Async method whose private completion callback raises a matching Completed event. Every form
' sends its arguments as an Object array whose order must match the operation's parameter list.
' Replies come back as an array with the return value at index 0 and any ByRef DataSet at index 1.
' The event-based forms keep one completion delegate per operation in a field, created on first
' use and then reused.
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
        Public Overloads Sub GetHolidaysForCustomerSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is built only on the first event-based call and stored in
            ' the field. Later calls reuse the same SendOrPostCallback instead of allocating one
            ' per request.
            If (Me.GetHolidaysForCustomerSTHomeOperationCompleted Is Nothing) Then
                Me.GetHolidaysForCustomerSTHomeOperationCompleted = AddressOf Me.OnGetHolidaysForCustomerSTHomeOperationCompleted
            End If
            ' InvokeAsync sends the request without blocking. When the reply or a failure arrives,
            ' it calls the stored delegate with an InvokeCompletedEventArgs, and userState travels
            ' with it so a handler can tell overlapping calls apart.
            Me.InvokeAsync("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData}, Me.GetHolidaysForCustomerSTHomeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous holiday request finishes and turns the untyped callback
        ''' argument into the typed Completed event.
        ''' </summary>
        Private Sub OnGetHolidaysForCustomerSTHomeOperationCompleted(ByVal arg As Object)
            ' Reads the event's hidden backing field. If no handler is attached, the reply is
            ' dropped without building any event arguments.
            If (Not (Me.GetHolidaysForCustomerSTHomeCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands this delegate an
                ' InvokeCompletedEventArgs. With Option Strict Off, a wrong type would fail only
                ' at run time, on this line.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed on unchanged, so a failed call still
                ' raises the event and the subscriber must check Error before reading any result.
                RaiseEvent GetHolidaysForCustomerSTHomeCompleted(Me, New GetHolidaysForCustomerSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetClassifications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetClassificationsResult")> Boolean
            ' The string must match this method's name, because Invoke finds the SOAP action,
            ' namespaces and literal wrapped style through the attribute on the method with that
            ' name. Definitions is serialized into the request even though the reply also returns
            ' it.
            Dim results() As Object = Me.Invoke("GetClassifications", New Object() {email, pwd, Definitions})
            ' Invoke returns the return value first, then each ByRef parameter in declaration
            ' order. Index 1 is therefore the DataSet from the reply, and it replaces the caller's
            ' variable rather than filling the object that was passed in.
            Definitions = CType(results(1),System.Data.DataSet)
            ' A SOAP fault makes Invoke throw before this line, so a False here is a value the
            ' service actually returned, not a transport failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetClassifications(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Definitions is ByVal here because the IAsyncResult pattern cannot write back into a
            ' caller's variable once Begin returns. The returned DataSet only comes back through
            ' EndGetClassifications.
            Return Me.BeginInvoke("GetClassifications", New Object() {email, pwd, Definitions}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetClassifications(ByVal asyncResult As System.IAsyncResult, ByRef Definitions As System.Data.DataSet) As Boolean
            ' EndInvoke waits until the request started by BeginGetClassifications completes and
            ' rethrows any failure from that call. The asyncResult must be the one that Begin call
            ' returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The layout matches the blocking call: index 1 carries the reply's DataSet out
            ' through the ByRef parameter.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet)
            ' Passes Nothing as userState, so a completion handler cannot tell two calls made
            ' through this overload apart by their state.
            Me.GetClassificationsAsync(email, pwd, Definitions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal userState As Object)
            ' Follows the same lazy binding as the other completion fields. Replacing this field
            ' changes where every later GetClassifications completion is delivered.
            If (Me.GetClassificationsOperationCompleted Is Nothing) Then
                Me.GetClassificationsOperationCompleted = AddressOf Me.OnGetClassificationsOperationCompleted
            End If
            ' The argument array must stay in step with the blocking GetClassifications, because
            ' the same SOAP metadata serializes it by position.
            Me.InvokeAsync("GetClassifications", New Object() {email, pwd, Definitions}, Me.GetClassificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetClassificationsOperationCompleted(ByVal arg As Object)
            ' The whole Results array is handed to the event arguments, so the Boolean and the
            ' Definitions DataSet reach subscribers at the same indexes 0 and 1 as in the blocking
            ' call.
            If (Not (Me.GetClassificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetClassificationsCompleted(Me, New GetClassificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetJobClassifications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetJobClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetJobClassificationsResult")> Boolean
            ' Has the same shape as GetClassifications but uses a separate SOAP action. The
            ' operation string, the attribute and the method name must all agree, or Invoke cannot
            ' find the operation.
            Dim results() As Object = Me.Invoke("GetJobClassifications", New Object() {email, pwd, Definitions})
            ' Index 1 is the Definitions DataSet deserialized from the reply. It overwrites
            ' whatever the caller passed in.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetJobClassifications(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' If a callback is given, it runs when the call completes and should call
            ' EndGetJobClassifications with this IAsyncResult to collect the result and any
            ' exception.
            Return Me.BeginInvoke("GetJobClassifications", New Object() {email, pwd, Definitions}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetJobClassifications(ByVal asyncResult As System.IAsyncResult, ByRef Definitions As System.Data.DataSet) As Boolean
            ' A SOAP fault or network error recorded during the call surfaces as an exception here
            ' rather than in the callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks the reply into the ByRef parameter in the same order as the blocking
            ' GetJobClassifications.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetJobClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet)
            ' The three-argument form exists so callers who start only one request at a time need
            ' not supply a state object.
            Me.GetJobClassificationsAsync(email, pwd, Definitions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetJobClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal userState As Object)
            ' The delegate field is bound once and then shared by all later
            ' GetJobClassificationsAsync calls on this instance.
            If (Me.GetJobClassificationsOperationCompleted Is Nothing) Then
                Me.GetJobClassificationsOperationCompleted = AddressOf Me.OnGetJobClassificationsOperationCompleted
            End If
            ' The array order email, pwd, Definitions is the operation's parameter order and must
            ' not be rearranged independently of the blocking call.
            Me.InvokeAsync("GetJobClassifications", New Object() {email, pwd, Definitions}, Me.GetJobClassificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetJobClassificationsOperationCompleted(ByVal arg As Object)
            ' InvokeAsync delivers this callback through the synchronization context captured when
            ' the call started, such as a Windows Forms UI thread. Handlers can therefore touch
            ' that context's objects directly.
            If (Not (Me.GetJobClassificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetJobClassificationsCompleted(Me, New GetJobClassificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsCustomerPP", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsCustomerPP(ByVal email As String, ByVal pwd As String) As <System.Xml.Serialization.XmlElementAttribute("IsCustomerPPResult")> Boolean
            ' There are no ByRef parameters, so the reply array carries only the Boolean at index
            ' 0.
            Dim results() As Object = Me.Invoke("IsCustomerPP", New Object() {email, pwd})
            ' With Option Strict Off, this conversion from Object is checked at run time rather
            ' than at compile time.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginIsCustomerPP(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The IAsyncResult returned here is the only handle for collecting the answer later
            ' through EndIsCustomerPP.
            Return Me.BeginInvoke("IsCustomerPP", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndIsCustomerPP(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks if the request is still running, then returns the Boolean from the finished
            ' reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsCustomerPPAsync(ByVal email As String, ByVal pwd As String)
            ' Forwards to the full overload with a Nothing userState.
            Me.IsCustomerPPAsync(email, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsCustomerPPAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Binds OnIsCustomerPPOperationCompleted the first time an asynchronous IsCustomerPP
            ' call is made on this instance.
            If (Me.IsCustomerPPOperationCompleted Is Nothing) Then
                Me.IsCustomerPPOperationCompleted = AddressOf Me.OnIsCustomerPPOperationCompleted
            End If
            ' Only the two credential strings are sent, matching the blocking IsCustomerPP.
            Me.InvokeAsync("IsCustomerPP", New Object() {email, pwd}, Me.IsCustomerPPOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsCustomerPPOperationCompleted(ByVal arg As Object)
            ' Skips building IsCustomerPPCompletedEventArgs when no handler is attached, so the
            ' answer of an unobserved call is discarded.
            If (Not (Me.IsCustomerPPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsCustomerPPCompleted(Me, New IsCustomerPPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetPPSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPPSubjects(ByVal email As String, ByVal pwd As String, ByRef SubjectList As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetPPSubjectsResult")> Boolean
            ' SubjectList is sent in the request, and the copy from the reply replaces it after
            ' the call.
            Dim results() As Object = Me.Invoke("GetPPSubjects", New Object() {email, pwd, SubjectList})
            ' Index 1 holds the deserialized SubjectList, and index 0 holds the success flag read
            ' on the next line.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetPPSubjects(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' As with the other Begin methods, the DataSet goes in ByVal and the reply's version
            ' is only available from EndGetPPSubjects.
            Return Me.BeginInvoke("GetPPSubjects", New Object() {email, pwd, SubjectList}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetPPSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Must receive the IAsyncResult produced by BeginGetPPSubjects. Any failure from the
            ' remote call is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with a Nothing userState, so simultaneous calls made this way share the
            ' same state value.
            Me.GetPPSubjectsAsync(email, pwd, SubjectList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' The lazily created delegate is kept in the field so repeated GetPPSubjectsAsync
            ' calls do not rebind it.
            If (Me.GetPPSubjectsOperationCompleted Is Nothing) Then
                Me.GetPPSubjectsOperationCompleted = AddressOf Me.OnGetPPSubjectsOperationCompleted
            End If
            ' The arguments are serialized in the same order as the blocking GetPPSubjects, and
            ' the reply's DataSet reaches subscribers through the event arguments.
            Me.InvokeAsync("GetPPSubjects", New Object() {email, pwd, SubjectList}, Me.GetPPSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPPSubjectsOperationCompleted(ByVal arg As Object)
            ' Raises GetPPSubjectsCompleted only when at least one handler is attached. Error and
            ' Cancelled are forwarded alongside the results.
            If (Not (Me.GetPPSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPPSubjectsCompleted(Me, New GetPPSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddPPtoST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As <System.Xml.Serialization.XmlElementAttribute("AddPPtoSTResult")> Boolean
            ' Twelve arguments in the fixed order of the SOAP message. UTCOffset is third here,
            ' whereas AddNewST takes UtcOffset sixth, so argument lists must not be copied between
            ' the two operations. DOB is a Date and is serialized as a date-time value.
            Dim results() As Object = Me.Invoke("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification})
            ' The reply carries only a Boolean, because no parameter of AddPPtoST is ByRef.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array repeats the blocking call's twelve arguments in the same order. Callback
            ' and asyncState are extra parameters that are not sent to the service.
            Return Me.BeginInvoke("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddPPtoST(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Returns the Boolean from index 0 once the request started by BeginAddPPtoST has
            ' finished.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddPPtoSTAsync(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' Forwards all twelve values unchanged and adds a Nothing userState.
            Me.AddPPtoSTAsync(email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddPPtoSTAsync(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' The completion delegate for AddPPtoST is created once per proxy instance and then
            ' reused.
            If (Me.AddPPtoSTOperationCompleted Is Nothing) Then
                Me.AddPPtoSTOperationCompleted = AddressOf Me.OnAddPPtoSTOperationCompleted
            End If
            ' The argument order here must match the blocking AddPPtoST exactly, or values would
            ' land in the wrong SOAP elements.
            Me.InvokeAsync("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification}, Me.AddPPtoSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddPPtoSTOperationCompleted(ByVal arg As Object)
            ' Wraps the finished call in AddPPtoSTCompletedEventArgs only when someone listens to
            ' AddPPtoSTCompleted.
            If (Not (Me.AddPPtoSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddPPtoSTCompleted(Me, New AddPPtoSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As <System.Xml.Serialization.XmlElementAttribute("AddNewSTResult")> Integer
            ' Unlike most calls in this file, the result is an Integer rather than a success flag.
            ' What the number means is decided by the service.
            Dim results() As Object = Me.Invoke("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification})
            ' Conversion from the Object at index 0 is checked at run time, since Option Strict is
            ' off.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddNewST(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same twelve arguments in the same order as AddNewST. Keep both lists
            ' identical when the operation changes.
            Return Me.BeginInvoke("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddNewST(ByVal asyncResult As System.IAsyncResult) As Integer
            ' The Integer comes from index 0 of the finished reply. Exceptions from the remote
            ' call are rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewSTAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' Forwards with a Nothing userState.
            Me.AddNewSTAsync(email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewSTAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectName As String, ByVal FirstName As String, ByVal LastName As String, ByVal UtcOffset As Integer, ByVal nSchedule As Integer, ByVal STEmail As String, ByVal bUseSTDefaultEmail As Boolean, ByVal dDOB As Date, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' Binds OnAddNewSTOperationCompleted the first time AddNewSTAsync runs on this
            ' instance.
            If (Me.AddNewSTOperationCompleted Is Nothing) Then
                Me.AddNewSTOperationCompleted = AddressOf Me.OnAddNewSTOperationCompleted
            End If
            ' Positional order matters here too: SubjectName precedes FirstName and LastName, and
            ' UtcOffset sits sixth.
            Me.InvokeAsync("AddNewST", New Object() {email, pwd, SubjectName, FirstName, LastName, UtcOffset, nSchedule, STEmail, bUseSTDefaultEmail, dDOB, nJobClassification, nClassification}, Me.AddNewSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewSTOperationCompleted(ByVal arg As Object)
            ' Subscribers receive the Integer result inside AddNewSTCompletedEventArgs together
            ' with any Error or cancellation flag.
            If (Not (Me.AddNewSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewSTCompleted(Me, New AddNewSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As <System.Xml.Serialization.XmlElementAttribute("DeleteSTSubjectResult")> Boolean
            ' Sends only the credentials and the subject number and gets back a Boolean.
            Dim results() As Object = Me.Invoke("DeleteSTSubject", New Object() {email, pwd, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteSTSubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns immediately; the outcome is read later through EndDeleteSTSubject.
            Return Me.BeginInvoke("DeleteSTSubject", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteSTSubject(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks until the delete request finishes and rethrows any failure from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteSTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Forwards with a Nothing userState.
            Me.DeleteSTSubjectAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteSTSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' The DeleteSTSubject completion delegate is created on first use and kept for later
            ' calls.
            If (Me.DeleteSTSubjectOperationCompleted Is Nothing) Then
                Me.DeleteSTSubjectOperationCompleted = AddressOf Me.OnDeleteSTSubjectOperationCompleted
            End If
            ' Same three arguments in the same order as the blocking DeleteSTSubject.
            Me.InvokeAsync("DeleteSTSubject", New Object() {email, pwd, nSubjectID}, Me.DeleteSTSubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSTSubjectOperationCompleted(ByVal arg As Object)
            ' When DeleteSTSubjectCompleted has no handlers, the completion is ignored and nothing
            ' else reports the result.
            If (Not (Me.DeleteSTSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSTSubjectCompleted(Me, New DeleteSTSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByRef SubjectList As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetSTSubjectsResult")> Boolean
            ' UtcOffset goes third and SubjectList fourth. Only the ByRef SubjectList comes back,
            ' at index 1 of the reply.
            Dim results() As Object = Me.Invoke("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList})
            ' Replaces the caller's SubjectList with the DataSet deserialized from the reply.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTSubjects(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The four service arguments are followed by the callback and state, which stay on the
            ' client.
            Return Me.BeginInvoke("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Writes the reply's DataSet into the ByRef parameter, using the same index layout as
            ' GetSTSubjects.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.GetSTSubjectsAsync(email, pwd, UtcOffset, SubjectList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal UtcOffset As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' Binds OnGetSTSubjectsOperationCompleted once and reuses it for later
            ' GetSTSubjectsAsync calls.
            If (Me.GetSTSubjectsOperationCompleted Is Nothing) Then
                Me.GetSTSubjectsOperationCompleted = AddressOf Me.OnGetSTSubjectsOperationCompleted
            End If
            ' The argument order matches the blocking GetSTSubjects, because both share the same
            ' SOAP metadata.
            Me.InvokeAsync("GetSTSubjects", New Object() {email, pwd, UtcOffset, SubjectList}, Me.GetSTSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTSubjectsOperationCompleted(ByVal arg As Object)
            ' Raises GetSTSubjectsCompleted with the full Results array, so index 1 again holds
            ' the returned DataSet.
            If (Not (Me.GetSTSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTSubjectsCompleted(Me, New GetSTSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjects(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByRef SubjectList As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetSubjectsResult")> Boolean
            ' nCustomerID is sent third and SubjectList fourth. The reply returns the Boolean and
            ' the SubjectList.
            Dim results() As Object = Me.Invoke("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList})
            ' The DataSet at index 1 replaces whatever SubjectList the caller passed in.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSubjects(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The DataSet passed here goes into the request, while the reply's DataSet is read
            ' only through EndGetSubjects.
            Return Me.BeginInvoke("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Waits for the request from BeginGetSubjects and surfaces any remote failure as an
            ' exception.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.GetSubjectsAsync(email, pwd, nCustomerID, SubjectList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal nCustomerID As Integer, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' The GetSubjects completion delegate is created lazily and stored so later calls
            ' share it.
            If (Me.GetSubjectsOperationCompleted Is Nothing) Then
                Me.GetSubjectsOperationCompleted = AddressOf Me.OnGetSubjectsOperationCompleted
            End If
            ' The result reaches subscribers through the delegate bound above rather than through
            ' a return value, so callers must attach a handler before relying on the outcome.
            Me.InvokeAsync("GetSubjects", New Object() {email, pwd, nCustomerID, SubjectList}, Me.GetSubjectsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
