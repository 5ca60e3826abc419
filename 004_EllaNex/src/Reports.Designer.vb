<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reports
    Inherits System.Windows.Forms.Form
    Friend WithEvents lstReports As System.Windows.Forms.ListBox
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdDisplay As System.Windows.Forms.Button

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Reports))
        Me.lstReports = New System.Windows.Forms.ListBox
        Me.cmdDone = New System.Windows.Forms.Button
        Me.cmdDisplay = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstReports
        '
        Me.lstReports.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstReports.Location = New System.Drawing.Point(0, 8)
        Me.lstReports.Name = "lstReports"
        Me.lstReports.Size = New System.Drawing.Size(304, 225)
        Me.lstReports.TabIndex = 0
        '
        'cmdDone
        '
        Me.cmdDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDone.Location = New System.Drawing.Point(200, 244)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(87, 23)
        Me.cmdDone.TabIndex = 2
        Me.cmdDone.Text = "Done"
        '
        'cmdDisplay
        '
        Me.cmdDisplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdDisplay.Location = New System.Drawing.Point(16, 244)
        Me.cmdDisplay.Name = "cmdDisplay"
        Me.cmdDisplay.Size = New System.Drawing.Size(87, 23)
        Me.cmdDisplay.TabIndex = 1
        Me.cmdDisplay.Text = "Display"
        '
        'Reports
        '
        Me.AcceptButton = Me.cmdDisplay
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdDone
        Me.ClientSize = New System.Drawing.Size(304, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.cmdDisplay)
        Me.Controls.Add(Me.lstReports)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Reports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Select A Report"
        Me.ResumeLayout(False)

    End Sub

End Class
