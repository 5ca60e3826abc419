' Wraps a remote SOAP web service for subject scheduling, watch assignment, subject lookup and
' report generation on top of SoapHttpClientProtocol. Each operation comes in three calling
' styles: a blocking method, a Begin/End pair around an IAsyncResult, and event-based ...Async
' overloads. In every style the arguments go out as an ordered object array. The response array
' always holds the Boolean result in slot 0, and later slots fill the ByRef parameters in the
' order they are declared. The event-based calls pass a lazily created completion delegate to
' InvokeAsync, and the On...OperationCompleted handler wraps the raw results in a typed event-args
' object and raises the matching ...Completed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous UpdateOfficer call finishes. UpdateOfficerCompletedEvent is
        ''' the backing field that Visual Basic creates for the UpdateOfficerCompleted event, so the
        ''' check skips building event args when no handler is attached. The cast of arg assumes the
        ''' handler is only ever passed to InvokeAsync as its completion callback.
        ''' </summary>
        Private Sub OnUpdateOfficerOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as they are, so the event
                ' is raised for failed and cancelled calls too. Subscribers have to check Error
                ' and Cancelled before reading any result.
                RaiseEvent UpdateOfficerCompleted(Me, New UpdateOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request is sent as a document/literal, wrapped SOAP message. The parameters become
        ''' child elements of one wrapper element in the request namespace, and the SOAP action
        ''' header comes from the first attribute argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AssignWatch", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String) As Boolean
            ' Invoke finds this method's SOAP attribute by the name passed here, so the string
            ' must match the method name. The array must follow the parameter order, because the
            ' serializer maps elements by position. A SOAP fault or transport error comes back as
            ' an exception from Invoke, not as a False result.
            Dim results() As Object = Me.Invoke("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate})
            ' Only slot 0 is read because AssignWatch has no ByRef parameters.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts AssignWatch without blocking. callback runs when the response arrives, and
        ''' asyncState comes back through the IAsyncResult. Each Begin call needs a matching
        ''' EndAssignWatch to collect the result or the exception.
        ''' </summary>
        Public Function BeginAssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call started by BeginAssignWatch finishes, then unpacks the result as
        ''' the synchronous method does. Any error from the call is rethrown here.
        ''' </summary>
        Public Function EndAssignWatch(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the event-based call with no user state, so the UserState seen by the completed
        ''' event is Nothing.
        ''' </summary>
        Public Overloads Sub AssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String)
            Me.AssignWatchAsync(email, pwd, nSubjectID, UnitID, dFileStartDate, Nothing)
        End Sub
        
        Public Overloads Sub AssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String, ByVal userState As Object)
            ' The completion delegate is created once and kept in this field, so repeated calls
            ' reuse the same callback instead of building a new one each time.
            If (Me.AssignWatchOperationCompleted Is Nothing) Then
                Me.AssignWatchOperationCompleted = AddressOf Me.OnAssignWatchOperationCompleted
            End If
            ' InvokeAsync returns at once, and the result arrives through AssignWatchCompleted.
            ' userState tells overlapping calls apart, so each pending call on this instance needs
            ' its own state object.
            Me.InvokeAsync("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate}, Me.AssignWatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw InvokeCompletedEventArgs into AssignWatchCompletedEventArgs. It raises
        ''' nothing when no handler is subscribed.
        ''' </summary>
        Private Sub OnAssignWatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.AssignWatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AssignWatchCompleted(Me, New AssignWatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up schedule data for the device given in nDeviceID. The five ByRef parameters are
        ''' filled from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjectSchedule", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjectSchedule(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef LastUpload As String, ByRef UnitID As String) As Boolean
            ' The ByRef parameters are also sent with whatever values the caller holds, and the
            ' response then overwrites them.
            Dim results() As Object = Me.Invoke("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID})
            ' Slots 1 to 5 follow the declared order of the ByRef parameters, for example
            ' results(3) is nTime. Reordering the parameters without changing these indexes would
            ' put values in the wrong variables or make a cast fail.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            LastUpload = CType(results(4),String)
            UnitID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Begin form takes the output fields ByVal because it cannot write them back.
        ''' EndGetSubjectSchedule collects them later.
        ''' </summary>
        Public Function BeginGetSubjectSchedule(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Fills the five outputs with the same slot mapping as GetSubjectSchedule, and the two
        ''' must change together.
        ''' </summary>
        Public Function EndGetSubjectSchedule(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef LastUpload As String, ByRef UnitID As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            LastUpload = CType(results(4),String)
            UnitID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state, which leaves the completed event's UserState empty.
        ''' </summary>
        Public Overloads Sub GetSubjectScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String)
            Me.GetSubjectScheduleAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID, Nothing)
        End Sub
        
        Public Overloads Sub GetSubjectScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String, ByVal userState As Object)
            ' Sets up the shared completion delegate the first time, and later calls reuse it.
            If (Me.GetSubjectScheduleOperationCompleted Is Nothing) Then
                Me.GetSubjectScheduleOperationCompleted = AddressOf Me.OnGetSubjectScheduleOperationCompleted
            End If
            ' The output fields travel in the request only. Their returned values reach the caller
            ' through GetSubjectScheduleCompletedEventArgs, not through these ByVal arguments.
            Me.InvokeAsync("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID}, Me.GetSubjectScheduleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetSubjectScheduleCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnGetSubjectScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSubjectScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSubjectScheduleCompleted(Me, New GetSubjectScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks for schedule data by UnitID and returns six values through ByRef parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetUnitSchedule", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
            Dim results() As Object = Me.Invoke("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload})
            ' Slot mapping is 1 nSubjectID, 2 SubjectID, 3 Lastname, 4 Firstname, 5 nSchedule and
            ' 6 LastUpload. EndGetUnitSchedule repeats the same mapping and must be kept in step.
            nSubjectID = CType(results(1),Integer)
            SubjectID = CType(results(2),String)
            Lastname = CType(results(3),String)
            Firstname = CType(results(4),String)
            nSchedule = CType(results(5),Integer)
            LastUpload = CType(results(6),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The six output values are sent ByVal in the request. Call EndGetUnitSchedule to receive
        ''' the service's values.
        ''' </summary>
        Public Function BeginGetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks the completed call with the same slot indexes as GetUnitSchedule.
        ''' </summary>
        Public Function EndGetUnitSchedule(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            SubjectID = CType(results(2),String)
            Lastname = CType(results(3),String)
            Firstname = CType(results(4),String)
            nSchedule = CType(results(5),Integer)
            LastUpload = CType(results(6),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetUnitScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String)
            Me.GetUnitScheduleAsync(email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload, Nothing)
        End Sub
        
        Public Overloads Sub GetUnitScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String, ByVal userState As Object)
            ' Creates the completion delegate lazily and reuses it for every later
            ' GetUnitScheduleAsync call on this instance.
            If (Me.GetUnitScheduleOperationCompleted Is Nothing) Then
                Me.GetUnitScheduleOperationCompleted = AddressOf Me.OnGetUnitScheduleOperationCompleted
            End If
            ' Completion goes through OnGetUnitScheduleOperationCompleted, which raises
            ' GetUnitScheduleCompleted.
            Me.InvokeAsync("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload}, Me.GetUnitScheduleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds GetUnitScheduleCompletedEventArgs from the raw results, error, cancel flag and
        ''' user state.
        ''' </summary>
        Private Sub OnGetUnitScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUnitScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUnitScheduleCompleted(Me, New GetUnitScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a subject by SubjectID and returns the Boolean result plus ten outputs, so the
        ''' response array has eleven slots.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
            Dim results() As Object = Me.Invoke("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload})
            ' Slots 1 to 10 map to the ByRef parameters in order, ending with LastUpload in slot
            ' 10. A Nothing slot leaves a String as Nothing and turns into 0 for an Integer or
            ' False for a Boolean through CType.
            nSubjectID = CType(results(1),Integer)
            Firstname = CType(results(2),String)
            LastName = CType(results(3),String)
            DOBStr = CType(results(4),String)
            UserEmail = CType(results(5),String)
            bDefaultEmail = CType(results(6),Boolean)
            nJobClassification = CType(results(7),Integer)
            nClassification = CType(results(8),Integer)
            Schedule = CType(results(9),Integer)
            LastUpload = CType(results(10),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The ten output fields are sent ByVal. EndIsSubject returns the service's values for
        ''' them.
        ''' </summary>
        Public Function BeginIsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Repeats the eleven-slot mapping of IsSubject, and both must change together when the
        ''' service contract changes.
        ''' </summary>
        Public Function EndIsSubject(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            Firstname = CType(results(2),String)
            LastName = CType(results(3),String)
            DOBStr = CType(results(4),String)
            UserEmail = CType(results(5),String)
            bDefaultEmail = CType(results(6),Boolean)
            nJobClassification = CType(results(7),Integer)
            nClassification = CType(results(8),Integer)
            Schedule = CType(results(9),Integer)
            LastUpload = CType(results(10),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String)
            Me.IsSubjectAsync(email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload, Nothing)
        End Sub
        
        Public Overloads Sub IsSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String, ByVal userState As Object)
            ' Creates the IsSubject completion delegate once and keeps it on the instance.
            If (Me.IsSubjectOperationCompleted Is Nothing) Then
                Me.IsSubjectOperationCompleted = AddressOf Me.OnIsSubjectOperationCompleted
            End If
            ' The thirteen arguments must stay in the same order as in IsSubject and
            ' BeginIsSubject, because the request elements are matched by position.
            Me.InvokeAsync("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload}, Me.IsSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises IsSubjectCompleted only when a handler is attached, with the raw results wrapped
        ''' in IsSubjectCompletedEventArgs.
        ''' </summary>
        Private Sub OnIsSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsSubjectCompleted(Me, New IsSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two date ranges, dDate1/dDate2 and dUTCDate1/dUTCDate2, together with UtcOffset.
        ''' This proxy passes all of them as given and does no conversion between them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GenerateReport", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByRef ReportHTML As String) As Boolean
            ' ReportHTML goes out with the request as well. Only slot 1 is read back, and it
            ' replaces the caller's string with the returned HTML.
            Dim results() As Object = Me.Invoke("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML})
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts GenerateReport without blocking. The returned HTML is only available through
        ''' EndGenerateReport.
        ''' </summary>
        Public Function BeginGenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the Boolean from slot 0 and the report HTML from slot 1, as the synchronous method
        ''' does.
        ''' </summary>
        Public Function EndGenerateReport(ByVal asyncResult As System.IAsyncResult, ByRef ReportHTML As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GenerateReportAsync(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String)
            Me.GenerateReportAsync(email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sets up the shared completion delegate on first use and then starts the request through
        ''' InvokeAsync.
        ''' </summary>
        Public Overloads Sub GenerateReportAsync(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String, ByVal userState As Object)
            If (Me.GenerateReportOperationCompleted Is Nothing) Then
                Me.GenerateReportOperationCompleted = AddressOf Me.OnGenerateReportOperationCompleted
            End If
            Me.InvokeAsync("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML}, Me.GenerateReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GenerateReportCompleted with the raw results wrapped in
        ''' GenerateReportCompletedEventArgs. Nothing is raised when there are no subscribers.
        ''' </summary>
        Private Sub OnGenerateReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.GenerateReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GenerateReportCompleted(Me, New GenerateReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the report list into a DataSet through Reports. The DataSet passed in is also
        ''' serialized into the request, so a filled one is sent along with it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetReportList", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportList(ByVal email As String, ByVal pwd As String, ByRef Reports As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("GetReportList", New Object() {email, pwd, Reports})
            ' The caller's reference is replaced by the DataSet read from the response, not merged
            ' into the old one. Other references to the original DataSet do not see the returned
            ' data.
            Reports = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes Reports ByVal because the Begin form cannot return it. EndGetReportList supplies
        ''' the returned DataSet.
        ''' </summary>
        Public Function BeginGetReportList(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetReportList", New Object() {email, pwd, Reports}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Swaps the caller's DataSet reference for the one in slot 1 and returns the Boolean from
        ''' slot 0.
        ''' </summary>
        Public Function EndGetReportList(ByVal asyncResult As System.IAsyncResult, ByRef Reports As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Reports = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetReportListAsync(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet)
            Me.GetReportListAsync(email, pwd, Reports, Nothing)
        End Sub
        
        Public Overloads Sub GetReportListAsync(ByVal email As String, ByVal pwd As String, ByVal Reports As System.Data.DataSet, ByVal userState As Object)
            ' Creates the completion delegate lazily, and every later call on this instance shares
            ' it.
            If (Me.GetReportListOperationCompleted Is Nothing) Then
                Me.GetReportListOperationCompleted = AddressOf Me.OnGetReportListOperationCompleted
            End If
            Me.InvokeAsync("GetReportList", New Object() {email, pwd, Reports}, Me.GetReportListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the raw results in GetReportListCompletedEventArgs and raises
        ''' GetReportListCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetReportListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReportListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReportListCompleted(Me, New GetReportListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet through dsData in the same way GetReportList does. The DataSet passed
        ''' in is serialized into the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSTHomeUnAssigned", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Only email, pwd and the current dsData go out, in that order, matching the wrapped
            ' request elements.
            Dim results() As Object = Me.Invoke("GetSTHomeUnAssigned", New Object() {email, pwd, dsData})
            ' The deserialized DataSet replaces the caller's reference, and the Boolean in slot 0
            ' becomes the return value.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Begin form takes dsData ByVal. The returned DataSet is only available through
        ''' EndGetSTHomeUnAssigned.
        ''' </summary>
        Public Function BeginGetSTHomeUnAssigned(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSTHomeUnAssigned", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads slot 1 into dsData and slot 0 as the result, matching the synchronous method.
        ''' </summary>
        Public Function EndGetSTHomeUnAssigned(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the event-based call with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetSTHomeUnAssignedAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTHomeUnAssignedAsync(email, pwd, dsData, Nothing)
        End Sub
        
        Public Overloads Sub GetSTHomeUnAssignedAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Sets GetSTHomeUnAssignedOperationCompleted to
            ' OnGetSTHomeUnAssignedOperationCompleted the first time, and later calls reuse it.
            If (Me.GetSTHomeUnAssignedOperationCompleted Is Nothing) Then
                Me.GetSTHomeUnAssignedOperationCompleted = AddressOf Me.OnGetSTHomeUnAssignedOperationCompleted
            End If
            ' Returns at once. The outcome is delivered through the cached completion delegate,
            ' keyed by userState.
            Me.InvokeAsync("GetSTHomeUnAssigned", New Object() {email, pwd, dsData}, Me.GetSTHomeUnAssignedOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
