' Adds SOAP operations to the UploadService client proxy, which derives from
' SoapHttpClientProtocol: adding lifestyle entries, reading lifestyle DataSets, enrollment checks,
' reading voice enrollment data and reporting a BACTest. An operation appears in up to three
' forms. The blocking form goes through Invoke, the Begin/End pair wraps BeginInvoke and
' EndInvoke, and the event-based Async form goes through InvokeAsync and ends by raising a
' Completed event. In every form the arguments go into an Object array in parameter order. The
' reply array holds the return value at index 0, followed by the ByRef outputs in declaration
' order. Each Async form builds its completion callback field on first use and reuses it
' afterwards.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts AddLifeStyle without blocking. The returned IAsyncResult must later be passed to
        ''' EndAddLifeStyle on this same proxy to get the Integer reply or the exception. The
        ''' callback, if given, runs when the reply arrives, and asyncState comes back as
        ''' IAsyncResult.AsyncState.
        ''' </summary>
        Public Function BeginAddLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The framework looks up the method whose SOAP attribute describes the operation by
            ' this name, so the string must name that method. The array order must follow that
            ' method's parameter order, because values are serialized by position.
            Return Me.BeginInvoke("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay}, callback, asyncState)
        End Function
        
        Public Function EndAddLifeStyle(ByVal asyncResult As System.IAsyncResult) As Integer
            ' EndInvoke waits for the reply if it has not arrived yet. It rethrows any transport
            ' failure or SOAP fault from the call here, not in the Begin method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 holds the return value, and this operation has no ByRef outputs, so nothing
            ' else is read. If the slot were Nothing, CType would give 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completed event's UserState is Nothing and cannot
        ''' tell this call apart from another pending one.
        ''' </summary>
        Public Overloads Sub AddLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer)
            Me.AddLifeStyleAsync(email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once. The outcome, including errors, reaches the caller only through the
        ''' AddLifeStyleCompleted event.
        ''' </summary>
        Public Overloads Sub AddLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer, ByVal userState As Object)
            ' The callback delegate is created on the first call and cached in a field, so later
            ' calls reuse the same delegate.
            If (Me.AddLifeStyleOperationCompleted Is Nothing) Then
                Me.AddLifeStyleOperationCompleted = AddressOf Me.OnAddLifeStyleOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so in a UI application
            ' the completion callback runs back on the thread that started the call. userState is
            ' handed back unchanged in the event arguments.
            Me.InvokeAsync("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay}, Me.AddLifeStyleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the library's InvokeCompletedEventArgs boxed as Object and rewraps its four
        ''' parts into the operation-specific event arguments that subscribers see.
        ''' </summary>
        Private Sub OnAddLifeStyleOperationCompleted(ByVal arg As Object)
            ' AddLifeStyleCompletedEvent is the hidden delegate field VB generates for the
            ' AddLifeStyleCompleted event. It is Nothing when no handler is attached, and then no
            ' event is raised and the reply is discarded.
            If (Not (Me.AddLifeStyleCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes an InvokeCompletedEventArgs to this callback; the cast
                ' recovers Results, Error, Cancelled and UserState from it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded as they are, so a handler must check them
                ' before it trusts any reply value drawn from Results.
                RaiseEvent AddLifeStyleCompleted(Me, New AddLifeStyleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In the wrapped literal style the request is one element named after the method, with one
        ''' child element per parameter in order. The namespaces given here must match what the
        ''' service expects, or it will not recognize the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddLifeStyleFR", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLifeStyleFR(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer) As Integer
            ' Blocks this thread until the reply arrives. A SOAP fault surfaces as a SoapException
            ' and a transport failure as a WebException. On success the reply parts come back as
            ' an Object array.
            Dim results() As Object = Me.Invoke("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay})
            ' Only the Integer return value comes back; nType, StartTime, EndTime, Window and nDay
            ' are sent in the request only.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Same eight request values as AddLifeStyleFR. Each call should be paired with exactly one
        ''' EndAddLifeStyleFR call using the returned IAsyncResult.
        ''' </summary>
        Public Function BeginAddLifeStyleFR(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay}, callback, asyncState)
        End Function
        
        Public Function EndAddLifeStyleFR(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same layout as the blocking form: the Integer reply sits at index 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Overload with userState Nothing, in the same way as the AddLifeStyle overload above.
        ''' </summary>
        Public Overloads Sub AddLifeStyleFRAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer)
            Me.AddLifeStyleFRAsync(email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay, Nothing)
        End Sub
        
        Public Overloads Sub AddLifeStyleFRAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer, ByVal userState As Object)
            ' Each operation has its own cached delegate field. AddLifeStyleFR completions
            ' therefore go to their own handler and never raise AddLifeStyleCompleted.
            If (Me.AddLifeStyleFROperationCompleted Is Nothing) Then
                Me.AddLifeStyleFROperationCompleted = AddressOf Me.OnAddLifeStyleFROperationCompleted
            End If
            Me.InvokeAsync("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay}, Me.AddLifeStyleFROperationCompleted, userState)
        End Sub
        
        Private Sub OnAddLifeStyleFROperationCompleted(ByVal arg As Object)
            ' With no subscriber the reply is discarded, as for AddLifeStyle.
            If (Not (Me.AddLifeStyleFRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddLifeStyleFRCompleted(Me, New AddLifeStyleFRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean and fills two DataSets through ByRef parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetLifeStyles", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLifeStyles(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet) As Boolean
            ' dsWHB and dsFR are ByRef but also go into the request array. Whatever DataSets the
            ' caller passes in are serialized and sent before the reply replaces them.
            Dim results() As Object = Me.Invoke("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR})
            ' Outputs follow the return value in parameter order: results(1) is dsWHB and
            ' results(2) is dsFR. For example, a reply of {True, setA, setB} assigns setA to dsWHB
            ' and setB to dsFR, and the call returns True.
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            ' Both DataSets are assigned before the Boolean is returned, so the caller's variables
            ' are updated even when the call returns False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Begin form takes the DataSets ByVal. Here they are only sent; the reply DataSets are
        ''' obtained through EndGetLifeStyles.
        ''' </summary>
        Public Function BeginGetLifeStyles(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Needs the IAsyncResult from BeginGetLifeStyles. It writes the two reply DataSets into
        ''' the caller's ByRef variables and returns the Boolean, using the same index mapping as
        ''' the blocking form.
        ''' </summary>
        Public Function EndGetLifeStyles(ByVal asyncResult As System.IAsyncResult, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The DataSets are ByVal here too. The reply DataSets reach handlers only through the
        ''' Results carried by the GetLifeStylesCompleted event arguments.
        ''' </summary>
        Public Overloads Sub GetLifeStylesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet)
            Me.GetLifeStylesAsync(email, pwd, nSubjectID, dsWHB, dsFR, Nothing)
        End Sub
        
        Public Overloads Sub GetLifeStylesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal userState As Object)
            ' Creates and caches the GetLifeStyles callback on first use, as for the other
            ' operations.
            If (Me.GetLifeStylesOperationCompleted Is Nothing) Then
                Me.GetLifeStylesOperationCompleted = AddressOf Me.OnGetLifeStylesOperationCompleted
            End If
            Me.InvokeAsync("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR}, Me.GetLifeStylesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLifeStylesOperationCompleted(ByVal arg As Object)
            ' No event is raised if nothing subscribes to GetLifeStylesCompleted.
            If (Not (Me.GetLifeStylesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLifeStylesCompleted(Me, New GetLifeStylesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as GetLifeStyles, plus bImmediateBAC, which is a third ByRef output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetLifeStyles2", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLifeStyles2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet, ByRef bImmediateBAC As Boolean) As Boolean
            ' bImmediateBAC is sent with its incoming value and then overwritten from the reply,
            ' the same way as the two DataSets.
            Dim results() As Object = Me.Invoke("GetLifeStyles2", New Object() {email, pwd, nSubjectID, dsWHB, dsFR, bImmediateBAC})
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            ' results(3) is bImmediateBAC, after the two DataSets. For example, a reply of {False,
            ' Nothing, Nothing, True} sets both DataSets to Nothing and bImmediateBAC to True, and
            ' the call returns False.
            bImmediateBAC = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The three output parameters are ByVal here and are only sent; their reply values come
        ''' from EndGetLifeStyles2.
        ''' </summary>
        Public Function BeginGetLifeStyles2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal bImmediateBAC As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLifeStyles2", New Object() {email, pwd, nSubjectID, dsWHB, dsFR, bImmediateBAC}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Uses the same index mapping as the blocking form: 1 and 2 for the DataSets, 3 for
        ''' bImmediateBAC, 0 for the return value.
        ''' </summary>
        Public Function EndGetLifeStyles2(ByVal asyncResult As System.IAsyncResult, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet, ByRef bImmediateBAC As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            bImmediateBAC = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetLifeStyles2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal bImmediateBAC As Boolean)
            Me.GetLifeStyles2Async(email, pwd, nSubjectID, dsWHB, dsFR, bImmediateBAC, Nothing)
        End Sub
        
        ''' <summary>
        ''' Unlike the Begin/End pair, this form gives the outputs only through the
        ''' GetLifeStyles2Completed event arguments.
        ''' </summary>
        Public Overloads Sub GetLifeStyles2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal bImmediateBAC As Boolean, ByVal userState As Object)
            If (Me.GetLifeStyles2OperationCompleted Is Nothing) Then
                Me.GetLifeStyles2OperationCompleted = AddressOf Me.OnGetLifeStyles2OperationCompleted
            End If
            Me.InvokeAsync("GetLifeStyles2", New Object() {email, pwd, nSubjectID, dsWHB, dsFR, bImmediateBAC}, Me.GetLifeStyles2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLifeStyles2OperationCompleted(ByVal arg As Object)
            ' No subscriber means no event and the reply is discarded.
            If (Not (Me.GetLifeStyles2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLifeStyles2Completed(Me, New GetLifeStyles2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three request values and a single Boolean reply, with no outputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsEnrolled", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsEnrolled(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("IsEnrolled", New Object() {email, pwd, nSubjectID})
            ' If the slot were Nothing, CType would give False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Pair with EndIsEnrolled to get the Boolean or the exception from the call.
        ''' </summary>
        Public Function BeginIsEnrolled(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IsEnrolled", New Object() {email, pwd, nSubjectID}, callback, asyncState)
        End Function
        
        Public Function EndIsEnrolled(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsEnrolledAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer)
            Me.IsEnrolledAsync(email, pwd, nSubjectID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Boolean reaches handlers through IsEnrolledCompleted; this method itself returns
        ''' nothing.
        ''' </summary>
        Public Overloads Sub IsEnrolledAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal userState As Object)
            If (Me.IsEnrolledOperationCompleted Is Nothing) Then
                Me.IsEnrolledOperationCompleted = AddressOf Me.OnIsEnrolledOperationCompleted
            End If
            Me.InvokeAsync("IsEnrolled", New Object() {email, pwd, nSubjectID}, Me.IsEnrolledOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsEnrolledOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsEnrolledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsEnrolledCompleted(Me, New IsEnrolledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean and also fills three ByRef Boolean flags.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/IsEnrolled2", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsEnrolled2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef bFinger As Boolean, ByRef bImages As Boolean, ByRef bVoice As Boolean) As Boolean
            ' bFinger, bImages and bVoice are sent with their incoming values and then replaced by
            ' the reply.
            Dim results() As Object = Me.Invoke("IsEnrolled2", New Object() {email, pwd, nSubjectID, bFinger, bImages, bVoice})
            ' Output order is results(1) bFinger, results(2) bImages and results(3) bVoice. For
            ' example, a reply of {True, True, False, True} sets bFinger True, bImages False and
            ' bVoice True, and the call returns True.
            bFinger = CType(results(1),Boolean)
            bImages = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            ' The return value is its own slot. The code does not derive it from the three flags;
            ' it is whatever the reply holds at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginIsEnrolled2(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImages As Boolean, ByVal bVoice As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IsEnrolled2", New Object() {email, pwd, nSubjectID, bFinger, bImages, bVoice}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the flags at the same indices as the blocking form. It must get the IAsyncResult
        ''' returned by BeginIsEnrolled2.
        ''' </summary>
        Public Function EndIsEnrolled2(ByVal asyncResult As System.IAsyncResult, ByRef bFinger As Boolean, ByRef bImages As Boolean, ByRef bVoice As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bFinger = CType(results(1),Boolean)
            bImages = CType(results(2),Boolean)
            bVoice = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsEnrolled2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImages As Boolean, ByVal bVoice As Boolean)
            Me.IsEnrolled2Async(email, pwd, nSubjectID, bFinger, bImages, bVoice, Nothing)
        End Sub
        
        ''' <summary>
        ''' The flags passed here are only sent; their reply values come back inside the
        ''' IsEnrolled2Completed event arguments.
        ''' </summary>
        Public Overloads Sub IsEnrolled2Async(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal bFinger As Boolean, ByVal bImages As Boolean, ByVal bVoice As Boolean, ByVal userState As Object)
            If (Me.IsEnrolled2OperationCompleted Is Nothing) Then
                Me.IsEnrolled2OperationCompleted = AddressOf Me.OnIsEnrolled2OperationCompleted
            End If
            Me.InvokeAsync("IsEnrolled2", New Object() {email, pwd, nSubjectID, bFinger, bImages, bVoice}, Me.IsEnrolled2OperationCompleted, userState)
        End Sub
        
        Private Sub OnIsEnrolled2OperationCompleted(ByVal arg As Object)
            If (Not (Me.IsEnrolled2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsEnrolled2Completed(Me, New IsEnrolled2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' nDeviceID comes before nSubjectID, and a single DataSet comes back through the ByRef
        ''' parameter ds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetVoiceEnrolled", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVoiceEnrolled(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByRef ds As System.Data.DataSet) As Boolean
            ' Both IDs are Integer, so swapping them in this array would still compile but would
            ' send each value under the other element.
            Dim results() As Object = Me.Invoke("GetVoiceEnrolled", New Object() {email, pwd, nDeviceID, nSubjectID, ds})
            ' ds is the only output, so it sits at results(1). The caller's incoming ds is sent
            ' first and then replaced.
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' ds is ByVal here; the reply DataSet comes from EndGetVoiceEnrolled.
        ''' </summary>
        Public Function BeginGetVoiceEnrolled(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetVoiceEnrolled", New Object() {email, pwd, nDeviceID, nSubjectID, ds}, callback, asyncState)
        End Function
        
        Public Function EndGetVoiceEnrolled(ByVal asyncResult As System.IAsyncResult, ByRef ds As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetVoiceEnrolledAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet)
            Me.GetVoiceEnrolledAsync(email, pwd, nDeviceID, nSubjectID, ds, Nothing)
        End Sub
        
        ''' <summary>
        ''' The reply DataSet reaches handlers only through GetVoiceEnrolledCompleted.
        ''' </summary>
        Public Overloads Sub GetVoiceEnrolledAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetVoiceEnrolledOperationCompleted Is Nothing) Then
                Me.GetVoiceEnrolledOperationCompleted = AddressOf Me.OnGetVoiceEnrolledOperationCompleted
            End If
            Me.InvokeAsync("GetVoiceEnrolled", New Object() {email, pwd, nDeviceID, nSubjectID, ds}, Me.GetVoiceEnrolledOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVoiceEnrolledOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVoiceEnrolledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVoiceEnrolledCompleted(Me, New GetVoiceEnrolledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sixteen values in one request. bPass is the only ByRef parameter, and BAC, as a
        ''' Single, is serialized as a float element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/BACTest", RequestNamespace:="http://tempuri.org/"& _ 
            "/UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BACTest(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByRef bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer) As Boolean
            ' bPass sits at zero-based position 13 of this array, between bPassive and
            ' nLifeStyleID. Its incoming value is sent like the others.
            Dim results() As Object = Me.Invoke("BACTest", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate})
            ' Output indices count only ByRef parameters, so bPass lands at results(1) even though
            ' it is the fourteenth request value. For example, a reply of {True, False} returns
            ' True and sets bPass to False.
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' bPass is ByVal here and only sent. Its reply value is available only from EndBACTest.
        ''' </summary>
        Public Function BeginBACTest(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BACTest", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must get the IAsyncResult from BeginBACTest. It writes bPass from results(1) before
        ''' returning the Boolean from results(0).
        ''' </summary>
        Public Function EndBACTest(ByVal asyncResult As System.IAsyncResult, ByRef bPass As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bPass = CType(results(1),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BACTestAsync(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer)
            Me.BACTestAsync(email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once. The Boolean and bPass reach handlers only through the BACTestCompleted
        ''' event arguments.
        ''' </summary>
        Public Overloads Sub BACTestAsync(ByVal email As String, ByVal pwd As String, ByVal strLocalDate As String, ByVal strLocalDateUTC As String, ByVal nDeviceID As Integer, ByVal nSubjectID As Integer, ByVal message As String, ByVal bVerified As Boolean, ByVal bVoiceVerified As Boolean, ByVal nImageVerified As Integer, ByVal nImageID As Integer, ByVal BAC As Single, ByVal bPassive As Boolean, ByVal bPass As Boolean, ByVal nLifeStyleID As Integer, ByVal nstate As Integer, ByVal userState As Object)
            If (Me.BACTestOperationCompleted Is Nothing) Then
                Me.BACTestOperationCompleted = AddressOf Me.OnBACTestOperationCompleted
            End If
            ' The array order must match the sixteen parameters of BACTest exactly, because the
            ' values are serialized by position.
            Me.InvokeAsync("BACTest", New Object() {email, pwd, strLocalDate, strLocalDateUTC, nDeviceID, nSubjectID, message, bVerified, bVoiceVerified, nImageVerified, nImageID, BAC, bPassive, bPass, nLifeStyleID, nstate}, Me.BACTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnBACTestOperationCompleted(ByVal arg As Object)
            ' With no BACTestCompleted handler attached, the reply is discarded and no event is
            ' raised.
            If (Not (Me.BACTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BACTestCompleted(Me, New BACTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
