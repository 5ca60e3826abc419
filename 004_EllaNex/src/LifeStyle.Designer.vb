<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LifeStyle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LifeStyle))
        Me.btnDone = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAddWHB = New System.Windows.Forms.Button
        Me.btnRemoveWHB = New System.Windows.Forms.Button
        Me.btnEditWHB = New System.Windows.Forms.Button
        Me.btnEditFR = New System.Windows.Forms.Button
        Me.btnRemoveFR = New System.Windows.Forms.Button
        Me.btnAddFR = New System.Windows.Forms.Button
        Me.lvFR = New System.Windows.Forms.ListView
        Me.lvWHB = New System.Windows.Forms.ListView
        Me.chkImmediateBAC = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(12, 460)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 23)
        Me.btnDone.TabIndex = 17
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(496, 460)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAddWHB
        '
        Me.btnAddWHB.Location = New System.Drawing.Point(496, 49)
        Me.btnAddWHB.Name = "btnAddWHB"
        Me.btnAddWHB.Size = New System.Drawing.Size(75, 23)
        Me.btnAddWHB.TabIndex = 20
        Me.btnAddWHB.Text = "Add"
        Me.btnAddWHB.UseVisualStyleBackColor = True
        '
        'btnRemoveWHB
        '
        Me.btnRemoveWHB.Location = New System.Drawing.Point(496, 147)
        Me.btnRemoveWHB.Name = "btnRemoveWHB"
        Me.btnRemoveWHB.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveWHB.TabIndex = 21
        Me.btnRemoveWHB.Text = "Remove"
        Me.btnRemoveWHB.UseVisualStyleBackColor = True
        '
        'btnEditWHB
        '
        Me.btnEditWHB.Location = New System.Drawing.Point(496, 88)
        Me.btnEditWHB.Name = "btnEditWHB"
        Me.btnEditWHB.Size = New System.Drawing.Size(75, 23)
        Me.btnEditWHB.TabIndex = 22
        Me.btnEditWHB.Text = "Edit"
        Me.btnEditWHB.UseVisualStyleBackColor = True
        '
        'btnEditFR
        '
        Me.btnEditFR.Location = New System.Drawing.Point(450, 266)
        Me.btnEditFR.Name = "btnEditFR"
        Me.btnEditFR.Size = New System.Drawing.Size(75, 23)
        Me.btnEditFR.TabIndex = 25
        Me.btnEditFR.Text = "Edit"
        Me.btnEditFR.UseVisualStyleBackColor = True
        '
        'btnRemoveFR
        '
        Me.btnRemoveFR.Location = New System.Drawing.Point(450, 325)
        Me.btnRemoveFR.Name = "btnRemoveFR"
        Me.btnRemoveFR.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveFR.TabIndex = 24
        Me.btnRemoveFR.Text = "Remove"
        Me.btnRemoveFR.UseVisualStyleBackColor = True
        '
        'btnAddFR
        '
        Me.btnAddFR.Location = New System.Drawing.Point(450, 227)
        Me.btnAddFR.Name = "btnAddFR"
        Me.btnAddFR.Size = New System.Drawing.Size(75, 23)
        Me.btnAddFR.TabIndex = 23
        Me.btnAddFR.Text = "Add"
        Me.btnAddFR.UseVisualStyleBackColor = True
        '
        'lvFR
        '
        Me.lvFR.FullRowSelect = True
        Me.lvFR.GridLines = True
        Me.lvFR.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvFR.Location = New System.Drawing.Point(33, 210)
        Me.lvFR.Name = "lvFR"
        Me.lvFR.Size = New System.Drawing.Size(402, 228)
        Me.lvFR.TabIndex = 27
        Me.lvFR.UseCompatibleStateImageBehavior = False
        Me.lvFR.View = System.Windows.Forms.View.Details
        '
        'lvWHB
        '
        Me.lvWHB.FullRowSelect = True
        Me.lvWHB.GridLines = True
        Me.lvWHB.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvWHB.Location = New System.Drawing.Point(12, 27)
        Me.lvWHB.Name = "lvWHB"
        Me.lvWHB.Size = New System.Drawing.Size(466, 143)
        Me.lvWHB.TabIndex = 28
        Me.lvWHB.UseCompatibleStateImageBehavior = False
        Me.lvWHB.View = System.Windows.Forms.View.Details
        '
        'chkImmediateBAC
        '
        Me.chkImmediateBAC.AutoSize = True
        Me.chkImmediateBAC.Location = New System.Drawing.Point(222, 460)
        Me.chkImmediateBAC.Name = "chkImmediateBAC"
        Me.chkImmediateBAC.Size = New System.Drawing.Size(162, 17)
        Me.chkImmediateBAC.TabIndex = 29
        Me.chkImmediateBAC.Text = "Schedule An Immediate Test"
        Me.chkImmediateBAC.UseVisualStyleBackColor = True
        '
        'LifeStyle
        '
        Me.AcceptButton = Me.btnDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(577, 491)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkImmediateBAC)
        Me.Controls.Add(Me.lvWHB)
        Me.Controls.Add(Me.lvFR)
        Me.Controls.Add(Me.btnEditFR)
        Me.Controls.Add(Me.btnRemoveFR)
        Me.Controls.Add(Me.btnAddFR)
        Me.Controls.Add(Me.btnEditWHB)
        Me.Controls.Add(Me.btnRemoveWHB)
        Me.Controls.Add(Me.btnAddWHB)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LifeStyle"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Schedule"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAddWHB As System.Windows.Forms.Button
    Friend WithEvents btnRemoveWHB As System.Windows.Forms.Button
    Friend WithEvents btnEditWHB As System.Windows.Forms.Button
    Friend WithEvents btnEditFR As System.Windows.Forms.Button
    Friend WithEvents btnRemoveFR As System.Windows.Forms.Button
    Friend WithEvents btnAddFR As System.Windows.Forms.Button
    Friend WithEvents lvFR As System.Windows.Forms.ListView
    Friend WithEvents lvWHB As System.Windows.Forms.ListView
    Friend WithEvents chkImmediateBAC As System.Windows.Forms.CheckBox
End Class
