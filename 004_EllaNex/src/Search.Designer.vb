Partial Public Class Search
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
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents chkPasspoint As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Search))
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tbLastName = New System.Windows.Forms.TextBox
        Me.lblSearch = New System.Windows.Forms.Label
        Me.chkPasspoint = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(16, 96)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.TabIndex = 1
        Me.cmdSearch.Text = "Search"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(144, 96)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        '
        'tbLastName
        '
        Me.tbLastName.Location = New System.Drawing.Point(16, 40)
        Me.tbLastName.MaxLength = 100
        Me.tbLastName.Name = "tbLastName"
        Me.tbLastName.Size = New System.Drawing.Size(200, 20)
        Me.tbLastName.TabIndex = 0
        Me.tbLastName.Text = ""
        '
        'lblSearch
        '
        Me.lblSearch.Location = New System.Drawing.Point(17, 16)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(200, 16)
        Me.lblSearch.TabIndex = 3
        Me.lblSearch.Text = "Enter last name of  subject. "
        '
        'chkPasspoint
        '
        Me.chkPasspoint.Location = New System.Drawing.Point(81, 67)
        Me.chkPasspoint.Name = "chkPasspoint"
        Me.chkPasspoint.Size = New System.Drawing.Size(78, 24)
        Me.chkPasspoint.TabIndex = 4
        Me.chkPasspoint.Text = "PassPoint"
        '
        'Search
        '
        Me.AcceptButton = Me.cmdSearch
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(230, 131)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkPasspoint)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.tbLastName)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Search"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search For Subject"
        Me.ResumeLayout(False)

    End Sub

End Class
