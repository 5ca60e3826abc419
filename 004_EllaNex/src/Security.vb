Option Strict On
Option Explicit On

Partial Public Class Security
    Inherits System.Windows.Forms.Form
    Public frmCaller As STUploader

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Cancel closes only through cmdCancel_Click; the designer's Cancel result would close
        ' the dialog before that handler runs.
        cmdCancel.DialogResult = DialogResult.None

    End Sub

    Private Sub Form_Unload(ByVal Cancel As Integer)
        Me.TopMost = True
        If KV_ACCESS = 0 Then
            MsgBox("Security", MsgBoxStyle.OkOnly, "Talrotia is not properly installed.")
            System.Windows.Forms.Application.Exit()
            Me.Close()
        End If
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim pwd As String
        Dim confirm As String
        ' Trimmed before the length check and hashing. For example, " abc123 " is stored as
        ' "abc123".
        pwd = tbNewPwd.Text.Trim
        confirm = tbConfirmPwd.Text.Trim
        ' Inclusive range of 6 to 20 characters after trimming. Both boxes are cleared on failure.
        If pwd.Length < 6 Or pwd.Length > 20 Then
            MsgBox("Security password must be between 6 and 20 characters", MsgBoxStyle.OkOnly, "Security Error")
            tbNewPwd.Text = ""
            tbConfirmPwd.Text = ""
        ElseIf pwd = confirm Then
            ' Only the hash is kept and written to the Access registry value. A value of 0 means
            ' no password is set.
            KV_ACCESS = Hash(pwd)
            SetRegistryValue("Access", KV_ACCESS)
            Me.Close()
        Else
            tbNewPwd.Text = ""
            tbConfirmPwd.Text = ""
            MsgBox("The same password must be entered in each box.", MsgBoxStyle.OkOnly, "Security")
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' With no password set, Cancel refuses to close, so one must be chosen.
        If KV_ACCESS = 0 Then
            MsgBox("You must select a Security Password", MsgBoxStyle.OkOnly, "Security Password")
        Else
            Me.Close()
        End If

    End Sub


End Class
