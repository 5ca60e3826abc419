' A SOAP client proxy for officer and subject tasks: deleting and updating officer assignments,
' assigning a watch, reading subject and unit schedules, looking up a subject and building a
' report. Each operation comes in up to three call styles that share one transport: a blocking
' call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an event-based
' Async overload through InvokeAsync. The event-based style works through a per-operation delegate
' field that is created on first use, and a private completion handler that raises the matching
' Completed event. In every style the server's reply is an object array: element 0 is the Boolean
' return value and the later elements fill the ByRef outputs in declared order.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub FindOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' The completion delegate is created on the first async call and stored in the field,
            ' so every later FindOfficerAsync call reuses the same delegate instead of allocating
            ' a new one.
            If (Me.FindOfficerOperationCompleted Is Nothing) Then
                Me.FindOfficerOperationCompleted = AddressOf Me.OnFindOfficerOperationCompleted
            End If
            ' InvokeAsync returns at once and later calls the stored delegate with the outcome.
            ' The array must list the arguments in the same order as the service operation's
            ' parameters, and userState is handed back unchanged in the completion arguments so
            ' the caller can match a reply to its request.
            Me.InvokeAsync("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail}, Me.FindOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async FindOfficer call finishes, whether it succeeded, failed or was
        ''' cancelled, and turns the library's completion arguments into the typed event arguments.
        ''' </summary>
        Private Sub OnFindOfficerOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed to FindOfficerCompleted, the reply is discarded without
            ' notice, and so is any error the call produced.
            If (Not (Me.FindOfficerCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always passes InvokeCompletedEventArgs to the
                ' completion delegate.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged, so a
                ' handler must check Error and Cancelled before it reads any result.
                RaiseEvent FindOfficerCompleted(Me, New FindOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean
            ' Blocks until the server replies. A SOAP fault or a transport failure is raised here
            ' as an exception rather than returned as False.
            Dim results() As Object = Me.Invoke("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID})
            ' With Option Strict Off this is a runtime conversion. If element 0 is Nothing, the
            ' conversion gives False, so a missing return value looks the same as an explicit
            ' failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The callback runs when the reply arrives,
            ' and EndDeleteOfficerAssignment must then be called with the returned IAsyncResult to
            ' get the result.
            Return Me.BeginInvoke("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running and rethrows any error from the call.
            ' It accepts only an IAsyncResult returned by BeginDeleteOfficerAssignment on this
            ' proxy.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer)
            ' Forwards with a Nothing userState, so the completion event cannot tell this call
            ' apart from other calls that also passed no state.
            Me.DeleteOfficerAssignmentAsync(email, pwd, nOfficerID, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' The delegate is created once on first use and cached, like the other operations'
            ' completion delegates.
            If (Me.DeleteOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteOfficerAssignmentOperationCompleted = AddressOf Me.OnDeleteOfficerAssignmentOperationCompleted
            End If
            ' The four values are sent in the order email, pwd, nOfficerID, nSubjectID, which must
            ' match the parameter order of DeleteOfficerAssignment.
            Me.InvokeAsync("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, Me.DeleteOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for DeleteOfficerAssignmentAsync, invoked by the library once
        ''' the call ends in any way.
        ''' </summary>
        Private Sub OnDeleteOfficerAssignmentOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the outcome and any error are dropped.
            If (Not (Me.DeleteOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry the raw results array, and element 0 of that array
                ' holds the Boolean reply.
                RaiseEvent DeleteOfficerAssignmentCompleted(Me, New DeleteOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Boolean
            ' The eight arguments go out in parameter order, and only the Boolean at index 0 comes
            ' back because this operation has no ByRef outputs.
            Dim results() As Object = Me.Invoke("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail})
            ' A Nothing reply converts to False here, so success means the server explicitly sent
            ' True.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array must match the synchronous call's exactly, because both calls
            ' serialize through the same operation description.
            Return Me.BeginInvoke("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateOfficer(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Any fault from the server surfaces here and not in BeginUpdateOfficer.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' A convenience overload that passes no userState. Use the other overload when several
            ' updates may be in flight and need to be told apart.
            Me.UpdateOfficerAsync(email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' The cached delegate is shared by every UpdateOfficerAsync call on this proxy
            ' instance.
            If (Me.UpdateOfficerOperationCompleted Is Nothing) Then
                Me.UpdateOfficerOperationCompleted = AddressOf Me.OnUpdateOfficerOperationCompleted
            End If
            ' Returns before the request is sent. The outcome arrives only through
            ' UpdateOfficerCompleted.
            Me.InvokeAsync("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail}, Me.UpdateOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the library's completion arguments into the event arguments for UpdateOfficer.
        ''' </summary>
        Private Sub OnUpdateOfficerOperationCompleted(ByVal arg As Object)
            ' Checking for subscribers first avoids building event arguments that no one would
            ' read.
            If (Not (Me.UpdateOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOfficerCompleted(Me, New UpdateOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AssignWatch", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String) As Boolean
            ' dFileStartDate is sent as plain text. The proxy does not parse or check it, so
            ' whatever format the caller passes reaches the server unchanged.
            Dim results() As Object = Me.Invoke("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate})
            ' Index 0 is the only result, because AssignWatch has no ByRef parameters.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same five values as AssignWatch. The result is read later through
            ' EndAssignWatch.
            Return Me.BeginInvoke("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAssignWatch(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows any call error, then reads the Boolean from index 0 in the same way as the
            ' synchronous path.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String)
            ' Passes a Nothing userState to the full overload.
            Me.AssignWatchAsync(email, pwd, nSubjectID, UnitID, dFileStartDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String, ByVal userState As Object)
            ' The delegate is created once and reused for every later AssignWatchAsync call.
            If (Me.AssignWatchOperationCompleted Is Nothing) Then
                Me.AssignWatchOperationCompleted = AddressOf Me.OnAssignWatchOperationCompleted
            End If
            ' The reply, including any error, is delivered only through AssignWatchCompleted, so
            ' nothing is thrown here for a server-side failure.
            Me.InvokeAsync("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate}, Me.AssignWatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for AssignWatchAsync.
        ''' </summary>
        Private Sub OnAssignWatchOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply is ignored.
            If (Not (Me.AssignWatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AssignWatchCompleted(Me, New AssignWatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjectSchedule", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjectSchedule(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef LastUpload As String, ByRef UnitID As String) As Boolean
            ' The ByRef parameters are sent as well, so their current values go out in the request
            ' before they are replaced by the reply. The reply array is laid out as [return,
            ' nSubjectID, nSchedule, nTime, LastUpload, UnitID].
            Dim results() As Object = Me.Invoke("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID})
            ' Output indexes start at 1, because index 0 always holds the return value. Reordering
            ' the ByRef parameters would shift every index below.
            nSubjectID = CType(results(1),Integer)
            ' nSchedule comes from index 2 and nTime from index 3, following the declared order of
            ' the ByRef parameters.
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            ' The string outputs take whatever the server returned, which may be Nothing.
            LastUpload = CType(results(4),String)
            UnitID = CType(results(5),String)
            ' The return value is read last, after the outputs have already been overwritten, so
            ' the caller's variables change even when False is returned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSubjectSchedule(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The output parameters are ByVal here because Begin only sends values. The server's
            ' replacements are collected by EndGetSubjectSchedule.
            Return Me.BeginInvoke("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSubjectSchedule(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef LastUpload As String, ByRef UnitID As String) As Boolean
            ' The results array has the same layout as in the synchronous call, so the index
            ' mapping below must stay in step with it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            LastUpload = CType(results(4),String)
            UnitID = CType(results(5),String)
            ' The outputs are assigned before the return value is read, in the same order as in
            ' GetSubjectSchedule.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubjectScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String)
            ' Passes no userState, so the caller must read outputs from the typed event arguments
            ' rather than identify the request.
            Me.GetSubjectScheduleAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubjectScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String, ByVal userState As Object)
            ' The delegate is created on first use and cached.
            If (Me.GetSubjectScheduleOperationCompleted Is Nothing) Then
                Me.GetSubjectScheduleOperationCompleted = AddressOf Me.OnGetSubjectScheduleOperationCompleted
            End If
            ' The output values sent here are only request content. The reply's values arrive in
            ' the completion event's results array at the same indexes as in the synchronous call.
            Me.InvokeAsync("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID}, Me.GetSubjectScheduleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for GetSubjectScheduleAsync.
        ''' </summary>
        Private Sub OnGetSubjectScheduleOperationCompleted(ByVal arg As Object)
            ' Without subscribers, the schedule data and any error are lost.
            If (Not (Me.GetSubjectScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSubjectScheduleCompleted(Me, New GetSubjectScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetUnitSchedule", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
            ' Nine values are sent and seven come back: [return, nSubjectID, SubjectID, Lastname,
            ' Firstname, nSchedule, LastUpload].
            Dim results() As Object = Me.Invoke("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload})
            ' nSubjectID (Integer) at index 1 and SubjectID (String) at index 2 are different
            ' outputs, so mixing them up would fail the conversion or swap the values.
            nSubjectID = CType(results(1),Integer)
            SubjectID = CType(results(2),String)
            Lastname = CType(results(3),String)
            Firstname = CType(results(4),String)
            ' nSchedule sits at index 5 because the three string outputs come before it.
            nSchedule = CType(results(5),Integer)
            LastUpload = CType(results(6),String)
            ' The outputs are already written at this point, whatever the Boolean says.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The caller's current output values are sent in the request. The replies must be
            ' collected with EndGetUnitSchedule.
            Return Me.BeginInvoke("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUnitSchedule(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
            ' Same layout as GetUnitSchedule, so any change to the parameter order must be made in
            ' both places.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            nSubjectID = CType(results(1),Integer)
            SubjectID = CType(results(2),String)
            Lastname = CType(results(3),String)
            Firstname = CType(results(4),String)
            nSchedule = CType(results(5),Integer)
            LastUpload = CType(results(6),String)
            ' Index 0 is read last, matching the synchronous version.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUnitScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String)
            ' Forwards with a Nothing userState.
            Me.GetUnitScheduleAsync(email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUnitScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String, ByVal userState As Object)
            ' The delegate is created once and cached in the field.
            If (Me.GetUnitScheduleOperationCompleted Is Nothing) Then
                Me.GetUnitScheduleOperationCompleted = AddressOf Me.OnGetUnitScheduleOperationCompleted
            End If
            ' The reply comes back through GetUnitScheduleCompleted, whose results array uses the
            ' same indexes as the synchronous call.
            Me.InvokeAsync("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload}, Me.GetUnitScheduleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for GetUnitScheduleAsync.
        ''' </summary>
        Private Sub OnGetUnitScheduleOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the reply and any error are discarded.
            If (Not (Me.GetUnitScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUnitScheduleCompleted(Me, New GetUnitScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsSubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
            ' Thirteen values are sent, and ten of them are ByRef outputs that come back after the
            ' return value in an eleven-element reply, from nSubjectID at index 1 to LastUpload at
            ' index 10.
            Dim results() As Object = Me.Invoke("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload})
            ' Each output index is its position among the ByRef parameters plus one. For example,
            ' bDefaultEmail is the sixth output, so it is read from index 6.
            nSubjectID = CType(results(1),Integer)
            Firstname = CType(results(2),String)
            LastName = CType(results(3),String)
            DOBStr = CType(results(4),String)
            UserEmail = CType(results(5),String)
            ' A Nothing here converts to False under Option Strict Off, the same way the return
            ' value does.
            bDefaultEmail = CType(results(6),Boolean)
            nJobClassification = CType(results(7),Integer)
            nClassification = CType(results(8),Integer)
            ' Schedule is the ninth output, so it is read from index 9.
            Schedule = CType(results(9),Integer)
            LastUpload = CType(results(10),String)
            ' The Boolean result is read only after all ten outputs are written, so they are
            ' overwritten even when it is False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginIsSubject(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All thirteen values are sent ByVal. The ten replacements are returned by
            ' EndIsSubject.
            Return Me.BeginInvoke("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndIsSubject(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef Firstname As String, ByRef LastName As String, ByRef DOBStr As String, ByRef UserEmail As String, ByRef bDefaultEmail As Boolean, ByRef nJobClassification As Integer, ByRef nClassification As Integer, ByRef Schedule As Integer, ByRef LastUpload As String) As Boolean
            ' Uses the same eleven-element layout as IsSubject. Both mappings must change together
            ' if the parameter list changes.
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
            ' Any error was already rethrown by EndInvoke, so reaching this line means the reply
            ' was received.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String)
            ' Passes no userState to the full overload.
            Me.IsSubjectAsync(email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsSubjectAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectID As String, ByVal nSubjectID As Integer, ByVal Firstname As String, ByVal LastName As String, ByVal DOBStr As String, ByVal UserEmail As String, ByVal bDefaultEmail As Boolean, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal Schedule As Integer, ByVal LastUpload As String, ByVal userState As Object)
            ' The delegate is created on first use and kept for all later IsSubjectAsync calls.
            If (Me.IsSubjectOperationCompleted Is Nothing) Then
                Me.IsSubjectOperationCompleted = AddressOf Me.OnIsSubjectOperationCompleted
            End If
            ' The outputs sent here are only request content. The server's values appear in
            ' IsSubjectCompleted's results array at indexes 1 to 10.
            Me.InvokeAsync("IsSubject", New Object() {email, pwd, SubjectID, nSubjectID, Firstname, LastName, DOBStr, UserEmail, bDefaultEmail, nJobClassification, nClassification, Schedule, LastUpload}, Me.IsSubjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for IsSubjectAsync.
        ''' </summary>
        Private Sub OnIsSubjectOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the lookup reply and any error are discarded.
            If (Not (Me.IsSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsSubjectCompleted(Me, New IsSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GenerateReport", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByRef ReportHTML As String) As Boolean
            ' Two pairs of dates are sent alongside UtcOffset: one pair as given and one labelled
            ' UTC. The proxy does not convert or compare them, so keeping the pairs consistent is
            ' up to the caller. ReportHTML is sent with its current value and then replaced.
            Dim results() As Object = Me.Invoke("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML})
            ' The report text is the only ByRef output, so the reply has two elements: the Boolean
            ' at index 0 and the text at index 1.
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGenerateReport(ByVal email As String, ByVal pwd As String, ByVal nReportID As Integer, ByVal UtcOffset As Integer, ByVal nSubjectArgs() As Integer, ByVal dDate1 As Date, ByVal dDate2 As Date, ByVal dUTCDate1 As Date, ByVal dUTCDate2 As Date, ByVal nSchedule As Integer, ByVal ReportHTML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Carries the same eleven values as GenerateReport, and the report text is collected
            ' by EndGenerateReport.
            Return Me.BeginInvoke("GenerateReport", New Object() {email, pwd, nReportID, UtcOffset, nSubjectArgs, dDate1, dDate2, dUTCDate1, dUTCDate2, nSchedule, ReportHTML}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGenerateReport(ByVal asyncResult As System.IAsyncResult, ByRef ReportHTML As String) As Boolean
            ' EndInvoke rethrows any error from the call before the report text is read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' ReportHTML is assigned before the Boolean is returned, so it holds the server's
            ' text, possibly Nothing, whichever way the call reports.
            ReportHTML = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
