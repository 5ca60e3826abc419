' Calls the operations of a SOAP web service over HTTP and hands their replies back in typed form.
' Each operation offers three ways to call it: a blocking method built on Invoke, a Begin/End pair
' built on BeginInvoke and EndInvoke, and an event-based Async method that passes a cached
' completion delegate to InvokeAsync, whose private handler raises a Completed event. Every reply
' arrives as an object array with the return value in slot 0 and the ByRef values after it, in the
' order they are declared. The AsyncCompletedEventArgs subclasses at the end expose those same
' slots as read-only properties for event handlers.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost

    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completes a pending asynchronous call. The IAsyncResult must be the one returned when
        ''' the call was started. EndInvoke blocks until the reply arrives and rethrows any
        ''' exception raised during the call, so the array indexing below runs only on a successful
        ''' reply.
        ''' </summary>
        Public Function EndGetSTAllDeletedAssignments(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 1 holds the DataSet sent back for the ByRef parameter and slot 0 the Boolean
            ' outcome. Swapping the indexes would make CType throw an InvalidCastException.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This overload passes Nothing as userState, so the completion event's UserState is
        ''' Nothing and the call cannot be told apart from others by its state object.
        ''' </summary>
        Public Overloads Sub GetSTAllDeletedAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTAllDeletedAssignmentsAsync(email, pwd, dsData, Nothing)
        End Sub

        ''' <summary>
        ''' The completion delegate is created on the first use and kept in a field, so later calls
        ''' reuse the same delegate instead of building a new one each time.
        ''' </summary>
        Public Overloads Sub GetSTAllDeletedAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetSTAllDeletedAssignmentsOperationCompleted Is Nothing) Then
                Me.GetSTAllDeletedAssignmentsOperationCompleted = AddressOf Me.OnGetSTAllDeletedAssignmentsOperationCompleted
            End If
            ' The argument array must match the service's parameter order. dsData is sent in the
            ' request, while the reply's copy reaches the caller only through the Completed
            ' event's arguments.
            Me.InvokeAsync("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData}, Me.GetSTAllDeletedAssignmentsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when InvokeAsync finishes. arg is the InvokeCompletedEventArgs produced by the base
        ''' class, so the cast below relies on that contract.
        ''' </summary>
        Private Sub OnGetSTAllDeletedAssignmentsOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing delegate first, so no event arguments are built when no
            ' handler is attached; in that case the reply is dropped.
            If (Not (Me.GetSTAllDeletedAssignmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. A handler that
                ' reads a result from the new arguments gets the exception, or a cancellation
                ' error, instead of data when the call did not succeed.
                RaiseEvent GetSTAllDeletedAssignmentsCompleted(Me, New GetSTAllDeletedAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Document/literal with wrapped parameters means the request is one element named after
        ''' the operation, with one child element per argument. Renaming or reordering these
        ''' parameters changes the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifyBaseline", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifyBaseline(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal bAccept As Boolean, ByRef nc As Integer) As Boolean
            ' nc is sent with its current value and then overwritten from the reply, so callers
            ' must pass a variable and cannot expect it to keep its old value.
            Dim results() As Object = Me.Invoke("ModifyBaseline", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, bAccept, nc})
            ' Example: a reply array of {True, 3} sets nc to 3 and makes the method return True.
            nc = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' nc is ByVal here because it only feeds the request. The value returned by the server is
        ''' collected through EndModifyBaseline.
        ''' </summary>
        Public Function BeginModifyBaseline(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal bAccept As Boolean, ByVal nc As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifyBaseline", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, bAccept, nc}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Pairs with BeginModifyBaseline. It blocks until the reply arrives, rethrows any call
        ''' failure, then copies slot 1 into nc.
        ''' </summary>
        Public Function EndModifyBaseline(ByVal asyncResult As System.IAsyncResult, ByRef nc As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nc = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This overload forwards with a Nothing userState, so the ModifyBaselineCompleted event
        ''' cannot tell this call apart from others by its state.
        ''' </summary>
        Public Overloads Sub ModifyBaselineAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal bAccept As Boolean, ByVal nc As Integer)
            Me.ModifyBaselineAsync(email, pwd, nSubjectID, TM, HRM, HRD, TD, bAccept, nc, Nothing)
        End Sub

        ''' <summary>
        ''' nc is sent ByVal. The server's returned value is available only through the
        ''' ModifyBaselineCompleted event's arguments.
        ''' </summary>
        Public Overloads Sub ModifyBaselineAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal bAccept As Boolean, ByVal nc As Integer, ByVal userState As Object)
            If (Me.ModifyBaselineOperationCompleted Is Nothing) Then
                Me.ModifyBaselineOperationCompleted = AddressOf Me.OnModifyBaselineOperationCompleted
            End If
            Me.InvokeAsync("ModifyBaseline", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, bAccept, nc}, Me.ModifyBaselineOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Skips building event arguments when nothing is subscribed to ModifyBaselineCompleted.
        ''' </summary>
        Private Sub OnModifyBaselineOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifyBaselineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifyBaselineCompleted(Me, New ModifyBaselineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same shape as ModifyBaseline, with an extra Double TOTAL placed after TD. The request
        ''' therefore has ten arguments, and nc is the last one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ModifyBaseline2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifyBaseline2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal TOTAL As Double, ByVal bAccept As Boolean, ByRef nc As Integer) As Boolean
            ' The array order must match the wrapped element order the service expects, with TOTAL
            ' before bAccept.
            Dim results() As Object = Me.Invoke("ModifyBaseline2", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, TOTAL, bAccept, nc})
            ' The reply still has nc in slot 1 and the Boolean in slot 0, because only ByRef
            ' values follow the return value in the array.
            nc = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' nc is ByVal because its returned value is read through EndModifyBaseline2, not through
        ''' this call.
        ''' </summary>
        Public Function BeginModifyBaseline2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal TOTAL As Double, ByVal bAccept As Boolean, ByVal nc As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifyBaseline2", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, TOTAL, bAccept, nc}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Blocks on the pending call, rethrows its failure if any, then copies slot 1 into nc and
        ''' returns slot 0.
        ''' </summary>
        Public Function EndModifyBaseline2(ByVal asyncResult As System.IAsyncResult, ByRef nc As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nc = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ModifyBaseline2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal TOTAL As Double, ByVal bAccept As Boolean, ByVal nc As Integer)
            Me.ModifyBaseline2Async(email, pwd, nSubjectID, TM, HRM, HRD, TD, TOTAL, bAccept, nc, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate on first use and starts the call. The result is delivered
        ''' through ModifyBaseline2Completed.
        ''' </summary>
        Public Overloads Sub ModifyBaseline2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal TOTAL As Double, ByVal bAccept As Boolean, ByVal nc As Integer, ByVal userState As Object)
            If (Me.ModifyBaseline2OperationCompleted Is Nothing) Then
                Me.ModifyBaseline2OperationCompleted = AddressOf Me.OnModifyBaseline2OperationCompleted
            End If
            Me.InvokeAsync("ModifyBaseline2", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, TOTAL, bAccept, nc}, Me.ModifyBaseline2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The event is raised only when at least one handler is attached; otherwise the reply is
        ''' discarded.
        ''' </summary>
        Private Sub OnModifyBaseline2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifyBaseline2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifyBaseline2Completed(Me, New ModifyBaseline2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GetDIErrors has no ByRef parameters, so its reply carries only the Boolean return in
        ''' slot 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetDIErrors", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDIErrors(ByVal email As String, ByVal pwd As String) As Boolean
            ' The arguments are sent in the order email, pwd, matching the service's parameter
            ' list.
            Dim results() As Object = Me.Invoke("GetDIErrors", New Object() {email, pwd})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Starts the call without blocking; callback and asyncState are passed to BeginInvoke
        ''' unchanged.
        ''' </summary>
        Public Function BeginGetDIErrors(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDIErrors", New Object() {email, pwd}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Only slot 0 is read because there are no out values.
        ''' </summary>
        Public Function EndGetDIErrors(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetDIErrorsAsync(ByVal email As String, ByVal pwd As String)
            Me.GetDIErrorsAsync(email, pwd, Nothing)
        End Sub

        ''' <summary>
        ''' The completion delegate is created once and reused for later GetDIErrorsAsync calls on
        ''' the same instance.
        ''' </summary>
        Public Overloads Sub GetDIErrorsAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            If (Me.GetDIErrorsOperationCompleted Is Nothing) Then
                Me.GetDIErrorsOperationCompleted = AddressOf Me.OnGetDIErrorsOperationCompleted
            End If
            Me.InvokeAsync("GetDIErrors", New Object() {email, pwd}, Me.GetDIErrorsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Builds GetDIErrorsCompletedEventArgs only when a handler is subscribed.
        ''' </summary>
        Private Sub OnGetDIErrorsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDIErrorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDIErrorsCompleted(Me, New GetDIErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' tzi is marked base64Binary, so the byte array travels as a single base64 text element.
        ''' It is sent with its current contents and replaced from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetTZI", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTZI(ByVal email As String, ByVal pwd As String, ByVal TZone As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef tzi() As Byte) As Boolean
            Dim results() As Object = Me.Invoke("GetTZI", New Object() {email, pwd, TZone, tzi})
            ' Assigns the reply's array to the caller's variable instead of filling the existing
            ' array. Other references to the old array therefore keep the old bytes.
            tzi = CType(results(1),Byte())
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' tzi is ByVal here because it only feeds the request. The returned bytes come back
        ''' through EndGetTZI.
        ''' </summary>
        Public Function BeginGetTZI(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTZI", New Object() {email, pwd, TZone, tzi}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Reads slot 1 as a Byte array and slot 0 as the Boolean. A reply with different types in
        ''' those slots throws an InvalidCastException.
        ''' </summary>
        Public Function EndGetTZI(ByVal asyncResult As System.IAsyncResult, ByRef tzi() As Byte) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            tzi = CType(results(1),Byte())
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetTZIAsync(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte)
            Me.GetTZIAsync(email, pwd, TZone, tzi, Nothing)
        End Sub

        ''' <summary>
        ''' The returned bytes reach the caller only through GetTZICompleted's event arguments.
        ''' </summary>
        Public Overloads Sub GetTZIAsync(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte, ByVal userState As Object)
            If (Me.GetTZIOperationCompleted Is Nothing) Then
                Me.GetTZIOperationCompleted = AddressOf Me.OnGetTZIOperationCompleted
            End If
            Me.InvokeAsync("GetTZI", New Object() {email, pwd, TZone, tzi}, Me.GetTZIOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises GetTZICompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetTZIOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTZICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTZICompleted(Me, New GetTZICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' nSubjectID is ByRef, so the server may send back a different subject number than the one
        ''' sent. UnitID, Uploaddate and Bug are only sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ReportBug", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportBug(ByVal email As String, ByVal pwd As String, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String) As Boolean
            Dim results() As Object = Me.Invoke("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug})
            ' Slot 1 is the returned nSubjectID, which overwrites the caller's variable after a
            ' successful call.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' nSubjectID is ByVal here. The value returned by the server is recovered through
        ''' EndReportBug.
        ''' </summary>
        Public Function BeginReportBug(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Blocks until the reply arrives, rethrows any call failure, then writes slot 1 into
        ''' nSubjectID.
        ''' </summary>
        Public Function EndReportBug(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ReportBugAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String)
            Me.ReportBugAsync(email, pwd, nSubjectID, UnitID, Uploaddate, Bug, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate on first use, then queues the six arguments in the
        ''' service's order.
        ''' </summary>
        Public Overloads Sub ReportBugAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String, ByVal userState As Object)
            If (Me.ReportBugOperationCompleted Is Nothing) Then
                Me.ReportBugOperationCompleted = AddressOf Me.OnReportBugOperationCompleted
            End If
            Me.InvokeAsync("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug}, Me.ReportBugOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Builds ReportBugCompletedEventArgs only when ReportBugCompleted has a handler.
        ''' </summary>
        Private Sub OnReportBugOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReportBugCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReportBugCompleted(Me, New ReportBugCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards unchanged to the base class, which cancels a pending InvokeAsync call that was
        ''' started with the same userState object. That call then completes with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Returns True only for a URL whose host matches the local host name, compared without
        ''' regard to case, and whose port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL returns False before the Uri constructor sees it. Other malformed or
            ' relative strings still reach the constructor and throw UriFormatException.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: a local-host URL on port 8080 gives True. A URL without an explicit port
            ' takes its scheme's default, which is 80 for http, so it gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Event arguments for an operation whose reply is a single String in slot 0. The constructor
    ''' is Friend, so only this assembly can create instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds a reference to the reply array taken from InvokeCompletedEventArgs; the array
        ''' itself is not copied.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception, the cancellation flag and userState, which
            ' RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Calls RaiseExceptionIfNecessary first, which throws a TargetInvocationException wrapping
        ''' Error when the call failed and an InvalidOperationException when it was cancelled. The
        ''' array is therefore read only after a successful reply.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same layout as UploadCompletedEventArgs: one String return value in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading Result after a failed or cancelled call throws instead of returning Nothing, so
        ''' handlers should check Error and Cancelled first.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Carries a Boolean return in slot 0. Because it is a value type, a Nothing in that slot
    ''' converts to False rather than failing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDefaultEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws for a failed or cancelled call before the slot 0 cast runs.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Single String result in slot 0, guarded by RaiseExceptionIfNecessary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BatteryLowCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Single Boolean result in slot 0, with no ByRef values behind it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BatteryLowCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same layout as BatteryLowCheckCompletedEventArgs: only the Boolean return in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BatteryLowCheckSTHomeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Single String result in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SmartBandCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two reply slots: the String return in slot 0 and one ByRef value in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PollResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property

        ''' <summary>
        ''' Slot 1 is read as a String. A reply value of another type in that slot makes CType throw
        ''' an InvalidCastException.
        ''' </summary>
        Public ReadOnly Property nResultCode() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Seven reply slots: the String return in slot 0, then nResultCode, bPass, bAutoDirty,
    ''' bFirstDirty, Receipt and Useremail in slots 1 through 6, matching the ByRef order of the
    ''' operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STPollResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property

        ''' <summary>
        ''' Every property here re-checks for errors before reading, so reading several values after
        ''' a failure throws each time.
        ''' </summary>
        Public ReadOnly Property nResultCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property

        ''' <summary>
        ''' Slot 2 holds bPass. Changing the operation's ByRef order shifts this and every later
        ''' index.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 3.
        ''' </summary>
        Public ReadOnly Property bAutoDirty() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 4.
        ''' </summary>
        Public ReadOnly Property bFirstDirty() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 5, read as a String.
        ''' </summary>
        Public ReadOnly Property Receipt() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property

        ''' <summary>
        ''' Slot 6, the last slot. A reply with fewer entries would throw an
        ''' IndexOutOfRangeException here.
        ''' </summary>
        Public ReadOnly Property Useremail() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two String slots: the return value in slot 0 and a ByRef strResult in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property

        ''' <summary>
        ''' strResult is the ByRef value sent back by the server, distinct from the Result return
        ''' value.
        ''' </summary>
        Public ReadOnly Property strResult() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same two-String layout as UploadDataCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDataSTHomeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property

        ''' <summary>
        ''' Slot 1, the returned strResult.
        ''' </summary>
        Public ReadOnly Property strResult() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Boolean return in slot 0 and the returned nDeviceID in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' nDeviceID is readable only after a successful call. A failure or cancellation throws
        ''' before the Integer cast.
        ''' </summary>
        Public ReadOnly Property nDeviceID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Only the Boolean return, in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddSTHomeAssignmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Guarded by RaiseExceptionIfNecessary like every other Result property in this file.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
