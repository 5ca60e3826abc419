' Calls the operations of a remote SOAP web service over HTTP for the UploadService client class,
' which inherits SoapHttpClientProtocol to handle transport and XML serialization. Each of the
' seven operations comes in three shapes that share one request layout: a blocking call through
' Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and an event-based Async method that
' finishes through a private callback, which raises a Completed event. Arguments travel as an
' Object array in signature order. Every reply comes back as an Object array whose element 0 is
' the Boolean result and whose later elements are the ByRef values in their declared order. The
' only state kept between calls is one completion delegate per operation, created the first time
' the event-based form is used.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetLifeStyles2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLifeStyles2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet, ByRef bImmediateBAC As Boolean) As Boolean
            ' Invoke finds the operation's SOAP description by the name passed here, on this
            ' class's method of that name and its SoapDocumentMethod attribute, so the string must
            ' stay equal to the method name. The array must list the arguments in exactly the
            ' signature order, because they are serialized by position. The ByRef values dsWHB,
            ' dsFR and bImmediateBAC are sent as inputs too, so whatever the caller holds in them
            ' goes out in the request.
            Dim results() As Object = Me.Invoke("GetLifeStyles2", New Object() {email, pwd, nSubjectID, dsWHB, dsFR, bImmediateBAC})
            ' The reply array puts the return value first and then only the ByRef parameters, in
            ' declaration order. For a reply of {True, dsA, dsB, False}, this sets dsWHB to dsA,
            ' dsFR to dsB and bImmediateBAC to False, and the function returns True.
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            ' If results(3) is Nothing, CType(Nothing, Boolean) yields False rather than throwing,
            ' so an absent flag reads as False.
            bImmediateBAC = CType(results(3),Boolean)
            ' The ByRef arguments are already written back when the caller sees this result. A
            ' SOAP fault never reaches this line, because Invoke throws instead.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetLifeStyles2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal bImmediateBAC As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The ByRef parameters become ByVal here because their returned values cannot be
            ' written back until the reply exists; they are recovered later through
            ' EndGetLifeStyles2. The returned IAsyncResult is the token that call needs, and
            ' callback and asyncState pass through to BeginInvoke unchanged.
            Return Me.BeginInvoke("GetLifeStyles2", New Object() {email, pwd, nSubjectID, dsWHB, dsFR, bImmediateBAC}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetLifeStyles2(ByVal asyncResult As System.IAsyncResult, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet, ByRef bImmediateBAC As Boolean) As Boolean
            ' EndInvoke waits for the request begun by BeginGetLifeStyles2 and rethrows any error
            ' that request hit, so asyncResult must be the value that Begin call returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The mapping matches the blocking form: index 1 goes to dsWHB, 2 to dsFR, 3 to
            ' bImmediateBAC, and 0 is the result.
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            bImmediateBAC = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLifeStyles2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal bImmediateBAC As Boolean)
            ' Passing Nothing as userState leaves completion handlers with no token for telling
            ' overlapping GetLifeStyles2 calls apart. Use the overload that takes userState when
            ' several requests may be in flight.
            Me.GetLifeStyles2Async(email, pwd, nSubjectID, dsWHB, dsFR, bImmediateBAC, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLifeStyles2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal bImmediateBAC As Boolean, ByVal userState As Object)
            ' The delegate field is filled on the first event-based call and reused afterwards, so
            ' every later GetLifeStyles2Async call shares the same callback instead of allocating
            ' a new one.
            If (Me.GetLifeStyles2OperationCompleted Is Nothing) Then
                Me.GetLifeStyles2OperationCompleted = AddressOf Me.OnGetLifeStyles2OperationCompleted
            End If
            ' InvokeAsync returns at once. When the request ends, the base class calls the stored
            ' delegate with the reply array, any error, the cancelled flag and userState. The
            ' ByRef-style values go out as plain inputs and come back only inside that reply,
            ' never in the caller's variables.
            Me.InvokeAsync("GetLifeStyles2", New Object() {email, pwd, nSubjectID, dsWHB, dsFR, bImmediateBAC}, Me.GetLifeStyles2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished event-based GetLifeStyles2 request, as the delegate handed
        ''' to InvokeAsync, and turns the untyped argument into the typed GetLifeStyles2Completed
        ''' event.
        ''' </summary>
        Private Sub OnGetLifeStyles2OperationCompleted(ByVal arg As Object)
            ' GetLifeStyles2CompletedEvent is the hidden field Visual Basic keeps for the event.
            ' It is Nothing when no handler is attached, and in that case no event arguments are
            ' built and the reply is dropped.
            If (Not (Me.GetLifeStyles2CompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs, so the cast
                ' holds. When Error is set or Cancelled is True, Results is not a usable reply.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply array is passed on whole, in the same layout as the blocking call
                ' (result at 0, dsWHB, dsFR and bImmediateBAC at 1 to 3), together with the error,
                ' the cancelled flag and the caller's userState.
                RaiseEvent GetLifeStyles2Completed(Me, New GetLifeStyles2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsEnrolled", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsEnrolled(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            ' IsEnrolled has no ByRef parameters, so the reply array carries only the Boolean
            ' result at index 0.
            Dim results() As Object = Me.Invoke("IsEnrolled", New Object() {email, pwd, nSubjectID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginIsEnrolled(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array order email, pwd, nSubjectID must match the blocking form, since both
            ' target the same operation.
            Return Me.BeginInvoke("IsEnrolled", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndIsEnrolled(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' A fault in the request begun by BeginIsEnrolled surfaces here as an exception, not
            ' in the callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsEnrolledAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            ' Forwards with userState Nothing, so IsEnrolledCompleted handlers cannot tell
            ' overlapping calls apart.
            Me.IsEnrolledAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsEnrolledAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            ' Each operation keeps its own delegate, created once. This is how a completion is
            ' routed to the matching Completed event and not to another operation's.
            If (Me.IsEnrolledOperationCompleted Is Nothing) Then
                Me.IsEnrolledOperationCompleted = AddressOf Me.OnIsEnrolledOperationCompleted
            End If
            ' The reply reaches OnIsEnrolledOperationCompleted with the result at index 0 of
            ' Results.
            Me.InvokeAsync("IsEnrolled", New Object() {email, pwd, nSubjectID}, Me.IsEnrolledOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsEnrolledOperationCompleted(ByVal arg As Object)
            ' Skips the work when no IsEnrolledCompleted handler is attached, because the hidden
            ' event field is then Nothing.
            If (Not (Me.IsEnrolledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' For this operation, Results holds only the Boolean result.
                RaiseEvent IsEnrolledCompleted(Me, New IsEnrolledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsEnrolled2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsEnrolled2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bFinger As Boolean, ByRef bImages As Boolean, ByRef bVoice As Boolean) As Boolean
            ' bFinger, bImages and bVoice go out with whatever values the caller passed, then are
            ' overwritten from the reply.
            Dim results() As Object = Me.Invoke("IsEnrolled2", New Object() {email, pwd, nSubjectID, bFinger, bImages, bVoice})
            ' For a reply of {True, True, False, True}, the function returns True and sets bFinger
            ' True, bImages False and bVoice True.
            bFinger = CType(results(1),Boolean)
            bImages = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginIsEnrolled2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImages As Boolean, ByVal bVoice As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three flags are ByVal here. Their returned values can only be read back through
            ' EndIsEnrolled2.
            Return Me.BeginInvoke("IsEnrolled2", New Object() {email, pwd, nSubjectID, bFinger, bImages, bVoice}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndIsEnrolled2(ByVal asyncResult As System.IAsyncResult, ByRef bFinger As Boolean, ByRef bImages As Boolean, ByRef bVoice As Boolean) As Boolean
            ' Element 0 is the result and elements 1 to 3 are bFinger, bImages and bVoice in
            ' declared order, as in the blocking form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bFinger = CType(results(1),Boolean)
            bImages = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsEnrolled2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImages As Boolean, ByVal bVoice As Boolean)
            ' Uses a Nothing userState, so overlapping IsEnrolled2 completions look alike to
            ' handlers.
            Me.IsEnrolled2Async(email, pwd, nSubjectID, bFinger, bImages, bVoice, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsEnrolled2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImages As Boolean, ByVal bVoice As Boolean, ByVal userState As Object)
            ' The delegate is created on first use and then reused for every later
            ' IsEnrolled2Async call.
            If (Me.IsEnrolled2OperationCompleted Is Nothing) Then
                Me.IsEnrolled2OperationCompleted = AddressOf Me.OnIsEnrolled2OperationCompleted
            End If
            ' The six-element order must match IsEnrolled2 and BeginIsEnrolled2. The flags'
            ' returned values appear only in the completion event's results.
            Me.InvokeAsync("IsEnrolled2", New Object() {email, pwd, nSubjectID, bFinger, bImages, bVoice}, Me.IsEnrolled2OperationCompleted, userState)
        End Sub
        
        Private Sub OnIsEnrolled2OperationCompleted(ByVal arg As Object)
            ' No IsEnrolled2Completed handler means no event arguments are built and the reply is
            ' dropped.
            If (Not (Me.IsEnrolled2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four-element reply on unchanged, along with the error, the cancelled
                ' flag and userState.
                RaiseEvent IsEnrolled2Completed(Me, New IsEnrolled2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetVoiceEnrolled", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVoiceEnrolled(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByRef ds As System.Data.DataSet) As Boolean
            ' nDeviceID comes before nSubjectID in this request. Both are Integers, so swapping
            ' them would still compile but would send each in the other's place. ds is sent as
            ' given and then replaced by the data set from the reply.
            Dim results() As Object = Me.Invoke("GetVoiceEnrolled", New Object() {email, pwd, nDeviceID, nSubjectID, ds})
            ' ds is the only ByRef parameter, so it sits at index 1. If the reply carries no data
            ' set there, ds becomes Nothing.
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetVoiceEnrolled(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' ds is ByVal here. The data set the service returns is available only through
            ' EndGetVoiceEnrolled.
            Return Me.BeginInvoke("GetVoiceEnrolled", New Object() {email, pwd, nDeviceID, nSubjectID, ds}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetVoiceEnrolled(ByVal asyncResult As System.IAsyncResult, ByRef ds As System.Data.DataSet) As Boolean
            ' Blocks until the request begun by BeginGetVoiceEnrolled ends, and rethrows its error
            ' if it failed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVoiceEnrolledAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.GetVoiceEnrolledAsync(email, pwd, nDeviceID, nSubjectID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVoiceEnrolledAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created once and shared by all later GetVoiceEnrolledAsync calls.
            If (Me.GetVoiceEnrolledOperationCompleted Is Nothing) Then
                Me.GetVoiceEnrolledOperationCompleted = AddressOf Me.OnGetVoiceEnrolledOperationCompleted
            End If
            ' The same five-element order as the blocking call, with nDeviceID before nSubjectID.
            Me.InvokeAsync("GetVoiceEnrolled", New Object() {email, pwd, nDeviceID, nSubjectID, ds}, Me.GetVoiceEnrolledOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVoiceEnrolledOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing handles GetVoiceEnrolledCompleted.
            If (Not (Me.GetVoiceEnrolledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps the layout result at 0 and data set at 1.
                RaiseEvent GetVoiceEnrolledCompleted(Me, New GetVoiceEnrolledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer) As Boolean
            ' Sixteen arguments go out in this order. bPass is element 13 of the request but, as
            ' the only ByRef parameter, comes back at index 1 of the reply. BAC travels as a
            ' Single. strLocalDate and strLocalDateUTC are sent as the caller's strings unchanged,
            ' so their format is up to the caller.
            Dim results() As Object = Me.Invoke("BACTest", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate})
            ' For a reply of {True, False}, the function returns True and sets bPass False.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The order must be identical to the blocking call. bPass is ByVal here and is read
            ' back only through EndBACTest.
            Return Me.BeginInvoke("BACTest", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            ' Waits for the request begun by BeginBACTest and rethrows any failure it hit.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As in the blocking form, index 1 is bPass and index 0 is the result.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTestAsync(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer)
            ' Forwards all sixteen values unchanged with a Nothing userState.
            Me.BACTestAsync(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTestAsync(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal userState As Object)
            ' The delegate is built on the first BACTestAsync call and kept for later ones.
            If (Me.BACTestOperationCompleted Is Nothing) Then
                Me.BACTestOperationCompleted = AddressOf Me.OnBACTestOperationCompleted
            End If
            ' The request layout is the same sixteen elements. The outcome, including bPass,
            ' reaches handlers only through BACTestCompleted.
            Me.InvokeAsync("BACTest", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate}, Me.BACTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnBACTestOperationCompleted(ByVal arg As Object)
            ' Without a BACTestCompleted handler, the reply is discarded.
            If (Not (Me.BACTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the two-element reply on together with the error, the cancelled flag and
                ' userState.
                RaiseEvent BACTestCompleted(Me, New BACTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest1", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest1(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean) As Boolean
            ' The request is the BACTest layout with bForce appended as the seventeenth element.
            ' Everything before it keeps the same position, and the reply layout is unchanged.
            Dim results() As Object = Me.Invoke("BACTest1", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce})
            ' bPass is still the only ByRef parameter, so it stays at index 1.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest1(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' bForce must stay last, after nstate, to match the blocking form's order.
            Return Me.BeginInvoke("BACTest1", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest1(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            ' Rethrows any error from the request begun by BeginBACTest1. The results have the
            ' same two-element layout as the blocking call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTest1Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean)
            ' Forwards all seventeen values with a Nothing userState.
            Me.BACTest1Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTest1Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal userState As Object)
            ' The delegate is created once and reused by every later BACTest1Async call.
            If (Me.BACTest1OperationCompleted Is Nothing) Then
                Me.BACTest1OperationCompleted = AddressOf Me.OnBACTest1OperationCompleted
            End If
            ' The same seventeen-element order as BACTest1, with bForce last.
            Me.InvokeAsync("BACTest1", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce}, Me.BACTest1OperationCompleted, userState)
        End Sub
        
        Private Sub OnBACTest1OperationCompleted(ByVal arg As Object)
            ' Skips raising the event when BACTest1Completed has no handler.
            If (Not (Me.BACTest1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the result at 0 and bPass at 1.
                RaiseEvent BACTest1Completed(Me, New BACTest1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest2(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer) As Boolean
            ' The request is the BACTest1 layout with nContaminated appended as the eighteenth
            ' element, after bForce. The reply still carries only the result and bPass.
            Dim results() As Object = Me.Invoke("BACTest2", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated})
            ' bPass stays at index 1 because no other parameter is ByRef.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginBACTest2(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' nContaminated must follow bForce here as in the blocking call, since both are
            ' serialized by position.
            Return Me.BeginInvoke("BACTest2", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBACTest2(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            ' Blocks until the request begun by BeginBACTest2 ends, and rethrows its error if it
            ' failed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BACTest2Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer)
            ' Forwards all eighteen values with a Nothing userState.
            Me.BACTest2Async(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BACTest2Async(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal bForce As Boolean, ByVal nContaminated As Integer, ByVal userState As Object)
            ' The delegate is created on first use and then shared by every later BACTest2Async
            ' call.
            If (Me.BACTest2OperationCompleted Is Nothing) Then
                Me.BACTest2OperationCompleted = AddressOf Me.OnBACTest2OperationCompleted
            End If
            ' The same eighteen-element order as BACTest2. The result and bPass come back only
            ' through BACTest2Completed.
            Me.InvokeAsync("BACTest2", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, bForce, nContaminated}, Me.BACTest2OperationCompleted, userState)
        End Sub
        
        Private Sub OnBACTest2OperationCompleted(ByVal arg As Object)
            ' When BACTest2Completed has no handler, the reply is dropped.
            If (Not (Me.BACTest2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the two-element reply on together with the error, the cancelled flag and
                ' userState.
                RaiseEvent BACTest2Completed(Me, New BACTest2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
