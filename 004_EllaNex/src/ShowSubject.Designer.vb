<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShowSubject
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShowSubject))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbEmail = New System.Windows.Forms.ListBox
        Me.chkDefaultEmail = New System.Windows.Forms.CheckBox
        Me.lblSubject = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.lblLastName = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblDOB = New System.Windows.Forms.Label
        Me.lblClass = New System.Windows.Forms.Label
        Me.lblClass2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblSchedule = New System.Windows.Forms.Label
        Me.gbEnrollment = New System.Windows.Forms.GroupBox
        Me.chkImage = New System.Windows.Forms.CheckBox
        Me.chkVoice = New System.Windows.Forms.CheckBox
        Me.chkFinger = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.gbEnrollment.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Last Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "First Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "SubjectID"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(192, 9)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 22
        Me.btnOK.Text = "OK"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lbEmail)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 266)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 136)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Alternate Emails"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(13, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(248, 32)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "If no alternate email addresses are specified the default PassPoint email will be" & _
            " used."
        '
        'lbEmail
        '
        Me.lbEmail.Location = New System.Drawing.Point(13, 20)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(249, 69)
        Me.lbEmail.TabIndex = 0
        Me.lbEmail.TabStop = False
        '
        'chkDefaultEmail
        '
        Me.chkDefaultEmail.AutoCheck = False
        Me.chkDefaultEmail.Checked = True
        Me.chkDefaultEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDefaultEmail.Location = New System.Drawing.Point(141, 187)
        Me.chkDefaultEmail.Name = "chkDefaultEmail"
        Me.chkDefaultEmail.Size = New System.Drawing.Size(136, 24)
        Me.chkDefaultEmail.TabIndex = 35
        Me.chkDefaultEmail.TabStop = False
        Me.chkDefaultEmail.Text = "Default Email"
        '
        'lblSubject
        '
        Me.lblSubject.BackColor = System.Drawing.Color.White
        Me.lblSubject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSubject.Location = New System.Drawing.Point(69, 8)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(100, 23)
        Me.lblSubject.TabIndex = 40
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFirstName
        '
        Me.lblFirstName.BackColor = System.Drawing.Color.White
        Me.lblFirstName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFirstName.Location = New System.Drawing.Point(69, 40)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(208, 20)
        Me.lblFirstName.TabIndex = 42
        '
        'lblLastName
        '
        Me.lblLastName.BackColor = System.Drawing.Color.White
        Me.lblLastName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastName.Location = New System.Drawing.Point(69, 67)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(208, 20)
        Me.lblLastName.TabIndex = 43
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(32, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "DOB"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDOB
        '
        Me.lblDOB.BackColor = System.Drawing.Color.White
        Me.lblDOB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOB.Location = New System.Drawing.Point(69, 94)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(94, 20)
        Me.lblDOB.TabIndex = 63
        Me.lblDOB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClass
        '
        Me.lblClass.BackColor = System.Drawing.Color.White
        Me.lblClass.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClass.Location = New System.Drawing.Point(139, 119)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(136, 20)
        Me.lblClass.TabIndex = 64
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClass2
        '
        Me.lblClass2.BackColor = System.Drawing.Color.White
        Me.lblClass2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClass2.Location = New System.Drawing.Point(139, 146)
        Me.lblClass2.Name = "lblClass2"
        Me.lblClass2.Size = New System.Drawing.Size(136, 20)
        Me.lblClass2.TabIndex = 65
        Me.lblClass2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(22, 150)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 81
        Me.Label17.Text = "Other Classification"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(33, 123)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 80
        Me.Label18.Text = "Job Classification"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(46, 249)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 13)
        Me.Label19.TabIndex = 82
        Me.Label19.Text = "Upload Schedule"
        '
        'lblSchedule
        '
        Me.lblSchedule.BackColor = System.Drawing.Color.White
        Me.lblSchedule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchedule.Location = New System.Drawing.Point(141, 245)
        Me.lblSchedule.Name = "lblSchedule"
        Me.lblSchedule.Size = New System.Drawing.Size(136, 20)
        Me.lblSchedule.TabIndex = 83
        Me.lblSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbEnrollment
        '
        Me.gbEnrollment.Controls.Add(Me.chkImage)
        Me.gbEnrollment.Controls.Add(Me.chkVoice)
        Me.gbEnrollment.Controls.Add(Me.chkFinger)
        Me.gbEnrollment.Location = New System.Drawing.Point(12, 165)
        Me.gbEnrollment.Name = "gbEnrollment"
        Me.gbEnrollment.Size = New System.Drawing.Size(114, 79)
        Me.gbEnrollment.TabIndex = 86
        Me.gbEnrollment.TabStop = False
        '
        'chkImage
        '
        Me.chkImage.AutoCheck = False
        Me.chkImage.AutoSize = True
        Me.chkImage.Location = New System.Drawing.Point(11, 50)
        Me.chkImage.Name = "chkImage"
        Me.chkImage.Size = New System.Drawing.Size(77, 17)
        Me.chkImage.TabIndex = 2
        Me.chkImage.TabStop = False
        Me.chkImage.Text = "Has Image"
        Me.chkImage.UseVisualStyleBackColor = True
        '
        'chkVoice
        '
        Me.chkVoice.AutoCheck = False
        Me.chkVoice.AutoSize = True
        Me.chkVoice.Location = New System.Drawing.Point(11, 31)
        Me.chkVoice.Name = "chkVoice"
        Me.chkVoice.Size = New System.Drawing.Size(75, 17)
        Me.chkVoice.TabIndex = 1
        Me.chkVoice.TabStop = False
        Me.chkVoice.Text = "Has Voice"
        Me.chkVoice.UseVisualStyleBackColor = True
        '
        'chkFinger
        '
        Me.chkFinger.AutoCheck = False
        Me.chkFinger.AutoSize = True
        Me.chkFinger.Location = New System.Drawing.Point(11, 12)
        Me.chkFinger.Name = "chkFinger"
        Me.chkFinger.Size = New System.Drawing.Size(97, 17)
        Me.chkFinger.TabIndex = 0
        Me.chkFinger.TabStop = False
        Me.chkFinger.Text = "Has Fingerprint"
        Me.chkFinger.UseVisualStyleBackColor = True
        '
        'ShowSubject
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(302, 411)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbEnrollment)
        Me.Controls.Add(Me.lblSchedule)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblClass2)
        Me.Controls.Add(Me.lblClass)
        Me.Controls.Add(Me.lblDOB)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.chkDefaultEmail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.lblSubject)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ShowSubject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Subject Informtion"
        Me.GroupBox1.ResumeLayout(False)
        Me.gbEnrollment.ResumeLayout(False)
        Me.gbEnrollment.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbEmail As System.Windows.Forms.ListBox
    Friend WithEvents chkDefaultEmail As System.Windows.Forms.CheckBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents lblClass2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents gbEnrollment As System.Windows.Forms.GroupBox
    Friend WithEvents chkImage As System.Windows.Forms.CheckBox
    Friend WithEvents chkVoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkFinger As System.Windows.Forms.CheckBox
    Friend WithEvents lblSchedule As System.Windows.Forms.Label
End Class
