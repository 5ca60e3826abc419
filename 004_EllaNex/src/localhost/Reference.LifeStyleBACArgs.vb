' Wraps the results of asynchronous web-service calls so that completion handlers can read them as
' typed values. Each class inherits AsyncCompletedEventArgs. Each keeps the raw Object array
' passed to its Friend constructor and exposes read-only properties. Each property reads one fixed
' slot of that array and converts it with CType. Every getter first calls
' RaiseExceptionIfNecessary, so reading any value after a failed or cancelled call throws instead
' of returning data. Slot 0 always backs Result, and later slots back the extra named values in
' the order the properties appear.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost

    ''' <summary>
    ''' Holds the outcome of the GetCOC call: a Boolean in slot 0 and two byte arrays in slots 1 and
    ''' 2. DebuggerStepThrough makes the debugger step over these members rather than into them.
    ''' DesignerCategory("code") makes Visual Studio open the class in the code editor instead of a
    ''' designer surface.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetCOCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values in positional order. Nothing checks the array's length or element types here,
        ''' so a mismatch shows up only when a getter indexes or converts a slot.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can build one. The array must hold at least three
        ''' elements, in slot order, for every getter below to succeed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class records the error, the cancelled flag and the caller's state object.
            ' Error, Cancelled and UserState report these, and RaiseExceptionIfNecessary decides
            ' from them whether to throw.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference itself, so any later change to that same array by another
            ' holder shows through the getters.
            Me.results = results
        End Sub

        ''' <summary>
        ''' The call's own return value. Reading it throws if the operation failed or was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If Error is set, this throws a TargetInvocationException that wraps the error.
                ' Otherwise, if Cancelled is True, it throws InvalidOperationException. Only a
                ' clean completion reaches the Return.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean uses the runtime conversion helpers. A Boolean
                ' returns unchanged, Nothing yields False, a string such as "True" is parsed, a
                ' nonzero number gives True, and anything unconvertible throws
                ' InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' First byte-array value. The getter never looks at Result, so it is returned even when
        ''' Result is False.
        ''' </summary>
        Public ReadOnly Property COC() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Byte() is a reference type, so CType only checks the element's runtime type. A
                ' byte array comes back as the same instance, Nothing comes back as Nothing, and
                ' any other type throws InvalidCastException.
                Return CType(Me.results(1),Byte())
            End Get
        End Property

        ''' <summary>
        ''' Second byte-array value, read from the highest slot this class uses.
        ''' </summary>
        Public ReadOnly Property Label() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2. With a two-element array, Result and COC still work, but this getter
                ' throws IndexOutOfRangeException.
                Return CType(Me.results(2),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same three-slot layout as the GetCOC arguments, a Boolean followed by two byte arrays, for
    ''' the CreateCOC operation's completion event.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class CreateCOCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Must contain at least three elements in slot order. It is read by index on every
        ''' property access.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Visible only inside the assembly. A Nothing array is accepted here, but every getter
        ''' would then fail with NullReferenceException once the error and cancel checks pass.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes error, cancel flag and state up, so the getters' guard can throw before any
            ' slot is read.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the reference, not a snapshot, of the array.
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of CreateCOC. It is independent of the two byte arrays, which are readable
        ''' even when it is False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 reads as False here, so a missing value cannot be told apart
                ' from a real False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        Public ReadOnly Property COC() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference check only. The returned array is the stored instance, so editing its
                ' bytes changes what a later read of COC returns.
                Return CType(Me.results(1),Byte())
            End Get
        End Property

        Public ReadOnly Property Label() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Needs index 2 to exist. A shorter array throws IndexOutOfRangeException only
                ' from this getter.
                Return CType(Me.results(2),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for DeleteLifeStyle: one Boolean in slot 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class DeleteLifeStyleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Only element 0 is ever read, so extra elements are ignored.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' An empty array passes construction, and Result then throws IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the error and cancel state that the Result getter checks before indexing.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean return of DeleteLifeStyle, guarded like every other getter in the file.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Converted through the Boolean helpers. For example, an Integer 1 in the slot
                ' would read as True and 0 as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for AddLifeStyle, whose return value is an Integer rather than a
    ''' Boolean.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class AddLifeStyleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 is expected to carry a value convertible to Integer.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer return of AddLifeStyle.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' A failed or cancelled call throws here, so the Integer is never read as 0 in
                ' place of an error.
                Me.RaiseExceptionIfNecessary
                ' CType to Integer: Nothing gives 0, a string such as "42" is parsed to 42, and a
                ' Double is rounded to even (2.5 becomes 2, 3.5 becomes 4). A value beyond Integer
                ' range throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for AddLifeStyleFR, with the same Integer slot 0 as the AddLifeStyle
    ''' arguments.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class AddLifeStyleFRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor. The array must hold at least one element.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer return value.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Same Integer conversion rules as AddLifeStyle's Result: Nothing becomes 0 and
                ' out-of-range values throw OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the GetLifeStyles outcome: a Boolean in slot 0 and two DataSet objects in slots 1 and
    ''' 2.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetLifeStylesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs three elements: the Boolean, then the two DataSet values.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Assembly-only constructor. The array's order must match slots 0, 1 and 2 as read below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of GetLifeStyles. The getters never consult it, so dsWHB and dsFR are
        ''' returned whatever it holds.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 1.
        ''' </summary>
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to DataSet only checks the runtime type. Repeated reads return the same
                ' DataSet instance, so edits made through one read are seen by the next.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 2.
        ''' </summary>
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing, and a non-DataSet element throws
                ' InvalidCastException.
                Return CType(Me.results(2),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same first three slots as the GetLifeStyles arguments, plus a fourth Boolean in slot 3.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetLifeStyles2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Must hold four elements. Index 3 is the highest read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor. An array sized for the three-slot GetLifeStyles layout would leave
        ''' bImmediateBAC failing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of GetLifeStyles2.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 1. It is returned whether Result is True or False.
        ''' </summary>
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference-type check, with no copy made.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 2.
        ''' </summary>
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing if slot 2 is Nothing.
                Return CType(Me.results(2),System.Data.DataSet)
            End Get
        End Property

        ''' <summary>
        ''' Extra Boolean held in slot 3.
        ''' </summary>
        Public ReadOnly Property bImmediateBAC() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' With only three elements supplied, this throws IndexOutOfRangeException while
                ' the other three getters still work.
                Return CType(Me.results(3),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for IsEnrolled.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class IsEnrolledCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor. It needs one element.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean return of IsEnrolled.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Four-Boolean wrapper for IsEnrolled2: Result in slot 0, then bFinger, bImages and bVoice in
    ''' slots 1 to 3.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class IsEnrolled2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Must hold four elements, each convertible to Boolean.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Assembly-only constructor. Slot order must match the four getters.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of IsEnrolled2. It is read independently of the three flags that follow.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Flag from slot 1.
        ''' </summary>
        Public ReadOnly Property bFinger() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Converted by the Boolean helpers. The string "False" in this slot would read as
                ' False, not as True.
                Return CType(Me.results(1),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Flag from slot 2.
        ''' </summary>
        Public ReadOnly Property bImages() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException if slot 2 holds something that cannot convert to
                ' Boolean.
                Return CType(Me.results(2),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Flag from slot 3, the last slot read.
        ''' </summary>
        Public ReadOnly Property bVoice() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A three-element array makes only this getter throw IndexOutOfRangeException.
                Return CType(Me.results(3),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the GetVoiceEnrolled outcome: a Boolean in slot 0 and one DataSet in slot 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetVoiceEnrolledCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs two elements.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of GetVoiceEnrolled.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 1, returned regardless of Result.
        ''' </summary>
        Public ReadOnly Property ds() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Same DataSet instance on every read.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the BACTest outcome: two Booleans, Result in slot 0 and bPass in slot 1. BACTest1
    ''' through BACTest6 below use the same two-slot layout.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs two elements.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Assembly-only constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Call's return value. It is separate from bPass, and both are readable after a clean
        ''' completion whatever their values.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Second Boolean from slot 1.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A one-element array makes this getter throw IndexOutOfRangeException while
                ' Result still works.
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two-Boolean wrapper for BACTest1, with Result and bPass laid out as in BACTest.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs two elements.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest1.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 1 Boolean.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing here reads as False.
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two-Boolean wrapper for BACTest2, with the same layout as BACTest.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs two elements.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest2.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 1 Boolean.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two-Boolean wrapper for BACTest3, with the same layout as BACTest.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs two elements.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest3.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 1 Boolean.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two-Boolean wrapper for BACTest4, with the same layout as BACTest.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest4.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 1 Boolean.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two-Boolean wrapper for BACTest5, with the same layout as BACTest.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest5CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest5.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 1 Boolean.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two-Boolean wrapper for BACTest6, the last of the two-slot BACTest classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest6CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest6.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Slot 1 Boolean.
        ''' </summary>
        Public ReadOnly Property bPass() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Unlike BACTest through BACTest6, this wrapper for BACTest7 exposes only Result. Any later
    ''' elements in the array are never read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest7CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Only index 0 is read.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest7.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for BACTest8.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest8CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest8.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for BACTest9.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class BACTest9CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of BACTest9.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for CheckMissed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class CheckMissedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of CheckMissed. It throws when the call failed or was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for CheckMissed2.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class CheckMissed2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of CheckMissed2.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for AddFingerScan2.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class AddFingerScan2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean return of AddFingerScan2.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for AddVoiceTemplate, whose return value is an Integer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class AddVoiceTemplateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer return value.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer conversion: Nothing gives 0, and a Long above Integer.MaxValue throws
                ' OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for DeleteVoiceTemplates, also with an Integer return value.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class DeleteVoiceTemplatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer return value.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Same rules as AddVoiceTemplate's Result. A Double 1.5 here would read as 2 after
                ' round-to-even.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the GetAllPhrases outcome: a Boolean in slot 0 and a DataSet in slot 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetAllPhrasesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of GetAllPhrases.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 1. It is readable even when Result is False.
        ''' </summary>
        Public ReadOnly Property ds() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference check only. Nothing passes through as Nothing.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the GetVoiceEnrolledST outcome, with the same Boolean and DataSet layout as the
    ''' GetVoiceEnrolled arguments.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetVoiceEnrolledSTCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of GetVoiceEnrolledST.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 1.
        ''' </summary>
        Public ReadOnly Property ds() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the GetOfficers outcome: a Boolean in slot 0 and a DataSet named dsData in slot 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetOfficersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of GetOfficers.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 1.
        ''' </summary>
        Public ReadOnly Property dsData() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Each read returns the same stored instance.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the Get2HrBACOption outcome: a Boolean in slot 0 and an Integer n2hr in slot 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class Get2HrBACOptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs two elements. Slot 1 must convert to Integer.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of Get2HrBACOption. The getters do not tie n2hr to it.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Integer from slot 1.
        ''' </summary>
        Public ReadOnly Property n2hr() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing here reads as 0, the same as a stored zero. A string "7" would read as
                ' 7.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for Update2HrBACOption.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class Update2HrBACOptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean return of Update2HrBACOption.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for UpdateBACEmailOption.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class UpdateBACEmailOptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean return of UpdateBACEmailOption.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the GetBACEmailOption outcome: a Boolean in slot 0 and an Integer nBACEmail in slot 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetBACEmailOptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of GetBACEmailOption.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Integer from slot 1.
        ''' </summary>
        Public ReadOnly Property nBACEmail() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer conversion from Object. Values outside Integer range throw
                ' OverflowException.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for LoadSTHomeLogRequest.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class LoadSTHomeLogRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean return of LoadSTHomeLogRequest.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result-only wrapper for UpdateMissedEmailOption.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class UpdateMissedEmailOptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean return of UpdateMissedEmailOption.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the GetMissedEmailOption outcome: a Boolean in slot 0 and an Integer in slot 1. The
    ''' Integer is exposed under the same property name, nBACEmail, used by
    ''' GetBACEmailOptionCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategory("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Class GetMissedEmailOptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Return value of GetMissedEmailOption.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        ''' <summary>
        ''' Integer from slot 1 of this object's own array. It shares only its name with the
        ''' property on the GetBACEmailOption arguments.
        ''' </summary>
        Public ReadOnly Property nBACEmail() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Same guard and conversion as every Integer getter here: failed or cancelled
                ' calls throw first, and Nothing reads as 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class

End Namespace
