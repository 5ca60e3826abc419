<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Activation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Activation))
        Me.lvActivation = New System.Windows.Forms.ListView
        Me.btnRequest = New System.Windows.Forms.Button
        Me.btnDone = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lvActivation
        '
        Me.lvActivation.FullRowSelect = True
        Me.lvActivation.Location = New System.Drawing.Point(99, 12)
        Me.lvActivation.Name = "lvActivation"
        Me.lvActivation.Size = New System.Drawing.Size(420, 249)
        Me.lvActivation.TabIndex = 0
        Me.lvActivation.UseCompatibleStateImageBehavior = False
        Me.lvActivation.View = System.Windows.Forms.View.Details
        '
        'btnRequest
        '
        Me.btnRequest.Location = New System.Drawing.Point(12, 32)
        Me.btnRequest.Name = "btnRequest"
        Me.btnRequest.Size = New System.Drawing.Size(75, 48)
        Me.btnRequest.TabIndex = 1
        Me.btnRequest.Text = "Request Change"
        Me.btnRequest.UseVisualStyleBackColor = True
        '
        'btnDone
        '
        Me.btnDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDone.Location = New System.Drawing.Point(12, 221)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 23)
        Me.btnDone.TabIndex = 2
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'Activation
        '
        Me.AcceptButton = Me.btnRequest
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnDone
        Me.ClientSize = New System.Drawing.Size(526, 273)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnRequest)
        Me.Controls.Add(Me.lvActivation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Activation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Activation State"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvActivation As System.Windows.Forms.ListView
    Friend WithEvents btnRequest As System.Windows.Forms.Button
    Friend WithEvents btnDone As System.Windows.Forms.Button
End Class
