<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LifeStyleFR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LifeStyleFR))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAccept = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.dtpRTEnd = New System.Windows.Forms.DateTimePicker
        Me.dtpRTStart = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkSatRT = New System.Windows.Forms.CheckBox
        Me.chkFriRT = New System.Windows.Forms.CheckBox
        Me.chkThuRT = New System.Windows.Forms.CheckBox
        Me.chkWedRT = New System.Windows.Forms.CheckBox
        Me.chkTueRT = New System.Windows.Forms.CheckBox
        Me.chkMonRT = New System.Windows.Forms.CheckBox
        Me.chkSunRT = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dtpFT = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkSatFT = New System.Windows.Forms.CheckBox
        Me.chkFriFT = New System.Windows.Forms.CheckBox
        Me.chkThuFT = New System.Windows.Forms.CheckBox
        Me.chkWedFT = New System.Windows.Forms.CheckBox
        Me.chkTueFT = New System.Windows.Forms.CheckBox
        Me.chkMonFT = New System.Windows.Forms.CheckBox
        Me.chkSunFT = New System.Windows.Forms.CheckBox
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(281, 186)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 29)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(12, 186)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(74, 29)
        Me.btnAccept.TabIndex = 12
        Me.btnAccept.Text = "Accept"
        Me.btnAccept.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.dtpRTEnd)
        Me.GroupBox4.Controls.Add(Me.dtpRTStart)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.chkSatRT)
        Me.GroupBox4.Controls.Add(Me.chkFriRT)
        Me.GroupBox4.Controls.Add(Me.chkThuRT)
        Me.GroupBox4.Controls.Add(Me.chkWedRT)
        Me.GroupBox4.Controls.Add(Me.chkTueRT)
        Me.GroupBox4.Controls.Add(Me.chkMonRT)
        Me.GroupBox4.Controls.Add(Me.chkSunRT)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 106)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(347, 74)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Random Time"
        '
        'dtpRTEnd
        '
        Me.dtpRTEnd.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpRTEnd.Location = New System.Drawing.Point(238, 42)
        Me.dtpRTEnd.Name = "dtpRTEnd"
        Me.dtpRTEnd.ShowUpDown = True
        Me.dtpRTEnd.Size = New System.Drawing.Size(96, 20)
        Me.dtpRTEnd.TabIndex = 15
        Me.dtpRTEnd.Value = New Date(1753, 1, 1, 13, 0, 0, 0)
        '
        'dtpRTStart
        '
        Me.dtpRTStart.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpRTStart.Location = New System.Drawing.Point(66, 42)
        Me.dtpRTStart.Name = "dtpRTStart"
        Me.dtpRTStart.ShowUpDown = True
        Me.dtpRTStart.Size = New System.Drawing.Size(96, 20)
        Me.dtpRTStart.TabIndex = 14
        Me.dtpRTStart.Value = New Date(1753, 1, 1, 11, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(180, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "End Time"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Start Time"
        '
        'chkSatRT
        '
        Me.chkSatRT.AutoSize = True
        Me.chkSatRT.Location = New System.Drawing.Point(298, 19)
        Me.chkSatRT.Name = "chkSatRT"
        Me.chkSatRT.Size = New System.Drawing.Size(42, 17)
        Me.chkSatRT.TabIndex = 6
        Me.chkSatRT.Text = "Sat"
        Me.chkSatRT.UseVisualStyleBackColor = True
        '
        'chkFriRT
        '
        Me.chkFriRT.AutoSize = True
        Me.chkFriRT.Location = New System.Drawing.Point(257, 19)
        Me.chkFriRT.Name = "chkFriRT"
        Me.chkFriRT.Size = New System.Drawing.Size(37, 17)
        Me.chkFriRT.TabIndex = 5
        Me.chkFriRT.Text = "Fri"
        Me.chkFriRT.UseVisualStyleBackColor = True
        '
        'chkThuRT
        '
        Me.chkThuRT.AutoSize = True
        Me.chkThuRT.Location = New System.Drawing.Point(208, 19)
        Me.chkThuRT.Name = "chkThuRT"
        Me.chkThuRT.Size = New System.Drawing.Size(45, 17)
        Me.chkThuRT.TabIndex = 4
        Me.chkThuRT.Text = "Thu"
        Me.chkThuRT.UseVisualStyleBackColor = True
        '
        'chkWedRT
        '
        Me.chkWedRT.AutoSize = True
        Me.chkWedRT.Location = New System.Drawing.Point(155, 19)
        Me.chkWedRT.Name = "chkWedRT"
        Me.chkWedRT.Size = New System.Drawing.Size(49, 17)
        Me.chkWedRT.TabIndex = 3
        Me.chkWedRT.Text = "Wed"
        Me.chkWedRT.UseVisualStyleBackColor = True
        '
        'chkTueRT
        '
        Me.chkTueRT.AutoSize = True
        Me.chkTueRT.Location = New System.Drawing.Point(106, 19)
        Me.chkTueRT.Name = "chkTueRT"
        Me.chkTueRT.Size = New System.Drawing.Size(45, 17)
        Me.chkTueRT.TabIndex = 2
        Me.chkTueRT.Text = "Tue"
        Me.chkTueRT.UseVisualStyleBackColor = True
        '
        'chkMonRT
        '
        Me.chkMonRT.AutoSize = True
        Me.chkMonRT.Location = New System.Drawing.Point(55, 19)
        Me.chkMonRT.Name = "chkMonRT"
        Me.chkMonRT.Size = New System.Drawing.Size(47, 17)
        Me.chkMonRT.TabIndex = 1
        Me.chkMonRT.Text = "Mon"
        Me.chkMonRT.UseVisualStyleBackColor = True
        '
        'chkSunRT
        '
        Me.chkSunRT.AutoSize = True
        Me.chkSunRT.Location = New System.Drawing.Point(6, 19)
        Me.chkSunRT.Name = "chkSunRT"
        Me.chkSunRT.Size = New System.Drawing.Size(45, 17)
        Me.chkSunRT.TabIndex = 0
        Me.chkSunRT.Text = "Sun"
        Me.chkSunRT.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dtpFT)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.chkSatFT)
        Me.GroupBox3.Controls.Add(Me.chkFriFT)
        Me.GroupBox3.Controls.Add(Me.chkThuFT)
        Me.GroupBox3.Controls.Add(Me.chkWedFT)
        Me.GroupBox3.Controls.Add(Me.chkTueFT)
        Me.GroupBox3.Controls.Add(Me.chkMonFT)
        Me.GroupBox3.Controls.Add(Me.chkSunFT)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(347, 74)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fixed Time"
        '
        'dtpFT
        '
        Me.dtpFT.CustomFormat = ""
        Me.dtpFT.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpFT.Location = New System.Drawing.Point(131, 42)
        Me.dtpFT.Name = "dtpFT"
        Me.dtpFT.ShowUpDown = True
        Me.dtpFT.Size = New System.Drawing.Size(96, 20)
        Me.dtpFT.TabIndex = 13
        Me.dtpFT.Value = New Date(1753, 1, 1, 7, 0, 0, 0)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(95, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Time"
        '
        'chkSatFT
        '
        Me.chkSatFT.AutoSize = True
        Me.chkSatFT.Location = New System.Drawing.Point(298, 19)
        Me.chkSatFT.Name = "chkSatFT"
        Me.chkSatFT.Size = New System.Drawing.Size(42, 17)
        Me.chkSatFT.TabIndex = 6
        Me.chkSatFT.Text = "Sat"
        Me.chkSatFT.UseVisualStyleBackColor = True
        '
        'chkFriFT
        '
        Me.chkFriFT.AutoSize = True
        Me.chkFriFT.Location = New System.Drawing.Point(257, 19)
        Me.chkFriFT.Name = "chkFriFT"
        Me.chkFriFT.Size = New System.Drawing.Size(37, 17)
        Me.chkFriFT.TabIndex = 5
        Me.chkFriFT.Text = "Fri"
        Me.chkFriFT.UseVisualStyleBackColor = True
        '
        'chkThuFT
        '
        Me.chkThuFT.AutoSize = True
        Me.chkThuFT.Location = New System.Drawing.Point(208, 19)
        Me.chkThuFT.Name = "chkThuFT"
        Me.chkThuFT.Size = New System.Drawing.Size(45, 17)
        Me.chkThuFT.TabIndex = 4
        Me.chkThuFT.Text = "Thu"
        Me.chkThuFT.UseVisualStyleBackColor = True
        '
        'chkWedFT
        '
        Me.chkWedFT.AutoSize = True
        Me.chkWedFT.Location = New System.Drawing.Point(155, 19)
        Me.chkWedFT.Name = "chkWedFT"
        Me.chkWedFT.Size = New System.Drawing.Size(49, 17)
        Me.chkWedFT.TabIndex = 3
        Me.chkWedFT.Text = "Wed"
        Me.chkWedFT.UseVisualStyleBackColor = True
        '
        'chkTueFT
        '
        Me.chkTueFT.AutoSize = True
        Me.chkTueFT.Location = New System.Drawing.Point(106, 19)
        Me.chkTueFT.Name = "chkTueFT"
        Me.chkTueFT.Size = New System.Drawing.Size(45, 17)
        Me.chkTueFT.TabIndex = 2
        Me.chkTueFT.Text = "Tue"
        Me.chkTueFT.UseVisualStyleBackColor = True
        '
        'chkMonFT
        '
        Me.chkMonFT.AutoSize = True
        Me.chkMonFT.Location = New System.Drawing.Point(55, 19)
        Me.chkMonFT.Name = "chkMonFT"
        Me.chkMonFT.Size = New System.Drawing.Size(47, 17)
        Me.chkMonFT.TabIndex = 1
        Me.chkMonFT.Text = "Mon"
        Me.chkMonFT.UseVisualStyleBackColor = True
        '
        'chkSunFT
        '
        Me.chkSunFT.AutoSize = True
        Me.chkSunFT.Location = New System.Drawing.Point(6, 19)
        Me.chkSunFT.Name = "chkSunFT"
        Me.chkSunFT.Size = New System.Drawing.Size(45, 17)
        Me.chkSunFT.TabIndex = 0
        Me.chkSunFT.Text = "Sun"
        Me.chkSunFT.UseVisualStyleBackColor = True
        '
        'LifeStyleFR
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(367, 225)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAccept)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LifeStyleFR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schedule Fixed/Random"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkSatRT As System.Windows.Forms.CheckBox
    Friend WithEvents chkFriRT As System.Windows.Forms.CheckBox
    Friend WithEvents chkThuRT As System.Windows.Forms.CheckBox
    Friend WithEvents chkWedRT As System.Windows.Forms.CheckBox
    Friend WithEvents chkTueRT As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonRT As System.Windows.Forms.CheckBox
    Friend WithEvents chkSunRT As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkSatFT As System.Windows.Forms.CheckBox
    Friend WithEvents chkFriFT As System.Windows.Forms.CheckBox
    Friend WithEvents chkThuFT As System.Windows.Forms.CheckBox
    Friend WithEvents chkWedFT As System.Windows.Forms.CheckBox
    Friend WithEvents chkTueFT As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonFT As System.Windows.Forms.CheckBox
    Friend WithEvents chkSunFT As System.Windows.Forms.CheckBox
    Friend WithEvents dtpRTEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpRTStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFT As System.Windows.Forms.DateTimePicker
End Class
