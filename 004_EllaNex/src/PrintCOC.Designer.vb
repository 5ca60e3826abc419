<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintCOC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintCOC))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.rbControlID = New System.Windows.Forms.RadioButton
        Me.rbLastname = New System.Windows.Forms.RadioButton
        Me.rbSubject = New System.Windows.Forms.RadioButton
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.lvCOC = New System.Windows.Forms.ListView
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnDone = New System.Windows.Forms.Button
        Me.dudReason = New System.Windows.Forms.DomainUpDown
        Me.lblReason = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.rbControlID)
        Me.GroupBox1.Controls.Add(Me.rbLastname)
        Me.GroupBox1.Controls.Add(Me.rbSubject)
        Me.GroupBox1.Controls.Add(Me.rbAll)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(559, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search By"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(468, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rbControlID
        '
        Me.rbControlID.AutoSize = True
        Me.rbControlID.Location = New System.Drawing.Point(336, 20)
        Me.rbControlID.Name = "rbControlID"
        Me.rbControlID.Size = New System.Drawing.Size(69, 17)
        Me.rbControlID.TabIndex = 3
        Me.rbControlID.Text = "ControlID"
        Me.rbControlID.UseVisualStyleBackColor = True
        '
        'rbLastname
        '
        Me.rbLastname.AutoSize = True
        Me.rbLastname.Location = New System.Drawing.Point(218, 20)
        Me.rbLastname.Name = "rbLastname"
        Me.rbLastname.Size = New System.Drawing.Size(76, 17)
        Me.rbLastname.TabIndex = 2
        Me.rbLastname.Text = "Last Name"
        Me.rbLastname.UseVisualStyleBackColor = True
        '
        'rbSubject
        '
        Me.rbSubject.AutoSize = True
        Me.rbSubject.Location = New System.Drawing.Point(101, 20)
        Me.rbSubject.Name = "rbSubject"
        Me.rbSubject.Size = New System.Drawing.Size(75, 17)
        Me.rbSubject.TabIndex = 1
        Me.rbSubject.Text = "Subject ID"
        Me.rbSubject.UseVisualStyleBackColor = True
        '
        'rbAll
        '
        Me.rbAll.AutoSize = True
        Me.rbAll.Checked = True
        Me.rbAll.Location = New System.Drawing.Point(23, 20)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(36, 17)
        Me.rbAll.TabIndex = 0
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "All"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'lvCOC
        '
        Me.lvCOC.FullRowSelect = True
        Me.lvCOC.GridLines = True
        Me.lvCOC.HideSelection = False
        Me.lvCOC.Location = New System.Drawing.Point(2, 72)
        Me.lvCOC.MultiSelect = False
        Me.lvCOC.Name = "lvCOC"
        Me.lvCOC.Size = New System.Drawing.Size(580, 319)
        Me.lvCOC.TabIndex = 1
        Me.lvCOC.UseCompatibleStateImageBehavior = False
        Me.lvCOC.View = System.Windows.Forms.View.Details
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(12, 400)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnDone
        '
        Me.btnDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDone.Location = New System.Drawing.Point(496, 397)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 23)
        Me.btnDone.TabIndex = 3
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'dudReason
        '
        Me.dudReason.Items.Add("Select Reason for COC")
        Me.dudReason.Items.Add("Non-Talrotia Request")
        Me.dudReason.Items.Add("Unable to upload TalroTia Watch")
        Me.dudReason.Items.Add("Less than 3 nights of data")
        Me.dudReason.Items.Add("Missed upload")
        Me.dudReason.Location = New System.Drawing.Point(186, 400)
        Me.dudReason.Name = "dudReason"
        Me.dudReason.Size = New System.Drawing.Size(260, 20)
        Me.dudReason.TabIndex = 4
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.Location = New System.Drawing.Point(137, 404)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(44, 13)
        Me.lblReason.TabIndex = 5
        Me.lblReason.Text = "Reason"
        '
        'PrintCOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnDone
        Me.ClientSize = New System.Drawing.Size(583, 432)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblReason)
        Me.Controls.Add(Me.dudReason)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.lvCOC)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrintCOC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print/RePrint COC"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rbControlID As System.Windows.Forms.RadioButton
    Friend WithEvents rbLastname As System.Windows.Forms.RadioButton
    Friend WithEvents rbSubject As System.Windows.Forms.RadioButton
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents lvCOC As System.Windows.Forms.ListView
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents dudReason As System.Windows.Forms.DomainUpDown
    Friend WithEvents lblReason As System.Windows.Forms.Label
End Class
