' Wraps the remote UploadService SOAP operations for medication history and lists, medication
' assignment, COC search, retrieval and creation, and lifestyle entries as ordinary proxy methods.
' Most operations come in three forms: a blocking Invoke call, a Begin/End pair built on
' IAsyncResult, and an event-based Async pair. In the Async form, a private On…OperationCompleted
' callback raises a typed Completed event. Each form packs email, pwd and the other arguments into
' an object array in declaration order. It reads back an array with the return value at index 0,
' followed by the ByRef values. Each event-based operation keeps one lazily created callback
' delegate, shared by later calls on that proxy.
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
        ''' Turns the completion argument of an asynchronous GetIntake invocation into a
        ''' GetIntakeCompleted event, the same shape as the other On…OperationCompleted callbacks in
        ''' this class, which are registered with InvokeAsync.
        ''' </summary>
        Private Sub OnGetIntakeOperationCompleted(ByVal arg As Object)
            ' GetIntakeCompletedEvent is the hidden backing delegate Visual Basic creates for the
            ' GetIntakeCompleted event; it is Nothing while no handler is attached, so this check
            ' skips building event arguments nobody would receive.
            If (Not (Me.GetIntakeCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs here; any other argument type
                ' would make this CType throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged, so a handler
                ' must check Error and Cancelled before using the results, and can match the event
                ' to its request through UserState.
                RaiseEvent GetIntakeCompleted(Me, New GetIntakeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the SOAP action and the request and response
        ''' namespaces must match the service exactly, and the wrapper's child elements take the
        ''' parameter names, so renaming email, pwd, nSubjectID or dsData changes the message the
        ''' server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetMedHistory", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMedHistory(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error. dsData travels in the request too, because a ByRef parameter is sent as input
            ' and read back as output; the reply array holds the Boolean result at index 0 and the
            ' returned DataSet at index 1.
            Dim results() As Object = Me.Invoke("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData})
            ' The caller's variable is replaced by the DataSet deserialized from the response
            ' rather than filled in place, so other references to the DataSet passed in keep the
            ' old object.
            dsData = CType(results(1),System.Data.DataSet)
            ' With Option Strict Off this CType is a runtime conversion from Object; a Nothing at
            ' index 0 would convert to False rather than throw.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking; dsData is ByVal here because its returned
        ''' value is only available from EndGetMedHistory, which must be given the IAsyncResult
        ''' returned here.
        ''' </summary>
        Public Function BeginGetMedHistory(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits if the call has not finished and rethrows any exception it raised, so
        ''' errors surface here rather than in BeginGetMedHistory; the result layout matches the
        ''' blocking call, index 0 the Boolean and index 1 the DataSet.
        ''' </summary>
        Public Function EndGetMedHistory(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as user state, leaving GetMedHistoryCompleted
        ''' handlers no way to tell concurrent calls apart through UserState.
        ''' </summary>
        Public Overloads Sub GetMedHistoryAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet)
            Me.GetMedHistoryAsync(email, pwd, nSubjectID, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is created only on the first call and then reused, so every
        ''' asynchronous GetMedHistory on this proxy instance reports through
        ''' OnGetMedHistoryOperationCompleted.
        ''' </summary>
        Public Overloads Sub GetMedHistoryAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetMedHistoryOperationCompleted Is Nothing) Then
                Me.GetMedHistoryOperationCompleted = AddressOf Me.OnGetMedHistoryOperationCompleted
            End If
            ' Returns at once; the base class raises completion through the synchronization
            ' context captured at this call, so in a Windows Forms or WPF application the
            ' GetMedHistoryCompleted event runs on the calling UI thread.
            Me.InvokeAsync("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData}, Me.GetMedHistoryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds GetMedHistoryCompletedEventArgs from the raw result only when a handler is
        ''' attached to GetMedHistoryCompleted.
        ''' </summary>
        Private Sub OnGetMedHistoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMedHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMedHistoryCompleted(Me, New GetMedHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetAllMedications takes no subject key, only the credentials and the DataSet slot, so
        ''' its wrapped request has three child elements in this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllMedications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllMedications(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Example reply: an array such as {True, aDataSet}; index 0 becomes the return value
            ' and index 1 replaces dsData.
            Dim results() As Object = Me.Invoke("GetAllMedications", New Object() {email, pwd, dsData})
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form for GetAllMedications; the matching EndGetAllMedications call collects the
        ''' Boolean and the DataSet.
        ''' </summary>
        Public Function BeginGetAllMedications(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllMedications", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Exceptions from the remote call are raised here, not at Begin time.
        ''' </summary>
        Public Function EndGetAllMedications(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state to the full overload below.
        ''' </summary>
        Public Overloads Sub GetAllMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetAllMedicationsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnGetAllMedicationsOperationCompleted once per proxy instance before
        ''' starting the non-blocking request.
        ''' </summary>
        Public Overloads Sub GetAllMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetAllMedicationsOperationCompleted Is Nothing) Then
                Me.GetAllMedicationsOperationCompleted = AddressOf Me.OnGetAllMedicationsOperationCompleted
            End If
            Me.InvokeAsync("GetAllMedications", New Object() {email, pwd, dsData}, Me.GetAllMedicationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetAllMedicationsCompleted only if handlers exist, forwarding error, cancellation
        ''' and user state untouched.
        ''' </summary>
        Private Sub OnGetAllMedicationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllMedicationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllMedicationsCompleted(Me, New GetAllMedicationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddNewMedications sends the medication name with the credentials and a DataSet slot, and
        ''' receives a Boolean plus a DataSet in the same two-slot result layout as the list calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewMedications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewMedications(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' The four values go out in declaration order: email, pwd, MedName, dsData.
            Dim results() As Object = Me.Invoke("AddNewMedications", New Object() {email, pwd, MedName, dsData})
            ' dsData is overwritten with whatever DataSet the server returned at index 1.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of AddNewMedications; finish with EndAddNewMedications to get both
        ''' the Boolean and the returned DataSet.
        ''' </summary>
        Public Function BeginAddNewMedications(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddNewMedications", New Object() {email, pwd, MedName, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call completes if needed; failures from the request are thrown here.
        ''' </summary>
        Public Function EndAddNewMedications(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Shorter overload with no user state.
        ''' </summary>
        Public Overloads Sub AddNewMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet)
            Me.AddNewMedicationsAsync(email, pwd, MedName, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate on first use, then starts the request without blocking.
        ''' </summary>
        Public Overloads Sub AddNewMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.AddNewMedicationsOperationCompleted Is Nothing) Then
                Me.AddNewMedicationsOperationCompleted = AddressOf Me.OnAddNewMedicationsOperationCompleted
            End If
            Me.InvokeAsync("AddNewMedications", New Object() {email, pwd, MedName, dsData}, Me.AddNewMedicationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completed AddNewMedications call to AddNewMedicationsCompleted subscribers,
        ''' if any.
        ''' </summary>
        Private Sub OnAddNewMedicationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNewMedicationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewMedicationsCompleted(Me, New AddNewMedicationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MedAssign has no ByRef parameters, so the reply carries only the Boolean result. Its
        ''' three Date parameters are value types that cannot be Nothing; an unset Date is sent as
        ''' the minimum DateTime value, and XmlSerializer writes each as an xs:dateTime element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/MedAssign", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MedAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String) As Boolean
            ' The eight values must stay in this order to match the wrapped request; the reply is
            ' a one-element array such as {True}, so only index 0 exists.
            Dim results() As Object = Me.Invoke("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' All eight request values are fixed when the request starts; EndMedAssign later returns
        ''' only the Boolean.
        ''' </summary>
        Public Function BeginMedAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unlike the DataSet operations, this End method has no ByRef output to fill.
        ''' </summary>
        Public Function EndMedAssign(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state.
        ''' </summary>
        Public Overloads Sub MedAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String)
            Me.MedAssignAsync(email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnMedAssignOperationCompleted once, then queues the request; completion arrives
        ''' through MedAssignCompleted.
        ''' </summary>
        Public Overloads Sub MedAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String, ByVal userState As Object)
            If (Me.MedAssignOperationCompleted Is Nothing) Then
                Me.MedAssignOperationCompleted = AddressOf Me.OnMedAssignOperationCompleted
            End If
            Me.InvokeAsync("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone}, Me.MedAssignOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises MedAssignCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnMedAssignOperationCompleted(ByVal arg As Object)
            If (Not (Me.MedAssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MedAssignCompleted(Me, New MedAssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MedDeleteAssign sends a single integer key, nsubjMedsID, with the credentials; the reply
        ''' holds only the Boolean result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/MedDeleteAssign", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MedDeleteAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer) As Boolean
            ' Example: Invoke("MedDeleteAssign", {email, pwd, 42}) returns a one-element array
            ' like {True}, whose index 0 becomes the return value.
            Dim results() As Object = Me.Invoke("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form; EndMedDeleteAssign must receive the IAsyncResult returned here.
        ''' </summary>
        Public Function BeginMedDeleteAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows any error from the remote call when collecting the result.
        ''' </summary>
        Public Function EndMedDeleteAssign(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload below with Nothing as user state.
        ''' </summary>
        Public Overloads Sub MedDeleteAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer)
            Me.MedDeleteAssignAsync(email, pwd, nsubjMedsID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is created once per proxy, then the request starts without
        ''' blocking.
        ''' </summary>
        Public Overloads Sub MedDeleteAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer, ByVal userState As Object)
            If (Me.MedDeleteAssignOperationCompleted Is Nothing) Then
                Me.MedDeleteAssignOperationCompleted = AddressOf Me.OnMedDeleteAssignOperationCompleted
            End If
            Me.InvokeAsync("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID}, Me.MedDeleteAssignOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays completion to MedDeleteAssignCompleted handlers when present.
        ''' </summary>
        Private Sub OnMedDeleteAssignOperationCompleted(ByVal arg As Object)
            If (Not (Me.MedDeleteAssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MedDeleteAssignCompleted(Me, New MedDeleteAssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SearchForCOC sends an integer ntype and the text StrText with the credentials, then
        ''' returns the Boolean result and a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchForCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchForCOC(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Five request elements in declaration order; dsData is included because ByRef
            ' parameters are both sent and received.
            Dim results() As Object = Me.Invoke("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData})
            ' Result index 1 holds the DataSet that replaces the caller's dsData.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts SearchForCOC without blocking; the DataSet comes back only through
        ''' EndSearchForCOC.
        ''' </summary>
        Public Function BeginSearchForCOC(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for completion if needed and unpacks the same two-slot result as the blocking
        ''' call.
        ''' </summary>
        Public Function EndSearchForCOC(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' No-user-state overload.
        ''' </summary>
        Public Overloads Sub SearchForCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet)
            Me.SearchForCOCAsync(email, pwd, ntype, StrText, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the completion callback, then queues the search.
        ''' </summary>
        Public Overloads Sub SearchForCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.SearchForCOCOperationCompleted Is Nothing) Then
                Me.SearchForCOCOperationCompleted = AddressOf Me.OnSearchForCOCOperationCompleted
            End If
            Me.InvokeAsync("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData}, Me.SearchForCOCOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SearchForCOCCompleted only if someone subscribed.
        ''' </summary>
        Private Sub OnSearchForCOCOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchForCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchForCOCCompleted(Me, New SearchForCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetCOC sends ControlID as a string and returns two byte arrays, COC and Label. The
        ''' XmlElement DataType base64Binary attribute makes XmlSerializer carry each array as
        ''' base64 text, four characters per three bytes, so a 3,000-byte array travels as 4,000
        ''' characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCOC(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef COC() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef Label() As Byte) As Boolean
            ' Both arrays are part of the request as well because they are ByRef, so whatever the
            ' caller passes in is sent before being replaced.
            Dim results() As Object = Me.Invoke("GetCOC", New Object() {email, pwd, ControlID, COC, Label})
            ' The reply layout is {Boolean, COC, Label}: index 1 maps to COC and index 2 to Label,
            ' following the declaration order of the ByRef parameters; swapping these lines would
            ' swap the two arrays.
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The request arrays are taken ByVal here; the server's arrays are only read back by
        ''' EndGetCOC.
        ''' </summary>
        Public Function BeginGetCOC(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCOC", New Object() {email, pwd, ControlID, COC, Label}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks the same three-slot reply as GetCOC, rethrowing any error from the call.
        ''' </summary>
        Public Function EndGetCOC(ByVal asyncResult As System.IAsyncResult, ByRef COC() As Byte, ByRef Label() As Byte) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' No-user-state overload.
        ''' </summary>
        Public Overloads Sub GetCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte)
            Me.GetCOCAsync(email, pwd, ControlID, COC, Label, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate once, then starts GetCOC without blocking.
        ''' </summary>
        Public Overloads Sub GetCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal userState As Object)
            If (Me.GetCOCOperationCompleted Is Nothing) Then
                Me.GetCOCOperationCompleted = AddressOf Me.OnGetCOCOperationCompleted
            End If
            Me.InvokeAsync("GetCOC", New Object() {email, pwd, ControlID, COC, Label}, Me.GetCOCOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the finished GetCOC call into GetCOCCompletedEventArgs for subscribers of
        ''' GetCOCCompleted.
        ''' </summary>
        Private Sub OnGetCOCOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCOCCompleted(Me, New GetCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CreateCOC sends the subject key, SubjectFullName and Reason, and, like GetCOC, exchanges
        ''' COC and Label as base64 byte arrays; the reply layout is {Boolean, COC, Label}.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/CreateCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateCOC(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef COC() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef Label() As Byte) As Boolean
            ' Seven request elements in declaration order; COC and Label go out with whatever the
            ' caller supplied.
            Dim results() As Object = Me.Invoke("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label})
            ' Index 1 replaces COC and index 2 replaces Label.
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form; the returned COC and Label are available only through EndCreateCOC.
        ''' </summary>
        Public Function BeginCreateCOC(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the three-slot reply and rethrows failures of the remote call.
        ''' </summary>
        Public Function EndCreateCOC(ByVal asyncResult As System.IAsyncResult, ByRef COC() As Byte, ByRef Label() As Byte) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state.
        ''' </summary>
        Public Overloads Sub CreateCOCAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte)
            Me.CreateCOCAsync(email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnCreateCOCOperationCompleted on first use, then queues the request.
        ''' </summary>
        Public Overloads Sub CreateCOCAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal userState As Object)
            If (Me.CreateCOCOperationCompleted Is Nothing) Then
                Me.CreateCOCOperationCompleted = AddressOf Me.OnCreateCOCOperationCompleted
            End If
            Me.InvokeAsync("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label}, Me.CreateCOCOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays completion to CreateCOCCompleted handlers only if any are attached.
        ''' </summary>
        Private Sub OnCreateCOCOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateCOCCompleted(Me, New CreateCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteLifeStyle takes one integer key, nID, and returns only the Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteLifeStyle", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nID As Integer) As Boolean
            ' Three request elements; the reply array has just the result at index 0.
            Dim results() As Object = Me.Invoke("DeleteLifeStyle", New Object() {email, pwd, nID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form; pass its IAsyncResult to EndDeleteLifeStyle.
        ''' </summary>
        Public Function BeginDeleteLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteLifeStyle", New Object() {email, pwd, nID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows errors from the remote call when the result is collected.
        ''' </summary>
        Public Function EndDeleteLifeStyle(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' No-user-state overload.
        ''' </summary>
        Public Overloads Sub DeleteLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer)
            Me.DeleteLifeStyleAsync(email, pwd, nID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the completion delegate, then starts the request.
        ''' </summary>
        Public Overloads Sub DeleteLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal userState As Object)
            If (Me.DeleteLifeStyleOperationCompleted Is Nothing) Then
                Me.DeleteLifeStyleOperationCompleted = AddressOf Me.OnDeleteLifeStyleOperationCompleted
            End If
            Me.InvokeAsync("DeleteLifeStyle", New Object() {email, pwd, nID}, Me.DeleteLifeStyleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteLifeStyleCompleted only when handlers exist.
        ''' </summary>
        Private Sub OnDeleteLifeStyleOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteLifeStyleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteLifeStyleCompleted(Me, New DeleteLifeStyleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddLifeStyle returns an Integer rather than a Boolean. It sends nSubjectID, three
        ''' start-time and window pairs (WT, HT, BT) and nDay, all as integers, and none of them is
        ''' range-checked here, so any integer goes out unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddLifeStyle", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer) As Integer
            ' Ten values in declaration order; because all the time and window arguments share the
            ' Integer type, swapping two of them would be caught neither by the compiler nor by
            ' serialization.
            Dim results() As Object = Me.Invoke("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay})
            ' The first reply element is converted to Integer at run time; if it were Nothing the
            ' conversion would yield 0 instead of throwing.
            Return CType(results(0),Integer)
        End Function
        
    End Class
    
End Namespace
