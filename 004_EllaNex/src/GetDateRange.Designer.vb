Partial Public Class GetDateRange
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
	Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
	Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GetDateRange))
		Me.btnSelect = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.dtpFrom = New System.Windows.Forms.DateTimePicker
		Me.dtpTo = New System.Windows.Forms.DateTimePicker
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'btnSelect
		'
		Me.btnSelect.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnSelect.Location = New System.Drawing.Point(34, 72)
		Me.btnSelect.Name = "btnSelect"
		Me.btnSelect.TabIndex = 2
		Me.btnSelect.Text = "Select"
		'
		'btnCancel
		'
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(178, 72)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.TabIndex = 3
		Me.btnCancel.Text = "Cancel"
		'
		'dtpFrom
		'
		Me.dtpFrom.CustomFormat = "ddd MMM, dd yyyy hh:mmtt"
		Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpFrom.Location = New System.Drawing.Point(54, 8)
		Me.dtpFrom.Name = "dtpFrom"
		Me.dtpFrom.ShowUpDown = True
		Me.dtpFrom.Size = New System.Drawing.Size(224, 20)
		Me.dtpFrom.TabIndex = 0
		'
		'dtpTo
		'
		Me.dtpTo.CustomFormat = "ddd MMM, dd yyyy hh:mmtt"
		Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpTo.Location = New System.Drawing.Point(54, 36)
		Me.dtpTo.MaxDate = New Date(2005, 9, 15, 0, 0, 0, 0)
		Me.dtpTo.Name = "dtpTo"
		Me.dtpTo.ShowUpDown = True
		Me.dtpTo.Size = New System.Drawing.Size(224, 20)
		Me.dtpTo.TabIndex = 1
		Me.dtpTo.Value = New Date(2005, 9, 15, 0, 0, 0, 0)
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(40, 16)
		Me.Label1.TabIndex = 11
		Me.Label1.Text = "From"
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(8, 36)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(40, 16)
		Me.Label2.TabIndex = 12
		Me.Label2.Text = "To"
		'
		'GetDateRange
		'
		Me.AcceptButton = Me.btnSelect
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(286, 107)
		Me.ControlBox = False
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.dtpTo)
		Me.Controls.Add(Me.dtpFrom)
		Me.Controls.Add(Me.btnSelect)
		Me.Controls.Add(Me.btnCancel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "GetDateRange"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "GetDateRange"
		Me.ResumeLayout(False)

	End Sub

End Class
