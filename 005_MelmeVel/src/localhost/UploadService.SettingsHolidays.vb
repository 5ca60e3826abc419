' Client-side proxy calls that send account settings and holiday records to a SOAP web service and
' read them back, each request carrying the caller's email and pwd as its first two values. Every
' operation comes in three forms that share one wire message: a blocking call on Invoke, a
' Begin/End pair on BeginInvoke and EndInvoke, and event-based Async overloads on InvokeAsync. On
' the Async path, each operation stores its completion delegate once and reuses it. That delegate
' turns the raw InvokeCompletedEventArgs into an operation-specific event, but only when handlers
' are attached. Responses arrive as an object array: slot 0 holds the service's Boolean and later
' slots hold ByRef outputs in parameter order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Binds the method to its SOAP action in document/literal wrapped style. Each VB parameter
        ''' name becomes a child element of the request wrapper, so renaming email, pwd or bUAMissed
        ''' changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetSTHomeUAMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean
            ' Blocks until the response arrives. The name string must match this attributed
            ' method, because Invoke uses it to find the SOAP metadata. The array must list the
            ' values in parameter order.
            Dim results() As Object = Me.Invoke("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed})
            ' Slot 0 is the service's return value. Under VB conversion rules a Nothing here
            ' becomes False, so False can mean either a refusal or an empty result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Returns at once with an IAsyncResult. Pass that handle to EndSetSTHomeUAMissed to
        ''' collect the Boolean or the fault; the callback alone never sees the result.
        ''' </summary>
        Public Function BeginSetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed}, callback, asyncState)
        End Function
        
        Public Function EndSetSTHomeUAMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the call is still running and rethrows any failure from the call,
            ' so errors surface here rather than in Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state. With several calls in flight, the completed event then
        ''' cannot tell them apart.
        ''' </summary>
        Public Overloads Sub SetSTHomeUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean)
            Me.SetSTHomeUAMissedAsync(email, pwd, bUAMissed, Nothing)
        End Sub
        
        Public Overloads Sub SetSTHomeUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal userState As Object)
            ' The delegate is created on first use and then reused, so repeated calls with one
            ' client object share a single callback instance.
            If (Me.SetSTHomeUAMissedOperationCompleted Is Nothing) Then
                Me.SetSTHomeUAMissedOperationCompleted = AddressOf Me.OnSetSTHomeUAMissedOperationCompleted
            End If
            ' Returns immediately. When the call ends, InvokeAsync passes an
            ' InvokeCompletedEventArgs to the stored delegate, which runs
            ' OnSetSTHomeUAMissedOperationCompleted.
            Me.InvokeAsync("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed}, Me.SetSTHomeUAMissedOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSTHomeUAMissedOperationCompleted(ByVal arg As Object)
            ' SetSTHomeUAMissedCompletedEvent is the backing field VB creates for the event.
            ' Nothing means no handler is subscribed, and then the outcome, including any error,
            ' is dropped silently.
            If (Not (Me.SetSTHomeUAMissedCompletedEvent) Is Nothing) Then
                ' The cast works because InvokeAsync hands this callback an
                ' InvokeCompletedEventArgs; any other argument type would throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A failed call
                ' reaches handlers through Error instead of as an exception thrown here.
                RaiseEvent SetSTHomeUAMissedCompleted(Me, New SetSTHomeUAMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped binding as the other operations. The integer parameter travels as an
        ''' element named nWindowMinutes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetSTHomeWindowMinutes", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer) As Boolean
            ' nWindowMinutes is sent as given, with no range check on this side; zero or negative
            ' values reach the service unchanged.
            Dim results() As Object = Me.Invoke("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes})
            ' Only the Boolean comes back, because no parameter is ByRef.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the service's Boolean for the call started by BeginSetSTHomeWindowMinutes;
        ''' handles from other operations are not valid here.
        ''' </summary>
        Public Function EndSetSTHomeWindowMinutes(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetSTHomeWindowMinutesAsync(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer)
            Me.SetSTHomeWindowMinutesAsync(email, pwd, nWindowMinutes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-delegate pattern as SetSTHomeUAMissedAsync; userState comes back
        ''' untouched in the completed event args.
        ''' </summary>
        Public Overloads Sub SetSTHomeWindowMinutesAsync(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer, ByVal userState As Object)
            If (Me.SetSTHomeWindowMinutesOperationCompleted Is Nothing) Then
                Me.SetSTHomeWindowMinutesOperationCompleted = AddressOf Me.OnSetSTHomeWindowMinutesOperationCompleted
            End If
            Me.InvokeAsync("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes}, Me.SetSTHomeWindowMinutesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSTHomeWindowMinutesOperationCompleted(ByVal arg As Object)
            ' Skips event construction entirely when nobody listens for
            ' SetSTHomeWindowMinutesCompleted.
            If (Not (Me.SetSTHomeWindowMinutesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSTHomeWindowMinutesCompleted(Me, New SetSTHomeWindowMinutesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Maps SetUAFirst to its SOAP action. bUAFirst is serialized as an XML boolean element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetUAFirst", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean) As Boolean
            ' The request array holds three values in declaration order; reordering them would
            ' send bUAFirst under the wrong element.
            Dim results() As Object = Me.Invoke("SetUAFirst", New Object() {email, pwd, bUAFirst})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetUAFirst", New Object() {email, pwd, bUAFirst}, callback, asyncState)
        End Function
        
        Public Function EndSetUAFirst(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetUAFirstAsync(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean)
            Me.SetUAFirstAsync(email, pwd, bUAFirst, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each call starts an independent request. Overlapping calls each raise their own
        ''' SetUAFirstCompleted event, matched only by userState.
        ''' </summary>
        Public Overloads Sub SetUAFirstAsync(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean, ByVal userState As Object)
            If (Me.SetUAFirstOperationCompleted Is Nothing) Then
                Me.SetUAFirstOperationCompleted = AddressOf Me.OnSetUAFirstOperationCompleted
            End If
            Me.InvokeAsync("SetUAFirst", New Object() {email, pwd, bUAFirst}, Me.SetUAFirstOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetUAFirstOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completion of SetUAFirstAsync has no visible effect.
            If (Not (Me.SetUAFirstCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetUAFirstCompleted(Me, New SetUAFirstCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Maps SetNoEmail to its SOAP action. The flag travels as the element bNoEmail.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetNoEmail", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean) As Boolean
            ' Blocking request. A SOAP fault or transport failure propagates as an exception
            ' instead of a False result.
            Dim results() As Object = Me.Invoke("SetNoEmail", New Object() {email, pwd, bNoEmail})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetNoEmail", New Object() {email, pwd, bNoEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The result array has exactly one slot here because SetNoEmail has no ByRef parameters.
        ''' </summary>
        Public Function EndSetNoEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetNoEmailAsync(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean)
            Me.SetNoEmailAsync(email, pwd, bNoEmail, Nothing)
        End Sub
        
        Public Overloads Sub SetNoEmailAsync(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean, ByVal userState As Object)
            If (Me.SetNoEmailOperationCompleted Is Nothing) Then
                Me.SetNoEmailOperationCompleted = AddressOf Me.OnSetNoEmailOperationCompleted
            End If
            ' Same three values as the blocking form, so both paths produce identical requests.
            Me.InvokeAsync("SetNoEmail", New Object() {email, pwd, bNoEmail}, Me.SetNoEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetNoEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetNoEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' SetNoEmailCompletedEventArgs receives the raw Results array, from which slot 0
                ' holds the Boolean.
                RaiseEvent SetNoEmailCompleted(Me, New SetNoEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' nHolidayID is ByRef, so it is serialized in the request and also expected back in the
        ''' response. The wire treats it as an in/out element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByRef nHolidayID As Integer) As Boolean
            ' The incoming nHolidayID is sent along with the other ten values, so whatever the
            ' caller's variable holds reaches the service.
            Dim results() As Object = Me.Invoke("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID})
            ' Results lists the return value first and then only ByRef parameters, in order. The
            ' request has 11 values but the response has 2: results(0) is the Boolean and
            ' results(1) is the new nHolidayID.
            nHolidayID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' nHolidayID is ByVal here because BeginInvoke cannot write back. The value returned by
        ''' the service is read only in EndAddHoliday.
        ''' </summary>
        Public Function BeginAddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, callback, asyncState)
        End Function
        
        Public Function EndAddHoliday(ByVal asyncResult As System.IAsyncResult, ByRef nHolidayID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Overwrites the caller's variable with the ID from the response, even when the
            ' Boolean in slot 0 is False.
            nHolidayID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes the same eleven values plus a Nothing user state to the full overload.
        ''' </summary>
        Public Overloads Sub AddHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer)
            Me.AddHolidayAsync(email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID, Nothing)
        End Sub
        
        Public Overloads Sub AddHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal userState As Object)
            If (Me.AddHolidayOperationCompleted Is Nothing) Then
                Me.AddHolidayOperationCompleted = AddressOf Me.OnAddHolidayOperationCompleted
            End If
            ' The returned holiday ID is not written to any caller variable on this path. It
            ' arrives only inside the Results array of the completed event.
            Me.InvokeAsync("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, Me.AddHolidayOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddHolidayOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' AddHolidayCompletedEventArgs gets the full Results array, so both the Boolean
                ' and the returned ID are available to handlers.
                RaiseEvent AddHolidayCompleted(Me, New AddHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dsData is ByRef. Whatever DataSet the caller passes, including Nothing, is serialized
        ''' into the request before the service's DataSet replaces it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetPresets", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPresets(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("GetPresets", New Object() {email, pwd, dsData})
            ' The caller's variable is repointed to the deserialized DataSet rather than filled in
            ' place. Another reference to the old DataSet keeps the old contents, and a Nothing
            ' response leaves the variable Nothing.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends the caller's dsData as-is; the service's DataSet is obtained only through
        ''' EndGetPresets.
        ''' </summary>
        Public Function BeginGetPresets(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPresets", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Same slot layout as the blocking call: results(0) is the Boolean and results(1) the
        ''' DataSet.
        ''' </summary>
        Public Function EndGetPresets(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetPresetsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetPresetsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion goes to GetPresetsCompleted, where the returned DataSet sits in the forwarded
        ''' Results array.
        ''' </summary>
        Public Overloads Sub GetPresetsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetPresetsOperationCompleted Is Nothing) Then
                Me.GetPresetsOperationCompleted = AddressOf Me.OnGetPresetsOperationCompleted
            End If
            ' The DataSet argument is sent in the request but never written back to a caller
            ' variable on this path.
            Me.InvokeAsync("GetPresets", New Object() {email, pwd, dsData}, Me.GetPresetsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPresetsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPresetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPresetsCompleted(Me, New GetPresetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Maps DeleteHoliday to its SOAP action. The holiday is identified only by nHolidayID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteHoliday(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer) As Boolean
            ' nHolidayID is ByVal, so the response carries just the Boolean in slot 0.
            Dim results() As Object = Me.Invoke("DeleteHoliday", New Object() {email, pwd, nHolidayID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginDeleteHoliday(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteHoliday", New Object() {email, pwd, nHolidayID}, callback, asyncState)
        End Function
        
        Public Function EndDeleteHoliday(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer)
            Me.DeleteHolidayAsync(email, pwd, nHolidayID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate, separate from the other operations, so each completion
        ''' routes to its own event.
        ''' </summary>
        Public Overloads Sub DeleteHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer, ByVal userState As Object)
            If (Me.DeleteHolidayOperationCompleted Is Nothing) Then
                Me.DeleteHolidayOperationCompleted = AddressOf Me.OnDeleteHolidayOperationCompleted
            End If
            Me.InvokeAsync("DeleteHoliday", New Object() {email, pwd, nHolidayID}, Me.DeleteHolidayOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteHolidayOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteHolidayCompleted(Me, New DeleteHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same eleven values as AddHoliday, but nHolidayID is ByVal here. It selects the
        ''' record and is not returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UpdateHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer) As Boolean
            ' The argument order matches AddHoliday exactly; a mismatch would send values under
            ' the wrong element names.
            Dim results() As Object = Me.Invoke("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdateHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Only slot 0 exists in the result, because no parameter is ByRef.
        ''' </summary>
        Public Function EndUpdateHoliday(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer)
            Me.UpdateHolidayAsync(email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID, Nothing)
        End Sub
        
        Public Overloads Sub UpdateHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal userState As Object)
            If (Me.UpdateHolidayOperationCompleted Is Nothing) Then
                Me.UpdateHolidayOperationCompleted = AddressOf Me.OnUpdateHolidayOperationCompleted
            End If
            ' The cached delegate routes completion to OnUpdateHolidayOperationCompleted, which
            ' raises UpdateHolidayCompleted only if handlers exist.
            Me.InvokeAsync("UpdateHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, Me.UpdateHolidayOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateHolidayOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateHolidayCompleted(Me, New UpdateHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same in/out DataSet contract as GetPresets, for the customer's holiday list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetHolidaysForCustomer", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("GetHolidaysForCustomer", New Object() {email, pwd, dsData})
            ' Replaces the caller's reference with the returned DataSet, or with Nothing if the
            ' response has none.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGetHolidaysForCustomer(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHolidaysForCustomer", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the DataSet from results(1). This works because dsData is the only ByRef
        ''' parameter.
        ''' </summary>
        Public Function EndGetHolidaysForCustomer(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetHolidaysForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetHolidaysForCustomerAsync(email, pwd, dsData, Nothing)
        End Sub
        
        Public Overloads Sub GetHolidaysForCustomerAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetHolidaysForCustomerOperationCompleted Is Nothing) Then
                Me.GetHolidaysForCustomerOperationCompleted = AddressOf Me.OnGetHolidaysForCustomerOperationCompleted
            End If
            ' The supplied DataSet goes out in the request, and the returned one is reachable only
            ' through the completed event's Results.
            Me.InvokeAsync("GetHolidaysForCustomer", New Object() {email, pwd, dsData}, Me.GetHolidaysForCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHolidaysForCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetHolidaysForCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHolidaysForCustomerCompleted(Me, New GetHolidaysForCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds nDeviceID ahead of the in/out DataSet. The device number is sent but never
        ''' returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetHolidaysForCustomerSTHome", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef dsData As System.Data.DataSet) As Boolean
            ' The request array holds four values in parameter order.
            Dim results() As Object = Me.Invoke("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData})
            ' nDeviceID is ByVal, so it is not echoed back. The response has two slots, and the
            ' DataSet lands at results(1), not results(2).
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The device ID and the current dsData are both sent now; the returned DataSet is
        ''' collected through EndGetHolidaysForCustomerSTHome.
        ''' </summary>
        Public Function BeginGetHolidaysForCustomerSTHome(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHolidaysForCustomerSTHome", New Object() {email, pwd, nDeviceID, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Same two-slot layout as the blocking form; the caller's dsData variable is overwritten
        ''' with the returned DataSet.
        ''' </summary>
        Public Function EndGetHolidaysForCustomerSTHome(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all four values with a Nothing user state, so completions of overlapping calls
        ''' cannot be told apart by state.
        ''' </summary>
        Public Overloads Sub GetHolidaysForCustomerSTHomeAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal dsData As System.Data.DataSet)
            Me.GetHolidaysForCustomerSTHomeAsync(email, pwd, nDeviceID, dsData, Nothing)
        End Sub
        
    End Class
    
End Namespace
