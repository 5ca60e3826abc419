' Edits the upload window as hours and minutes while keeping it as total minutes in the shared
' nWindowMinutes. Load splits the stored minutes into the two up-down controls. Select recombines
' them, rejects zero, sends the total through Services.SetSTHomeWindowMinutes and updates
' nWindowMinutes only after that call returns. A failed call shows the error and leaves the form
' open.
Option Strict On
Option Explicit On 

Public Class GetWindow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim nWindow As Integer
        Try
            Application.DoEvents()
            ' For example, 1 hour and 30 minutes gives 90.
            nWindow = Convert.ToInt32(Me.nupHours.Value) * 60 + Convert.ToInt32(Me.nupMinutes.Value)
            If nWindow <= 0 Then
                MsgBox("Upload Window must be greater than zero.", MsgBoxStyle.OKOnly, "Error")
                Exit Sub
            End If
            Services.SetSTHomeWindowMinutes(KV_USER, KV_PWD, nWindow)
            ' Updated only after the service call succeeds, so the local value never runs ahead of
            ' the server on failure.
            nWindowMinutes = nWindow
        Catch ex As Exception
            MsgBox("Cannot access the internet." & Chr(13) & Chr(10) & _
            "Cannot update STHome Upload Window." & Chr(13) & Chr(10) & ex.Message, _
            MsgBoxStyle.OKOnly, "Error Updating")
            ' Returns without closing, so the user can retry or cancel.
            Exit Sub
        End Try
        MsgBox("STHome Upload Window set to " & Me.nupHours.Text _
         & " hours " & Me.nupMinutes.Text & " minutes." & Chr(13) & Chr(10) _
         & "It will take effect after then next upload.", _
         MsgBoxStyle.OKOnly, "Updated")
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Getwindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Integer division gives, for example, 135 minutes as 2 hours and 15 minutes; a value
        ' outside an up-down control's Minimum or Maximum would throw.
        Dim nHours As Integer = (nWindowMinutes \ 60)
        Dim nMinutes As Integer = (nWindowMinutes - (nHours * 60))
        Me.nupHours.Value = nHours
        Me.nupMinutes.Value = nMinutes
    End Sub
End Class
