' Acts as a SOAP client for a remote upload service. Each local method call becomes a
' document-literal request whose wrapped element carries the arguments in signature order. Every
' remote operation comes in three forms that share one wire format: a blocking call, a Begin/End
' pair built on IAsyncResult, and an event-based Async call whose result arrives through a
' Completed event. For the Async form, each operation keeps one completion delegate in an instance
' field, created on first use. A matching handler turns the inherited InvokeCompletedEventArgs
' into that operation's own event argument. Every operation sends the email and pwd pair first.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/CheckMissed2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckMissed2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal nRandomID As Integer, ByVal nRandomTime As Integer) As Boolean
            ' Invoke looks up the method named by the string through reflection, reads its
            ' SoapDocumentMethodAttribute to build the request, and blocks until the response is
            ' parsed. The string must stay equal to this method's name and the array must list
            ' arguments in parameter order, or the call fails or misplaces values. A SOAP fault or
            ' transport error comes out of this line as an exception, not as a False result.
            Dim results() As Object = Me.Invoke("CheckMissed2", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, nRandomID, nRandomTime})
            ' Index 0 of the returned array holds the service's return value, boxed as Object and
            ' cast back to Boolean; this operation has no output parameters after it.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckMissed2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal nRandomID As Integer, ByVal nRandomTime As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Builds the same argument array as the blocking call but returns at once. The
            ' IAsyncResult must later go to EndCheckMissed2 on this same instance, and callback,
            ' if not Nothing, runs once the response is in.
            Return Me.BeginInvoke("CheckMissed2", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, nRandomID, nRandomTime}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckMissed2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running. It rethrows any fault or transport
            ' error recorded during the asynchronous call, so failures started by
            ' BeginCheckMissed2 surface here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckMissed2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal nRandomID As Integer, ByVal nRandomTime As Integer)
            ' Passing Nothing as userState means a Completed handler cannot tell this call apart
            ' from other pending CheckMissed2 calls by its state object.
            Me.CheckMissed2Async(email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, nRandomID, nRandomTime, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckMissed2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal LastMBScheduleDate As String, ByVal LastMBTime As Integer, ByVal LastMBScheduleDay As Integer, ByVal LastMBType As Integer, ByVal LastMBID As Integer, ByVal strNow As String, ByVal nSubjectid As Integer, ByVal nRandomID As Integer, ByVal nRandomTime As Integer, ByVal userState As Object)
            ' The completion delegate is created once per instance and then reused, so all later
            ' CheckMissed2Async calls share it. Telling calls apart therefore depends on
            ' userState, not on the delegate.
            If (Me.CheckMissed2OperationCompleted Is Nothing) Then
                Me.CheckMissed2OperationCompleted = AddressOf Me.OnCheckMissed2OperationCompleted
            End If
            ' InvokeAsync returns before the response arrives. When the call ends, the delegate is
            ' posted an InvokeCompletedEventArgs through the synchronization context that was
            ' current at this call, for example a UI thread.
            Me.InvokeAsync("CheckMissed2", New Object() {email, pwd, nDeviceID, LastMBScheduleDate, LastMBTime, LastMBScheduleDay, LastMBType, LastMBID, strNow, nSubjectid, nRandomID, nRandomTime}, Me.CheckMissed2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion data as Object and re-wraps it in the operation's own event
        ''' argument type, passing along the raw Results array together with Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Private Sub OnCheckMissed2OperationCompleted(ByVal arg As Object)
            ' CheckMissed2CompletedEvent is the backing delegate that Visual Basic creates for the
            ' CheckMissed2Completed event. When no handler is attached, the result and any error
            ' are dropped without notice.
            If (Not (Me.CheckMissed2CompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs; any other argument would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On failure Error is set and Results cannot be relied on, so handlers should
                ' check Error and Cancelled before reading the result.
                RaiseEvent CheckMissed2Completed(Me, New CheckMissed2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddFingerScan2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddFingerScan2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer) As Boolean
            ' The XmlElementAttribute makes FingerScan travel as base64 text inside its XML
            ' element rather than as a list of numbers.
            Dim results() As Object = Me.Invoke("AddFingerScan2", New Object() {email, pwd, nSubjectID, FingerScan, nFinger, nScanner})
            ' The Boolean outcome is read from index 0 and no output parameters follow it.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddFingerScan2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The base64 encoding still applies even without the attribute here, because
            ' BeginInvoke reads serialization settings from the AddFingerScan2 method named by the
            ' string.
            Return Me.BeginInvoke("AddFingerScan2", New Object() {email, pwd, nSubjectID, FingerScan, nFinger, nScanner}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddFingerScan2(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Must receive the IAsyncResult returned by BeginAddFingerScan2 on this instance; any
            ' fault from the call is rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddFingerScan2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer)
            ' Forwards with a Nothing userState, as the other single-state overloads do.
            Me.AddFingerScan2Async(email, pwd, nSubjectID, FingerScan, nFinger, nScanner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddFingerScan2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer, ByVal userState As Object)
            ' Lazily creates the shared completion delegate on the first AddFingerScan2Async call;
            ' later calls skip this.
            If (Me.AddFingerScan2OperationCompleted Is Nothing) Then
                Me.AddFingerScan2OperationCompleted = AddressOf Me.OnAddFingerScan2OperationCompleted
            End If
            ' Argument order must match AddFingerScan2's parameter list, since the request is
            ' built from that method's signature.
            Me.InvokeAsync("AddFingerScan2", New Object() {email, pwd, nSubjectID, FingerScan, nFinger, nScanner}, Me.AddFingerScan2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAddFingerScan2OperationCompleted(ByVal arg As Object)
            ' With no AddFingerScan2Completed handler attached, the completion is ignored,
            ' including a failed upload.
            If (Not (Me.AddFingerScan2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the Boolean at index 0 for the event argument to expose.
                RaiseEvent AddFingerScan2Completed(Me, New AddFingerScan2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddVoiceTemplate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddVoiceTemplate(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nVoiceID As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal nBlob() As Byte, ByVal nBlobsz As Integer) As Integer
            ' nBlob goes out as base64 and nBlobsz as a separate integer. The client sends both as
            ' given and does not compare nBlobsz with nBlob.Length.
            Dim results() As Object = Me.Invoke("AddVoiceTemplate", New Object() {email, pwd, nSubjectID, nVoiceID, nBlob, nBlobsz})
            ' Unlike the two operations above, the result is an Integer cast from index 0, and its
            ' meaning is set by the service.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddVoiceTemplate(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nVoiceID As Integer, ByVal nBlob() As Byte, ByVal nBlobsz As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument array as AddVoiceTemplate; the base64 setting comes from that method's
            ' attribute through the name string.
            Return Me.BeginInvoke("AddVoiceTemplate", New Object() {email, pwd, nSubjectID, nVoiceID, nBlob, nBlobsz}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddVoiceTemplate(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Blocks until the AddVoiceTemplate call finishes and rethrows its error if it failed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The Integer return value is the only element read from the array.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddVoiceTemplateAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nVoiceID As Integer, ByVal nBlob() As Byte, ByVal nBlobsz As Integer)
            ' Forwards with a Nothing userState.
            Me.AddVoiceTemplateAsync(email, pwd, nSubjectID, nVoiceID, nBlob, nBlobsz, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddVoiceTemplateAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nVoiceID As Integer, ByVal nBlob() As Byte, ByVal nBlobsz As Integer, ByVal userState As Object)
            ' Created once per instance and shared by all AddVoiceTemplateAsync calls.
            If (Me.AddVoiceTemplateOperationCompleted Is Nothing) Then
                Me.AddVoiceTemplateOperationCompleted = AddressOf Me.OnAddVoiceTemplateOperationCompleted
            End If
            ' Returns immediately; the upload proceeds in the background and ends in
            ' OnAddVoiceTemplateOperationCompleted.
            Me.InvokeAsync("AddVoiceTemplate", New Object() {email, pwd, nSubjectID, nVoiceID, nBlob, nBlobsz}, Me.AddVoiceTemplateOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddVoiceTemplateOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no AddVoiceTemplateCompleted handler is attached.
            If (Not (Me.AddVoiceTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result stays at index 0 of Results, next to Error, Cancelled and
                ' UserState.
                RaiseEvent AddVoiceTemplateCompleted(Me, New AddVoiceTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteVoiceTemplates", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteVoiceTemplates(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Integer
            ' Sends only the credentials and the subject ID; the Integer at index 0 of the
            ' response is returned unchanged.
            Dim results() As Object = Me.Invoke("DeleteVoiceTemplates", New Object() {email, pwd, nSubjectID})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteVoiceTemplates(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The IAsyncResult must be handed to EndDeleteVoiceTemplates to collect the result or
            ' the error.
            Return Me.BeginInvoke("DeleteVoiceTemplates", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteVoiceTemplates(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Rethrows any fault from the delete call, so callers of the End method need the same
            ' error handling as for the blocking form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteVoiceTemplatesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Forwards with a Nothing userState.
            Me.DeleteVoiceTemplatesAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteVoiceTemplatesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Lazy one-time creation of the shared completion delegate, as for the other
            ' operations.
            If (Me.DeleteVoiceTemplatesOperationCompleted Is Nothing) Then
                Me.DeleteVoiceTemplatesOperationCompleted = AddressOf Me.OnDeleteVoiceTemplatesOperationCompleted
            End If
            ' Argument order must match DeleteVoiceTemplates' parameters.
            Me.InvokeAsync("DeleteVoiceTemplates", New Object() {email, pwd, nSubjectID}, Me.DeleteVoiceTemplatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteVoiceTemplatesOperationCompleted(ByVal arg As Object)
            ' No handler attached means the delete result is discarded.
            If (Not (Me.DeleteVoiceTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteVoiceTemplatesCompleted(Me, New DeleteVoiceTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllPhrases", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllPhrases(ByVal email As String, ByVal pwd As String, ByRef ds As System.Data.DataSet) As Boolean
            ' ds travels both ways: the DataSet passed in is serialized into the request, and the
            ' one from the response replaces it.
            Dim results() As Object = Me.Invoke("GetAllPhrases", New Object() {email, pwd, ds})
            ' Index 1 holds the first ByRef parameter from the response. Assigning it overwrites
            ' the caller's variable, so the DataSet passed in is not filled in place; the caller
            ' ends up holding the object built from the response.
            ds = CType(results(1),System.Data.DataSet)
            ' The Boolean return value stays at index 0, ahead of the out values.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllPhrases(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' ds is ByVal here, so the DataSet from the response reaches the caller only through
            ' EndGetAllPhrases.
            Return Me.BeginInvoke("GetAllPhrases", New Object() {email, pwd, ds}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllPhrases(ByVal asyncResult As System.IAsyncResult, ByRef ds As System.Data.DataSet) As Boolean
            ' Waits for the GetAllPhrases call and rethrows any error before the results are read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The ByRef parameter on the End method is how the Begin/End form hands back out
            ' values; index 1 matches the blocking call.
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllPhrasesAsync(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet)
            ' ds is ByVal in the Async form, so the returned DataSet never updates the caller's
            ' variable.
            Me.GetAllPhrasesAsync(email, pwd, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllPhrasesAsync(ByVal email As String, ByVal pwd As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetAllPhrasesOperationCompleted Is Nothing) Then
                Me.GetAllPhrasesOperationCompleted = AddressOf Me.OnGetAllPhrasesOperationCompleted
            End If
            ' The DataSet comes back inside the Results array that
            ' OnGetAllPhrasesOperationCompleted passes on.
            Me.InvokeAsync("GetAllPhrases", New Object() {email, pwd, ds}, Me.GetAllPhrasesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllPhrasesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllPhrasesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the Boolean at index 0 and the DataSet at index 1, in that order.
                RaiseEvent GetAllPhrasesCompleted(Me, New GetAllPhrasesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetVoiceEnrolledST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVoiceEnrolledST(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef ds As System.Data.DataSet) As Boolean
            ' Same in/out pattern as GetAllPhrases, with nSubjectID added ahead of ds in the
            ' request.
            Dim results() As Object = Me.Invoke("GetVoiceEnrolledST", New Object() {email, pwd, nSubjectID, ds})
            ' The response's DataSet replaces whatever ds held before the call.
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetVoiceEnrolledST(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' ds is sent but not updated here; use EndGetVoiceEnrolledST to obtain the returned
            ' DataSet.
            Return Me.BeginInvoke("GetVoiceEnrolledST", New Object() {email, pwd, nSubjectID, ds}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetVoiceEnrolledST(ByVal asyncResult As System.IAsyncResult, ByRef ds As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 is the returned DataSet, written back through the ByRef parameter.
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVoiceEnrolledSTAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.GetVoiceEnrolledSTAsync(email, pwd, nSubjectID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVoiceEnrolledSTAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created once and shared by every GetVoiceEnrolledSTAsync call on
            ' this instance.
            If (Me.GetVoiceEnrolledSTOperationCompleted Is Nothing) Then
                Me.GetVoiceEnrolledSTOperationCompleted = AddressOf Me.OnGetVoiceEnrolledSTOperationCompleted
            End If
            ' Because ds is ByVal, the returned DataSet is available only from the Completed
            ' event's Results.
            Me.InvokeAsync("GetVoiceEnrolledST", New Object() {email, pwd, nSubjectID, ds}, Me.GetVoiceEnrolledSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVoiceEnrolledSTOperationCompleted(ByVal arg As Object)
            ' No attached GetVoiceEnrolledSTCompleted handler means the response is dropped.
            If (Not (Me.GetVoiceEnrolledSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVoiceEnrolledSTCompleted(Me, New GetVoiceEnrolledSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetOfficers", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOfficers(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData is in/out like ds in GetAllPhrases: it is sent with the credentials and then
            ' replaced from the response.
            Dim results() As Object = Me.Invoke("GetOfficers", New Object() {email, pwd, dsData})
            ' Assigning results(1) swaps the caller's dsData for the DataSet built from the
            ' response.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOfficers(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here; EndGetOfficers delivers the returned DataSet.
            Return Me.BeginInvoke("GetOfficers", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOfficers(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 is the returned DataSet; index 0 is the Boolean result read on the next
            ' line.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.GetOfficersAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOfficersAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' One-time creation of the completion delegate shared by all GetOfficersAsync calls.
            If (Me.GetOfficersOperationCompleted Is Nothing) Then
                Me.GetOfficersOperationCompleted = AddressOf Me.OnGetOfficersOperationCompleted
            End If
            ' The returned DataSet comes back only through the Completed event, since dsData is
            ' ByVal here.
            Me.InvokeAsync("GetOfficers", New Object() {email, pwd, dsData}, Me.GetOfficersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOfficersOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when GetOfficersCompleted has no handlers.
            If (Not (Me.GetOfficersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOfficersCompleted(Me, New GetOfficersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Get2HrBACOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get2HrBACOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByRef n2hr As Integer) As Boolean
            ' n2hr is in/out: its current value is sent and then replaced by results(1). For
            ' example, calling with n2hr = 0 and receiving the results {True, 2} sets n2hr to 2
            ' and returns True.
            Dim results() As Object = Me.Invoke("Get2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr})
            ' The cast to Integer reads the first ByRef value from the response; the caller's
            ' argument is overwritten.
            n2hr = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGet2HrBACOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' n2hr is ByVal here and only sent; EndGet2HrBACOption returns the updated value.
            Return Me.BeginInvoke("Get2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGet2HrBACOption(ByVal asyncResult As System.IAsyncResult, ByRef n2hr As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the returned value back through the ByRef parameter, just as the blocking
            ' form does.
            n2hr = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Get2HrBACOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer)
            ' Forwards with a Nothing userState.
            Me.Get2HrBACOptionAsync(email, pwd, nID, nTypeID, n2hr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Get2HrBACOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer, ByVal userState As Object)
            ' Lazily creates the delegate shared by every Get2HrBACOptionAsync call.
            If (Me.Get2HrBACOptionOperationCompleted Is Nothing) Then
                Me.Get2HrBACOptionOperationCompleted = AddressOf Me.OnGet2HrBACOptionOperationCompleted
            End If
            ' The caller's n2hr is not updated in the Async form; the new value sits at index 1 of
            ' Results in the Completed event.
            Me.InvokeAsync("Get2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr}, Me.Get2HrBACOptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGet2HrBACOptionOperationCompleted(ByVal arg As Object)
            ' Without a Get2HrBACOptionCompleted handler the returned value is lost.
            If (Not (Me.Get2HrBACOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Get2HrBACOptionCompleted(Me, New Get2HrBACOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Update2HrBACOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update2HrBACOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer) As Boolean
            ' Takes the same arguments as Get2HrBACOption, but n2hr travels one way only and no
            ' out value is read back.
            Dim results() As Object = Me.Invoke("Update2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr})
            ' Only the Boolean at index 0 is read from the response.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdate2HrBACOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument array as Update2HrBACOption; pass the result to EndUpdate2HrBACOption.
            Return Me.BeginInvoke("Update2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdate2HrBACOption(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows any error from the asynchronous update.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Update2HrBACOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer)
            ' Forwards with a Nothing userState.
            Me.Update2HrBACOptionAsync(email, pwd, nID, nTypeID, n2hr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Update2HrBACOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal n2hr As Integer, ByVal userState As Object)
            ' Created once and reused by every Update2HrBACOptionAsync call on this instance.
            If (Me.Update2HrBACOptionOperationCompleted Is Nothing) Then
                Me.Update2HrBACOptionOperationCompleted = AddressOf Me.OnUpdate2HrBACOptionOperationCompleted
            End If
            ' Returns at once; completion is reported through
            ' OnUpdate2HrBACOptionOperationCompleted.
            Me.InvokeAsync("Update2HrBACOption", New Object() {email, pwd, nID, nTypeID, n2hr}, Me.Update2HrBACOptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdate2HrBACOptionOperationCompleted(ByVal arg As Object)
            ' If no Update2HrBACOptionCompleted handler is attached, the outcome, including
            ' failure, goes unreported.
            If (Not (Me.Update2HrBACOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds only the Boolean at index 0 for this operation.
                RaiseEvent Update2HrBACOptionCompleted(Me, New Update2HrBACOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
