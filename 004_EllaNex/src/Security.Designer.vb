Partial Public Class Security
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbNewPwd As System.Windows.Forms.TextBox
    Friend WithEvents tbConfirmPwd As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Security))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbNewPwd = New System.Windows.Forms.TextBox
        Me.tbConfirmPwd = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "New Password"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Confirm Password"
        '
        'tbNewPwd
        '
        Me.tbNewPwd.AutoSize = False
        Me.tbNewPwd.Location = New System.Drawing.Point(120, 8)
        Me.tbNewPwd.Name = "tbNewPwd"
        Me.tbNewPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbNewPwd.Size = New System.Drawing.Size(168, 20)
        Me.tbNewPwd.TabIndex = 0
        Me.tbNewPwd.Text = ""
        '
        'tbConfirmPwd
        '
        Me.tbConfirmPwd.AutoSize = False
        Me.tbConfirmPwd.Location = New System.Drawing.Point(120, 40)
        Me.tbConfirmPwd.Name = "tbConfirmPwd"
        Me.tbConfirmPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbConfirmPwd.Size = New System.Drawing.Size(168, 20)
        Me.tbConfirmPwd.TabIndex = 1
        Me.tbConfirmPwd.Text = ""
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(56, 80)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(168, 80)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        '
        'Security
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(292, 117)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.tbConfirmPwd)
        Me.Controls.Add(Me.tbNewPwd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Security"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter A Security Password"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
