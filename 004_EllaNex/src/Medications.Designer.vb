<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Medications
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Medications))
        Me.btnDone = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.cbAllMeds = New System.Windows.Forms.ComboBox
        Me.lvMedAssign = New System.Windows.Forms.ListView
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dpStart = New System.Windows.Forms.DateTimePicker
        Me.dpEnd = New System.Windows.Forms.DateTimePicker
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtContactPhone = New System.Windows.Forms.TextBox
        Me.btnNewMed = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(537, 284)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 23)
        Me.btnDone.TabIndex = 0
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 281)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(156, 287)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(375, 15)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "Note: Medications are not saved until 'Save Changes' is pressed."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbAllMeds
        '
        Me.cbAllMeds.FormattingEnabled = True
        Me.cbAllMeds.Location = New System.Drawing.Point(216, 145)
        Me.cbAllMeds.MaxDropDownItems = 10
        Me.cbAllMeds.Name = "cbAllMeds"
        Me.cbAllMeds.Size = New System.Drawing.Size(264, 21)
        Me.cbAllMeds.TabIndex = 63
        '
        'lvMedAssign
        '
        Me.lvMedAssign.AutoArrange = False
        Me.lvMedAssign.FullRowSelect = True
        Me.lvMedAssign.GridLines = True
        Me.lvMedAssign.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvMedAssign.Location = New System.Drawing.Point(12, 13)
        Me.lvMedAssign.MultiSelect = False
        Me.lvMedAssign.Name = "lvMedAssign"
        Me.lvMedAssign.Size = New System.Drawing.Size(600, 97)
        Me.lvMedAssign.TabIndex = 64
        Me.lvMedAssign.UseCompatibleStateImageBehavior = False
        Me.lvMedAssign.View = System.Windows.Forms.View.Details
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(233, 116)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(171, 23)
        Me.btnDelete.TabIndex = 65
        Me.btnDelete.Text = "Delete Selected Medication"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(118, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Select Medication"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(158, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "Start Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(161, 203)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "End Date"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpStart
        '
        Me.dpStart.Location = New System.Drawing.Point(217, 173)
        Me.dpStart.Name = "dpStart"
        Me.dpStart.Size = New System.Drawing.Size(200, 20)
        Me.dpStart.TabIndex = 69
        Me.dpStart.Value = New Date(2008, 9, 28, 0, 0, 0, 0)
        '
        'dpEnd
        '
        Me.dpEnd.Location = New System.Drawing.Point(217, 199)
        Me.dpEnd.Name = "dpEnd"
        Me.dpEnd.Size = New System.Drawing.Size(200, 20)
        Me.dpEnd.TabIndex = 70
        Me.dpEnd.Value = New Date(2008, 9, 28, 0, 0, 0, 0)
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(233, 258)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(171, 23)
        Me.btnAdd.TabIndex = 71
        Me.btnAdd.Text = "Add/Modify Subject Medication"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(135, 229)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Contact Phone"
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(217, 226)
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(110, 20)
        Me.txtContactPhone.TabIndex = 73
        '
        'btnNewMed
        '
        Me.btnNewMed.Location = New System.Drawing.Point(486, 143)
        Me.btnNewMed.Name = "btnNewMed"
        Me.btnNewMed.Size = New System.Drawing.Size(126, 23)
        Me.btnNewMed.TabIndex = 74
        Me.btnNewMed.Text = "Enter New Medication"
        Me.btnNewMed.UseVisualStyleBackColor = True
        '
        'Medications
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 316)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNewMed)
        Me.Controls.Add(Me.txtContactPhone)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.dpEnd)
        Me.Controls.Add(Me.dpStart)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.lvMedAssign)
        Me.Controls.Add(Me.cbAllMeds)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Medications"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Medications"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbAllMeds As System.Windows.Forms.ComboBox
    Friend WithEvents lvMedAssign As System.Windows.Forms.ListView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents btnNewMed As System.Windows.Forms.Button
End Class
