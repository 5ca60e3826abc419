''' <summary>
''' Shows a small form centred over the form in Caller, which must be set before loading, kept
''' topmost and repainted through DoEvents; unless NoShow is set, Caller is shown first;
''' UpdatePosition re-centres it after Caller moves.
''' </summary>
Public Class Loading
    Public Caller As Form
    Public NoShow As Boolean = False

    Private Sub Loading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If NoShow = False Then
            Caller.Show()
        End If
        Application.DoEvents()
        Location = New Point(Caller.Left + ((Caller.Width - Width) / 2), Caller.Top + (Caller.Height - Height) / 2)
        Show()
        TopMost = True
        Application.DoEvents()
    End Sub

    Public Sub UpdatePosition()
        Location = New Point(Caller.Left + ((Caller.Width - Width) / 2), Caller.Top + (Caller.Height - Height) / 2)

    End Sub
End Class
