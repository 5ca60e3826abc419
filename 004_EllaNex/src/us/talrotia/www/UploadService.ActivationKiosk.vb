' Client proxy for a SOAP web service, covering kiosk, device-activation, alert and upload calls
' as document/literal wrapped operations. Most operations come in four forms: a blocking call
' through Invoke, a Begin/End pair on BeginInvoke and EndInvoke, and an event-based Async form
' that runs InvokeAsync. The Async form then reports through a private completion handler that
' raises a Completed event. Every form packs the arguments into an object array in one fixed
' parameter order and reads the reply array with the return value at index 0 and any ByRef value
' at index 1. The event-based forms share one lazily created callback delegate per operation, held
' in an instance field, so the blocking, Begin/End and event styles can all be used on the same
' instance.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub RandomUARequiredAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nsubjectid As Integer, ByVal Subject As String, ByVal strDate As String)
            ' Passes Nothing as userState, so the completion event gets no state object to tell
            ' this call apart from other RandomUARequired calls running at the same time.
            Me.RandomUARequiredAsync(email, pwd, nDeviceID, nsubjectid, Subject, strDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RandomUARequiredAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nsubjectid As Integer, ByVal Subject As String, ByVal strDate As String, ByVal userState As Object)
            ' The callback delegate is built on the first Async call only and then reused by every
            ' later call on this instance.
            If (Me.RandomUARequiredOperationCompleted Is Nothing) Then
                Me.RandomUARequiredOperationCompleted = AddressOf Me.OnRandomUARequiredOperationCompleted
            End If
            ' The operation name selects the web method metadata used to serialize the request.
            ' The array order (email, pwd, device, subject id, subject, date) must stay in step
            ' with that method's parameter list.
            Me.InvokeAsync("RandomUARequired", New Object() {email, pwd, nDeviceID, nsubjectid, Subject, strDate}, Me.RandomUARequiredOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this when the request finishes, passing an InvokeCompletedEventArgs as
        ''' arg. It turns that into the operation's own event arguments.
        ''' </summary>
        Private Sub OnRandomUARequiredOperationCompleted(ByVal arg As Object)
            ' RandomUARequiredCompletedEvent is the hidden backing field VB creates for the
            ' RandomUARequiredCompleted event. It is Nothing when no handler is attached, and then
            ' the outcome is dropped without building any arguments.
            If (Not (Me.RandomUARequiredCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. A failed
                ' request therefore reaches the handler as a non-Nothing Error rather than as an
                ' exception thrown here.
                RaiseEvent RandomUARequiredCompleted(Me, New RandomUARequiredCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AlertMsg", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AlertMsg(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nType As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal Tag As String)
            ' Blocks until the service replies. AlertMsg has no return value, so the array Invoke
            ' returns is not read. A SOAP fault or a transport failure comes out of Invoke as an
            ' exception.
            Me.Invoke("AlertMsg", New Object() {email, pwd, nDeviceID, nType, nSubjectID, Subject, Tag})
        End Sub
        
        '''<remarks/>
        Public Function BeginAlertMsg(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nType As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal Tag As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The callback runs when the reply arrives,
            ' and asyncState comes back through the IAsyncResult.
            Return Me.BeginInvoke("AlertMsg", New Object() {email, pwd, nDeviceID, nType, nSubjectID, Subject, Tag}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndAlertMsg(ByVal asyncResult As System.IAsyncResult)
            ' Needs the IAsyncResult from BeginAlertMsg. It waits if the request is still running
            ' and rethrows any failure the request hit.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AlertMsgAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nType As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal Tag As String)
            ' Forwards with Nothing as userState, so AlertMsgCompleted handlers receive no state
            ' for this call.
            Me.AlertMsgAsync(email, pwd, nDeviceID, nType, nSubjectID, Subject, Tag, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AlertMsgAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nType As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal Tag As String, ByVal userState As Object)
            ' Same one-time delegate setup as the other Async forms: one delegate serves all
            ' AlertMsg calls on this instance.
            If (Me.AlertMsgOperationCompleted Is Nothing) Then
                Me.AlertMsgOperationCompleted = AddressOf Me.OnAlertMsgOperationCompleted
            End If
            ' Argument order matches the blocking AlertMsg: email, pwd, device, type, subject id,
            ' subject, tag.
            Me.InvokeAsync("AlertMsg", New Object() {email, pwd, nDeviceID, nType, nSubjectID, Subject, Tag}, Me.AlertMsgOperationCompleted, userState)
        End Sub
        
        Private Sub OnAlertMsgOperationCompleted(ByVal arg As Object)
            ' If no AlertMsgCompleted handler is attached, the completion is ignored, including
            ' any Error it carries.
            If (Not (Me.AlertMsgCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' AlertMsg returns nothing, so plain AsyncCompletedEventArgs is used and
                ' invokeArgs.Results is not passed on.
                RaiseEvent AlertMsgCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetBreathalyzers", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBreathalyzers(ByVal email As String, ByVal pwd As String, ByRef data As System.Data.DataSet) As Boolean
            ' data goes out in the request as well as coming back. The reply array holds the
            ' Boolean return at index 0 and the returned DataSet at index 1.
            Dim results() As Object = Me.Invoke("GetBreathalyzers", New Object() {email, pwd, data})
            ' The caller's variable is replaced by the DataSet from the reply, not merged into.
            ' For example, a reply of {True, ds} leaves data pointing at ds and returns True.
            data = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetBreathalyzers(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' data is ByVal here because nothing can be written back until EndGetBreathalyzers
            ' runs.
            Return Me.BeginInvoke("GetBreathalyzers", New Object() {email, pwd, data}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetBreathalyzers(ByVal asyncResult As System.IAsyncResult, ByRef data As System.Data.DataSet) As Boolean
            ' The reply array has the same layout as in the blocking form: Boolean at index 0,
            ' DataSet at index 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The returned DataSet reaches the caller only through this ByRef parameter.
            data = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBreathalyzersAsync(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet)
            ' Forwards with Nothing as userState. The DataSet passed in is only sent to the
            ' service; the reply arrives through the completion event.
            Me.GetBreathalyzersAsync(email, pwd, data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBreathalyzersAsync(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet, ByVal userState As Object)
            ' One-time delegate setup, shared by all GetBreathalyzersAsync calls on this instance.
            If (Me.GetBreathalyzersOperationCompleted Is Nothing) Then
                Me.GetBreathalyzersOperationCompleted = AddressOf Me.OnGetBreathalyzersOperationCompleted
            End If
            ' Uses the same three-argument order as the blocking call, since the reply is unpacked
            ' by the same layout.
            Me.InvokeAsync("GetBreathalyzers", New Object() {email, pwd, data}, Me.GetBreathalyzersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBreathalyzersOperationCompleted(ByVal arg As Object)
            ' Without a GetBreathalyzersCompleted handler, both the returned Boolean and the
            ' DataSet are discarded.
            If (Not (Me.GetBreathalyzersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results go into GetBreathalyzersCompletedEventArgs, so the handler sees the full
                ' reply array rather than the unpacked values.
                RaiseEvent GetBreathalyzersCompleted(Me, New GetBreathalyzersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ChangeAssociation", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeAssociation(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nChildID As Integer) As Boolean
            ' Sends email, pwd, device id and child id in that order; there is no ByRef value, so
            ' only index 0 of the reply is used.
            Dim results() As Object = Me.Invoke("ChangeAssociation", New Object() {email, pwd, nDeviceID, nChildID})
            ' If results(0) is Nothing, VB's CType turns it into False, so a reply with no value
            ' reads the same as a False answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginChangeAssociation(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nChildID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Argument order must match the blocking ChangeAssociation, because both send the same
            ' named operation.
            Return Me.BeginInvoke("ChangeAssociation", New Object() {email, pwd, nDeviceID, nChildID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndChangeAssociation(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke rethrows any failure from the request before the Boolean at index 0 is
            ' read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ChangeAssociationAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nChildID As Integer)
            ' Forwards with Nothing as userState.
            Me.ChangeAssociationAsync(email, pwd, nDeviceID, nChildID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ChangeAssociationAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nChildID As Integer, ByVal userState As Object)
            ' Lazy delegate setup, as for the other operations.
            If (Me.ChangeAssociationOperationCompleted Is Nothing) Then
                Me.ChangeAssociationOperationCompleted = AddressOf Me.OnChangeAssociationOperationCompleted
            End If
            ' Completion comes back through OnChangeAssociationOperationCompleted, not through a
            ' return value.
            Me.InvokeAsync("ChangeAssociation", New Object() {email, pwd, nDeviceID, nChildID}, Me.ChangeAssociationOperationCompleted, userState)
        End Sub
        
        Private Sub OnChangeAssociationOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no ChangeAssociationCompleted handler is
            ' attached.
            If (Not (Me.ChangeAssociationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed to ChangeAssociationCompletedEventArgs, which
                ' holds the Boolean at index 0.
                RaiseEvent ChangeAssociationCompleted(Me, New ChangeAssociationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ChangeActivation", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeActivation(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' Only credentials and the device id are sent; the service's Boolean answer is at
            ' index 0.
            Dim results() As Object = Me.Invoke("ChangeActivation", New Object() {email, pwd, nDeviceID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginChangeActivation(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts ChangeActivation without blocking; finish it with EndChangeActivation on the
            ' returned IAsyncResult.
            Return Me.BeginInvoke("ChangeActivation", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndChangeActivation(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for the request if needed, rethrows its failure, and otherwise returns the
            ' Boolean at index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ChangeActivationAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            ' Forwards with Nothing as userState.
            Me.ChangeActivationAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ChangeActivationAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Delegate created once and reused by every ChangeActivationAsync call.
            If (Me.ChangeActivationOperationCompleted Is Nothing) Then
                Me.ChangeActivationOperationCompleted = AddressOf Me.OnChangeActivationOperationCompleted
            End If
            ' Array order matches the blocking ChangeActivation.
            Me.InvokeAsync("ChangeActivation", New Object() {email, pwd, nDeviceID}, Me.ChangeActivationOperationCompleted, userState)
        End Sub
        
        Private Sub OnChangeActivationOperationCompleted(ByVal arg As Object)
            ' If no ChangeActivationCompleted handler is attached, the outcome is dropped.
            If (Not (Me.ChangeActivationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the reply array, error, cancel flag and user state on unchanged.
                RaiseEvent ChangeActivationCompleted(Me, New ChangeActivationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetActivationForUnit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActivationForUnit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef bState As Boolean) As Boolean
            ' bState is sent with the request and then overwritten from index 1 of the reply. The
            ' Boolean return at index 0 is a separate value; for example, a reply of {True, False}
            ' returns True and sets bState to False.
            Dim results() As Object = Me.Invoke("GetActivationForUnit", New Object() {email, pwd, nDeviceID, bState})
            ' The value passed in is lost once the reply is unpacked; the caller sees only the
            ' server's state.
            bState = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetActivationForUnit(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal bState As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' bState is ByVal here; the server's value comes back only through
            ' EndGetActivationForUnit.
            Return Me.BeginInvoke("GetActivationForUnit", New Object() {email, pwd, nDeviceID, bState}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetActivationForUnit(ByVal asyncResult As System.IAsyncResult, ByRef bState As Boolean) As Boolean
            ' Same reply layout as the blocking form: return value at index 0, state at index 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the state into the caller's ByRef variable before the return value is handed
            ' back.
            bState = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetActivationForUnitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal bState As Boolean)
            ' Forwards with Nothing as userState; the bState sent goes only into the request.
            Me.GetActivationForUnitAsync(email, pwd, nDeviceID, bState, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetActivationForUnitAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal bState As Boolean, ByVal userState As Object)
            ' One-time delegate setup for GetActivationForUnit completions.
            If (Me.GetActivationForUnitOperationCompleted Is Nothing) Then
                Me.GetActivationForUnitOperationCompleted = AddressOf Me.OnGetActivationForUnitOperationCompleted
            End If
            ' Four arguments in the same order as the blocking form, so the reply layout is the
            ' same.
            Me.InvokeAsync("GetActivationForUnit", New Object() {email, pwd, nDeviceID, bState}, Me.GetActivationForUnitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActivationForUnitOperationCompleted(ByVal arg As Object)
            ' If no GetActivationForUnitCompleted handler is attached, nothing is raised.
            If (Not (Me.GetActivationForUnitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the whole Results array, so both the return value and the
                ' state are still available there.
                RaiseEvent GetActivationForUnitCompleted(Me, New GetActivationForUnitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetActivationsForCustomer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActivationsForCustomer(ByVal email As String, ByVal pwd As String, ByRef ds As System.Data.DataSet) As Boolean
            ' ds travels both ways: it is sent in the request and replaced by the DataSet at index
            ' 1 of the reply.
            Dim results() As Object = Me.Invoke("GetActivationsForCustomer", New Object() {email, pwd, ds})
            ' The caller's DataSet reference is swapped for the server's, not filled in place.
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetActivationsForCustomer(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' ds is ByVal; the returned DataSet is read later through
            ' EndGetActivationsForCustomer.
            Return Me.BeginInvoke("GetActivationsForCustomer", New Object() {email, pwd, ds}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetActivationsForCustomer(ByVal asyncResult As System.IAsyncResult, ByRef ds As System.Data.DataSet) As Boolean
            ' EndInvoke rethrows failures; on success, index 1 holds the DataSet and index 0 the
            ' Boolean.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetActivationsForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetActivationsForCustomerAsync(email, pwd, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetActivationsForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Lazily builds the delegate that every GetActivationsForCustomerAsync call on this
            ' instance reuses.
            If (Me.GetActivationsForCustomerOperationCompleted Is Nothing) Then
                Me.GetActivationsForCustomerOperationCompleted = AddressOf Me.OnGetActivationsForCustomerOperationCompleted
            End If
            ' Same three-argument order as the blocking form.
            Me.InvokeAsync("GetActivationsForCustomer", New Object() {email, pwd, ds}, Me.GetActivationsForCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActivationsForCustomerOperationCompleted(ByVal arg As Object)
            ' The completion is discarded when no handler is attached.
            If (Not (Me.GetActivationsForCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results for the handler, where the DataSet and Boolean sit at the
                ' same indexes as in the blocking call.
                RaiseEvent GetActivationsForCustomerCompleted(Me, New GetActivationsForCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/KioskNextUpload", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KioskNextUpload(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef nextupload As String) As Boolean
            ' nextupload is sent with the request and replaced by the string at index 1 of the
            ' reply. The Boolean return at index 0 is separate from it.
            Dim results() As Object = Me.Invoke("KioskNextUpload", New Object() {email, pwd, nSubjectID, nextupload})
            ' A Nothing entry at index 1 leaves nextupload as Nothing, since CType of Nothing to
            ' String gives Nothing.
            nextupload = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginKioskNextUpload(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nextupload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nextupload is ByVal here; the updated string comes back only through
            ' EndKioskNextUpload.
            Return Me.BeginInvoke("KioskNextUpload", New Object() {email, pwd, nSubjectID, nextupload}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKioskNextUpload(ByVal asyncResult As System.IAsyncResult, ByRef nextupload As String) As Boolean
            ' Reads the same two-slot reply as the blocking call: Boolean first, string second.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nextupload = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub KioskNextUploadAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nextupload As String)
            ' Forwards with Nothing as userState.
            Me.KioskNextUploadAsync(email, pwd, nSubjectID, nextupload, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub KioskNextUploadAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nextupload As String, ByVal userState As Object)
            ' One-time delegate setup for KioskNextUpload completions.
            If (Me.KioskNextUploadOperationCompleted Is Nothing) Then
                Me.KioskNextUploadOperationCompleted = AddressOf Me.OnKioskNextUploadOperationCompleted
            End If
            ' The array order must match the blocking KioskNextUpload.
            Me.InvokeAsync("KioskNextUpload", New Object() {email, pwd, nSubjectID, nextupload}, Me.KioskNextUploadOperationCompleted, userState)
        End Sub
        
        Private Sub OnKioskNextUploadOperationCompleted(ByVal arg As Object)
            If (Not (Me.KioskNextUploadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the raw reply array through
                ' KioskNextUploadCompletedEventArgs.
                RaiseEvent KioskNextUploadCompleted(Me, New KioskNextUploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/KioskLogRequest", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KioskLogRequest(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nlogs As Integer) As Boolean
            ' nlogs goes out with the request and is overwritten from index 1 of the reply. For
            ' example, a reply of {True, 3} returns True and sets nlogs to 3.
            Dim results() As Object = Me.Invoke("KioskLogRequest", New Object() {email, pwd, nDeviceID, nlogs})
            ' If index 1 is Nothing, CType gives 0, so a missing count reads as zero.
            nlogs = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginKioskLogRequest(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nlogs As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nlogs is ByVal; the count from the reply is read through EndKioskLogRequest.
            Return Me.BeginInvoke("KioskLogRequest", New Object() {email, pwd, nDeviceID, nlogs}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKioskLogRequest(ByVal asyncResult As System.IAsyncResult, ByRef nlogs As Integer) As Boolean
            ' Same reply layout as the blocking form: Boolean at index 0, count at index 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nlogs = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub KioskLogRequestAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nlogs As Integer)
            ' Forwards with Nothing as userState.
            Me.KioskLogRequestAsync(email, pwd, nDeviceID, nlogs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub KioskLogRequestAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nlogs As Integer, ByVal userState As Object)
            ' Delegate created once and shared by all KioskLogRequestAsync calls.
            If (Me.KioskLogRequestOperationCompleted Is Nothing) Then
                Me.KioskLogRequestOperationCompleted = AddressOf Me.OnKioskLogRequestOperationCompleted
            End If
            ' Same argument order as the blocking call.
            Me.InvokeAsync("KioskLogRequest", New Object() {email, pwd, nDeviceID, nlogs}, Me.KioskLogRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnKioskLogRequestOperationCompleted(ByVal arg As Object)
            ' Skipped when no KioskLogRequestCompleted handler is attached.
            If (Not (Me.KioskLogRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply array goes to the handler unchanged, so the count is still at index 1
                ' there.
                RaiseEvent KioskLogRequestCompleted(Me, New KioskLogRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/KioskUploadData", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KioskUploadData(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal file As String, ByVal nSubjectid As Integer, ByVal nSTKiosk As Integer, ByVal TestDate As String, ByVal bUsedFingerPrint As Boolean, ByVal bUsedBreathalyzer As Boolean, ByVal bEvidentiary As Boolean, ByVal BAC As Single, ByVal nBAC As Integer, ByVal bUsedWatch As Boolean, ByVal SampleCount As Integer, ByVal StartDate As String, ByVal StartTime As String, ByVal SerialNumber As String, ByVal UnitID As String, ByVal bConfigured As Boolean, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal content() As Byte, ByVal message As String, ByRef strResult As String) As String
            ' Sends 22 values in exactly the order of this method's parameter list. The
            ' base64Binary attribute on content makes the byte array travel as base64 text.
            ' strResult is sent and then overwritten from the reply.
            Dim results() As Object = Me.Invoke("KioskUploadData", New Object() {email, pwd, nDeviceID, file, nSubjectid, nSTKiosk, TestDate, bUsedFingerPrint, bUsedBreathalyzer, bEvidentiary, BAC, nBAC, bUsedWatch, SampleCount, StartDate, StartTime, SerialNumber, UnitID, bConfigured, content, message, strResult})
            ' Index 1 carries the string written back into strResult.
            strResult = CType(results(1),String)
            ' Unlike the other operations, the return value at index 0 is a string, not a Boolean.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginKioskUploadData(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal file As String, ByVal nSubjectid As Integer, ByVal nSTKiosk As Integer, ByVal TestDate As String, ByVal bUsedFingerPrint As Boolean, ByVal bUsedBreathalyzer As Boolean, ByVal bEvidentiary As Boolean, ByVal BAC As Single, ByVal nBAC As Integer, ByVal bUsedWatch As Boolean, ByVal SampleCount As Integer, ByVal StartDate As String, ByVal StartTime As String, ByVal SerialNumber As String, ByVal UnitID As String, ByVal bConfigured As Boolean, ByVal content() As Byte, ByVal message As String, ByVal strResult As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This array must keep the same 22-value order as the blocking KioskUploadData,
            ' because both send the same named operation.
            Return Me.BeginInvoke("KioskUploadData", New Object() {email, pwd, nDeviceID, file, nSubjectid, nSTKiosk, TestDate, bUsedFingerPrint, bUsedBreathalyzer, bEvidentiary, BAC, nBAC, bUsedWatch, SampleCount, StartDate, StartTime, SerialNumber, UnitID, bConfigured, content, message, strResult}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKioskUploadData(ByVal asyncResult As System.IAsyncResult, ByRef strResult As String) As String
            ' EndInvoke rethrows any failure; on success strResult gets index 1 and the string at
            ' index 0 is returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strResult = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub KioskUploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal file As String, ByVal nSubjectid As Integer, ByVal nSTKiosk As Integer, ByVal TestDate As String, ByVal bUsedFingerPrint As Boolean, ByVal bUsedBreathalyzer As Boolean, ByVal bEvidentiary As Boolean, ByVal BAC As Single, ByVal nBAC As Integer, ByVal bUsedWatch As Boolean, ByVal SampleCount As Integer, ByVal StartDate As String, ByVal StartTime As String, ByVal SerialNumber As String, ByVal UnitID As String, ByVal bConfigured As Boolean, ByVal content() As Byte, ByVal message As String, ByVal strResult As String)
            ' Forwards every argument unchanged and passes Nothing as userState to the overload
            ' that takes one.
            Me.KioskUploadDataAsync(email, pwd, nDeviceID, file, nSubjectid, nSTKiosk, TestDate, bUsedFingerPrint, bUsedBreathalyzer, bEvidentiary, BAC, nBAC, bUsedWatch, SampleCount, StartDate, StartTime, SerialNumber, UnitID, bConfigured, content, message, strResult, Nothing)
        End Sub
        
    End Class
    
End Namespace
