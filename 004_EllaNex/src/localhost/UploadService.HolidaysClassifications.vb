' Client-side calls that carry holiday, classification, enrollment and subject requests to a
' remote SOAP web service, as part of the UploadService class that inherits
' SoapHttpClientProtocol. Each remote operation comes in up to four forms. A blocking call goes
' through Invoke, a Begin/End pair uses BeginInvoke and EndInvoke on one IAsyncResult, and
' event-based Async overloads use InvokeAsync, whose completion handler raises a typed Completed
' event. Every form packs its arguments into an object array in signature order and unpacks the
' reply array with element 0 as the Boolean result and later elements as the ByRef outputs in
' signature order. Completion delegates are created on the first Async call and kept in instance
' fields for later calls.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer) As Boolean
            ' Invoke reads this method's SoapDocumentMethod attribute to build a wrapped, literal
            ' request under the given action, sends it and blocks until the reply arrives. A SOAP
            ' fault or transport failure comes back as an exception, and no result is returned.
            ' The array must follow this method's parameter order because Invoke pairs elements
            ' with parameters by position.
            Dim results() As Object = Me.Invoke("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID})
            ' With no ByRef parameters, the reply array holds only the return value at index 0,
            ' and CType unboxes it to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking and returns the handle that must later go
            ' to EndUpdateHoliday. The callback runs once the reply is in, and asyncState comes
            ' back through the handle's AsyncState.
            Return Me.BeginInvoke("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateHoliday(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running, then yields the reply array or
            ' rethrows the request's fault, so errors from BeginUpdateHoliday show up only at this
            ' point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer)
            ' Forwards with Nothing as userState, so handlers of the completed event see Nothing
            ' in UserState for calls made through this overload.
            Me.UpdateHolidayAsync(email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal userState As Object)
            ' The completion delegate is built on the first Async call and cached in the field,
            ' and later calls reuse the same delegate instead of creating a new one.
            If (Me.UpdateHolidayOperationCompleted Is Nothing) Then
                Me.UpdateHolidayOperationCompleted = AddressOf Me.OnUpdateHolidayOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, it calls the cached delegate on
            ' the context captured at this call, passing an InvokeCompletedEventArgs that holds
            ' the reply array, any error, the cancelled flag and userState.
            Me.InvokeAsync("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, Me.UpdateHolidayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Shared completion handler for every UpdateHolidayAsync call, turning the library's
        ''' untyped completion argument into the typed event callers subscribe to.
        ''' </summary>
        Private Sub OnUpdateHolidayOperationCompleted(ByVal arg As Object)
            ' UpdateHolidayCompletedEvent is the delegate field Visual Basic creates behind the
            ' UpdateHolidayCompleted event. It is Nothing when no handler is attached, and in that
            ' case the reply is dropped without building event arguments.
            If (Not (Me.UpdateHolidayCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this delegate an InvokeCompletedEventArgs boxed as Object, so
                ' the cast back succeeds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled pass through unchanged, so a failed or cancelled call still
                ' raises the event, and handlers must check them before trusting the results.
                RaiseEvent UpdateHolidayCompleted(Me, New UpdateHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetHolidaysForCustomer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData goes out in the request as well as coming back, because ByRef makes it an
            ' in/out element of the wrapped message.
            Dim results() As Object = Me.Invoke("GetHolidaysForCustomer", New Object() {email, pwd, dsData})
            ' Index 1 holds the first ByRef output. Assigning it replaces the caller's DataSet
            ' reference with the one read from the reply instead of filling the DataSet that was
            ' passed in.
            dsData = CType(results(1),System.Data.DataSet)
            ' The output is copied before the Boolean is returned, so the caller's dsData is
            ' replaced whether the service answers True or False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here and only goes into the request. The DataSet from the reply
            ' reaches the caller through EndGetHolidaysForCustomer.
            Return Me.BeginInvoke("GetHolidaysForCustomer", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetHolidaysForCustomer(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same reply layout as the blocking form, with the result at 0 and the DataSet at 1.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetHolidaysForCustomerAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Lazy, one-time creation of the completion delegate, reused by every later
            ' GetHolidaysForCustomerAsync call.
            If (Me.GetHolidaysForCustomerOperationCompleted Is Nothing) Then
                Me.GetHolidaysForCustomerOperationCompleted = AddressOf Me.OnGetHolidaysForCustomerOperationCompleted
            End If
            ' The returned DataSet is not written back to dsData; handlers get it only from the
            ' results array wrapped in the completed event's arguments.
            Me.InvokeAsync("GetHolidaysForCustomer", New Object() {email, pwd, dsData}, Me.GetHolidaysForCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHolidaysForCustomerOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no handler is attached to
            ' GetHolidaysForCustomerCompleted.
            If (Not (Me.GetHolidaysForCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is handed over whole, so the typed arguments see index 0 as
                ' the Boolean and index 1 as the DataSet, as in the blocking form.
                RaiseEvent GetHolidaysForCustomerCompleted(Me, New GetHolidaysForCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetHolidaysForCustomerSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' nDeviceID sits between pwd and dsData in the request, but reply indexes count only
            ' the return value and ByRef parameters, so the DataSet still comes back at index 1
            ' and not index 3.
            Dim results() As Object = Me.Invoke("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData})
            ' Replaces the caller's DataSet reference with the one from the reply.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nDeviceID and dsData go out only in the request. The DataSet from the reply is
            ' collected by EndGetHolidaysForCustomerSTHome on the same handle.
            Return Me.BeginInvoke("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetHolidaysForCustomerSTHome(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 is the DataSet here too, regardless of the extra nDeviceID argument in the
            ' request.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetHolidaysForCustomerSTHomeAsync(email, pwd, nDeviceID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created on the first call and reused after that.
            If (Me.GetHolidaysForCustomerSTHomeOperationCompleted Is Nothing) Then
                Me.GetHolidaysForCustomerSTHomeOperationCompleted = AddressOf Me.OnGetHolidaysForCustomerSTHomeOperationCompleted
            End If
            ' The DataSet passed here is sent but not updated. The reply's DataSet is carried in
            ' the completed event's arguments.
            Me.InvokeAsync("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData}, Me.GetHolidaysForCustomerSTHomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHolidaysForCustomerSTHomeOperationCompleted(ByVal arg As Object)
            ' Nothing in the event's delegate field means no subscriber, so the reply is
            ' discarded.
            If (Not (Me.GetHolidaysForCustomerSTHomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through so handlers can tell failures and
                ' individual calls apart.
                RaiseEvent GetHolidaysForCustomerSTHomeCompleted(Me, New GetHolidaysForCustomerSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetClassifications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As System.Data.DataSet) As Boolean
            ' Definitions plays the same in/out role as dsData in the holiday reads: it is sent in
            ' the request and replaced from the reply.
            Dim results() As Object = Me.Invoke("GetClassifications", New Object() {email, pwd, Definitions})
            ' The caller's Definitions variable now refers to the DataSet read from the reply.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetClassifications(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Definitions is ByVal here; EndGetClassifications returns the reply's DataSet.
            Return Me.BeginInvoke("GetClassifications", New Object() {email, pwd, Definitions}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetClassifications(ByVal asyncResult As System.IAsyncResult, ByRef Definitions As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same layout as the blocking form: result at 0, Definitions at 1.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetClassificationsAsync(email, pwd, Definitions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal userState As Object)
            ' Lazy, cached delegate, as for the other operations.
            If (Me.GetClassificationsOperationCompleted Is Nothing) Then
                Me.GetClassificationsOperationCompleted = AddressOf Me.OnGetClassificationsOperationCompleted
            End If
            ' The Definitions argument is sent but not written back; handlers read the returned
            ' DataSet from the event arguments.
            Me.InvokeAsync("GetClassifications", New Object() {email, pwd, Definitions}, Me.GetClassificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetClassificationsOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event arguments are built.
            If (Not (Me.GetClassificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetClassificationsCompleted(Me, New GetClassificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetJobClassifications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetJobClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As System.Data.DataSet) As Boolean
            ' Same shape as GetClassifications under a different action name, so the two must not
            ' be confused when editing the string or the attribute above.
            Dim results() As Object = Me.Invoke("GetJobClassifications", New Object() {email, pwd, Definitions})
            ' Index 1 replaces the caller's Definitions reference with the returned DataSet.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetJobClassifications(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Definitions only goes into the request; EndGetJobClassifications delivers the
            ' returned DataSet.
            Return Me.BeginInvoke("GetJobClassifications", New Object() {email, pwd, Definitions}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetJobClassifications(ByVal asyncResult As System.IAsyncResult, ByRef Definitions As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Result at 0, Definitions at 1.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetJobClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetJobClassificationsAsync(email, pwd, Definitions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetJobClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created once and reused.
            If (Me.GetJobClassificationsOperationCompleted Is Nothing) Then
                Me.GetJobClassificationsOperationCompleted = AddressOf Me.OnGetJobClassificationsOperationCompleted
            End If
            ' The returned DataSet reaches handlers through the completed event's arguments, not
            ' through the Definitions argument.
            Me.InvokeAsync("GetJobClassifications", New Object() {email, pwd, Definitions}, Me.GetJobClassificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetJobClassificationsOperationCompleted(ByVal arg As Object)
            ' Skips work when GetJobClassificationsCompleted has no handler.
            If (Not (Me.GetJobClassificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetJobClassificationsCompleted(Me, New GetJobClassificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsCustomerPP", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsCustomerPP(ByVal email As String, ByVal pwd As String) As Boolean
            ' Only the two credential strings are sent and there are no outputs, so the reply
            ' array carries just the Boolean at index 0.
            Dim results() As Object = Me.Invoke("IsCustomerPP", New Object() {email, pwd})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginIsCustomerPP(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The handle must be passed to EndIsCustomerPP to get the answer or the request's
            ' exception.
            Return Me.BeginInvoke("IsCustomerPP", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndIsCustomerPP(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks until the reply is in, and rethrows any fault from the request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsCustomerPPAsync(ByVal email As String, ByVal pwd As String)
            ' Forwards with Nothing as userState.
            Me.IsCustomerPPAsync(email, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsCustomerPPAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.IsCustomerPPOperationCompleted Is Nothing) Then
                Me.IsCustomerPPOperationCompleted = AddressOf Me.OnIsCustomerPPOperationCompleted
            End If
            ' The Boolean answer is delivered through the IsCustomerPPCompleted event's arguments,
            ' not through a return value.
            Me.InvokeAsync("IsCustomerPP", New Object() {email, pwd}, Me.IsCustomerPPOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsCustomerPPOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the answer is dropped.
            If (Not (Me.IsCustomerPPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsCustomerPPCompleted(Me, New IsCustomerPPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetPPSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPPSubjects(ByVal email As String, ByVal pwd As String, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' SubjectList is sent in the request and then replaced from the reply, like the other
            ' ByRef DataSet reads.
            Dim results() As Object = Me.Invoke("GetPPSubjects", New Object() {email, pwd, SubjectList})
            ' The caller's SubjectList now refers to the DataSet from the reply at index 1.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetPPSubjects(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' SubjectList is ByVal and only goes into the request; EndGetPPSubjects returns the
            ' reply's DataSet.
            Return Me.BeginInvoke("GetPPSubjects", New Object() {email, pwd, SubjectList}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetPPSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Result at 0, SubjectList at 1.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.GetPPSubjectsAsync(email, pwd, SubjectList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPPSubjectsAsync(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet, ByVal userState As Object)
            ' Lazy delegate creation, reused across calls.
            If (Me.GetPPSubjectsOperationCompleted Is Nothing) Then
                Me.GetPPSubjectsOperationCompleted = AddressOf Me.OnGetPPSubjectsOperationCompleted
            End If
            ' The returned SubjectList is not written back here; handlers read it from the event
            ' arguments.
            Me.InvokeAsync("GetPPSubjects", New Object() {email, pwd, SubjectList}, Me.GetPPSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPPSubjectsOperationCompleted(ByVal arg As Object)
            ' No handler on GetPPSubjectsCompleted means no event arguments are built.
            If (Not (Me.GetPPSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPPSubjectsCompleted(Me, New GetPPSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetEnrollment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEnrollment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bFinger As Boolean, ByRef bImage As Boolean, ByRef bVoice As Boolean, ByRef nScanner As Integer) As Boolean
            ' All seven arguments go into the request, including the current values of the four
            ' ByRef parameters, even though the caller reads those back afterwards.
            Dim results() As Object = Me.Invoke("GetEnrollment", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner})
            ' Outputs follow the return value in signature order. For a reply of True, True,
            ' False, False, 2, this sets bFinger True, bImage False, bVoice False and nScanner 2,
            ' and then returns True.
            bFinger = CType(results(1),Boolean)
            ' These copies must keep their indexes. Swapping two lines would silently exchange
            ' values of the same type, such as bImage and bVoice.
            bImage = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            ' nScanner is the last ByRef parameter, so it is at index 4, the highest index in this
            ' reply.
            nScanner = CType(results(4),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetEnrollment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The four output parameters are ByVal here and only go into the request.
            ' EndGetEnrollment writes the returned values.
            Return Me.BeginInvoke("GetEnrollment", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetEnrollment(ByVal asyncResult As System.IAsyncResult, ByRef bFinger As Boolean, ByRef bImage As Boolean, ByRef bVoice As Boolean, ByRef nScanner As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same index layout as the blocking form: flags at 1 to 3, nScanner at 4.
            bFinger = CType(results(1),Boolean)
            bImage = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            nScanner = CType(results(4),Integer)
            ' The outputs are written before the Boolean result is returned, so the caller's
            ' variables change whatever the result is.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEnrollmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer)
            ' Forwards with Nothing as userState.
            Me.GetEnrollmentAsync(email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEnrollmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.GetEnrollmentOperationCompleted Is Nothing) Then
                Me.GetEnrollmentOperationCompleted = AddressOf Me.OnGetEnrollmentOperationCompleted
            End If
            ' The outputs are not written back to these arguments; handlers read all five values
            ' from the results array in the event arguments.
            Me.InvokeAsync("GetEnrollment", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner}, Me.GetEnrollmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEnrollmentOperationCompleted(ByVal arg As Object)
            ' Skips building arguments when GetEnrollmentCompleted has no handler.
            If (Not (Me.GetEnrollmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full results array is passed on, keeping the index 0 to 4 layout used by the
                ' blocking form.
                RaiseEvent GetEnrollmentCompleted(Me, New GetEnrollmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddPPtoST", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer) As Boolean
            ' Twelve arguments go out in signature order, and none is ByRef, so only the Boolean
            ' comes back at index 0. DOB is serialized as an XML date-time, and UTCOffset is sent
            ' as a plain Integer with no conversion applied here.
            Dim results() As Object = Me.Invoke("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddPPtoST(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The handle must be passed to EndAddPPtoST, which returns the Boolean or rethrows the
            ' request's fault.
            Return Me.BeginInvoke("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddPPtoST(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only index 0 is read because the operation has no outputs.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddPPtoSTAsync(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer)
            ' Forwards with Nothing as userState.
            Me.AddPPtoSTAsync(email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddPPtoSTAsync(ByVal email As String, ByVal pwd As String, ByVal UTCOffset As Integer, ByVal nSubjectID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal bUseSTDefaultEmail As Boolean, ByVal DOB As Date, ByVal STEmail As String, ByVal nSchedule As Integer, ByVal nJobClassification As Integer, ByVal nClassification As Integer, ByVal userState As Object)
            ' As with the other operations, the completion delegate is built on the first
            ' AddPPtoSTAsync call and cached for later ones.
            If (Me.AddPPtoSTOperationCompleted Is Nothing) Then
                Me.AddPPtoSTOperationCompleted = AddressOf Me.OnAddPPtoSTOperationCompleted
            End If
            ' Returns at once. Completion goes through the cached AddPPtoSTOperationCompleted
            ' delegate, and userState travels with the call so it can be matched later.
            Me.InvokeAsync("AddPPtoST", New Object() {email, pwd, UTCOffset, nSubjectID, FirstName, LastName, bUseSTDefaultEmail, DOB, STEmail, nSchedule, nJobClassification, nClassification}, Me.AddPPtoSTOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
