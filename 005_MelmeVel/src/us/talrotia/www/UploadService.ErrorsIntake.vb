' Client-side wrappers send SOAP requests to a remote upload web service for the ModifyBaseline2,
' GetDIErrors, GetTZI, ReportBug, UpdateIntake and GetIntake operations. Each operation comes in
' up to three call styles, and all of them pass the same ordered argument array to the base
' protocol class: a blocking call through Invoke, a Begin/End pair through BeginInvoke and
' EndInvoke, and an event-based Async call through InvokeAsync. For the Async style, completion
' flows through a private On...OperationCompleted handler into a public ...Completed event.
' Replies come back as an object array with the return value at index 0 and the ByRef values after
' it in declaration order, so every array must match the service's parameter order exactly. The
' event path keeps one lazily created callback delegate per operation, shared by all calls on the
' same instance.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Function BeginModifyBaseline2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal TOTAL As Double, ByVal bAccept As Boolean, ByVal nc As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the ModifyBaseline2 request without blocking, with the ten values packed in
            ' the order the service expects. nc goes out here as a plain input value, even though
            ' EndModifyBaseline2 reads a new nc back from the reply. The callback runs when the
            ' response arrives, and asyncState is handed back through the returned IAsyncResult.
            Return Me.BeginInvoke("ModifyBaseline2", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, TOTAL, bAccept, nc}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndModifyBaseline2(ByVal asyncResult As System.IAsyncResult, ByRef nc As Integer) As Boolean
            ' EndInvoke waits for the response if it has not arrived yet and rethrows any error
            ' raised during the call, so the casts below only run on a completed reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 is reserved for the method's own Boolean result, so the first returned ByRef
            ' value sits at index 1 and is copied into nc before the result is returned.
            nc = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModifyBaseline2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal TOTAL As Double, ByVal bAccept As Boolean, ByVal nc As Integer)
            ' Forwards with a Nothing user state, which leaves a completion handler no way to tell
            ' overlapping calls of this operation apart.
            Me.ModifyBaseline2Async(email, pwd, nSubjectID, TM, HRM, HRD, TD, TOTAL, bAccept, nc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModifyBaseline2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal TM As Double, ByVal HRM As Double, ByVal HRD As Double, ByVal TD As Double, ByVal TOTAL As Double, ByVal bAccept As Boolean, ByVal nc As Integer, ByVal userState As Object)
            ' The delegate is created on first use and kept in the field, so every later
            ' event-based ModifyBaseline2 call on this instance reuses the same callback instead
            ' of building a new one.
            If (Me.ModifyBaseline2OperationCompleted Is Nothing) Then
                Me.ModifyBaseline2OperationCompleted = AddressOf Me.OnModifyBaseline2OperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, the base class calls the stored
            ' callback with an InvokeCompletedEventArgs that carries the results, the error, the
            ' cancellation flag and userState.
            Me.InvokeAsync("ModifyBaseline2", New Object() {email, pwd, nSubjectID, TM, HRM, HRD, TD, TOTAL, bAccept, nc}, Me.ModifyBaseline2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base class's untyped completion callback to the typed
        ''' ModifyBaseline2Completed event.
        ''' </summary>
        Private Sub OnModifyBaseline2OperationCompleted(ByVal arg As Object)
            ' ModifyBaseline2CompletedEvent is the hidden field Visual Basic keeps for the event's
            ' handler list. When nobody has subscribed, the finished call's results and any error
            ' are dropped without notice.
            If (Not (Me.ModifyBaseline2CompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs to this
                ' callback; any other argument type would throw here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw result array, error, cancellation flag and user state are handed on
                ' unchanged. The args object is built even when Error is set or the call was
                ' cancelled, so a handler has to check those before using the results.
                RaiseEvent ModifyBaseline2Completed(Me, New ModifyBaseline2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetDIErrors", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDIErrors(ByVal email As String, ByVal pwd As String) As Boolean
            ' Invoke serialises email and pwd into a wrapped, literal document-style request, as
            ' the attribute above specifies, and waits for the reply. A SOAP fault or a transport
            ' failure surfaces as an exception rather than as a False return.
            Dim results() As Object = Me.Invoke("GetDIErrors", New Object() {email, pwd})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDIErrors(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same request as GetDIErrors but returns immediately. Pair each call with
            ' one EndGetDIErrors on the returned IAsyncResult to collect the Boolean and any
            ' exception.
            Return Me.BeginInvoke("GetDIErrors", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDIErrors(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' GetDIErrors has no ByRef parameters, so the reply array carries only the return
            ' value at index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDIErrorsAsync(ByVal email As String, ByVal pwd As String)
            ' Convenience overload that supplies Nothing as userState.
            Me.GetDIErrorsAsync(email, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDIErrorsAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' The same lazy, once-per-instance delegate setup used by the other operations. It
            ' must come before InvokeAsync, because the field is passed as the completion
            ' callback.
            If (Me.GetDIErrorsOperationCompleted Is Nothing) Then
                Me.GetDIErrorsOperationCompleted = AddressOf Me.OnGetDIErrorsOperationCompleted
            End If
            ' The outcome is reported later through OnGetDIErrorsOperationCompleted, not through a
            ' return value.
            Me.InvokeAsync("GetDIErrors", New Object() {email, pwd}, Me.GetDIErrorsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDIErrorsOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when GetDIErrorsCompleted has no handlers, so an unobserved
            ' failure leaves no trace.
            If (Not (Me.GetDIErrorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDIErrorsCompleted(Me, New GetDIErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetTZI", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTZI(ByVal email As String, ByVal pwd As String, ByVal TZone As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef tzi() As Byte) As Boolean
            ' tzi travels both ways as base64Binary text, as the XmlElement attribute on the
            ' parameter requires. The array passed in goes into the request, and the caller's
            ' variable is then overwritten with the array the service returns.
            Dim results() As Object = Me.Invoke("GetTZI", New Object() {email, pwd, TZone, tzi})
            ' If results(1) is Nothing, CType yields a Nothing array, so callers should check tzi
            ' before indexing it.
            tzi = CType(results(1),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetTZI(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginGetTZI takes tzi by value, so the returned bytes are available only through
            ' EndGetTZI's ByRef parameter, not through the array passed here.
            Return Me.BeginInvoke("GetTZI", New Object() {email, pwd, TZone, tzi}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetTZI(ByVal asyncResult As System.IAsyncResult, ByRef tzi() As Byte) As Boolean
            ' Unpacks the reply the same way as the blocking GetTZI: the Boolean result is at
            ' index 0 and the returned byte array at index 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            tzi = CType(results(1),Byte())
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTZIAsync(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte)
            ' Defaults userState to Nothing.
            Me.GetTZIAsync(email, pwd, TZone, tzi, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTZIAsync(ByVal email As String, ByVal pwd As String, ByVal TZone As String, ByVal tzi() As Byte, ByVal userState As Object)
            ' The delegate is cached on first use, so all event-based GetTZI calls on this
            ' instance share it.
            If (Me.GetTZIOperationCompleted Is Nothing) Then
                Me.GetTZIOperationCompleted = AddressOf Me.OnGetTZIOperationCompleted
            End If
            Me.InvokeAsync("GetTZI", New Object() {email, pwd, TZone, tzi}, Me.GetTZIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTZICompleted only when a handler is attached. The returned byte array reaches
        ''' handlers inside the result array passed to GetTZICompletedEventArgs.
        ''' </summary>
        Private Sub OnGetTZIOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTZICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTZICompleted(Me, New GetTZICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/ReportBug", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportBug(ByVal email As String, ByVal pwd As String, ByRef nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String) As Boolean
            ' nSubjectID is both sent and returned, and the service's value replaces the caller's
            ' after the call. UnitID, Uploaddate and Bug go out as plain strings exactly as given,
            ' with no formatting applied here.
            Dim results() As Object = Me.Invoke("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug})
            ' The overwrite happens only after Invoke returns normally. If Invoke throws, the
            ' caller's nSubjectID keeps its original value.
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginReportBug(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The asynchronous form takes nSubjectID by value, and the updated ID is delivered
            ' later through EndReportBug.
            Return Me.BeginInvoke("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndReportBug(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer) As Boolean
            ' Must be given the IAsyncResult from BeginReportBug. It reads the updated subject ID
            ' from index 1 before returning the Boolean at index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReportBugAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String)
            ' Passes Nothing as userState.
            Me.ReportBugAsync(email, pwd, nSubjectID, UnitID, Uploaddate, Bug, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReportBugAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal Uploaddate As String, ByVal Bug As String, ByVal userState As Object)
            ' Makes sure the shared completion callback exists before the request is queued.
            If (Me.ReportBugOperationCompleted Is Nothing) Then
                Me.ReportBugOperationCompleted = AddressOf Me.OnReportBugOperationCompleted
            End If
            Me.InvokeAsync("ReportBug", New Object() {email, pwd, nSubjectID, UnitID, Uploaddate, Bug}, Me.ReportBugOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's completion notice into ReportBugCompleted. The updated
        ''' nSubjectID travels inside the results array carried by the event args.
        ''' </summary>
        Private Sub OnReportBugOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReportBugCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReportBugCompleted(Me, New ReportBugCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateIntake", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String) As Boolean
            ' The 25 values must stay in exactly this order, because the request parameters are
            ' built by position from the array. Swapping two Booleans would silently store the
            ' answers under the wrong intake fields on the service.
            Dim results() As Object = Me.Invoke("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job})
            ' UpdateIntake returns only its Boolean; nothing the service sends back changes the
            ' caller's arguments.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same argument order as the blocking UpdateIntake. The callback and
            ' asyncState follow the 25 request values and are not sent.
            Return Me.BeginInvoke("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateIntake(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Reads only index 0, matching the blocking form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String)
            ' Fills in Nothing for userState and forwards every intake value unchanged.
            Me.UpdateIntakeAsync(email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for UpdateIntake.
            If (Me.UpdateIntakeOperationCompleted Is Nothing) Then
                Me.UpdateIntakeOperationCompleted = AddressOf Me.OnUpdateIntakeOperationCompleted
            End If
            ' Keep this array in the same order as in UpdateIntake and BeginUpdateIntake, because
            ' all three send the same message.
            Me.InvokeAsync("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job}, Me.UpdateIntakeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateIntakeCompleted only if someone has subscribed; otherwise the outcome,
        ''' including any error, is discarded.
        ''' </summary>
        Private Sub OnUpdateIntakeOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateIntakeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateIntakeCompleted(Me, New UpdateIntakeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetIntake", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bwakeup As Boolean, ByRef bNightPain As Boolean, ByRef bApnea As Boolean, ByRef bShiftWork As Boolean, ByRef bWorkAlcohol As Boolean, ByRef bWorkout As Boolean, ByRef bTobacco As Boolean, ByRef bMedsPain As Boolean, ByRef bMedsAnxiety As Boolean, ByRef bMedsADHD As Boolean, ByRef bMedsDepression As Boolean, ByRef bMedsOther As Boolean, ByRef bRxMorning As Boolean, ByRef bRxNoon As Boolean, ByRef bRxEvening As Boolean, ByRef bRxBedtime As Boolean, ByRef nSnore As Integer, ByRef nActivityWork As Integer, ByRef nActivityGeneral As Integer, ByRef nSupplements As Integer, ByRef nPastUse As Integer, ByRef job As String, ByRef bFound As Boolean) As Boolean
            ' Every intake value plus bFound goes into the request, even though the method reads
            ' them all back, and the reply then overwrites each ByRef argument. email, pwd and
            ' nSubjectID are ByVal, so they do not appear in the result array.
            Dim results() As Object = Me.Invoke("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound})
            ' In the result layout, index 0 is the return value, indices 1 to 16 are the sixteen
            ' Booleans in parameter order, 17 to 21 are the five Integers, 22 is job and 23 is
            ' bFound. For example, nSnore is the first Integer after bRxBedtime at index 16, so it
            ' lands at index 17.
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
            ' Under Option Strict Off, a Nothing entry converts to 0 for Integer and to False for
            ' Boolean. A value missing from the reply therefore reads as zero or False rather than
            ' failing.
            nSnore = CType(results(17),Integer)
            nActivityWork = CType(results(18),Integer)
            nActivityGeneral = CType(results(19),Integer)
            nSupplements = CType(results(20),Integer)
            nPastUse = CType(results(21),Integer)
            ' job can come back as Nothing, so callers should not assume a string instance.
            job = CType(results(22),String)
            ' bFound is a separate value in the reply from the Boolean return at index 0, so one
            ' does not stand in for the other.
            bFound = CType(results(23),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Takes every intake value ByVal and sends them in the request. The values the service
            ' returns arrive only through EndGetIntake's ByRef parameters.
            Return Me.BeginInvoke("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetIntake(ByVal asyncResult As System.IAsyncResult, ByRef bwakeup As Boolean, ByRef bNightPain As Boolean, ByRef bApnea As Boolean, ByRef bShiftWork As Boolean, ByRef bWorkAlcohol As Boolean, ByRef bWorkout As Boolean, ByRef bTobacco As Boolean, ByRef bMedsPain As Boolean, ByRef bMedsAnxiety As Boolean, ByRef bMedsADHD As Boolean, ByRef bMedsDepression As Boolean, ByRef bMedsOther As Boolean, ByRef bRxMorning As Boolean, ByRef bRxNoon As Boolean, ByRef bRxEvening As Boolean, ByRef bRxBedtime As Boolean, ByRef nSnore As Integer, ByRef nActivityWork As Integer, ByRef nActivityGeneral As Integer, ByRef nSupplements As Integer, ByRef nPastUse As Integer, ByRef job As String, ByRef bFound As Boolean) As Boolean
            ' Unpacks with the same index layout as the blocking GetIntake. The two mappings must
            ' change together if the service's parameter list changes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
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
            bFound = CType(results(23),Boolean)
            ' The result is returned last, after all ByRef arguments are written, so even a False
            ' result leaves the caller's variables holding the reply's values.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean)
            ' Forwards with Nothing as userState to the overload that also takes a user state,
            ' which queues the event-based GetIntake request.
            Me.GetIntakeAsync(email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound, Nothing)
        End Sub
    End Class
    
End Namespace
