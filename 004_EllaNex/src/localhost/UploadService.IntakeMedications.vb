' Client-side SOAP proxy calls that send intake questionnaire answers and medication requests to a
' remote upload service and unpack its replies. Each operation takes the caller's email and pwd
' first, packs every argument by position into an Object array, and hands it to the inherited
' SoapHttpClientProtocol machinery, which serializes them as wrapped literal elements under the
' SOAP action named in the method's attribute. Replies come back as an Object array whose slot 0
' holds the Boolean return and whose later slots hold the ByRef outputs in declaration order.
' Every operation except MedAssign comes in three forms: a blocking call, a Begin/End pair around
' an IAsyncResult, and an event-based Async call whose per-instance completion delegate raises the
' matching Completed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateIntake", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String) As Boolean
            ' Invoke finds the SOAP metadata through the name "UpdateIntake" and matches the array
            ' entries to this method's parameters by position. The array order must therefore stay
            ' exactly in step with the parameter list. Swapping two same-typed flags, such as
            ' bRxNoon and bRxEvening, would still compile but would store each answer under the
            ' other's element name. A SOAP fault or transport error surfaces here as an exception,
            ' not as a False result.
            Dim results() As Object = Me.Invoke("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job})
            ' Slot 0 is the service's Boolean return. UpdateIntake has no ByRef parameters, so the
            ' reply holds nothing else that this method uses.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only starts the request and returns at once. The caller must later pass the returned
            ' IAsyncResult to EndUpdateIntake to get the Boolean and any exception. The callback,
            ' if given, runs when the reply arrives, and asyncState travels unchanged to
            ' IAsyncResult.AsyncState.
            Return Me.BeginInvoke("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateIntake(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits for the request begun by BeginUpdateIntake if it is still running.
            ' It rethrows any fault from that call here, so errors in the Begin/End form appear
            ' only at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 is read the same way as in the blocking UpdateIntake, so both forms report
            ' the outcome identically.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String)
            ' Convenience overload that passes Nothing as userState. Completions from overlapping
            ' calls made this way cannot be told apart through UserState in the event arguments.
            Me.UpdateIntakeAsync(email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and then reused by
            ' every later UpdateIntakeAsync call on this proxy instance.
            If (Me.UpdateIntakeOperationCompleted Is Nothing) Then
                ' The delegate points at OnUpdateIntakeOperationCompleted, which turns the raw
                ' callback argument into the typed UpdateIntakeCompleted event.
                Me.UpdateIntakeOperationCompleted = AddressOf Me.OnUpdateIntakeOperationCompleted
            End If
            ' Unlike the Begin form, InvokeAsync reports failure through the Error property of the
            ' completion arguments instead of throwing. Callers must check Error and Cancelled
            ' before reading any result.
            Me.InvokeAsync("UpdateIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job}, Me.UpdateIntakeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion of every UpdateIntakeAsync call. The arg it gets is the
        ''' InvokeCompletedEventArgs that the base class built from the reply.
        ''' </summary>
        Private Sub OnUpdateIntakeOperationCompleted(ByVal arg As Object)
            ' UpdateIntakeCompletedEvent is the hidden backing field of the UpdateIntakeCompleted
            ' event. When no handler is attached, the reply, including any error, is dropped
            ' silently.
            If (Not (Me.UpdateIntakeCompletedEvent) Is Nothing) Then
                ' The cast holds because the base class always passes InvokeCompletedEventArgs to
                ' callbacks registered through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array (Boolean in slot 0), the exception, the cancel flag and
                ' the caller's userState are wrapped in the operation-specific event arguments,
                ' which read from that array.
                RaiseEvent UpdateIntakeCompleted(Me, New UpdateIntakeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetIntake", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bwakeup As Boolean, ByRef bNightPain As Boolean, ByRef bApnea As Boolean, ByRef bShiftWork As Boolean, ByRef bWorkAlcohol As Boolean, ByRef bWorkout As Boolean, ByRef bTobacco As Boolean, ByRef bMedsPain As Boolean, ByRef bMedsAnxiety As Boolean, ByRef bMedsADHD As Boolean, ByRef bMedsDepression As Boolean, ByRef bMedsOther As Boolean, ByRef bRxMorning As Boolean, ByRef bRxNoon As Boolean, ByRef bRxEvening As Boolean, ByRef bRxBedtime As Boolean, ByRef nSnore As Integer, ByRef nActivityWork As Integer, ByRef nActivityGeneral As Integer, ByRef nSupplements As Integer, ByRef nPastUse As Integer, ByRef job As String, ByRef bFound As Boolean) As Boolean
            ' The ByRef fields are both inputs and outputs. Their current values are sent in the
            ' request, and then overwritten from the reply below. bFound is included too, so the
            ' caller's initial value travels to the service even though only the returned value
            ' matters here. email, pwd and nSubjectID are send-only and never come back.
            Dim results() As Object = Me.Invoke("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound})
            ' Reply slots 1 through 23 follow the ByRef parameters in declaration order, starting
            ' after the three send-only inputs. For example, slot 1 is bwakeup and slot 17 is
            ' nSnore, the first Integer.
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
            ' Slot 22 is the only String output. It can hold Nothing if the reply carries no job
            ' element.
            job = CType(results(22),String)
            ' Slot 23 carries the service's bFound flag, which is kept apart from the Boolean
            ' return in slot 0. A caller should inspect both rather than assume that a True return
            ' means a record was found.
            bFound = CType(results(23),Boolean)
            ' The Boolean return is read last. By this point all 23 ByRef outputs have already
            ' been written, so the caller sees them even when the return is False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetIntake(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form takes every field ByVal, because outputs can only be delivered later
            ' by EndGetIntake. The values given here are only sent to the service.
            Return Me.BeginInvoke("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetIntake(ByVal asyncResult As System.IAsyncResult, ByRef bwakeup As Boolean, ByRef bNightPain As Boolean, ByRef bApnea As Boolean, ByRef bShiftWork As Boolean, ByRef bWorkAlcohol As Boolean, ByRef bWorkout As Boolean, ByRef bTobacco As Boolean, ByRef bMedsPain As Boolean, ByRef bMedsAnxiety As Boolean, ByRef bMedsADHD As Boolean, ByRef bMedsDepression As Boolean, ByRef bMedsOther As Boolean, ByRef bRxMorning As Boolean, ByRef bRxNoon As Boolean, ByRef bRxEvening As Boolean, ByRef bRxBedtime As Boolean, ByRef nSnore As Integer, ByRef nActivityWork As Integer, ByRef nActivityGeneral As Integer, ByRef nSupplements As Integer, ByRef nPastUse As Integer, ByRef job As String, ByRef bFound As Boolean) As Boolean
            ' Blocks until the GetIntake request started by BeginGetIntake completes, and rethrows
            ' any fault it raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The outputs are unpacked with the same slot mapping as the blocking GetIntake, so
            ' any change to one mapping must be copied to the other.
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
            ' Slot 23 is the last ByRef output and fills the caller's bFound, matching the
            ' blocking form.
            bFound = CType(results(23),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean)
            ' Passes Nothing as userState, so the GetIntakeCompleted handler cannot tell
            ' overlapping calls apart by state.
            Me.GetIntakeAsync(email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetIntakeAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bwakeup As Boolean, ByVal bNightPain As Boolean, ByVal bApnea As Boolean, ByVal bShiftWork As Boolean, ByVal bWorkAlcohol As Boolean, ByVal bWorkout As Boolean, ByVal bTobacco As Boolean, ByVal bMedsPain As Boolean, ByVal bMedsAnxiety As Boolean, ByVal bMedsADHD As Boolean, ByVal bMedsDepression As Boolean, ByVal bMedsOther As Boolean, ByVal bRxMorning As Boolean, ByVal bRxNoon As Boolean, ByVal bRxEvening As Boolean, ByVal bRxBedtime As Boolean, ByVal nSnore As Integer, ByVal nActivityWork As Integer, ByVal nActivityGeneral As Integer, ByVal nSupplements As Integer, ByVal nPastUse As Integer, ByVal job As String, ByVal bFound As Boolean, ByVal userState As Object)
            ' The same lazy, once-per-instance setup as UpdateIntakeAsync, here tied to
            ' OnGetIntakeOperationCompleted.
            If (Me.GetIntakeOperationCompleted Is Nothing) Then
                Me.GetIntakeOperationCompleted = AddressOf Me.OnGetIntakeOperationCompleted
            End If
            ' The values arrive ByVal and are only sent to the service. The returned fields reach
            ' the caller only through the Results array in the GetIntakeCompleted event arguments,
            ' which uses the same slot order as the blocking form.
            Me.InvokeAsync("GetIntake", New Object() {email, pwd, nSubjectID, bwakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedtime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, job, bFound}, Me.GetIntakeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a GetIntakeAsync call finishes, whether it succeeded, faulted or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnGetIntakeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIntakeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Fires only when a handler is subscribed. The full Results array is passed on, so
                ' all 24 reply slots stay available to the event arguments.
                RaiseEvent GetIntakeCompleted(Me, New GetIntakeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetMedHistory", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMedHistory(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' The request sends dsData as well, even if the caller passes Nothing. The reply then
            ' replaces it.
            Dim results() As Object = Me.Invoke("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData})
            ' Slot 1 is the DataSet returned by the service. It overwrites the caller's reference,
            ' so the object passed in is not the one read afterwards.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetMedHistory(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends dsData only. The returned DataSet must be collected through EndGetMedHistory.
            Return Me.BeginInvoke("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetMedHistory(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Completes a BeginGetMedHistory call and rethrows any fault it raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMedHistoryAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet)
            ' Forwards to the full overload with Nothing as userState.
            Me.GetMedHistoryAsync(email, pwd, nSubjectID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMedHistoryAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The GetMedHistory completion delegate is created once per proxy instance and shared
            ' by all later async calls.
            If (Me.GetMedHistoryOperationCompleted Is Nothing) Then
                Me.GetMedHistoryOperationCompleted = AddressOf Me.OnGetMedHistoryOperationCompleted
            End If
            ' The returned DataSet reaches the caller in slot 1 of the Results array inside the
            ' GetMedHistoryCompleted event arguments. A failure arrives as Error there, not as an
            ' exception.
            Me.InvokeAsync("GetMedHistory", New Object() {email, pwd, nSubjectID, dsData}, Me.GetMedHistoryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like the other completion handlers, it does nothing when GetMedHistoryCompleted has no
        ''' subscriber.
        ''' </summary>
        Private Sub OnGetMedHistoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMedHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMedHistoryCompleted(Me, New GetMedHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetAllMedications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllMedications(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Unlike GetMedHistory, no subject ID is sent, only the credentials and the DataSet
            ' slot. Whatever the list covers, it is not chosen per subject by this call.
            Dim results() As Object = Me.Invoke("GetAllMedications", New Object() {email, pwd, dsData})
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllMedications(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of GetAllMedications. The outgoing dsData is sent only, and the reply
            ' must be read with EndGetAllMedications.
            Return Me.BeginInvoke("GetAllMedications", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllMedications(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Slot 1 replaces the caller's DataSet and slot 0 gives the Boolean, the same layout
            ' as the blocking call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as userState, so overlapping calls share the same null state
            ' in their completion events.
            Me.GetAllMedicationsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetAllMedicationsOperationCompleted Is Nothing) Then
                Me.GetAllMedicationsOperationCompleted = AddressOf Me.OnGetAllMedicationsOperationCompleted
            End If
            ' The GetAllMedicationsOperationCompleted delegate assigned just above is reused for
            ' every call, so all completions go through OnGetAllMedicationsOperationCompleted.
            Me.InvokeAsync("GetAllMedications", New Object() {email, pwd, dsData}, Me.GetAllMedicationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw callback argument into GetAllMedicationsCompleted, skipping all work when
        ''' nothing listens.
        ''' </summary>
        Private Sub OnGetAllMedicationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllMedicationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllMedicationsCompleted(Me, New GetAllMedicationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddNewMedications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewMedications(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' MedName is the only value beyond the credentials that shapes the request. The
            ' DataSet in dsData goes out unchanged, and whatever the service sends back in its
            ' place replaces it.
            Dim results() As Object = Me.Invoke("AddNewMedications", New Object() {email, pwd, MedName, dsData})
            ' Slot 1 holds the DataSet returned by AddNewMedications. The caller's reference is
            ' replaced even when the Boolean in slot 0 is False.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddNewMedications(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts AddNewMedications without waiting. The DataSet from the reply is available
            ' only through EndAddNewMedications.
            Return Me.BeginInvoke("AddNewMedications", New Object() {email, pwd, MedName, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddNewMedications(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Waits for and unpacks the AddNewMedications reply, and rethrows any fault it raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.AddNewMedicationsAsync(email, pwd, MedName, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewMedicationsAsync(ByVal email As String, ByVal pwd As String, ByVal MedName As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.AddNewMedicationsOperationCompleted Is Nothing) Then
                Me.AddNewMedicationsOperationCompleted = AddressOf Me.OnAddNewMedicationsOperationCompleted
            End If
            ' The result, including the returned DataSet in slot 1, reaches callers only through
            ' the AddNewMedicationsCompleted event, after the delegate set up once just above.
            Me.InvokeAsync("AddNewMedications", New Object() {email, pwd, MedName, dsData}, Me.AddNewMedicationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddNewMedicationsCompleted with the reply, error, cancel flag and userState when
        ''' a handler is attached.
        ''' </summary>
        Private Sub OnAddNewMedicationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNewMedicationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewMedicationsCompleted(Me, New AddNewMedicationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/MedAssign", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MedAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String) As Boolean
            ' The three Date values are sent as XML dateTime elements. The array keeps the
            ' declared order, so nMedID and the three dates must not be reordered, since any
            ' mistake would still compile. No ByRef parameters exist, so nothing is written back
            ' to the caller.
            Dim results() As Object = Me.Invoke("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone})
            ' Only the Boolean in slot 0 is returned. MedAssign has no Begin/End or event-based
            ' form in this class, so callers must block on this call.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
