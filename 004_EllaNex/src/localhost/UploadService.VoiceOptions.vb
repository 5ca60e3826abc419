' Wraps calls to the remote UploadService SOAP operations so callers can delete voice templates,
' fetch phrase, enrollment and officer DataSets, read and write integer options keyed by an ID and
' a type ID, upload log bytes and report an error. Operations come in a blocking form built on
' Invoke, a Begin/End pair for the IAsyncResult pattern, and an event-based Async form that
' completes through a private handler raising a typed Completed event. Every form packs its
' arguments into an object array in declared order, and the reply comes back as an array whose
' element 0 is the return value and whose later elements are the ByRef values in order. Each proxy
' instance holds its own completion delegates and event subscribers. A Begin call must be finished
' by the matching End call on the same instance.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteVoiceTemplates", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteVoiceTemplates(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Integer
            ' Invoke serializes the three values in array order under the named operation, sends
            ' the request and blocks until the reply arrives. A SOAP fault surfaces here as an
            ' exception rather than as a return value, so callers that must tell failure apart
            ' from a result have to catch it.
            Dim results() As Object = Me.Invoke("DeleteVoiceTemplates", New Object() {email, pwd, nSubjectID})
            ' CType converts element 0 to Integer; if that element were Nothing, VB would convert
            ' it to 0, so a zero here cannot by itself show whether the server sent a value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteVoiceTemplates(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once without waiting for the reply; callback, if given, runs when the
            ' reply is ready, and the returned IAsyncResult must later be passed to
            ' EndDeleteVoiceTemplates to get the result or the error.
            Return Me.BeginInvoke("DeleteVoiceTemplates", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteVoiceTemplates(ByVal asyncResult As System.IAsyncResult) As Integer
            ' EndInvoke waits if the request is still running, then yields the same array Invoke
            ' would. Any error hit while the request ran is thrown from here, not from Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks exactly as the blocking form does, so both paths give the same answer for
            ' the same reply.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteVoiceTemplatesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Passes Nothing as the user state, so a handler has nothing to match a completion to
            ' its request when several calls overlap.
            Me.DeleteVoiceTemplatesAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteVoiceTemplatesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' The delegate is kept in a field, so it is built on the first async call and reused
            ' by later calls instead of being created for each request.
            If (Me.DeleteVoiceTemplatesOperationCompleted Is Nothing) Then
                ' Pointing at the private handler makes sure InvokeAsync's untyped result is
                ' turned into the typed event before subscribers see it.
                Me.DeleteVoiceTemplatesOperationCompleted = AddressOf Me.OnDeleteVoiceTemplatesOperationCompleted
            End If
            ' Returns at once. When the reply arrives, the delegate is called with the outcome, on
            ' the synchronization context captured by this call where one exists, such as a forms
            ' UI thread; userState is handed back unchanged.
            Me.InvokeAsync("DeleteVoiceTemplates", New Object() {email, pwd, nSubjectID}, Me.DeleteVoiceTemplatesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished DeleteVoiceTemplatesAsync call, whether the call succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnDeleteVoiceTemplatesOperationCompleted(ByVal arg As Object)
            ' DeleteVoiceTemplatesCompletedEvent is the backing field VB creates for the event.
            ' When nobody is subscribed it is Nothing and the outcome, including any error, is
            ' dropped without notice.
            If (Not (Me.DeleteVoiceTemplatesCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object only to fit the delegate signature; if anything
                ' other than InvokeCompletedEventArgs arrived, this cast would throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies Results, Error, Cancelled and UserState into the typed arguments.
                ' Subscribers should check Error and Cancelled before reading the result.
                RaiseEvent DeleteVoiceTemplatesCompleted(Me, New DeleteVoiceTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllPhrases", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllPhrases(ByVal email As String, ByVal pwd As String, ByRef ds As System.Data.DataSet) As Boolean
            ' ds is part of the request array as well as the reply, so any DataSet the caller
            ' passes in is serialized and sent along with the credentials.
            Dim results() As Object = Me.Invoke("GetAllPhrases", New Object() {email, pwd, ds})
            ' Element 1 holds the first ByRef value. Assigning it replaces the caller's reference
            ' with the DataSet read from the reply rather than filling the caller's object.
            ' Example: a reply of {True, X} sets ds to X and returns True.
            ds = CType(results(1),System.Data.DataSet)
            ' Element 0 becomes the Boolean result; a Nothing element would convert to False. If
            ' Invoke throws, neither this line nor the one above runs, and ds keeps the caller's
            ' reference.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllPhrases(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' ds is ByVal here because the returned DataSet can only be delivered once the reply
            ' exists, and that happens in EndGetAllPhrases.
            Return Me.BeginInvoke("GetAllPhrases", New Object() {email, pwd, ds}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllPhrases(ByVal asyncResult As System.IAsyncResult, ByRef ds As System.Data.DataSet) As Boolean
            ' Throws here any error the pending GetAllPhrases request ran into.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only End's ByRef parameter receives the returned DataSet; the object passed to Begin
            ' is not reassigned by this pair.
            ds = CType(results(1),System.Data.DataSet)
            ' The Boolean comes from element 0, the same as in the blocking call.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllPhrasesAsync(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet)
            ' Forwards with Nothing as the user state.
            Me.GetAllPhrasesAsync(email, pwd, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllPhrasesAsync(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Each operation has its own delegate field, so a completion only ever raises the
            ' event of the operation that started it.
            If (Me.GetAllPhrasesOperationCompleted Is Nothing) Then
                ' The delegate is bound once per proxy instance and reused by every later
                ' GetAllPhrasesAsync call.
                Me.GetAllPhrasesOperationCompleted = AddressOf Me.OnGetAllPhrasesOperationCompleted
            End If
            ' ds is passed by value, so the returned DataSet reaches callers only through the
            ' typed completed arguments built in the handler below.
            Me.InvokeAsync("GetAllPhrases", New Object() {email, pwd, ds}, Me.GetAllPhrasesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw completion of GetAllPhrasesAsync into the GetAllPhrasesCompleted event.
        ''' </summary>
        Private Sub OnGetAllPhrasesOperationCompleted(ByVal arg As Object)
            ' Skips the work when the event has no subscribers, which also discards the reply.
            If (Not (Me.GetAllPhrasesCompletedEvent) Is Nothing) Then
                ' Relies on the completion argument being InvokeCompletedEventArgs, as in the
                ' other handlers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry the whole Results array, so the DataSet and the
                ' Boolean both reach the subscriber.
                RaiseEvent GetAllPhrasesCompleted(Me, New GetAllPhrasesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetVoiceEnrolledST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVoiceEnrolledST(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef ds As System.Data.DataSet) As Boolean
            ' nSubjectID goes third and ds fourth, in the order of the parameter list, since the
            ' service reads the request elements in that layout.
            Dim results() As Object = Me.Invoke("GetVoiceEnrolledST", New Object() {email, pwd, nSubjectID, ds})
            ' ds is read from element 1 even though it is the fourth input, because the reply
            ' holds only the return value followed by the ByRef values; the ByVal inputs do not
            ' appear in it.
            ds = CType(results(1),System.Data.DataSet)
            ' Example: a reply of {False, Y} sets ds to Y and returns False, so the caller must
            ' inspect the Boolean rather than whether ds was replaced.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetVoiceEnrolledST(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The subject ID and the DataSet go out in the same positions as in the blocking call.
            Return Me.BeginInvoke("GetVoiceEnrolledST", New Object() {email, pwd, nSubjectID, ds}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetVoiceEnrolledST(ByVal asyncResult As System.IAsyncResult, ByRef ds As System.Data.DataSet) As Boolean
            ' Errors from the pending GetVoiceEnrolledST request are raised here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same element-1 rule as the blocking form; the subject ID is not echoed back.
            ds = CType(results(1),System.Data.DataSet)
            ' The Boolean result comes from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVoiceEnrolledSTAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with Nothing as the user state.
            Me.GetVoiceEnrolledSTAsync(email, pwd, nSubjectID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVoiceEnrolledSTAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created on first use and kept for later calls on this instance.
            If (Me.GetVoiceEnrolledSTOperationCompleted Is Nothing) Then
                ' Binds completion to the handler that raises GetVoiceEnrolledSTCompleted.
                Me.GetVoiceEnrolledSTOperationCompleted = AddressOf Me.OnGetVoiceEnrolledSTOperationCompleted
            End If
            ' The array must keep the same order as the blocking form; swapping nSubjectID and ds
            ' would put each value in the wrong request element.
            Me.InvokeAsync("GetVoiceEnrolledST", New Object() {email, pwd, nSubjectID, ds}, Me.GetVoiceEnrolledSTOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetVoiceEnrolledSTCompleted once the async request ends.
        ''' </summary>
        Private Sub OnGetVoiceEnrolledSTOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.GetVoiceEnrolledSTCompletedEvent) Is Nothing) Then
                ' Unpacks the outcome object the framework delivers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the reply and UserState through unchanged.
                RaiseEvent GetVoiceEnrolledSTCompleted(Me, New GetVoiceEnrolledSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetOfficers", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOfficers(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' In wrapped style the request element names come from the parameter names, so
            ' renaming dsData or the others would change the XML the service receives.
            Dim results() As Object = Me.Invoke("GetOfficers", New Object() {email, pwd, dsData})
            ' Element 1 replaces the caller's dsData with the server's DataSet.
            dsData = CType(results(1),System.Data.DataSet)
            ' Element 0 is the success flag returned to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOfficers(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is passed by value; the returned DataSet is only available from
            ' EndGetOfficers.
            Return Me.BeginInvoke("GetOfficers", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOfficers(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Any failure of the request is thrown at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Assigns the returned DataSet to End's ByRef parameter.
            dsData = CType(results(1),System.Data.DataSet)
            ' The Boolean is unpacked exactly as in GetOfficers.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as the user state.
            Me.GetOfficersAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Creates the completion delegate once per proxy instance.
            If (Me.GetOfficersOperationCompleted Is Nothing) Then
                ' Binds completion to the handler that raises GetOfficersCompleted.
                Me.GetOfficersOperationCompleted = AddressOf Me.OnGetOfficersOperationCompleted
            End If
            ' Returns at once; the DataSet arrives later through GetOfficersCompleted.
            Me.InvokeAsync("GetOfficers", New Object() {email, pwd, dsData}, Me.GetOfficersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the raw GetOfficersAsync outcome into the typed event.
        ''' </summary>
        Private Sub OnGetOfficersOperationCompleted(ByVal arg As Object)
            ' Without subscribers the outcome is dropped.
            If (Not (Me.GetOfficersCompletedEvent) Is Nothing) Then
                ' Casts the untyped argument to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands Results, Error, Cancelled and UserState to subscribers.
                RaiseEvent GetOfficersCompleted(Me, New GetOfficersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Get2HrBACOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get2HrBACOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByRef n2hr As Integer) As Boolean
            ' n2hr is sent in the request even though it is mainly an output, because ByRef values
            ' travel both ways in this array.
            Dim results() As Object = Me.Invoke("Get2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr})
            ' The Integer from element 1 overwrites n2hr. Example: calling with n2hr = 0 and
            ' getting the reply {True, 1} leaves n2hr at 1 and returns True; if Invoke throws,
            ' n2hr keeps 0.
            n2hr = CType(results(1),Integer)
            ' Element 0 is the Boolean success flag, separate from the option value in element 1.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGet2HrBACOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' n2hr is ByVal here; the value the server returns is read in EndGet2HrBACOption.
            Return Me.BeginInvoke("Get2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGet2HrBACOption(ByVal asyncResult As System.IAsyncResult, ByRef n2hr As Integer) As Boolean
            ' Rethrows any error from the pending request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the returned Integer into End's ByRef n2hr.
            n2hr = CType(results(1),Integer)
            ' The Boolean comes from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Get2HrBACOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer)
            ' Forwards with Nothing as the user state.
            Me.Get2HrBACOptionAsync(email, pwd, nID, nTypeID, n2hr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Get2HrBACOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.Get2HrBACOptionOperationCompleted Is Nothing) Then
                ' Binds completion to the handler that raises Get2HrBACOptionCompleted.
                Me.Get2HrBACOptionOperationCompleted = AddressOf Me.OnGet2HrBACOptionOperationCompleted
            End If
            ' The option value comes back through the typed completed arguments, not through n2hr.
            Me.InvokeAsync("Get2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr}, Me.Get2HrBACOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Get2HrBACOptionCompleted when the request ends.
        ''' </summary>
        Private Sub OnGet2HrBACOptionOperationCompleted(ByVal arg As Object)
            ' Returns without work when no handler is attached.
            If (Not (Me.Get2HrBACOptionCompletedEvent) Is Nothing) Then
                ' Casts the untyped argument to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the whole Results array, Integer included, to the typed arguments.
                RaiseEvent Get2HrBACOptionCompleted(Me, New Get2HrBACOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Update2HrBACOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update2HrBACOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer) As Boolean
            ' Takes the same five arguments in the same order as Get2HrBACOption, but n2hr is
            ' ByVal and is only sent, never read back.
            Dim results() As Object = Me.Invoke("Update2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr})
            ' The reply's only element of interest is the Boolean at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdate2HrBACOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same argument array as the blocking update.
            Return Me.BeginInvoke("Update2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdate2HrBACOption(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' A failed update surfaces as an exception here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the server's Boolean for the update.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Update2HrBACOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer)
            ' Forwards with Nothing as the user state.
            Me.Update2HrBACOptionAsync(email, pwd, nID, nTypeID, n2hr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Update2HrBACOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer, ByVal userState As Object)
            ' The delegate is created on first use and reused afterwards.
            If (Me.Update2HrBACOptionOperationCompleted Is Nothing) Then
                ' Binds completion to the handler that raises Update2HrBACOptionCompleted.
                Me.Update2HrBACOptionOperationCompleted = AddressOf Me.OnUpdate2HrBACOptionOperationCompleted
            End If
            ' Returns before the server has applied the update; its outcome is known only when the
            ' event fires.
            Me.InvokeAsync("Update2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr}, Me.Update2HrBACOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Update2HrBACOptionCompleted for each finished call.
        ''' </summary>
        Private Sub OnUpdate2HrBACOptionOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached, so an unobserved failure goes unnoticed.
            If (Not (Me.Update2HrBACOptionCompletedEvent) Is Nothing) Then
                ' Casts the untyped argument to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply, error and UserState for subscribers.
                RaiseEvent Update2HrBACOptionCompleted(Me, New Update2HrBACOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateBACEmailOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateBACEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer) As Boolean
            ' Sends nBACEmail one way; like the other update, it returns only a Boolean.
            Dim results() As Object = Me.Invoke("UpdateBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail})
            ' Element 0 is the only value read from the reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateBACEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins the same request without blocking.
            Return Me.BeginInvoke("UpdateBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateBACEmailOption(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Any error from the request is raised here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the Boolean from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateBACEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer)
            ' Forwards with Nothing as the user state.
            Me.UpdateBACEmailOptionAsync(email, pwd, nID, nTypeID, nBACEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateBACEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal userState As Object)
            ' Creates the completion delegate once per instance.
            If (Me.UpdateBACEmailOptionOperationCompleted Is Nothing) Then
                ' Binds completion to the handler that raises UpdateBACEmailOptionCompleted.
                Me.UpdateBACEmailOptionOperationCompleted = AddressOf Me.OnUpdateBACEmailOptionOperationCompleted
            End If
            ' The array order matches the blocking form exactly.
            Me.InvokeAsync("UpdateBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, Me.UpdateBACEmailOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateBACEmailOptionCompleted once the request ends.
        ''' </summary>
        Private Sub OnUpdateBACEmailOptionOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.UpdateBACEmailOptionCompletedEvent) Is Nothing) Then
                ' Casts the untyped argument to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the outcome to subscribers.
                RaiseEvent UpdateBACEmailOptionCompleted(Me, New UpdateBACEmailOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetBACEmailOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBACEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByRef nBACEmail As Integer) As Boolean
            ' Mirrors UpdateBACEmailOption but passes nBACEmail ByRef so the server's value can be
            ' returned.
            Dim results() As Object = Me.Invoke("GetBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail})
            ' Overwrites nBACEmail with element 1; if Invoke throws, the caller's value stays as
            ' it was.
            nBACEmail = CType(results(1),Integer)
            ' The Boolean flag comes from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetBACEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nBACEmail is ByVal here; the returned value comes from EndGetBACEmailOption.
            Return Me.BeginInvoke("GetBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetBACEmailOption(ByVal asyncResult As System.IAsyncResult, ByRef nBACEmail As Integer) As Boolean
            ' Rethrows any error the request hit.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the returned Integer into End's ByRef parameter.
            nBACEmail = CType(results(1),Integer)
            ' Returns the Boolean from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBACEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer)
            ' Forwards with Nothing as the user state.
            Me.GetBACEmailOptionAsync(email, pwd, nID, nTypeID, nBACEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBACEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.GetBACEmailOptionOperationCompleted Is Nothing) Then
                ' Binds completion to the handler that raises GetBACEmailOptionCompleted.
                Me.GetBACEmailOptionOperationCompleted = AddressOf Me.OnGetBACEmailOptionOperationCompleted
            End If
            ' The option value arrives through the completed event.
            Me.InvokeAsync("GetBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, Me.GetBACEmailOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetBACEmailOptionCompleted when the call ends.
        ''' </summary>
        Private Sub OnGetBACEmailOptionOperationCompleted(ByVal arg As Object)
            ' Skipped when there are no subscribers.
            If (Not (Me.GetBACEmailOptionCompletedEvent) Is Nothing) Then
                ' Casts the untyped argument to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Carries the Boolean and the Integer to subscribers inside Results.
                RaiseEvent GetBACEmailOptionCompleted(Me, New GetBACEmailOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/LoadSTHomeLogRequest", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadSTHomeLogRequest(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nDofW As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal logdata() As Byte) As Boolean
            ' The base64Binary setting on logdata makes the serializer send the bytes as base64
            ' text, so the payload grows by a third: for example, 300 bytes become 400 characters.
            Dim results() As Object = Me.Invoke("LoadSTHomeLogRequest", New Object() {email, pwd, nDeviceID, nDofW, logdata})
            ' Only a Boolean comes back; the uploaded bytes are not echoed.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginLoadSTHomeLogRequest(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nDofW As Integer, ByVal logdata() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The byte array goes out in the same fifth position as in the blocking call.
            Return Me.BeginInvoke("LoadSTHomeLogRequest", New Object() {email, pwd, nDeviceID, nDofW, logdata}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndLoadSTHomeLogRequest(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' An upload failure surfaces here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the Boolean from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LoadSTHomeLogRequestAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nDofW As Integer, ByVal logdata() As Byte)
            ' Forwards with Nothing as the user state.
            Me.LoadSTHomeLogRequestAsync(email, pwd, nDeviceID, nDofW, logdata, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LoadSTHomeLogRequestAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nDofW As Integer, ByVal logdata() As Byte, ByVal userState As Object)
            ' Creates the completion delegate once per instance.
            If (Me.LoadSTHomeLogRequestOperationCompleted Is Nothing) Then
                ' Binds completion to the handler that raises LoadSTHomeLogRequestCompleted.
                Me.LoadSTHomeLogRequestOperationCompleted = AddressOf Me.OnLoadSTHomeLogRequestOperationCompleted
            End If
            ' The caller should leave logdata unchanged until the completed event fires, since the
            ' array is still referenced by the pending request.
            Me.InvokeAsync("LoadSTHomeLogRequest", New Object() {email, pwd, nDeviceID, nDofW, logdata}, Me.LoadSTHomeLogRequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises LoadSTHomeLogRequestCompleted for each finished upload.
        ''' </summary>
        Private Sub OnLoadSTHomeLogRequestOperationCompleted(ByVal arg As Object)
            ' Without subscribers the outcome, including any error, is discarded.
            If (Not (Me.LoadSTHomeLogRequestCompletedEvent) Is Nothing) Then
                ' Casts the untyped argument to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the reply and UserState to subscribers.
                RaiseEvent LoadSTHomeLogRequestCompleted(Me, New LoadSTHomeLogRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/RebootError", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RebootError(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String)
            ' The array Invoke returns is ignored because this operation has no return value or
            ' ByRef values; only an exception tells the caller that the report failed.
            Me.Invoke("RebootError", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject})
        End Sub
        
        '''<remarks/>
        Public Function BeginRebootError(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins sending the same six values without blocking.
            Return Me.BeginInvoke("RebootError", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndRebootError(ByVal asyncResult As System.IAsyncResult)
            ' There is nothing to unpack; this call exists to wait for the request and to throw
            ' any error it hit.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RebootErrorAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String)
            ' Forwards to the overload that takes a user state, passing Nothing.
            Me.RebootErrorAsync(email, pwd, nType, nDeviceID, nSubjectID, Subject, Nothing)
        End Sub
        
    End Class
    
End Namespace
