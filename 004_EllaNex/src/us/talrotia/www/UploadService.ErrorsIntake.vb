' Client-side proxy methods that call remote SOAP operations on an upload web service: deleted
' assignments, error retrieval, a time-zone byte payload, bug reports, and reading or writing a
' long intake questionnaire. Each operation comes in up to three calling styles that share one
' path: a blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an
' event-based Async call through InvokeAsync. Every style packs the arguments into an object array
' in the order the service expects. Results come back as an array whose element 0 is the Boolean
' return value, followed by each ByRef value in declaration order. The Async style lazily creates
' one completion delegate per operation, which raises the matching Completed event.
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
        ''' Starts GetSTAllDeletedAssignments without blocking; the returned IAsyncResult must later
        ''' be handed to EndGetSTAllDeletedAssignments to collect the Boolean and the filled
        ''' DataSet.
        ''' </summary>
        Public Function BeginGetSTAllDeletedAssignments(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is sent in the request body as well, so whatever the caller passes in is
            ' serialized and transmitted, not only used as an output slot.
            Return Me.BeginInvoke("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be called once with the IAsyncResult from BeginGetSTAllDeletedAssignments; the
        ''' DataSet the server returns replaces the caller's variable through ByRef.
        ''' </summary>
        Public Function EndGetSTAllDeletedAssignments(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' EndInvoke blocks until the response arrives and rethrows a failure of the remote
            ' call, so the casts below run only on a completed response.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 holds the first ByRef value in the response, here the DataSet; index 0 is
            ' reserved for the method's return value.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes no user state, so completion handlers cannot tell
        ''' concurrent calls apart by UserState.
        ''' </summary>
        Public Overloads Sub GetSTAllDeletedAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetSTAllDeletedAssignmentsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based entry point: returns at once, and the outcome arrives later through the
        ''' GetSTAllDeletedAssignmentsCompleted event together with the given userState.
        ''' </summary>
        Public Overloads Sub GetSTAllDeletedAssignmentsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is built on first use and then reused for every later call,
            ' so only one delegate object exists per proxy instance.
            If (Me.GetSTAllDeletedAssignmentsOperationCompleted Is Nothing) Then
                Me.GetSTAllDeletedAssignmentsOperationCompleted = AddressOf Me.OnGetSTAllDeletedAssignmentsOperationCompleted
            End If
            ' InvokeAsync calls the delegate when the request finishes, passing an
            ' InvokeCompletedEventArgs that carries results, error, cancel flag and userState.
            Me.InvokeAsync("GetSTAllDeletedAssignments", New Object() {email, pwd, dsData}, Me.GetSTAllDeletedAssignmentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous GetSTAllDeletedAssignments finishes and turns the generic
        ''' completion data into the operation's own event arguments.
        ''' </summary>
        Private Sub OnGetSTAllDeletedAssignmentsOperationCompleted(ByVal arg As Object)
            ' The implicit backing field of the event is Nothing when no handler is attached, in
            ' which case the arguments are never cast or wrapped and the result is simply dropped.
            If (Not (Me.GetSTAllDeletedAssignmentsCompletedEvent) Is Nothing) Then
                ' The argument arrives typed as Object, so it is cast to the completion arguments
                ' InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are all handed on, so a handler must
                ' check Error and Cancelled before reading the results.
                RaiseEvent GetSTAllDeletedAssignmentsCompleted(Me, New GetSTAllDeletedAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document-literal wrapped binding: the request is one element named after the operation,
        ''' with email and pwd as child elements in this order, and the SOAP action must match the
        ''' server's.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetDIErrors", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDIErrors(ByVal email As String, ByVal pwd As String) As Boolean
            ' The two arguments are sent in declaration order; the server binds them by position
            ' inside the wrapper element.
            Dim results() As Object = Me.Invoke("GetDIErrors", New Object() {email, pwd})
            ' No ByRef parameters exist here, so the response array carries only the Boolean at
            ' index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of GetDIErrors; pair it with EndGetDIErrors on the returned
        ''' IAsyncResult.
        ''' </summary>
        Public Function BeginGetDIErrors(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDIErrors", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the Boolean of a GetDIErrors started by BeginGetDIErrors, blocking until the
        ''' response arrives if it has not already.
        ''' </summary>
        Public Function EndGetDIErrors(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Async overload without user state; it forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetDIErrorsAsync(ByVal email As String, ByVal pwd As String)
            Me.GetDIErrorsAsync(email, pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based GetDIErrors; the result is reported through GetDIErrorsCompleted rather than
        ''' returned.
        ''' </summary>
        Public Overloads Sub GetDIErrorsAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Same lazy one-time creation of the completion delegate as the other operations, kept
            ' in its own field so each operation raises its own event.
            If (Me.GetDIErrorsOperationCompleted Is Nothing) Then
                Me.GetDIErrorsOperationCompleted = AddressOf Me.OnGetDIErrorsOperationCompleted
            End If
            Me.InvokeAsync("GetDIErrors", New Object() {email, pwd}, Me.GetDIErrorsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetDIErrorsAsync; it does nothing when no handler is subscribed
        ''' to GetDIErrorsCompleted.
        ''' </summary>
        Private Sub OnGetDIErrorsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDIErrorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The service's Boolean sits at index 0 of invokeArgs.Results, and the event
                ' arguments receive that array unchanged.
                RaiseEvent GetDIErrorsCompleted(Me, New GetDIErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' tzi is marked base64Binary, so the byte array travels as base64 text in the SOAP body in
        ''' both directions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetTZI", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTZI(ByVal email As String, ByVal pwd As String, ByVal TZone As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef tzi() As Byte) As Boolean
            ' tzi is sent as the fourth element even though the method also receives it back, so a
            ' caller can pass Nothing or an empty array as the initial value.
            Dim results() As Object = Me.Invoke("GetTZI", New Object() {email, pwd, TZone, tzi})
            ' Index 1 is the first and only ByRef value, the returned byte array, which replaces
            ' the caller's array rather than filling it in place.
            tzi = CType(results(1),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' tzi is taken ByVal here because a Begin call cannot write back; the returned bytes are
        ''' obtained only from EndGetTZI.
        ''' </summary>
        Public Function BeginGetTZI(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTZI", New Object() {email, pwd, TZone, tzi}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the byte array and Boolean of a completed GetTZI; the ByRef tzi receives the
        ''' server's array from index 1.
        ''' </summary>
        Public Function EndGetTZI(ByVal asyncResult As System.IAsyncResult, ByRef tzi() As Byte) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            tzi = CType(results(1),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub GetTZIAsync(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte)
            Me.GetTZIAsync(email, pwd, TZone, tzi, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based GetTZI; the returned bytes reach the caller only through GetTZICompleted,
        ''' not through the tzi argument.
        ''' </summary>
        Public Overloads Sub GetTZIAsync(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte, ByVal userState As Object)
            ' The completion delegate is created once per proxy instance and reused for later
            ' GetTZI calls.
            If (Me.GetTZIOperationCompleted Is Nothing) Then
                Me.GetTZIOperationCompleted = AddressOf Me.OnGetTZIOperationCompleted
            End If
            Me.InvokeAsync("GetTZI", New Object() {email, pwd, TZone, tzi}, Me.GetTZIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetTZIAsync; it wraps the invoke result only when
        ''' GetTZICompleted has a subscriber.
        ''' </summary>
        Private Sub OnGetTZIOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTZICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the Boolean at index 0 and the byte array at index 1, in the same
                ' layout the blocking GetTZI reads.
                RaiseEvent GetTZICompleted(Me, New GetTZICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' nSubjectID is ByRef, so the service can hand back a subject number along with the
        ''' Boolean; the other report fields go one way only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ReportBug", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportBug(ByVal email As String, ByVal pwd As String, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String) As Boolean
            ' The six values are sent in declaration order, with the caller's current nSubjectID
            ' included as an input.
            Dim results() As Object = Me.Invoke("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug})
            ' The subject number returned by the server overwrites the caller's variable; for
            ' example a caller passing 0 gets whatever number the response carries at index 1.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' nSubjectID is ByVal here; the updated value is returned only through EndReportBug.
        ''' </summary>
        Public Function BeginReportBug(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads back the Boolean and the subject number of a ReportBug started with
        ''' BeginReportBug.
        ''' </summary>
        Public Function EndReportBug(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 holds nSubjectID, the only ByRef parameter of ReportBug, so the layout
            ' matches the blocking call.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state to the full overload.
        ''' </summary>
        Public Overloads Sub ReportBugAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String)
            Me.ReportBugAsync(email, pwd, nSubjectID, UnitID, Uploaddate, Bug, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based ReportBug; the returned subject number is available only from the Results of
        ''' the ReportBugCompleted arguments.
        ''' </summary>
        Public Overloads Sub ReportBugAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String, ByVal userState As Object)
            ' The delegate field is filled on the first ReportBugAsync call and reused afterwards.
            If (Me.ReportBugOperationCompleted Is Nothing) Then
                Me.ReportBugOperationCompleted = AddressOf Me.OnReportBugOperationCompleted
            End If
            Me.InvokeAsync("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug}, Me.ReportBugOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for ReportBugAsync, skipped entirely when no handler listens to
        ''' ReportBugCompleted.
        ''' </summary>
        Private Sub OnReportBugOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReportBugCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReportBugCompleted(Me, New ReportBugCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a full intake record of 16 Booleans, 5 Integers and a job string for one subject;
        ''' nothing is returned except the Boolean, so all parameters are ByVal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateIntake", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, _
                    ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, _
                    ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String) As Boolean
            ' The array order is the wire order the server binds to, so adding or reordering a
            ' field must change this array, the Begin and Async versions and the server together.
            Dim results() As Object = Me.Invoke("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job})
            ' With no ByRef parameters the response carries only index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of UpdateIntake with the same 25 values in the same order, followed
        ''' by callback and state.
        ''' </summary>
        Public Function BeginUpdateIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, _
                    ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, _
                    ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This argument array must stay identical in order to the one in the blocking
            ' UpdateIntake and in UpdateIntakeAsync.
            Return Me.BeginInvoke("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Only the Boolean comes back, so EndUpdateIntake takes no ByRef parameters.
        ''' </summary>
        Public Function EndUpdateIntake(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all 25 intake values unchanged and adds Nothing as the user state.
        ''' </summary>
        Public Overloads Sub UpdateIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, _
                    ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, _
                    ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String)
            Me.UpdateIntakeAsync(email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based UpdateIntake; completion is reported through UpdateIntakeCompleted with the
        ''' given userState.
        ''' </summary>
        Public Overloads Sub UpdateIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, _
                    ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, _
                    ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal userState As Object)
            ' The completion delegate is made once and reused for later UpdateIntakeAsync calls on
            ' this proxy.
            If (Me.UpdateIntakeOperationCompleted Is Nothing) Then
                Me.UpdateIntakeOperationCompleted = AddressOf Me.OnUpdateIntakeOperationCompleted
            End If
            ' Same 25-element argument array as the blocking call, so the server sees the same
            ' request shape in either style.
            Me.InvokeAsync("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job}, Me.UpdateIntakeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for UpdateIntakeAsync; without a subscriber to UpdateIntakeCompleted
        ''' the outcome is discarded.
        ''' </summary>
        Private Sub OnUpdateIntakeOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateIntakeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded along with Results, so a failed update
                ' surfaces only through the event arguments.
                RaiseEvent UpdateIntakeCompleted(Me, New UpdateIntakeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the intake record of one subject; every field except email, pwd and nSubjectID is
        ''' ByRef and is overwritten from the response, and bFound reports whether a record was
        ''' returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetIntake", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bwakeup As Boolean, ByRef bNightPain As Boolean, ByRef bApnea As Boolean, ByRef bShiftWork As Boolean, ByRef bWorkAlcohol As Boolean, ByRef bWorkout As Boolean, ByRef bTobacco As Boolean, _
                    ByRef bMedsPain As Boolean, ByRef bMedsAnxiety As Boolean, ByRef bMedsADHD As Boolean, ByRef bMedsDepression As Boolean, ByRef bMedsOther As Boolean, ByRef bRxMorning As Boolean, ByRef bRxNoon As Boolean, ByRef bRxEvening As Boolean, ByRef bRxBedtime As Boolean, ByRef nSnore As Integer, _
                    ByRef nActivityWork As Integer, ByRef nActivityGeneral As Integer, ByRef nSupplements As Integer, ByRef nPastUse As Integer, ByRef job As String, ByRef bFound As Boolean) As Boolean
            ' The ByRef fields are also sent as request elements with their current values, so the
            ' request size does not depend on whether the caller initialised them.
            Dim results() As Object = Me.Invoke("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound})
            ' Outputs start at index 1 in ByRef declaration order; nSubjectID is ByVal and so
            ' takes no slot in the response.
            bwakeup = CType(results(1),Boolean)
            bNightPain = CType(results(2),Boolean)
            bApnea = CType(results(3),Boolean)
            bShiftWork = CType(results(4),Boolean)
            bWorkAlcohol = CType(results(5),Boolean)
            bWorkout = CType(results(6),Boolean)
            bTobacco = CType(results(7),Boolean)
            bMedsPain = CType(results(8),Boolean)
            bMedsAnxiety = CType(results(9),Boolean)
            bMedsADHD = CType(results(10),Boolean)
            bMedsDepression = CType(results(11),Boolean)
            bMedsOther = CType(results(12),Boolean)
            bRxMorning = CType(results(13),Boolean)
            bRxNoon = CType(results(14),Boolean)
            bRxEvening = CType(results(15),Boolean)
            bRxBedtime = CType(results(16),Boolean)
            ' After the 16 Booleans at indexes 1 to 16, the five Integers take 17 to 21, so
            ' nSnore, the first Integer, lands at 17.
            nSnore = CType(results(17),Integer)
            nActivityWork = CType(results(18),Integer)
            nActivityGeneral = CType(results(19),Integer)
            nSupplements = CType(results(20),Integer)
            nPastUse = CType(results(21),Integer)
            ' The job string is index 22 and may come back as Nothing if the response omits it.
            job = CType(results(22),String)
            ' bFound is the last output at index 23; the response array therefore has 24 elements,
            ' the return value plus 23 outputs.
            bFound = CType(results(23),Boolean)
            ' The Boolean return value and bFound are separate results and are read separately.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of GetIntake; the field values are ByVal and only go into the
        ''' request, while the real outputs arrive through EndGetIntake.
        ''' </summary>
        Public Function BeginGetIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, _
                    ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, _
                    ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The 26-element request array mirrors the blocking call's order exactly, including
            ' bFound.
            Return Me.BeginInvoke("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Copies the 23 output values of a completed GetIntake into the caller's variables, then
        ''' returns the Boolean at index 0.
        ''' </summary>
        Public Function EndGetIntake(ByVal asyncResult As System.IAsyncResult, ByRef bwakeup As Boolean, ByRef bNightPain As Boolean, ByRef bApnea As Boolean, ByRef bShiftWork As Boolean, ByRef bWorkAlcohol As Boolean, ByRef bWorkout As Boolean, ByRef bTobacco As Boolean, _
                    ByRef bMedsPain As Boolean, ByRef bMedsAnxiety As Boolean, ByRef bMedsADHD As Boolean, ByRef bMedsDepression As Boolean, ByRef bMedsOther As Boolean, ByRef bRxMorning As Boolean, ByRef bRxNoon As Boolean, ByRef bRxEvening As Boolean, ByRef bRxBedtime As Boolean, _
                    ByRef nSnore As Integer, ByRef nActivityWork As Integer, ByRef nActivityGeneral As Integer, ByRef nSupplements As Integer, ByRef nPastUse As Integer, ByRef job As String, ByRef bFound As Boolean) As Boolean
            ' EndInvoke waits for the response, and a failed call raises before any of the ByRef
            ' variables are changed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same index map as the blocking GetIntake: 1 to 16 Booleans, 17 to 21 Integers, 22
            ' job, 23 bFound.
            bwakeup = CType(results(1),Boolean)
            bNightPain = CType(results(2),Boolean)
            bApnea = CType(results(3),Boolean)
            bShiftWork = CType(results(4),Boolean)
            bWorkAlcohol = CType(results(5),Boolean)
            bWorkout = CType(results(6),Boolean)
            bTobacco = CType(results(7),Boolean)
            bMedsPain = CType(results(8),Boolean)
            bMedsAnxiety = CType(results(9),Boolean)
            bMedsADHD = CType(results(10),Boolean)
            bMedsDepression = CType(results(11),Boolean)
            bMedsOther = CType(results(12),Boolean)
            bRxMorning = CType(results(13),Boolean)
            bRxNoon = CType(results(14),Boolean)
            bRxEvening = CType(results(15),Boolean)
            bRxBedtime = CType(results(16),Boolean)
            nSnore = CType(results(17),Integer)
            nActivityWork = CType(results(18),Integer)
            nActivityGeneral = CType(results(19),Integer)
            nSupplements = CType(results(20),Integer)
            nPastUse = CType(results(21),Integer)
            job = CType(results(22),String)
            ' Index 23 is the last element; reading it assumes the response array has 24 entries.
            bFound = CType(results(23),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards every intake argument and passes Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, _
                    ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, _
                    ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean)
            Me.GetIntakeAsync(email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based GetIntake; the input values only shape the request, and the returned fields
        ''' must be read from the completed event's Results using the index map above.
        ''' </summary>
        Public Overloads Sub GetIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, _
                    ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, _
                    ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean, ByVal userState As Object)
            ' The completion delegate is created on first use and then reused for every
            ' GetIntakeAsync call on this instance.
            If (Me.GetIntakeOperationCompleted Is Nothing) Then
                Me.GetIntakeOperationCompleted = AddressOf Me.OnGetIntakeOperationCompleted
            End If
            ' Uses the same 26-element argument order as the blocking and Begin versions, so all
            ' three styles send the same request.
            Me.InvokeAsync("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound}, Me.GetIntakeOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
