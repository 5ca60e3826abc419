' Client-side SOAP proxy members that call a remote upload web service to read and set email
' notification options, upload device logs, report reboot errors, manage watch assignments and
' send a RandomUARequired notice. Each operation has a blocking call and a Begin/End pair, and
' most also have event-based Async overloads. Those overloads complete through a private handler
' that raises a Completed event. Every form passes the same ordered argument array, credentials
' first, to the base class's Invoke, BeginInvoke or InvokeAsync under the operation's name. The
' return value is read from element 0 of the result array and any ByRef value from element 1. The
' Async path creates one callback delegate per operation on first use and keeps it in a field for
' later calls.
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
        ''' The attribute binds this method to a document/literal wrapped SOAP operation, so the
        ''' request element holds the five arguments as child elements in the order of the array
        ''' below. The Begin and Async variants name the same operation and rely on this metadata.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateBACEmailOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateBACEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer) As Boolean
            ' Invoke blocks until the response arrives; a SOAP fault or transport failure is
            ' thrown here as an exception rather than returned as False.
            Dim results() As Object = Me.Invoke("UpdateBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail})
            ' Element 0 of the result array is the operation's return value, and a False from the
            ' service is passed through unchanged, so callers must both check the result and catch
            ' exceptions.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same call without blocking; the callback runs when the response is ready, and
        ''' asyncState travels in the returned IAsyncResult to EndUpdateBACEmailOption.
        ''' </summary>
        Public Function BeginUpdateBACEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, callback, asyncState)
        End Function
        
        Public Function EndUpdateBACEmailOption(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running and rethrows any error raised during
            ' it, so each Begin call needs a matching End call to observe the result or the
            ' failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateBACEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer)
            ' Passing Nothing as userState means the Completed handler gets no caller token to
            ' tell overlapping calls apart.
            Me.UpdateBACEmailOptionAsync(email, pwd, nID, nTypeID, nBACEmail, Nothing)
        End Sub
        
        Public Overloads Sub UpdateBACEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal userState As Object)
            ' The delegate is created on first use and stored, so later calls reuse the same
            ' callback instead of allocating a new one each time.
            If (Me.UpdateBACEmailOptionOperationCompleted Is Nothing) Then
                Me.UpdateBACEmailOptionOperationCompleted = AddressOf Me.OnUpdateBACEmailOptionOperationCompleted
            End If
            ' InvokeAsync returns at once. When the response arrives it calls the cached delegate
            ' with an InvokeCompletedEventArgs, posted through the synchronization context
            ' captured at this call, so a UI caller's handler runs on its own thread.
            Me.InvokeAsync("UpdateBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, Me.UpdateBACEmailOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the Async path; it turns the base class's generic arguments into
        ''' the operation's typed event arguments.
        ''' </summary>
        Private Sub OnUpdateBACEmailOptionOperationCompleted(ByVal arg As Object)
            ' Testing the event's backing field skips building the event args when no handler is
            ' attached.
            If (Not (Me.UpdateBACEmailOptionCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync handing this callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw result array is handed on unread, together with the error and
                ' cancellation flags, so a handler must check Error before reading the result.
                RaiseEvent UpdateBACEmailOptionCompleted(Me, New UpdateBACEmailOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped binding as UpdateBACEmailOption, except that nBACEmail is ByRef, which
        ''' makes it an element of both the request and the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetBACEmailOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBACEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByRef nBACEmail As Integer) As Boolean
            ' The caller's current nBACEmail is sent with the request as well, because a ByRef
            ' parameter is serialized as input too.
            Dim results() As Object = Me.Invoke("GetBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail})
            ' Output values follow the return value in the result array. For example, a response
            ' of True with nBACEmail 1 gives results {True, 1}, which sets the caller's variable
            ' to 1 and returns True.
            nBACEmail = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Here nBACEmail is taken by value, so only the starting value is sent; the returned value
        ''' is collected later by EndGetBACEmailOption.
        ''' </summary>
        Public Function BeginGetBACEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, callback, asyncState)
        End Function
        
        Public Function EndGetBACEmailOption(ByVal asyncResult As System.IAsyncResult, ByRef nBACEmail As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the same two result slots as the blocking form, after EndInvoke has waited for
            ' the call or rethrown its error.
            nBACEmail = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetBACEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer)
            Me.GetBACEmailOptionAsync(email, pwd, nID, nTypeID, nBACEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Async form cannot write back to a caller variable; the returned nBACEmail reaches
        ''' handlers only through the result array inside GetBACEmailOptionCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetBACEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal userState As Object)
            If (Me.GetBACEmailOptionOperationCompleted Is Nothing) Then
                Me.GetBACEmailOptionOperationCompleted = AddressOf Me.OnGetBACEmailOptionOperationCompleted
            End If
            ' Argument order matches the blocking form; a different order would put values under
            ' the wrong element names.
            Me.InvokeAsync("GetBACEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, Me.GetBACEmailOptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBACEmailOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBACEmailOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read both the Boolean result and the returned option value from these
                ' args, since no ByRef assignment happens on this path.
                RaiseEvent GetBACEmailOptionCompleted(Me, New GetBACEmailOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' logdata is marked base64Binary, so the serializer writes the whole byte array as a
        ''' single base64 text element inside the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/LoadSTHomeLogRequest", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadSTHomeLogRequest(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nDofW As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal logdata() As Byte) As Boolean
            ' The encoded log is about four thirds of its raw size; a 3000-byte logdata becomes
            ' 4000 characters of base64 in the request body.
            Dim results() As Object = Me.Invoke("LoadSTHomeLogRequest", New Object() {email, pwd, nDeviceID, nDofW, logdata})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginLoadSTHomeLogRequest(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nDofW As Integer, ByVal logdata() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Passes the same five values in the same order as the blocking form, and the call is
            ' started before the log has been sent.
            Return Me.BeginInvoke("LoadSTHomeLogRequest", New Object() {email, pwd, nDeviceID, nDofW, logdata}, callback, asyncState)
        End Function
        
        Public Function EndLoadSTHomeLogRequest(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The Boolean from the service is the only outcome reported besides exceptions;
            ' nothing about the stored log comes back.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub LoadSTHomeLogRequestAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nDofW As Integer, ByVal logdata() As Byte)
            Me.LoadSTHomeLogRequestAsync(email, pwd, nDeviceID, nDofW, logdata, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each call starts its own upload; userState is the only thing that links a
        ''' LoadSTHomeLogRequestCompleted event back to the log it belongs to.
        ''' </summary>
        Public Overloads Sub LoadSTHomeLogRequestAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nDofW As Integer, ByVal logdata() As Byte, ByVal userState As Object)
            If (Me.LoadSTHomeLogRequestOperationCompleted Is Nothing) Then
                Me.LoadSTHomeLogRequestOperationCompleted = AddressOf Me.OnLoadSTHomeLogRequestOperationCompleted
            End If
            Me.InvokeAsync("LoadSTHomeLogRequest", New Object() {email, pwd, nDeviceID, nDofW, logdata}, Me.LoadSTHomeLogRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoadSTHomeLogRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadSTHomeLogRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the result array so that handlers can read the Boolean
                ' outcome once Error has been checked.
                RaiseEvent LoadSTHomeLogRequestCompleted(Me, New LoadSTHomeLogRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declared as a Sub, so the response carries no return value, yet Invoke still waits for
        ''' the reply and throws on a fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/RebootError", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RebootError(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String)
            ' The result array from Invoke is discarded because it holds nothing to read.
            Me.Invoke("RebootError", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject})
        End Sub
        
        Public Function BeginRebootError(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RebootError", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject}, callback, asyncState)
        End Function
        
        Public Sub EndRebootError(ByVal asyncResult As System.IAsyncResult)
            ' EndInvoke is called only to wait for completion and to rethrow any error from the
            ' call.
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub RebootErrorAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String)
            Me.RebootErrorAsync(email, pwd, nType, nDeviceID, nSubjectID, Subject, Nothing)
        End Sub
        
        Public Overloads Sub RebootErrorAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal userState As Object)
            If (Me.RebootErrorOperationCompleted Is Nothing) Then
                Me.RebootErrorOperationCompleted = AddressOf Me.OnRebootErrorOperationCompleted
            End If
            ' Subject is a string sent as typed; no formatting or length check happens before it
            ' is serialized.
            Me.InvokeAsync("RebootError", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject}, Me.RebootErrorOperationCompleted, userState)
        End Sub
        
        Private Sub OnRebootErrorOperationCompleted(ByVal arg As Object)
            If (Not (Me.RebootErrorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to carry, a plain AsyncCompletedEventArgs is raised, so handlers
                ' see only Error, Cancelled and UserState.
                RaiseEvent RebootErrorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from RebootError only by ErrMsg, which is sent as the seventh element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/RebootErrorMsg", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RebootErrorMsg(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal ErrMsg As String)
            ' ErrMsg must stay last in this array to match the parameter order the attribute binds
            ' to the request element.
            Me.Invoke("RebootErrorMsg", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject, ErrMsg})
        End Sub
        
        Public Function BeginRebootErrorMsg(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal ErrMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RebootErrorMsg", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject, ErrMsg}, callback, asyncState)
        End Function
        
        Public Sub EndRebootErrorMsg(ByVal asyncResult As System.IAsyncResult)
            ' As with EndRebootError, this call only waits for the reply and surfaces a failure as
            ' an exception.
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub RebootErrorMsgAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal ErrMsg As String)
            Me.RebootErrorMsgAsync(email, pwd, nType, nDeviceID, nSubjectID, Subject, ErrMsg, Nothing)
        End Sub
        
        Public Overloads Sub RebootErrorMsgAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal Subject As String, ByVal ErrMsg As String, ByVal userState As Object)
            If (Me.RebootErrorMsgOperationCompleted Is Nothing) Then
                Me.RebootErrorMsgOperationCompleted = AddressOf Me.OnRebootErrorMsgOperationCompleted
            End If
            ' The seven-element array is built anew for each call, so the values are taken at the
            ' moment the call is made.
            Me.InvokeAsync("RebootErrorMsg", New Object() {email, pwd, nType, nDeviceID, nSubjectID, Subject, ErrMsg}, Me.RebootErrorMsgOperationCompleted, userState)
        End Sub
        
        Private Sub OnRebootErrorMsgOperationCompleted(ByVal arg As Object)
            If (Not (Me.RebootErrorMsgCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like RebootErrorCompleted, this event carries no result, only completion status.
                RaiseEvent RebootErrorMsgCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameter names become request element names, so this operation sends its option value
        ''' in an element named nBACEmail; renaming the parameter would change the XML the service
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateMissedEmailOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMissedEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer) As Boolean
            ' Result element 0 holds the service's Boolean outcome for the update.
            Dim results() As Object = Me.Invoke("UpdateMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdateMissedEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, callback, asyncState)
        End Function
        
        Public Function EndUpdateMissedEmailOption(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateMissedEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer)
            Me.UpdateMissedEmailOptionAsync(email, pwd, nID, nTypeID, nBACEmail, Nothing)
        End Sub
        
        Public Overloads Sub UpdateMissedEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal userState As Object)
            If (Me.UpdateMissedEmailOptionOperationCompleted Is Nothing) Then
                Me.UpdateMissedEmailOptionOperationCompleted = AddressOf Me.OnUpdateMissedEmailOptionOperationCompleted
            End If
            ' Shares its argument order with the blocking form and with GetMissedEmailOption,
            ' apart from the ByRef difference on the last value.
            Me.InvokeAsync("UpdateMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, Me.UpdateMissedEmailOptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMissedEmailOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateMissedEmailOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateMissedEmailOptionCompleted(Me, New UpdateMissedEmailOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors GetBACEmailOption under a different operation name; the ByRef nBACEmail is both
        ''' sent and read back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetMissedEmailOption", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMissedEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByRef nBACEmail As Integer) As Boolean
            Dim results() As Object = Me.Invoke("GetMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail})
            ' The returned option value sits at element 1, right after the Boolean return value.
            nBACEmail = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetMissedEmailOption(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the starting nBACEmail is sent here; EndGetMissedEmailOption reads the returned
            ' one.
            Return Me.BeginInvoke("GetMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, callback, asyncState)
        End Function
        
        Public Function EndGetMissedEmailOption(ByVal asyncResult As System.IAsyncResult, ByRef nBACEmail As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The caller's variable is overwritten only after EndInvoke returns without throwing.
            nBACEmail = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetMissedEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer)
            Me.GetMissedEmailOptionAsync(email, pwd, nID, nTypeID, nBACEmail, Nothing)
        End Sub
        
        Public Overloads Sub GetMissedEmailOptionAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal nTypeID As Integer, ByVal nBACEmail As Integer, ByVal userState As Object)
            If (Me.GetMissedEmailOptionOperationCompleted Is Nothing) Then
                Me.GetMissedEmailOptionOperationCompleted = AddressOf Me.OnGetMissedEmailOptionOperationCompleted
            End If
            Me.InvokeAsync("GetMissedEmailOption", New Object() {email, pwd, nID, nTypeID, nBACEmail}, Me.GetMissedEmailOptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMissedEmailOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMissedEmailOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the returned option value from the result array inside
                ' GetMissedEmailOptionCompletedEventArgs.
                RaiseEvent GetMissedEmailOptionCompleted(Me, New GetMissedEmailOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UnitID is sent as a string and nSubjectID as an integer, in the order shown.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UnAssignWatch", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnAssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String) As Boolean
            ' The Boolean result is the service's answer for the unassignment; a fault is thrown
            ' instead of being turned into False.
            Dim results() As Object = Me.Invoke("UnAssignWatch", New Object() {email, pwd, nSubjectID, UnitID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUnAssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UnAssignWatch", New Object() {email, pwd, nSubjectID, UnitID}, callback, asyncState)
        End Function
        
        Public Function EndUnAssignWatch(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UnAssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String)
            Me.UnAssignWatchAsync(email, pwd, nSubjectID, UnitID, Nothing)
        End Sub
        
        Public Overloads Sub UnAssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal userState As Object)
            If (Me.UnAssignWatchOperationCompleted Is Nothing) Then
                Me.UnAssignWatchOperationCompleted = AddressOf Me.OnUnAssignWatchOperationCompleted
            End If
            ' Four values, credentials first, in the same order as the blocking form.
            Me.InvokeAsync("UnAssignWatch", New Object() {email, pwd, nSubjectID, UnitID}, Me.UnAssignWatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnAssignWatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.UnAssignWatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UnAssignWatchCompleted(Me, New UnAssignWatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' data is ByRef: any DataSet passed in is serialized into the request, and the DataSet
        ''' from the response replaces the caller's reference instead of being merged into it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetWatchAssignments", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWatchAssignments(ByVal email As String, ByVal pwd As String, ByRef data As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("GetWatchAssignments", New Object() {email, pwd, data})
            ' If the response holds no DataSet, CType of Nothing leaves data as Nothing, so
            ' callers should test it before use.
            data = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Begin form can only send data; the returned DataSet reaches the caller through
        ''' EndGetWatchAssignments.
        ''' </summary>
        Public Function BeginGetWatchAssignments(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWatchAssignments", New Object() {email, pwd, data}, callback, asyncState)
        End Function
        
        Public Function EndGetWatchAssignments(ByVal asyncResult As System.IAsyncResult, ByRef data As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Replaces the caller's DataSet reference with the one from the response, once
            ' EndInvoke has completed without error.
            data = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetWatchAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet)
            Me.GetWatchAssignmentsAsync(email, pwd, data, Nothing)
        End Sub
        
        Public Overloads Sub GetWatchAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal data As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetWatchAssignmentsOperationCompleted Is Nothing) Then
                Me.GetWatchAssignmentsOperationCompleted = AddressOf Me.OnGetWatchAssignmentsOperationCompleted
            End If
            ' Passing an empty DataSet here still puts it into the request body, since it is part
            ' of the argument array.
            Me.InvokeAsync("GetWatchAssignments", New Object() {email, pwd, data}, Me.GetWatchAssignmentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWatchAssignmentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWatchAssignmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the returned DataSet from the result array inside
                ' GetWatchAssignmentsCompletedEventArgs, not from the data argument they passed.
                RaiseEvent GetWatchAssignmentsCompleted(Me, New GetWatchAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' strDate is a String, so the service receives whatever date text the caller formats; no
        ''' conversion or validation happens here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/RandomUARequired", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RandomUARequired(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nsubjectid As Integer, ByVal Subject As String, ByVal strDate As String) As Boolean
            ' Six values in fixed order; Subject and strDate are the two string elements following
            ' the two integer IDs.
            Dim results() As Object = Me.Invoke("RandomUARequired", New Object() {email, pwd, nDeviceID, nsubjectid, Subject, strDate})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginRandomUARequired(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nsubjectid As Integer, ByVal Subject As String, ByVal strDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same six values as the blocking form; EndRandomUARequired must be called
            ' on the returned IAsyncResult to get the outcome.
            Return Me.BeginInvoke("RandomUARequired", New Object() {email, pwd, nDeviceID, nsubjectid, Subject, strDate}, callback, asyncState)
        End Function
        
        Public Function EndRandomUARequired(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits for the reply and rethrows any failure before element 0 is read as
            ' the Boolean outcome.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
