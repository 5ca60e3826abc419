Partial Public Class SelectModifyOfficer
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
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstOfficer As System.Windows.Forms.ListView
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SelectModifyOfficer))
        Me.btnAccept = New System.Windows.Forms.Button
        Me.btnDone = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstOfficer = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(8, 96)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.TabIndex = 0
        Me.btnAccept.Text = "Select"
        '
        'btnDone
        '
        Me.btnDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDone.Location = New System.Drawing.Point(8, 272)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.TabIndex = 2
        Me.btnDone.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(96, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(480, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Select an Officer."
        '
        'lstOfficer
        '
        Me.lstOfficer.FullRowSelect = True
        Me.lstOfficer.GridLines = True
        Me.lstOfficer.Location = New System.Drawing.Point(96, 40)
        Me.lstOfficer.MultiSelect = False
        Me.lstOfficer.Name = "lstOfficer"
        Me.lstOfficer.Size = New System.Drawing.Size(576, 288)
        Me.lstOfficer.TabIndex = 10
        Me.lstOfficer.View = System.Windows.Forms.View.Details
        '
        'SelectModifyOfficer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnDone
        Me.ClientSize = New System.Drawing.Size(678, 339)
        Me.ControlBox = False
        Me.Controls.Add(Me.lstOfficer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnAccept)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SelectModifyOfficer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Officer"
        Me.ResumeLayout(False)

    End Sub

End Class
