' Calls a SOAP web service for intake answers, medication history, the medication catalogue,
' medication assignments, COC records and lifestyle entries, and sends an email and password with
' every request. Each operation comes in three forms: a blocking Invoke call, a Begin/End pair for
' the IAsyncResult pattern, and an Async method that reports back through a completion event. All
' three forms name the operation by the string of the synchronous method, whose SoapDocumentMethod
' attribute supplies the action and namespaces. Replies arrive as an object array with the return
' value first, then each ByRef parameter in declaration order.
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
        Public Overloads Sub GetIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean, ByVal userState As Object)
            ' The completion delegate is created on the first call and then kept, so every later
            ' GetIntakeAsync call passes the same delegate instance to InvokeAsync.
            If (Me.GetIntakeOperationCompleted Is Nothing) Then
                Me.GetIntakeOperationCompleted = AddressOf Me.OnGetIntakeOperationCompleted
            End If
            ' The 26 values must keep this exact order, because the proxy maps array positions
            ' onto the operation's parameters. A position slip sends a value under the wrong
            ' element name, with no compile-time error. userState is not sent to the service; it
            ' only tags this call, and InvokeAsync rejects a second pending call that uses the
            ' same non-null state object.
            Me.InvokeAsync("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound}, Me.GetIntakeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this on the context captured when the call started, so a call made
        ''' from a UI thread completes on that thread. It turns the general InvokeCompletedEventArgs
        ''' into the typed GetIntakeCompleted event.
        ''' </summary>
        Private Sub OnGetIntakeOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, no event args are built, so the reply or any error from
            ' the service is dropped without notice.
            If (Not (Me.GetIntakeCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always passing InvokeCompletedEventArgs to the
                ' callback registered with it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are forwarded unchanged. When Error is set or the
                ' call was cancelled, Results holds no usable reply, so handlers should check
                ' those first.
                RaiseEvent GetIntakeCompleted(Me, New GetIntakeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetMedHistory", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMedHistory(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsData As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetMedHistoryResult")> Boolean
            ' dsData is sent with the request as well as returned, because a ByRef parameter
            ' becomes an in/out SOAP element. Invoke blocks until the reply arrives and throws on
            ' a service fault, so on failure neither dsData nor the result is assigned.
            Dim results() As Object = Me.Invoke("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData})
            ' results(1) is the DataSet from the reply. It replaces the caller's reference and
            ' does not fill the object the caller passed in. For example, a reply of {True, ds}
            ' leaves dsData pointing at ds.
            dsData = CType(results(1),System.Data.DataSet)
            ' results(0) is the GetMedHistoryResult element; if it is Nothing, CType turns it into
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetMedHistory(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once without waiting for the reply. The callback, or any later code, must
            ' pass the IAsyncResult to EndGetMedHistory, because only that call unpacks the reply.
            Return Me.BeginInvoke("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetMedHistory(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' EndInvoke waits if the call is still running, and any service fault surfaces here
            ' rather than in BeginGetMedHistory.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The layout matches the blocking call, {Boolean, DataSet}, so index 1 is again the
            ' returned DataSet.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMedHistoryAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet)
            ' Passes Nothing as the state, so the completion handler gets no token to tell
            ' overlapping GetMedHistory calls apart.
            Me.GetMedHistoryAsync(email, pwd, nSubjectID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMedHistoryAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Same one-time delegate setup as in GetIntakeAsync, so GetMedHistory calls share a
            ' single completion callback.
            If (Me.GetMedHistoryOperationCompleted Is Nothing) Then
                Me.GetMedHistoryOperationCompleted = AddressOf Me.OnGetMedHistoryOperationCompleted
            End If
            ' The reply DataSet reaches the caller only through GetMedHistoryCompleted; the dsData
            ' argument itself is not updated.
            Me.InvokeAsync("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData}, Me.GetMedHistoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMedHistoryOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to GetMedHistoryCompleted, a finished call has no visible
            ' effect.
            If (Not (Me.GetMedHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array still has the {Boolean, DataSet} layout, and
                ' GetMedHistoryCompletedEventArgs receives it whole.
                RaiseEvent GetMedHistoryCompleted(Me, New GetMedHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllMedications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllMedications(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetAllMedicationsResult")> Boolean
            ' Unlike GetMedHistory, no subject id is sent; the request carries only the
            ' credentials and the in/out DataSet.
            Dim results() As Object = Me.Invoke("GetAllMedications", New Object() {email, pwd, dsData})
            ' Index 1 holds the returned DataSet and index 0 the Boolean result, the same layout
            ' as the other DataSet operations.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllMedications(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request array must match the one in GetAllMedications, since both resolve to the
            ' same operation metadata through the method-name string.
            Return Me.BeginInvoke("GetAllMedications", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllMedications(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' On completion the reply DataSet replaces dsData, as in the blocking form.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Passes Nothing as the state, so concurrent calls cannot be told apart in the
            ' completion handler.
            Me.GetAllMedicationsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The GetAllMedications completion delegate is created once here and reused by every
            ' later call.
            If (Me.GetAllMedicationsOperationCompleted Is Nothing) Then
                Me.GetAllMedicationsOperationCompleted = AddressOf Me.OnGetAllMedicationsOperationCompleted
            End If
            ' The reply reaches callers only through GetAllMedicationsCompleted, with the same
            ' Results layout as the blocking call.
            Me.InvokeAsync("GetAllMedications", New Object() {email, pwd, dsData}, Me.GetAllMedicationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllMedicationsOperationCompleted(ByVal arg As Object)
            ' Without a handler, the reply and any error are discarded.
            If (Not (Me.GetAllMedicationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllMedicationsCompleted(Me, New GetAllMedicationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewMedications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewMedications(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByRef dsData As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("AddNewMedicationsResult")> Boolean
            ' MedName is the only value added to the credentials; the reply returns a DataSet at
            ' index 1 alongside the Boolean at index 0.
            Dim results() As Object = Me.Invoke("AddNewMedications", New Object() {email, pwd, MedName, dsData})
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddNewMedications(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' MedName goes in the third position here too, matching the order in
            ' AddNewMedications.
            Return Me.BeginInvoke("AddNewMedications", New Object() {email, pwd, MedName, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddNewMedications(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the returned DataSet from index 1, the same as the blocking AddNewMedications.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet)
            ' Passes Nothing as the state, so the event handler cannot match the reply to one
            ' MedName among overlapping calls.
            Me.AddNewMedicationsAsync(email, pwd, MedName, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate for AddNewMedications is created once and kept for later
            ' calls.
            If (Me.AddNewMedicationsOperationCompleted Is Nothing) Then
                Me.AddNewMedicationsOperationCompleted = AddressOf Me.OnAddNewMedicationsOperationCompleted
            End If
            Me.InvokeAsync("AddNewMedications", New Object() {email, pwd, MedName, dsData}, Me.AddNewMedicationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewMedicationsOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is subscribed; otherwise the outcome of the
            ' insert is never seen by the caller.
            If (Not (Me.AddNewMedicationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewMedicationsCompleted(Me, New AddNewMedicationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/MedAssign", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MedAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String) As <System.Xml.Serialization.XmlElementAttribute("MedAssignResult")> Boolean
            ' The three Date values are written as XML dateTime text, so each value's Kind decides
            ' whether a time-zone offset is added. The service may read unmarked local times
            ' differently from UTC times.
            Dim results() As Object = Me.Invoke("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone})
            ' MedAssign has no ByRef parameters, so the reply array holds only the Boolean at
            ' index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginMedAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The eight values keep the same order as in MedAssign, with notification date, start
            ' and end in that sequence.
            Return Me.BeginInvoke("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndMedAssign(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Only index 0 is read, because the reply carries no output parameters.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MedAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String)
            ' Passes Nothing as the state, so overlapping assignments cannot be told apart in
            ' MedAssignCompleted.
            Me.MedAssignAsync(email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MedAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String, ByVal userState As Object)
            ' The MedAssign completion delegate is created once and reused.
            If (Me.MedAssignOperationCompleted Is Nothing) Then
                Me.MedAssignOperationCompleted = AddressOf Me.OnMedAssignOperationCompleted
            End If
            ' The Boolean outcome is delivered only through MedAssignCompleted.
            Me.InvokeAsync("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone}, Me.MedAssignOperationCompleted, userState)
        End Sub
        
        Private Sub OnMedAssignOperationCompleted(ByVal arg As Object)
            ' With no handler attached, neither success nor failure of the assignment is reported.
            If (Not (Me.MedAssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MedAssignCompleted(Me, New MedAssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/MedDeleteAssign", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MedDeleteAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer) As <System.Xml.Serialization.XmlElementAttribute("MedDeleteAssignResult")> Boolean
            ' Only the credentials and one integer key are sent; the Boolean reply is the whole
            ' result.
            Dim results() As Object = Me.Invoke("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginMedDeleteAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array order matches MedDeleteAssign exactly, since both share one operation
            ' definition.
            Return Me.BeginInvoke("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndMedDeleteAssign(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads only index 0, and any service fault surfaces in EndInvoke.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MedDeleteAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer)
            ' Passes Nothing as the state, so MedDeleteAssignCompleted gives no token for the
            ' deleted key.
            Me.MedDeleteAssignAsync(email, pwd, nsubjMedsID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MedDeleteAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer, ByVal userState As Object)
            ' The MedDeleteAssign completion delegate is created once and reused by every later
            ' call.
            If (Me.MedDeleteAssignOperationCompleted Is Nothing) Then
                Me.MedDeleteAssignOperationCompleted = AddressOf Me.OnMedDeleteAssignOperationCompleted
            End If
            Me.InvokeAsync("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID}, Me.MedDeleteAssignOperationCompleted, userState)
        End Sub
        
        Private Sub OnMedDeleteAssignOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is subscribed.
            If (Not (Me.MedDeleteAssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MedDeleteAssignCompleted(Me, New MedDeleteAssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchForCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchForCOC(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByRef dsData As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("SearchForCOCResult")> Boolean
            ' ntype and StrText go between the credentials and the DataSet. The reply DataSet then
            ' replaces dsData, as in the other DataSet operations.
            Dim results() As Object = Me.Invoke("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData})
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchForCOC(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same five values in the same order as SearchForCOC, since position decides which
            ' element each value fills.
            Return Me.BeginInvoke("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchForCOC(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The returned DataSet is at index 1, after the Boolean result.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchForCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet)
            ' Passes Nothing as the state, so search replies cannot be matched to their search
            ' text in the handler.
            Me.SearchForCOCAsync(email, pwd, ntype, StrText, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchForCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The SearchForCOC completion delegate is created once and reused.
            If (Me.SearchForCOCOperationCompleted Is Nothing) Then
                Me.SearchForCOCOperationCompleted = AddressOf Me.OnSearchForCOCOperationCompleted
            End If
            ' Results come back only through SearchForCOCCompleted, with the layout {Boolean,
            ' DataSet}.
            Me.InvokeAsync("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData}, Me.SearchForCOCOperationCompleted, userState)
        End Sub
        
        Private Sub OnSearchForCOCOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the search result is discarded.
            If (Not (Me.SearchForCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchForCOCCompleted(Me, New SearchForCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCOC(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef COC() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef Label() As Byte) As <System.Xml.Serialization.XmlElementAttribute("GetCOCResult")> Boolean
            ' COC and Label are byte arrays carried in the XML as base64 text, as their
            ' base64Binary attributes direct. Because they are ByRef, the caller's current arrays
            ' are also encoded into the request.
            Dim results() As Object = Me.Invoke("GetCOC", New Object() {email, pwd, ControlID, COC, Label})
            ' Output values follow declaration order. For example, a reply of {True, a, b} sets
            ' COC to a and Label to b, so swapping the two parameters in the signature would swap
            ' these indices.
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            ' The Boolean is read last, but it still sits at index 0 of the reply array.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetCOC(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' COC and Label are sent in the request here as well, in the same positions as in
            ' GetCOC.
            Return Me.BeginInvoke("GetCOC", New Object() {email, pwd, ControlID, COC, Label}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetCOC(ByVal asyncResult As System.IAsyncResult, ByRef COC() As Byte, ByRef Label() As Byte) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Uses the same index layout as the blocking call: index 1 for COC and index 2 for
            ' Label.
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte)
            ' Passes Nothing as the state, so overlapping GetCOC calls give the handler no token
            ' to match replies to ControlID values.
            Me.GetCOCAsync(email, pwd, ControlID, COC, Label, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal userState As Object)
            ' The GetCOC completion delegate is created once and reused by every later call.
            If (Me.GetCOCOperationCompleted Is Nothing) Then
                Me.GetCOCOperationCompleted = AddressOf Me.OnGetCOCOperationCompleted
            End If
            ' Both byte arrays in the reply reach the caller only through GetCOCCompleted; the COC
            ' and Label arguments passed here are not updated.
            Me.InvokeAsync("GetCOC", New Object() {email, pwd, ControlID, COC, Label}, Me.GetCOCOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCOCOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is subscribed; otherwise both returned
            ' arrays are discarded.
            If (Not (Me.GetCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCOCCompleted(Me, New GetCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/CreateCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateCOC(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef COC() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef Label() As Byte) As <System.Xml.Serialization.XmlElementAttribute("CreateCOCResult")> Boolean
            ' Returns the same two base64 outputs as GetCOC, sent after the subject id, full name
            ' and reason. Seven values in all, and the order must match the signature.
            Dim results() As Object = Me.Invoke("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label})
            ' Index 1 becomes COC and index 2 becomes Label, following the order of the ByRef
            ' parameters.
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCreateCOC(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The seven values keep CreateCOC's order; a mismatch would put the reason text in the
            ' full-name element, or the reverse.
            Return Me.BeginInvoke("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCreateCOC(ByVal asyncResult As System.IAsyncResult, ByRef COC() As Byte, ByRef Label() As Byte) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unpacking as CreateCOC: {Boolean, COC bytes, Label bytes}.
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateCOCAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte)
            ' Passes Nothing as the state, so the handler cannot tell which subject a finished
            ' CreateCOC call was for.
            Me.CreateCOCAsync(email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateCOCAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal userState As Object)
            ' The CreateCOC completion delegate is created once and kept.
            If (Me.CreateCOCOperationCompleted Is Nothing) Then
                Me.CreateCOCOperationCompleted = AddressOf Me.OnCreateCOCOperationCompleted
            End If
            Me.InvokeAsync("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label}, Me.CreateCOCOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateCOCOperationCompleted(ByVal arg As Object)
            ' Without a handler on CreateCOCCompleted, the created document and label bytes are
            ' discarded.
            If (Not (Me.CreateCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateCOCCompleted(Me, New CreateCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteLifeStyle", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nID As Integer) As <System.Xml.Serialization.XmlElementAttribute("DeleteLifeStyleResult")> Boolean
            ' Only the credentials and one integer key are sent; no ByRef parameter exists, so the
            ' reply holds just the Boolean at index 0.
            Dim results() As Object = Me.Invoke("DeleteLifeStyle", New Object() {email, pwd, nID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array matches DeleteLifeStyle in content and order.
            Return Me.BeginInvoke("DeleteLifeStyle", New Object() {email, pwd, nID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteLifeStyle(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads only index 0; a service fault is rethrown from EndInvoke.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer)
            ' Passes Nothing as the state, so the deleted key is not carried to the completion
            ' handler.
            Me.DeleteLifeStyleAsync(email, pwd, nID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal userState As Object)
            ' The DeleteLifeStyle completion delegate is assigned only on the first call and
            ' reused afterwards.
            If (Me.DeleteLifeStyleOperationCompleted Is Nothing) Then
                Me.DeleteLifeStyleOperationCompleted = AddressOf Me.OnDeleteLifeStyleOperationCompleted
            End If
            ' The Boolean outcome is delivered through the completion callback registered above,
            ' not returned from this Sub.
            Me.InvokeAsync("DeleteLifeStyle", New Object() {email, pwd, nID}, Me.DeleteLifeStyleOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
