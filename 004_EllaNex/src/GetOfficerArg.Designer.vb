Partial Public Class GetOfficerArg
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
	Friend WithEvents btnSelect As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cbOfficers As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GetOfficerArg))

        Me.cbOfficers = New System.Windows.Forms.ComboBox
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cbOfficers
        '
        Me.cbOfficers.DisplayMember = "Officer"
        Me.cbOfficers.Location = New System.Drawing.Point(15, 3)
        Me.cbOfficers.Name = "cbOfficers"
        Me.cbOfficers.Size = New System.Drawing.Size(152, 21)
        Me.cbOfficers.TabIndex = 68
        Me.cbOfficers.ValueMember = "nOfficerID"
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(7, 43)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.TabIndex = 67
        Me.btnSelect.Text = "Select"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(95, 43)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 66
        Me.btnCancel.Text = "Cancel"
        '
        'GetOfficerArg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(176, 69)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbOfficers)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GetOfficerArg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Officer"
        Me.ResumeLayout(False)

    End Sub

End Class
