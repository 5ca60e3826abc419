' Client-side pieces of a SOAP proxy for a remote upload web service. UploadService starts the
' KioskUploadData operation in the background and turns its completion into a typed event. The
' many CompletedEventArgs classes each unpack one operation's reply. A caller subscribes to
' KioskUploadDataCompleted and then calls KioskUploadDataAsync. The inherited
' SoapHttpClientProtocol sends the request and later invokes the cached callback, which wraps the
' raw InvokeCompletedEventArgs into typed args. Every args class keeps the reply as an Object
' array: element 0 is the return value, later elements are output parameters in order, and each
' getter first rethrows any stored error or cancellation.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback shared by every KioskUploadDataAsync call on this instance. It is created on
        ''' first use, so repeated calls reuse one delegate instead of building a new one each time.
        ''' The base class calls it with an InvokeCompletedEventArgs when a request finishes.
        ''' </summary>
        Private KioskUploadDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Raised once for each finished KioskUploadDataAsync call, whether it succeeded, failed or
        ''' was cancelled. Handlers should check Error and Cancelled first, because the typed result
        ''' getters throw in those cases. Attach handlers before starting the call, since the
        ''' completion callback discards the reply when none are attached.
        ''' </summary>
        Public Event KioskUploadDataCompleted As KioskUploadDataCompletedEventHandler
        
        '''<remarks/>
        Public Overloads Sub KioskUploadDataAsync(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal file As String, ByVal nSubjectid As Integer, ByVal nSTKiosk As Integer, ByVal TestDate As String, ByVal bUsedFingerPrint As Boolean, ByVal bUsedBreathalyzer As Boolean, ByVal bEvidentiary As Boolean, ByVal BAC As Single, ByVal nBAC As Integer, ByVal bUsedWatch As Boolean, ByVal SampleCount As Integer, ByVal StartDate As String, ByVal StartTime As String, ByVal SerialNumber As String, ByVal UnitID As String, ByVal bConfigured As Boolean, ByVal content() As Byte, ByVal message As String, ByVal strResult As String, ByVal userState As Object)
            ' Lazy initialisation of the shared callback; after the first call this test is always
            ' False for the life of the instance.
            If (Me.KioskUploadDataOperationCompleted Is Nothing) Then
                Me.KioskUploadDataOperationCompleted = AddressOf Me.OnKioskUploadDataOperationCompleted
            End If
            ' The string names the operation that InvokeAsync looks up on this proxy type. The
            ' array is matched to that operation's parameters by position, so its order must stay
            ' exactly as listed. For example, swapping BAC and nBAC would send each value under
            ' the other's element. userState travels untouched to the completion event and is also
            ' the key that CancelAsync uses to find this call.
            Me.InvokeAsync("KioskUploadData", New Object() {email, pwd, nDeviceID, file, nSubjectid, nSTKiosk, TestDate, bUsedFingerPrint, bUsedBreathalyzer, bEvidentiary, BAC, nBAC, bUsedWatch, SampleCount, StartDate, StartTime, SerialNumber, UnitID, bConfigured, content, message, strResult}, Me.KioskUploadDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class posts this through the AsyncOperation it created when the call started.
        ''' It therefore runs on the synchronization context that was current when
        ''' KioskUploadDataAsync was called, such as a forms UI thread.
        ''' </summary>
        Private Sub OnKioskUploadDataOperationCompleted(ByVal arg As Object)
            ' KioskUploadDataCompletedEvent is the hidden backing field VB creates for the event.
            ' It is Nothing while no handler is attached, and then the reply is dropped without
            ' being examined.
            If (Not (Me.KioskUploadDataCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs, so the cast
                ' matches the object actually passed in.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed one-for-one into the typed
                ' args; no reply value is read or converted here, only later in that class's
                ' getters.
                RaiseEvent KioskUploadDataCompleted(Me, New KioskUploadDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending call started with this same
            ' userState object. That call then completes with Cancelled set, so its typed getters
            ' throw instead of returning values.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty return False here before they reach New Uri, which would
            ' throw for them.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed address, so any other
            ' url must be absolute.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit one from the URL, or else the scheme's default (80 for http,
            ' 443 for https). So a URL without an explicit port never passes this test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply of the Upload operation; only slot 0, the String return value, is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these args. The base constructor stores the
        ''' error, the cancel flag and the caller's userState, which RaiseExceptionIfNecessary and
        ''' UserState later expose.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as given and read lazily, one slot per getter call.
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
                ' cancelled. If the call failed, it throws TargetInvocationException wrapping
                ' Error. So the cast below only runs for a call that succeeded.
                Me.RaiseExceptionIfNecessary
                ' Under Option Strict Off, CType converts at run time; a Nothing slot yields
                ' Nothing, and a non-string element is converted to its text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidateSubjectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply slots are: 0 the Boolean result, 1 nSubjectID, 2 Subject, 3 FirstName, 4 LastName,
        ''' 5 bInactive, 6 nSTKiosk, 7 bfinger. The array must hold all eight elements, or the
        ''' higher getters throw IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType turns a Nothing slot into False, so an empty element reads as a negative
                ' answer rather than an error.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting Nothing to Integer gives 0, so a 0 here can mean either an actual
                ' zero or an empty slot.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property Subject() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Each getter runs the error check on its own. So reading Subject after a failed
                ' call throws even if Result was never read.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property FirstName() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3 sits between Subject and LastName. Because both neighbours are also
                ' Strings, an index mistake here would go unnoticed rather than fail at
                ' conversion.
                Return CType(Me.results(3),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property LastName() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property bInactive() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 5 is a Boolean. Pointing this getter at a String slot holding text such as
                ' "yes" would raise InvalidCastException at read time.
                Return CType(Me.results(5),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nSTKiosk() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 6 is converted to Integer. A numeric string such as "3" would convert to 3
                ' under Option Strict Off, while non-numeric text throws InvalidCastException.
                Return CType(Me.results(6),Integer)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property bfinger() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Highest index in this class; this getter is the first to fail if the reply array
                ' is shorter than eight elements.
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class isEnrolledSTKioskCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four Boolean slots: 0 the result, then bFinger, bImage and bVoice at indexes 1 to 3.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' False is returned both for a real False and for a Nothing slot, since CType maps
                ' Nothing to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property bFinger() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property bImage() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property bVoice() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 3 is the last slot. A shorter array makes only this getter throw
                ' IndexOutOfRangeException, while the lower getters keep working.
                Return CType(Me.results(3),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One String slot holding the Validate operation's return value; no output parameters
        ''' follow it.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing return value comes back as Nothing, so callers must test for Nothing
                ' before using string members on it.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidateCustomerIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One Integer slot holding the ValidateCustomerID return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to 0. A String element such as "12" would become 12 here, but
                ' non-numeric text throws InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDefaultEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One Boolean slot for the UpdateDefaultEmail reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The cancel and error check comes first, so False here always reflects a
                ' completed call, never a failed one.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDefaultEmail2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as UpdateDefaultEmailCompletedEventArgs. It is a separate type so each
        ''' operation's completion event stays individually typed.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BatteryLowCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One String slot carrying the BatteryLow return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BatteryLowCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One Boolean slot for the BatteryLowCheck reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BatteryLowCheckSTHomeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single Boolean layout as BatteryLowCheckCompletedEventArgs, but for the STHome
        ''' variant of that check.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SmartBandCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One String slot carrying the SmartBand return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PollResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two String slots: 0 the result and 1 nResultCode. Unlike in
        ''' STPollResultCompletedEventArgs, nResultCode here is a String, so shared handling code
        ''' must not treat both as Integer.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nResultCode() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The code is returned as text, unparsed. Callers that compare it numerically must
                ' convert it themselves and handle Nothing.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STPollResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Seven slots: 0 Result, 1 nResultCode, 2 bPass, 3 bAutoDirty, 4 bFirstDirty, 5 Receipt, 6
        ''' Useremail.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nResultCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Here the code is converted to Integer, so an empty slot reads as 0. Test Result
                ' or Error rather than relying on a 0 code to mean success.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slots 2 to 4 are consecutive Booleans. A misplaced index among them would
                ' silently return the wrong flag instead of failing.
                Return CType(Me.results(2),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property bAutoDirty() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property bFirstDirty() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property Receipt() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Receipt and Useremail, at slots 5 and 6, are both Strings and may be Nothing
                ' when the reply leaves them empty.
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property Useremail() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Last slot; an array of fewer than seven elements makes this getter throw
                ' IndexOutOfRangeException.
                Return CType(Me.results(6),String)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two String slots. Slot 0 is the operation's return value, and slot 1 is the value sent
        ''' back for its strResult parameter, which is distinct from Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property strResult() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the first output-parameter position, right after the return value at
                ' index 0.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDataSTHomeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-String layout as UploadDataCompletedEventArgs, for the STHome upload operation.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property strResult() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is the success flag and slot 1 is nDeviceID. The ID converts to 0 when its slot
        ''' is Nothing, so check Result before trusting it.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nDeviceID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer conversion of slot 1 throws InvalidCastException for non-numeric text
                ' rather than returning 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddDevice2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same Boolean-plus-nDeviceID layout as AddDeviceCompletedEventArgs, for the AddDevice2
        ''' operation.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nDeviceID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddKioskDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-slot layout again, for the AddKioskDevice operation; nDeviceID is read from
        ''' index 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nDeviceID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ChangeLORVOVIAPwdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One Boolean slot reporting the outcome of the password change.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidateLORVOVIAPwdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One Boolean slot reporting the outcome of the password validation. A cancelled or failed
        ''' call throws from Result rather than reading as False.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddSTHomeAssignmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One Boolean slot for AddSTHomeAssignment; the numbered variants that follow share this
        ''' exact layout.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddSTHomeAssignment2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean result of AddSTHomeAssignment2, read from slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddSTHomeAssignment3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean result of AddSTHomeAssignment3, read from slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ModifySTHomeAssignmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One Boolean slot for ModifySTHomeAssignment; the 2 and 3 variants below use the same
        ''' single-slot layout.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ModifySTHomeAssignment2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean result of ModifySTHomeAssignment2, read from slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ModifySTHomeAssignment3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean result of ModifySTHomeAssignment3, read from slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteSTHomeAssignmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One Boolean slot for DeleteSTHomeAssignment.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteSTHomeAssignment2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean result of DeleteSTHomeAssignment2, read from slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSTHomeAssignmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Six slots: 0 Result, 1 nSubjectID, 2 nSchedule, 3 nTime, 4 Assigned, 5 SubjectID.
        ''' nSubjectID and SubjectID are separate values of different types at different indexes.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<comentarios/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer conversion of slot 1; an empty slot reads as 0, which cannot be told
                ' apart from a real zero.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Integer)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property nTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' nTime at slot 3 is converted to Integer like nSchedule before it. A String
                ' element such as "30" would become 30 here.
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property Assigned() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),String)
            End Get
        End Property
        
        '''<comentarios/>
        Public ReadOnly Property SubjectID() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 5 is returned as a String, not as the Integer that nSubjectID gives from
                ' slot 1.
                Return CType(Me.results(5),String)
            End Get
        End Property
    End Class
    
End Namespace
