<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IntakeWorksheet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IntakeWorksheet))
        Me.Label1 = New System.Windows.Forms.Label
        Me.rbWakeUpN = New System.Windows.Forms.RadioButton
        Me.rbWakeUpY = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.tbJob = New System.Windows.Forms.TextBox
        Me.btnDone = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbNightPainN = New System.Windows.Forms.RadioButton
        Me.rbNightPainY = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rbWorkoutN = New System.Windows.Forms.RadioButton
        Me.rbWorkoutY = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.rbApneaN = New System.Windows.Forms.RadioButton
        Me.rbApneaY = New System.Windows.Forms.RadioButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.rbShiftWorkN = New System.Windows.Forms.RadioButton
        Me.rbShiftWorkY = New System.Windows.Forms.RadioButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.rbAlcoholN = New System.Windows.Forms.RadioButton
        Me.rbAlcoholY = New System.Windows.Forms.RadioButton
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.rbTobaccoN = New System.Windows.Forms.RadioButton
        Me.rbTobaccoY = New System.Windows.Forms.RadioButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.rbRxNoonN = New System.Windows.Forms.RadioButton
        Me.rbRxNoonY = New System.Windows.Forms.RadioButton
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.rbMedsAnxietyN = New System.Windows.Forms.RadioButton
        Me.rbMedsAnxietyY = New System.Windows.Forms.RadioButton
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.rbMedsOtherN = New System.Windows.Forms.RadioButton
        Me.rbMedsOtherY = New System.Windows.Forms.RadioButton
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.rbMedsPainN = New System.Windows.Forms.RadioButton
        Me.rbMedsPainY = New System.Windows.Forms.RadioButton
        Me.btnMedications = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.rbPastUseE = New System.Windows.Forms.RadioButton
        Me.rbPastUse3 = New System.Windows.Forms.RadioButton
        Me.rbPastUseR = New System.Windows.Forms.RadioButton
        Me.rbPastUseN = New System.Windows.Forms.RadioButton
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.rbSnoreH = New System.Windows.Forms.RadioButton
        Me.rbSnoreL = New System.Windows.Forms.RadioButton
        Me.rbSnoreM = New System.Windows.Forms.RadioButton
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.rbActivityWorkH = New System.Windows.Forms.RadioButton
        Me.rbActivityWorkL = New System.Windows.Forms.RadioButton
        Me.rbActivityWorkM = New System.Windows.Forms.RadioButton
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.rbActivityGeneralH = New System.Windows.Forms.RadioButton
        Me.rbActivityGeneralL = New System.Windows.Forms.RadioButton
        Me.rbActivityGeneralM = New System.Windows.Forms.RadioButton
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.rbSupplementsH = New System.Windows.Forms.RadioButton
        Me.rbSupplementsM = New System.Windows.Forms.RadioButton
        Me.rbSupplementsN = New System.Windows.Forms.RadioButton
        Me.rbSupplementsL = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.rbRxMorningY = New System.Windows.Forms.RadioButton
        Me.rbRxMorningN = New System.Windows.Forms.RadioButton
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.rbRxEveningY = New System.Windows.Forms.RadioButton
        Me.rbRxEveningN = New System.Windows.Forms.RadioButton
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.rbRxBedTimeY = New System.Windows.Forms.RadioButton
        Me.rbRxBedTimeN = New System.Windows.Forms.RadioButton
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.rbMedsDepressionN = New System.Windows.Forms.RadioButton
        Me.rbMedsDepressionY = New System.Windows.Forms.RadioButton
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.rbMedsADHDN = New System.Windows.Forms.RadioButton
        Me.rbMedsADHDY = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Do you wake up often during sleep? "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbWakeUpN
        '
        Me.rbWakeUpN.AutoSize = True
        Me.rbWakeUpN.Location = New System.Drawing.Point(73, 6)
        Me.rbWakeUpN.Name = "rbWakeUpN"
        Me.rbWakeUpN.Size = New System.Drawing.Size(39, 17)
        Me.rbWakeUpN.TabIndex = 1
        Me.rbWakeUpN.Text = "No"
        Me.rbWakeUpN.UseVisualStyleBackColor = True
        '
        'rbWakeUpY
        '
        Me.rbWakeUpY.AutoSize = True
        Me.rbWakeUpY.Location = New System.Drawing.Point(11, 6)
        Me.rbWakeUpY.Name = "rbWakeUpY"
        Me.rbWakeUpY.Size = New System.Drawing.Size(43, 17)
        Me.rbWakeUpY.TabIndex = 0
        Me.rbWakeUpY.Text = "Yes"
        Me.rbWakeUpY.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(187, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Does leg pain wake you at night?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Do you have sleep apnea?"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(359, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Do you snore?"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(186, 42)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Do you work with chemicals or products that contain alcohol?"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(2, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(216, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Do you work shift work/unusual hours?"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 309)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(186, 15)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Rate your activity level in general:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Rate your activity level at work:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(361, 303)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(243, 15)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Describe your past alcohol and drug abuse:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(361, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(208, 15)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Do you take prescription medicatons:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(361, 154)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(243, 15)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Are you taking prescription medications for: "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(2, 228)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(171, 15)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Do you use tobacco products?"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(2, 365)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(225, 15)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Do you use energy supplements/drinks?"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(2, 89)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(182, 15)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Do you walk, run, bike, workout?"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(2, 428)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "What is your job?"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbJob
        '
        Me.tbJob.Location = New System.Drawing.Point(101, 425)
        Me.tbJob.MaxLength = 200
        Me.tbJob.Name = "tbJob"
        Me.tbJob.Size = New System.Drawing.Size(629, 20)
        Me.tbJob.TabIndex = 45
        Me.tbJob.TabStop = False
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(655, 463)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 23)
        Me.btnDone.TabIndex = 46
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 463)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 47
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbWakeUpN)
        Me.Panel1.Controls.Add(Me.rbWakeUpY)
        Me.Panel1.Location = New System.Drawing.Point(224, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(122, 28)
        Me.Panel1.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbNightPainN)
        Me.Panel2.Controls.Add(Me.rbNightPainY)
        Me.Panel2.Location = New System.Drawing.Point(224, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(122, 28)
        Me.Panel2.TabIndex = 41
        '
        'rbNightPainN
        '
        Me.rbNightPainN.AutoSize = True
        Me.rbNightPainN.Location = New System.Drawing.Point(71, 6)
        Me.rbNightPainN.Name = "rbNightPainN"
        Me.rbNightPainN.Size = New System.Drawing.Size(39, 17)
        Me.rbNightPainN.TabIndex = 3
        Me.rbNightPainN.Text = "No"
        Me.rbNightPainN.UseVisualStyleBackColor = True
        '
        'rbNightPainY
        '
        Me.rbNightPainY.AutoSize = True
        Me.rbNightPainY.Location = New System.Drawing.Point(12, 6)
        Me.rbNightPainY.Name = "rbNightPainY"
        Me.rbNightPainY.Size = New System.Drawing.Size(43, 17)
        Me.rbNightPainY.TabIndex = 2
        Me.rbNightPainY.Text = "Yes"
        Me.rbNightPainY.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbWorkoutN)
        Me.Panel3.Controls.Add(Me.rbWorkoutY)
        Me.Panel3.Location = New System.Drawing.Point(224, 82)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(122, 28)
        Me.Panel3.TabIndex = 42
        '
        'rbWorkoutN
        '
        Me.rbWorkoutN.AutoSize = True
        Me.rbWorkoutN.Location = New System.Drawing.Point(71, 6)
        Me.rbWorkoutN.Name = "rbWorkoutN"
        Me.rbWorkoutN.Size = New System.Drawing.Size(39, 17)
        Me.rbWorkoutN.TabIndex = 5
        Me.rbWorkoutN.Text = "No"
        Me.rbWorkoutN.UseVisualStyleBackColor = True
        '
        'rbWorkoutY
        '
        Me.rbWorkoutY.AutoSize = True
        Me.rbWorkoutY.Location = New System.Drawing.Point(12, 6)
        Me.rbWorkoutY.Name = "rbWorkoutY"
        Me.rbWorkoutY.Size = New System.Drawing.Size(43, 17)
        Me.rbWorkoutY.TabIndex = 4
        Me.rbWorkoutY.Text = "Yes"
        Me.rbWorkoutY.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbApneaN)
        Me.Panel4.Controls.Add(Me.rbApneaY)
        Me.Panel4.Location = New System.Drawing.Point(224, 117)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(122, 28)
        Me.Panel4.TabIndex = 42
        '
        'rbApneaN
        '
        Me.rbApneaN.AutoSize = True
        Me.rbApneaN.Location = New System.Drawing.Point(71, 6)
        Me.rbApneaN.Name = "rbApneaN"
        Me.rbApneaN.Size = New System.Drawing.Size(39, 17)
        Me.rbApneaN.TabIndex = 7
        Me.rbApneaN.Text = "No"
        Me.rbApneaN.UseVisualStyleBackColor = True
        '
        'rbApneaY
        '
        Me.rbApneaY.AutoSize = True
        Me.rbApneaY.Location = New System.Drawing.Point(12, 6)
        Me.rbApneaY.Name = "rbApneaY"
        Me.rbApneaY.Size = New System.Drawing.Size(43, 17)
        Me.rbApneaY.TabIndex = 6
        Me.rbApneaY.Text = "Yes"
        Me.rbApneaY.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rbShiftWorkN)
        Me.Panel5.Controls.Add(Me.rbShiftWorkY)
        Me.Panel5.Location = New System.Drawing.Point(224, 152)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(122, 28)
        Me.Panel5.TabIndex = 42
        '
        'rbShiftWorkN
        '
        Me.rbShiftWorkN.AutoSize = True
        Me.rbShiftWorkN.Location = New System.Drawing.Point(73, 6)
        Me.rbShiftWorkN.Name = "rbShiftWorkN"
        Me.rbShiftWorkN.Size = New System.Drawing.Size(39, 17)
        Me.rbShiftWorkN.TabIndex = 9
        Me.rbShiftWorkN.Text = "No"
        Me.rbShiftWorkN.UseVisualStyleBackColor = True
        '
        'rbShiftWorkY
        '
        Me.rbShiftWorkY.AutoSize = True
        Me.rbShiftWorkY.Location = New System.Drawing.Point(11, 6)
        Me.rbShiftWorkY.Name = "rbShiftWorkY"
        Me.rbShiftWorkY.Size = New System.Drawing.Size(43, 17)
        Me.rbShiftWorkY.TabIndex = 8
        Me.rbShiftWorkY.Text = "Yes"
        Me.rbShiftWorkY.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rbAlcoholN)
        Me.Panel6.Controls.Add(Me.rbAlcoholY)
        Me.Panel6.Location = New System.Drawing.Point(224, 187)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(122, 28)
        Me.Panel6.TabIndex = 42
        '
        'rbAlcoholN
        '
        Me.rbAlcoholN.AutoSize = True
        Me.rbAlcoholN.Location = New System.Drawing.Point(71, 6)
        Me.rbAlcoholN.Name = "rbAlcoholN"
        Me.rbAlcoholN.Size = New System.Drawing.Size(39, 17)
        Me.rbAlcoholN.TabIndex = 11
        Me.rbAlcoholN.Text = "No"
        Me.rbAlcoholN.UseVisualStyleBackColor = True
        '
        'rbAlcoholY
        '
        Me.rbAlcoholY.AutoSize = True
        Me.rbAlcoholY.Location = New System.Drawing.Point(12, 6)
        Me.rbAlcoholY.Name = "rbAlcoholY"
        Me.rbAlcoholY.Size = New System.Drawing.Size(43, 17)
        Me.rbAlcoholY.TabIndex = 10
        Me.rbAlcoholY.Text = "Yes"
        Me.rbAlcoholY.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rbTobaccoN)
        Me.Panel7.Controls.Add(Me.rbTobaccoY)
        Me.Panel7.Location = New System.Drawing.Point(224, 222)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(122, 28)
        Me.Panel7.TabIndex = 13
        '
        'rbTobaccoN
        '
        Me.rbTobaccoN.AutoSize = True
        Me.rbTobaccoN.Location = New System.Drawing.Point(71, 6)
        Me.rbTobaccoN.Name = "rbTobaccoN"
        Me.rbTobaccoN.Size = New System.Drawing.Size(39, 17)
        Me.rbTobaccoN.TabIndex = 13
        Me.rbTobaccoN.Text = "No"
        Me.rbTobaccoN.UseVisualStyleBackColor = True
        '
        'rbTobaccoY
        '
        Me.rbTobaccoY.AutoSize = True
        Me.rbTobaccoY.Location = New System.Drawing.Point(12, 6)
        Me.rbTobaccoY.Name = "rbTobaccoY"
        Me.rbTobaccoY.Size = New System.Drawing.Size(43, 17)
        Me.rbTobaccoY.TabIndex = 12
        Me.rbTobaccoY.Text = "Yes"
        Me.rbTobaccoY.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.rbRxNoonN)
        Me.Panel9.Controls.Add(Me.rbRxNoonY)
        Me.Panel9.Location = New System.Drawing.Point(63, 119)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(122, 28)
        Me.Panel9.TabIndex = 44
        '
        'rbRxNoonN
        '
        Me.rbRxNoonN.AutoSize = True
        Me.rbRxNoonN.Location = New System.Drawing.Point(72, 6)
        Me.rbRxNoonN.Name = "rbRxNoonN"
        Me.rbRxNoonN.Size = New System.Drawing.Size(39, 17)
        Me.rbRxNoonN.TabIndex = 30
        Me.rbRxNoonN.Text = "No"
        Me.rbRxNoonN.UseVisualStyleBackColor = True
        '
        'rbRxNoonY
        '
        Me.rbRxNoonY.AutoSize = True
        Me.rbRxNoonY.Location = New System.Drawing.Point(13, 6)
        Me.rbRxNoonY.Name = "rbRxNoonY"
        Me.rbRxNoonY.Size = New System.Drawing.Size(43, 17)
        Me.rbRxNoonY.TabIndex = 29
        Me.rbRxNoonY.Text = "Yes"
        Me.rbRxNoonY.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.rbMedsAnxietyN)
        Me.Panel13.Controls.Add(Me.rbMedsAnxietyY)
        Me.Panel13.Location = New System.Drawing.Point(415, 209)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(122, 28)
        Me.Panel13.TabIndex = 54
        '
        'rbMedsAnxietyN
        '
        Me.rbMedsAnxietyN.AutoSize = True
        Me.rbMedsAnxietyN.Location = New System.Drawing.Point(71, 6)
        Me.rbMedsAnxietyN.Name = "rbMedsAnxietyN"
        Me.rbMedsAnxietyN.Size = New System.Drawing.Size(39, 17)
        Me.rbMedsAnxietyN.TabIndex = 38
        Me.rbMedsAnxietyN.Text = "No"
        Me.rbMedsAnxietyN.UseVisualStyleBackColor = True
        '
        'rbMedsAnxietyY
        '
        Me.rbMedsAnxietyY.AutoSize = True
        Me.rbMedsAnxietyY.Location = New System.Drawing.Point(12, 5)
        Me.rbMedsAnxietyY.Name = "rbMedsAnxietyY"
        Me.rbMedsAnxietyY.Size = New System.Drawing.Size(43, 17)
        Me.rbMedsAnxietyY.TabIndex = 37
        Me.rbMedsAnxietyY.Text = "Yes"
        Me.rbMedsAnxietyY.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.rbMedsOtherN)
        Me.Panel14.Controls.Add(Me.rbMedsOtherY)
        Me.Panel14.Location = New System.Drawing.Point(549, 244)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(122, 28)
        Me.Panel14.TabIndex = 53
        '
        'rbMedsOtherN
        '
        Me.rbMedsOtherN.AutoSize = True
        Me.rbMedsOtherN.Location = New System.Drawing.Point(71, 6)
        Me.rbMedsOtherN.Name = "rbMedsOtherN"
        Me.rbMedsOtherN.Size = New System.Drawing.Size(39, 17)
        Me.rbMedsOtherN.TabIndex = 40
        Me.rbMedsOtherN.Text = "No"
        Me.rbMedsOtherN.UseVisualStyleBackColor = True
        '
        'rbMedsOtherY
        '
        Me.rbMedsOtherY.AutoSize = True
        Me.rbMedsOtherY.Location = New System.Drawing.Point(12, 6)
        Me.rbMedsOtherY.Name = "rbMedsOtherY"
        Me.rbMedsOtherY.Size = New System.Drawing.Size(43, 17)
        Me.rbMedsOtherY.TabIndex = 39
        Me.rbMedsOtherY.Text = "Yes"
        Me.rbMedsOtherY.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.rbMedsPainN)
        Me.Panel12.Controls.Add(Me.rbMedsPainY)
        Me.Panel12.Location = New System.Drawing.Point(415, 175)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(122, 28)
        Me.Panel12.TabIndex = 52
        '
        'rbMedsPainN
        '
        Me.rbMedsPainN.AutoSize = True
        Me.rbMedsPainN.Location = New System.Drawing.Point(71, 6)
        Me.rbMedsPainN.Name = "rbMedsPainN"
        Me.rbMedsPainN.Size = New System.Drawing.Size(39, 17)
        Me.rbMedsPainN.TabIndex = 36
        Me.rbMedsPainN.Text = "No"
        Me.rbMedsPainN.UseVisualStyleBackColor = True
        '
        'rbMedsPainY
        '
        Me.rbMedsPainY.AutoSize = True
        Me.rbMedsPainY.Location = New System.Drawing.Point(12, 6)
        Me.rbMedsPainY.Name = "rbMedsPainY"
        Me.rbMedsPainY.Size = New System.Drawing.Size(43, 17)
        Me.rbMedsPainY.TabIndex = 35
        Me.rbMedsPainY.Text = "Yes"
        Me.rbMedsPainY.UseVisualStyleBackColor = True
        '
        'btnMedications
        '
        Me.btnMedications.Location = New System.Drawing.Point(172, 285)
        Me.btnMedications.Name = "btnMedications"
        Me.btnMedications.Size = New System.Drawing.Size(75, 23)
        Me.btnMedications.TabIndex = 51
        Me.btnMedications.Text = "Medications"
        Me.btnMedications.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(457, 248)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 15)
        Me.Label22.TabIndex = 50
        Me.Label22.Text = "Other condition"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(368, 214)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 15)
        Me.Label21.TabIndex = 49
        Me.Label21.Text = "Anxiety"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(28, 188)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 15)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "Pain"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.rbPastUseE)
        Me.Panel15.Controls.Add(Me.rbPastUse3)
        Me.Panel15.Controls.Add(Me.rbPastUseR)
        Me.Panel15.Controls.Add(Me.rbPastUseN)
        Me.Panel15.Location = New System.Drawing.Point(412, 321)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(251, 94)
        Me.Panel15.TabIndex = 55
        '
        'rbPastUseE
        '
        Me.rbPastUseE.AutoSize = True
        Me.rbPastUseE.Location = New System.Drawing.Point(16, 67)
        Me.rbPastUseE.Name = "rbPastUseE"
        Me.rbPastUseE.Size = New System.Drawing.Size(72, 17)
        Me.rbPastUseE.TabIndex = 44
        Me.rbPastUseE.Text = "Every day"
        Me.rbPastUseE.UseVisualStyleBackColor = True
        '
        'rbPastUse3
        '
        Me.rbPastUse3.AutoSize = True
        Me.rbPastUse3.Location = New System.Drawing.Point(16, 46)
        Me.rbPastUse3.Name = "rbPastUse3"
        Me.rbPastUse3.Size = New System.Drawing.Size(165, 17)
        Me.rbPastUse3.TabIndex = 43
        Me.rbPastUse3.Text = "More than three times a week"
        Me.rbPastUse3.UseVisualStyleBackColor = True
        '
        'rbPastUseR
        '
        Me.rbPastUseR.AutoSize = True
        Me.rbPastUseR.Location = New System.Drawing.Point(16, 4)
        Me.rbPastUseR.Name = "rbPastUseR"
        Me.rbPastUseR.Size = New System.Drawing.Size(85, 17)
        Me.rbPastUseR.TabIndex = 41
        Me.rbPastUseR.Text = "Recreational"
        Me.rbPastUseR.UseVisualStyleBackColor = True
        '
        'rbPastUseN
        '
        Me.rbPastUseN.AutoSize = True
        Me.rbPastUseN.Location = New System.Drawing.Point(16, 25)
        Me.rbPastUseN.Name = "rbPastUseN"
        Me.rbPastUseN.Size = New System.Drawing.Size(219, 17)
        Me.rbPastUseN.TabIndex = 42
        Me.rbPastUseN.Text = "More than recreational, but not every day"
        Me.rbPastUseN.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.rbSnoreH)
        Me.Panel16.Controls.Add(Me.rbSnoreL)
        Me.Panel16.Controls.Add(Me.rbSnoreM)
        Me.Panel16.Location = New System.Drawing.Point(451, 14)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(252, 32)
        Me.Panel16.TabIndex = 56
        '
        'rbSnoreH
        '
        Me.rbSnoreH.AutoSize = True
        Me.rbSnoreH.Location = New System.Drawing.Point(194, 8)
        Me.rbSnoreH.Name = "rbSnoreH"
        Me.rbSnoreH.Size = New System.Drawing.Size(56, 17)
        Me.rbSnoreH.TabIndex = 26
        Me.rbSnoreH.Text = "Heavy"
        Me.rbSnoreH.UseVisualStyleBackColor = True
        '
        'rbSnoreL
        '
        Me.rbSnoreL.AutoSize = True
        Me.rbSnoreL.Location = New System.Drawing.Point(2, 8)
        Me.rbSnoreL.Name = "rbSnoreL"
        Me.rbSnoreL.Size = New System.Drawing.Size(48, 17)
        Me.rbSnoreL.TabIndex = 24
        Me.rbSnoreL.Text = "Light"
        Me.rbSnoreL.UseVisualStyleBackColor = True
        '
        'rbSnoreM
        '
        Me.rbSnoreM.AutoSize = True
        Me.rbSnoreM.Location = New System.Drawing.Point(87, 8)
        Me.rbSnoreM.Name = "rbSnoreM"
        Me.rbSnoreM.Size = New System.Drawing.Size(70, 17)
        Me.rbSnoreM.TabIndex = 25
        Me.rbSnoreM.Text = "Moderate"
        Me.rbSnoreM.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.rbActivityWorkH)
        Me.Panel17.Controls.Add(Me.rbActivityWorkL)
        Me.Panel17.Controls.Add(Me.rbActivityWorkM)
        Me.Panel17.Location = New System.Drawing.Point(45, 271)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(250, 31)
        Me.Panel17.TabIndex = 57
        '
        'rbActivityWorkH
        '
        Me.rbActivityWorkH.AutoSize = True
        Me.rbActivityWorkH.Location = New System.Drawing.Point(196, 9)
        Me.rbActivityWorkH.Name = "rbActivityWorkH"
        Me.rbActivityWorkH.Size = New System.Drawing.Size(47, 17)
        Me.rbActivityWorkH.TabIndex = 16
        Me.rbActivityWorkH.Text = "High"
        Me.rbActivityWorkH.UseVisualStyleBackColor = True
        '
        'rbActivityWorkL
        '
        Me.rbActivityWorkL.AutoSize = True
        Me.rbActivityWorkL.Location = New System.Drawing.Point(3, 9)
        Me.rbActivityWorkL.Name = "rbActivityWorkL"
        Me.rbActivityWorkL.Size = New System.Drawing.Size(45, 17)
        Me.rbActivityWorkL.TabIndex = 14
        Me.rbActivityWorkL.Text = "Low"
        Me.rbActivityWorkL.UseVisualStyleBackColor = True
        '
        'rbActivityWorkM
        '
        Me.rbActivityWorkM.AutoSize = True
        Me.rbActivityWorkM.Location = New System.Drawing.Point(85, 9)
        Me.rbActivityWorkM.Name = "rbActivityWorkM"
        Me.rbActivityWorkM.Size = New System.Drawing.Size(70, 17)
        Me.rbActivityWorkM.TabIndex = 15
        Me.rbActivityWorkM.Text = "Moderate"
        Me.rbActivityWorkM.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.rbActivityGeneralH)
        Me.Panel18.Controls.Add(Me.rbActivityGeneralL)
        Me.Panel18.Controls.Add(Me.rbActivityGeneralM)
        Me.Panel18.Location = New System.Drawing.Point(45, 328)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(250, 31)
        Me.Panel18.TabIndex = 58
        '
        'rbActivityGeneralH
        '
        Me.rbActivityGeneralH.AutoSize = True
        Me.rbActivityGeneralH.Location = New System.Drawing.Point(198, 7)
        Me.rbActivityGeneralH.Name = "rbActivityGeneralH"
        Me.rbActivityGeneralH.Size = New System.Drawing.Size(47, 17)
        Me.rbActivityGeneralH.TabIndex = 19
        Me.rbActivityGeneralH.Text = "High"
        Me.rbActivityGeneralH.UseVisualStyleBackColor = True
        '
        'rbActivityGeneralL
        '
        Me.rbActivityGeneralL.AutoSize = True
        Me.rbActivityGeneralL.Location = New System.Drawing.Point(5, 7)
        Me.rbActivityGeneralL.Name = "rbActivityGeneralL"
        Me.rbActivityGeneralL.Size = New System.Drawing.Size(45, 17)
        Me.rbActivityGeneralL.TabIndex = 17
        Me.rbActivityGeneralL.Text = "Low"
        Me.rbActivityGeneralL.UseVisualStyleBackColor = True
        '
        'rbActivityGeneralM
        '
        Me.rbActivityGeneralM.AutoSize = True
        Me.rbActivityGeneralM.Location = New System.Drawing.Point(87, 7)
        Me.rbActivityGeneralM.Name = "rbActivityGeneralM"
        Me.rbActivityGeneralM.Size = New System.Drawing.Size(70, 17)
        Me.rbActivityGeneralM.TabIndex = 18
        Me.rbActivityGeneralM.Text = "Moderate"
        Me.rbActivityGeneralM.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.rbSupplementsH)
        Me.Panel19.Controls.Add(Me.rbSupplementsM)
        Me.Panel19.Controls.Add(Me.rbSupplementsN)
        Me.Panel19.Controls.Add(Me.rbSupplementsL)
        Me.Panel19.Location = New System.Drawing.Point(16, 383)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(330, 28)
        Me.Panel19.TabIndex = 59
        '
        'rbSupplementsH
        '
        Me.rbSupplementsH.AutoSize = True
        Me.rbSupplementsH.Location = New System.Drawing.Point(258, 5)
        Me.rbSupplementsH.Name = "rbSupplementsH"
        Me.rbSupplementsH.Size = New System.Drawing.Size(67, 17)
        Me.rbSupplementsH.TabIndex = 23
        Me.rbSupplementsH.Text = "High use"
        Me.rbSupplementsH.UseVisualStyleBackColor = True
        '
        'rbSupplementsM
        '
        Me.rbSupplementsM.AutoSize = True
        Me.rbSupplementsM.Location = New System.Drawing.Point(153, 5)
        Me.rbSupplementsM.Name = "rbSupplementsM"
        Me.rbSupplementsM.Size = New System.Drawing.Size(90, 17)
        Me.rbSupplementsM.TabIndex = 22
        Me.rbSupplementsM.Text = "Moderate use"
        Me.rbSupplementsM.UseVisualStyleBackColor = True
        '
        'rbSupplementsN
        '
        Me.rbSupplementsN.AutoSize = True
        Me.rbSupplementsN.Location = New System.Drawing.Point(4, 5)
        Me.rbSupplementsN.Name = "rbSupplementsN"
        Me.rbSupplementsN.Size = New System.Drawing.Size(54, 17)
        Me.rbSupplementsN.TabIndex = 20
        Me.rbSupplementsN.Text = "Never"
        Me.rbSupplementsN.UseVisualStyleBackColor = True
        '
        'rbSupplementsL
        '
        Me.rbSupplementsL.AutoSize = True
        Me.rbSupplementsL.Location = New System.Drawing.Point(73, 5)
        Me.rbSupplementsL.Name = "rbSupplementsL"
        Me.rbSupplementsL.Size = New System.Drawing.Size(65, 17)
        Me.rbSupplementsL.TabIndex = 21
        Me.rbSupplementsL.Text = "Low use"
        Me.rbSupplementsL.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Morning"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(207, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Evening"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(33, 125)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 15)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Noon"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(203, 124)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 15)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "BedTime"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbRxMorningY
        '
        Me.rbRxMorningY.AutoSize = True
        Me.rbRxMorningY.Location = New System.Drawing.Point(12, 6)
        Me.rbRxMorningY.Name = "rbRxMorningY"
        Me.rbRxMorningY.Size = New System.Drawing.Size(43, 17)
        Me.rbRxMorningY.TabIndex = 27
        Me.rbRxMorningY.Text = "Yes"
        Me.rbRxMorningY.UseVisualStyleBackColor = True
        '
        'rbRxMorningN
        '
        Me.rbRxMorningN.AutoSize = True
        Me.rbRxMorningN.Location = New System.Drawing.Point(71, 6)
        Me.rbRxMorningN.Name = "rbRxMorningN"
        Me.rbRxMorningN.Size = New System.Drawing.Size(39, 17)
        Me.rbRxMorningN.TabIndex = 28
        Me.rbRxMorningN.Text = "No"
        Me.rbRxMorningN.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.rbRxMorningN)
        Me.Panel8.Controls.Add(Me.rbRxMorningY)
        Me.Panel8.Location = New System.Drawing.Point(64, 85)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(122, 28)
        Me.Panel8.TabIndex = 43
        '
        'rbRxEveningY
        '
        Me.rbRxEveningY.AutoSize = True
        Me.rbRxEveningY.Location = New System.Drawing.Point(12, 6)
        Me.rbRxEveningY.Name = "rbRxEveningY"
        Me.rbRxEveningY.Size = New System.Drawing.Size(43, 17)
        Me.rbRxEveningY.TabIndex = 31
        Me.rbRxEveningY.Text = "Yes"
        Me.rbRxEveningY.UseVisualStyleBackColor = True
        '
        'rbRxEveningN
        '
        Me.rbRxEveningN.AutoSize = True
        Me.rbRxEveningN.Location = New System.Drawing.Point(71, 6)
        Me.rbRxEveningN.Name = "rbRxEveningN"
        Me.rbRxEveningN.Size = New System.Drawing.Size(39, 17)
        Me.rbRxEveningN.TabIndex = 32
        Me.rbRxEveningN.Text = "No"
        Me.rbRxEveningN.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.rbRxEveningN)
        Me.Panel10.Controls.Add(Me.rbRxEveningY)
        Me.Panel10.Location = New System.Drawing.Point(261, 84)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(122, 28)
        Me.Panel10.TabIndex = 45
        '
        'rbRxBedTimeY
        '
        Me.rbRxBedTimeY.AutoSize = True
        Me.rbRxBedTimeY.Location = New System.Drawing.Point(12, 6)
        Me.rbRxBedTimeY.Name = "rbRxBedTimeY"
        Me.rbRxBedTimeY.Size = New System.Drawing.Size(43, 17)
        Me.rbRxBedTimeY.TabIndex = 33
        Me.rbRxBedTimeY.Text = "Yes"
        Me.rbRxBedTimeY.UseVisualStyleBackColor = True
        '
        'rbRxBedTimeN
        '
        Me.rbRxBedTimeN.AutoSize = True
        Me.rbRxBedTimeN.Location = New System.Drawing.Point(71, 6)
        Me.rbRxBedTimeN.Name = "rbRxBedTimeN"
        Me.rbRxBedTimeN.Size = New System.Drawing.Size(39, 17)
        Me.rbRxBedTimeN.TabIndex = 34
        Me.rbRxBedTimeN.Text = "No"
        Me.rbRxBedTimeN.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.rbRxBedTimeN)
        Me.Panel11.Controls.Add(Me.rbRxBedTimeY)
        Me.Panel11.Location = New System.Drawing.Point(261, 118)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(122, 28)
        Me.Panel11.TabIndex = 46
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(291, 466)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(357, 15)
        Me.Label23.TabIndex = 60
        Me.Label23.Text = "Note: Worksheet is not saved until 'Save Changes' is pressed."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnMedications)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Panel11)
        Me.GroupBox1.Controls.Add(Me.Panel10)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Panel8)
        Me.GroupBox1.Controls.Add(Me.Panel9)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(352, -7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(412, 426)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(-4, -7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(357, 426)
        Me.GroupBox2.TabIndex = 62
        Me.GroupBox2.TabStop = False
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.rbMedsDepressionN)
        Me.Panel20.Controls.Add(Me.rbMedsDepressionY)
        Me.Panel20.Location = New System.Drawing.Point(613, 210)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(122, 28)
        Me.Panel20.TabIndex = 66
        '
        'rbMedsDepressionN
        '
        Me.rbMedsDepressionN.AutoSize = True
        Me.rbMedsDepressionN.Location = New System.Drawing.Point(71, 6)
        Me.rbMedsDepressionN.Name = "rbMedsDepressionN"
        Me.rbMedsDepressionN.Size = New System.Drawing.Size(39, 17)
        Me.rbMedsDepressionN.TabIndex = 38
        Me.rbMedsDepressionN.Text = "No"
        Me.rbMedsDepressionN.UseVisualStyleBackColor = True
        '
        'rbMedsDepressionY
        '
        Me.rbMedsDepressionY.AutoSize = True
        Me.rbMedsDepressionY.Location = New System.Drawing.Point(12, 5)
        Me.rbMedsDepressionY.Name = "rbMedsDepressionY"
        Me.rbMedsDepressionY.Size = New System.Drawing.Size(43, 17)
        Me.rbMedsDepressionY.TabIndex = 37
        Me.rbMedsDepressionY.Text = "Yes"
        Me.rbMedsDepressionY.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.rbMedsADHDN)
        Me.Panel21.Controls.Add(Me.rbMedsADHDY)
        Me.Panel21.Location = New System.Drawing.Point(613, 176)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(122, 28)
        Me.Panel21.TabIndex = 65
        '
        'rbMedsADHDN
        '
        Me.rbMedsADHDN.AutoSize = True
        Me.rbMedsADHDN.Location = New System.Drawing.Point(71, 6)
        Me.rbMedsADHDN.Name = "rbMedsADHDN"
        Me.rbMedsADHDN.Size = New System.Drawing.Size(39, 17)
        Me.rbMedsADHDN.TabIndex = 36
        Me.rbMedsADHDN.Text = "No"
        Me.rbMedsADHDN.UseVisualStyleBackColor = True
        '
        'rbMedsADHDY
        '
        Me.rbMedsADHDY.AutoSize = True
        Me.rbMedsADHDY.Location = New System.Drawing.Point(12, 6)
        Me.rbMedsADHDY.Name = "rbMedsADHDY"
        Me.rbMedsADHDY.Size = New System.Drawing.Size(43, 17)
        Me.rbMedsADHDY.TabIndex = 35
        Me.rbMedsADHDY.Text = "Yes"
        Me.rbMedsADHDY.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(540, 215)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 15)
        Me.Label24.TabIndex = 64
        Me.Label24.Text = "Depression"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(218, 189)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 15)
        Me.Label25.TabIndex = 63
        Me.Label25.Text = "ADHD"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IntakeWorksheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 496)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.tbJob)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "IntakeWorksheet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IntakeWorksheet"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbWakeUpN As System.Windows.Forms.RadioButton
    Friend WithEvents rbWakeUpY As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tbJob As System.Windows.Forms.TextBox
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbNightPainN As System.Windows.Forms.RadioButton
    Friend WithEvents rbNightPainY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rbWorkoutN As System.Windows.Forms.RadioButton
    Friend WithEvents rbWorkoutY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rbApneaN As System.Windows.Forms.RadioButton
    Friend WithEvents rbApneaY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rbShiftWorkN As System.Windows.Forms.RadioButton
    Friend WithEvents rbShiftWorkY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rbAlcoholN As System.Windows.Forms.RadioButton
    Friend WithEvents rbAlcoholY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rbTobaccoN As System.Windows.Forms.RadioButton
    Friend WithEvents rbTobaccoY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents rbRxNoonN As System.Windows.Forms.RadioButton
    Friend WithEvents rbRxNoonY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents rbMedsAnxietyN As System.Windows.Forms.RadioButton
    Friend WithEvents rbMedsAnxietyY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents rbMedsOtherN As System.Windows.Forms.RadioButton
    Friend WithEvents rbMedsOtherY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents rbMedsPainN As System.Windows.Forms.RadioButton
    Friend WithEvents rbMedsPainY As System.Windows.Forms.RadioButton
    Friend WithEvents btnMedications As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents rbPastUseE As System.Windows.Forms.RadioButton
    Friend WithEvents rbPastUse3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbPastUseR As System.Windows.Forms.RadioButton
    Friend WithEvents rbPastUseN As System.Windows.Forms.RadioButton
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents rbSnoreH As System.Windows.Forms.RadioButton
    Friend WithEvents rbSnoreL As System.Windows.Forms.RadioButton
    Friend WithEvents rbSnoreM As System.Windows.Forms.RadioButton
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents rbActivityWorkH As System.Windows.Forms.RadioButton
    Friend WithEvents rbActivityWorkL As System.Windows.Forms.RadioButton
    Friend WithEvents rbActivityWorkM As System.Windows.Forms.RadioButton
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents rbActivityGeneralH As System.Windows.Forms.RadioButton
    Friend WithEvents rbActivityGeneralL As System.Windows.Forms.RadioButton
    Friend WithEvents rbActivityGeneralM As System.Windows.Forms.RadioButton
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents rbSupplementsH As System.Windows.Forms.RadioButton
    Friend WithEvents rbSupplementsM As System.Windows.Forms.RadioButton
    Friend WithEvents rbSupplementsN As System.Windows.Forms.RadioButton
    Friend WithEvents rbSupplementsL As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents rbRxMorningY As System.Windows.Forms.RadioButton
    Friend WithEvents rbRxMorningN As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents rbRxEveningY As System.Windows.Forms.RadioButton
    Friend WithEvents rbRxEveningN As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents rbRxBedTimeY As System.Windows.Forms.RadioButton
    Friend WithEvents rbRxBedTimeN As System.Windows.Forms.RadioButton
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents rbMedsDepressionN As System.Windows.Forms.RadioButton
    Friend WithEvents rbMedsDepressionY As System.Windows.Forms.RadioButton
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents rbMedsADHDN As System.Windows.Forms.RadioButton
    Friend WithEvents rbMedsADHDY As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
