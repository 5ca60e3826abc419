' Wraps the outcome of asynchronous web service calls so that completion handlers can read typed
' values out of an untyped object array. Each class takes the array of returned values, plus the
' error, the cancelled flag and the user state, from the code that raises the completion event. It
' passes the last three to AsyncCompletedEventArgs and keeps the array. Every property first calls
' RaiseExceptionIfNecessary, so a failed or cancelled call surfaces as an exception, and then
' converts one fixed array slot to its declared type. Slot 0 is always read as the Boolean Result
' and the other slots are matched to properties by position alone, so the order in which the
' creator fills the array is the whole contract between the two sides.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    ''' <summary>
    ''' Carries the twenty results of the STHomeInit7 call in slots 0 through 19. The debugger steps
    ''' over these members instead of into them, and the designer category keeps the class out of
    ''' visual designers.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit7CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the returned values in the order the properties below read them. It is set once in
        ''' the constructor and never reassigned, and no member checks its length before indexing.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend restricts construction to code in the same assembly, so handlers only ever
        ''' receive instances and cannot build their own.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception, cancelled flag and user state;
            ' RaiseExceptionIfNecessary later decides from these whether any property may read the
            ' array.
            MyBase.New(exception, cancelled, userState)
            ' Stores the caller's array reference itself, not a copy, so any later change the
            ' creator makes to that array shows through every property.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before the array is touched: a TargetInvocationException wrapping the
                ' error if the call failed, or an InvalidOperationException if it was cancelled,
                ' so on those paths no property reads a slot whatever the array holds.
                Me.RaiseExceptionIfNecessary
                ' CType uses Visual Basic conversion rather than a plain unbox: a Nothing slot
                ' reads as False, and a slot holding a convertible value such as the string "True"
                ' is converted instead of rejected.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' For Integer slots a Nothing value reads as 0, so a caller cannot tell a missing
                ' value from a real zero; a non-numeric string in the slot throws
                ' InvalidCastException.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' String slots pass Nothing through unchanged, so handlers must expect Nothing as
                ' well as empty text.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3, another Integer read that turns Nothing into 0.
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 5 is read as a String with no parsing, so whatever text the array holds
                ' reaches the caller exactly as stored.
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 7, the first Boolean after slot 0; the slots between are Integer and String
                ' values, so shifting any index here would cast the wrong kind of value.
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 8; the UploaderInit2 and UploaderInit3 classes below read a property of the
                ' same name from slot 5, so the index belongs to the class, not to the name.
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(9),String)
            End Get
        End Property
        
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(10),Integer)
            End Get
        End Property
        
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(11),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 12 is returned as stored; nothing here compares it against the other slots.
                Return CType(Me.results(12),Integer)
            End Get
        End Property
        
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' DataSet slots are cast without conversion: Nothing stays Nothing, and an object
                ' of any other type throws InvalidCastException. The caller gets the same DataSet
                ' instance the array holds, so edits to it affect every later read of this
                ' property.
                Return CType(Me.results(13),System.Data.DataSet)
            End Get
        End Property
        
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 14, the second DataSet, with the same pass-through rules as slot 13.
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property
        
        Public ReadOnly Property nCustomerid() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 15, an Integer that reads as 0 when the slot is Nothing.
                Return CType(Me.results(15),Integer)
            End Get
        End Property
        
        Public ReadOnly Property bForce() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(16),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bImmediateBAC() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 17, a Boolean that reads as False when the slot is Nothing.
                Return CType(Me.results(17),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property b2Hr() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(18),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nlogs() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 19 is the highest this class reads, so a 20-element array serves every
                ' property; with a shorter array, only reads of the missing slots throw
                ' IndexOutOfRangeException, after the error check has passed.
                Return CType(Me.results(19),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads slots 0 to 19 exactly as STHomeInit7CompletedEventArgs does and adds four more at 20
    ''' to 23. Code written against the smaller class therefore finds the same data at the same
    ''' positions here, but this class needs a results array of at least 24 elements.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit8CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same role as in the other classes: written once by the constructor, then only read by
        ''' index.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The exception and cancelled flag kept by the base class gate every property below.
            MyBase.New(exception, cancelled, userState)
            ' The array is shared with the caller, not copied.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' The error check comes before the index so a failed call reports its own
                ' exception rather than an indexing fault.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(9),String)
            End Get
        End Property
        
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(10),Integer)
            End Get
        End Property
        
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(11),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(12),Integer)
            End Get
        End Property
        
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(13),System.Data.DataSet)
            End Get
        End Property
        
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property
        
        Public ReadOnly Property nCustomerid() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(15),Integer)
            End Get
        End Property
        
        Public ReadOnly Property bForce() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(16),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bImmediateBAC() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(17),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property b2Hr() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(18),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nlogs() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(19),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Tag() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 20, the first slot beyond the STHomeInit7 layout. This Tag is separate from
                ' the base UserState, which comes from the constructor's userState argument and
                ' not from the array.
                Return CType(Me.results(20),String)
            End Get
        End Property
        
        Public ReadOnly Property nMBRandomUA() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 21, an Integer that reads as 0 when the slot is Nothing.
                Return CType(Me.results(21),Integer)
            End Get
        End Property
        
        Public ReadOnly Property nMBRandomdays() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 22; like the other Integer slots, Nothing here is indistinguishable from 0.
                Return CType(Me.results(22),Integer)
            End Get
        End Property
        
        Public ReadOnly Property bMBNoSched() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 23 is the last one read, so 24 elements are enough for this class;
                ' UploaderInit3CompletedEventArgs reads a property of the same name from slot 6.
                Return CType(Me.results(23),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Repeats the STHomeInit8 layout for slots 0 to 23 and adds bSilentTest at slot 24, so it
    ''' needs 25 elements. For example, a 24-element array still serves every property except
    ''' bSilentTest, whose read throws IndexOutOfRangeException once the error check has passed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit9CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Written only by the constructor; the twenty-five properties index into it directly.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error state that RaiseExceptionIfNecessary tests before
            ' each read.
            MyBase.New(exception, cancelled, userState)
            ' Same array reference as the caller's, shared and not copied.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' A cancelled call throws here even if the array was filled, because the check
                ' does not look at the array at all.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(9),String)
            End Get
        End Property
        
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(10),Integer)
            End Get
        End Property
        
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(11),Integer)
            End Get
        End Property
        
        Public ReadOnly Property CheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(12),Integer)
            End Get
        End Property
        
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(13),System.Data.DataSet)
            End Get
        End Property
        
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property
        
        Public ReadOnly Property nCustomerid() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(15),Integer)
            End Get
        End Property
        
        Public ReadOnly Property bForce() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(16),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bImmediateBAC() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(17),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property b2Hr() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(18),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nlogs() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(19),Integer)
            End Get
        End Property
        
        Public ReadOnly Property Tag() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 20 carries Tag, exactly as in STHomeInit8CompletedEventArgs.
                Return CType(Me.results(20),String)
            End Get
        End Property
        
        Public ReadOnly Property nMBRandomUA() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(21),Integer)
            End Get
        End Property
        
        Public ReadOnly Property nMBRandomdays() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(22),Integer)
            End Get
        End Property
        
        Public ReadOnly Property bMBNoSched() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(23),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bSilentTest() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 24, present only in this class; a Nothing slot reads as False.
                Return CType(Me.results(24),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads four Boolean slots: Result at 0 and three flags at 1 to 3. It has its own layout,
    ''' apart from the STHome classes, which use slot 1 for an Integer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploaderInitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Written once by the constructor and read by index only.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in the same assembly can create these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array itself, so later changes to it are visible here.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bUAMissed() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1, a Boolean in this layout, reading as False when the slot is Nothing.
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bUAFirst() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bNoEmail() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3 is the last one read, so a four-element array covers the class.
                Return CType(Me.results(3),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Extends the UploaderInit layout: slots 0 to 3 are read as before, with bUAMissedSTHome at 4
    ''' and nWindowMinutes at 5, so six elements are needed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploaderInit2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The error, cancel flag and user state go to the base class; the array stays here.
        ''' </summary>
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
        
        Public ReadOnly Property bUAMissed() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bUAFirst() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bNoEmail() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bUAMissedSTHome() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 4, the first slot beyond the UploaderInit layout.
                Return CType(Me.results(4),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 5 here, against slot 8 in the STHome classes, because each class follows
                ' its own order; a Nothing slot reads as 0.
                Return CType(Me.results(5),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Keeps the UploaderInit2 layout for slots 0 to 5 and adds bMBNoSched at slot 6, so seven
    ''' elements are needed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploaderInit3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Construction is limited to the same assembly, as in the other classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Array reference shared with the caller, not copied.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bUAMissed() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bUAFirst() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bNoEmail() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property bUAMissedSTHome() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),Integer)
            End Get
        End Property
        
        Public ReadOnly Property bMBNoSched() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 6, read as a Boolean that is False when the slot is Nothing.
                Return CType(Me.results(6),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads only slot 0, so a one-element array is enough and any further elements are never read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetUAMissedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the returned values; only its first element is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base class keeps the error and cancel state checked before the single read below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference is kept as given, with no length check.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' With an error or cancellation this throws before the array is indexed, so
                ' handlers see the call's own failure.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot converts to False, so a missing value reads the same as an
                ' explicit False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same single-slot shape as SetUAMissedCompletedEventArgs: only Result at slot 0 is read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetImmediateBACCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Error, cancel flag and user state go to the base class unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Converted with Visual Basic rules, so Nothing reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Another single-slot class; only slot 0 is read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSTHomeUAMissedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Only code in the same assembly can build these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' False here can mean either an explicit False or a Nothing slot, because CType
                ' does not tell them apart.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads only slot 0; a one-element results array is enough.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetMBNoSchedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class takes the error state used to block the read below.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The read happens only after RaiseExceptionIfNecessary returns without throwing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Single-slot result holder; only slot 0 is read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSTHomeWindowMinutesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, cancel flag and user state are stored by the base class, and the array here.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads only slot 0, like the other single-result classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetUAFirstCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Construction is limited to the same assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The error check runs first, so a failed call throws a TargetInvocationException
                ' instead of returning False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Single-slot class whose only property reads slot 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetNoEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The base class keeps the state that RaiseExceptionIfNecessary tests.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 converted to Boolean; Nothing reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads Result at slot 0 and nHolidayID at slot 1, so a two-element array is needed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddHolidayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores error, cancel flag and user state in the base class and keeps the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Result and nHolidayID are read independently, so nHolidayID can still be read
                ' when Result is False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property nHolidayID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' If slot 1 is Nothing, nHolidayID reads 0 rather than failing, so a zero id
                ' cannot be told from a missing one.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads Result at slot 0 and a DataSet at slot 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPresetsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Construction is limited to the same assembly.
        ''' </summary>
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
        
        Public ReadOnly Property dsData() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Cast without conversion: a Nothing slot returns Nothing, so handlers must check
                ' before using the DataSet, and each read returns the same shared instance.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Single-slot class; only Result at slot 0 is read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteHolidayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The base class receives the error and cancel state that guard the read below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A cancelled call throws InvalidOperationException here rather than returning
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads only slot 0, like DeleteHolidayCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateHolidayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array reference is kept as given, with no copy or length check.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 converts to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same two-slot shape as GetPresetsCompletedEventArgs: a Boolean at 0 and a DataSet at 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHolidaysForCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Error, cancel flag and user state go to the base class.
        ''' </summary>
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
        
        Public ReadOnly Property dsData() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' A non-DataSet object in slot 1 throws InvalidCastException; Nothing is returned
                ' as Nothing.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same two-slot shape as GetHolidaysForCustomerCompletedEventArgs, with the DataSet at slot 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHolidaysForCustomerSTHomeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Construction is limited to the same assembly.
        ''' </summary>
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
        
        Public ReadOnly Property dsData() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet held in the array, so changes made through one read are seen
                ' by the next.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reads Result at slot 0 and the Definitions DataSet at slot 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetClassificationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The base class keeps the error state that blocks every read when the call failed or was
        ''' cancelled.
        ''' </summary>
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
        
        Public ReadOnly Property Definitions() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is returned by reference without conversion; Nothing passes through and
                ' any other type throws InvalidCastException.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class
    
End Namespace
