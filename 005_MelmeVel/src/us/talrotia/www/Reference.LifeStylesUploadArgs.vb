' Calls a SOAP web service for a subject's lifestyle records, keyed by email, password and subject
' ID, and wraps each reply in typed event data. Each operation has three calling styles that share
' one wire name and one argument array: a blocking call through Invoke, a Begin/End pair through
' BeginInvoke and EndInvoke, and an Async call through InvokeAsync whose completion handler raises
' a Completed event. Replies arrive as an object array with the return value at index 0 and any
' ByRef values after it, and every reader here casts values by those positions. Before any value
' is read, the event-data classes throw the stored error or report the cancellation.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' These Completed events are raised only from the matching On...OperationCompleted
        ''' handlers in this class, after an Async call finishes; if no handler is attached, the
        ''' result is dropped.
        ''' </summary>
        Public Event DeleteLifeStyleCompleted As DeleteLifeStyleCompletedEventHandler
        
        Public Event AddLifeStyleCompleted As AddLifeStyleCompletedEventHandler
        
        Public Event AddLifeStyleFRCompleted As AddLifeStyleFRCompletedEventHandler
        
        Public Event GetLifeStylesCompleted As GetLifeStylesCompletedEventHandler
        
        ''' <summary>
        ''' VB backs each event with a hidden field named after the event plus "Event", and that
        ''' field is Nothing while no handler is attached, so the check skips building event data
        ''' that nobody would read.
        ''' </summary>
        Private Sub OnDeleteLifeStyleOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteLifeStyleCompletedEvent) Is Nothing) Then
                ' The base class passes completion data as Object, so it is cast back to
                ' InvokeCompletedEventArgs to copy the results, error, cancel flag and caller
                ' state into the typed arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteLifeStyleCompleted(Me, New DeleteLifeStyleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses document-literal, wrapped binding: the parameters go out as child elements of one
        ''' element named after the operation, in the order of the argument array below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddLifeStyle", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer) As Integer
            ' Invoke serializes the array by position, so its order must match the parameter list;
            ' a SOAP fault or transport failure surfaces here as an exception, not as a return
            ' value.
            Dim results() As Object = Me.Invoke("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay})
            ' The service's Integer return value is always at index 0 of the reply array.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking; pass the returned IAsyncResult to
        ''' EndAddLifeStyle to get the value or the exception.
        ''' </summary>
        Public Function BeginAddLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay}, callback, asyncState)
        End Function
        
        Public Function EndAddLifeStyle(ByVal asyncResult As System.IAsyncResult) As Integer
            ' EndInvoke waits if the call is still running and rethrows any failure from the
            ' request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Calls the overload below with no caller state, so UserState in the completed event is
        ''' Nothing.
        ''' </summary>
        Public Overloads Sub AddLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer)
            Me.AddLifeStyleAsync(email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay, Nothing)
        End Sub
        
        Public Overloads Sub AddLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer, ByVal userState As Object)
            ' The callback delegate is created on first use and reused afterwards, so every
            ' AddLifeStyle completion is routed to OnAddLifeStyleOperationCompleted.
            If (Me.AddLifeStyleOperationCompleted Is Nothing) Then
                Me.AddLifeStyleOperationCompleted = AddressOf Me.OnAddLifeStyleOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback runs on the synchronization context
            ' captured here, such as a UI thread, and userState comes back in the completed event.
            Me.InvokeAsync("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay}, Me.AddLifeStyleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the untyped completion into AddLifeStyleCompletedEventArgs, but only when
        ''' AddLifeStyleCompleted has a handler.
        ''' </summary>
        Private Sub OnAddLifeStyleOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddLifeStyleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddLifeStyleCompleted(Me, New AddLifeStyleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same wrapped literal binding as AddLifeStyle, but under its own action and
        ''' element names, so the server treats it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddLifeStyleFR", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLifeStyleFR(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer) As Integer
            ' Sends eight values in this exact order; nType, StartTime, EndTime and Window are
            ' passed through unchecked, so any range rules are up to the service.
            Dim results() As Object = Me.Invoke("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Non-blocking start; the result can only be read by passing the returned IAsyncResult to
        ''' EndAddLifeStyleFR.
        ''' </summary>
        Public Function BeginAddLifeStyleFR(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay}, callback, asyncState)
        End Function
        
        Public Function EndAddLifeStyleFR(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Rethrows any failure from the request, then reads the Integer return value at index
            ' 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddLifeStyleFRAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer)
            Me.AddLifeStyleFRAsync(email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay, Nothing)
        End Sub
        
        Public Overloads Sub AddLifeStyleFRAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer, ByVal userState As Object)
            ' Creates the callback delegate once and reuses it, as the AddLifeStyle path does.
            If (Me.AddLifeStyleFROperationCompleted Is Nothing) Then
                Me.AddLifeStyleFROperationCompleted = AddressOf Me.OnAddLifeStyleFROperationCompleted
            End If
            ' Uses the same argument order as the blocking call; the outcome is reported only
            ' through AddLifeStyleFRCompleted.
            Me.InvokeAsync("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay}, Me.AddLifeStyleFROperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips the event when no handler is attached; otherwise it copies the results, error,
        ''' cancel flag and state into AddLifeStyleFRCompletedEventArgs.
        ''' </summary>
        Private Sub OnAddLifeStyleFROperationCompleted(ByVal arg As Object)
            If (Not (Me.AddLifeStyleFRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddLifeStyleFRCompleted(Me, New AddLifeStyleFRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetLifeStyles", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLifeStyles(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet) As Boolean
            ' dsWHB and dsFR are ByRef. Their current values are sent in the request, and after
            ' the call both caller variables are replaced by the DataSets in the reply, even if
            ' Nothing was passed in.
            Dim results() As Object = Me.Invoke("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR})
            ' Reply layout: index 0 is the Boolean return, index 1 is dsWHB and index 2 is dsFR.
            ' Both are DataSet, so swapping the indices would silently swap the two outputs.
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            ' The Boolean is read after both outputs are written back, so the caller's variables
            ' change even when the call returns False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The datasets are taken by value here because the reply versions are only available
        ''' through EndGetLifeStyles.
        ''' </summary>
        Public Function BeginGetLifeStyles(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same three-position layout as the blocking call and writes both datasets back
        ''' to the caller before returning the Boolean.
        ''' </summary>
        Public Function EndGetLifeStyles(ByVal asyncResult As System.IAsyncResult, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Calls the overload below with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetLifeStylesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet)
            Me.GetLifeStylesAsync(email, pwd, nSubjectID, dsWHB, dsFR, Nothing)
        End Sub
        
        Public Overloads Sub GetLifeStylesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetLifeStylesOperationCompleted Is Nothing) Then
                Me.GetLifeStylesOperationCompleted = AddressOf Me.OnGetLifeStylesOperationCompleted
            End If
            ' The datasets are sent only as inputs. The caller's variables are not updated, so the
            ' reply values reach the caller only through the GetLifeStylesCompleted event data.
            Me.InvokeAsync("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR}, Me.GetLifeStylesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetLifeStylesCompleted with the full reply array, so the event data can read the
        ''' return value and both datasets by position.
        ''' </summary>
        Private Sub OnGetLifeStylesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLifeStylesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLifeStylesCompleted(Me, New GetLifeStylesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base member and forwards to it unchanged. A pending Async call started with
        ''' a matching userState is cancelled, and its completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Answers whether a URL names a non-privileged port on this machine's host name. Null or
        ''' empty input returns False before any parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed string, so such
            ' input ends the method with an exception rather than False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Returns True only when both tests pass. A localhost URL on port 8080 gives True, one
            ' on the default HTTP port 80 gives False, and a loopback IP address gives False
            ' because only the host name is compared, ignoring letter case.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Event data for a Validate completion. Like every class below, it keeps the raw reply array
    ''' and reads typed values from fixed positions; here the String at index 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class ValidateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array as delivered: position 0 is the return value, and later positions hold
        ''' ByRef values in declaration order.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly creates these objects. The base
        ''' class keeps the error, cancel flag and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws before any read: a TargetInvocationException wrapping the call's error,
                ' or an InvalidOperationException if the call was cancelled. A failed call never
                ' yields a value.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element converts to Nothing, and an element that cannot be converted
                ' to String throws InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for an UpdateDefaultEmail completion, whose only value is a Boolean at index 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class UpdateDefaultEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element converts to False, so a missing value reads the same as a
                ' False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as UpdateDefaultEmailCompletedEventArgs: one Boolean at index 0, guarded by the
    ''' error and cancel check.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class UpdateDefaultEmail2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a BatteryLow completion, whose only value is a String at index 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BatteryLowCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a BatteryLowCheck completion, whose only value is a Boolean at index 0; a
    ''' Nothing element reads as False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BatteryLowCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same layout as BatteryLowCheckCompletedEventArgs, kept as a separate type for its own
    ''' completed event.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BatteryLowCheckSTHomeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a SmartBand completion, whose only value is a String at index 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class SmartBandCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a PollResult completion with two positions: the return String at 0 and one
    ''' ByRef value at 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class PollResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads position 1 as a String, so a numeric element comes back as its text form.
        ''' STPollResultCompletedEventArgs reads a value of the same name as Integer.
        ''' </summary>
        Public ReadOnly Property nResultCode() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for an STPollResult completion with seven positions, 0 through 6: the return
    ''' String, then six ByRef values in the order of the properties below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class STPollResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' An element that cannot be converted to Integer throws InvalidCastException here, after
        ''' the error and cancel check has passed.
        ''' </summary>
        Public ReadOnly Property nResultCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        ''' <summary>
        ''' Positions 2 to 4 are read as Boolean, and a Nothing element at any of them reads as
        ''' False.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bAutoDirty() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bFirstDirty() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Boolean)
            End Get
        End Property
        
        ''' <summary>
        ''' Position 5 is read as String; a Nothing element stays Nothing.
        ''' </summary>
        Public ReadOnly Property Receipt() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Position 6 is the last one read; a reply array shorter than seven elements throws
        ''' IndexOutOfRangeException here.
        ''' </summary>
        Public ReadOnly Property Useremail() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for an UploadData completion: the return String at index 0 and a second String at
    ''' index 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class UploadDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads position 1, the ByRef value that follows the return value in the reply.
        ''' </summary>
        Public ReadOnly Property strResult() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same two-String layout as UploadDataCompletedEventArgs, kept as a separate type for its own
    ''' completed event.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class UploadDataSTHomeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property strResult() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for an AddDevice completion: a Boolean return at index 0 and an Integer at index
    ''' 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class AddDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        ''' <summary>
        ''' Position 1 is read on its own, so it can be read even when Result is False; the shown
        ''' code does not tie its meaning to Result.
        ''' </summary>
        Public ReadOnly Property nDeviceID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same Boolean-plus-Integer layout as AddDeviceCompletedEventArgs, kept as a separate type for
    ''' its own completed event.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class AddDevice2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nDeviceID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for an AddSTHomeAssignment completion, whose only value is a Boolean at index 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class AddSTHomeAssignmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a ModifySTHomeAssignment2 completion. Like the class above, it returns one
    ''' Boolean at index 0, which reads as False when the element is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class ModifySTHomeAssignment2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
