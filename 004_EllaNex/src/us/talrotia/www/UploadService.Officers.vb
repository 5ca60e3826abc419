' Client-side SOAP proxy calls for a remote upload web service, covering officer deletion and
' lookup, subject-officer assignments, watch assignment and subject or unit schedules. Most
' operations appear in up to three forms: a blocking call, a Begin/End pair built on the
' IAsyncResult pattern, and an event-based ...Async method whose outcome arrives through a
' ...Completed event. Every form sends the caller's email and pwd first, then the operation's own
' values, packed into an object array that the inherited SoapHttpClientProtocol pairs with the
' proxy method named by the first argument. Replies come back as an object array in which element
' 0 is the operation's return value and later elements are the ByRef outputs in declaration order.
' The event-based path creates one callback delegate per operation the first time it is needed and
' reuses it after that.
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
        
        '''<remarks/>
        Public Function BeginDeleteOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts DeleteOfficer without blocking. The callback runs when the reply arrives, and
            ' asyncState rides along in the returned IAsyncResult so the caller can match each
            ' completion to its request. Pair each call with one EndDeleteOfficer on the same
            ' IAsyncResult.
            Return Me.BeginInvoke("DeleteOfficer", New Object() {email, pwd, nOfficerID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteOfficer(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the request is still running, and rethrows any SOAP or transport
            ' failure here rather than in BeginDeleteOfficer.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' DeleteOfficer has no outputs besides its result, so only element 0 is read. Under VB
            ' conversion rules, a Nothing there becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer)
            ' Forwards with Nothing as userState. Callers that run several deletions at once need
            ' the overload below to tell the completions apart.
            Me.DeleteOfficerAsync(email, pwd, nOfficerID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal userState As Object)
            ' The completion delegate is built on first use and cached in this field, so later
            ' calls pass the same instance instead of allocating a new one.
            If (Me.DeleteOfficerOperationCompleted Is Nothing) Then
                Me.DeleteOfficerOperationCompleted = AddressOf Me.OnDeleteOfficerOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, the cached delegate receives an
            ' InvokeCompletedEventArgs holding results, error, cancel flag and userState. The
            ' delegate is posted through the caller's synchronization context when one exists,
            ' such as a UI thread.
            Me.InvokeAsync("DeleteOfficer", New Object() {email, pwd, nOfficerID}, Me.DeleteOfficerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the generic completion object into the typed DeleteOfficerCompletedEventArgs that
        ''' subscribers receive.
        ''' </summary>
        Private Sub OnDeleteOfficerOperationCompleted(ByVal arg As Object)
            ' DeleteOfficerCompletedEvent is the backing delegate VB generates for the
            ' DeleteOfficerCompleted event. With no subscriber, the outcome, including any error,
            ' is dropped without notice.
            If (Not (Me.DeleteOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled pass through unchanged, so handlers must check them before
                ' trusting the result.
                RaiseEvent DeleteOfficerCompleted(Me, New DeleteOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjectsByOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData is both sent and received. Its current value goes into the request array, and
            ' the reply overwrites the caller's variable.
            Dim results() As Object = Me.Invoke("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData})
            ' Element 1 is the DataSet from the reply. It is assigned before the Boolean is
            ' returned, so dsData is replaced even when the call reports False.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSubjectsByOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Here dsData is ByVal and only seeds the request. The DataSet the server returns is
            ' delivered by EndGetSubjectsByOfficer.
            Return Me.BeginInvoke("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSubjectsByOfficer(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same layout as the blocking call: index 1 holds the DataSet and index 0 the success
            ' flag.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsByOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetSubjectsByOfficerAsync(email, pwd, nOfficerID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubjectsByOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate, as the other ...Async methods do.
            If (Me.GetSubjectsByOfficerOperationCompleted Is Nothing) Then
                Me.GetSubjectsByOfficerOperationCompleted = AddressOf Me.OnGetSubjectsByOfficerOperationCompleted
            End If
            ' dsData goes out with the request, but this method cannot return the server's DataSet
            ' to the caller. It reaches the caller only through the completion event's arguments.
            Me.InvokeAsync("GetSubjectsByOfficer", New Object() {email, pwd, nOfficerID, dsData}, Me.GetSubjectsByOfficerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubjectsByOfficerOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless a handler is attached to GetSubjectsByOfficerCompleted.
            If (Not (Me.GetSubjectsByOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole results array is handed over, with the Boolean at index 0 and the
                ' DataSet at index 1.
                RaiseEvent GetSubjectsByOfficerCompleted(Me, New GetSubjectsByOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetOfficersBySubject", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOfficersBySubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' Mirrors GetSubjectsByOfficer but is keyed by nSubjectID instead of nOfficerID. The
            ' values must follow this method's parameter order, because Invoke pairs array
            ' positions with parameters.
            Dim results() As Object = Me.Invoke("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData})
            ' The returned DataSet replaces whatever the caller passed in, so keep a separate
            ' reference if the original is still needed.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOfficersBySubject(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is only an input here. Read the returned DataSet through
            ' EndGetOfficersBySubject.
            Return Me.BeginInvoke("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOfficersBySubject(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 holds the DataSet, and index 0 holds the flag returned on the next line.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOfficersBySubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetOfficersBySubjectAsync(email, pwd, nSubjectID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOfficersBySubjectAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' First use creates the completion delegate, and later calls reuse the cached one.
            If (Me.GetOfficersBySubjectOperationCompleted Is Nothing) Then
                Me.GetOfficersBySubjectOperationCompleted = AddressOf Me.OnGetOfficersBySubjectOperationCompleted
            End If
            ' The reply surfaces only through GetOfficersBySubjectCompleted.
            Me.InvokeAsync("GetOfficersBySubject", New Object() {email, pwd, nSubjectID, dsData}, Me.GetOfficersBySubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOfficersBySubjectOperationCompleted(ByVal arg As Object)
            ' Skips the event entirely when no handler is attached.
            If (Not (Me.GetOfficersBySubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps results, error, cancel flag and userState into the typed event arguments.
                RaiseEvent GetOfficersBySubjectCompleted(Me, New GetOfficersBySubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/FindOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindOfficer(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByRef OfficerEmail As String) As Integer
            ' FindOfficer returns an Integer rather than a Boolean. OfficerEmail is sent with the
            ' request and then overwritten by the string the server returns.
            Dim results() As Object = Me.Invoke("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail})
            ' A Nothing in the reply leaves OfficerEmail as Nothing.
            OfficerEmail = CType(results(1),String)
            ' Under VB conversion rules, a Nothing at index 0 becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginFindOfficer(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' OfficerEmail is an input only here. The returned e-mail is read through
            ' EndFindOfficer.
            Return Me.BeginInvoke("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFindOfficer(ByVal asyncResult As System.IAsyncResult, ByRef OfficerEmail As String) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same result layout as FindOfficer: index 1 holds the string and index 0 the Integer.
            OfficerEmail = CType(results(1),String)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FindOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' Forwards with Nothing as userState.
            Me.FindOfficerAsync(email, pwd, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FindOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.FindOfficerOperationCompleted Is Nothing) Then
                Me.FindOfficerOperationCompleted = AddressOf Me.OnFindOfficerOperationCompleted
            End If
            ' The Integer result and the returned OfficerEmail reach the caller only through
            ' FindOfficerCompleted.
            Me.InvokeAsync("FindOfficer", New Object() {email, pwd, POID, EmpID, OfficerEmail}, Me.FindOfficerOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindOfficerOperationCompleted(ByVal arg As Object)
            ' Raises FindOfficerCompleted only when a handler is attached.
            If (Not (Me.FindOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carry the Integer at index 0 and the string at index 1.
                RaiseEvent FindOfficerCompleted(Me, New FindOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteOfficerAssignment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer) As Boolean
            ' There are no ByRef parameters, so the reply holds only the Boolean at index 0. Both
            ' IDs are sent as plain integers in officer-then-subject order.
            Dim results() As Object = Me.Invoke("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteOfficerAssignment(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same arguments as the blocking form. The Boolean is collected through
            ' EndDeleteOfficerAssignment.
            Return Me.BeginInvoke("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteOfficerAssignment(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows any failure from the remote call at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer)
            ' Forwards with Nothing as userState.
            Me.DeleteOfficerAssignmentAsync(email, pwd, nOfficerID, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteOfficerAssignmentAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.DeleteOfficerAssignmentOperationCompleted Is Nothing) Then
                Me.DeleteOfficerAssignmentOperationCompleted = AddressOf Me.OnDeleteOfficerAssignmentOperationCompleted
            End If
            ' The Boolean outcome surfaces only through DeleteOfficerAssignmentCompleted.
            Me.InvokeAsync("DeleteOfficerAssignment", New Object() {email, pwd, nOfficerID, nSubjectID}, Me.DeleteOfficerAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteOfficerAssignmentOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler is attached.
            If (Not (Me.DeleteOfficerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the error and cancel state through untouched for handlers to inspect.
                RaiseEvent DeleteOfficerAssignmentCompleted(Me, New DeleteOfficerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateOfficer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String) As Boolean
            ' All eight values travel as one flat array, and only position ties them to
            ' parameters. Swapping two String arguments, such as Lastname and Firstname, at a call
            ' site compiles fine but sends each value under the other's name.
            Dim results() As Object = Me.Invoke("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail})
            ' Only a success flag comes back. The updated record is not returned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateOfficer(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same eight values as the blocking form, followed by callback and state.
            Return Me.BeginInvoke("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateOfficer(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows any failure from the remote call at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String)
            ' Forwards with Nothing as userState.
            Me.UpdateOfficerAsync(email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOfficerAsync(ByVal email As String, ByVal pwd As String, ByVal nOfficerID As Integer, ByVal Lastname As String, ByVal Firstname As String, ByVal POID As String, ByVal EmpID As String, ByVal OfficerEmail As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.UpdateOfficerOperationCompleted Is Nothing) Then
                Me.UpdateOfficerOperationCompleted = AddressOf Me.OnUpdateOfficerOperationCompleted
            End If
            ' The array order here must stay identical to UpdateOfficer's, because the same
            ' operation name is invoked.
            Me.InvokeAsync("UpdateOfficer", New Object() {email, pwd, nOfficerID, Lastname, Firstname, POID, EmpID, OfficerEmail}, Me.UpdateOfficerOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateOfficerOperationCompleted(ByVal arg As Object)
            ' Raises UpdateOfficerCompleted only when a handler is attached.
            If (Not (Me.UpdateOfficerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the generic completion into the typed event arguments.
                RaiseEvent UpdateOfficerCompleted(Me, New UpdateOfficerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AssignWatch", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String) As Boolean
            ' dFileStartDate is sent as a String, so no date formatting happens here. The caller
            ' decides the exact text the server receives.
            Dim results() As Object = Me.Invoke("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate})
            ' A Nothing at index 0 becomes False under VB conversion rules.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAssignWatch(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same values as AssignWatch. The result is read through EndAssignWatch.
            Return Me.BeginInvoke("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAssignWatch(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows any failure from the remote call at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String)
            ' Forwards with Nothing as userState.
            Me.AssignWatchAsync(email, pwd, nSubjectID, UnitID, dFileStartDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AssignWatchAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal UnitID As String, ByVal dFileStartDate As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.AssignWatchOperationCompleted Is Nothing) Then
                Me.AssignWatchOperationCompleted = AddressOf Me.OnAssignWatchOperationCompleted
            End If
            ' The Boolean outcome surfaces only through AssignWatchCompleted.
            Me.InvokeAsync("AssignWatch", New Object() {email, pwd, nSubjectID, UnitID, dFileStartDate}, Me.AssignWatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnAssignWatchOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler is attached.
            If (Not (Me.AssignWatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancel flag and userState to subscribers.
                RaiseEvent AssignWatchCompleted(Me, New AssignWatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetSubjectSchedule", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubjectSchedule(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef LastUpload As String, ByRef UnitID As String) As Boolean
            ' Five parameters are ByRef outputs whose current values also go into the request.
            ' nDeviceID is the only ByVal value besides the credentials, and it is a String
            ' despite its prefix.
            Dim results() As Object = Me.Invoke("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID})
            ' Outputs are read back by index in declaration order. For example, a reply of {True,
            ' 12, 3, 15, s1, s2} sets nSubjectID to 12, nSchedule to 3 and nTime to 15, then
            ' assigns the two strings.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            ' A Nothing for an Integer output converts to 0, so a zero here may mean the reply
            ' omitted the value.
            nTime = CType(results(3),Integer)
            LastUpload = CType(results(4),String)
            UnitID = CType(results(5),String)
            ' Every output is assigned before the flag is returned, so the ByRef variables change
            ' even when the result is False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSubjectSchedule(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All five outputs are ByVal here and only seed the request. EndGetSubjectSchedule
            ' delivers the values the server returns.
            Return Me.BeginInvoke("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSubjectSchedule(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef nSchedule As Integer, ByRef nTime As Integer, ByRef LastUpload As String, ByRef UnitID As String) As Boolean
            ' Rethrows any failure from the remote call before any output is touched.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same index layout as GetSubjectSchedule: 1 through 5 are the outputs, and 0 is the
            ' flag.
            nSubjectID = CType(results(1),Integer)
            nSchedule = CType(results(2),Integer)
            nTime = CType(results(3),Integer)
            LastUpload = CType(results(4),String)
            UnitID = CType(results(5),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubjectScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String)
            ' Forwards with Nothing as userState.
            Me.GetSubjectScheduleAsync(email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubjectScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As String, ByVal nSubjectID As Integer, ByVal nSchedule As Integer, ByVal nTime As Integer, ByVal LastUpload As String, ByVal UnitID As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.GetSubjectScheduleOperationCompleted Is Nothing) Then
                Me.GetSubjectScheduleOperationCompleted = AddressOf Me.OnGetSubjectScheduleOperationCompleted
            End If
            ' The outputs sent here are initial values only. The server's replies reach the caller
            ' through the completion event.
            Me.InvokeAsync("GetSubjectSchedule", New Object() {email, pwd, nDeviceID, nSubjectID, nSchedule, nTime, LastUpload, UnitID}, Me.GetSubjectScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubjectScheduleOperationCompleted(ByVal arg As Object)
            ' Raises GetSubjectScheduleCompleted only when a handler is attached.
            If (Not (Me.GetSubjectScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array holds the flag at index 0 and the five outputs after it.
                RaiseEvent GetSubjectScheduleCompleted(Me, New GetSubjectScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetUnitSchedule", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
            ' Six ByRef values are both sent and returned. UnitID is the sole ByVal input besides
            ' the credentials.
            Dim results() As Object = Me.Invoke("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload})
            ' Indexes 1 through 6 follow declaration order: nSubjectID, SubjectID, Lastname,
            ' Firstname, nSchedule, LastUpload.
            nSubjectID = CType(results(1),Integer)
            SubjectID = CType(results(2),String)
            Lastname = CType(results(3),String)
            Firstname = CType(results(4),String)
            ' nSchedule comes from index 5, not 2 as in GetSubjectSchedule, because the name
            ' strings sit in between.
            nSchedule = CType(results(5),Integer)
            LastUpload = CType(results(6),String)
            ' The outputs are already overwritten by the time this flag is returned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUnitSchedule(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Every output is ByVal here and only seeds the request. EndGetUnitSchedule returns
            ' the server's values.
            Return Me.BeginInvoke("GetUnitSchedule", New Object() {email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUnitSchedule(ByVal asyncResult As System.IAsyncResult, ByRef nSubjectID As Integer, ByRef SubjectID As String, ByRef Lastname As String, ByRef Firstname As String, ByRef nSchedule As Integer, ByRef LastUpload As String) As Boolean
            ' Rethrows any failure from the remote call before the ByRef outputs change.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Uses the same index mapping as GetUnitSchedule. Changing one index without the other
            ' shifts values into the wrong variables.
            nSubjectID = CType(results(1),Integer)
            SubjectID = CType(results(2),String)
            Lastname = CType(results(3),String)
            Firstname = CType(results(4),String)
            nSchedule = CType(results(5),Integer)
            LastUpload = CType(results(6),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUnitScheduleAsync(ByVal email As String, ByVal pwd As String, ByVal UnitID As String, ByVal nSubjectID As Integer, ByVal SubjectID As String, ByVal Lastname As String, ByVal Firstname As String, ByVal nSchedule As Integer, ByVal LastUpload As String)
            ' Forwards every argument unchanged, with Nothing as userState, to the overload that
            ' also takes a userState.
            Me.GetUnitScheduleAsync(email, pwd, UnitID, nSubjectID, SubjectID, Lastname, Firstname, nSchedule, LastUpload, Nothing)
        End Sub
        
    End Class
    
End Namespace
