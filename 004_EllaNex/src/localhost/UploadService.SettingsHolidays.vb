' Extends the UploadService SOAP client proxy with account-setting and holiday operations:
' toggling Boolean flags, setting a window length in minutes, adding and deleting holidays, and
' fetching presets. Each operation is exposed three ways, all resting on the base
' SoapHttpClientProtocol: a blocking call through Invoke, a Begin/End pair over IAsyncResult, and
' an event-based Async method. The Async method routes its completion through a lazily cached
' callback delegate into an On...OperationCompleted handler, which raises the matching Completed
' event. Every request sends email and pwd first, then the operation's own arguments in the order
' the wrapped SOAP message expects. Responses arrive as an object array whose index 0 is the
' Boolean return value; where a ByRef parameter exists, index 1 holds the value the server sent
' back for it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute fixes the SOAP action and the request and response namespaces, with
        ''' literal, wrapped parameters. The server matches the call by these strings, so renaming
        ''' the VB method is harmless, but editing the attribute text changes what is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetUAMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean
            ' The operation name passed to Invoke must match this method's name, because the base
            ' class looks up the attribute on the method with that name. The array order email,
            ' pwd, bUAMissed becomes the element order inside the wrapped request.
            Dim results() As Object = Me.Invoke("SetUAMissed", New Object() {email, pwd, bUAMissed})
            ' A SOAP fault makes Invoke throw before this line runs, so reaching here means a
            ' response was parsed. Index 0 holds the deserialized Boolean, and CType unboxes it.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The caller must later pass the returned
        ''' IAsyncResult to EndSetUAMissed to obtain the Boolean, or to observe any fault.
        ''' </summary>
        Public Function BeginSetUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetUAMissed", New Object() {email, pwd, bUAMissed}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke blocks until the BeginSetUAMissed request finishes and rethrows any transport
        ''' or SOAP error on the calling thread. The asyncResult must be the one returned by the
        ''' matching Begin call.
        ''' </summary>
        Public Function EndSetUAMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so the SetUAMissedCompleted
        ''' handler cannot tell concurrent calls apart by state.
        ''' </summary>
        Public Overloads Sub SetUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean)
            Me.SetUAMissedAsync(email, pwd, bUAMissed, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based variant: the result is delivered only through the SetUAMissedCompleted
        ''' event, never as a return value.
        ''' </summary>
        Public Overloads Sub SetUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal userState As Object)
            ' The callback delegate is created on first use and kept in a field, so later calls
            ' reuse one delegate instead of allocating a new one each time.
            If (Me.SetUAMissedOperationCompleted Is Nothing) Then
                Me.SetUAMissedOperationCompleted = AddressOf Me.OnSetUAMissedOperationCompleted
            End If
            ' InvokeAsync posts the completion through the synchronization context captured here.
            ' In a UI application the Completed event therefore fires on the thread that started
            ' the call.
            Me.InvokeAsync("SetUAMissed", New Object() {email, pwd, bUAMissed}, Me.SetUAMissedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the library's completion callback and converts it into the typed
        ''' SetUAMissedCompleted event.
        ''' </summary>
        Private Sub OnSetUAMissedOperationCompleted(ByVal arg As Object)
            ' SetUAMissedCompletedEvent is the backing delegate VB creates for the event. When no
            ' handler is attached, the result, including any error, is silently dropped.
            If (Not (Me.SetUAMissedCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' matches the object the library passes in.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A failed call
                ' therefore reaches handlers through the Error property instead of as a thrown
                ' exception.
                RaiseEvent SetUAMissedCompleted(Me, New SetUAMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the account-wide flag setters, this operation also carries an integer nsubjectid,
        ''' which is sent between the credentials and the flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetImmediateBAC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetImmediateBAC(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal bImmediateBAC As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("SetImmediateBAC", New Object() {email, pwd, nsubjectid, bImmediateBAC})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The argument array must list nsubjectid before bImmediateBAC, just as the synchronous
        ''' form does. Swapping them would send the values under the wrong element names.
        ''' </summary>
        Public Function BeginSetImmediateBAC(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal bImmediateBAC As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetImmediateBAC", New Object() {email, pwd, nsubjectid, bImmediateBAC}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the server's Boolean for a request started by BeginSetImmediateBAC. This call
        ''' blocks if that request has not finished yet.
        ''' </summary>
        Public Function EndSetImmediateBAC(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Delegates to the five-argument overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub SetImmediateBACAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal bImmediateBAC As Boolean)
            Me.SetImmediateBACAsync(email, pwd, nsubjectid, bImmediateBAC, Nothing)
        End Sub
        
        ''' <summary>
        ''' The handler field is filled once and then reused, as in every other Async method here.
        ''' The result surfaces only through SetImmediateBACCompleted.
        ''' </summary>
        Public Overloads Sub SetImmediateBACAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal bImmediateBAC As Boolean, ByVal userState As Object)
            If (Me.SetImmediateBACOperationCompleted Is Nothing) Then
                Me.SetImmediateBACOperationCompleted = AddressOf Me.OnSetImmediateBACOperationCompleted
            End If
            Me.InvokeAsync("SetImmediateBAC", New Object() {email, pwd, nsubjectid, bImmediateBAC}, Me.SetImmediateBACOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips event construction when nobody has subscribed to SetImmediateBACCompleted;
        ''' otherwise it wraps the library's results in the typed event arguments.
        ''' </summary>
        Private Sub OnSetImmediateBACOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetImmediateBACCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetImmediateBACCompleted(Me, New SetImmediateBACCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as SetUAMissed: email, pwd and one Boolean. It is sent under its own
        ''' SOAP action, so the server treats it as a separate setting.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetSTHomeUAMissed", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of SetSTHomeUAMissed. Pair it with EndSetSTHomeUAMissed using the
        ''' returned IAsyncResult.
        ''' </summary>
        Public Function BeginSetSTHomeUAMissed(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed}, callback, asyncState)
        End Function
        
        Public Function EndSetSTHomeUAMissed(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload below with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub SetSTHomeUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean)
            Me.SetSTHomeUAMissedAsync(email, pwd, bUAMissed, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the completion delegate, then queues the request. The outcome is reported
        ''' through SetSTHomeUAMissedCompleted.
        ''' </summary>
        Public Overloads Sub SetSTHomeUAMissedAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal userState As Object)
            If (Me.SetSTHomeUAMissedOperationCompleted Is Nothing) Then
                Me.SetSTHomeUAMissedOperationCompleted = AddressOf Me.OnSetSTHomeUAMissedOperationCompleted
            End If
            Me.InvokeAsync("SetSTHomeUAMissed", New Object() {email, pwd, bUAMissed}, Me.SetSTHomeUAMissedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetSTHomeUAMissedCompleted only when a handler exists. Errors travel inside the
        ''' event arguments rather than being thrown.
        ''' </summary>
        Private Sub OnSetSTHomeUAMissedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSTHomeUAMissedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSTHomeUAMissedCompleted(Me, New SetSTHomeUAMissedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends email, pwd and the bMBNoSched flag, and returns the Boolean the server puts in the
        ''' first result slot.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetMBNoSched", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetMBNoSched(ByVal email As String, ByVal pwd As String, ByVal bMBNoSched As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("SetMBNoSched", New Object() {email, pwd, bMBNoSched})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SetMBNoSched. The flag value is captured in the argument array at
        ''' this moment.
        ''' </summary>
        Public Function BeginSetMBNoSched(ByVal email As String, ByVal pwd As String, ByVal bMBNoSched As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetMBNoSched", New Object() {email, pwd, bMBNoSched}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BeginSetMBNoSched call. A fault raised by the server is rethrown here, not
        ''' in Begin.
        ''' </summary>
        Public Function EndSetMBNoSched(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetMBNoSchedAsync(ByVal email As String, ByVal pwd As String, ByVal bMBNoSched As Boolean)
            Me.SetMBNoSchedAsync(email, pwd, bMBNoSched, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based call. The cached delegate and the InvokeAsync call follow the same pattern
        ''' as the other operations in this class.
        ''' </summary>
        Public Overloads Sub SetMBNoSchedAsync(ByVal email As String, ByVal pwd As String, ByVal bMBNoSched As Boolean, ByVal userState As Object)
            If (Me.SetMBNoSchedOperationCompleted Is Nothing) Then
                Me.SetMBNoSchedOperationCompleted = AddressOf Me.OnSetMBNoSchedOperationCompleted
            End If
            Me.InvokeAsync("SetMBNoSched", New Object() {email, pwd, bMBNoSched}, Me.SetMBNoSchedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion payload into SetMBNoSchedCompletedEventArgs when
        ''' SetMBNoSchedCompleted has subscribers.
        ''' </summary>
        Private Sub OnSetMBNoSchedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetMBNoSchedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetMBNoSchedCompleted(Me, New SetMBNoSchedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only setter here whose third argument is an Integer rather than a Boolean.
        ''' nWindowMinutes is sent as given, with no range check on the client side, and the Boolean
        ''' result still comes back at index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetSTHomeWindowMinutes", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer) As Boolean
            Dim results() As Object = Me.Invoke("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts SetSTHomeWindowMinutes asynchronously with the same three-element argument array
        ''' as the blocking form.
        ''' </summary>
        Public Function BeginSetSTHomeWindowMinutes(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes}, callback, asyncState)
        End Function
        
        Public Function EndSetSTHomeWindowMinutes(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload without state; it passes Nothing on to the full Async method.
        ''' </summary>
        Public Overloads Sub SetSTHomeWindowMinutesAsync(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer)
            Me.SetSTHomeWindowMinutesAsync(email, pwd, nWindowMinutes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate on first use and queues the call. The outcome arrives
        ''' through SetSTHomeWindowMinutesCompleted.
        ''' </summary>
        Public Overloads Sub SetSTHomeWindowMinutesAsync(ByVal email As String, ByVal pwd As String, ByVal nWindowMinutes As Integer, ByVal userState As Object)
            If (Me.SetSTHomeWindowMinutesOperationCompleted Is Nothing) Then
                Me.SetSTHomeWindowMinutesOperationCompleted = AddressOf Me.OnSetSTHomeWindowMinutesOperationCompleted
            End If
            Me.InvokeAsync("SetSTHomeWindowMinutes", New Object() {email, pwd, nWindowMinutes}, Me.SetSTHomeWindowMinutesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Does nothing when no handler is attached to SetSTHomeWindowMinutesCompleted; otherwise
        ''' it forwards results, error, cancel flag and user state.
        ''' </summary>
        Private Sub OnSetSTHomeWindowMinutesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSTHomeWindowMinutesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSTHomeWindowMinutesCompleted(Me, New SetSTHomeWindowMinutesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends email, pwd and bUAFirst under the SetUAFirst SOAP action and returns the server's
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetUAFirst", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("SetUAFirst", New Object() {email, pwd, bUAFirst})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSetUAFirst(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetUAFirst", New Object() {email, pwd, bUAFirst}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for and unpacks the result of BeginSetUAFirst. Index 0 must hold a Boolean, or
        ''' CType throws.
        ''' </summary>
        Public Function EndSetUAFirst(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetUAFirstAsync(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean)
            Me.SetUAFirstAsync(email, pwd, bUAFirst, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based call that reports through SetUAFirstCompleted, reusing one cached callback
        ''' delegate.
        ''' </summary>
        Public Overloads Sub SetUAFirstAsync(ByVal email As String, ByVal pwd As String, ByVal bUAFirst As Boolean, ByVal userState As Object)
            If (Me.SetUAFirstOperationCompleted Is Nothing) Then
                Me.SetUAFirstOperationCompleted = AddressOf Me.OnSetUAFirstOperationCompleted
            End If
            Me.InvokeAsync("SetUAFirst", New Object() {email, pwd, bUAFirst}, Me.SetUAFirstOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the library callback to the typed SetUAFirstCompleted event when it has
        ''' subscribers.
        ''' </summary>
        Private Sub OnSetUAFirstOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetUAFirstCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetUAFirstCompleted(Me, New SetUAFirstCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends email, pwd and the bNoEmail flag, and returns the Boolean from the first result
        ''' slot.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SetNoEmail", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("SetNoEmail", New Object() {email, pwd, bNoEmail})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begins SetNoEmail without blocking. The matching EndSetNoEmail call supplies the result.
        ''' </summary>
        Public Function BeginSetNoEmail(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetNoEmail", New Object() {email, pwd, bNoEmail}, callback, asyncState)
        End Function
        
        Public Function EndSetNoEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state to the full SetNoEmailAsync overload.
        ''' </summary>
        Public Overloads Sub SetNoEmailAsync(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean)
            Me.SetNoEmailAsync(email, pwd, bNoEmail, Nothing)
        End Sub
        
        Public Overloads Sub SetNoEmailAsync(ByVal email As String, ByVal pwd As String, ByVal bNoEmail As Boolean, ByVal userState As Object)
            If (Me.SetNoEmailOperationCompleted Is Nothing) Then
                Me.SetNoEmailOperationCompleted = AddressOf Me.OnSetNoEmailOperationCompleted
            End If
            Me.InvokeAsync("SetNoEmail", New Object() {email, pwd, bNoEmail}, Me.SetNoEmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetNoEmailCompleted with the forwarded results when a handler is attached;
        ''' otherwise the completion is ignored.
        ''' </summary>
        Private Sub OnSetNoEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetNoEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetNoEmailCompleted(Me, New SetNoEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eleven arguments go out in a fixed order. nHolidayID is ByRef: its incoming value is
        ''' sent with the request, then overwritten by the value the server returns. The Boolean
        ''' result and the new ID arrive in separate result slots.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByRef nHolidayID As Integer) As Boolean
            ' nHolidayID is placed last in the array because it is the final element of the
            ' wrapped request. Whatever the caller set, for example 0, is transmitted as is.
            Dim results() As Object = Me.Invoke("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID})
            ' Index 1 holds the server's value for nHolidayID, since index 0 is reserved for the
            ' return value. The caller's variable is assigned before the Boolean is returned.
            nHolidayID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' In the Begin form nHolidayID is ByVal, because it cannot be written back until
        ''' completion. The returned ID is recovered through EndAddHoliday's ByRef parameter.
        ''' </summary>
        Public Function BeginAddHoliday(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks both result slots: nHolidayID from index 1, then the Boolean from index 0. This
        ''' matches the synchronous AddHoliday.
        ''' </summary>
        Public Function EndAddHoliday(ByVal asyncResult As System.IAsyncResult, ByRef nHolidayID As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Assigned only after EndInvoke succeeds. If the call failed, EndInvoke throws and the
            ' caller's nHolidayID keeps its previous value.
            nHolidayID = CType(results(1),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload; it passes every AddHoliday field plus a Nothing user state.
        ''' </summary>
        Public Overloads Sub AddHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer)
            Me.AddHolidayAsync(email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Here nHolidayID is also ByVal. The server's returned ID, like the Boolean, reaches
        ''' subscribers only through the AddHolidayCompleted event arguments.
        ''' </summary>
        Public Overloads Sub AddHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nType As Integer, ByVal nMonth As Integer, ByVal nDay As Integer, ByVal nWeekDay As Integer, ByVal nOrdinal As Integer, ByVal Description As String, ByVal bWeekendFix As Boolean, ByVal nPreset As Integer, ByVal nHolidayID As Integer, ByVal userState As Object)
            If (Me.AddHolidayOperationCompleted Is Nothing) Then
                Me.AddHolidayOperationCompleted = AddressOf Me.OnAddHolidayOperationCompleted
            End If
            ' Queues the same eleven-element argument array as the synchronous form, so the order
            ' of the fields must stay identical across all three variants.
            Me.InvokeAsync("AddHoliday", New Object() {email, pwd, nType, nMonth, nDay, nWeekDay, nOrdinal, Description, bWeekendFix, nPreset, nHolidayID}, Me.AddHolidayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the full results array, including both the Boolean and the returned holiday ID,
        ''' into AddHolidayCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnAddHolidayOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddHolidayCompleted(Me, New AddHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dsData is ByRef: the DataSet passed in is serialized into the request, and the variable
        ''' is then replaced with the DataSet the server sends back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetPresets", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPresets(ByVal email As String, ByVal pwd As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' A Nothing dsData is placed in the array like any other value. The response, not the
            ' input, determines what the caller ends up holding.
            Dim results() As Object = Me.Invoke("GetPresets", New Object() {email, pwd, dsData})
            ' Index 1 carries the response's DataSet. The caller's variable now refers to this
            ' deserialized object rather than the one it passed in.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' dsData is ByVal in the Begin form. The returned DataSet is obtained from EndGetPresets.
        ''' </summary>
        Public Function BeginGetPresets(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPresets", New Object() {email, pwd, dsData}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reassigns dsData from index 1 and returns the Boolean from index 0, mirroring the
        ''' synchronous GetPresets.
        ''' </summary>
        Public Function EndGetPresets(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetPresetsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet)
            Me.GetPresetsAsync(email, pwd, dsData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet argument is queued with the request. The server's DataSet and Boolean come
        ''' back through GetPresetsCompleted.
        ''' </summary>
        Public Overloads Sub GetPresetsAsync(ByVal email As String, ByVal pwd As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetPresetsOperationCompleted Is Nothing) Then
                Me.GetPresetsOperationCompleted = AddressOf Me.OnGetPresetsOperationCompleted
            End If
            Me.InvokeAsync("GetPresets", New Object() {email, pwd, dsData}, Me.GetPresetsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetPresetsCompleted with the whole results array when there are subscribers, so
        ''' both result slots stay available to them.
        ''' </summary>
        Private Sub OnGetPresetsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPresetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPresetsCompleted(Me, New GetPresetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes a holiday by its ID, such as one returned through AddHoliday's nHolidayID, and
        ''' returns the server's Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteHoliday", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteHoliday(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer) As Boolean
            ' Three arguments go out in the order email, pwd, nHolidayID. Unlike AddHoliday, there
            ' is no ByRef value, so only index 0 is read back.
            Dim results() As Object = Me.Invoke("DeleteHoliday", New Object() {email, pwd, nHolidayID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts DeleteHoliday asynchronously. The Boolean comes from EndDeleteHoliday with the
        ''' returned IAsyncResult.
        ''' </summary>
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
        ''' Caches the completion delegate on first use, then queues the delete. The outcome is
        ''' reported through DeleteHolidayCompleted.
        ''' </summary>
        Public Overloads Sub DeleteHolidayAsync(ByVal email As String, ByVal pwd As String, ByVal nHolidayID As Integer, ByVal userState As Object)
            If (Me.DeleteHolidayOperationCompleted Is Nothing) Then
                Me.DeleteHolidayOperationCompleted = AddressOf Me.OnDeleteHolidayOperationCompleted
            End If
            Me.InvokeAsync("DeleteHoliday", New Object() {email, pwd, nHolidayID}, Me.DeleteHolidayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the library's completion payload into DeleteHolidayCompletedEventArgs when a
        ''' handler is attached; otherwise the result is dropped.
        ''' </summary>
        Private Sub OnDeleteHolidayOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteHolidayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteHolidayCompleted(Me, New DeleteHolidayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
