Imports System.Windows.Forms

Public Class frmWaitWatch

    Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.mresult = MsgBoxResult.Cancel
        ' Stop polling before closing so no later tick can run the callback or replace Cancel with
        ' Ok.
        Me.tmrPoll.Enabled = False
        Me.Close()
    End Sub

    ' Create a MsgBox-like set of properties that can be set by
    ' the outer code.
    Public Property Title() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property
    Public Property Prompt() As String
        Get
            Return Me.lblPrompt.Text
        End Get
        Set(ByVal Value As String)
            Me.lblPrompt.Text = Value
        End Set
    End Property

    ' Provide a property to hold a way to know the watch is ready.
    ' ("A callback to grab")
    Public Delegate Function ReadyCheck() As Boolean

    Dim ready As ReadyCheck

    Public Property CallBack() As ReadyCheck
        Get
            Return Me.ready
        End Get
        Set(ByVal Value As ReadyCheck)
            Me.ready = Value
        End Set
    End Property

    Dim mresult As MsgBoxResult

    Public Property Result() As MsgBoxResult
        Get
            Return Me.mresult
        End Get
        Set(ByVal Value As MsgBoxResult)
            Me.mresult = Value
        End Set
    End Property

    Dim lastCursor As Windows.Forms.Cursor

    Private Sub frmWaitWatch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Me.lastCursor
        Me.tmrPoll.Enabled = False
    End Sub

    Private Sub frmWaitWatch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set up for the polling to see if the watch is ready or not:

        Me.tmrPoll.Interval = 100
        ' 100 ms gives ten readiness checks per second.
        Me.tmrPoll.Enabled = True

        ' Saved here and put back on closing, whichever way the form closes.
        Me.lastCursor = Me.Cursor
        Me.Cursor = Cursors.AppStarting

    End Sub

    ''' <summary>
    ''' Runs on the UI thread each tick, so a slow callback freezes the dialog. CallBack must be set
    ''' before the form loads, as it is invoked without a check.
    ''' </summary>
    Private Sub tmrPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick
        ' Run the poll function.
        If Me.ready.Invoke() = True Then
            Me.mresult = MsgBoxResult.Ok
            Me.tmrPoll.Enabled = False
            Me.Close()
        End If
    End Sub

End Class
