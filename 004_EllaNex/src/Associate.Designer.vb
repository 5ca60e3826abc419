<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Associate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Associate))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAssoc = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lstBA = New System.Windows.Forms.ListView
        Me.lstMBUnits = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(172, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select a Breathalyzer to associate"
        '
        'btnAssoc
        '
        Me.btnAssoc.Location = New System.Drawing.Point(12, 199)
        Me.btnAssoc.Name = "btnAssoc"
        Me.btnAssoc.Size = New System.Drawing.Size(75, 23)
        Me.btnAssoc.TabIndex = 2
        Me.btnAssoc.Text = "Associate"
        Me.btnAssoc.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(296, 199)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lstBA
        '
        Me.lstBA.CheckBoxes = True
        Me.lstBA.FullRowSelect = True
        Me.lstBA.GridLines = True
        Me.lstBA.Location = New System.Drawing.Point(136, 26)
        Me.lstBA.MultiSelect = False
        Me.lstBA.Name = "lstBA"
        Me.lstBA.Size = New System.Drawing.Size(238, 159)
        Me.lstBA.TabIndex = 89
        Me.lstBA.UseCompatibleStateImageBehavior = False
        Me.lstBA.View = System.Windows.Forms.View.Details
        '
        'lstMBUnits
        '
        Me.lstMBUnits.CheckBoxes = True
        Me.lstMBUnits.FullRowSelect = True
        Me.lstMBUnits.GridLines = True
        Me.lstMBUnits.Location = New System.Drawing.Point(12, 9)
        Me.lstMBUnits.MultiSelect = False
        Me.lstMBUnits.Name = "lstMBUnits"
        Me.lstMBUnits.Size = New System.Drawing.Size(98, 176)
        Me.lstMBUnits.TabIndex = 93
        Me.lstMBUnits.UseCompatibleStateImageBehavior = False
        Me.lstMBUnits.View = System.Windows.Forms.View.Details
        '
        'Associate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(383, 230)
        Me.ControlBox = False
        Me.Controls.Add(Me.lstMBUnits)
        Me.Controls.Add(Me.lstBA)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAssoc)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Associate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Associate Breathalyzer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAssoc As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lstBA As System.Windows.Forms.ListView
    Friend WithEvents lstMBUnits As System.Windows.Forms.ListView
End Class
