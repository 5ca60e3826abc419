' Wraps SOAP operations on holidays, presets, classifications and a customer flag as client calls
' that reach the server through the inherited SoapHttpClientProtocol. Most operations come in four
' forms: a blocking call through Invoke, a Begin/End pair built on IAsyncResult, and Async
' overloads that report completion by raising an event. Every form sends email and pwd first,
' packs its arguments into an object array in declared parameter order, and reads a reply array
' whose slot 0 is the Boolean result and whose slot 1, when present, holds the value returned
' through the ByRef parameter. Each Async operation lazily creates one completion delegate per
' instance and reuses it. The matching On...OperationCompleted method converts the framework's
' completion data into that operation's own event arguments.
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
        Public Overloads Sub SetNoEmailAsync(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and then reused,
            ' so repeated calls on this instance share one delegate instead of allocating a new
            ' one each time.
            If (Me.SetNoEmailOperationCompleted Is Nothing) Then
                Me.SetNoEmailOperationCompleted = AddressOf Me.OnSetNoEmailOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, the framework calls the
            ' delegate with an InvokeCompletedEventArgs holding the results, any error, the cancel
            ' flag and this userState, which lets a caller tell overlapping calls apart.
            Me.InvokeAsync("SetNoEmail", New Object() {email, pwd, bNoEmail}, Me.SetNoEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetNoEmailOperationCompleted(ByVal arg As Object)
            ' The check reads the event's backing field, so if nothing has subscribed to
            ' SetNoEmailCompleted the reply, including any error it carries, is dropped without
            ' notice.
            If (Not (Me.SetNoEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, the error and the cancel flag are passed through
                ' unchanged, so a failed call reaches subscribers as a set Error rather than as a
                ' thrown exception.
                RaiseEvent SetNoEmailCompleted(Me, New SetNoEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByRef nHolidayID As Integer) As Boolean
            ' The "AddHoliday" string must match this method's own name, because Invoke finds the
            ' SOAP action and namespaces through the attribute on that method. The array order
            ' must also match the parameter list, since each position is serialized as the
            ' parameter at that position. nHolidayID is sent as input as well, because it is a
            ' ByRef parameter.
            Dim results() As Object = Me.Invoke("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID})
            ' The reply array holds the return value first and then the ByRef parameters in
            ' declared order. nHolidayID is the only ByRef here, so it sits at index 1 and
            ' replaces the caller's value. With Option Strict Off, CType raises
            ' InvalidCastException if the server sends something that cannot convert to Integer.
            nHolidayID = CType(results(1),Integer)
            ' A SOAP fault makes Invoke throw before this line runs, so a False here is the
            ' server's own answer and not a transport failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nHolidayID is taken ByVal here because the call has not finished yet. Its new value
            ' only becomes available through the ByRef parameter of EndAddHoliday.
            Return Me.BeginInvoke("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddHoliday(ByVal asyncResult As System.IAsyncResult, ByRef nHolidayID As Integer) As Boolean
            ' EndInvoke blocks until the call started by BeginAddHoliday completes, and rethrows
            ' any failure from it. The IAsyncResult passed in must be the one that BeginAddHoliday
            ' returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same slot layout as the synchronous AddHoliday: index 1 carries the server-assigned
            ' nHolidayID back to the caller.
            nHolidayID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer)
            ' Passes Nothing as userState, so completion handlers cannot tell this call apart from
            ' other overlapping AddHoliday calls on the same instance.
            Me.AddHolidayAsync(email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal userState As Object)
            ' Lazily binds OnAddHolidayOperationCompleted once per instance, in the same way as
            ' the SetNoEmail path.
            If (Me.AddHolidayOperationCompleted Is Nothing) Then
                Me.AddHolidayOperationCompleted = AddressOf Me.OnAddHolidayOperationCompleted
            End If
            ' The returned nHolidayID is not written back to any caller variable on this path. It
            ' only reaches subscribers inside the Results array carried by
            ' AddHolidayCompletedEventArgs.
            Me.InvokeAsync("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, Me.AddHolidayOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddHolidayOperationCompleted(ByVal arg As Object)
            ' If AddHolidayCompleted has no subscribers, the completed call is ignored, including
            ' any error.
            If (Not (Me.AddHolidayCompletedEvent) Is Nothing) Then
                ' The framework hands over the completion data as Object, so it is cast back to
                ' the InvokeCompletedEventArgs type that InvokeAsync produces.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array keeps the same layout as the synchronous call (index 0
                ' Boolean, index 1 nHolidayID), so the event argument type must read it by those
                ' positions.
                RaiseEvent AddHolidayCompleted(Me, New AddHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetPresets", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPresets(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData is ByRef, so whatever DataSet the caller holds is also serialized into the
            ' request before the server's reply replaces it.
            Dim results() As Object = Me.Invoke("GetPresets", New Object() {email, pwd, dsData})
            ' Index 1 holds the returned DataSet and overwrites the caller's reference. CType on a
            ' Nothing reply yields Nothing, so callers should check dsData before using it.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetPresets(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is passed ByVal. The filled DataSet is only available through EndGetPresets.
            Return Me.BeginInvoke("GetPresets", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetPresets(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Waits for the call from BeginGetPresets to finish, and rethrows any fault or
            ' transport error raised during the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Writes the returned DataSet into the caller's variable, in the same slot as the
            ' synchronous GetPresets.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPresetsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Forwards with a Nothing userState to the full overload below.
            Me.GetPresetsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPresetsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates the GetPresets completion delegate, which later calls on this
            ' instance reuse.
            If (Me.GetPresetsOperationCompleted Is Nothing) Then
                Me.GetPresetsOperationCompleted = AddressOf Me.OnGetPresetsOperationCompleted
            End If
            ' The returned DataSet reaches the caller only through the GetPresetsCompleted event.
            ' The dsData argument here is just the value sent in the request.
            Me.InvokeAsync("GetPresets", New Object() {email, pwd, dsData}, Me.GetPresetsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPresetsOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached, so the DataSet from the reply is
            ' discarded in that case.
            If (Not (Me.GetPresetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply array, error, cancel flag and userState in
                ' GetPresetsCompletedEventArgs for subscribers.
                RaiseEvent GetPresetsCompleted(Me, New GetPresetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteHoliday(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer) As Boolean
            ' nHolidayID is sent ByVal only, so the reply has no second slot to read.
            Dim results() As Object = Me.Invoke("DeleteHoliday", New Object() {email, pwd, nHolidayID})
            ' The reply array holds only the Boolean result at index 0, because the operation has
            ' no ByRef parameters.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteHoliday(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All three arguments are inputs, so nothing needs to be recovered in EndDeleteHoliday
            ' apart from the Boolean result.
            Return Me.BeginInvoke("DeleteHoliday", New Object() {email, pwd, nHolidayID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteHoliday(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks until the matching BeginDeleteHoliday call completes and rethrows any fault
            ' it produced.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer)
            ' Convenience overload with no userState. It forwards to the four-argument form.
            Me.DeleteHolidayAsync(email, pwd, nHolidayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer, ByVal userState As Object)
            ' Lazily binds OnDeleteHolidayOperationCompleted on the first asynchronous delete made
            ' by this instance.
            If (Me.DeleteHolidayOperationCompleted Is Nothing) Then
                Me.DeleteHolidayOperationCompleted = AddressOf Me.OnDeleteHolidayOperationCompleted
            End If
            ' The Boolean result arrives later through DeleteHolidayCompleted, on the completion
            ' path set up above.
            Me.InvokeAsync("DeleteHoliday", New Object() {email, pwd, nHolidayID}, Me.DeleteHolidayOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteHolidayOperationCompleted(ByVal arg As Object)
            ' Without subscribers to DeleteHolidayCompleted, the outcome of the delete is not
            ' reported anywhere.
            If (Not (Me.DeleteHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the single-element Results array (the Boolean) and the error state on to
                ' subscribers.
                RaiseEvent DeleteHolidayCompleted(Me, New DeleteHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer) As Boolean
            ' Same eleven values in the same order as AddHoliday, but nHolidayID is ByVal here. It
            ' is sent to the server as input and nothing is read back from it.
            Dim results() As Object = Me.Invoke("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID})
            ' Only the Boolean result is read, because UpdateHoliday declares no ByRef parameters.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array order must stay identical to the synchronous UpdateHoliday, since
            ' both are serialized against that method's parameter list.
            Return Me.BeginInvoke("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateHoliday(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks for the result of the matching BeginUpdateHoliday and returns only its
            ' Boolean.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer)
            ' Forwards with userState set to Nothing.
            Me.UpdateHolidayAsync(email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal userState As Object)
            ' Lazily creates the UpdateHoliday completion delegate, the same pattern as the other
            ' operations.
            If (Me.UpdateHolidayOperationCompleted Is Nothing) Then
                Me.UpdateHolidayOperationCompleted = AddressOf Me.OnUpdateHolidayOperationCompleted
            End If
            ' Returns at once. The outcome is delivered through UpdateHolidayCompleted.
            Me.InvokeAsync("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, Me.UpdateHolidayOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateHolidayOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no handler is attached.
            If (Not (Me.UpdateHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the Boolean from index 0 of the Results array held by
                ' UpdateHolidayCompletedEventArgs.
                RaiseEvent UpdateHolidayCompleted(Me, New UpdateHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetHolidaysForCustomer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' Sends the credentials together with the caller's current dsData, because dsData is
            ' ByRef and therefore travels in both directions.
            Dim results() As Object = Me.Invoke("GetHolidaysForCustomer", New Object() {email, pwd, dsData})
            ' Replaces the caller's DataSet reference with the one from slot 1 of the reply.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here. The DataSet from the server is returned through
            ' EndGetHolidaysForCustomer.
            Return Me.BeginInvoke("GetHolidaysForCustomer", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetHolidaysForCustomer(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Waits for the matching BeginGetHolidaysForCustomer call and rethrows its error, if
            ' any.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 1 holds the DataSet, the same layout as the synchronous call.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            ' Forwards with no userState.
            Me.GetHolidaysForCustomerAsync(email, pwd, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Lazily binds the completion handler for this operation on the first asynchronous
            ' call.
            If (Me.GetHolidaysForCustomerOperationCompleted Is Nothing) Then
                Me.GetHolidaysForCustomerOperationCompleted = AddressOf Me.OnGetHolidaysForCustomerOperationCompleted
            End If
            ' The DataSet in the reply is reachable only through GetHolidaysForCustomerCompleted.
            Me.InvokeAsync("GetHolidaysForCustomer", New Object() {email, pwd, dsData}, Me.GetHolidaysForCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHolidaysForCustomerOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the reply DataSet is discarded.
            If (Not (Me.GetHolidaysForCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply array keeps the DataSet at index 1 for the event argument type to
                ' read.
                RaiseEvent GetHolidaysForCustomerCompleted(Me, New GetHolidaysForCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetHolidaysForCustomerSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' Like GetHolidaysForCustomer, but with nDeviceID added before dsData. The position of
            ' nDeviceID in the array must follow the parameter list so the server receives each
            ' value under the right name.
            Dim results() As Object = Me.Invoke("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData})
            ' dsData is still the only ByRef parameter, so it is read from index 1 even though it
            ' is the fourth argument. The extra ByVal nDeviceID does not shift the slot.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nDeviceID and dsData are both inputs here. The filled DataSet comes back through
            ' EndGetHolidaysForCustomerSTHome.
            Return Me.BeginInvoke("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetHolidaysForCustomerSTHome(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Blocks until the matching Begin call completes and rethrows any failure from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Takes the DataSet from slot 1 and stores it in the caller's variable.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet)
            ' Forwards with userState set to Nothing.
            Me.GetHolidaysForCustomerSTHomeAsync(email, pwd, nDeviceID, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHolidaysForCustomerSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates the completion delegate for this operation.
            If (Me.GetHolidaysForCustomerSTHomeOperationCompleted Is Nothing) Then
                Me.GetHolidaysForCustomerSTHomeOperationCompleted = AddressOf Me.OnGetHolidaysForCustomerSTHomeOperationCompleted
            End If
            ' Starts the call and returns at once. The result is reported through
            ' GetHolidaysForCustomerSTHomeCompleted.
            Me.InvokeAsync("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData}, Me.GetHolidaysForCustomerSTHomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHolidaysForCustomerSTHomeOperationCompleted(ByVal arg As Object)
            ' The event is raised only if it has at least one handler.
            If (Not (Me.GetHolidaysForCustomerSTHomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the reply array and completion state on, with the DataSet at index 1.
                RaiseEvent GetHolidaysForCustomerSTHomeCompleted(Me, New GetHolidaysForCustomerSTHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetClassifications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As System.Data.DataSet) As Boolean
            ' The ByRef parameter here is named Definitions, but it follows the same rule as
            ' dsData: it is sent in the request and then replaced by the reply.
            Dim results() As Object = Me.Invoke("GetClassifications", New Object() {email, pwd, Definitions})
            ' Slot 1 of the reply replaces the caller's Definitions reference.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetClassifications(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Definitions is ByVal here. The result comes back through EndGetClassifications.
            Return Me.BeginInvoke("GetClassifications", New Object() {email, pwd, Definitions}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetClassifications(ByVal asyncResult As System.IAsyncResult, ByRef Definitions As System.Data.DataSet) As Boolean
            ' Waits for the matching BeginGetClassifications and rethrows its error, if any.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same slot-1 read as the synchronous GetClassifications.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.GetClassificationsAsync(email, pwd, Definitions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal userState As Object)
            ' Lazily binds the GetClassifications completion delegate on first use.
            If (Me.GetClassificationsOperationCompleted Is Nothing) Then
                Me.GetClassificationsOperationCompleted = AddressOf Me.OnGetClassificationsOperationCompleted
            End If
            ' The classifications DataSet reaches the caller only through
            ' GetClassificationsCompleted.
            Me.InvokeAsync("GetClassifications", New Object() {email, pwd, Definitions}, Me.GetClassificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetClassificationsOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when the event has no subscribers.
            If (Not (Me.GetClassificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply for subscribers, with the DataSet at index 1 of Results.
                RaiseEvent GetClassificationsCompleted(Me, New GetClassificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetJobClassifications", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetJobClassifications(ByVal email As String, ByVal pwd As String, ByRef Definitions As System.Data.DataSet) As Boolean
            ' Same in/out shape as GetClassifications, but it targets the separate
            ' GetJobClassifications SOAP action named in the attribute above.
            Dim results() As Object = Me.Invoke("GetJobClassifications", New Object() {email, pwd, Definitions})
            ' Stores the returned DataSet from slot 1 in the caller's Definitions.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetJobClassifications(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Definitions is sent ByVal. The filled DataSet is returned through
            ' EndGetJobClassifications.
            Return Me.BeginInvoke("GetJobClassifications", New Object() {email, pwd, Definitions}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetJobClassifications(ByVal asyncResult As System.IAsyncResult, ByRef Definitions As System.Data.DataSet) As Boolean
            ' Blocks for the matching Begin call and rethrows any fault from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the DataSet from slot 1, the same as the synchronous call.
            Definitions = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetJobClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet)
            ' Forwards with userState set to Nothing.
            Me.GetJobClassificationsAsync(email, pwd, Definitions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetJobClassificationsAsync(ByVal email As String, ByVal pwd As String, ByVal Definitions As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates this operation's completion delegate, which the instance then reuses.
            If (Me.GetJobClassificationsOperationCompleted Is Nothing) Then
                Me.GetJobClassificationsOperationCompleted = AddressOf Me.OnGetJobClassificationsOperationCompleted
            End If
            ' Returns at once. The result is delivered through GetJobClassificationsCompleted.
            Me.InvokeAsync("GetJobClassifications", New Object() {email, pwd, Definitions}, Me.GetJobClassificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetJobClassificationsOperationCompleted(ByVal arg As Object)
            ' No handler means no notification and no access to the reply.
            If (Not (Me.GetJobClassificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState through unchanged.
                RaiseEvent GetJobClassificationsCompleted(Me, New GetJobClassificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsCustomerPP", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsCustomerPP(ByVal email As String, ByVal pwd As String) As Boolean
            ' Sends only the credentials. The whole answer is the Boolean returned by the server.
            Dim results() As Object = Me.Invoke("IsCustomerPP", New Object() {email, pwd})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginIsCustomerPP(ByVal email As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the credential-only call. The Boolean is obtained through EndIsCustomerPP.
            Return Me.BeginInvoke("IsCustomerPP", New Object() {email, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndIsCustomerPP(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for the matching BeginIsCustomerPP call and rethrows any error from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsCustomerPPAsync(ByVal email As String, ByVal pwd As String)
            ' Forwards with no userState.
            Me.IsCustomerPPAsync(email, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsCustomerPPAsync(ByVal email As String, ByVal pwd As String, ByVal userState As Object)
            ' Lazily binds OnIsCustomerPPOperationCompleted on first use.
            If (Me.IsCustomerPPOperationCompleted Is Nothing) Then
                Me.IsCustomerPPOperationCompleted = AddressOf Me.OnIsCustomerPPOperationCompleted
            End If
            ' The Boolean answer is delivered through IsCustomerPPCompleted rather than returned
            ' here.
            Me.InvokeAsync("IsCustomerPP", New Object() {email, pwd}, Me.IsCustomerPPOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsCustomerPPOperationCompleted(ByVal arg As Object)
            ' The answer is discarded if IsCustomerPPCompleted has no subscribers.
            If (Not (Me.IsCustomerPPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the Boolean from index 0 of the Results array carried by
                ' IsCustomerPPCompletedEventArgs.
                RaiseEvent IsCustomerPPCompleted(Me, New IsCustomerPPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
