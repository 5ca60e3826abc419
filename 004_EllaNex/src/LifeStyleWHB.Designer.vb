<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LifeStyleWHB
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbDays = New System.Windows.Forms.GroupBox
        Me.chkSun = New System.Windows.Forms.CheckBox
        Me.chkMon = New System.Windows.Forms.CheckBox
        Me.chkTue = New System.Windows.Forms.CheckBox
        Me.chkWed = New System.Windows.Forms.CheckBox
        Me.chkThu = New System.Windows.Forms.CheckBox
        Me.chkFri = New System.Windows.Forms.CheckBox
        Me.chkSat = New System.Windows.Forms.CheckBox
        Me.chkWT = New System.Windows.Forms.CheckBox
        Me.dtpWT = New System.Windows.Forms.DateTimePicker
        Me.nudWTWindow = New System.Windows.Forms.NumericUpDown
        Me.chkHT = New System.Windows.Forms.CheckBox
        Me.dtpHT = New System.Windows.Forms.DateTimePicker
        Me.nudHTWindow = New System.Windows.Forms.NumericUpDown
        Me.chkBT = New System.Windows.Forms.CheckBox
        Me.dtpBT = New System.Windows.Forms.DateTimePicker
        Me.nudBTWindow = New System.Windows.Forms.NumericUpDown
        Me.lblWindow = New System.Windows.Forms.Label
        Me.btnAccept = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.gbDays.SuspendLayout()
        CType(Me.nudWTWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHTWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBTWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbDays
        '
        Me.gbDays.Controls.Add(Me.chkSun)
        Me.gbDays.Controls.Add(Me.chkMon)
        Me.gbDays.Controls.Add(Me.chkTue)
        Me.gbDays.Controls.Add(Me.chkWed)
        Me.gbDays.Controls.Add(Me.chkThu)
        Me.gbDays.Controls.Add(Me.chkFri)
        Me.gbDays.Controls.Add(Me.chkSat)
        Me.gbDays.Location = New System.Drawing.Point(12, 8)
        Me.gbDays.Name = "gbDays"
        Me.gbDays.Size = New System.Drawing.Size(343, 45)
        Me.gbDays.TabIndex = 0
        Me.gbDays.TabStop = False
        Me.gbDays.Text = "Days"
        '
        'chkSun
        '
        Me.chkSun.AutoSize = True
        Me.chkSun.Location = New System.Drawing.Point(8, 19)
        Me.chkSun.Name = "chkSun"
        Me.chkSun.TabIndex = 0
        Me.chkSun.Text = "Sun"
        '
        'chkMon
        '
        Me.chkMon.AutoSize = True
        Me.chkMon.Location = New System.Drawing.Point(55, 19)
        Me.chkMon.Name = "chkMon"
        Me.chkMon.TabIndex = 1
        Me.chkMon.Text = "Mon"
        '
        'chkTue
        '
        Me.chkTue.AutoSize = True
        Me.chkTue.Location = New System.Drawing.Point(102, 19)
        Me.chkTue.Name = "chkTue"
        Me.chkTue.TabIndex = 2
        Me.chkTue.Text = "Tue"
        '
        'chkWed
        '
        Me.chkWed.AutoSize = True
        Me.chkWed.Location = New System.Drawing.Point(149, 19)
        Me.chkWed.Name = "chkWed"
        Me.chkWed.TabIndex = 3
        Me.chkWed.Text = "Wed"
        '
        'chkThu
        '
        Me.chkThu.AutoSize = True
        Me.chkThu.Location = New System.Drawing.Point(196, 19)
        Me.chkThu.Name = "chkThu"
        Me.chkThu.TabIndex = 4
        Me.chkThu.Text = "Thu"
        '
        'chkFri
        '
        Me.chkFri.AutoSize = True
        Me.chkFri.Location = New System.Drawing.Point(243, 19)
        Me.chkFri.Name = "chkFri"
        Me.chkFri.TabIndex = 5
        Me.chkFri.Text = "Fri"
        '
        'chkSat
        '
        Me.chkSat.AutoSize = True
        Me.chkSat.Location = New System.Drawing.Point(290, 19)
        Me.chkSat.Name = "chkSat"
        Me.chkSat.TabIndex = 6
        Me.chkSat.Text = "Sat"
        '
        'chkWT
        '
        Me.chkWT.AutoSize = True
        Me.chkWT.Checked = True
        Me.chkWT.Location = New System.Drawing.Point(20, 90)
        Me.chkWT.Name = "chkWT"
        Me.chkWT.TabIndex = 1
        Me.chkWT.Text = "Period 1"
        '
        'dtpWT
        '
        Me.dtpWT.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpWT.Location = New System.Drawing.Point(120, 88)
        Me.dtpWT.Name = "dtpWT"
        Me.dtpWT.ShowUpDown = True
        Me.dtpWT.Size = New System.Drawing.Size(96, 20)
        Me.dtpWT.TabIndex = 2
        Me.dtpWT.Value = New Date(1753, 1, 1, 7, 0, 0, 0)
        '
        'nudWTWindow
        '
        Me.nudWTWindow.Location = New System.Drawing.Point(240, 88)
        Me.nudWTWindow.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.nudWTWindow.Name = "nudWTWindow"
        Me.nudWTWindow.Size = New System.Drawing.Size(60, 20)
        Me.nudWTWindow.TabIndex = 3
        Me.nudWTWindow.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'chkHT
        '
        Me.chkHT.AutoSize = True
        Me.chkHT.Checked = True
        Me.chkHT.Location = New System.Drawing.Point(20, 120)
        Me.chkHT.Name = "chkHT"
        Me.chkHT.TabIndex = 4
        Me.chkHT.Text = "Period 2"
        '
        'dtpHT
        '
        Me.dtpHT.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpHT.Location = New System.Drawing.Point(120, 118)
        Me.dtpHT.Name = "dtpHT"
        Me.dtpHT.ShowUpDown = True
        Me.dtpHT.Size = New System.Drawing.Size(96, 20)
        Me.dtpHT.TabIndex = 5
        Me.dtpHT.Value = New Date(1753, 1, 1, 12, 0, 0, 0)
        '
        'nudHTWindow
        '
        Me.nudHTWindow.Location = New System.Drawing.Point(240, 118)
        Me.nudHTWindow.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.nudHTWindow.Name = "nudHTWindow"
        Me.nudHTWindow.Size = New System.Drawing.Size(60, 20)
        Me.nudHTWindow.TabIndex = 6
        Me.nudHTWindow.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'chkBT
        '
        Me.chkBT.AutoSize = True
        Me.chkBT.Checked = True
        Me.chkBT.Location = New System.Drawing.Point(20, 150)
        Me.chkBT.Name = "chkBT"
        Me.chkBT.TabIndex = 7
        Me.chkBT.Text = "Period 3"
        '
        'dtpBT
        '
        Me.dtpBT.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpBT.Location = New System.Drawing.Point(120, 148)
        Me.dtpBT.Name = "dtpBT"
        Me.dtpBT.ShowUpDown = True
        Me.dtpBT.Size = New System.Drawing.Size(96, 20)
        Me.dtpBT.TabIndex = 8
        Me.dtpBT.Value = New Date(1753, 1, 1, 21, 0, 0, 0)
        '
        'nudBTWindow
        '
        Me.nudBTWindow.Location = New System.Drawing.Point(240, 148)
        Me.nudBTWindow.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.nudBTWindow.Name = "nudBTWindow"
        Me.nudBTWindow.Size = New System.Drawing.Size(60, 20)
        Me.nudBTWindow.TabIndex = 9
        Me.nudBTWindow.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lblWindow
        '
        Me.lblWindow.AutoSize = True
        Me.lblWindow.Location = New System.Drawing.Point(237, 66)
        Me.lblWindow.Name = "lblWindow"
        Me.lblWindow.Text = "Window (min)"
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(195, 186)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(74, 29)
        Me.btnAccept.TabIndex = 10
        Me.btnAccept.Text = "Accept"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(281, 186)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 29)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        '
        'LifeStyleWHB
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(367, 227)
        Me.Controls.Add(Me.gbDays)
        Me.Controls.Add(Me.chkWT)
        Me.Controls.Add(Me.dtpWT)
        Me.Controls.Add(Me.nudWTWindow)
        Me.Controls.Add(Me.chkHT)
        Me.Controls.Add(Me.dtpHT)
        Me.Controls.Add(Me.nudHTWindow)
        Me.Controls.Add(Me.chkBT)
        Me.Controls.Add(Me.dtpBT)
        Me.Controls.Add(Me.nudBTWindow)
        Me.Controls.Add(Me.lblWindow)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LifeStyleWHB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wake, Home and Bed Time Tests"
        Me.gbDays.ResumeLayout(False)
        Me.gbDays.PerformLayout()
        CType(Me.nudWTWindow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHTWindow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBTWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbDays As System.Windows.Forms.GroupBox
    Friend WithEvents chkSun As System.Windows.Forms.CheckBox
    Friend WithEvents chkMon As System.Windows.Forms.CheckBox
    Friend WithEvents chkTue As System.Windows.Forms.CheckBox
    Friend WithEvents chkWed As System.Windows.Forms.CheckBox
    Friend WithEvents chkThu As System.Windows.Forms.CheckBox
    Friend WithEvents chkFri As System.Windows.Forms.CheckBox
    Friend WithEvents chkSat As System.Windows.Forms.CheckBox
    Friend WithEvents chkWT As System.Windows.Forms.CheckBox
    Friend WithEvents dtpWT As System.Windows.Forms.DateTimePicker
    Friend WithEvents nudWTWindow As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkHT As System.Windows.Forms.CheckBox
    Friend WithEvents dtpHT As System.Windows.Forms.DateTimePicker
    Friend WithEvents nudHTWindow As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkBT As System.Windows.Forms.CheckBox
    Friend WithEvents dtpBT As System.Windows.Forms.DateTimePicker
    Friend WithEvents nudBTWindow As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
