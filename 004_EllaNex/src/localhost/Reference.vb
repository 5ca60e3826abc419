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
    ''' Completion data for STHomeInit6, with 21 slots numbered 0 to 20. Each property reads one
    ''' fixed slot, so the positions are the contract with whatever fills results, and adding,
    ''' removing or reordering a property means changing that filler to match. DebuggerStepThrough
    ''' makes the debugger step over these getters, so an exception thrown inside one shows up at
    ''' the calling line.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit6CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can build these args. Index 0 holds the call's
        ''' Boolean result and the later indices hold the other returned values, each at the
        ''' position its getter hard-codes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference, not copied, and each getter indexes it directly. An
            ' array shorter than the highest index read throws IndexOutOfRangeException on that
            ' read. A Nothing array throws NullReferenceException on any read that gets past
            ' RaiseExceptionIfNecessary.
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                ' Every getter calls RaiseExceptionIfNecessary first. If the call failed it throws
                ' a TargetInvocationException wrapping Error, and if the call was cancelled it
                ' throws InvalidOperationException. Handlers must therefore test Error and
                ' Cancelled before reading any property, the plain flags included.
                Me.RaiseExceptionIfNecessary
                ' CType from Object goes through the VB runtime conversion. A Nothing slot reads
                ' as False here, and as 0 in the Integer getters, rather than throwing. A slot
                ' holding a value that cannot be converted throws InvalidCastException.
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
                ' String slots are returned as stored, and Nothing passes through CType unchanged.
                ' Callers of CurrentSubject, CurrentLastUpload, CurrentUnitID and CurrentTimeZone
                ' must allow for Nothing.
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

        Public ReadOnly Property FCheckSum() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 13 exists only in this class. Because of it, dsFR through nlogs sit one
                ' index higher here than in STHomeInit7, 8 and 9, so indices must not be copied
                ' between these classes.
                Return CType(Me.results(13),Integer)
            End Get
        End Property

        Public ReadOnly Property dsFR() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' This returns the stored DataSet itself, not a copy. Changes one reader makes are
                ' seen by every later read of dsFR, and the value may be Nothing.
                Return CType(Me.results(14),System.Data.DataSet)
            End Get
        End Property

        Public ReadOnly Property dsWHB() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' This is index 15 here but 14 in STHomeInit7 to 9.
                Return CType(Me.results(15),System.Data.DataSet)
            End Get
        End Property

        Public ReadOnly Property nCustomerid() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(16),Integer)
            End Get
        End Property

        Public ReadOnly Property bForce() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(17),Boolean)
            End Get
        End Property

        Public ReadOnly Property bImmediateBAC() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(18),Boolean)
            End Get
        End Property

        Public ReadOnly Property b2Hr() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(19),Boolean)
            End Get
        End Property

        Public ReadOnly Property nlogs() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Last slot of this class, at index 20. STHomeInit8 and 9 put Tag in that index
                ' instead.
                Return CType(Me.results(20),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for STHomeInit7, with 20 slots numbered 0 to 19. It has the same fields as
    ''' STHomeInit6 without FCheckSum.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit7CompletedEventArgs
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

        ''' <summary>
        ''' This is index 13 here but 14 in STHomeInit6. This class has no FCheckSum slot, so every
        ''' later index is one lower.
        ''' </summary>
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
    End Class

    ''' <summary>
    ''' Completion data for STHomeInit8. Slots 0 to 19 follow the STHomeInit7 layout, and Tag,
    ''' nMBRandomUA, nMBRandomdays and bMBNoSched follow in slots 20 to 23.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit8CompletedEventArgs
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

        ''' <summary>
        ''' Slot 20 holds a String here, while STHomeInit6 keeps the Integer nlogs there. The same
        ''' index means different data in each class.
        ''' </summary>
        Public ReadOnly Property Tag() As String
            Get
                Me.RaiseExceptionIfNecessary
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

        ''' <summary>
        ''' This is slot 23 here, but slot 6 in UploaderInit3.
        ''' </summary>
        Public ReadOnly Property bMBNoSched() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(23),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for STHomeInit9. It uses the STHomeInit8 layout in slots 0 to 23 and adds
    ''' bSilentTest in slot 24.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class STHomeInit9CompletedEventArgs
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
                Return CType(Me.results(24),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for UploaderInit, with four Boolean slots numbered 0 to 3. A Nothing slot
    ''' reads as False, which cannot be told apart from a returned False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploaderInitCompletedEventArgs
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
    End Class

    ''' <summary>
    ''' Slots 0 to 3 follow the UploaderInit layout, with bUAMissedSTHome at 4 and nWindowMinutes at
    ''' 5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploaderInit2CompletedEventArgs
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
                ' nWindowMinutes is slot 5 here but slot 8 in the STHomeInit classes, so each
                ' class's own index must be used.
                Return CType(Me.results(5),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Slots 0 to 5 follow the UploaderInit2 layout, with bMBNoSched added at 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploaderInit3CompletedEventArgs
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
                Return CType(Me.results(6),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for a call that returns a single Boolean in slot 0. A Nothing result reads
    ''' as False, the same as a returned False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetUAMissedCompletedEventArgs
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
    ''' Same one-slot layout as SetUAMissedCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetImmediateBACCompletedEventArgs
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
    ''' Same one-slot layout as SetUAMissedCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSTHomeUAMissedCompletedEventArgs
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
    ''' Same one-slot layout as SetUAMissedCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetMBNoSchedCompletedEventArgs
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
    ''' Same one-slot layout as SetUAMissedCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSTHomeWindowMinutesCompletedEventArgs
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
    ''' Same one-slot layout as SetUAMissedCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetUAFirstCompletedEventArgs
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
    ''' Same one-slot layout as SetUAMissedCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetNoEmailCompletedEventArgs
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
    ''' Slot 0 is the Boolean result and slot 1 is nHolidayID. Both go through
    ''' RaiseExceptionIfNecessary, so after a failed call reading nHolidayID throws too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddHolidayCompletedEventArgs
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

        Public ReadOnly Property nHolidayID() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot and a returned 0 both read as 0. A zero here does not by itself
                ' show that an id was returned.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Slot 0 is the Boolean result and slot 1 is the DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPresetsCompletedEventArgs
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

        Public ReadOnly Property dsData() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' The stored DataSet is returned directly, not copied, and may be Nothing. Check
                ' it before reading its Tables.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
    End Class
End Namespace
