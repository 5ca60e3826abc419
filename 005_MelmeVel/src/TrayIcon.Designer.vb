<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrayIcon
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

    '  Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbProgress As System.Windows.Forms.TextBox
    Friend WithEvents MelmeVel As System.Windows.Forms.NotifyIcon
    Friend WithEvents ctxNotify As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuEnable As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDisable As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents tmrUpload As System.Windows.Forms.Timer
    Friend WithEvents lbSubject As System.Windows.Forms.Label
    Friend WithEvents lbUnit As System.Windows.Forms.Label
    Friend WithEvents tmrClear As System.Windows.Forms.Timer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TrayIcon))
        Me.tbProgress = New System.Windows.Forms.TextBox
        Me.MelmeVel = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ctxNotify = New System.Windows.Forms.ContextMenu
        Me.mnuEnable = New System.Windows.Forms.MenuItem
        Me.mnuDisable = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.tmrUpload = New System.Windows.Forms.Timer(Me.components)
        Me.lbSubject = New System.Windows.Forms.Label
        Me.lbUnit = New System.Windows.Forms.Label
        Me.tmrClear = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'tbProgress
        '
        Me.tbProgress.BackColor = System.Drawing.Color.LightBlue
        Me.tbProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbProgress.Location = New System.Drawing.Point(15, 15)
        Me.tbProgress.MaxLength = 50
        Me.tbProgress.Name = "tbProgress"
        Me.tbProgress.ReadOnly = True
        Me.tbProgress.Size = New System.Drawing.Size(232, 20)
        Me.tbProgress.TabIndex = 96
        Me.tbProgress.TabStop = False
        Me.tbProgress.Text = "Initializing ..."
        Me.tbProgress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MelmeVel
        '
        Me.MelmeVel.ContextMenu = Me.ctxNotify
        Me.MelmeVel.Icon = CType(resources.GetObject("MelmeVel.Icon"), System.Drawing.Icon)
        Me.MelmeVel.Text = "ST Scroll Key Uploader"
        Me.MelmeVel.Visible = True
        '
        'ctxNotify
        '
        Me.ctxNotify.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnable, Me.mnuDisable, Me.mnuExit})
        '
        'mnuEnable
        '
        Me.mnuEnable.Index = 0
        Me.mnuEnable.Text = "Enable Scroll Key Uploading"
        '
        'mnuDisable
        '
        Me.mnuDisable.Index = 1
        Me.mnuDisable.Text = "Disable Scroll Key Uploading"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 2
        Me.mnuExit.Text = "Exit Scroll Key Uploading"
        '
        'tmrUpload
        '
        Me.tmrUpload.Interval = 50
        '
        'lbSubject
        '
        Me.lbSubject.BackColor = System.Drawing.Color.White
        Me.lbSubject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbSubject.Location = New System.Drawing.Point(6, 43)
        Me.lbSubject.Name = "lbSubject"
        Me.lbSubject.Size = New System.Drawing.Size(96, 23)
        Me.lbSubject.TabIndex = 97
        Me.lbSubject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbUnit
        '
        Me.lbUnit.BackColor = System.Drawing.Color.White
        Me.lbUnit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbUnit.Location = New System.Drawing.Point(112, 43)
        Me.lbUnit.Name = "lbUnit"
        Me.lbUnit.Size = New System.Drawing.Size(144, 23)
        Me.lbUnit.TabIndex = 98
        Me.lbUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrayIcon
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(262, 75)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbUnit)
        Me.Controls.Add(Me.lbSubject)
        Me.Controls.Add(Me.tbProgress)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TrayIcon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "One Key Uploading In Progress"
        Me.ResumeLayout(False)

    End Sub
End Class
