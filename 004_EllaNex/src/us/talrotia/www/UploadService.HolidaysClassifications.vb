' Client-side SOAP proxy methods that send holiday, classification, subject and enrollment
' requests to a remote web service and turn its replies back into typed values. Each operation can
' be called in three ways. A blocking call goes through Invoke. A Begin/End pair goes through
' BeginInvoke and EndInvoke. An event-based overload goes through InvokeAsync, whose completion
' passes through a private On…OperationCompleted handler that raises the matching Completed event.
' Arguments travel as an object array in declaration order, and the reply is an array whose slot 0
' holds the Boolean return value and whose later slots hold the ByRef outputs in order. The lazily
' created callback fields are the only state these methods keep between calls, and an End method
' needs the IAsyncResult returned by its own Begin method.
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
        ''' Completion handler for the event-based GetPresets call; InvokeAsync hands it an
        ''' InvokeCompletedEventArgs, which is why the Object argument is cast without a type check.
        ''' </summary>
        Private Sub OnGetPresetsOperationCompleted(ByVal arg As Object)
            ' GetPresetsCompletedEvent is the hidden delegate field VB generates for the
            ' GetPresetsCompleted event, so this test skips building event arguments when no
            ' handler is attached, and the outcome is then discarded.
            If (Not (Me.GetPresetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged; a failed or
                ' cancelled call still reaches this line, so handlers must inspect Error and
                ' Cancelled before using the result.
                RaiseEvent GetPresetsCompleted(Me, New GetPresetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteHoliday(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer) As Boolean
            ' Invoke finds the method whose name equals this string to read its SOAP attribute, so
            ' renaming DeleteHoliday without changing the string breaks the call; a SOAP fault
            ' returned by the server surfaces here as a SoapException.
            Dim results() As Object = Me.Invoke("DeleteHoliday", New Object() {email, pwd, nHolidayID})
            ' Slot 0 of the reply carries the service's Boolean return value; CType throws
            ' InvalidCastException if that slot holds something that cannot convert.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteHoliday(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request and returns at once; the caller must later pass the returned
            ' IAsyncResult to EndDeleteHoliday to get the result or any exception the call raised.
            Return Me.BeginInvoke("DeleteHoliday", New Object() {email, pwd, nHolidayID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteHoliday(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke blocks until the call started by BeginDeleteHoliday finishes and rethrows
            ' any error it met, so the cast below runs only on a successful reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer)
            ' Passing Nothing as userState leaves the completion event with no way to tell this
            ' call apart from other DeleteHoliday calls made the same way.
            Me.DeleteHolidayAsync(email, pwd, nHolidayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer, ByVal userState As Object)
            ' The callback delegate is built on first use and cached in this field, so every later
            ' DeleteHolidayAsync call reuses the same delegate instead of allocating a new one.
            If (Me.DeleteHolidayOperationCompleted Is Nothing) Then
                Me.DeleteHolidayOperationCompleted = AddressOf Me.OnDeleteHolidayOperationCompleted
            End If
            ' InvokeAsync returns immediately; the reply arrives later through
            ' OnDeleteHolidayOperationCompleted, and userState comes back in the event arguments
            ' so a handler can match each response to its request.
            Me.InvokeAsync("DeleteHoliday", New Object() {email, pwd, nHolidayID}, Me.DeleteHolidayOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteHolidayOperationCompleted(ByVal arg As Object)
            ' Raises DeleteHolidayCompleted only when at least one handler is subscribed; with
            ' none, the outcome, including any error, is dropped without notice.
            If (Not (Me.DeleteHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteHolidayCompleted(Me, New DeleteHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer) As Boolean
            ' Invoke pairs array positions with the method's parameters in order, so this array
            ' must list the eleven values exactly as the signature does; swapping nMonth and nDay
            ' here would send each value under the other's element name.
            Dim results() As Object = Me.Invoke("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Builds the same eleven-value array as UpdateHoliday; the result is available only by
            ' passing the returned IAsyncResult to EndUpdateHoliday.
            Return Me.BeginInvoke("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateHoliday(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only slot 0 is read because UpdateHoliday has no ByRef outputs, so the reply holds
            ' just the Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer)
            ' Forwards to the full overload with Nothing as userState.
            Me.UpdateHolidayAsync(email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal userState As Object)
            ' Binds OnUpdateHolidayOperationCompleted once and keeps it in the field for every
            ' later call.
            If (Me.UpdateHolidayOperationCompleted Is Nothing) Then
                Me.UpdateHolidayOperationCompleted = AddressOf Me.OnUpdateHolidayOperationCompleted
            End If
            ' UpdateHoliday, BeginUpdateHoliday and this method each build their own argument
            ' array, so a change to the parameter list has to be made in all three places in the
            ' same order.
            Me.InvokeAsync("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, Me.UpdateHolidayOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateHolidayOperationCompleted(ByVal arg As Object)
            ' The event fires only if a handler is attached; Error and Cancelled are passed
            ' through for that handler to check.
            If (Not (Me.UpdateHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateHolidayCompleted(Me, New UpdateHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetHolidaysForCustomer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData goes into the outgoing request as well as being read back, so whatever
            ' DataSet the caller passes, or Nothing, is included in the message.
            Dim results() As Object = Me.Invoke("GetHolidaysForCustomer", New Object() {email, pwd, dsData})
            ' Slot 1 holds the first ByRef output, so the caller's variable is pointed at the
            ' DataSet taken from the reply rather than being filled in place.
            dsData = CType(results(1),System.Data.DataSet)
            ' The Boolean is still taken from slot 0 even though it is read after the output slot.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here because it only travels in the request; the DataSet from the
            ' reply is delivered through the ByRef parameter of EndGetHolidaysForCustomer.
            Return Me.BeginInvoke("GetHolidaysForCustomer", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetHolidaysForCustomer(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Unpacks the same layout as the blocking call: slot 0 is the Boolean and slot 1 the
            ' DataSet written back to the caller's variable.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as userState; the dsData given here is only sent, and the
            ' returned DataSet reaches the handler through the event arguments built from Results.
            Me.GetHolidaysForCustomerAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' The callback is created on first use and cached for later
            ' GetHolidaysForCustomerAsync calls.
            If (Me.GetHolidaysForCustomerOperationCompleted Is Nothing) Then
                Me.GetHolidaysForCustomerOperationCompleted = AddressOf Me.OnGetHolidaysForCustomerOperationCompleted
            End If
            ' Returns before the service answers; completion runs
            ' OnGetHolidaysForCustomerOperationCompleted.
            Me.InvokeAsync("GetHolidaysForCustomer", New Object() {email, pwd, dsData}, Me.GetHolidaysForCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHolidaysForCustomerOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when nobody is subscribed to
            ' GetHolidaysForCustomerCompleted.
            If (Not (Me.GetHolidaysForCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHolidaysForCustomerCompleted(Me, New GetHolidaysForCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetHolidaysForCustomerSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' nDeviceID is third in the request, ahead of dsData, yet only the Boolean and ByRef
            ' values come back, so the reply still has just two slots and the DataSet sits in slot
            ' 1, not slot 3.
            Dim results() As Object = Me.Invoke("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData})
            ' Replaces the caller's dsData with the reply's DataSet; inputs such as nDeviceID
            ' never appear in the results array.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The four-value array must match GetHolidaysForCustomerSTHome's parameter order; the
            ' returned DataSet is read only in EndGetHolidaysForCustomerSTHome.
            Return Me.BeginInvoke("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetHolidaysForCustomerSTHome(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Same two-slot reply layout as the blocking call, so the Boolean sits in slot 0 and
            ' the DataSet in slot 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet)
            ' Forwards with Nothing as userState, so handlers cannot tell concurrent calls made
            ' through this overload apart.
            Me.GetHolidaysForCustomerSTHomeAsync(email, pwd, nDeviceID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate for this operation.
            If (Me.GetHolidaysForCustomerSTHomeOperationCompleted Is Nothing) Then
                Me.GetHolidaysForCustomerSTHomeOperationCompleted = AddressOf Me.OnGetHolidaysForCustomerSTHomeOperationCompleted
            End If
            ' The result, error and cancellation state arrive later through
            ' OnGetHolidaysForCustomerSTHomeOperationCompleted.
            Me.InvokeAsync("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData}, Me.GetHolidaysForCustomerSTHomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHolidaysForCustomerSTHomeOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is subscribed to
            ' GetHolidaysForCustomerSTHomeCompleted.
            If (Not (Me.GetHolidaysForCustomerSTHomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHolidaysForCustomerSTHomeCompleted(Me, New GetHolidaysForCustomerSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetClassifications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As System.Data.DataSet) As Boolean
            ' Definitions is sent in the request and then replaced by the reply's DataSet;
            ' GetJobClassifications below has the same shape under a different operation name
            ' string, so the two must not be confused when editing.
            Dim results() As Object = Me.Invoke("GetClassifications", New Object() {email, pwd, Definitions})
            ' Slot 1 is the only ByRef output, so the caller's Definitions variable now refers to
            ' the returned DataSet.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetClassifications(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Definitions is only sent here; the caller receives the returned DataSet through
            ' EndGetClassifications.
            Return Me.BeginInvoke("GetClassifications", New Object() {email, pwd, Definitions}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetClassifications(ByVal asyncResult As System.IAsyncResult, ByRef Definitions As System.Data.DataSet) As Boolean
            ' Reads slot 0 as the Boolean and slot 1 as the DataSet, as in GetClassifications.
            Dim results() As Object = Me.EndInvoke(asyncResult)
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
            ' The completion delegate is built once and reused by later GetClassificationsAsync
            ' calls.
            If (Me.GetClassificationsOperationCompleted Is Nothing) Then
                Me.GetClassificationsOperationCompleted = AddressOf Me.OnGetClassificationsOperationCompleted
            End If
            ' Non-blocking; OnGetClassificationsOperationCompleted receives the outcome.
            Me.InvokeAsync("GetClassifications", New Object() {email, pwd, Definitions}, Me.GetClassificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetClassificationsOperationCompleted(ByVal arg As Object)
            ' No event arguments are built unless GetClassificationsCompleted has a subscriber.
            If (Not (Me.GetClassificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetClassificationsCompleted(Me, New GetClassificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetJobClassifications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetJobClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As System.Data.DataSet) As Boolean
            ' The operation name string must stay "GetJobClassifications" to match this method;
            ' the Definitions argument is sent and then overwritten from slot 1.
            Dim results() As Object = Me.Invoke("GetJobClassifications", New Object() {email, pwd, Definitions})
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetJobClassifications(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only sends Definitions; the returned DataSet comes back through
            ' EndGetJobClassifications.
            Return Me.BeginInvoke("GetJobClassifications", New Object() {email, pwd, Definitions}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetJobClassifications(ByVal asyncResult As System.IAsyncResult, ByRef Definitions As System.Data.DataSet) As Boolean
            ' Slot 0 is the Boolean and slot 1 the DataSet, the same layout as
            ' GetJobClassifications.
            Dim results() As Object = Me.EndInvoke(asyncResult)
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
            ' Builds the callback once and caches it in the field.
            If (Me.GetJobClassificationsOperationCompleted Is Nothing) Then
                Me.GetJobClassificationsOperationCompleted = AddressOf Me.OnGetJobClassificationsOperationCompleted
            End If
            ' Returns at once; OnGetJobClassificationsOperationCompleted handles the reply.
            Me.InvokeAsync("GetJobClassifications", New Object() {email, pwd, Definitions}, Me.GetJobClassificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetJobClassificationsOperationCompleted(ByVal arg As Object)
            ' Raises GetJobClassificationsCompleted only if a handler is attached.
            If (Not (Me.GetJobClassificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetJobClassificationsCompleted(Me, New GetJobClassificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsCustomerPP", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsCustomerPP(ByVal email As String, ByVal pwd As String) As Boolean
            ' With two inputs and no ByRef outputs, the whole answer is the Boolean in slot 0.
            Dim results() As Object = Me.Invoke("IsCustomerPP", New Object() {email, pwd})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginIsCustomerPP(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Completes only through EndIsCustomerPP with the returned IAsyncResult.
            Return Me.BeginInvoke("IsCustomerPP", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndIsCustomerPP(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke rethrows any failure from the call before slot 0 is read.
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
            ' The completion delegate is created on first use and then reused.
            If (Me.IsCustomerPPOperationCompleted Is Nothing) Then
                Me.IsCustomerPPOperationCompleted = AddressOf Me.OnIsCustomerPPOperationCompleted
            End If
            ' The outcome is delivered through OnIsCustomerPPOperationCompleted.
            Me.InvokeAsync("IsCustomerPP", New Object() {email, pwd}, Me.IsCustomerPPOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsCustomerPPOperationCompleted(ByVal arg As Object)
            ' Skips the event when nothing is subscribed to IsCustomerPPCompleted.
            If (Not (Me.IsCustomerPPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsCustomerPPCompleted(Me, New IsCustomerPPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetPPSubjects", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPPSubjects(ByVal email As String, ByVal pwd As String, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' SubjectList is sent with the request and then replaced from slot 1 of the reply.
            Dim results() As Object = Me.Invoke("GetPPSubjects", New Object() {email, pwd, SubjectList})
            ' The caller's SubjectList now refers to the DataSet from the reply, not to the one it
            ' passed in.
            SubjectList = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetPPSubjects(ByVal email As String, ByVal pwd As String, ByVal SubjectList As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' SubjectList is ByVal here; the returned DataSet is only available through
            ' EndGetPPSubjects.
            Return Me.BeginInvoke("GetPPSubjects", New Object() {email, pwd, SubjectList}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetPPSubjects(ByVal asyncResult As System.IAsyncResult, ByRef SubjectList As System.Data.DataSet) As Boolean
            ' Same reply layout as GetPPSubjects: slot 0 is the Boolean and slot 1 the DataSet.
            Dim results() As Object = Me.EndInvoke(asyncResult)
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
            ' Creates and caches the completion delegate on first use.
            If (Me.GetPPSubjectsOperationCompleted Is Nothing) Then
                Me.GetPPSubjectsOperationCompleted = AddressOf Me.OnGetPPSubjectsOperationCompleted
            End If
            ' Non-blocking; OnGetPPSubjectsOperationCompleted receives the reply.
            Me.InvokeAsync("GetPPSubjects", New Object() {email, pwd, SubjectList}, Me.GetPPSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPPSubjectsOperationCompleted(ByVal arg As Object)
            ' GetPPSubjectsCompleted is raised only when a handler is attached.
            If (Not (Me.GetPPSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPPSubjectsCompleted(Me, New GetPPSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetEnrollment", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEnrollment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bFinger As Boolean, ByRef bImage As Boolean, ByRef bVoice As Boolean, ByRef nScanner As Integer) As Boolean
            ' bFinger, bImage, bVoice and nScanner are sent with the caller's current values and
            ' then overwritten from the reply, so they act as both inputs and outputs.
            Dim results() As Object = Me.Invoke("GetEnrollment", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner})
            ' The four outputs map to slots 1 through 4 in declaration order; a reply of True,
            ' True, False, True, 2 gives return True, bFinger True, bImage False, bVoice True and
            ' nScanner 2.
            bFinger = CType(results(1),Boolean)
            bImage = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            ' If slot 4 cannot convert to Integer, the exception is thrown here after bFinger,
            ' bImage and bVoice have already been written to the caller's variables.
            nScanner = CType(results(4),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetEnrollment(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The four output values are sent in the same order as in GetEnrollment but are ByVal
            ' here; their returned values come back only through EndGetEnrollment.
            Return Me.BeginInvoke("GetEnrollment", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetEnrollment(ByVal asyncResult As System.IAsyncResult, ByRef bFinger As Boolean, ByRef bImage As Boolean, ByRef bVoice As Boolean, ByRef nScanner As Integer) As Boolean
            ' Reads the same five-slot reply as GetEnrollment, assigning the ByRef parameters in
            ' the same order.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bFinger = CType(results(1),Boolean)
            bImage = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            nScanner = CType(results(4),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEnrollmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer)
            ' Forwards with Nothing as userState.
            Me.GetEnrollmentAsync(email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEnrollmentAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImage As Boolean, ByVal bVoice As Boolean, ByVal nScanner As Integer, ByVal userState As Object)
            ' Builds the completion delegate once and reuses it for later GetEnrollmentAsync
            ' calls.
            If (Me.GetEnrollmentOperationCompleted Is Nothing) Then
                Me.GetEnrollmentOperationCompleted = AddressOf Me.OnGetEnrollmentOperationCompleted
            End If
            ' Returns before the reply arrives; the four outputs reach the handler through Results
            ' in the event arguments, not through these ByVal parameters.
            Me.InvokeAsync("GetEnrollment", New Object() {email, pwd, nSubjectID, bFinger, bImage, bVoice, nScanner}, Me.GetEnrollmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEnrollmentOperationCompleted(ByVal arg As Object)
            ' GetEnrollmentCompleted is raised only when a handler is subscribed, with Error and
            ' Cancelled passed through for it to check.
            If (Not (Me.GetEnrollmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEnrollmentCompleted(Me, New GetEnrollmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
