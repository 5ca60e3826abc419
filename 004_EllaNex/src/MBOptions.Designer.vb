<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MBOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MBOptions))
        Me.gbBACEmail = New System.Windows.Forms.GroupBox
        Me.chkNotSet = New System.Windows.Forms.CheckBox
        Me.chkFault = New System.Windows.Forms.CheckBox
        Me.chkPass = New System.Windows.Forms.CheckBox
        Me.chkFail = New System.Windows.Forms.CheckBox
        Me.btnDone = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk2HrBAC = New System.Windows.Forms.CheckBox
        Me.chk2hrNotSet = New System.Windows.Forms.CheckBox
        Me.gbMissingEmail = New System.Windows.Forms.GroupBox
        Me.chkHourlyNotSet = New System.Windows.Forms.CheckBox
        Me.chkHourlyMissed = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.gbBACEmail.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbMissingEmail.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbBACEmail
        '
        Me.gbBACEmail.Controls.Add(Me.chkNotSet)
        Me.gbBACEmail.Controls.Add(Me.chkFault)
        Me.gbBACEmail.Controls.Add(Me.chkPass)
        Me.gbBACEmail.Controls.Add(Me.chkFail)
        Me.gbBACEmail.Location = New System.Drawing.Point(72, 89)
        Me.gbBACEmail.Name = "gbBACEmail"
        Me.gbBACEmail.Size = New System.Drawing.Size(292, 114)
        Me.gbBACEmail.TabIndex = 1
        Me.gbBACEmail.TabStop = False
        Me.gbBACEmail.Text = "Email Results Options"
        '
        'chkNotSet
        '
        Me.chkNotSet.AutoSize = True
        Me.chkNotSet.Location = New System.Drawing.Point(39, 89)
        Me.chkNotSet.Name = "chkNotSet"
        Me.chkNotSet.Size = New System.Drawing.Size(123, 17)
        Me.chkNotSet.TabIndex = 3
        Me.chkNotSet.Text = "Not Set (use default)"
        Me.chkNotSet.UseVisualStyleBackColor = True
        '
        'chkFault
        '
        Me.chkFault.AutoSize = True
        Me.chkFault.Location = New System.Drawing.Point(39, 66)
        Me.chkFault.Name = "chkFault"
        Me.chkFault.Size = New System.Drawing.Size(224, 17)
        Me.chkFault.TabIndex = 2
        Me.chkFault.Text = "Send when test is incomplete or not taken"
        Me.chkFault.UseVisualStyleBackColor = True
        '
        'chkPass
        '
        Me.chkPass.AutoSize = True
        Me.chkPass.Location = New System.Drawing.Point(39, 43)
        Me.chkPass.Name = "chkPass"
        Me.chkPass.Size = New System.Drawing.Size(156, 17)
        Me.chkPass.TabIndex = 1
        Me.chkPass.Text = "Send when Subject Passes"
        Me.chkPass.UseVisualStyleBackColor = True
        '
        'chkFail
        '
        Me.chkFail.AutoSize = True
        Me.chkFail.Location = New System.Drawing.Point(39, 20)
        Me.chkFail.Name = "chkFail"
        Me.chkFail.Size = New System.Drawing.Size(146, 17)
        Me.chkFail.TabIndex = 0
        Me.chkFail.Text = "Send when Subject Fails "
        Me.chkFail.UseVisualStyleBackColor = True
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(32, 284)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 23)
        Me.btnDone.TabIndex = 2
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(312, 284)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk2HrBAC)
        Me.GroupBox1.Controls.Add(Me.chk2hrNotSet)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 65)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "2 Hour Screening Blow"
        '
        'chk2HrBAC
        '
        Me.chk2HrBAC.AutoSize = True
        Me.chk2HrBAC.Location = New System.Drawing.Point(17, 19)
        Me.chk2HrBAC.Name = "chk2HrBAC"
        Me.chk2HrBAC.Size = New System.Drawing.Size(369, 17)
        Me.chk2HrBAC.TabIndex = 7
        Me.chk2HrBAC.Text = "Require a Screening Blow within 2 hours after a 15 minute evidentiary fail"
        Me.chk2HrBAC.UseVisualStyleBackColor = True
        '
        'chk2hrNotSet
        '
        Me.chk2hrNotSet.AutoSize = True
        Me.chk2hrNotSet.Location = New System.Drawing.Point(17, 42)
        Me.chk2hrNotSet.Name = "chk2hrNotSet"
        Me.chk2hrNotSet.Size = New System.Drawing.Size(123, 17)
        Me.chk2hrNotSet.TabIndex = 6
        Me.chk2hrNotSet.Text = "Not Set (use default)"
        Me.chk2hrNotSet.UseVisualStyleBackColor = True
        '
        'gbMissingEmail
        '
        Me.gbMissingEmail.Controls.Add(Me.chkHourlyNotSet)
        Me.gbMissingEmail.Controls.Add(Me.chkHourlyMissed)
        Me.gbMissingEmail.Location = New System.Drawing.Point(72, 211)
        Me.gbMissingEmail.Name = "gbMissingEmail"
        Me.gbMissingEmail.Size = New System.Drawing.Size(292, 67)
        Me.gbMissingEmail.TabIndex = 6
        Me.gbMissingEmail.TabStop = False
        Me.gbMissingEmail.Text = "Missed BAC Email Options"
        '
        'chkHourlyNotSet
        '
        Me.chkHourlyNotSet.AutoSize = True
        Me.chkHourlyNotSet.Location = New System.Drawing.Point(39, 42)
        Me.chkHourlyNotSet.Name = "chkHourlyNotSet"
        Me.chkHourlyNotSet.Size = New System.Drawing.Size(123, 17)
        Me.chkHourlyNotSet.TabIndex = 3
        Me.chkHourlyNotSet.Text = "Not Set (use default)"
        Me.chkHourlyNotSet.UseVisualStyleBackColor = True
        '
        'chkHourlyMissed
        '
        Me.chkHourlyMissed.AutoSize = True
        Me.chkHourlyMissed.Location = New System.Drawing.Point(39, 19)
        Me.chkHourlyMissed.Name = "chkHourlyMissed"
        Me.chkHourlyMissed.Size = New System.Drawing.Size(143, 17)
        Me.chkHourlyMissed.TabIndex = 2
        Me.chkHourlyMissed.Text = "Send Missed BAC emails"
        Me.chkHourlyMissed.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(102, 238)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(156, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Send when Subject Passes"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'MBOptions
        '
        Me.AcceptButton = Me.btnDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(436, 315)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbMissingEmail)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.gbBACEmail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MBOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MobileBreath Options"
        Me.gbBACEmail.ResumeLayout(False)
        Me.gbBACEmail.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbMissingEmail.ResumeLayout(False)
        Me.gbMissingEmail.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbBACEmail As System.Windows.Forms.GroupBox
    Friend WithEvents chkFault As System.Windows.Forms.CheckBox
    Friend WithEvents chkPass As System.Windows.Forms.CheckBox
    Friend WithEvents chkFail As System.Windows.Forms.CheckBox
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkNotSet As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk2hrNotSet As System.Windows.Forms.CheckBox
    Friend WithEvents chk2HrBAC As System.Windows.Forms.CheckBox
    Friend WithEvents gbMissingEmail As System.Windows.Forms.GroupBox
    Friend WithEvents chkHourlyNotSet As System.Windows.Forms.CheckBox
    Friend WithEvents chkHourlyMissed As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
End Class
