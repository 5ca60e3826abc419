' Client-side SOAP proxy for a remote upload web service, built on SoapHttpClientProtocol, which
' does the HTTP transport and XML serialization. Each remote operation shown is exposed in three
' calling styles that all reach the same server method: a blocking call, a Begin/End pair for the
' IAsyncResult pattern, and an Async method that reports back through a Completed event. In the
' event style, a cached callback delegate receives the framework's InvokeCompletedEventArgs, wraps
' it in a typed args object and raises the event. Every operation sends the caller's email and
' password strings as its first two parameters.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost

    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' One completion event per remote operation; in the event-based style used below, a caller
        ''' attaches a handler before starting the matching Async call, because a completion that
        ''' finds no subscriber is silently dropped.
        ''' </summary>
        Public Event DeleteSTSubjectCompleted As DeleteSTSubjectCompletedEventHandler

        Public Event GetSTSubjectsCompleted As GetSTSubjectsCompletedEventHandler

        Public Event GetSubjectsCompleted As GetSubjectsCompletedEventHandler

        Public Event SearchPPSubjectsCompleted As SearchPPSubjectsCompletedEventHandler

        Public Event SearchSTSubjectsCompleted As SearchSTSubjectsCompletedEventHandler

        Public Event ModifySTSubjectCompleted As ModifySTSubjectCompletedEventHandler

        Public Event GetAllOfficersCompleted As GetAllOfficersCompletedEventHandler

        Public Event AddOfficerCompleted As AddOfficerCompletedEventHandler

        Public Event AddOfficerAssignmentCompleted As AddOfficerAssignmentCompletedEventHandler

        Public Event DeleteOfficerCompleted As DeleteOfficerCompletedEventHandler

        Public Event GetSubjectsByOfficerCompleted As GetSubjectsByOfficerCompletedEventHandler

        Public Event GetOfficersBySubjectCompleted As GetOfficersBySubjectCompletedEventHandler

        Public Event FindOfficerCompleted As FindOfficerCompletedEventHandler

        Public Event DeleteOfficerAssignmentCompleted As DeleteOfficerAssignmentCompletedEventHandler

        Public Event UpdateOfficerCompleted As UpdateOfficerCompletedEventHandler

        Public Event AssignWatchCompleted As AssignWatchCompletedEventHandler

        Public Event GetSubjectScheduleCompleted As GetSubjectScheduleCompletedEventHandler

        Public Event GetUnitScheduleCompleted As GetUnitScheduleCompletedEventHandler

        Public Event IsSubjectCompleted As IsSubjectCompletedEventHandler

        Public Event GenerateReportCompleted As GenerateReportCompletedEventHandler

        Public Event GetReportListCompleted As GetReportListCompletedEventHandler

        Public Event GetSTHomeUnAssignedCompleted As GetSTHomeUnAssignedCompletedEventHandler

        Public Event ScheduleReportCompleted As ScheduleReportCompletedEventHandler

        Public Event SendForceUACompleted As SendForceUACompletedEventHandler

        Public Event GetDateCompleted As GetDateCompletedEventHandler

        Public Event STHomeMissedEmailsCompleted As STHomeMissedEmailsCompletedEventHandler

        Public Event DeleteAllOfficerAssignmentCompleted As DeleteAllOfficerAssignmentCompletedEventHandler

        Public Event GetSTDeletedAssignmentCompleted As GetSTDeletedAssignmentCompletedEventHandler

        Public Event GetSTAllDeletedAssignmentsCompleted As GetSTAllDeletedAssignmentsCompletedEventHandler

        Public Event ModifyBaselineCompleted As ModifyBaselineCompletedEventHandler

        Public Event ModifyBaseline2Completed As ModifyBaseline2CompletedEventHandler

        Public Event GetDIErrorsCompleted As GetDIErrorsCompletedEventHandler

        Public Event GetTZICompleted As GetTZICompletedEventHandler

        Public Event ReportBugCompleted As ReportBugCompletedEventHandler

        ''' <summary>
        ''' The SOAP action and namespaces must match the server's WSDL exactly; with Literal use
        ''' and Wrapped style the four arguments are serialized as child elements of a single
        ''' wrapper element named after the method, so renaming a parameter changes the XML the
        ''' server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Upload", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Upload(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String) As String
            ' Invoke blocks the calling thread until the response arrives or fails, and throws on
            ' a SOAP fault or transport error; the array order must match the parameter order of
            ' this method's signature, since values are serialized by position.
            Dim results() As Object = Me.Invoke("Upload", New Object() {email, pwd, File, FileContent})
            ' The return value is always element 0 of the result array; a missing or nil response
            ' value comes back as Nothing here rather than an empty string.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Starts the same request without blocking; callback runs when the response is in, and
        ''' asyncState is handed back unchanged through the IAsyncResult's AsyncState.
        ''' </summary>
        Public Function BeginUpload(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Upload", New Object() {email, pwd, File, FileContent}, callback, asyncState)
        End Function

        Public Function EndUpload(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke waits if the call is still running and rethrows here any fault or network
            ' error from the request, so failures of a Begin call surface only at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, which leaves the caller unable to
        ''' tell overlapping calls apart in the event args or to target this one with CancelAsync.
        ''' </summary>
        Public Overloads Sub UploadAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String)
            Me.UploadAsync(email, pwd, File, FileContent, Nothing)
        End Sub

        Public Overloads Sub UploadAsync(ByVal email As String, ByVal pwd As String, ByVal File As String, ByVal FileContent As String, ByVal userState As Object)
            ' The completion delegate is created on the first Async call and kept in the field, so
            ' later calls reuse one delegate instance instead of allocating a new one each time.
            If (Me.UploadOperationCompleted Is Nothing) Then
                Me.UploadOperationCompleted = AddressOf Me.OnUploadOperationCompleted
            End If
            ' InvokeAsync returns at once; the completion callback is posted through the
            ' synchronization context captured when the call starts, so in a UI application the
            ' Completed handler runs on the thread that started the call.
            Me.InvokeAsync("Upload", New Object() {email, pwd, File, FileContent}, Me.UploadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Called by the framework when an Upload started through UploadAsync finishes, whether it
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnUploadOperationCompleted(ByVal arg As Object)
            ' UploadCompletedEvent is the hidden delegate field Visual Basic generates for the
            ' UploadCompleted event; when it is Nothing no handler is attached, and the args
            ' object is never built.
            If (Not (Me.UploadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole result array, the error and the cancelled flag are passed on rather
                ' than thrown, so a subscriber must check Error and Cancelled before reading any
                ' result.
                RaiseEvent UploadCompleted(Me, New UploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same wrapped, literal binding as Upload; only the action name and the parameter list
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/Validate", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Validate(ByVal email As String, ByVal pwd As String) As String
            ' Sends just the two credential strings; the reply is whatever string the server
            ' returns, which this proxy passes through without interpreting.
            Dim results() As Object = Me.Invoke("Validate", New Object() {email, pwd})
            Return CType(results(0), String)
        End Function

        Public Function BeginValidate(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Validate", New Object() {email, pwd}, callback, asyncState)
        End Function

        Public Function EndValidate(ByVal asyncResult As System.IAsyncResult) As String
            ' Any fault from a BeginValidate request is thrown here, not when the call is started.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        Public Overloads Sub ValidateAsync(ByVal email As String, ByVal pwd As String)
            ' Forwards with a Nothing userState, so results of overlapping Validate calls cannot
            ' be matched to their requests through the event args.
            Me.ValidateAsync(email, pwd, Nothing)
        End Sub

        Public Overloads Sub ValidateAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Lazily caches the completion delegate, as in UploadAsync.
            If (Me.ValidateOperationCompleted Is Nothing) Then
                Me.ValidateOperationCompleted = AddressOf Me.OnValidateOperationCompleted
            End If
            Me.InvokeAsync("Validate", New Object() {email, pwd}, Me.ValidateOperationCompleted, userState)
        End Sub

        Private Sub OnValidateOperationCompleted(ByVal arg As Object)
            ' Skips creating the typed args when no ValidateCompleted handler is attached.
            If (Not (Me.ValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidateCompleted(Me, New ValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateDefaultEmail", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID})
            ' CType converts a Nothing result to False, so a reply with no value reads the same as
            ' a server answer of False.
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginUpdateDefaultEmail(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID}, callback, asyncState)
        End Function

        Public Function EndUpdateDefaultEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same Nothing-to-False conversion applies to the Begin/End path.
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub UpdateDefaultEmailAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer)
            Me.UpdateDefaultEmailAsync(email, pwd, nDeviceID, Nothing)
        End Sub

        Public Overloads Sub UpdateDefaultEmailAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal userState As Object)
            ' Delegate is built once and reused for every later UpdateDefaultEmailAsync call on
            ' this proxy instance.
            If (Me.UpdateDefaultEmailOperationCompleted Is Nothing) Then
                Me.UpdateDefaultEmailOperationCompleted = AddressOf Me.OnUpdateDefaultEmailOperationCompleted
            End If
            Me.InvokeAsync("UpdateDefaultEmail", New Object() {email, pwd, nDeviceID}, Me.UpdateDefaultEmailOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateDefaultEmailOperationCompleted(ByVal arg As Object)
            ' Raises UpdateDefaultEmailCompleted only when a handler is attached; the Boolean
            ' result stays boxed in the results array inside the args.
            If (Not (Me.UpdateDefaultEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDefaultEmailCompleted(Me, New UpdateDefaultEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLow", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function BatteryLow(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String) As String
            ' Argument order here is email, pwd, Subject, Unit, Fitted, Daysleft and must stay
            ' aligned with the signature and with the Begin and Async variants below, which build
            ' the same array.
            Dim results() As Object = Me.Invoke("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft})
            Return CType(results(0), String)
        End Function

        Public Function BeginBatteryLow(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Builds the identical six-element argument array as the blocking call, so the server
            ' sees the same request either way.
            Return Me.BeginInvoke("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function

        Public Function EndBatteryLow(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        Public Overloads Sub BatteryLowAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String)
            Me.BatteryLowAsync(email, pwd, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub

        Public Overloads Sub BatteryLowAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As String, ByVal userState As Object)
            ' First use of BatteryLowAsync stores the completion delegate for reuse by later
            ' calls.
            If (Me.BatteryLowOperationCompleted Is Nothing) Then
                Me.BatteryLowOperationCompleted = AddressOf Me.OnBatteryLowOperationCompleted
            End If
            Me.InvokeAsync("BatteryLow", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowOperationCompleted, userState)
        End Sub

        Private Sub OnBatteryLowOperationCompleted(ByVal arg As Object)
            ' Wraps the framework's completion data in BatteryLowCompletedEventArgs only when a
            ' BatteryLowCompleted handler is attached.
            If (Not (Me.BatteryLowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCompleted(Me, New BatteryLowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BatteryLowCheck", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function BatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer) As Boolean
            ' The six values keep the same order as in BatteryLow; swapping Unit and Fitted would
            ' not fail on the client, since both are strings, but the server would read them in
            ' the wrong fields.
            Dim results() As Object = Me.Invoke("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft})
            ' As with UpdateDefaultEmail, a missing result converts to False through CType.
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginBatteryLowCheck(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same argument array and operation name as the blocking BatteryLowCheck, so
            ' both styles hit the same server method.
            Return Me.BeginInvoke("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, callback, asyncState)
        End Function

        Public Function EndBatteryLowCheck(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub BatteryLowCheckAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer)
            Me.BatteryLowCheckAsync(email, pwd, Subject, Unit, Fitted, Daysleft, Nothing)
        End Sub

        Public Overloads Sub BatteryLowCheckAsync(ByVal email As String, ByVal pwd As String, ByVal Subject As String, ByVal Unit As String, ByVal Fitted As String, ByVal Daysleft As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first use, matching the other Async methods in
            ' this class.
            If (Me.BatteryLowCheckOperationCompleted Is Nothing) Then
                Me.BatteryLowCheckOperationCompleted = AddressOf Me.OnBatteryLowCheckOperationCompleted
            End If
            Me.InvokeAsync("BatteryLowCheck", New Object() {email, pwd, Subject, Unit, Fitted, Daysleft}, Me.BatteryLowCheckOperationCompleted, userState)
        End Sub

        Private Sub OnBatteryLowCheckOperationCompleted(ByVal arg As Object)
            ' Raises BatteryLowCheckCompleted only if a handler is attached; errors and
            ' cancellation travel inside the event args instead of being thrown.
            If (Not (Me.BatteryLowCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatteryLowCheckCompleted(Me, New BatteryLowCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class

End Namespace
