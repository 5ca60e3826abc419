' Sends SOAP requests to a remote upload service. Each call packs the email, pwd and per-operation
' values into an object array and passes it to the inherited SoapHttpClientProtocol. The base
' class returns the response as an array: element 0 is the return value and later elements are
' ByRef outputs. Each operation can be reached three ways: a blocking call, a Begin/End pair built
' on IAsyncResult, and an event-based Async call. The Async call routes through a cached delegate
' field to a private handler that raises a Completed event. With Option Strict Off, this file
' allows late binding and implicit narrowing, though every result here is unpacked with explicit
' CType.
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
        Public Overloads Sub RebootErrorAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal userState As Object)
            ' The completion delegate is created on the first RebootErrorAsync call and reused
            ' afterwards, so all later calls for this operation share one delegate instance.
            If (Me.RebootErrorOperationCompleted Is Nothing) Then
                Me.RebootErrorOperationCompleted = AddressOf Me.OnRebootErrorOperationCompleted
            End If
            ' InvokeAsync returns immediately. The base class looks up the operation by the string
            ' "RebootError", so that string must match a synchronous method carrying the SOAP
            ' attribute, and the array order must match its parameter list. The result is posted
            ' back through the synchronization context current at the call, so in a UI application
            ' the event is raised on the UI thread. userState identifies this call, for example to
            ' CancelAsync.
            Me.InvokeAsync("RebootError", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject}, Me.RebootErrorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this with an InvokeCompletedEventArgs once the request finishes,
        ''' fails or is cancelled.
        ''' </summary>
        Private Sub OnRebootErrorOperationCompleted(ByVal arg As Object)
            ' RebootErrorCompletedEvent is the hidden backing field Visual Basic creates for the
            ' RebootErrorCompleted event. When no handler is attached it is Nothing, and the
            ' outcome, including any error, is dropped without notice.
            If (Not (Me.RebootErrorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation has no return value, so only Error, Cancelled and UserState are
                ' forwarded in a plain AsyncCompletedEventArgs. A server fault reaches the handler
                ' through Error instead of being thrown.
                RaiseEvent RebootErrorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/RebootErrorMsg", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RebootErrorMsg(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal ErrMsg As String)
            ' Blocks until the response arrives and discards the result array, because the
            ' operation has neither a return value nor ByRef parameters. A SOAP fault or transport
            ' failure is thrown out of Invoke to the caller.
            Me.Invoke("RebootErrorMsg", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject, ErrMsg})
        End Sub
        
        '''<remarks/>
        Public Function BeginRebootErrorMsg(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal ErrMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request and returns at once. The callback may run on a thread-pool
            ' thread. The returned IAsyncResult must be handed to EndRebootErrorMsg to observe
            ' completion and any exception.
            Return Me.BeginInvoke("RebootErrorMsg", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject, ErrMsg}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndRebootErrorMsg(ByVal asyncResult As System.IAsyncResult)
            ' Waits if the request is still running and rethrows any fault raised during the call;
            ' there is no value to return.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RebootErrorMsgAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal ErrMsg As String)
            ' Passes Nothing as userState, so a handler cannot tell several concurrent
            ' RebootErrorMsg calls apart by their state.
            Me.RebootErrorMsgAsync(email, pwd, nType, nDeviceID, nSubjectID, Subject, ErrMsg, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RebootErrorMsgAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal ErrMsg As String, ByVal userState As Object)
            ' Lazily binds OnRebootErrorMsgOperationCompleted the same way as RebootErrorAsync,
            ' keeping one delegate per proxy instance.
            If (Me.RebootErrorMsgOperationCompleted Is Nothing) Then
                Me.RebootErrorMsgOperationCompleted = AddressOf Me.OnRebootErrorMsgOperationCompleted
            End If
            ' Sends the same seven values as the blocking RebootErrorMsg, in the same order, with
            ' ErrMsg last.
            Me.InvokeAsync("RebootErrorMsg", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject, ErrMsg}, Me.RebootErrorMsgOperationCompleted, userState)
        End Sub
        
        Private Sub OnRebootErrorMsgOperationCompleted(ByVal arg As Object)
            If (Not (Me.RebootErrorMsgCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with RebootError, the event carries no result data; only the error,
                ' cancellation flag and caller state reach the handler.
                RaiseEvent RebootErrorMsgCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateMissedEmailOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMissedEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer) As <System.Xml.Serialization.XmlElementAttribute("UpdateMissedEmailOptionResult")> Boolean
            ' The five values are sent as child elements of a wrapper element named after the
            ' operation (Wrapped, Literal), in the order of the method's parameter list. The reply
            ' array holds a single element, the Boolean result.
            Dim results() As Object = Me.Invoke("UpdateMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail})
            ' If the result element came back as Nothing, CType yields False instead of throwing,
            ' so False can mean either a negative answer or an empty element.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateMissedEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nBACEmail is only an input here; this operation returns nothing through it.
            Return Me.BeginInvoke("UpdateMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateMissedEmailOption(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Must receive the IAsyncResult from BeginUpdateMissedEmailOption. Index 0 holds the
            ' same Boolean the blocking call returns.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateMissedEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer)
            ' Delegates to the full overload with Nothing as userState.
            Me.UpdateMissedEmailOptionAsync(email, pwd, nID, nTypeID, nBACEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateMissedEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal userState As Object)
            ' Creates the shared completion delegate on first use only.
            If (Me.UpdateMissedEmailOptionOperationCompleted Is Nothing) Then
                Me.UpdateMissedEmailOptionOperationCompleted = AddressOf Me.OnUpdateMissedEmailOptionOperationCompleted
            End If
            ' The request is serialized from the same five values as the blocking call, so a
            ' change to that method's parameters must be mirrored here.
            Me.InvokeAsync("UpdateMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, Me.UpdateMissedEmailOptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMissedEmailOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateMissedEmailOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the whole Results array to UpdateMissedEmailOptionCompletedEventArgs, so
                ' a handler can read the Boolean back. The reboot and alert events cannot offer
                ' this.
                RaiseEvent UpdateMissedEmailOptionCompleted(Me, New UpdateMissedEmailOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetMissedEmailOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMissedEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByRef nBACEmail As Integer) As <System.Xml.Serialization.XmlElementAttribute("GetMissedEmailOptionResult")> Boolean
            ' nBACEmail is ByRef. Its current value is sent in the request, and the server's value
            ' comes back as the second response element. For example, a reply with result True and
            ' option 1 gives results = {True, 1}, so nBACEmail becomes 1 and the function returns
            ' True.
            Dim results() As Object = Me.Invoke("GetMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail})
            ' The caller's variable is overwritten even when the function goes on to return False;
            ' a Nothing element converts to 0.
            nBACEmail = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetMissedEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Here nBACEmail is ByVal, so the caller's variable is not updated by this call. The
            ' returned value can only be read later through EndGetMissedEmailOption.
            Return Me.BeginInvoke("GetMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetMissedEmailOption(ByVal asyncResult As System.IAsyncResult, ByRef nBACEmail As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks in the same order as the blocking call: index 1 is the returned option value
            ' and index 0 is the Boolean result.
            nBACEmail = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMissedEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer)
            ' The Async overloads also take nBACEmail ByVal. Its returned value reaches a handler
            ' only through the Results array given to GetMissedEmailOptionCompletedEventArgs.
            Me.GetMissedEmailOptionAsync(email, pwd, nID, nTypeID, nBACEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMissedEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal userState As Object)
            If (Me.GetMissedEmailOptionOperationCompleted Is Nothing) Then
                Me.GetMissedEmailOptionOperationCompleted = AddressOf Me.OnGetMissedEmailOptionOperationCompleted
            End If
            ' The outgoing array has the same five-element shape as the blocking call, so the base
            ' class can serialize it against that method's signature.
            Me.InvokeAsync("GetMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, Me.GetMissedEmailOptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMissedEmailOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMissedEmailOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries both the Boolean and the returned nBACEmail, at indexes 0 and 1.
                RaiseEvent GetMissedEmailOptionCompleted(Me, New GetMissedEmailOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UnAssignWatch", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnAssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String) As <System.Xml.Serialization.XmlElementAttribute("UnAssignWatchResult")> Boolean
            ' UnitID is sent as a string while nSubjectID is an Integer. Swapping them in the
            ' array would not match the method signature used for serialization.
            Dim results() As Object = Me.Invoke("UnAssignWatch", New Object() {email, pwd, nSubjectID, UnitID})
            ' Returns the server's Boolean; a Nothing element becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUnAssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns immediately. The caller must keep the IAsyncResult for EndUnAssignWatch.
            Return Me.BeginInvoke("UnAssignWatch", New Object() {email, pwd, nSubjectID, UnitID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUnAssignWatch(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Rethrows any fault from the request before the Boolean is read.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UnAssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String)
            ' Uses Nothing as userState.
            Me.UnAssignWatchAsync(email, pwd, nSubjectID, UnitID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UnAssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal userState As Object)
            ' The delegate field is filled once and then shared by every UnAssignWatchAsync call
            ' on this proxy.
            If (Me.UnAssignWatchOperationCompleted Is Nothing) Then
                Me.UnAssignWatchOperationCompleted = AddressOf Me.OnUnAssignWatchOperationCompleted
            End If
            ' Completion is routed to OnUnAssignWatchOperationCompleted through the cached
            ' delegate.
            Me.InvokeAsync("UnAssignWatch", New Object() {email, pwd, nSubjectID, UnitID}, Me.UnAssignWatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnAssignWatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.UnAssignWatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached; the Results array, with the Boolean at
                ' index 0, goes to UnAssignWatchCompletedEventArgs.
                RaiseEvent UnAssignWatchCompleted(Me, New UnAssignWatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetWatchAssignments", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWatchAssignments(ByVal email As String, ByVal pwd As String, ByRef data As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetWatchAssignmentsResult")> Boolean
            ' The DataSet currently in data, which may be Nothing, is serialized into the request.
            ' The DataSet at index 1 of the reply then replaces it.
            Dim results() As Object = Me.Invoke("GetWatchAssignments", New Object() {email, pwd, data})
            ' The caller's variable is pointed at the DataSet read from the response. Rows in the
            ' DataSet passed in are not merged into it, and a Nothing element leaves data as
            ' Nothing.
            data = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetWatchAssignments(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' data is ByVal here. The reply DataSet is obtained only by passing a ByRef variable
            ' to EndGetWatchAssignments.
            Return Me.BeginInvoke("GetWatchAssignments", New Object() {email, pwd, data}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetWatchAssignments(ByVal asyncResult As System.IAsyncResult, ByRef data As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unpacking as the blocking call: the DataSet comes first and the Boolean is
            ' returned after.
            data = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetWatchAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet)
            ' Uses Nothing as userState.
            Me.GetWatchAssignmentsAsync(email, pwd, data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetWatchAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet, ByVal userState As Object)
            ' Creates the shared completion delegate on first use.
            If (Me.GetWatchAssignmentsOperationCompleted Is Nothing) Then
                Me.GetWatchAssignmentsOperationCompleted = AddressOf Me.OnGetWatchAssignmentsOperationCompleted
            End If
            ' The DataSet passed in is serialized with the request. The reply DataSet travels back
            ' inside the Results array given to the event arguments.
            Me.InvokeAsync("GetWatchAssignments", New Object() {email, pwd, data}, Me.GetWatchAssignmentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWatchAssignmentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWatchAssignmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' GetWatchAssignmentsCompletedEventArgs receives both the Boolean and the returned
                ' DataSet through Results.
                RaiseEvent GetWatchAssignmentsCompleted(Me, New GetWatchAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/RandomUARequired", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RandomUARequired(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nsubjectid As Integer, ByVal Subject As String, ByVal strDate As String) As <System.Xml.Serialization.XmlElementAttribute("RandomUARequiredResult")> Boolean
            ' strDate is sent as plain text, so its format is whatever the caller builds; nothing
            ' on this side parses or checks it.
            Dim results() As Object = Me.Invoke("RandomUARequired", New Object() {email, pwd, nDeviceID, nsubjectid, Subject, strDate})
            ' Only the Boolean result comes back; none of the six inputs are ByRef.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginRandomUARequired(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nsubjectid As Integer, ByVal Subject As String, ByVal strDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts RandomUARequired without waiting; the callback fires on completion.
            Return Me.BeginInvoke("RandomUARequired", New Object() {email, pwd, nDeviceID, nsubjectid, Subject, strDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndRandomUARequired(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Must be paired with the IAsyncResult from BeginRandomUARequired and rethrows any
            ' fault from the call.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RandomUARequiredAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nsubjectid As Integer, ByVal Subject As String, ByVal strDate As String)
            ' Uses Nothing as userState.
            Me.RandomUARequiredAsync(email, pwd, nDeviceID, nsubjectid, Subject, strDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RandomUARequiredAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nsubjectid As Integer, ByVal Subject As String, ByVal strDate As String, ByVal userState As Object)
            ' The delegate field is filled once per proxy instance.
            If (Me.RandomUARequiredOperationCompleted Is Nothing) Then
                Me.RandomUARequiredOperationCompleted = AddressOf Me.OnRandomUARequiredOperationCompleted
            End If
            ' The parameter order, with the device ID before the subject ID, must stay identical
            ' to the blocking RandomUARequired.
            Me.InvokeAsync("RandomUARequired", New Object() {email, pwd, nDeviceID, nsubjectid, Subject, strDate}, Me.RandomUARequiredOperationCompleted, userState)
        End Sub
        
        Private Sub OnRandomUARequiredOperationCompleted(ByVal arg As Object)
            If (Not (Me.RandomUARequiredCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, holding the Boolean at index 0, goes to
                ' RandomUARequiredCompletedEventArgs.
                RaiseEvent RandomUARequiredCompleted(Me, New RandomUARequiredCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AlertMsg", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AlertMsg(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nType As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal Tag As String)
            ' The method is not marked one-way, so Invoke still waits for the HTTP response and
            ' throws on a fault, even though the operation returns nothing.
            Me.Invoke("AlertMsg", New Object() {email, pwd, nDeviceID, nType, nSubjectID, Subject, Tag})
        End Sub
        
        '''<remarks/>
        Public Function BeginAlertMsg(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nType As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal Tag As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once. EndAlertMsg must be called to surface any exception.
            Return Me.BeginInvoke("AlertMsg", New Object() {email, pwd, nDeviceID, nType, nSubjectID, Subject, Tag}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndAlertMsg(ByVal asyncResult As System.IAsyncResult)
            ' Blocks until completion if needed; only errors come out of this call.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AlertMsgAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nType As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal Tag As String)
            ' Uses Nothing as userState.
            Me.AlertMsgAsync(email, pwd, nDeviceID, nType, nSubjectID, Subject, Tag, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AlertMsgAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nType As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal Tag As String, ByVal userState As Object)
            ' Creates the shared completion delegate on first use.
            If (Me.AlertMsgOperationCompleted Is Nothing) Then
                Me.AlertMsgOperationCompleted = AddressOf Me.OnAlertMsgOperationCompleted
            End If
            ' Sends the seven values in the same order as the blocking AlertMsg, with nDeviceID
            ' before nType, which differs from the reboot operations.
            Me.InvokeAsync("AlertMsg", New Object() {email, pwd, nDeviceID, nType, nSubjectID, Subject, Tag}, Me.AlertMsgOperationCompleted, userState)
        End Sub
        
        Private Sub OnAlertMsgOperationCompleted(ByVal arg As Object)
            If (Not (Me.AlertMsgCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result data exists, so the handler gets only the error, cancellation flag and
                ' caller state.
                RaiseEvent AlertMsgCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetBreathalyzers", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBreathalyzers(ByVal email As String, ByVal pwd As String, ByRef data As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("GetBreathalyzersResult")> Boolean
            ' Same shape as GetWatchAssignments: data goes out with the request and is replaced
            ' from the reply.
            Dim results() As Object = Me.Invoke("GetBreathalyzers", New Object() {email, pwd, data})
            ' Replaces the caller's reference with the reply DataSet at index 1, which may be
            ' Nothing.
            data = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetBreathalyzers(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' data is sent as an input only; the reply DataSet must be collected through
            ' EndGetBreathalyzers.
            Return Me.BeginInvoke("GetBreathalyzers", New Object() {email, pwd, data}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetBreathalyzers(ByVal asyncResult As System.IAsyncResult, ByRef data As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 is the DataSet and index 0 the Boolean, matching the blocking call.
            data = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBreathalyzersAsync(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet)
            ' Uses Nothing as userState.
            Me.GetBreathalyzersAsync(email, pwd, data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBreathalyzersAsync(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet, ByVal userState As Object)
            ' The delegate field is shared by all GetBreathalyzersAsync calls on this proxy.
            If (Me.GetBreathalyzersOperationCompleted Is Nothing) Then
                Me.GetBreathalyzersOperationCompleted = AddressOf Me.OnGetBreathalyzersOperationCompleted
            End If
            ' Completion is routed to OnGetBreathalyzersOperationCompleted.
            Me.InvokeAsync("GetBreathalyzers", New Object() {email, pwd, data}, Me.GetBreathalyzersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBreathalyzersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBreathalyzersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the Boolean and the reply DataSet to
                ' GetBreathalyzersCompletedEventArgs.
                RaiseEvent GetBreathalyzersCompleted(Me, New GetBreathalyzersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ChangeAssociation", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeAssociation(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nChildID As Integer) As <System.Xml.Serialization.XmlElementAttribute("ChangeAssociationResult")> Boolean
            ' Sends the device ID and child ID as two Integers after the credentials and returns
            ' the server's Boolean.
            Dim results() As Object = Me.Invoke("ChangeAssociation", New Object() {email, pwd, nDeviceID, nChildID})
            ' A Nothing result element converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginChangeAssociation(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nChildID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request without waiting; the IAsyncResult goes to EndChangeAssociation.
            Return Me.BeginInvoke("ChangeAssociation", New Object() {email, pwd, nDeviceID, nChildID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndChangeAssociation(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Rethrows any fault, then unpacks the Boolean at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ChangeAssociationAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nChildID As Integer)
            ' Uses Nothing as userState.
            Me.ChangeAssociationAsync(email, pwd, nDeviceID, nChildID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ChangeAssociationAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nChildID As Integer, ByVal userState As Object)
            ' Creates the shared completion delegate on first use.
            If (Me.ChangeAssociationOperationCompleted Is Nothing) Then
                Me.ChangeAssociationOperationCompleted = AddressOf Me.OnChangeAssociationOperationCompleted
            End If
            ' Sends the same four values as the blocking ChangeAssociation, in the same order.
            Me.InvokeAsync("ChangeAssociation", New Object() {email, pwd, nDeviceID, nChildID}, Me.ChangeAssociationOperationCompleted, userState)
        End Sub
        
        Private Sub OnChangeAssociationOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChangeAssociationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, with the Boolean at index 0, goes to
                ' ChangeAssociationCompletedEventArgs when a handler is attached.
                RaiseEvent ChangeAssociationCompleted(Me, New ChangeAssociationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ChangeActivation", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeActivation(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As <System.Xml.Serialization.XmlElementAttribute("ChangeActivationResult")> Boolean
            ' Sends only the device ID beside the credentials. The Boolean result is the single
            ' response element.
            Dim results() As Object = Me.Invoke("ChangeActivation", New Object() {email, pwd, nDeviceID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginChangeActivation(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once; when the response arrives, the callback receives the IAsyncResult
            ' together with asyncState.
            Return Me.BeginInvoke("ChangeActivation", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function
        
    End Class
    
End Namespace
