' Wraps the outcome of asynchronous operations so that a completion handler can read each returned
' value as a typed property. Each class gets an object array of results, plus the error,
' cancellation flag and caller state, through its Friend constructor. It hands the last three to
' AsyncCompletedEventArgs and keeps the array. Each property first calls
' RaiseExceptionIfNecessary, so a failed or cancelled operation throws instead of handing back
' missing data, and then casts one fixed array slot to its declared type. The numbered variants of
' an operation repeat the earlier variant's slot layout and add new slots at the end, so slot
' positions must stay in step with whatever fills the array.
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
    
    ''' <summary>
    ''' DebuggerStepThroughAttribute makes the debugger step over these members instead of into
    ''' them, and DesignerCategoryAttribute("code") makes the designer open the class as code;
    ''' neither changes what runs. This class reads eight slots, 0 through 7, so the array it is
    ''' given needs at least eight elements for every getter to succeed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSTHomeAssignment2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Positional results read by every getter in this class: slot 0 is the Boolean outcome and
        ''' slots 1 to 7 are the other values. Nothing checks its length, so a shorter array makes
        ''' only the getters past its end throw IndexOutOfRangeException. A Nothing array makes
        ''' every getter throw NullReferenceException once the error check has passed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build one; other callers only receive
        ''' instances, in their completion handlers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class must get the exception and cancelled flag, because
            ' RaiseExceptionIfNecessary reads Error and Cancelled from there; passing Nothing and
            ' False lets every getter go on to the array.
            MyBase.New(exception, cancelled, userState)
            ' Array assignment keeps the caller's reference rather than a copy, so any later write
            ' into that array by its owner shows up in these getters.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' RaiseExceptionIfNecessary throws TargetInvocationException with the stored error
                ' as its inner exception when Error is set, or InvalidOperationException when
                ' Cancelled is True. A handler should test e.Error and e.Cancelled before touching
                ' any property, including this one.
                Me.RaiseExceptionIfNecessary
                ' CType from Object converts at run time: a Nothing slot gives False, a String
                ' "True" gives True, and a String such as "yes" throws InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer conversion of a boxed value: Nothing gives 0, a Double 2.5 rounds to
                ' even and gives 2 while 3.5 gives 4, and a value above Integer.MaxValue throws
                ' OverflowException.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2; read independently of nSubjectID, so the getters impose no relation
                ' between the two numbers.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3, converted the same way as slot 1, so a missing value reads as 0 and
                ' cannot be told apart from a real zero.
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Assigned() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' String conversion leaves a Nothing slot as Nothing rather than an empty string,
                ' and a boxed Integer 7 would come back as "7".
                Return CType(Me.results(4),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property SubjectID() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 5 is separate from the Integer in slot 1; nothing here checks that the text
                ' and the number describe the same subject.
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 6; like every getter, it repeats the error check and cast on each read
                ' rather than caching, so each read costs the same and sees the array as it is
                ' now.
                Return CType(Me.results(6),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 7 is the last one this class reads, which is why eight elements are the
                ' minimum for a full read.
                Return CType(Me.results(7),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSTHomeAssignment3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same slot layout as GetSTHomeAssignment2CompletedEventArgs for slots 0 to 7, with a
        ''' Boolean added at slot 8, so this array needs nine elements.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only inside the assembly; the caller decides the array contents, this class only
        ''' reads them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' A Nothing array is accepted here without complaint; the failure surfaces only when a
            ' getter indexes it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 can be read on its own; an array with a single element still serves this
                ' getter even though the others would throw.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slots 1 to 7 keep the order used by the Assignment2 arguments, so code that
                ' reads either class by position sees the same values at the same indices.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Assigned() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot comes back as Nothing here, so callers that concatenate or
                ' compare it need to allow for that.
                Return CType(Me.results(4),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property SubjectID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 7 is converted to Integer with the same rounding and overflow rules as the
                ' other Integer slots.
                Return CType(Me.results(7),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bSilentTest() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 8 exists only in this class; an eight-element array built for the
                ' Assignment2 layout would make this getter throw IndexOutOfRangeException while
                ' all the others still work.
                Return CType(Me.results(8),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSTDeviceListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two-slot layout: the Boolean outcome at 0 and a DataSet at 1.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only the assembly can construct this; handlers get the finished object.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Holds the same array object the caller built, including the DataSet instance inside
            ' it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The outcome flag is separate from the error check: a completed call with no
                ' error can still report False here.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsData() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to DataSet is a reference cast, not a conversion: a Nothing slot returns
                ' Nothing, an object of another type throws InvalidCastException, and the same
                ' DataSet instance is returned on every read, so changes made by one reader are
                ' seen by the next.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSTDeviceList2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-slot layout as GetSTDeviceListCompletedEventArgs; the classes are separate
        ''' types, so a handler written for one cannot take the other without its own code.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception, flag and state passed here decide whether any getter returns at all.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 as a Boolean; a boxed Integer 1 would convert to True and 0 to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsData() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 as a DataSet, returned as-is with no copy, so disposing or clearing it
                ' affects every later read.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Ten slots, 0 through 9; the numbered STHomeInit variants below keep these ten in the
        ''' same order and append further slots after them.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept whole; this class uses only the first ten elements and ignores any
            ' extras.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Read the outcome first: the later slots are read by position whatever its value,
                ' so a False outcome does not stop them from returning whatever the array holds.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 as an Integer, with slot 2 holding a String read on its own.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3; a value sent as the String "15" converts to 15, while non-numeric text
                ' throws InvalidCastException.
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 4, an Integer in the same conversion rules; a missing value reads as 0.
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 5 is returned as text with no parsing; any date or time format inside it is
                ' left to the reader.
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 6, also text; Nothing stays Nothing.
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 7 as a Boolean, converted the same way as slot 0.
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 8 is read as an Integer count with no range check; a negative or zero value
                ' comes through unchanged.
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 9 is the last slot of this base layout and is returned as text without
                ' interpretation.
                Return CType(Me.results(9),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slots 0 to 9 match STHomeInitCompletedEventArgs; slots 10 to 15 add two Integers, two
        ''' more Integers and two DataSets, so this array needs sixteen elements.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the reference; this class reads up to index 15.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Error and cancellation are checked again on every property, so even this first
                ' read throws for a failed call.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(9),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 10 begins the part this variant adds to the base ten-slot layout.
                Return CType(Me.results(10),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 11, an Integer read on its own.
                Return CType(Me.results(11),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 12 is only converted and returned; nothing in this class compares it with
                ' any other value or recomputes it.
                Return CType(Me.results(12),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property FCheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 13, likewise returned without any check against slot 12 or the DataSets.
                Return CType(Me.results(13),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 14 as a DataSet by reference cast; a Nothing slot returns Nothing rather
                ' than an empty DataSet.
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 15 is the last slot of this variant, the second DataSet, returned as the
                ' same instance on each read.
                Return CType(Me.results(15),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same sixteen slots as STHomeInit2CompletedEventArgs, plus an Integer at slot 16, so the
        ''' array needs seventeen elements.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Any array of fewer than seventeen elements still constructs; only the getters past
            ' its end fail.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 outcome, converted from whatever boxed value the array holds there.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 8 is kept in the same place across every STHomeInit variant, so handlers
                ' that read it work with each of them.
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(9),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(10),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(11),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(12),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property FCheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(13),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 14 DataSet; an object of any other type in this slot throws
                ' InvalidCastException.
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(15),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nCustomerid() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 16 is the first slot this variant adds; a sixteen-element array built for
                ' the Init2 layout makes only this getter fail.
                Return CType(Me.results(16),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Seventeen slots as in STHomeInit3CompletedEventArgs, plus a Boolean at slot 17, for
        ''' eighteen in all.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference is kept as given; the class neither copies nor checks the array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0, read after the error and cancellation check like every other property.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(9),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(10),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(11),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(12),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property FCheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(13),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(15),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nCustomerid() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 16, unchanged in position from the Init3 layout.
                Return CType(Me.results(16),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForce() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 17 is the slot added here; a Nothing value reads as False, the same as an
                ' explicit False.
                Return CType(Me.results(17),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit5CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Eighteen slots as in STHomeInit4CompletedEventArgs, plus a Boolean at slot 18, so
        ''' nineteen elements are needed.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Only the assembly builds this; the array's order is fixed by whoever fills it and
            ' must match the indices below.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The Boolean outcome, independent of the Error and Cancelled checks from the base
                ' class.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(9),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(10),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(11),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(12),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property FCheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(13),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(15),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nCustomerid() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(16),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForce() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 17 keeps its Init4 position, so the shared slots stay interchangeable
                ' between the two variants.
                Return CType(Me.results(17),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bImmediateBAC() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 18 is the added value; with an eighteen-element array only this getter
                ' throws.
                Return CType(Me.results(18),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit6CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Nineteen slots as in STHomeInit5CompletedEventArgs, plus a Boolean at 19 and an Integer
        ''' at 20, so the array needs twenty-one elements.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Reference kept as passed; the highest index read is 20.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 outcome; like every getter here, it throws instead of returning if the
                ' operation failed or was cancelled.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubjectID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentSchedule() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTime() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentLastUpload() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentUnitID() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForceMissedUA() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(7),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nWindowMinutes() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CurrentTimeZone() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(9),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nMode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(10),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nType() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(11),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(12),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property FCheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(13),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(15),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nCustomerid() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(16),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bForce() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(17),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property bImmediateBAC() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 18, same position and type as in the Init5 layout.
                Return CType(Me.results(18),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property b2Hr() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 19, a Boolean added by this variant; Nothing reads as False.
                Return CType(Me.results(19),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property nlogs() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 20 is the last slot read in this file; it is an Integer with the same
                ' rounding and overflow rules, and a twenty-element array makes only this getter
                ' throw.
                Return CType(Me.results(20),Integer)
            End Get
        End Property
    End Class
    
End Namespace
