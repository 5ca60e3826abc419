Option Compare Text
Option Strict On
Option Explicit On

Partial Public Class AddSubject
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkDefaultEmail As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents AddSTAlternateEmails As System.Windows.Forms.GroupBox
    Friend WithEvents tbAddInputEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAddRemoveEmail As System.Windows.Forms.Button
    Friend WithEvents btnAddAddEmail As System.Windows.Forms.Button
    Friend WithEvents lbAddEmail As System.Windows.Forms.ListBox
    Friend WithEvents btnAddSubject As System.Windows.Forms.Button
    Friend WithEvents btnAddCancel As System.Windows.Forms.Button
    Friend WithEvents AddSchedule As System.Windows.Forms.DomainUpDown
    Friend WithEvents cbAddClass2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbAddClass As System.Windows.Forms.ComboBox
    Friend WithEvents tbAddDOB As System.Windows.Forms.TextBox
    Friend WithEvents tbAddLastName As System.Windows.Forms.TextBox
    Friend WithEvents btnMBOptions As System.Windows.Forms.Button
    Friend WithEvents tbAddFirstName As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkDefaultEmail = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.AddSTAlternateEmails = New System.Windows.Forms.GroupBox
        Me.tbAddInputEmail = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnAddRemoveEmail = New System.Windows.Forms.Button
        Me.btnAddAddEmail = New System.Windows.Forms.Button
        Me.lbAddEmail = New System.Windows.Forms.ListBox
        Me.btnAddSubject = New System.Windows.Forms.Button
        Me.btnAddCancel = New System.Windows.Forms.Button
        Me.AddSchedule = New System.Windows.Forms.DomainUpDown
        Me.cbAddClass2 = New System.Windows.Forms.ComboBox
        Me.cbAddClass = New System.Windows.Forms.ComboBox
        Me.tbAddDOB = New System.Windows.Forms.TextBox
        Me.tbAddLastName = New System.Windows.Forms.TextBox
        Me.tbAddFirstName = New System.Windows.Forms.TextBox
        Me.btnMBOptions = New System.Windows.Forms.Button
        Me.AddSTAlternateEmails.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(17, 177)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 13)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Upload Schedule"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 148)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 97
        Me.Label17.Text = "Other Classification"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 96
        Me.Label18.Text = "Job Classification"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(32, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 92
        Me.Label9.Text = "DOB"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDefaultEmail
        '
        Me.chkDefaultEmail.AutoCheck = False
        Me.chkDefaultEmail.Checked = True
        Me.chkDefaultEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDefaultEmail.Location = New System.Drawing.Point(35, 203)
        Me.chkDefaultEmail.Name = "chkDefaultEmail"
        Me.chkDefaultEmail.Size = New System.Drawing.Size(112, 24)
        Me.chkDefaultEmail.TabIndex = 6
        Me.chkDefaultEmail.TabStop = False
        Me.chkDefaultEmail.Text = "Set Default Email"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Last Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "First Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "SubjectID"
        '
        'lblSubject
        '
        Me.lblSubject.BackColor = System.Drawing.Color.White
        Me.lblSubject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSubject.Enabled = False
        Me.lblSubject.Location = New System.Drawing.Point(67, 8)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(100, 23)
        Me.lblSubject.TabIndex = 89
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddSTAlternateEmails
        '
        Me.AddSTAlternateEmails.Controls.Add(Me.tbAddInputEmail)
        Me.AddSTAlternateEmails.Controls.Add(Me.Label4)
        Me.AddSTAlternateEmails.Controls.Add(Me.btnAddRemoveEmail)
        Me.AddSTAlternateEmails.Controls.Add(Me.btnAddAddEmail)
        Me.AddSTAlternateEmails.Controls.Add(Me.lbAddEmail)
        Me.AddSTAlternateEmails.Location = New System.Drawing.Point(8, 239)
        Me.AddSTAlternateEmails.Name = "AddSTAlternateEmails"
        Me.AddSTAlternateEmails.Size = New System.Drawing.Size(352, 160)
        Me.AddSTAlternateEmails.TabIndex = 100
        Me.AddSTAlternateEmails.TabStop = False
        Me.AddSTAlternateEmails.Text = "Alternate Emails"
        '
        'tbAddInputEmail
        '
        Me.tbAddInputEmail.Location = New System.Drawing.Point(16, 18)
        Me.tbAddInputEmail.MaxLength = 100
        Me.tbAddInputEmail.Name = "tbAddInputEmail"
        Me.tbAddInputEmail.Size = New System.Drawing.Size(232, 20)
        Me.tbAddInputEmail.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(272, 32)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "If no alternate email addresses are specified the default PassPoint email will be " & _
            "used."
        '
        'btnAddRemoveEmail
        '
        Me.btnAddRemoveEmail.Location = New System.Drawing.Point(264, 56)
        Me.btnAddRemoveEmail.Name = "btnAddRemoveEmail"
        Me.btnAddRemoveEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnAddRemoveEmail.TabIndex = 10
        Me.btnAddRemoveEmail.Text = "Remove"
        '
        'btnAddAddEmail
        '
        Me.btnAddAddEmail.Location = New System.Drawing.Point(264, 16)
        Me.btnAddAddEmail.Name = "btnAddAddEmail"
        Me.btnAddAddEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnAddAddEmail.TabIndex = 8
        Me.btnAddAddEmail.Text = "Add"
        '
        'lbAddEmail
        '
        Me.lbAddEmail.Location = New System.Drawing.Point(15, 47)
        Me.lbAddEmail.Name = "lbAddEmail"
        Me.lbAddEmail.Size = New System.Drawing.Size(232, 69)
        Me.lbAddEmail.TabIndex = 9
        '
        'btnAddSubject
        '
        Me.btnAddSubject.Location = New System.Drawing.Point(268, 8)
        Me.btnAddSubject.Name = "btnAddSubject"
        Me.btnAddSubject.Size = New System.Drawing.Size(96, 23)
        Me.btnAddSubject.TabIndex = 11
        Me.btnAddSubject.Text = "Add Subject"
        '
        'btnAddCancel
        '
        Me.btnAddCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAddCancel.Location = New System.Drawing.Point(268, 97)
        Me.btnAddCancel.Name = "btnAddCancel"
        Me.btnAddCancel.Size = New System.Drawing.Size(96, 23)
        Me.btnAddCancel.TabIndex = 12
        Me.btnAddCancel.Text = "Cancel"
        '
        'AddSchedule
        '
        Me.AddSchedule.Items.Add("Monday / Thursday")
        Me.AddSchedule.Items.Add("Tuesday / Friday")
        Me.AddSchedule.Items.Add("Monday / Friday")
        Me.AddSchedule.Location = New System.Drawing.Point(112, 174)
        Me.AddSchedule.Name = "AddSchedule"
        Me.AddSchedule.SelectedIndex = 0
        Me.AddSchedule.Size = New System.Drawing.Size(120, 20)
        Me.AddSchedule.TabIndex = 5
        Me.AddSchedule.Text = "Monday / Thursday"
        '
        'cbAddClass2
        '
        Me.cbAddClass2.Enabled = False
        Me.cbAddClass2.Location = New System.Drawing.Point(112, 146)
        Me.cbAddClass2.Name = "cbAddClass2"
        Me.cbAddClass2.Size = New System.Drawing.Size(152, 21)
        Me.cbAddClass2.TabIndex = 4
        '
        'cbAddClass
        '
        Me.cbAddClass.Location = New System.Drawing.Point(112, 118)
        Me.cbAddClass.Name = "cbAddClass"
        Me.cbAddClass.Size = New System.Drawing.Size(152, 21)
        Me.cbAddClass.TabIndex = 3
        '
        'tbAddDOB
        '
        Me.tbAddDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddDOB.Location = New System.Drawing.Point(67, 91)
        Me.tbAddDOB.MaxLength = 25
        Me.tbAddDOB.Name = "tbAddDOB"
        Me.tbAddDOB.Size = New System.Drawing.Size(96, 20)
        Me.tbAddDOB.TabIndex = 2
        '
        'tbAddLastName
        '
        Me.tbAddLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddLastName.Location = New System.Drawing.Point(67, 64)
        Me.tbAddLastName.MaxLength = 25
        Me.tbAddLastName.Name = "tbAddLastName"
        Me.tbAddLastName.Size = New System.Drawing.Size(208, 20)
        Me.tbAddLastName.TabIndex = 1
        '
        'tbAddFirstName
        '
        Me.tbAddFirstName.Location = New System.Drawing.Point(67, 38)
        Me.tbAddFirstName.MaxLength = 25
        Me.tbAddFirstName.Name = "tbAddFirstName"
        Me.tbAddFirstName.Size = New System.Drawing.Size(208, 20)
        Me.tbAddFirstName.TabIndex = 0
        '
        'btnMBOptions
        '
        Me.btnMBOptions.Location = New System.Drawing.Point(218, 203)
        Me.btnMBOptions.Name = "btnMBOptions"
        Me.btnMBOptions.Size = New System.Drawing.Size(117, 23)
        Me.btnMBOptions.TabIndex = 102
        Me.btnMBOptions.Text = "MobileBreath Options"
        Me.btnMBOptions.UseVisualStyleBackColor = True
        '
        'AddSubject
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 405)
        Me.Controls.Add(Me.btnMBOptions)
        Me.Controls.Add(Me.tbAddFirstName)
        Me.Controls.Add(Me.tbAddLastName)
        Me.Controls.Add(Me.tbAddDOB)
        Me.Controls.Add(Me.cbAddClass)
        Me.Controls.Add(Me.cbAddClass2)
        Me.Controls.Add(Me.AddSchedule)
        Me.Controls.Add(Me.btnAddCancel)
        Me.Controls.Add(Me.btnAddSubject)
        Me.Controls.Add(Me.AddSTAlternateEmails)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.chkDefaultEmail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSubject)
        Me.Name = "AddSubject"
        Me.Text = "AddSubject"
        Me.AddSTAlternateEmails.ResumeLayout(False)
        Me.AddSTAlternateEmails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
