''' <summary>
''' Shows the application's product version and a fixed contact number on load, and the OK button
''' only closes the form.
''' </summary>
Public Class About
    Public frmcaller As STUploader

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version: " & Application.ProductVersion.ToString
        tbAddress.Text = "1-800-555-0100"
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
