''' <summary>
''' Asks for the web e-mail and password that every service call sends, and stores them in the
''' registry values User and Pwd that STUploader_Load reads.
''' </summary>
Public Class User
    Public frmcaller As STUploader

    Private Sub User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbUser.Text = KV_USER
        tbPwd.Text = KV_PWD
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        KV_USER = tbUser.Text.Trim
        KV_PWD = tbPwd.Text
        SetRegistryValue("User", KV_USER)
        SetRegistryValue("Pwd", KV_PWD)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
