' Client-side proxy methods that call remote SOAP operations over HTTP, each sending an email and
' pwd pair before its own arguments. Most operations come in three calling styles. A blocking call
' uses Invoke and unpacks the returned object array. A Begin/End pair follows the IAsyncResult
' pattern, and the End call must receive the IAsyncResult from its matching Begin call. An
' event-based XxxAsync pair routes completion through a callback delegate, created on first use
' and then shared, to a private handler that raises the matching Completed event, and only when
' that event has subscribers. In every unpacking, results(0) is the Boolean return value and later
' elements fill the ByRef parameters in declaration order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completion handler sees Nothing in UserState and
        ''' cannot tell apart overlapping UpdateSTKiosk calls started through this overload.
        ''' </summary>
        Public Overloads Sub UpdateSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer)
            Me.UpdateSTKioskAsync(email, pwd, nSubjectID, nSTKiosk, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is queued; the outcome arrives later through the
        ''' UpdateSTKioskCompleted event rather than as a return value.
        ''' </summary>
        Public Overloads Sub UpdateSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer, ByVal userState As Object)
            ' The delegate is built only on the first call and reused afterwards, so every later
            ' call on this instance hands InvokeAsync the same callback object.
            If (Me.UpdateSTKioskOperationCompleted Is Nothing) Then
                Me.UpdateSTKioskOperationCompleted = AddressOf Me.OnUpdateSTKioskOperationCompleted
            End If
            ' InvokeAsync matches the array to the operation's parameters by position, so the
            ' order here must follow email, pwd, nSubjectID, nSTKiosk; a reordered array would
            ' send values under the wrong element names.
            Me.InvokeAsync("UpdateSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk}, Me.UpdateSTKioskOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the request finishes, with its InvokeCompletedEventArgs
        ''' passed as Object.
        ''' </summary>
        Private Sub OnUpdateSTKioskOperationCompleted(ByVal arg As Object)
            ' UpdateSTKioskCompletedEvent is the hidden field VB keeps for the
            ' UpdateSTKioskCompleted event and is Nothing when no handler is attached; in that
            ' case the result, any error and the cancel flag are dropped without notice.
            If (Not (Me.UpdateSTKioskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation's own
                ' event args type, so a handler can check Error or Cancelled before it reads the
                ' outcome.
                RaiseEvent UpdateSTKioskCompleted(Me, New UpdateSTKioskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document style with literal use and wrapped parameters means the request body is one
        ''' element named after the operation, holding one child element per parameter and no
        ''' SOAP-encoding type attributes; the first attribute argument becomes the SOAPAction
        ''' header of the HTTP POST.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTKiosk", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef nSTKiosk As Integer) As Boolean
            ' Invoke blocks until the reply arrives and throws on a SOAP fault or transport
            ' failure, so the unpacking below runs only after a successful reply; because nSTKiosk
            ' is ByRef, its current value is sent too.
            Dim results() As Object = Me.Invoke("GetSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk})
            ' Index 1 holds the server's nSTKiosk: a reply of {True, 4} sets the caller's variable
            ' to 4 and returns True. The variable is overwritten even when the Boolean is False.
            nSTKiosk = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' nSTKiosk is ByVal here because the Begin half can only send it; the value coming back is
        ''' read in EndGetSTKiosk.
        ''' </summary>
        Public Function BeginGetSTKiosk(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits if the reply has not yet arrived and rethrows any failure from the call,
        ''' so exceptions surface here and not in BeginGetSTKiosk.
        ''' </summary>
        Public Function EndGetSTKiosk(ByVal asyncResult As System.IAsyncResult, ByRef nSTKiosk As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same index mapping as the blocking GetSTKiosk, so both styles give the caller the
            ' same values.
            nSTKiosk = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, the same as the other single-token overloads.
        ''' </summary>
        Public Overloads Sub GetSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer)
            Me.GetSTKioskAsync(email, pwd, nSubjectID, nSTKiosk, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based GetSTKiosk; the server's nSTKiosk is not written back to any argument and
        ''' reaches the handler only inside the Results array given to GetSTKioskCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetSTKioskAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nSTKiosk As Integer, ByVal userState As Object)
            ' One-time delegate creation, so repeated GetSTKiosk calls share a single callback.
            If (Me.GetSTKioskOperationCompleted Is Nothing) Then
                Me.GetSTKioskOperationCompleted = AddressOf Me.OnGetSTKioskOperationCompleted
            End If
            ' The same four values are sent as in the blocking call; nSTKiosk goes as its current
            ' value because the operation treats it as both input and output.
            Me.InvokeAsync("GetSTKiosk", New Object() {email, pwd, nSubjectID, nSTKiosk}, Me.GetSTKioskOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays completion of GetSTKiosk to subscribers of GetSTKioskCompleted.
        ''' </summary>
        Private Sub OnGetSTKioskOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the reply, including any error, is discarded.
            If (Not (Me.GetSTKioskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTKioskCompleted(Me, New GetSTKioskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FingerScan is marked base64Binary, so the byte array travels as base64 text inside its
        ''' XML element in both directions. nDeviceID is ByVal, while FingerScan, nFinger and
        ''' nScanner are ByRef: they are sent and then replaced.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetFingerScan2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetFingerScan2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nDeviceID As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef FingerScan() As Byte, ByRef nFinger As Integer, ByRef nScanner As Integer) As Boolean
            ' Seven values in declaration order; the caller's current FingerScan, nFinger and
            ' nScanner go into the request as well.
            Dim results() As Object = Me.Invoke("GetFingerScan2", New Object() {email, pwd, nSubjectID, nDeviceID, FingerScan, nFinger, nScanner})
            ' The results layout is {return, FingerScan, nFinger, nScanner}: a reply of {True,
            ' bytes, 2, 1} sets FingerScan to those bytes, nFinger to 2 and nScanner to 1, then
            ' returns True. The caller's array reference is replaced, not filled in place.
            FingerScan = CType(results(1),Byte())
            nFinger = CType(results(2),Integer)
            nScanner = CType(results(3),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' All seven inputs are ByVal; the three output values are available only through
        ''' EndGetFingerScan2.
        ''' </summary>
        Public Function BeginGetFingerScan2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nDeviceID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetFingerScan2", New Object() {email, pwd, nSubjectID, nDeviceID, FingerScan, nFinger, nScanner}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the BeginGetFingerScan2 call completes, then fills its three ByRef
        ''' arguments from indexes 1 to 3 of the results.
        ''' </summary>
        Public Function EndGetFingerScan2(ByVal asyncResult As System.IAsyncResult, ByRef FingerScan() As Byte, ByRef nFinger As Integer, ByRef nScanner As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            FingerScan = CType(results(1),Byte())
            nFinger = CType(results(2),Integer)
            nScanner = CType(results(3),Integer)
            ' The Boolean is read last, after all output arguments are assigned, the same order as
            ' in the blocking method.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetFingerScan2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nDeviceID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer)
            Me.GetFingerScan2Async(email, pwd, nSubjectID, nDeviceID, FingerScan, nFinger, nScanner, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetFingerScan2 without blocking; the returned scan, finger and scanner values
        ''' reach the GetFingerScan2Completed handler through its event args, not through these
        ''' ByVal parameters.
        ''' </summary>
        Public Overloads Sub GetFingerScan2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nDeviceID As Integer, ByVal FingerScan() As Byte, ByVal nFinger As Integer, ByVal nScanner As Integer, ByVal userState As Object)
            ' The callback is created once per instance and reused.
            If (Me.GetFingerScan2OperationCompleted Is Nothing) Then
                Me.GetFingerScan2OperationCompleted = AddressOf Me.OnGetFingerScan2OperationCompleted
            End If
            ' The array order has to match the blocking GetFingerScan2 signature, since both name
            ' the same operation.
            Me.InvokeAsync("GetFingerScan2", New Object() {email, pwd, nSubjectID, nDeviceID, FingerScan, nFinger, nScanner}, Me.GetFingerScan2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the base class result in GetFingerScan2CompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnGetFingerScan2OperationCompleted(ByVal arg As Object)
            ' Skips creating the event args when nothing listens.
            If (Not (Me.GetFingerScan2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFingerScan2Completed(Me, New GetFingerScan2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the credentials and returns only a Boolean, so the results array has just one
        ''' element to read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeMissedEmails", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function STHomeMissedEmails(ByVal email As String, ByVal pwd As String) As Boolean
            ' A failed call throws here instead of returning False; False comes only from the
            ' service's own reply.
            Dim results() As Object = Me.Invoke("STHomeMissedEmails", New Object() {email, pwd})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half with just the two credential values plus the callback and its state.
        ''' </summary>
        Public Function BeginSTHomeMissedEmails(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STHomeMissedEmails", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pairs with BeginSTHomeMissedEmails; there are no ByRef outputs, only the Boolean at
        ''' index 0.
        ''' </summary>
        Public Function EndSTHomeMissedEmails(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub STHomeMissedEmailsAsync(ByVal email As String, ByVal pwd As String)
            Me.STHomeMissedEmailsAsync(email, pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form; the Boolean outcome is delivered through STHomeMissedEmailsCompleted.
        ''' </summary>
        Public Overloads Sub STHomeMissedEmailsAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Delegate built on first use and then shared by later calls.
            If (Me.STHomeMissedEmailsOperationCompleted Is Nothing) Then
                Me.STHomeMissedEmailsOperationCompleted = AddressOf Me.OnSTHomeMissedEmailsOperationCompleted
            End If
            Me.InvokeAsync("STHomeMissedEmails", New Object() {email, pwd}, Me.STHomeMissedEmailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises STHomeMissedEmailsCompleted with the outcome copied from the base class
        ''' arguments.
        ''' </summary>
        Private Sub OnSTHomeMissedEmailsOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.STHomeMissedEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent STHomeMissedEmailsCompleted(Me, New STHomeMissedEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the credentials and nSubjectID; the Boolean reply is the only outcome, with no
        ''' ByRef data coming back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteAllOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteAllOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            ' Three request values in the order email, pwd, nSubjectID.
            Dim results() As Object = Me.Invoke("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half taking the same three inputs as the blocking call.
        ''' </summary>
        Public Function BeginDeleteAllOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult from BeginDeleteAllOfficerAssignment; any failure of the
        ''' call is rethrown here.
        ''' </summary>
        Public Function EndDeleteAllOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteAllOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            Me.DeleteAllOfficerAssignmentAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; success or failure is reported through
        ''' DeleteAllOfficerAssignmentCompleted.
        ''' </summary>
        Public Overloads Sub DeleteAllOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' The delegate field is set only once for this instance.
            If (Me.DeleteAllOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteAllOfficerAssignmentOperationCompleted = AddressOf Me.OnDeleteAllOfficerAssignmentOperationCompleted
            End If
            Me.InvokeAsync("DeleteAllOfficerAssignment", New Object() {email, pwd, nSubjectID}, Me.DeleteAllOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the finished DeleteAllOfficerAssignment call to its event subscribers.
        ''' </summary>
        Private Sub OnDeleteAllOfficerAssignmentOperationCompleted(ByVal arg As Object)
            ' Returns without raising anything when the event has no handlers.
            If (Not (Me.DeleteAllOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteAllOfficerAssignmentCompleted(Me, New DeleteAllOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dsData is a ByRef DataSet that the serializer carries as schema plus data; the DataSet
        ''' the server returns replaces the caller's reference.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTDeletedAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSTDeletedAssignment(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Because dsData is ByRef, the caller's current DataSet is also sent in the request.
            Dim results() As Object = Me.Invoke("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData})
            ' The caller's variable now refers to the DataSet built from the reply, a different
            ' object, so anything held in the DataSet passed in is not part of it.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' dsData is ByVal here; the returned DataSet is read only in EndGetSTDeletedAssignment.
        ''' </summary>
        Public Function BeginGetSTDeletedAssignment(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks index 1 into dsData the same way as the blocking method, after waiting for the
        ''' call to finish.
        ''' </summary>
        Public Function EndGetSTDeletedAssignment(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSTDeletedAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTDeletedAssignmentAsync(email, pwd, UnitID, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form; the returned DataSet is not assigned to the dsData argument and
        ''' reaches the handler only through the event args.
        ''' </summary>
        Public Overloads Sub GetSTDeletedAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' One-time creation of the completion delegate.
            If (Me.GetSTDeletedAssignmentOperationCompleted Is Nothing) Then
                Me.GetSTDeletedAssignmentOperationCompleted = AddressOf Me.OnGetSTDeletedAssignmentOperationCompleted
            End If
            Me.InvokeAsync("GetSTDeletedAssignment", New Object() {email, pwd, UnitID, dsData}, Me.GetSTDeletedAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the finished GetSTDeletedAssignment call to subscribers of its Completed event.
        ''' </summary>
        Private Sub OnGetSTDeletedAssignmentOperationCompleted(ByVal arg As Object)
            ' No handlers means the reply and any error are ignored.
            If (Not (Me.GetSTDeletedAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTDeletedAssignmentCompleted(Me, New GetSTDeletedAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same DataSet exchange as GetSTDeletedAssignment but without a UnitID, so the request
        ''' carries three elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTAllDeletedAssignments", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSTAllDeletedAssignments(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' The caller's DataSet, passed ByRef, is sent along with the credentials.
            Dim results() As Object = Me.Invoke("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData})
            ' Index 1 is the DataSet from the reply; it replaces the caller's reference even when
            ' the Boolean at index 0 is False.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half sending email, pwd and the current DataSet.
        ''' </summary>
        Public Function BeginGetSTAllDeletedAssignments(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows any failure from the call; otherwise it fills dsData from index 1.
        ''' </summary>
        Public Function EndGetSTAllDeletedAssignments(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSTAllDeletedAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTAllDeletedAssignmentsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form whose DataSet result is delivered through
        ''' GetSTAllDeletedAssignmentsCompleted.
        ''' </summary>
        Public Overloads Sub GetSTAllDeletedAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created on first use and reused after that.
            If (Me.GetSTAllDeletedAssignmentsOperationCompleted Is Nothing) Then
                Me.GetSTAllDeletedAssignmentsOperationCompleted = AddressOf Me.OnGetSTAllDeletedAssignmentsOperationCompleted
            End If
            Me.InvokeAsync("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData}, Me.GetSTAllDeletedAssignmentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds GetSTAllDeletedAssignmentsCompletedEventArgs from the base class result for
        ''' subscribers.
        ''' </summary>
        Private Sub OnGetSTAllDeletedAssignmentsOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.GetSTAllDeletedAssignmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSTAllDeletedAssignmentsCompleted(Me, New GetSTAllDeletedAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the credentials and gets back only a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetDIErrors", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDIErrors(ByVal email As String, ByVal pwd As String) As Boolean
            ' Two request elements; a fault or network error throws instead of returning.
            Dim results() As Object = Me.Invoke("GetDIErrors", New Object() {email, pwd})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin half for GetDIErrors with no operation-specific inputs.
        ''' </summary>
        Public Function BeginGetDIErrors(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDIErrors", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the Begin call to finish and returns the Boolean at index 0.
        ''' </summary>
        Public Function EndGetDIErrors(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetDIErrorsAsync(ByVal email As String, ByVal pwd As String)
            Me.GetDIErrorsAsync(email, pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based GetDIErrors; the outcome arrives through GetDIErrorsCompleted.
        ''' </summary>
        Public Overloads Sub GetDIErrorsAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' The delegate is set once per instance.
            If (Me.GetDIErrorsOperationCompleted Is Nothing) Then
                Me.GetDIErrorsOperationCompleted = AddressOf Me.OnGetDIErrorsOperationCompleted
            End If
            Me.InvokeAsync("GetDIErrors", New Object() {email, pwd}, Me.GetDIErrorsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the completed GetDIErrors result on to subscribers.
        ''' </summary>
        Private Sub OnGetDIErrorsOperationCompleted(ByVal arg As Object)
            ' No handler means nothing is raised.
            If (Not (Me.GetDIErrorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDIErrorsCompleted(Me, New GetDIErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' TZone is a plain string sent ByVal; tzi is a ByRef byte array serialized as base64 text
        ''' both ways.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetTZI", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTZI(ByVal email As String, ByVal pwd As String, ByVal TZone As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef tzi() As Byte) As Boolean
            ' The caller's current tzi array is sent too, since it is ByRef.
            Dim results() As Object = Me.Invoke("GetTZI", New Object() {email, pwd, TZone, tzi})
            ' Index 1 is the returned byte array, which replaces the caller's tzi reference.
            tzi = CType(results(1),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' tzi is ByVal here; the bytes from the reply are read in EndGetTZI.
        ''' </summary>
        Public Function BeginGetTZI(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTZI", New Object() {email, pwd, TZone, tzi}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Fills tzi from index 1 after waiting for BeginGetTZI's call to finish.
        ''' </summary>
        Public Function EndGetTZI(ByVal asyncResult As System.IAsyncResult, ByRef tzi() As Byte) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            tzi = CType(results(1),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetTZIAsync(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte)
            Me.GetTZIAsync(email, pwd, TZone, tzi, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the returned bytes reach the GetTZICompleted handler through the
        ''' event args, not through tzi.
        ''' </summary>
        Public Overloads Sub GetTZIAsync(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte, ByVal userState As Object)
            ' Lazy, one-time delegate creation.
            If (Me.GetTZIOperationCompleted Is Nothing) Then
                Me.GetTZIOperationCompleted = AddressOf Me.OnGetTZIOperationCompleted
            End If
            Me.InvokeAsync("GetTZI", New Object() {email, pwd, TZone, tzi}, Me.GetTZIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTZICompleted with the outcome copied from the base class arguments.
        ''' </summary>
        Private Sub OnGetTZIOperationCompleted(ByVal arg As Object)
            ' Does nothing when the event has no handlers.
            If (Not (Me.GetTZICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTZICompleted(Me, New GetTZICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' nSubjectID is ByRef only here and in EndReportBug, so the server can hand back a value
        ''' that replaces the caller's. Uploaddate is a String, so the service receives whatever
        ''' text the caller formatted; no date conversion happens in this method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ReportBug", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ReportBug(ByVal email As String, ByVal pwd As String, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String) As Boolean
            ' Six values in declaration order, with nSubjectID sent at its current value.
            Dim results() As Object = Me.Invoke("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug})
            ' For example, sending nSubjectID 0 and receiving {True, 57} leaves the caller's
            ' variable at 57 and returns True.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' All inputs are ByVal; any nSubjectID coming back is read through EndReportBug.
        ''' </summary>
        Public Function BeginReportBug(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Writes the server's nSubjectID from index 1 into the ByRef argument, matching the
        ''' blocking ReportBug.
        ''' </summary>
        Public Function EndReportBug(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ReportBugAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String)
            Me.ReportBugAsync(email, pwd, nSubjectID, UnitID, Uploaddate, Bug, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based ReportBug; the nSubjectID from the reply is available to the handler only
        ''' through the event args.
        ''' </summary>
        Public Overloads Sub ReportBugAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String, ByVal userState As Object)
            ' The callback is created on the first call and shared by later ones.
            If (Me.ReportBugOperationCompleted Is Nothing) Then
                Me.ReportBugOperationCompleted = AddressOf Me.OnReportBugOperationCompleted
            End If
            Me.InvokeAsync("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug}, Me.ReportBugOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the finished ReportBug call to subscribers of ReportBugCompleted.
        ''' </summary>
        Private Sub OnReportBugOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome and any error are discarded.
            If (Not (Me.ReportBugCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReportBugCompleted(Me, New ReportBugCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
