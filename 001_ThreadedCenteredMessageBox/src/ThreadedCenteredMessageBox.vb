' Shows a modal wait dialog over an owner form and returns how it closed. ShowMessageBox wraps its
' arguments in MsgParameters and passes them to ShowMessage, which copies the title, prompt and
' ready callback onto a new frmWaitWatch, shows it modally and then disposes it.
Imports System.Windows.Forms

Public Class ThreadedCenteredMessageBox

    Public Class MsgParameters
        Public prompt As String
        Public style As MsgBoxStyle
        Public title As String
        Public ready As frmWaitWatch.ReadyCheck
        Sub New(ByRef prompt As String, ByVal style As MsgBoxStyle, ByRef title As String, ByVal ready As frmWaitWatch.ReadyCheck)
            Me.prompt = prompt
            Me.style = style
            Me.title = title
            Me.ready = ready
        End Sub
    End Class

    Private mOwner As Form

    ''' <summary>
    ''' The owner must be a Form or Nothing; any other object makes CType throw
    ''' InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal owner As Object)
        Me.mOwner = CType(owner, Form)
    End Sub

    Public Function ShowMessage(ByVal params As Object) As MsgBoxResult
        Dim frm As frmWaitWatch
        Dim msgParams As MsgParameters = CType(params, MsgParameters)
        frm = New frmWaitWatch()
        frm.Title = msgParams.title
        frm.Prompt = msgParams.prompt
        frm.CallBack = msgParams.ready
        ' Presetting Ok means any close other than the Cancel button still reports Ok.
        frm.Result = MsgBoxResult.Ok
        Try
            frm.ShowDialog(Me.mOwner)
            Return frm.Result
        Finally
            frm.Dispose()
        End Try
    End Function

    Public Function ShowMessageBox(ByRef prompt As String, ByVal style As MsgBoxStyle, ByRef title As String, ByVal ready As frmWaitWatch.ReadyCheck) As MsgBoxResult
        Return Me.ShowMessage(New MsgParameters(prompt, style, title, ready))
    End Function

End Class
