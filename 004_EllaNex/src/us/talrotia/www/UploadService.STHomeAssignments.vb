' Client-side SOAP proxy calls that create, change, remove and read per-device home assignments on
' a remote upload web service. Each operation appears in up to three calling styles built on
' SoapHttpClientProtocol. Synchronous methods call Invoke and block until the reply arrives.
' Begin/End pairs follow the IAsyncResult pattern, and End must receive the IAsyncResult that
' Begin returned. The ...Async overloads follow the event-based pattern: a cached callback field
' routes completion into a private handler that raises a typed Completed event. Every call sends
' email and pwd as ordinary parameters, and each reply is an object array with the Boolean result
' at element 0 and any ByRef outputs after it, in declaration order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Function BeginAddSTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke returns without waiting for the reply. The framework serializes the
            ' array by position against the metadata of the method named by the string, not by
            ' variable name, so the values must follow the operation's parameter order. The
            ' callback runs once a reply or failure is available, and asyncState comes back
            ' through the returned IAsyncResult.
            Return Me.BeginInvoke("AddSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, bSilentTest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddSTHomeAssignment3(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke blocks if the request is still running and rethrows any fault or transport
            ' error from it, so failures surface here rather than in BeginAddSTHomeAssignment3.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 of the reply array holds the operation's return value. This operation has
            ' no ByRef outputs, so no other element is read. True here is the service's answer,
            ' not a local check.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean)
            ' Passing Nothing as userState means handlers get Nothing in UserState and cannot use
            ' it to tell overlapping calls of this operation apart.
            Me.AddSTHomeAssignment3Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, bSilentTest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal bSilentTest As Boolean, ByVal userState As Object)
            ' The completion callback is created on first use and kept in a field, so later calls
            ' of this operation reuse the same delegate instead of building a new one each time.
            If (Me.AddSTHomeAssignment3OperationCompleted Is Nothing) Then
                Me.AddSTHomeAssignment3OperationCompleted = AddressOf Me.OnAddSTHomeAssignment3OperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context, so the stored callback,
            ' and with it the Completed event, is posted back to that context rather than run on
            ' the I/O thread. In a forms application, that context is the UI thread.
            Me.InvokeAsync("AddSTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, nType, bSilentTest}, Me.AddSTHomeAssignment3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs built by the base class when the asynchronous
        ''' request ends, whether it succeeded, failed or was cancelled, and turns them into the
        ''' operation-specific event arguments.
        ''' </summary>
        Private Sub OnAddSTHomeAssignment3OperationCompleted(ByVal arg As Object)
            ' AddSTHomeAssignment3CompletedEvent is the hidden backing delegate that Visual Basic
            ' generates for the AddSTHomeAssignment3Completed event. It is Nothing when no handler
            ' is attached, and then the outcome, including any error, goes nowhere.
            If (Not (Me.AddSTHomeAssignment3CompletedEvent) Is Nothing) Then
                ' The direct cast assumes the state object passed back by InvokeAsync is
                ' InvokeCompletedEventArgs; any other type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. Handlers should
                ' look at Error and Cancelled before trusting Results, which may not hold a reply
                ' when the request failed.
                RaiseEvent AddSTHomeAssignment3Completed(Me, New AddSTHomeAssignment3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String) As Boolean
            ' Invoke serializes the seven values as a wrapped document-literal request and blocks
            ' until the reply arrives. A service fault surfaces as a SoapException and a transport
            ' failure as a WebException, rather than as a False return.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone})
            ' The caller gets only True or False back; there is no detail beyond the Boolean about
            ' why the service refused a change.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifySTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument order as ModifySTHomeAssignment above. The operation name string ties
            ' this asynchronous start to that method's SOAP action and namespaces, so renaming one
            ' without the other breaks the call at run time.
            Return Me.BeginInvoke("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifySTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String)
            ' Delegates to the full overload with Nothing as userState, with the same effect on
            ' UserState as the add variant.
            Me.ModifySTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal userState As Object)
            If (Me.ModifySTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignmentOperationCompleted = AddressOf Me.OnModifySTHomeAssignmentOperationCompleted
            End If
            ' The callback field must be set before this call. With a Nothing callback, the
            ' request would finish without reaching OnModifySTHomeAssignmentOperationCompleted,
            ' and no Completed event would fire.
            Me.InvokeAsync("ModifySTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone}, Me.ModifySTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnModifySTHomeAssignmentOperationCompleted(ByVal arg As Object)
            ' The subscriber check comes before the cast and allocation, so when nothing listens,
            ' no event arguments are built at all.
            If (Not (Me.ModifySTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTHomeAssignmentCompleted(Me, New ModifySTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer) As Boolean
            ' ModifySTHomeAssignment2 adds nMode as an eighth value. The service tells the
            ' variants apart by operation name, so the name string must not be swapped even though
            ' the first seven values are the same.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifySTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' In the IAsyncResult route, completion arrives through callback on a thread the
            ' framework chooses, not through the ModifySTHomeAssignment2Completed event. Code that
            ' needs the UI thread must marshal back itself.
            Return Me.BeginInvoke("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifySTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer)
            Me.ModifySTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal userState As Object)
            If (Me.ModifySTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignment2OperationCompleted = AddressOf Me.OnModifySTHomeAssignment2OperationCompleted
            End If
            Me.InvokeAsync("ModifySTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode}, Me.ModifySTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        Private Sub OnModifySTHomeAssignment2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTHomeAssignment2Completed(Me, New ModifySTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifySTHomeAssignment3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifySTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal bSilentTest As Boolean) As Boolean
            ' bSilentTest goes out as the ninth value, straight after nMode, because this variant
            ' has no nType. AddSTHomeAssignment3 instead sends ten values, with nType between
            ' nMode and bSilentTest.
            Dim results() As Object = Me.Invoke("ModifySTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, bSilentTest})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginModifySTHomeAssignment3(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifySTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, bSilentTest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifySTHomeAssignment3(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal bSilentTest As Boolean)
            Me.ModifySTHomeAssignment3Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, bSilentTest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifySTHomeAssignment3Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal TimeZone As String, ByVal nMode As Integer, ByVal bSilentTest As Boolean, ByVal userState As Object)
            If (Me.ModifySTHomeAssignment3OperationCompleted Is Nothing) Then
                Me.ModifySTHomeAssignment3OperationCompleted = AddressOf Me.OnModifySTHomeAssignment3OperationCompleted
            End If
            ' No value comes back to the caller here. The Boolean outcome reaches code only
            ' through ModifySTHomeAssignment3Completed, so without a handler the result is never
            ' seen.
            Me.InvokeAsync("ModifySTHomeAssignment3", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, TimeZone, nMode, bSilentTest}, Me.ModifySTHomeAssignment3OperationCompleted, userState)
        End Sub
        
        Private Sub OnModifySTHomeAssignment3OperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifySTHomeAssignment3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifySTHomeAssignment3Completed(Me, New ModifySTHomeAssignment3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            ' The request carries only email, pwd and nDeviceID; DeleteSTHomeAssignment2 below
            ' adds nMode and nType to the same kind of call.
            Dim results() As Object = Me.Invoke("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteSTHomeAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.DeleteSTHomeAssignmentAsync(email, pwd, nDeviceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            If (Me.DeleteSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteSTHomeAssignmentOperationCompleted = AddressOf Me.OnDeleteSTHomeAssignmentOperationCompleted
            End If
            Me.InvokeAsync("DeleteSTHomeAssignment", New Object() {email, pwd, nDeviceID}, Me.DeleteSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSTHomeAssignmentCompleted(Me, New DeleteSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteSTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer) As Boolean
            ' The five values sit at array positions 0 (email) through 4 (nType). The Boolean
            ' reply is again read from results(0), since this operation has no ByRef outputs.
            Dim results() As Object = Me.Invoke("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Argument order must match DeleteSTHomeAssignment2 exactly; swapping nMode and nType
            ' would not fail to compile, because both are Integer, but would send each value under
            ' the other's element.
            Return Me.BeginInvoke("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer)
            Me.DeleteSTHomeAssignment2Async(email, pwd, nDeviceID, nMode, nType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            If (Me.DeleteSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.DeleteSTHomeAssignment2OperationCompleted = AddressOf Me.OnDeleteSTHomeAssignment2OperationCompleted
            End If
            ' As with the other event-based calls, the Boolean reaches callers only through
            ' DeleteSTHomeAssignment2Completed.
            Me.InvokeAsync("DeleteSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nMode, nType}, Me.DeleteSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSTHomeAssignment2OperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSTHomeAssignment2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSTHomeAssignment2Completed(Me, New DeleteSTHomeAssignment2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String) As Boolean
            ' ByRef parameters are serialized in the request with their current contents as well
            ' as read back from the reply, so whatever the caller holds in them is transmitted
            ' before being overwritten below.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID})
            ' The reply array puts the return value first, then the five in/out values in
            ' declaration order. For a reply holding True, 7, 2, 900 and two strings, nSubjectID
            ' becomes 7, nSchedule 2, nTime 900, and the strings land in Assigned and SubjectID.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            ' If an element is Nothing, CType leaves a String output as Nothing but turns an
            ' Integer output into 0.
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            ' The outputs are written before the Boolean is returned, so a caller gets them even
            ' when the service answers False. If Invoke throws, none of the ByRef variables is
            ' changed.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTHomeAssignment(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form takes the in/out values ByVal, because the request needs only their
            ' current contents. The returned values are recovered later through the ByRef
            ' parameters of EndGetSTHomeAssignment.
            Return Me.BeginInvoke("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTHomeAssignment(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String) As Boolean
            ' Reads the same index layout as the synchronous method; if EndInvoke throws, none of
            ' the ByRef outputs is assigned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String)
            Me.GetSTHomeAssignmentAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal userState As Object)
            If (Me.GetSTHomeAssignmentOperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignmentOperationCompleted = AddressOf Me.OnGetSTHomeAssignmentOperationCompleted
            End If
            ' This Sub has no ByRef parameters to write back, so event-based callers reach the
            ' returned values only inside the GetSTHomeAssignmentCompleted handler, via the event
            ' arguments.
            Me.InvokeAsync("GetSTHomeAssignment", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID}, Me.GetSTHomeAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSTHomeAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSTHomeAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is the whole reply array, with element 0 the Boolean and
                ' elements 1 to 5 the outputs, passed on to GetSTHomeAssignmentCompletedEventArgs
                ' without unpacking here.
                RaiseEvent GetSTHomeAssignmentCompleted(Me, New GetSTHomeAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeAssignment2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer) As Boolean
            ' Ten values go out, and the reply array has eight elements: 0 Boolean, 1 nSubjectID,
            ' 2 nSchedule, 3 nTime, 4 Assigned, 5 SubjectID, 6 nMode, 7 nType.
            Dim results() As Object = Me.Invoke("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType})
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            ' nMode and nType are both sent and received. The caller's values are transmitted,
            ' then replaced by the service's values from indexes 6 and 7.
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSTHomeAssignment2(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSTHomeAssignment2(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef Assigned As String, ByRef SubjectID As String, ByRef nMode As Integer, ByRef nType As Integer) As Boolean
            ' Blocks until the reply is in if the operation has not yet finished, then fills all
            ' seven ByRef outputs from indexes 1 to 7 before returning element 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            Assigned = CType(results(4),String)
            SubjectID = CType(results(5),String)
            nMode = CType(results(6),Integer)
            nType = CType(results(7),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer)
            Me.GetSTHomeAssignment2Async(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSTHomeAssignment2Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal Assigned As String, ByVal SubjectID As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal userState As Object)
            If (Me.GetSTHomeAssignment2OperationCompleted Is Nothing) Then
                Me.GetSTHomeAssignment2OperationCompleted = AddressOf Me.OnGetSTHomeAssignment2OperationCompleted
            End If
            ' Completion runs through GetSTHomeAssignment2OperationCompleted, set just above on
            ' first use. The Results array given to that callback is the only way the eight reply
            ' values reach event-based callers.
            Me.InvokeAsync("GetSTHomeAssignment2", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, Assigned, SubjectID, nMode, nType}, Me.GetSTHomeAssignment2OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
