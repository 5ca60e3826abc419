''' <summary>
''' Gates startup behind a password. Load sets two retries, and each OK press hashes the trimmed
''' entry and closes the form when it matches KV_ACCESS. A miss beeps, clears the box and decrements
''' the count, so after two misses the next OK exits the application without checking. Load closes
''' the form at once when the caller's mnuMode is checked, so frmCaller must be set before the form
''' is shown.
''' </summary>
Public Class Access
    Public frmCaller As STUploader

    Private retry As Integer

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If retry > 0 Then
            Dim strPwd As String = tbAccess.Text.Trim()
            If Hash(strPwd) <> KV_ACCESS Then
                Beep()
                tbAccess.Text = ""
                retry = retry - 1
            Else
                Me.Close()
            End If
        Else
            Application.Exit()
            Me.Close()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' End stops the process here, as in STUploader_Load, so its start goes no further.
        Application.Exit()
        Me.Close()
        End
    End Sub

    Private Sub Access_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        retry = 2
        tbAccess.Text = ""
        If frmCaller.mnuMode.Checked Then
            Me.Close()
        End If
    End Sub
End Class
