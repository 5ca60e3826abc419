Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(STUploader))
        Me.mnuMain = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuAutoUpload = New System.Windows.Forms.MenuItem
        Me.mnuScrollKey = New System.Windows.Forms.MenuItem
        Me.mnuNoEmail = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuMode = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuUser = New System.Windows.Forms.MenuItem
        Me.mnuDirectory = New System.Windows.Forms.MenuItem
        Me.mnuComPort = New System.Windows.Forms.MenuItem
        Me.mnuCom1 = New System.Windows.Forms.MenuItem
        Me.mnuCom2 = New System.Windows.Forms.MenuItem
        Me.mnuCom3 = New System.Windows.Forms.MenuItem
        Me.mnuCom4 = New System.Windows.Forms.MenuItem
        Me.mnuCom5 = New System.Windows.Forms.MenuItem
        Me.mnuCom6 = New System.Windows.Forms.MenuItem
        Me.mnuCom7 = New System.Windows.Forms.MenuItem
        Me.mnuCom8 = New System.Windows.Forms.MenuItem
        Me.mnuCom9 = New System.Windows.Forms.MenuItem
        Me.mnuCom10 = New System.Windows.Forms.MenuItem
        Me.mnuCom11 = New System.Windows.Forms.MenuItem
        Me.mnuCom12 = New System.Windows.Forms.MenuItem
        Me.mnuCom13 = New System.Windows.Forms.MenuItem
        Me.mnuCom14 = New System.Windows.Forms.MenuItem
        Me.mnuCom15 = New System.Windows.Forms.MenuItem
        Me.mnuCom16 = New System.Windows.Forms.MenuItem
        Me.mnuSecurity = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuForceSTHomeUA = New System.Windows.Forms.MenuItem
        Me.mnuSTHomeWindow = New System.Windows.Forms.MenuItem
        Me.mnuMBNoSched = New System.Windows.Forms.MenuItem
        Me.mnuMBOptions = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuUAMissed = New System.Windows.Forms.MenuItem
        Me.mnuUAFirst = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuSubject = New System.Windows.Forms.MenuItem
        Me.mnuAddPPSubject = New System.Windows.Forms.MenuItem
        Me.mnuAddNewSubject = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.mnuModifySubject = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuSearchSubject = New System.Windows.Forms.MenuItem
        Me.mnuSearchSubjectID = New System.Windows.Forms.MenuItem
        Me.mnuOfficers = New System.Windows.Forms.MenuItem
        Me.mnuAddOfficer = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mnuAssignments = New System.Windows.Forms.MenuItem
        Me.mnuWatches = New System.Windows.Forms.MenuItem
        Me.mnuAssignWatch = New System.Windows.Forms.MenuItem
        Me.mnuRepair = New System.Windows.Forms.MenuItem
        Me.mnuUnAssignWatch = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuSTHomeAssign = New System.Windows.Forms.MenuItem
        Me.mnuModifySTHome = New System.Windows.Forms.MenuItem
        Me.mnuSTHomeDeAssign = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuViewActiWatch = New System.Windows.Forms.MenuItem
        Me.mnuViewSpectrum = New System.Windows.Forms.MenuItem
        Me.mnuViewLogger = New System.Windows.Forms.MenuItem
        Me.mnuViewAX3 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuBattery = New System.Windows.Forms.MenuItem
        Me.mnuBatActiWatch = New System.Windows.Forms.MenuItem
        Me.mnuBatLogger = New System.Windows.Forms.MenuItem
        Me.mnuAssoc = New System.Windows.Forms.MenuItem
        Me.mnuActivations = New System.Windows.Forms.MenuItem
        Me.mnuUpload = New System.Windows.Forms.MenuItem
        Me.mnuFrom = New System.Windows.Forms.MenuItem
        Me.mnuFromActiWatch = New System.Windows.Forms.MenuItem
        Me.mnuFromSpectrum = New System.Windows.Forms.MenuItem
        Me.mnuFromLogger = New System.Windows.Forms.MenuItem
        Me.mnuFromAX3 = New System.Windows.Forms.MenuItem
        Me.mnuFromFile = New System.Windows.Forms.MenuItem
        Me.mnuReports = New System.Windows.Forms.MenuItem
        Me.mnuRepSchedule = New System.Windows.Forms.MenuItem
        Me.mnuGetReports = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuEnableDisplay = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnuEnablePrint = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.mnuPrintFails = New System.Windows.Forms.MenuItem
        Me.mnuPrintPassed = New System.Windows.Forms.MenuItem
        Me.mnuClearReport = New System.Windows.Forms.MenuItem
        Me.mnuUAResults = New System.Windows.Forms.MenuItem
        Me.mnuPrintcOC = New System.Windows.Forms.MenuItem
        Me.mnuCreateCOC = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.mnuLabelPrinter = New System.Windows.Forms.MenuItem
        Me.mnuHolidays = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpFile = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.dlgDirectory = New System.Windows.Forms.FolderBrowserDialog
        Me.fraEditHoliday = New System.Windows.Forms.GroupBox
        Me.Type = New System.Windows.Forms.DomainUpDown
        Me.TypeMonthDay = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Description = New System.Windows.Forms.TextBox
        Me.chkFix = New System.Windows.Forms.CheckBox
        Me.SelectDay = New System.Windows.Forms.NumericUpDown
        Me.SelectMonth = New System.Windows.Forms.DomainUpDown
        Me.TypePreset = New System.Windows.Forms.GroupBox
        Me.lstPresets = New System.Windows.Forms.ListView
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancelHolidays = New System.Windows.Forms.Button
        Me.btnOKHolidays = New System.Windows.Forms.Button
        Me.TypeMonthOrdinalWeekday = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DescriptionOrdinal = New System.Windows.Forms.TextBox
        Me.SelectWeekDay = New System.Windows.Forms.DomainUpDown
        Me.SelectOrdinal = New System.Windows.Forms.DomainUpDown
        Me.SelectMonthOrdinal = New System.Windows.Forms.DomainUpDown
        Me.pnlVersion = New System.Windows.Forms.GroupBox
        Me.tbInfo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.fraHoliday = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lstholidays = New System.Windows.Forms.ListView
        Me.btnRemoveHoliday = New System.Windows.Forms.Button
        Me.btnEditHoliday = New System.Windows.Forms.Button
        Me.btnAddHoliday = New System.Windows.Forms.Button
        Me.btnDoneHolidays = New System.Windows.Forms.Button
        Me.fraAddSubject = New System.Windows.Forms.GroupBox
        Me.btnAddKiosk = New System.Windows.Forms.Button
        Me.btnNewMBOptions = New System.Windows.Forms.Button
        Me.gbEnrollment = New System.Windows.Forms.GroupBox
        Me.chkAddImage = New System.Windows.Forms.CheckBox
        Me.chkAddVoice = New System.Windows.Forms.CheckBox
        Me.chkAddFinger = New System.Windows.Forms.CheckBox
        Me.btnAddLifeStyle = New System.Windows.Forms.Button
        Me.btnNewIntake = New System.Windows.Forms.Button
        Me.btnAddNewCancel = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.AddSchedule = New System.Windows.Forms.DomainUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkAddDefaultEmail = New System.Windows.Forms.CheckBox
        Me.cbAddClass2 = New System.Windows.Forms.ComboBox
        Me.tbAddDOB = New System.Windows.Forms.TextBox
        Me.cbAddClass = New System.Windows.Forms.ComboBox
        Me.tbAddSubject = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbAddLastName = New System.Windows.Forms.TextBox
        Me.tbAddFirstName = New System.Windows.Forms.TextBox
        Me.btnAddSubject = New System.Windows.Forms.Button
        Me.AddSTAlternateEmails = New System.Windows.Forms.GroupBox
        Me.btnAddAssignOfficer = New System.Windows.Forms.Button
        Me.tbAddInputEmail = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnAddRemoveEmail = New System.Windows.Forms.Button
        Me.btnAddAddEmail = New System.Windows.Forms.Button
        Me.lbAddEmail = New System.Windows.Forms.ListBox
        Me.fraAddPPSubject = New System.Windows.Forms.GroupBox
        Me.btnPPKiosk = New System.Windows.Forms.Button
        Me.btnPPMBOptions = New System.Windows.Forms.Button
        Me.gbAddPPEnrollment = New System.Windows.Forms.GroupBox
        Me.chkAddPPImage = New System.Windows.Forms.CheckBox
        Me.chkAddPPVoice = New System.Windows.Forms.CheckBox
        Me.chkAddPPFinger = New System.Windows.Forms.CheckBox
        Me.btnPPLifeStyle = New System.Windows.Forms.Button
        Me.btnPPIntake = New System.Windows.Forms.Button
        Me.lblAddPPSubject = New System.Windows.Forms.Label
        Me.btnAddPPCancel = New System.Windows.Forms.Button
        Me.btnPPNext = New System.Windows.Forms.Button
        Me.btnPPEnd = New System.Windows.Forms.Button
        Me.btnPPPrevious = New System.Windows.Forms.Button
        Me.btnPPFirst = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.AddPPSchedule = New System.Windows.Forms.DomainUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.chkAddPPDefaultEmail = New System.Windows.Forms.CheckBox
        Me.cbAddPPClass2 = New System.Windows.Forms.ComboBox
        Me.tbAddPPDOB = New System.Windows.Forms.TextBox
        Me.cbAddPPClass = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.tbAddPPLastName = New System.Windows.Forms.TextBox
        Me.tbAddPPFirstName = New System.Windows.Forms.TextBox
        Me.btnAddPPSubject = New System.Windows.Forms.Button
        Me.AddPPSTAlternateEmails = New System.Windows.Forms.GroupBox
        Me.btnAddPPAssignOfficer = New System.Windows.Forms.Button
        Me.tbAddPPInputEmail = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnAddPPRemoveEmail = New System.Windows.Forms.Button
        Me.btnAddPPAddEmail = New System.Windows.Forms.Button
        Me.lbAddPPEmail = New System.Windows.Forms.ListBox
        Me.fraModifySubject = New System.Windows.Forms.GroupBox
        Me.btnModKiosk = New System.Windows.Forms.Button
        Me.btnModMBOptions = New System.Windows.Forms.Button
        Me.gbModEnrollment = New System.Windows.Forms.GroupBox
        Me.chkModImage = New System.Windows.Forms.CheckBox
        Me.chkModVoice = New System.Windows.Forms.CheckBox
        Me.chkModFinger = New System.Windows.Forms.CheckBox
        Me.btnModLifeStyle = New System.Windows.Forms.Button
        Me.btnModIntake = New System.Windows.Forms.Button
        Me.tbModSubject = New System.Windows.Forms.TextBox
        Me.btnModifySubjectDone = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnModAssignOfficer = New System.Windows.Forms.Button
        Me.tbModInputEmail = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.btnModRemoveEmail = New System.Windows.Forms.Button
        Me.btnModAddEmail = New System.Windows.Forms.Button
        Me.lbModEmail = New System.Windows.Forms.ListBox
        Me.btnModDelete = New System.Windows.Forms.Button
        Me.btnModCancel = New System.Windows.Forms.Button
        Me.btnModNext = New System.Windows.Forms.Button
        Me.btnModEnd = New System.Windows.Forms.Button
        Me.btnModPrevious = New System.Windows.Forms.Button
        Me.btnModFirst = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.ModSchedule = New System.Windows.Forms.DomainUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.chkModDefaultEmail = New System.Windows.Forms.CheckBox
        Me.cbModClass2 = New System.Windows.Forms.ComboBox
        Me.tbModDOB = New System.Windows.Forms.TextBox
        Me.cbModClass = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.tbModLastName = New System.Windows.Forms.TextBox
        Me.tbModFirstName = New System.Windows.Forms.TextBox
        Me.btnModSubject = New System.Windows.Forms.Button
        Me.fraAddOfficer = New System.Windows.Forms.GroupBox
        Me.btnOfficerMBOptions = New System.Windows.Forms.Button
        Me.btnDeleteOfficer = New System.Windows.Forms.Button
        Me.lstAddOfficer = New System.Windows.Forms.ListView
        Me.btnUpdateOfficer = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.tbAddEmailOfficer = New System.Windows.Forms.TextBox
        Me.tbAddEmpID = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.tbAddPOID = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.tbAddLastNameOfficer = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.tbAddFirstNameOfficer = New System.Windows.Forms.TextBox
        Me.btnCancelOfficer = New System.Windows.Forms.Button
        Me.btnNewOfficer = New System.Windows.Forms.Button
        Me.fraAssignOfficers = New System.Windows.Forms.GroupBox
        Me.gbSelectOfficer = New System.Windows.Forms.GroupBox
        Me.btnOfficerDone = New System.Windows.Forms.Button
        Me.btnSelectOfficer = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.LstSelectOfficer = New System.Windows.Forms.ListView
        Me.gbAssignOfficers = New System.Windows.Forms.GroupBox
        Me.lblOfficerSelected = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.btnAssignOfficerCancel = New System.Windows.Forms.Button
        Me.btnAssignOfficerUpdate = New System.Windows.Forms.Button
        Me.btnAssignOfficerDelete = New System.Windows.Forms.Button
        Me.lstAssignSubjects = New System.Windows.Forms.ListView
        Me.lstAssignments = New System.Windows.Forms.ListView
        Me.btnAssignOfficerAccept = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.fraAssignWatches = New System.Windows.Forms.GroupBox
        Me.gbUnAssignWatch = New System.Windows.Forms.GroupBox
        Me.btnUnAssignWatchDone = New System.Windows.Forms.Button
        Me.btnUnAssignWatch = New System.Windows.Forms.Button
        Me.Label83 = New System.Windows.Forms.Label
        Me.lstUnAssignWatch = New System.Windows.Forms.ListView
        Me.gbRepair = New System.Windows.Forms.GroupBox
        Me.lvDeleted = New System.Windows.Forms.ListView
        Me.tbRepairProgress = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.btnRepairCancel = New System.Windows.Forms.Button
        Me.btnRepairAssignment = New System.Windows.Forms.Button
        Me.gbInitializeWatch = New System.Windows.Forms.GroupBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.dudWatchType = New System.Windows.Forms.DomainUpDown
        Me.Label60 = New System.Windows.Forms.Label
        Me.lblAssignLife = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.lblAssignBattery = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.lbAssignUnitID = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.tbAssignWatchProgress = New System.Windows.Forms.TextBox
        Me.lblSchedule = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.lblClass2 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.lblClass = New System.Windows.Forms.Label
        Me.lblDOB = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lblLastName = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.btnInitCancel = New System.Windows.Forms.Button
        Me.btnInitialize = New System.Windows.Forms.Button
        Me.gbAssignSubject = New System.Windows.Forms.GroupBox
        Me.btnSelectSubject = New System.Windows.Forms.Button
        Me.Label45 = New System.Windows.Forms.Label
        Me.lstAssignWatch = New System.Windows.Forms.ListView
        Me.btnDoneSelectSubject = New System.Windows.Forms.Button
        Me.fraUploadWatch = New System.Windows.Forms.GroupBox
        Me.lblWatchType = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.lblUploadRecorded = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.lblUploadStartDate = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.lblUploadStartTime = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.lblUploadLastUpload = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.lblUploadLife = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.lblUploadBattery = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lblUploadUnitID = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.lblUploadWatchProgress = New System.Windows.Forms.TextBox
        Me.lblUploadSchedule = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.lblUploadLastName = New System.Windows.Forms.Label
        Me.lblUploadFirstName = New System.Windows.Forms.Label
        Me.lblUploadSubject = New System.Windows.Forms.Label
        Me.btnUploadCancel = New System.Windows.Forms.Button
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.fraSTHome = New System.Windows.Forms.GroupBox
        Me.gbModifySTHome = New System.Windows.Forms.GroupBox
        Me.chkModSilent = New System.Windows.Forms.CheckBox
        Me.chkModSTHome = New System.Windows.Forms.CheckBox
        Me.chkModBreathalyzer = New System.Windows.Forms.CheckBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.dudModifySTHomeSchedule = New System.Windows.Forms.DomainUpDown
        Me.dudModifySTHomeTime = New System.Windows.Forms.DomainUpDown
        Me.Label70 = New System.Windows.Forms.Label
        Me.btnModifySTHomdDone = New System.Windows.Forms.Button
        Me.btnModifySTHomeModify = New System.Windows.Forms.Button
        Me.Label72 = New System.Windows.Forms.Label
        Me.lstModifySTHome = New System.Windows.Forms.ListView
        Me.gbSTHomeAssign = New System.Windows.Forms.GroupBox
        Me.chkSilentTest = New System.Windows.Forms.CheckBox
        Me.chkSTHome = New System.Windows.Forms.CheckBox
        Me.chkBreathalyzer = New System.Windows.Forms.CheckBox
        Me.dudAssignSTHomeTime = New System.Windows.Forms.DomainUpDown
        Me.Label63 = New System.Windows.Forms.Label
        Me.lstAssignSTHomeSubjects = New System.Windows.Forms.ListView
        Me.lstSTHomeAssign = New System.Windows.Forms.ListView
        Me.Label92 = New System.Windows.Forms.Label
        Me.btnSTHomeAssignDone = New System.Windows.Forms.Button
        Me.btnSTHomeAssign = New System.Windows.Forms.Button
        Me.gbSTHomeDeAssign = New System.Windows.Forms.GroupBox
        Me.btnSTHomeDeAssingDone = New System.Windows.Forms.Button
        Me.btnSTHomeDeAssign = New System.Windows.Forms.Button
        Me.Label57 = New System.Windows.Forms.Label
        Me.lstSTHomeDeAssign = New System.Windows.Forms.ListView
        Me.tmrClear = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLoading = New System.Windows.Forms.Timer(Me.components)
        Me.fraEditHoliday.SuspendLayout()
        Me.TypeMonthDay.SuspendLayout()
        CType(Me.SelectDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TypePreset.SuspendLayout()
        Me.TypeMonthOrdinalWeekday.SuspendLayout()
        Me.pnlVersion.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraHoliday.SuspendLayout()
        Me.fraAddSubject.SuspendLayout()
        Me.gbEnrollment.SuspendLayout()
        Me.AddSTAlternateEmails.SuspendLayout()
        Me.fraAddPPSubject.SuspendLayout()
        Me.gbAddPPEnrollment.SuspendLayout()
        Me.AddPPSTAlternateEmails.SuspendLayout()
        Me.fraModifySubject.SuspendLayout()
        Me.gbModEnrollment.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.fraAddOfficer.SuspendLayout()
        Me.fraAssignOfficers.SuspendLayout()
        Me.gbSelectOfficer.SuspendLayout()
        Me.gbAssignOfficers.SuspendLayout()
        Me.fraAssignWatches.SuspendLayout()
        Me.gbUnAssignWatch.SuspendLayout()
        Me.gbRepair.SuspendLayout()
        Me.gbInitializeWatch.SuspendLayout()
        Me.gbAssignSubject.SuspendLayout()
        Me.fraUploadWatch.SuspendLayout()
        Me.fraSTHome.SuspendLayout()
        Me.gbModifySTHome.SuspendLayout()
        Me.gbSTHomeAssign.SuspendLayout()
        Me.gbSTHomeDeAssign.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptions, Me.mnuSubject, Me.mnuOfficers, Me.mnuWatches, Me.mnuUpload, Me.mnuReports, Me.mnuUAResults, Me.mnuHolidays, Me.mnuHelp})
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 0
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAutoUpload, Me.mnuScrollKey, Me.mnuNoEmail, Me.MenuItem7, Me.mnuMode, Me.MenuItem1, Me.mnuUser, Me.mnuDirectory, Me.mnuComPort, Me.mnuSecurity, Me.MenuItem3, Me.mnuForceSTHomeUA, Me.mnuSTHomeWindow, Me.mnuMBNoSched, Me.mnuMBOptions, Me.MenuItem13, Me.mnuUAMissed, Me.mnuUAFirst, Me.MenuItem2, Me.mnuExit})
        Me.mnuOptions.Text = "Options"
        '
        'mnuAutoUpload
        '
        Me.mnuAutoUpload.Checked = True
        Me.mnuAutoUpload.Index = 0
        Me.mnuAutoUpload.Text = "Enable Automatic Uploading"
        '
        'mnuScrollKey
        '
        Me.mnuScrollKey.Checked = True
        Me.mnuScrollKey.Index = 1
        Me.mnuScrollKey.Text = "Enable Scroll Lock Key Uploading"
        Me.mnuScrollKey.Visible = False
        '
        'mnuNoEmail
        '
        Me.mnuNoEmail.Index = 2
        Me.mnuNoEmail.Text = "No Default Email"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "-"
        '
        'mnuMode
        '
        Me.mnuMode.Index = 4
        Me.mnuMode.Text = "Supervised Mode"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 5
        Me.MenuItem1.Text = "-"
        '
        'mnuUser
        '
        Me.mnuUser.Index = 6
        Me.mnuUser.Text = "Change User"
        '
        'mnuDirectory
        '
        Me.mnuDirectory.Index = 7
        Me.mnuDirectory.Text = "Change Directory"
        '
        'mnuComPort
        '
        Me.mnuComPort.Index = 8
        Me.mnuComPort.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCom1, Me.mnuCom2, Me.mnuCom3, Me.mnuCom4, Me.mnuCom5, Me.mnuCom6, Me.mnuCom7, Me.mnuCom8, Me.mnuCom9, Me.mnuCom10, Me.mnuCom11, Me.mnuCom12, Me.mnuCom13, Me.mnuCom14, Me.mnuCom15, Me.mnuCom16})
        Me.mnuComPort.Text = "Change Reader Com Port"
        '
        'mnuCom1
        '
        Me.mnuCom1.Index = 0
        Me.mnuCom1.Text = "Com 1"
        '
        'mnuCom2
        '
        Me.mnuCom2.Index = 1
        Me.mnuCom2.Text = "Com 2"
        '
        'mnuCom3
        '
        Me.mnuCom3.Index = 2
        Me.mnuCom3.Text = "Com 3"
        '
        'mnuCom4
        '
        Me.mnuCom4.Index = 3
        Me.mnuCom4.Text = "Com 4"
        '
        'mnuCom5
        '
        Me.mnuCom5.Index = 4
        Me.mnuCom5.Text = "Com 5"
        '
        'mnuCom6
        '
        Me.mnuCom6.Index = 5
        Me.mnuCom6.Text = "Com 6"
        '
        'mnuCom7
        '
        Me.mnuCom7.Index = 6
        Me.mnuCom7.Text = "Com 7"
        '
        'mnuCom8
        '
        Me.mnuCom8.Index = 7
        Me.mnuCom8.Text = "Com 8"
        '
        'mnuCom9
        '
        Me.mnuCom9.Index = 8
        Me.mnuCom9.Text = "Com 9"
        '
        'mnuCom10
        '
        Me.mnuCom10.Index = 9
        Me.mnuCom10.Text = "Com 10"
        '
        'mnuCom11
        '
        Me.mnuCom11.Index = 10
        Me.mnuCom11.Text = "Com 11"
        '
        'mnuCom12
        '
        Me.mnuCom12.Index = 11
        Me.mnuCom12.Text = "Com 12"
        '
        'mnuCom13
        '
        Me.mnuCom13.Index = 12
        Me.mnuCom13.Text = "Com 13"
        '
        'mnuCom14
        '
        Me.mnuCom14.Index = 13
        Me.mnuCom14.Text = "Com 14"
        '
        'mnuCom15
        '
        Me.mnuCom15.Index = 14
        Me.mnuCom15.Text = "Com 15"
        '
        'mnuCom16
        '
        Me.mnuCom16.Index = 15
        Me.mnuCom16.Text = "Com 16"
        '
        'mnuSecurity
        '
        Me.mnuSecurity.Index = 9
        Me.mnuSecurity.Text = "Change Security Password"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 10
        Me.MenuItem3.Text = "-"
        '
        'mnuForceSTHomeUA
        '
        Me.mnuForceSTHomeUA.Index = 11
        Me.mnuForceSTHomeUA.Text = "Force UA When STHome Upload Missed"
        Me.mnuForceSTHomeUA.Visible = False
        '
        'mnuSTHomeWindow
        '
        Me.mnuSTHomeWindow.Index = 12
        Me.mnuSTHomeWindow.Text = "STHome Upload Window"
        '
        'mnuMBNoSched
        '
        Me.mnuMBNoSched.Index = 13
        Me.mnuMBNoSched.Text = "Allow MobileBreath Without Schedule"
        '
        'mnuMBOptions
        '
        Me.mnuMBOptions.Index = 14
        Me.mnuMBOptions.Text = "MobileBreath Options..."
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 15
        Me.MenuItem13.Text = "-"
        Me.MenuItem13.Visible = False
        '
        'mnuUAMissed
        '
        Me.mnuUAMissed.Index = 16
        Me.mnuUAMissed.Text = "Force UA When Upload Missed"
        Me.mnuUAMissed.Visible = False
        '
        'mnuUAFirst
        '
        Me.mnuUAFirst.Index = 17
        Me.mnuUAFirst.Text = "Force UA On First Upload"
        Me.mnuUAFirst.Visible = False
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 18
        Me.MenuItem2.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 19
        Me.mnuExit.Text = "Exit"
        '
        'mnuSubject
        '
        Me.mnuSubject.Index = 1
        Me.mnuSubject.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddPPSubject, Me.mnuAddNewSubject, Me.MenuItem12, Me.mnuModifySubject, Me.MenuItem5, Me.mnuSearchSubject, Me.mnuSearchSubjectID})
        Me.mnuSubject.Text = "Subjects"
        '
        'mnuAddPPSubject
        '
        Me.mnuAddPPSubject.Index = 0
        Me.mnuAddPPSubject.Text = "Add Existing SelbeRia Subject"
        '
        'mnuAddNewSubject
        '
        Me.mnuAddNewSubject.Index = 1
        Me.mnuAddNewSubject.Text = "Add New Subject"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 2
        Me.MenuItem12.Text = "-"
        '
        'mnuModifySubject
        '
        Me.mnuModifySubject.Index = 3
        Me.mnuModifySubject.Text = "Modify Subject"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "-"
        '
        'mnuSearchSubject
        '
        Me.mnuSearchSubject.Index = 5
        Me.mnuSearchSubject.Text = "Search For Subject Lastname"
        '
        'mnuSearchSubjectID
        '
        Me.mnuSearchSubjectID.Index = 6
        Me.mnuSearchSubjectID.Text = "Search For Subject ID"
        '
        'mnuOfficers
        '
        Me.mnuOfficers.Index = 2
        Me.mnuOfficers.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddOfficer, Me.MenuItem8, Me.mnuAssignments})
        Me.mnuOfficers.Text = "Officers"
        '
        'mnuAddOfficer
        '
        Me.mnuAddOfficer.Index = 0
        Me.mnuAddOfficer.Text = "Add/Modify Officer"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "-"
        '
        'mnuAssignments
        '
        Me.mnuAssignments.Index = 2
        Me.mnuAssignments.Text = "Subject Assignments"
        '
        'mnuWatches
        '
        Me.mnuWatches.Index = 3
        Me.mnuWatches.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAssignWatch, Me.mnuRepair, Me.mnuUnAssignWatch, Me.MenuItem4, Me.mnuSTHomeAssign, Me.mnuModifySTHome, Me.mnuSTHomeDeAssign, Me.MenuItem9, Me.mnuView, Me.MenuItem6, Me.mnuBattery, Me.mnuAssoc, Me.mnuActivations})
        Me.mnuWatches.Text = "Devices"
        '
        'mnuAssignWatch
        '
        Me.mnuAssignWatch.Index = 0
        Me.mnuAssignWatch.Text = "Assign Watches"
        '
        'mnuRepair
        '
        Me.mnuRepair.Index = 1
        Me.mnuRepair.Text = "Repair Watch Assignment"
        '
        'mnuUnAssignWatch
        '
        Me.mnuUnAssignWatch.Index = 2
        Me.mnuUnAssignWatch.Text = "UnAssign Watches"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'mnuSTHomeAssign
        '
        Me.mnuSTHomeAssign.Index = 4
        Me.mnuSTHomeAssign.Text = "Assign MobileBreath/STHome Devices"
        '
        'mnuModifySTHome
        '
        Me.mnuModifySTHome.Index = 5
        Me.mnuModifySTHome.Text = "Modify MobileBreath/STHome Assignment"
        '
        'mnuSTHomeDeAssign
        '
        Me.mnuSTHomeDeAssign.Index = 6
        Me.mnuSTHomeDeAssign.Text = "UnAssign MobileBreath/STHome Devices"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 7
        Me.MenuItem9.Text = "-"
        '
        'mnuView
        '
        Me.mnuView.Index = 8
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewActiWatch, Me.mnuViewSpectrum, Me.mnuViewLogger, Me.mnuViewAX3})
        Me.mnuView.Text = "View Watch Configuration..."
        '
        'mnuViewActiWatch
        '
        Me.mnuViewActiWatch.Index = 0
        Me.mnuViewActiWatch.Text = "ActiWatch"
        '
        'mnuViewSpectrum
        '
        Me.mnuViewSpectrum.Index = 1
        Me.mnuViewSpectrum.Text = "Spectrum"
        '
        'mnuViewLogger
        '
        Me.mnuViewLogger.Index = 2
        Me.mnuViewLogger.Text = "MotionLogger"
        '
        'mnuViewAX3
        '
        Me.mnuViewAX3.Index = 3
        Me.mnuViewAX3.Text = "AX3"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 9
        Me.MenuItem6.Text = "-"
        '
        'mnuBattery
        '
        Me.mnuBattery.Index = 10
        Me.mnuBattery.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBatActiWatch, Me.mnuBatLogger})
        Me.mnuBattery.Text = "Change Battery..."
        '
        'mnuBatActiWatch
        '
        Me.mnuBatActiWatch.Index = 0
        Me.mnuBatActiWatch.Text = "ActiWatch"
        '
        'mnuBatLogger
        '
        Me.mnuBatLogger.Index = 1
        Me.mnuBatLogger.Text = "MotionLogger"
        '
        'mnuAssoc
        '
        Me.mnuAssoc.Index = 11
        Me.mnuAssoc.Text = "Change Breathalyzer Associations..."
        '
        'mnuActivations
        '
        Me.mnuActivations.Index = 12
        Me.mnuActivations.Text = "Change SimCard Activatons..."
        '
        'mnuUpload
        '
        Me.mnuUpload.Index = 4
        Me.mnuUpload.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFrom, Me.mnuFromFile})
        Me.mnuUpload.Text = "Upload"
        '
        'mnuFrom
        '
        Me.mnuFrom.Index = 0
        Me.mnuFrom.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFromActiWatch, Me.mnuFromSpectrum, Me.mnuFromLogger, Me.mnuFromAX3})
        Me.mnuFrom.Text = "From Device..."
        '
        'mnuFromActiWatch
        '
        Me.mnuFromActiWatch.Index = 0
        Me.mnuFromActiWatch.Text = "ActiWatch"
        '
        'mnuFromSpectrum
        '
        Me.mnuFromSpectrum.Index = 1
        Me.mnuFromSpectrum.Text = "Spectrum"
        '
        'mnuFromLogger
        '
        Me.mnuFromLogger.Index = 2
        Me.mnuFromLogger.Text = "MotionLogger"
        '
        'mnuFromAX3
        '
        Me.mnuFromAX3.Index = 3
        Me.mnuFromAX3.Text = "AX3"
        '
        'mnuFromFile
        '
        Me.mnuFromFile.Index = 1
        Me.mnuFromFile.Text = "From File"
        '
        'mnuReports
        '
        Me.mnuReports.Index = 5
        Me.mnuReports.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRepSchedule, Me.mnuGetReports, Me.MenuItem10, Me.mnuEnableDisplay, Me.MenuItem11, Me.mnuClearReport})
        Me.mnuReports.Text = "Reports"
        '
        'mnuRepSchedule
        '
        Me.mnuRepSchedule.Index = 0
        Me.mnuRepSchedule.Text = "Upload Schedule"
        '
        'mnuGetReports
        '
        Me.mnuGetReports.Index = 1
        Me.mnuGetReports.Text = "Available Reports"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Text = "-"
        '
        'mnuEnableDisplay
        '
        Me.mnuEnableDisplay.Index = 3
        Me.mnuEnableDisplay.Text = "Enable Automatic Display of Results"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 4
        Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnablePrint, Me.MenuItem14, Me.mnuPrintFails, Me.mnuPrintPassed})
        Me.MenuItem11.Text = "Automatic Printing of Results"
        '
        'mnuEnablePrint
        '
        Me.mnuEnablePrint.Index = 0
        Me.mnuEnablePrint.Text = "Enable Printing of Results"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "-"
        '
        'mnuPrintFails
        '
        Me.mnuPrintFails.Index = 2
        Me.mnuPrintFails.Text = "Only Print Fails"
        '
        'mnuPrintPassed
        '
        Me.mnuPrintPassed.Index = 3
        Me.mnuPrintPassed.Text = "Only Print Passes"
        '
        'mnuClearReport
        '
        Me.mnuClearReport.Index = 5
        Me.mnuClearReport.Text = "Auto Clear Report Window"
        '
        'mnuUAResults
        '
        Me.mnuUAResults.Index = 6
        Me.mnuUAResults.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintcOC, Me.mnuCreateCOC, Me.MenuItem17, Me.mnuLabelPrinter})
        Me.mnuUAResults.Text = "UA Results"
        '
        'mnuPrintcOC
        '
        Me.mnuPrintcOC.Index = 0
        Me.mnuPrintcOC.Text = "Print COC Form"
        '
        'mnuCreateCOC
        '
        Me.mnuCreateCOC.Index = 1
        Me.mnuCreateCOC.Text = "Create COC Form"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 2
        Me.MenuItem17.Text = "-"
        '
        'mnuLabelPrinter
        '
        Me.mnuLabelPrinter.Index = 3
        Me.mnuLabelPrinter.Text = "Enable Label Printer"
        '
        'mnuHolidays
        '
        Me.mnuHolidays.Index = 7
        Me.mnuHolidays.Text = "Holidays"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 8
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpFile, Me.mnuAbout})
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpFile
        '
        Me.mnuHelpFile.Index = 0
        Me.mnuHelpFile.Text = "Help Topics"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 1
        Me.mnuAbout.Text = "About STUploader"
        '
        'dlgDirectory
        '
        Me.dlgDirectory.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'fraEditHoliday
        '
        Me.fraEditHoliday.BackColor = System.Drawing.SystemColors.Control
        Me.fraEditHoliday.Controls.Add(Me.Type)
        Me.fraEditHoliday.Controls.Add(Me.TypeMonthDay)
        Me.fraEditHoliday.Controls.Add(Me.TypePreset)
        Me.fraEditHoliday.Controls.Add(Me.Label2)
        Me.fraEditHoliday.Controls.Add(Me.btnCancelHolidays)
        Me.fraEditHoliday.Controls.Add(Me.btnOKHolidays)
        Me.fraEditHoliday.Controls.Add(Me.TypeMonthOrdinalWeekday)
        Me.fraEditHoliday.Location = New System.Drawing.Point(48, 320)
        Me.fraEditHoliday.Name = "fraEditHoliday"
        Me.fraEditHoliday.Size = New System.Drawing.Size(750, 264)
        Me.fraEditHoliday.TabIndex = 7
        Me.fraEditHoliday.TabStop = False
        Me.fraEditHoliday.Text = "Holidays"
        Me.fraEditHoliday.Visible = False
        '
        'Type
        '
        Me.Type.BackColor = System.Drawing.Color.White
        Me.Type.Items.Add("Preset")
        Me.Type.Items.Add("Month & Day")
        Me.Type.Items.Add("Month & Ordinal WeekDay")
        Me.Type.Location = New System.Drawing.Point(124, 18)
        Me.Type.Name = "Type"
        Me.Type.ReadOnly = True
        Me.Type.Size = New System.Drawing.Size(168, 20)
        Me.Type.TabIndex = 0
        Me.Type.Text = "Select Format"
        '
        'TypeMonthDay
        '
        Me.TypeMonthDay.Controls.Add(Me.Label4)
        Me.TypeMonthDay.Controls.Add(Me.Description)
        Me.TypeMonthDay.Controls.Add(Me.chkFix)
        Me.TypeMonthDay.Controls.Add(Me.SelectDay)
        Me.TypeMonthDay.Controls.Add(Me.SelectMonth)
        Me.TypeMonthDay.Location = New System.Drawing.Point(16, 44)
        Me.TypeMonthDay.Name = "TypeMonthDay"
        Me.TypeMonthDay.Size = New System.Drawing.Size(288, 95)
        Me.TypeMonthDay.TabIndex = 6
        Me.TypeMonthDay.TabStop = False
        Me.TypeMonthDay.Text = "Month && Day"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Description"
        '
        'Description
        '
        Me.Description.Location = New System.Drawing.Point(84, 66)
        Me.Description.MaxLength = 40
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(192, 20)
        Me.Description.TabIndex = 4
        '
        'chkFix
        '
        Me.chkFix.Location = New System.Drawing.Point(69, 44)
        Me.chkFix.Name = "chkFix"
        Me.chkFix.Size = New System.Drawing.Size(152, 16)
        Me.chkFix.TabIndex = 3
        Me.chkFix.Text = "Shift Weekend Holidays"
        '
        'SelectDay
        '
        Me.SelectDay.BackColor = System.Drawing.Color.White
        Me.SelectDay.Location = New System.Drawing.Point(203, 20)
        Me.SelectDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.SelectDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SelectDay.Name = "SelectDay"
        Me.SelectDay.ReadOnly = True
        Me.SelectDay.Size = New System.Drawing.Size(40, 20)
        Me.SelectDay.TabIndex = 2
        Me.SelectDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SelectDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SelectMonth
        '
        Me.SelectMonth.BackColor = System.Drawing.Color.White
        Me.SelectMonth.Items.Add("January")
        Me.SelectMonth.Items.Add("February")
        Me.SelectMonth.Items.Add("March")
        Me.SelectMonth.Items.Add("April")
        Me.SelectMonth.Items.Add("May")
        Me.SelectMonth.Items.Add("June")
        Me.SelectMonth.Items.Add("July")
        Me.SelectMonth.Items.Add("August")
        Me.SelectMonth.Items.Add("September")
        Me.SelectMonth.Items.Add("October")
        Me.SelectMonth.Items.Add("Novenber")
        Me.SelectMonth.Items.Add("December")
        Me.SelectMonth.Location = New System.Drawing.Point(50, 20)
        Me.SelectMonth.Name = "SelectMonth"
        Me.SelectMonth.ReadOnly = True
        Me.SelectMonth.SelectedIndex = 1
        Me.SelectMonth.Size = New System.Drawing.Size(120, 20)
        Me.SelectMonth.TabIndex = 1
        Me.SelectMonth.Text = "February"
        Me.SelectMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TypePreset
        '
        Me.TypePreset.Controls.Add(Me.lstPresets)
        Me.TypePreset.Location = New System.Drawing.Point(312, 8)
        Me.TypePreset.Name = "TypePreset"
        Me.TypePreset.Size = New System.Drawing.Size(432, 216)
        Me.TypePreset.TabIndex = 7
        Me.TypePreset.TabStop = False
        Me.TypePreset.Text = "Presets"
        '
        'lstPresets
        '
        Me.lstPresets.FullRowSelect = True
        Me.lstPresets.GridLines = True
        Me.lstPresets.Location = New System.Drawing.Point(8, 16)
        Me.lstPresets.Name = "lstPresets"
        Me.lstPresets.Size = New System.Drawing.Size(416, 192)
        Me.lstPresets.TabIndex = 1
        Me.lstPresets.UseCompatibleStateImageBehavior = False
        Me.lstPresets.View = System.Windows.Forms.View.Details
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select Date Format"
        '
        'btnCancelHolidays
        '
        Me.btnCancelHolidays.Location = New System.Drawing.Point(640, 231)
        Me.btnCancelHolidays.Name = "btnCancelHolidays"
        Me.btnCancelHolidays.Size = New System.Drawing.Size(75, 20)
        Me.btnCancelHolidays.TabIndex = 11
        Me.btnCancelHolidays.Text = "Cancel"
        '
        'btnOKHolidays
        '
        Me.btnOKHolidays.Location = New System.Drawing.Point(544, 231)
        Me.btnOKHolidays.Name = "btnOKHolidays"
        Me.btnOKHolidays.Size = New System.Drawing.Size(75, 20)
        Me.btnOKHolidays.TabIndex = 10
        Me.btnOKHolidays.Text = "OK"
        '
        'TypeMonthOrdinalWeekday
        '
        Me.TypeMonthOrdinalWeekday.Controls.Add(Me.Label3)
        Me.TypeMonthOrdinalWeekday.Controls.Add(Me.DescriptionOrdinal)
        Me.TypeMonthOrdinalWeekday.Controls.Add(Me.SelectWeekDay)
        Me.TypeMonthOrdinalWeekday.Controls.Add(Me.SelectOrdinal)
        Me.TypeMonthOrdinalWeekday.Controls.Add(Me.SelectMonthOrdinal)
        Me.TypeMonthOrdinalWeekday.Location = New System.Drawing.Point(16, 148)
        Me.TypeMonthOrdinalWeekday.Name = "TypeMonthOrdinalWeekday"
        Me.TypeMonthOrdinalWeekday.Size = New System.Drawing.Size(288, 104)
        Me.TypeMonthOrdinalWeekday.TabIndex = 8
        Me.TypeMonthOrdinalWeekday.TabStop = False
        Me.TypeMonthOrdinalWeekday.Text = "Month && Ordinal Weekday"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Description"
        '
        'DescriptionOrdinal
        '
        Me.DescriptionOrdinal.Location = New System.Drawing.Point(84, 77)
        Me.DescriptionOrdinal.MaxLength = 40
        Me.DescriptionOrdinal.Name = "DescriptionOrdinal"
        Me.DescriptionOrdinal.Size = New System.Drawing.Size(192, 20)
        Me.DescriptionOrdinal.TabIndex = 4
        '
        'SelectWeekDay
        '
        Me.SelectWeekDay.BackColor = System.Drawing.Color.White
        Me.SelectWeekDay.Items.Add("Sunday")
        Me.SelectWeekDay.Items.Add("Monday")
        Me.SelectWeekDay.Items.Add("Tuesday")
        Me.SelectWeekDay.Items.Add("Wednesday")
        Me.SelectWeekDay.Items.Add("Thursday")
        Me.SelectWeekDay.Items.Add("Friday")
        Me.SelectWeekDay.Items.Add("Saturday")
        Me.SelectWeekDay.Location = New System.Drawing.Point(145, 48)
        Me.SelectWeekDay.Name = "SelectWeekDay"
        Me.SelectWeekDay.ReadOnly = True
        Me.SelectWeekDay.Size = New System.Drawing.Size(112, 20)
        Me.SelectWeekDay.TabIndex = 3
        Me.SelectWeekDay.Text = "Select Week Day"
        Me.SelectWeekDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SelectOrdinal
        '
        Me.SelectOrdinal.BackColor = System.Drawing.Color.White
        Me.SelectOrdinal.Items.Add("First")
        Me.SelectOrdinal.Items.Add("Second")
        Me.SelectOrdinal.Items.Add("Third")
        Me.SelectOrdinal.Items.Add("Fourth")
        Me.SelectOrdinal.Items.Add("Last")
        Me.SelectOrdinal.Location = New System.Drawing.Point(30, 48)
        Me.SelectOrdinal.Name = "SelectOrdinal"
        Me.SelectOrdinal.ReadOnly = True
        Me.SelectOrdinal.Size = New System.Drawing.Size(96, 20)
        Me.SelectOrdinal.TabIndex = 2
        Me.SelectOrdinal.Text = "Select Ordinal"
        Me.SelectOrdinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SelectMonthOrdinal
        '
        Me.SelectMonthOrdinal.BackColor = System.Drawing.Color.White
        Me.SelectMonthOrdinal.Items.Add("January")
        Me.SelectMonthOrdinal.Items.Add("February")
        Me.SelectMonthOrdinal.Items.Add("March")
        Me.SelectMonthOrdinal.Items.Add("April")
        Me.SelectMonthOrdinal.Items.Add("May")
        Me.SelectMonthOrdinal.Items.Add("June")
        Me.SelectMonthOrdinal.Items.Add("July")
        Me.SelectMonthOrdinal.Items.Add("August")
        Me.SelectMonthOrdinal.Items.Add("September")
        Me.SelectMonthOrdinal.Items.Add("October")
        Me.SelectMonthOrdinal.Items.Add("Novenber")
        Me.SelectMonthOrdinal.Items.Add("December")
        Me.SelectMonthOrdinal.Location = New System.Drawing.Point(85, 20)
        Me.SelectMonthOrdinal.Name = "SelectMonthOrdinal"
        Me.SelectMonthOrdinal.ReadOnly = True
        Me.SelectMonthOrdinal.Size = New System.Drawing.Size(120, 20)
        Me.SelectMonthOrdinal.TabIndex = 1
        Me.SelectMonthOrdinal.Text = "Select Month"
        Me.SelectMonthOrdinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlVersion
        '
        Me.pnlVersion.Controls.Add(Me.tbInfo)
        Me.pnlVersion.Controls.Add(Me.Label1)
        Me.pnlVersion.Controls.Add(Me.lblVersion)
        Me.pnlVersion.Controls.Add(Me.TextBox2)
        Me.pnlVersion.Controls.Add(Me.pbLogo)
        Me.pnlVersion.Location = New System.Drawing.Point(0, 0)
        Me.pnlVersion.Name = "pnlVersion"
        Me.pnlVersion.Size = New System.Drawing.Size(750, 264)
        Me.pnlVersion.TabIndex = 8
        Me.pnlVersion.TabStop = False
        '
        'tbInfo
        '
        Me.tbInfo.BackColor = System.Drawing.Color.LightBlue
        Me.tbInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbInfo.Location = New System.Drawing.Point(259, 120)
        Me.tbInfo.MaxLength = 50
        Me.tbInfo.Name = "tbInfo"
        Me.tbInfo.ReadOnly = True
        Me.tbInfo.Size = New System.Drawing.Size(232, 20)
        Me.tbInfo.TabIndex = 96
        Me.tbInfo.TabStop = False
        Me.tbInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbInfo.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(229, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(293, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Copyright © 2007 by Sample Vendor Inc."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblVersion.Location = New System.Drawing.Point(332, 120)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(89, 16)
        Me.lblVersion.TabIndex = 7
        Me.lblVersion.Text = "Version 5.0.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.MediumBlue
        Me.TextBox2.Location = New System.Drawing.Point(287, 160)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(176, 80)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = vbCrLf & "          " & "          " & "          " & "          " & "          " & vbCrLf & "1-800-555-0199"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox2.WordWrap = False
        '
        'pbLogo
        '
        Me.pbLogo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbLogo.Image = CType(resources.GetObject("pbLogo.Image"), System.Drawing.Image)
        Me.pbLogo.Location = New System.Drawing.Point(295, 40)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(161, 39)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLogo.TabIndex = 5
        Me.pbLogo.TabStop = False
        '
        'fraHoliday
        '
        Me.fraHoliday.BackColor = System.Drawing.SystemColors.Control
        Me.fraHoliday.Controls.Add(Me.Label8)
        Me.fraHoliday.Controls.Add(Me.Label7)
        Me.fraHoliday.Controls.Add(Me.Label6)
        Me.fraHoliday.Controls.Add(Me.Label5)
        Me.fraHoliday.Controls.Add(Me.lstholidays)
        Me.fraHoliday.Controls.Add(Me.btnRemoveHoliday)
        Me.fraHoliday.Controls.Add(Me.btnEditHoliday)
        Me.fraHoliday.Controls.Add(Me.btnAddHoliday)
        Me.fraHoliday.Controls.Add(Me.btnDoneHolidays)
        Me.fraHoliday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHoliday.Location = New System.Drawing.Point(152, 280)
        Me.fraHoliday.Name = "fraHoliday"
        Me.fraHoliday.Size = New System.Drawing.Size(750, 264)
        Me.fraHoliday.TabIndex = 10
        Me.fraHoliday.TabStop = False
        Me.fraHoliday.Text = "Holidays"
        Me.fraHoliday.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 162)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(204, 52)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "A flagged holiday that falls on a Sunday will be shifted to the following Monday."
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(204, 48)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "A flagged holiday that falls on a Saturday will be shifted to the preceding Frida" & _
            "y."
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(204, 48)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "If a holiday is flagged with an '*' it will be shifted when it falls on a weekend" & _
            ". "
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Define agency wide Holidays. "
        '
        'lstholidays
        '
        Me.lstholidays.FullRowSelect = True
        Me.lstholidays.GridLines = True
        Me.lstholidays.Location = New System.Drawing.Point(228, 15)
        Me.lstholidays.MultiSelect = False
        Me.lstholidays.Name = "lstholidays"
        Me.lstholidays.Size = New System.Drawing.Size(416, 234)
        Me.lstholidays.TabIndex = 0
        Me.lstholidays.UseCompatibleStateImageBehavior = False
        Me.lstholidays.View = System.Windows.Forms.View.Details
        '
        'btnRemoveHoliday
        '
        Me.btnRemoveHoliday.Location = New System.Drawing.Point(656, 112)
        Me.btnRemoveHoliday.Name = "btnRemoveHoliday"
        Me.btnRemoveHoliday.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveHoliday.TabIndex = 3
        Me.btnRemoveHoliday.Text = "Remove"
        '
        'btnEditHoliday
        '
        Me.btnEditHoliday.Location = New System.Drawing.Point(656, 72)
        Me.btnEditHoliday.Name = "btnEditHoliday"
        Me.btnEditHoliday.Size = New System.Drawing.Size(75, 23)
        Me.btnEditHoliday.TabIndex = 2
        Me.btnEditHoliday.Text = "Edit"
        '
        'btnAddHoliday
        '
        Me.btnAddHoliday.Location = New System.Drawing.Point(656, 32)
        Me.btnAddHoliday.Name = "btnAddHoliday"
        Me.btnAddHoliday.Size = New System.Drawing.Size(75, 23)
        Me.btnAddHoliday.TabIndex = 1
        Me.btnAddHoliday.Text = "Add"
        '
        'btnDoneHolidays
        '
        Me.btnDoneHolidays.Location = New System.Drawing.Point(656, 224)
        Me.btnDoneHolidays.Name = "btnDoneHolidays"
        Me.btnDoneHolidays.Size = New System.Drawing.Size(75, 23)
        Me.btnDoneHolidays.TabIndex = 4
        Me.btnDoneHolidays.Text = "Done"
        '
        'fraAddSubject
        '
        Me.fraAddSubject.BackColor = System.Drawing.SystemColors.Control
        Me.fraAddSubject.Controls.Add(Me.btnAddKiosk)
        Me.fraAddSubject.Controls.Add(Me.btnNewMBOptions)
        Me.fraAddSubject.Controls.Add(Me.gbEnrollment)
        Me.fraAddSubject.Controls.Add(Me.btnAddLifeStyle)
        Me.fraAddSubject.Controls.Add(Me.btnNewIntake)
        Me.fraAddSubject.Controls.Add(Me.btnAddNewCancel)
        Me.fraAddSubject.Controls.Add(Me.Label16)
        Me.fraAddSubject.Controls.Add(Me.Label15)
        Me.fraAddSubject.Controls.Add(Me.Label14)
        Me.fraAddSubject.Controls.Add(Me.AddSchedule)
        Me.fraAddSubject.Controls.Add(Me.Label13)
        Me.fraAddSubject.Controls.Add(Me.Label12)
        Me.fraAddSubject.Controls.Add(Me.Label11)
        Me.fraAddSubject.Controls.Add(Me.chkAddDefaultEmail)
        Me.fraAddSubject.Controls.Add(Me.cbAddClass2)
        Me.fraAddSubject.Controls.Add(Me.tbAddDOB)
        Me.fraAddSubject.Controls.Add(Me.cbAddClass)
        Me.fraAddSubject.Controls.Add(Me.tbAddSubject)
        Me.fraAddSubject.Controls.Add(Me.Label10)
        Me.fraAddSubject.Controls.Add(Me.tbAddLastName)
        Me.fraAddSubject.Controls.Add(Me.tbAddFirstName)
        Me.fraAddSubject.Controls.Add(Me.btnAddSubject)
        Me.fraAddSubject.Controls.Add(Me.AddSTAlternateEmails)
        Me.fraAddSubject.Location = New System.Drawing.Point(216, 264)
        Me.fraAddSubject.Name = "fraAddSubject"
        Me.fraAddSubject.Size = New System.Drawing.Size(750, 264)
        Me.fraAddSubject.TabIndex = 11
        Me.fraAddSubject.TabStop = False
        Me.fraAddSubject.Text = "Add New Subject"
        Me.fraAddSubject.Visible = False
        '
        'btnAddKiosk
        '
        Me.btnAddKiosk.Location = New System.Drawing.Point(306, 127)
        Me.btnAddKiosk.Name = "btnAddKiosk"
        Me.btnAddKiosk.Size = New System.Drawing.Size(112, 23)
        Me.btnAddKiosk.TabIndex = 105
        Me.btnAddKiosk.Text = "Check-In"
        '
        'btnNewMBOptions
        '
        Me.btnNewMBOptions.Location = New System.Drawing.Point(536, 51)
        Me.btnNewMBOptions.Name = "btnNewMBOptions"
        Me.btnNewMBOptions.Size = New System.Drawing.Size(117, 23)
        Me.btnNewMBOptions.TabIndex = 103
        Me.btnNewMBOptions.Text = "MobileBreath Options"
        Me.btnNewMBOptions.UseVisualStyleBackColor = True
        '
        'gbEnrollment
        '
        Me.gbEnrollment.Controls.Add(Me.chkAddImage)
        Me.gbEnrollment.Controls.Add(Me.chkAddVoice)
        Me.gbEnrollment.Controls.Add(Me.chkAddFinger)
        Me.gbEnrollment.Location = New System.Drawing.Point(304, 47)
        Me.gbEnrollment.Name = "gbEnrollment"
        Me.gbEnrollment.Size = New System.Drawing.Size(114, 72)
        Me.gbEnrollment.TabIndex = 85
        Me.gbEnrollment.TabStop = False
        '
        'chkAddImage
        '
        Me.chkAddImage.AutoCheck = False
        Me.chkAddImage.AutoSize = True
        Me.chkAddImage.Location = New System.Drawing.Point(11, 50)
        Me.chkAddImage.Name = "chkAddImage"
        Me.chkAddImage.Size = New System.Drawing.Size(77, 17)
        Me.chkAddImage.TabIndex = 2
        Me.chkAddImage.TabStop = False
        Me.chkAddImage.Text = "Has Image"
        Me.chkAddImage.UseVisualStyleBackColor = True
        '
        'chkAddVoice
        '
        Me.chkAddVoice.AutoCheck = False
        Me.chkAddVoice.AutoSize = True
        Me.chkAddVoice.Location = New System.Drawing.Point(11, 31)
        Me.chkAddVoice.Name = "chkAddVoice"
        Me.chkAddVoice.Size = New System.Drawing.Size(75, 17)
        Me.chkAddVoice.TabIndex = 1
        Me.chkAddVoice.TabStop = False
        Me.chkAddVoice.Text = "Has Voice"
        Me.chkAddVoice.UseVisualStyleBackColor = True
        '
        'chkAddFinger
        '
        Me.chkAddFinger.AutoCheck = False
        Me.chkAddFinger.AutoSize = True
        Me.chkAddFinger.Location = New System.Drawing.Point(11, 12)
        Me.chkAddFinger.Name = "chkAddFinger"
        Me.chkAddFinger.Size = New System.Drawing.Size(97, 17)
        Me.chkAddFinger.TabIndex = 0
        Me.chkAddFinger.TabStop = False
        Me.chkAddFinger.Text = "Has Fingerprint"
        Me.chkAddFinger.UseVisualStyleBackColor = True
        '
        'btnAddLifeStyle
        '
        Me.btnAddLifeStyle.Location = New System.Drawing.Point(306, 159)
        Me.btnAddLifeStyle.Name = "btnAddLifeStyle"
        Me.btnAddLifeStyle.Size = New System.Drawing.Size(112, 23)
        Me.btnAddLifeStyle.TabIndex = 83
        Me.btnAddLifeStyle.Text = "Schedule Hours"
        '
        'btnNewIntake
        '
        Me.btnNewIntake.Location = New System.Drawing.Point(306, 191)
        Me.btnNewIntake.Name = "btnNewIntake"
        Me.btnNewIntake.Size = New System.Drawing.Size(112, 23)
        Me.btnNewIntake.TabIndex = 82
        Me.btnNewIntake.Text = "Intake Worksheet"
        '
        'btnAddNewCancel
        '
        Me.btnAddNewCancel.Location = New System.Drawing.Point(338, 223)
        Me.btnAddNewCancel.Name = "btnAddNewCancel"
        Me.btnAddNewCancel.Size = New System.Drawing.Size(80, 23)
        Me.btnAddNewCancel.TabIndex = 13
        Me.btnAddNewCancel.Text = "Cancel"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 196)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 13)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "Other Classification"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(22, 166)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 13)
        Me.Label15.TabIndex = 78
        Me.Label15.Text = "Job Classification"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 229)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "Upload Schedule"
        '
        'AddSchedule
        '
        Me.AddSchedule.BackColor = System.Drawing.Color.White
        Me.AddSchedule.Items.Add("Monday / Thursday")
        Me.AddSchedule.Items.Add("Tuesday / Friday")
        Me.AddSchedule.Items.Add("Monday / Friday")
        Me.AddSchedule.Location = New System.Drawing.Point(120, 227)
        Me.AddSchedule.Name = "AddSchedule"
        Me.AddSchedule.ReadOnly = True
        Me.AddSchedule.SelectedIndex = 0
        Me.AddSchedule.Size = New System.Drawing.Size(120, 20)
        Me.AddSchedule.TabIndex = 6
        Me.AddSchedule.Text = "Monday / Thursday"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(46, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 75
        Me.Label13.Text = "DOB"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "Last Name"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "First Name"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkAddDefaultEmail
        '
        Me.chkAddDefaultEmail.Checked = True
        Me.chkAddDefaultEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddDefaultEmail.Location = New System.Drawing.Point(536, 24)
        Me.chkAddDefaultEmail.Name = "chkAddDefaultEmail"
        Me.chkAddDefaultEmail.Size = New System.Drawing.Size(128, 24)
        Me.chkAddDefaultEmail.TabIndex = 7
        Me.chkAddDefaultEmail.TabStop = False
        Me.chkAddDefaultEmail.Text = "Send Default Email"
        '
        'cbAddClass2
        '
        Me.cbAddClass2.Enabled = False
        Me.cbAddClass2.Location = New System.Drawing.Point(125, 192)
        Me.cbAddClass2.Name = "cbAddClass2"
        Me.cbAddClass2.Size = New System.Drawing.Size(152, 21)
        Me.cbAddClass2.TabIndex = 5
        '
        'tbAddDOB
        '
        Me.tbAddDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddDOB.Location = New System.Drawing.Point(85, 127)
        Me.tbAddDOB.MaxLength = 25
        Me.tbAddDOB.Name = "tbAddDOB"
        Me.tbAddDOB.Size = New System.Drawing.Size(96, 20)
        Me.tbAddDOB.TabIndex = 3
        '
        'cbAddClass
        '
        Me.cbAddClass.Location = New System.Drawing.Point(125, 164)
        Me.cbAddClass.Name = "cbAddClass"
        Me.cbAddClass.Size = New System.Drawing.Size(152, 21)
        Me.cbAddClass.TabIndex = 4
        '
        'tbAddSubject
        '
        Me.tbAddSubject.Location = New System.Drawing.Point(88, 32)
        Me.tbAddSubject.MaxLength = 15
        Me.tbAddSubject.Name = "tbAddSubject"
        Me.tbAddSubject.Size = New System.Drawing.Size(135, 20)
        Me.tbAddSubject.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(22, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "SubjectID"
        '
        'tbAddLastName
        '
        Me.tbAddLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddLastName.Location = New System.Drawing.Point(88, 96)
        Me.tbAddLastName.MaxLength = 25
        Me.tbAddLastName.Name = "tbAddLastName"
        Me.tbAddLastName.Size = New System.Drawing.Size(208, 20)
        Me.tbAddLastName.TabIndex = 2
        '
        'tbAddFirstName
        '
        Me.tbAddFirstName.Location = New System.Drawing.Point(88, 64)
        Me.tbAddFirstName.MaxLength = 25
        Me.tbAddFirstName.Name = "tbAddFirstName"
        Me.tbAddFirstName.Size = New System.Drawing.Size(208, 20)
        Me.tbAddFirstName.TabIndex = 1
        '
        'btnAddSubject
        '
        Me.btnAddSubject.Location = New System.Drawing.Point(306, 16)
        Me.btnAddSubject.Name = "btnAddSubject"
        Me.btnAddSubject.Size = New System.Drawing.Size(112, 23)
        Me.btnAddSubject.TabIndex = 12
        Me.btnAddSubject.Text = "Add Subject"
        '
        'AddSTAlternateEmails
        '
        Me.AddSTAlternateEmails.Controls.Add(Me.btnAddAssignOfficer)
        Me.AddSTAlternateEmails.Controls.Add(Me.tbAddInputEmail)
        Me.AddSTAlternateEmails.Controls.Add(Me.Label9)
        Me.AddSTAlternateEmails.Controls.Add(Me.btnAddRemoveEmail)
        Me.AddSTAlternateEmails.Controls.Add(Me.btnAddAddEmail)
        Me.AddSTAlternateEmails.Controls.Add(Me.lbAddEmail)
        Me.AddSTAlternateEmails.Location = New System.Drawing.Point(440, 86)
        Me.AddSTAlternateEmails.Name = "AddSTAlternateEmails"
        Me.AddSTAlternateEmails.Size = New System.Drawing.Size(296, 160)
        Me.AddSTAlternateEmails.TabIndex = 30
        Me.AddSTAlternateEmails.TabStop = False
        Me.AddSTAlternateEmails.Text = "Alternate Emails"
        '
        'btnAddAssignOfficer
        '
        Me.btnAddAssignOfficer.Location = New System.Drawing.Point(208, 88)
        Me.btnAddAssignOfficer.Name = "btnAddAssignOfficer"
        Me.btnAddAssignOfficer.Size = New System.Drawing.Size(75, 32)
        Me.btnAddAssignOfficer.TabIndex = 14
        Me.btnAddAssignOfficer.Text = "Assign Officer"
        '
        'tbAddInputEmail
        '
        Me.tbAddInputEmail.Location = New System.Drawing.Point(16, 18)
        Me.tbAddInputEmail.MaxLength = 100
        Me.tbAddInputEmail.Name = "tbAddInputEmail"
        Me.tbAddInputEmail.Size = New System.Drawing.Size(184, 20)
        Me.tbAddInputEmail.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(272, 32)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "If no alternate email addresses are specified the default SelbeRia email will be" & _
            " used."
        '
        'btnAddRemoveEmail
        '
        Me.btnAddRemoveEmail.Location = New System.Drawing.Point(207, 50)
        Me.btnAddRemoveEmail.Name = "btnAddRemoveEmail"
        Me.btnAddRemoveEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnAddRemoveEmail.TabIndex = 11
        Me.btnAddRemoveEmail.Text = "Remove"
        '
        'btnAddAddEmail
        '
        Me.btnAddAddEmail.Location = New System.Drawing.Point(207, 19)
        Me.btnAddAddEmail.Name = "btnAddAddEmail"
        Me.btnAddAddEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnAddAddEmail.TabIndex = 9
        Me.btnAddAddEmail.Text = "Add"
        '
        'lbAddEmail
        '
        Me.lbAddEmail.Location = New System.Drawing.Point(15, 47)
        Me.lbAddEmail.Name = "lbAddEmail"
        Me.lbAddEmail.Size = New System.Drawing.Size(184, 69)
        Me.lbAddEmail.TabIndex = 10
        '
        'fraAddPPSubject
        '
        Me.fraAddPPSubject.BackColor = System.Drawing.SystemColors.Control
        Me.fraAddPPSubject.Controls.Add(Me.btnPPKiosk)
        Me.fraAddPPSubject.Controls.Add(Me.btnPPMBOptions)
        Me.fraAddPPSubject.Controls.Add(Me.gbAddPPEnrollment)
        Me.fraAddPPSubject.Controls.Add(Me.btnPPLifeStyle)
        Me.fraAddPPSubject.Controls.Add(Me.btnPPIntake)
        Me.fraAddPPSubject.Controls.Add(Me.lblAddPPSubject)
        Me.fraAddPPSubject.Controls.Add(Me.btnAddPPCancel)
        Me.fraAddPPSubject.Controls.Add(Me.btnPPNext)
        Me.fraAddPPSubject.Controls.Add(Me.btnPPEnd)
        Me.fraAddPPSubject.Controls.Add(Me.btnPPPrevious)
        Me.fraAddPPSubject.Controls.Add(Me.btnPPFirst)
        Me.fraAddPPSubject.Controls.Add(Me.Label17)
        Me.fraAddPPSubject.Controls.Add(Me.Label18)
        Me.fraAddPPSubject.Controls.Add(Me.Label19)
        Me.fraAddPPSubject.Controls.Add(Me.AddPPSchedule)
        Me.fraAddPPSubject.Controls.Add(Me.Label20)
        Me.fraAddPPSubject.Controls.Add(Me.Label21)
        Me.fraAddPPSubject.Controls.Add(Me.Label22)
        Me.fraAddPPSubject.Controls.Add(Me.chkAddPPDefaultEmail)
        Me.fraAddPPSubject.Controls.Add(Me.cbAddPPClass2)
        Me.fraAddPPSubject.Controls.Add(Me.tbAddPPDOB)
        Me.fraAddPPSubject.Controls.Add(Me.cbAddPPClass)
        Me.fraAddPPSubject.Controls.Add(Me.Label23)
        Me.fraAddPPSubject.Controls.Add(Me.tbAddPPLastName)
        Me.fraAddPPSubject.Controls.Add(Me.tbAddPPFirstName)
        Me.fraAddPPSubject.Controls.Add(Me.btnAddPPSubject)
        Me.fraAddPPSubject.Controls.Add(Me.AddPPSTAlternateEmails)
        Me.fraAddPPSubject.Location = New System.Drawing.Point(94, 299)
        Me.fraAddPPSubject.Name = "fraAddPPSubject"
        Me.fraAddPPSubject.Size = New System.Drawing.Size(750, 264)
        Me.fraAddPPSubject.TabIndex = 13
        Me.fraAddPPSubject.TabStop = False
        Me.fraAddPPSubject.Text = "Add SelbeRia Subject"
        Me.fraAddPPSubject.Visible = False
        '
        'btnPPKiosk
        '
        Me.btnPPKiosk.Location = New System.Drawing.Point(310, 138)
        Me.btnPPKiosk.Name = "btnPPKiosk"
        Me.btnPPKiosk.Size = New System.Drawing.Size(112, 23)
        Me.btnPPKiosk.TabIndex = 105
        Me.btnPPKiosk.Text = "Check-In"
        '
        'btnPPMBOptions
        '
        Me.btnPPMBOptions.Location = New System.Drawing.Point(535, 35)
        Me.btnPPMBOptions.Name = "btnPPMBOptions"
        Me.btnPPMBOptions.Size = New System.Drawing.Size(117, 23)
        Me.btnPPMBOptions.TabIndex = 103
        Me.btnPPMBOptions.Text = "MobileBreath Options"
        Me.btnPPMBOptions.UseVisualStyleBackColor = True
        '
        'gbAddPPEnrollment
        '
        Me.gbAddPPEnrollment.Controls.Add(Me.chkAddPPImage)
        Me.gbAddPPEnrollment.Controls.Add(Me.chkAddPPVoice)
        Me.gbAddPPEnrollment.Controls.Add(Me.chkAddPPFinger)
        Me.gbAddPPEnrollment.Location = New System.Drawing.Point(312, 59)
        Me.gbAddPPEnrollment.Name = "gbAddPPEnrollment"
        Me.gbAddPPEnrollment.Size = New System.Drawing.Size(114, 70)
        Me.gbAddPPEnrollment.TabIndex = 86
        Me.gbAddPPEnrollment.TabStop = False
        '
        'chkAddPPImage
        '
        Me.chkAddPPImage.AutoCheck = False
        Me.chkAddPPImage.AutoSize = True
        Me.chkAddPPImage.Location = New System.Drawing.Point(11, 50)
        Me.chkAddPPImage.Name = "chkAddPPImage"
        Me.chkAddPPImage.Size = New System.Drawing.Size(77, 17)
        Me.chkAddPPImage.TabIndex = 2
        Me.chkAddPPImage.TabStop = False
        Me.chkAddPPImage.Text = "Has Image"
        Me.chkAddPPImage.UseVisualStyleBackColor = True
        '
        'chkAddPPVoice
        '
        Me.chkAddPPVoice.AutoCheck = False
        Me.chkAddPPVoice.AutoSize = True
        Me.chkAddPPVoice.Location = New System.Drawing.Point(11, 31)
        Me.chkAddPPVoice.Name = "chkAddPPVoice"
        Me.chkAddPPVoice.Size = New System.Drawing.Size(75, 17)
        Me.chkAddPPVoice.TabIndex = 1
        Me.chkAddPPVoice.TabStop = False
        Me.chkAddPPVoice.Text = "Has Voice"
        Me.chkAddPPVoice.UseVisualStyleBackColor = True
        '
        'chkAddPPFinger
        '
        Me.chkAddPPFinger.AutoCheck = False
        Me.chkAddPPFinger.AutoSize = True
        Me.chkAddPPFinger.Location = New System.Drawing.Point(11, 12)
        Me.chkAddPPFinger.Name = "chkAddPPFinger"
        Me.chkAddPPFinger.Size = New System.Drawing.Size(97, 17)
        Me.chkAddPPFinger.TabIndex = 0
        Me.chkAddPPFinger.TabStop = False
        Me.chkAddPPFinger.Text = "Has Fingerprint"
        Me.chkAddPPFinger.UseVisualStyleBackColor = True
        '
        'btnPPLifeStyle
        '
        Me.btnPPLifeStyle.Location = New System.Drawing.Point(312, 174)
        Me.btnPPLifeStyle.Name = "btnPPLifeStyle"
        Me.btnPPLifeStyle.Size = New System.Drawing.Size(112, 23)
        Me.btnPPLifeStyle.TabIndex = 84
        Me.btnPPLifeStyle.Text = "Schedule Hours"
        '
        'btnPPIntake
        '
        Me.btnPPIntake.Location = New System.Drawing.Point(312, 208)
        Me.btnPPIntake.Name = "btnPPIntake"
        Me.btnPPIntake.Size = New System.Drawing.Size(112, 23)
        Me.btnPPIntake.TabIndex = 82
        Me.btnPPIntake.Text = "Intake Worksheet"
        '
        'lblAddPPSubject
        '
        Me.lblAddPPSubject.BackColor = System.Drawing.Color.White
        Me.lblAddPPSubject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddPPSubject.Location = New System.Drawing.Point(88, 32)
        Me.lblAddPPSubject.Name = "lblAddPPSubject"
        Me.lblAddPPSubject.Size = New System.Drawing.Size(128, 20)
        Me.lblAddPPSubject.TabIndex = 0
        Me.lblAddPPSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddPPCancel
        '
        Me.btnAddPPCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAddPPCancel.Location = New System.Drawing.Point(556, 224)
        Me.btnAddPPCancel.Name = "btnAddPPCancel"
        Me.btnAddPPCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnAddPPCancel.TabIndex = 16
        Me.btnAddPPCancel.Text = "Cancel"
        '
        'btnPPNext
        '
        Me.btnPPNext.Location = New System.Drawing.Point(660, 224)
        Me.btnPPNext.Name = "btnPPNext"
        Me.btnPPNext.Size = New System.Drawing.Size(32, 23)
        Me.btnPPNext.TabIndex = 14
        Me.btnPPNext.Text = ">"
        '
        'btnPPEnd
        '
        Me.btnPPEnd.Location = New System.Drawing.Point(700, 224)
        Me.btnPPEnd.Name = "btnPPEnd"
        Me.btnPPEnd.Size = New System.Drawing.Size(32, 23)
        Me.btnPPEnd.TabIndex = 15
        Me.btnPPEnd.Text = ">>"
        '
        'btnPPPrevious
        '
        Me.btnPPPrevious.Location = New System.Drawing.Point(484, 224)
        Me.btnPPPrevious.Name = "btnPPPrevious"
        Me.btnPPPrevious.Size = New System.Drawing.Size(32, 23)
        Me.btnPPPrevious.TabIndex = 13
        Me.btnPPPrevious.Text = "<"
        '
        'btnPPFirst
        '
        Me.btnPPFirst.Location = New System.Drawing.Point(444, 224)
        Me.btnPPFirst.Name = "btnPPFirst"
        Me.btnPPFirst.Size = New System.Drawing.Size(32, 23)
        Me.btnPPFirst.TabIndex = 12
        Me.btnPPFirst.Text = "<<"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(11, 196)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 79
        Me.Label17.Text = "Other Classification"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 166)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 78
        Me.Label18.Text = "Job Classification"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(24, 229)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 13)
        Me.Label19.TabIndex = 77
        Me.Label19.Text = "Upload Schedule"
        '
        'AddPPSchedule
        '
        Me.AddPPSchedule.BackColor = System.Drawing.Color.White
        Me.AddPPSchedule.Items.Add("Monday / Thursday")
        Me.AddPPSchedule.Items.Add("Tuesday / Friday")
        Me.AddPPSchedule.Items.Add("Monday / Friday")
        Me.AddPPSchedule.Location = New System.Drawing.Point(120, 227)
        Me.AddPPSchedule.Name = "AddPPSchedule"
        Me.AddPPSchedule.ReadOnly = True
        Me.AddPPSchedule.Size = New System.Drawing.Size(120, 20)
        Me.AddPPSchedule.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(46, 128)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 75
        Me.Label20.Text = "DOB"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 13)
        Me.Label21.TabIndex = 74
        Me.Label21.Text = "Last Name"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 13)
        Me.Label22.TabIndex = 73
        Me.Label22.Text = "First Name"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkAddPPDefaultEmail
        '
        Me.chkAddPPDefaultEmail.Checked = True
        Me.chkAddPPDefaultEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddPPDefaultEmail.Location = New System.Drawing.Point(539, 11)
        Me.chkAddPPDefaultEmail.Name = "chkAddPPDefaultEmail"
        Me.chkAddPPDefaultEmail.Size = New System.Drawing.Size(128, 24)
        Me.chkAddPPDefaultEmail.TabIndex = 7
        Me.chkAddPPDefaultEmail.TabStop = False
        Me.chkAddPPDefaultEmail.Text = "Send Default Email"
        '
        'cbAddPPClass2
        '
        Me.cbAddPPClass2.Enabled = False
        Me.cbAddPPClass2.Location = New System.Drawing.Point(125, 192)
        Me.cbAddPPClass2.Name = "cbAddPPClass2"
        Me.cbAddPPClass2.Size = New System.Drawing.Size(152, 21)
        Me.cbAddPPClass2.TabIndex = 5
        '
        'tbAddPPDOB
        '
        Me.tbAddPPDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddPPDOB.Location = New System.Drawing.Point(85, 127)
        Me.tbAddPPDOB.MaxLength = 25
        Me.tbAddPPDOB.Name = "tbAddPPDOB"
        Me.tbAddPPDOB.Size = New System.Drawing.Size(96, 20)
        Me.tbAddPPDOB.TabIndex = 3
        '
        'cbAddPPClass
        '
        Me.cbAddPPClass.Location = New System.Drawing.Point(125, 164)
        Me.cbAddPPClass.Name = "cbAddPPClass"
        Me.cbAddPPClass.Size = New System.Drawing.Size(152, 21)
        Me.cbAddPPClass.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(22, 35)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 13)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "SubjectID"
        '
        'tbAddPPLastName
        '
        Me.tbAddPPLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddPPLastName.Location = New System.Drawing.Point(88, 96)
        Me.tbAddPPLastName.MaxLength = 25
        Me.tbAddPPLastName.Name = "tbAddPPLastName"
        Me.tbAddPPLastName.Size = New System.Drawing.Size(208, 20)
        Me.tbAddPPLastName.TabIndex = 2
        '
        'tbAddPPFirstName
        '
        Me.tbAddPPFirstName.Location = New System.Drawing.Point(88, 64)
        Me.tbAddPPFirstName.MaxLength = 25
        Me.tbAddPPFirstName.Name = "tbAddPPFirstName"
        Me.tbAddPPFirstName.Size = New System.Drawing.Size(208, 20)
        Me.tbAddPPFirstName.TabIndex = 1
        '
        'btnAddPPSubject
        '
        Me.btnAddPPSubject.Location = New System.Drawing.Point(312, 27)
        Me.btnAddPPSubject.Name = "btnAddPPSubject"
        Me.btnAddPPSubject.Size = New System.Drawing.Size(112, 23)
        Me.btnAddPPSubject.TabIndex = 17
        Me.btnAddPPSubject.Text = "Add Subject"
        '
        'AddPPSTAlternateEmails
        '
        Me.AddPPSTAlternateEmails.Controls.Add(Me.btnAddPPAssignOfficer)
        Me.AddPPSTAlternateEmails.Controls.Add(Me.tbAddPPInputEmail)
        Me.AddPPSTAlternateEmails.Controls.Add(Me.Label24)
        Me.AddPPSTAlternateEmails.Controls.Add(Me.btnAddPPRemoveEmail)
        Me.AddPPSTAlternateEmails.Controls.Add(Me.btnAddPPAddEmail)
        Me.AddPPSTAlternateEmails.Controls.Add(Me.lbAddPPEmail)
        Me.AddPPSTAlternateEmails.Location = New System.Drawing.Point(444, 57)
        Me.AddPPSTAlternateEmails.Name = "AddPPSTAlternateEmails"
        Me.AddPPSTAlternateEmails.Size = New System.Drawing.Size(296, 160)
        Me.AddPPSTAlternateEmails.TabIndex = 30
        Me.AddPPSTAlternateEmails.TabStop = False
        Me.AddPPSTAlternateEmails.Text = "Alternate Emails"
        '
        'btnAddPPAssignOfficer
        '
        Me.btnAddPPAssignOfficer.Location = New System.Drawing.Point(208, 88)
        Me.btnAddPPAssignOfficer.Name = "btnAddPPAssignOfficer"
        Me.btnAddPPAssignOfficer.Size = New System.Drawing.Size(75, 32)
        Me.btnAddPPAssignOfficer.TabIndex = 14
        Me.btnAddPPAssignOfficer.Text = "Assign Officer"
        '
        'tbAddPPInputEmail
        '
        Me.tbAddPPInputEmail.Location = New System.Drawing.Point(16, 18)
        Me.tbAddPPInputEmail.MaxLength = 100
        Me.tbAddPPInputEmail.Name = "tbAddPPInputEmail"
        Me.tbAddPPInputEmail.Size = New System.Drawing.Size(184, 20)
        Me.tbAddPPInputEmail.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(12, 126)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(272, 32)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "If no alternate email addresses are specified the default SelbeRia email will be" & _
            " used."
        '
        'btnAddPPRemoveEmail
        '
        Me.btnAddPPRemoveEmail.Location = New System.Drawing.Point(207, 49)
        Me.btnAddPPRemoveEmail.Name = "btnAddPPRemoveEmail"
        Me.btnAddPPRemoveEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnAddPPRemoveEmail.TabIndex = 11
        Me.btnAddPPRemoveEmail.Text = "Remove"
        '
        'btnAddPPAddEmail
        '
        Me.btnAddPPAddEmail.Location = New System.Drawing.Point(207, 19)
        Me.btnAddPPAddEmail.Name = "btnAddPPAddEmail"
        Me.btnAddPPAddEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnAddPPAddEmail.TabIndex = 9
        Me.btnAddPPAddEmail.Text = "Add"
        '
        'lbAddPPEmail
        '
        Me.lbAddPPEmail.Location = New System.Drawing.Point(15, 47)
        Me.lbAddPPEmail.Name = "lbAddPPEmail"
        Me.lbAddPPEmail.Size = New System.Drawing.Size(184, 69)
        Me.lbAddPPEmail.TabIndex = 10
        '
        'fraModifySubject
        '
        Me.fraModifySubject.BackColor = System.Drawing.SystemColors.Control
        Me.fraModifySubject.Controls.Add(Me.btnModKiosk)
        Me.fraModifySubject.Controls.Add(Me.btnModMBOptions)
        Me.fraModifySubject.Controls.Add(Me.gbModEnrollment)
        Me.fraModifySubject.Controls.Add(Me.btnModLifeStyle)
        Me.fraModifySubject.Controls.Add(Me.btnModIntake)
        Me.fraModifySubject.Controls.Add(Me.tbModSubject)
        Me.fraModifySubject.Controls.Add(Me.btnModifySubjectDone)
        Me.fraModifySubject.Controls.Add(Me.GroupBox2)
        Me.fraModifySubject.Controls.Add(Me.btnModDelete)
        Me.fraModifySubject.Controls.Add(Me.btnModCancel)
        Me.fraModifySubject.Controls.Add(Me.btnModNext)
        Me.fraModifySubject.Controls.Add(Me.btnModEnd)
        Me.fraModifySubject.Controls.Add(Me.btnModPrevious)
        Me.fraModifySubject.Controls.Add(Me.btnModFirst)
        Me.fraModifySubject.Controls.Add(Me.Label26)
        Me.fraModifySubject.Controls.Add(Me.Label27)
        Me.fraModifySubject.Controls.Add(Me.Label28)
        Me.fraModifySubject.Controls.Add(Me.ModSchedule)
        Me.fraModifySubject.Controls.Add(Me.Label29)
        Me.fraModifySubject.Controls.Add(Me.Label30)
        Me.fraModifySubject.Controls.Add(Me.Label31)
        Me.fraModifySubject.Controls.Add(Me.chkModDefaultEmail)
        Me.fraModifySubject.Controls.Add(Me.cbModClass2)
        Me.fraModifySubject.Controls.Add(Me.tbModDOB)
        Me.fraModifySubject.Controls.Add(Me.cbModClass)
        Me.fraModifySubject.Controls.Add(Me.Label32)
        Me.fraModifySubject.Controls.Add(Me.tbModLastName)
        Me.fraModifySubject.Controls.Add(Me.tbModFirstName)
        Me.fraModifySubject.Controls.Add(Me.btnModSubject)
        Me.fraModifySubject.Location = New System.Drawing.Point(94, 686)
        Me.fraModifySubject.Name = "fraModifySubject"
        Me.fraModifySubject.Size = New System.Drawing.Size(750, 264)
        Me.fraModifySubject.TabIndex = 14
        Me.fraModifySubject.TabStop = False
        Me.fraModifySubject.Text = "Modify Subject"
        Me.fraModifySubject.Visible = False
        '
        'btnModKiosk
        '
        Me.btnModKiosk.Location = New System.Drawing.Point(308, 125)
        Me.btnModKiosk.Name = "btnModKiosk"
        Me.btnModKiosk.Size = New System.Drawing.Size(112, 23)
        Me.btnModKiosk.TabIndex = 104
        Me.btnModKiosk.Text = "Check-In"
        '
        'btnModMBOptions
        '
        Me.btnModMBOptions.Location = New System.Drawing.Point(535, 36)
        Me.btnModMBOptions.Name = "btnModMBOptions"
        Me.btnModMBOptions.Size = New System.Drawing.Size(117, 23)
        Me.btnModMBOptions.TabIndex = 103
        Me.btnModMBOptions.Text = "MobileBreath Options"
        Me.btnModMBOptions.UseVisualStyleBackColor = True
        '
        'gbModEnrollment
        '
        Me.gbModEnrollment.Controls.Add(Me.chkModImage)
        Me.gbModEnrollment.Controls.Add(Me.chkModVoice)
        Me.gbModEnrollment.Controls.Add(Me.chkModFinger)
        Me.gbModEnrollment.Location = New System.Drawing.Point(306, 47)
        Me.gbModEnrollment.Name = "gbModEnrollment"
        Me.gbModEnrollment.Size = New System.Drawing.Size(114, 71)
        Me.gbModEnrollment.TabIndex = 87
        Me.gbModEnrollment.TabStop = False
        '
        'chkModImage
        '
        Me.chkModImage.AutoCheck = False
        Me.chkModImage.AutoSize = True
        Me.chkModImage.Location = New System.Drawing.Point(11, 50)
        Me.chkModImage.Name = "chkModImage"
        Me.chkModImage.Size = New System.Drawing.Size(77, 17)
        Me.chkModImage.TabIndex = 2
        Me.chkModImage.TabStop = False
        Me.chkModImage.Text = "Has Image"
        Me.chkModImage.UseVisualStyleBackColor = True
        '
        'chkModVoice
        '
        Me.chkModVoice.AutoCheck = False
        Me.chkModVoice.AutoSize = True
        Me.chkModVoice.Location = New System.Drawing.Point(11, 31)
        Me.chkModVoice.Name = "chkModVoice"
        Me.chkModVoice.Size = New System.Drawing.Size(75, 17)
        Me.chkModVoice.TabIndex = 1
        Me.chkModVoice.TabStop = False
        Me.chkModVoice.Text = "Has Voice"
        Me.chkModVoice.UseVisualStyleBackColor = True
        '
        'chkModFinger
        '
        Me.chkModFinger.AutoCheck = False
        Me.chkModFinger.AutoSize = True
        Me.chkModFinger.Location = New System.Drawing.Point(11, 12)
        Me.chkModFinger.Name = "chkModFinger"
        Me.chkModFinger.Size = New System.Drawing.Size(97, 17)
        Me.chkModFinger.TabIndex = 0
        Me.chkModFinger.TabStop = False
        Me.chkModFinger.Text = "Has Fingerprint"
        Me.chkModFinger.UseVisualStyleBackColor = True
        '
        'btnModLifeStyle
        '
        Me.btnModLifeStyle.Location = New System.Drawing.Point(308, 158)
        Me.btnModLifeStyle.Name = "btnModLifeStyle"
        Me.btnModLifeStyle.Size = New System.Drawing.Size(112, 23)
        Me.btnModLifeStyle.TabIndex = 84
        Me.btnModLifeStyle.Text = "Schedule Hours"
        '
        'btnModIntake
        '
        Me.btnModIntake.Location = New System.Drawing.Point(308, 191)
        Me.btnModIntake.Name = "btnModIntake"
        Me.btnModIntake.Size = New System.Drawing.Size(112, 23)
        Me.btnModIntake.TabIndex = 81
        Me.btnModIntake.Text = "Intake Worksheet"
        '
        'tbModSubject
        '
        Me.tbModSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModSubject.Location = New System.Drawing.Point(85, 32)
        Me.tbModSubject.MaxLength = 15
        Me.tbModSubject.Name = "tbModSubject"
        Me.tbModSubject.Size = New System.Drawing.Size(128, 20)
        Me.tbModSubject.TabIndex = 80
        '
        'btnModifySubjectDone
        '
        Me.btnModifySubjectDone.Location = New System.Drawing.Point(308, 224)
        Me.btnModifySubjectDone.Name = "btnModifySubjectDone"
        Me.btnModifySubjectDone.Size = New System.Drawing.Size(112, 23)
        Me.btnModifySubjectDone.TabIndex = 19
        Me.btnModifySubjectDone.Text = "Done"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnModAssignOfficer)
        Me.GroupBox2.Controls.Add(Me.tbModInputEmail)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.btnModRemoveEmail)
        Me.GroupBox2.Controls.Add(Me.btnModAddEmail)
        Me.GroupBox2.Controls.Add(Me.lbModEmail)
        Me.GroupBox2.Location = New System.Drawing.Point(439, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 160)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Alternate Emails"
        '
        'btnModAssignOfficer
        '
        Me.btnModAssignOfficer.Location = New System.Drawing.Point(208, 88)
        Me.btnModAssignOfficer.Name = "btnModAssignOfficer"
        Me.btnModAssignOfficer.Size = New System.Drawing.Size(75, 32)
        Me.btnModAssignOfficer.TabIndex = 13
        Me.btnModAssignOfficer.Text = "Assign Officer"
        '
        'tbModInputEmail
        '
        Me.tbModInputEmail.Location = New System.Drawing.Point(16, 18)
        Me.tbModInputEmail.MaxLength = 100
        Me.tbModInputEmail.Name = "tbModInputEmail"
        Me.tbModInputEmail.Size = New System.Drawing.Size(184, 20)
        Me.tbModInputEmail.TabIndex = 9
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(12, 126)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(272, 32)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "If no alternate email addresses are specified the default SelbeRia email will be" & _
            " used."
        '
        'btnModRemoveEmail
        '
        Me.btnModRemoveEmail.Location = New System.Drawing.Point(207, 50)
        Me.btnModRemoveEmail.Name = "btnModRemoveEmail"
        Me.btnModRemoveEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnModRemoveEmail.TabIndex = 12
        Me.btnModRemoveEmail.Text = "Remove"
        '
        'btnModAddEmail
        '
        Me.btnModAddEmail.Location = New System.Drawing.Point(207, 19)
        Me.btnModAddEmail.Name = "btnModAddEmail"
        Me.btnModAddEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnModAddEmail.TabIndex = 10
        Me.btnModAddEmail.Text = "Add"
        '
        'lbModEmail
        '
        Me.lbModEmail.Location = New System.Drawing.Point(15, 47)
        Me.lbModEmail.Name = "lbModEmail"
        Me.lbModEmail.Size = New System.Drawing.Size(184, 69)
        Me.lbModEmail.TabIndex = 11
        '
        'btnModDelete
        '
        Me.btnModDelete.Location = New System.Drawing.Point(200, 126)
        Me.btnModDelete.Name = "btnModDelete"
        Me.btnModDelete.Size = New System.Drawing.Size(93, 23)
        Me.btnModDelete.TabIndex = 18
        Me.btnModDelete.Text = "Delete Subject"
        '
        'btnModCancel
        '
        Me.btnModCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnModCancel.Location = New System.Drawing.Point(556, 224)
        Me.btnModCancel.Name = "btnModCancel"
        Me.btnModCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnModCancel.TabIndex = 16
        Me.btnModCancel.Text = "Cancel"
        '
        'btnModNext
        '
        Me.btnModNext.Location = New System.Drawing.Point(660, 224)
        Me.btnModNext.Name = "btnModNext"
        Me.btnModNext.Size = New System.Drawing.Size(32, 23)
        Me.btnModNext.TabIndex = 15
        Me.btnModNext.Text = ">"
        '
        'btnModEnd
        '
        Me.btnModEnd.Location = New System.Drawing.Point(700, 224)
        Me.btnModEnd.Name = "btnModEnd"
        Me.btnModEnd.Size = New System.Drawing.Size(32, 23)
        Me.btnModEnd.TabIndex = 16
        Me.btnModEnd.Text = ">>"
        '
        'btnModPrevious
        '
        Me.btnModPrevious.Location = New System.Drawing.Point(484, 224)
        Me.btnModPrevious.Name = "btnModPrevious"
        Me.btnModPrevious.Size = New System.Drawing.Size(32, 23)
        Me.btnModPrevious.TabIndex = 14
        Me.btnModPrevious.Text = "<"
        '
        'btnModFirst
        '
        Me.btnModFirst.Location = New System.Drawing.Point(444, 224)
        Me.btnModFirst.Name = "btnModFirst"
        Me.btnModFirst.Size = New System.Drawing.Size(32, 23)
        Me.btnModFirst.TabIndex = 13
        Me.btnModFirst.Text = "<<"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 196)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(97, 13)
        Me.Label26.TabIndex = 79
        Me.Label26.Text = "Other Classification"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(22, 166)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 13)
        Me.Label27.TabIndex = 78
        Me.Label27.Text = "Job Classification"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(24, 229)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 13)
        Me.Label28.TabIndex = 77
        Me.Label28.Text = "Upload Schedule"
        '
        'ModSchedule
        '
        Me.ModSchedule.BackColor = System.Drawing.Color.White
        Me.ModSchedule.Items.Add("Monday / Thursday")
        Me.ModSchedule.Items.Add("Tuesday / Friday")
        Me.ModSchedule.Items.Add("Monday / Friday")
        Me.ModSchedule.Location = New System.Drawing.Point(120, 227)
        Me.ModSchedule.Name = "ModSchedule"
        Me.ModSchedule.ReadOnly = True
        Me.ModSchedule.Size = New System.Drawing.Size(120, 20)
        Me.ModSchedule.TabIndex = 7
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(46, 128)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 13)
        Me.Label29.TabIndex = 75
        Me.Label29.Text = "DOB"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 96)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 13)
        Me.Label30.TabIndex = 74
        Me.Label30.Text = "Last Name"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(16, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 13)
        Me.Label31.TabIndex = 73
        Me.Label31.Text = "First Name"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkModDefaultEmail
        '
        Me.chkModDefaultEmail.Checked = True
        Me.chkModDefaultEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkModDefaultEmail.Location = New System.Drawing.Point(536, 12)
        Me.chkModDefaultEmail.Name = "chkModDefaultEmail"
        Me.chkModDefaultEmail.Size = New System.Drawing.Size(128, 24)
        Me.chkModDefaultEmail.TabIndex = 8
        Me.chkModDefaultEmail.TabStop = False
        Me.chkModDefaultEmail.Text = "Send Default Email"
        '
        'cbModClass2
        '
        Me.cbModClass2.Enabled = False
        Me.cbModClass2.Location = New System.Drawing.Point(125, 192)
        Me.cbModClass2.Name = "cbModClass2"
        Me.cbModClass2.Size = New System.Drawing.Size(152, 21)
        Me.cbModClass2.TabIndex = 6
        '
        'tbModDOB
        '
        Me.tbModDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModDOB.Location = New System.Drawing.Point(85, 127)
        Me.tbModDOB.MaxLength = 25
        Me.tbModDOB.Name = "tbModDOB"
        Me.tbModDOB.Size = New System.Drawing.Size(96, 20)
        Me.tbModDOB.TabIndex = 4
        '
        'cbModClass
        '
        Me.cbModClass.Location = New System.Drawing.Point(125, 164)
        Me.cbModClass.Name = "cbModClass"
        Me.cbModClass.Size = New System.Drawing.Size(152, 21)
        Me.cbModClass.TabIndex = 5
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(22, 35)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(54, 13)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "SubjectID"
        '
        'tbModLastName
        '
        Me.tbModLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModLastName.Location = New System.Drawing.Point(85, 96)
        Me.tbModLastName.MaxLength = 25
        Me.tbModLastName.Name = "tbModLastName"
        Me.tbModLastName.Size = New System.Drawing.Size(208, 20)
        Me.tbModLastName.TabIndex = 3
        '
        'tbModFirstName
        '
        Me.tbModFirstName.Location = New System.Drawing.Point(85, 64)
        Me.tbModFirstName.MaxLength = 25
        Me.tbModFirstName.Name = "tbModFirstName"
        Me.tbModFirstName.Size = New System.Drawing.Size(208, 20)
        Me.tbModFirstName.TabIndex = 2
        '
        'btnModSubject
        '
        Me.btnModSubject.Location = New System.Drawing.Point(306, 16)
        Me.btnModSubject.Name = "btnModSubject"
        Me.btnModSubject.Size = New System.Drawing.Size(112, 23)
        Me.btnModSubject.TabIndex = 17
        Me.btnModSubject.Text = "Save Changes"
        '
        'fraAddOfficer
        '
        Me.fraAddOfficer.BackColor = System.Drawing.SystemColors.Control
        Me.fraAddOfficer.Controls.Add(Me.btnOfficerMBOptions)
        Me.fraAddOfficer.Controls.Add(Me.btnDeleteOfficer)
        Me.fraAddOfficer.Controls.Add(Me.lstAddOfficer)
        Me.fraAddOfficer.Controls.Add(Me.btnUpdateOfficer)
        Me.fraAddOfficer.Controls.Add(Me.Label25)
        Me.fraAddOfficer.Controls.Add(Me.tbAddEmailOfficer)
        Me.fraAddOfficer.Controls.Add(Me.tbAddEmpID)
        Me.fraAddOfficer.Controls.Add(Me.Label34)
        Me.fraAddOfficer.Controls.Add(Me.tbAddPOID)
        Me.fraAddOfficer.Controls.Add(Me.Label35)
        Me.fraAddOfficer.Controls.Add(Me.Label36)
        Me.fraAddOfficer.Controls.Add(Me.tbAddLastNameOfficer)
        Me.fraAddOfficer.Controls.Add(Me.Label37)
        Me.fraAddOfficer.Controls.Add(Me.tbAddFirstNameOfficer)
        Me.fraAddOfficer.Controls.Add(Me.btnCancelOfficer)
        Me.fraAddOfficer.Controls.Add(Me.btnNewOfficer)
        Me.fraAddOfficer.Location = New System.Drawing.Point(352, 592)
        Me.fraAddOfficer.Name = "fraAddOfficer"
        Me.fraAddOfficer.Size = New System.Drawing.Size(750, 264)
        Me.fraAddOfficer.TabIndex = 15
        Me.fraAddOfficer.TabStop = False
        Me.fraAddOfficer.Text = " Add/Modify Officers"
        Me.fraAddOfficer.Visible = False
        '
        'btnOfficerMBOptions
        '
        Me.btnOfficerMBOptions.Location = New System.Drawing.Point(99, 193)
        Me.btnOfficerMBOptions.Name = "btnOfficerMBOptions"
        Me.btnOfficerMBOptions.Size = New System.Drawing.Size(117, 23)
        Me.btnOfficerMBOptions.TabIndex = 104
        Me.btnOfficerMBOptions.Text = "MobileBreath Options"
        Me.btnOfficerMBOptions.UseVisualStyleBackColor = True
        '
        'btnDeleteOfficer
        '
        Me.btnDeleteOfficer.Location = New System.Drawing.Point(226, 193)
        Me.btnDeleteOfficer.Name = "btnDeleteOfficer"
        Me.btnDeleteOfficer.Size = New System.Drawing.Size(72, 23)
        Me.btnDeleteOfficer.TabIndex = 8
        Me.btnDeleteOfficer.Text = "Delete"
        '
        'lstAddOfficer
        '
        Me.lstAddOfficer.FullRowSelect = True
        Me.lstAddOfficer.GridLines = True
        Me.lstAddOfficer.Location = New System.Drawing.Point(304, 14)
        Me.lstAddOfficer.MultiSelect = False
        Me.lstAddOfficer.Name = "lstAddOfficer"
        Me.lstAddOfficer.Size = New System.Drawing.Size(440, 236)
        Me.lstAddOfficer.TabIndex = 0
        Me.lstAddOfficer.UseCompatibleStateImageBehavior = False
        Me.lstAddOfficer.View = System.Windows.Forms.View.Details
        '
        'btnUpdateOfficer
        '
        Me.btnUpdateOfficer.Location = New System.Drawing.Point(14, 227)
        Me.btnUpdateOfficer.Name = "btnUpdateOfficer"
        Me.btnUpdateOfficer.Size = New System.Drawing.Size(72, 23)
        Me.btnUpdateOfficer.TabIndex = 6
        Me.btnUpdateOfficer.Text = "Update"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 155)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 16)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Email"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbAddEmailOfficer
        '
        Me.tbAddEmailOfficer.Location = New System.Drawing.Point(80, 155)
        Me.tbAddEmailOfficer.MaxLength = 50
        Me.tbAddEmailOfficer.Name = "tbAddEmailOfficer"
        Me.tbAddEmailOfficer.Size = New System.Drawing.Size(208, 20)
        Me.tbAddEmailOfficer.TabIndex = 5
        '
        'tbAddEmpID
        '
        Me.tbAddEmpID.Location = New System.Drawing.Point(80, 126)
        Me.tbAddEmpID.MaxLength = 15
        Me.tbAddEmpID.Name = "tbAddEmpID"
        Me.tbAddEmpID.Size = New System.Drawing.Size(110, 20)
        Me.tbAddEmpID.TabIndex = 4
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 126)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 16)
        Me.Label34.TabIndex = 43
        Me.Label34.Text = "Emp ID"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbAddPOID
        '
        Me.tbAddPOID.Location = New System.Drawing.Point(80, 94)
        Me.tbAddPOID.MaxLength = 15
        Me.tbAddPOID.Name = "tbAddPOID"
        Me.tbAddPOID.Size = New System.Drawing.Size(110, 20)
        Me.tbAddPOID.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(16, 94)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 16)
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "PO ID"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 63)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 16)
        Me.Label36.TabIndex = 41
        Me.Label36.Text = "Last Name"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbAddLastNameOfficer
        '
        Me.tbAddLastNameOfficer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddLastNameOfficer.Location = New System.Drawing.Point(80, 63)
        Me.tbAddLastNameOfficer.MaxLength = 30
        Me.tbAddLastNameOfficer.Name = "tbAddLastNameOfficer"
        Me.tbAddLastNameOfficer.Size = New System.Drawing.Size(208, 20)
        Me.tbAddLastNameOfficer.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(16, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 16)
        Me.Label37.TabIndex = 40
        Me.Label37.Text = "First Name"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbAddFirstNameOfficer
        '
        Me.tbAddFirstNameOfficer.Location = New System.Drawing.Point(80, 31)
        Me.tbAddFirstNameOfficer.MaxLength = 20
        Me.tbAddFirstNameOfficer.Name = "tbAddFirstNameOfficer"
        Me.tbAddFirstNameOfficer.Size = New System.Drawing.Size(208, 20)
        Me.tbAddFirstNameOfficer.TabIndex = 1
        '
        'btnCancelOfficer
        '
        Me.btnCancelOfficer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelOfficer.Location = New System.Drawing.Point(226, 224)
        Me.btnCancelOfficer.Name = "btnCancelOfficer"
        Me.btnCancelOfficer.Size = New System.Drawing.Size(72, 23)
        Me.btnCancelOfficer.TabIndex = 9
        Me.btnCancelOfficer.Text = "Done"
        '
        'btnNewOfficer
        '
        Me.btnNewOfficer.Location = New System.Drawing.Point(14, 193)
        Me.btnNewOfficer.Name = "btnNewOfficer"
        Me.btnNewOfficer.Size = New System.Drawing.Size(72, 23)
        Me.btnNewOfficer.TabIndex = 7
        Me.btnNewOfficer.Text = "Clear"
        '
        'fraAssignOfficers
        '
        Me.fraAssignOfficers.BackColor = System.Drawing.SystemColors.Control
        Me.fraAssignOfficers.Controls.Add(Me.gbSelectOfficer)
        Me.fraAssignOfficers.Controls.Add(Me.gbAssignOfficers)
        Me.fraAssignOfficers.Location = New System.Drawing.Point(264, 616)
        Me.fraAssignOfficers.Name = "fraAssignOfficers"
        Me.fraAssignOfficers.Size = New System.Drawing.Size(750, 264)
        Me.fraAssignOfficers.TabIndex = 16
        Me.fraAssignOfficers.TabStop = False
        Me.fraAssignOfficers.Text = "Assign Officers"
        Me.fraAssignOfficers.Visible = False
        '
        'gbSelectOfficer
        '
        Me.gbSelectOfficer.Controls.Add(Me.btnOfficerDone)
        Me.gbSelectOfficer.Controls.Add(Me.btnSelectOfficer)
        Me.gbSelectOfficer.Controls.Add(Me.Label44)
        Me.gbSelectOfficer.Controls.Add(Me.LstSelectOfficer)
        Me.gbSelectOfficer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSelectOfficer.Location = New System.Drawing.Point(3, 16)
        Me.gbSelectOfficer.Name = "gbSelectOfficer"
        Me.gbSelectOfficer.Size = New System.Drawing.Size(744, 245)
        Me.gbSelectOfficer.TabIndex = 1
        Me.gbSelectOfficer.TabStop = False
        '
        'btnOfficerDone
        '
        Me.btnOfficerDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOfficerDone.Location = New System.Drawing.Point(9, 206)
        Me.btnOfficerDone.Name = "btnOfficerDone"
        Me.btnOfficerDone.Size = New System.Drawing.Size(75, 23)
        Me.btnOfficerDone.TabIndex = 2
        Me.btnOfficerDone.Text = "Done"
        '
        'btnSelectOfficer
        '
        Me.btnSelectOfficer.Location = New System.Drawing.Point(9, 40)
        Me.btnSelectOfficer.Name = "btnSelectOfficer"
        Me.btnSelectOfficer.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectOfficer.TabIndex = 1
        Me.btnSelectOfficer.Text = "Select"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(96, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(144, 16)
        Me.Label44.TabIndex = 48
        Me.Label44.Text = "Select Officer"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LstSelectOfficer
        '
        Me.LstSelectOfficer.FullRowSelect = True
        Me.LstSelectOfficer.GridLines = True
        Me.LstSelectOfficer.Location = New System.Drawing.Point(94, 18)
        Me.LstSelectOfficer.MultiSelect = False
        Me.LstSelectOfficer.Name = "LstSelectOfficer"
        Me.LstSelectOfficer.Size = New System.Drawing.Size(648, 214)
        Me.LstSelectOfficer.TabIndex = 0
        Me.LstSelectOfficer.UseCompatibleStateImageBehavior = False
        Me.LstSelectOfficer.View = System.Windows.Forms.View.Details
        '
        'gbAssignOfficers
        '
        Me.gbAssignOfficers.Controls.Add(Me.lblOfficerSelected)
        Me.gbAssignOfficers.Controls.Add(Me.Label38)
        Me.gbAssignOfficers.Controls.Add(Me.Label39)
        Me.gbAssignOfficers.Controls.Add(Me.Label40)
        Me.gbAssignOfficers.Controls.Add(Me.btnAssignOfficerCancel)
        Me.gbAssignOfficers.Controls.Add(Me.btnAssignOfficerUpdate)
        Me.gbAssignOfficers.Controls.Add(Me.btnAssignOfficerDelete)
        Me.gbAssignOfficers.Controls.Add(Me.lstAssignSubjects)
        Me.gbAssignOfficers.Controls.Add(Me.lstAssignments)
        Me.gbAssignOfficers.Controls.Add(Me.btnAssignOfficerAccept)
        Me.gbAssignOfficers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbAssignOfficers.Location = New System.Drawing.Point(3, 16)
        Me.gbAssignOfficers.Name = "gbAssignOfficers"
        Me.gbAssignOfficers.Size = New System.Drawing.Size(744, 245)
        Me.gbAssignOfficers.TabIndex = 0
        Me.gbAssignOfficers.TabStop = False
        '
        'lblOfficerSelected
        '
        Me.lblOfficerSelected.Location = New System.Drawing.Point(267, 216)
        Me.lblOfficerSelected.Name = "lblOfficerSelected"
        Me.lblOfficerSelected.Size = New System.Drawing.Size(464, 23)
        Me.lblOfficerSelected.TabIndex = 31
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(521, 1)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(144, 16)
        Me.Label38.TabIndex = 30
        Me.Label38.Text = "Available Subjects"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(96, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(144, 16)
        Me.Label39.TabIndex = 29
        Me.Label39.Text = "Assigned Subjects"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(307, 1)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(144, 16)
        Me.Label40.TabIndex = 28
        Me.Label40.Text = "Select / Unselect Subjects"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnAssignOfficerCancel
        '
        Me.btnAssignOfficerCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAssignOfficerCancel.Location = New System.Drawing.Point(80, 216)
        Me.btnAssignOfficerCancel.Name = "btnAssignOfficerCancel"
        Me.btnAssignOfficerCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnAssignOfficerCancel.TabIndex = 5
        Me.btnAssignOfficerCancel.Text = "Done"
        '
        'btnAssignOfficerUpdate
        '
        Me.btnAssignOfficerUpdate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAssignOfficerUpdate.Location = New System.Drawing.Point(184, 216)
        Me.btnAssignOfficerUpdate.Name = "btnAssignOfficerUpdate"
        Me.btnAssignOfficerUpdate.Size = New System.Drawing.Size(58, 20)
        Me.btnAssignOfficerUpdate.TabIndex = 4
        Me.btnAssignOfficerUpdate.Text = "Update"
        '
        'btnAssignOfficerDelete
        '
        Me.btnAssignOfficerDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssignOfficerDelete.Location = New System.Drawing.Point(356, 119)
        Me.btnAssignOfficerDelete.Name = "btnAssignOfficerDelete"
        Me.btnAssignOfficerDelete.Size = New System.Drawing.Size(30, 23)
        Me.btnAssignOfficerDelete.TabIndex = 3
        Me.btnAssignOfficerDelete.Text = "->"
        '
        'lstAssignSubjects
        '
        Me.lstAssignSubjects.FullRowSelect = True
        Me.lstAssignSubjects.GridLines = True
        Me.lstAssignSubjects.Location = New System.Drawing.Point(391, 25)
        Me.lstAssignSubjects.Name = "lstAssignSubjects"
        Me.lstAssignSubjects.Size = New System.Drawing.Size(345, 184)
        Me.lstAssignSubjects.TabIndex = 1
        Me.lstAssignSubjects.UseCompatibleStateImageBehavior = False
        Me.lstAssignSubjects.View = System.Windows.Forms.View.Details
        '
        'lstAssignments
        '
        Me.lstAssignments.FullRowSelect = True
        Me.lstAssignments.GridLines = True
        Me.lstAssignments.Location = New System.Drawing.Point(6, 25)
        Me.lstAssignments.Name = "lstAssignments"
        Me.lstAssignments.Size = New System.Drawing.Size(345, 184)
        Me.lstAssignments.TabIndex = 0
        Me.lstAssignments.UseCompatibleStateImageBehavior = False
        Me.lstAssignments.View = System.Windows.Forms.View.Details
        '
        'btnAssignOfficerAccept
        '
        Me.btnAssignOfficerAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssignOfficerAccept.Location = New System.Drawing.Point(356, 79)
        Me.btnAssignOfficerAccept.Name = "btnAssignOfficerAccept"
        Me.btnAssignOfficerAccept.Size = New System.Drawing.Size(30, 23)
        Me.btnAssignOfficerAccept.TabIndex = 2
        Me.btnAssignOfficerAccept.Text = "<-"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(521, 1)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(144, 16)
        Me.Label41.TabIndex = 30
        Me.Label41.Text = "Available Subjects"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(96, 1)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(144, 16)
        Me.Label42.TabIndex = 29
        Me.Label42.Text = "Assigned Subjects"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(307, 1)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(144, 16)
        Me.Label43.TabIndex = 28
        Me.Label43.Text = "Select / Unselect Subjects"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraAssignWatches
        '
        Me.fraAssignWatches.BackColor = System.Drawing.SystemColors.Control
        Me.fraAssignWatches.Controls.Add(Me.gbInitializeWatch)
        Me.fraAssignWatches.Controls.Add(Me.gbAssignSubject)
        Me.fraAssignWatches.Controls.Add(Me.gbUnAssignWatch)
        Me.fraAssignWatches.Controls.Add(Me.gbRepair)
        Me.fraAssignWatches.Location = New System.Drawing.Point(190, 640)
        Me.fraAssignWatches.Name = "fraAssignWatches"
        Me.fraAssignWatches.Size = New System.Drawing.Size(750, 264)
        Me.fraAssignWatches.TabIndex = 17
        Me.fraAssignWatches.TabStop = False
        Me.fraAssignWatches.Text = "Watch Assignments"
        Me.fraAssignWatches.Visible = False
        '
        'gbUnAssignWatch
        '
        Me.gbUnAssignWatch.Controls.Add(Me.btnUnAssignWatchDone)
        Me.gbUnAssignWatch.Controls.Add(Me.btnUnAssignWatch)
        Me.gbUnAssignWatch.Controls.Add(Me.Label83)
        Me.gbUnAssignWatch.Controls.Add(Me.lstUnAssignWatch)
        Me.gbUnAssignWatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbUnAssignWatch.Location = New System.Drawing.Point(3, 16)
        Me.gbUnAssignWatch.Name = "gbUnAssignWatch"
        Me.gbUnAssignWatch.Size = New System.Drawing.Size(744, 245)
        Me.gbUnAssignWatch.TabIndex = 5
        Me.gbUnAssignWatch.TabStop = False
        '
        'btnUnAssignWatchDone
        '
        Me.btnUnAssignWatchDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnUnAssignWatchDone.Location = New System.Drawing.Point(16, 205)
        Me.btnUnAssignWatchDone.Name = "btnUnAssignWatchDone"
        Me.btnUnAssignWatchDone.Size = New System.Drawing.Size(75, 23)
        Me.btnUnAssignWatchDone.TabIndex = 2
        Me.btnUnAssignWatchDone.Text = "Done"
        '
        'btnUnAssignWatch
        '
        Me.btnUnAssignWatch.Location = New System.Drawing.Point(16, 40)
        Me.btnUnAssignWatch.Name = "btnUnAssignWatch"
        Me.btnUnAssignWatch.Size = New System.Drawing.Size(75, 23)
        Me.btnUnAssignWatch.TabIndex = 1
        Me.btnUnAssignWatch.Text = "UnAssign"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(96, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(144, 16)
        Me.Label83.TabIndex = 48
        Me.Label83.Text = "UnAssign MobileBreath/STHome"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstUnAssignWatch
        '
        Me.lstUnAssignWatch.FullRowSelect = True
        Me.lstUnAssignWatch.GridLines = True
        Me.lstUnAssignWatch.Location = New System.Drawing.Point(102, 17)
        Me.lstUnAssignWatch.MultiSelect = False
        Me.lstUnAssignWatch.Name = "lstUnAssignWatch"
        Me.lstUnAssignWatch.Size = New System.Drawing.Size(632, 216)
        Me.lstUnAssignWatch.TabIndex = 0
        Me.lstUnAssignWatch.UseCompatibleStateImageBehavior = False
        Me.lstUnAssignWatch.View = System.Windows.Forms.View.Details
        '
        'gbRepair
        '
        Me.gbRepair.Controls.Add(Me.lvDeleted)
        Me.gbRepair.Controls.Add(Me.tbRepairProgress)
        Me.gbRepair.Controls.Add(Me.Label97)
        Me.gbRepair.Controls.Add(Me.btnRepairCancel)
        Me.gbRepair.Controls.Add(Me.btnRepairAssignment)
        Me.gbRepair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbRepair.Location = New System.Drawing.Point(3, 16)
        Me.gbRepair.Name = "gbRepair"
        Me.gbRepair.Size = New System.Drawing.Size(744, 245)
        Me.gbRepair.TabIndex = 4
        Me.gbRepair.TabStop = False
        '
        'lvDeleted
        '
        Me.lvDeleted.FullRowSelect = True
        Me.lvDeleted.GridLines = True
        Me.lvDeleted.Location = New System.Drawing.Point(88, 43)
        Me.lvDeleted.MultiSelect = False
        Me.lvDeleted.Name = "lvDeleted"
        Me.lvDeleted.Size = New System.Drawing.Size(640, 192)
        Me.lvDeleted.TabIndex = 96
        Me.lvDeleted.UseCompatibleStateImageBehavior = False
        Me.lvDeleted.View = System.Windows.Forms.View.Details
        '
        'tbRepairProgress
        '
        Me.tbRepairProgress.BackColor = System.Drawing.Color.LightBlue
        Me.tbRepairProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRepairProgress.Location = New System.Drawing.Point(280, 16)
        Me.tbRepairProgress.MaxLength = 50
        Me.tbRepairProgress.Name = "tbRepairProgress"
        Me.tbRepairProgress.ReadOnly = True
        Me.tbRepairProgress.Size = New System.Drawing.Size(232, 20)
        Me.tbRepairProgress.TabIndex = 95
        Me.tbRepairProgress.TabStop = False
        Me.tbRepairProgress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(96, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(144, 16)
        Me.Label97.TabIndex = 29
        Me.Label97.Text = "Repair Watch Assignment"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnRepairCancel
        '
        Me.btnRepairCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRepairCancel.Location = New System.Drawing.Point(16, 216)
        Me.btnRepairCancel.Name = "btnRepairCancel"
        Me.btnRepairCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnRepairCancel.TabIndex = 1
        Me.btnRepairCancel.Text = "Cancel"
        '
        'btnRepairAssignment
        '
        Me.btnRepairAssignment.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRepairAssignment.Location = New System.Drawing.Point(16, 56)
        Me.btnRepairAssignment.Name = "btnRepairAssignment"
        Me.btnRepairAssignment.Size = New System.Drawing.Size(58, 20)
        Me.btnRepairAssignment.TabIndex = 0
        Me.btnRepairAssignment.Text = "Repair"
        '
        'gbInitializeWatch
        '
        Me.gbInitializeWatch.Controls.Add(Me.Label68)
        Me.gbInitializeWatch.Controls.Add(Me.dudWatchType)
        Me.gbInitializeWatch.Controls.Add(Me.Label60)
        Me.gbInitializeWatch.Controls.Add(Me.lblAssignLife)
        Me.gbInitializeWatch.Controls.Add(Me.Label58)
        Me.gbInitializeWatch.Controls.Add(Me.lblAssignBattery)
        Me.gbInitializeWatch.Controls.Add(Me.Label56)
        Me.gbInitializeWatch.Controls.Add(Me.lbAssignUnitID)
        Me.gbInitializeWatch.Controls.Add(Me.Label54)
        Me.gbInitializeWatch.Controls.Add(Me.tbAssignWatchProgress)
        Me.gbInitializeWatch.Controls.Add(Me.lblSchedule)
        Me.gbInitializeWatch.Controls.Add(Me.Label52)
        Me.gbInitializeWatch.Controls.Add(Me.Label53)
        Me.gbInitializeWatch.Controls.Add(Me.lblClass2)
        Me.gbInitializeWatch.Controls.Add(Me.Label46)
        Me.gbInitializeWatch.Controls.Add(Me.lblClass)
        Me.gbInitializeWatch.Controls.Add(Me.lblDOB)
        Me.gbInitializeWatch.Controls.Add(Me.Label47)
        Me.gbInitializeWatch.Controls.Add(Me.Label49)
        Me.gbInitializeWatch.Controls.Add(Me.Label50)
        Me.gbInitializeWatch.Controls.Add(Me.Label51)
        Me.gbInitializeWatch.Controls.Add(Me.lblLastName)
        Me.gbInitializeWatch.Controls.Add(Me.lblFirstName)
        Me.gbInitializeWatch.Controls.Add(Me.lblSubject)
        Me.gbInitializeWatch.Controls.Add(Me.Label48)
        Me.gbInitializeWatch.Controls.Add(Me.btnInitCancel)
        Me.gbInitializeWatch.Controls.Add(Me.btnInitialize)
        Me.gbInitializeWatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbInitializeWatch.Location = New System.Drawing.Point(3, 16)
        Me.gbInitializeWatch.Name = "gbInitializeWatch"
        Me.gbInitializeWatch.Size = New System.Drawing.Size(744, 245)
        Me.gbInitializeWatch.TabIndex = 3
        Me.gbInitializeWatch.TabStop = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(456, 64)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(66, 13)
        Me.Label68.TabIndex = 175
        Me.Label68.Text = "Watch Type"
        '
        'dudWatchType
        '
        Me.dudWatchType.Items.Add("ActiWatch")
        Me.dudWatchType.Items.Add("Spectrum")
        Me.dudWatchType.Items.Add("MotionLogger")
        Me.dudWatchType.Items.Add("AX3")
        Me.dudWatchType.Location = New System.Drawing.Point(536, 64)
        Me.dudWatchType.Name = "dudWatchType"
        Me.dudWatchType.Size = New System.Drawing.Size(120, 20)
        Me.dudWatchType.TabIndex = 174
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(513, 216)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(70, 13)
        Me.Label60.TabIndex = 104
        Me.Label60.Text = "(approximate)"
        '
        'lblAssignLife
        '
        Me.lblAssignLife.BackColor = System.Drawing.Color.White
        Me.lblAssignLife.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAssignLife.Location = New System.Drawing.Point(528, 192)
        Me.lblAssignLife.Name = "lblAssignLife"
        Me.lblAssignLife.Size = New System.Drawing.Size(140, 20)
        Me.lblAssignLife.TabIndex = 102
        Me.lblAssignLife.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(464, 195)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(60, 13)
        Me.Label58.TabIndex = 101
        Me.Label58.Text = "Battery Life"
        '
        'lblAssignBattery
        '
        Me.lblAssignBattery.BackColor = System.Drawing.Color.White
        Me.lblAssignBattery.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAssignBattery.Location = New System.Drawing.Point(362, 192)
        Me.lblAssignBattery.Name = "lblAssignBattery"
        Me.lblAssignBattery.Size = New System.Drawing.Size(80, 20)
        Me.lblAssignBattery.TabIndex = 100
        Me.lblAssignBattery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(265, 195)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(95, 13)
        Me.Label56.TabIndex = 99
        Me.Label56.Text = "Battery Fitted Date"
        '
        'lbAssignUnitID
        '
        Me.lbAssignUnitID.BackColor = System.Drawing.Color.White
        Me.lbAssignUnitID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbAssignUnitID.Location = New System.Drawing.Point(536, 95)
        Me.lbAssignUnitID.Name = "lbAssignUnitID"
        Me.lbAssignUnitID.Size = New System.Drawing.Size(100, 20)
        Me.lbAssignUnitID.TabIndex = 98
        Me.lbAssignUnitID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(496, 99)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(27, 13)
        Me.Label54.TabIndex = 97
        Me.Label54.Text = "S/N"
        '
        'tbAssignWatchProgress
        '
        Me.tbAssignWatchProgress.BackColor = System.Drawing.Color.LightBlue
        Me.tbAssignWatchProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAssignWatchProgress.Location = New System.Drawing.Point(432, 21)
        Me.tbAssignWatchProgress.MaxLength = 50
        Me.tbAssignWatchProgress.Name = "tbAssignWatchProgress"
        Me.tbAssignWatchProgress.ReadOnly = True
        Me.tbAssignWatchProgress.Size = New System.Drawing.Size(232, 20)
        Me.tbAssignWatchProgress.TabIndex = 95
        Me.tbAssignWatchProgress.TabStop = False
        Me.tbAssignWatchProgress.Text = "Initializing ..."
        Me.tbAssignWatchProgress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSchedule
        '
        Me.lblSchedule.BackColor = System.Drawing.Color.White
        Me.lblSchedule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchedule.Location = New System.Drawing.Point(120, 188)
        Me.lblSchedule.Name = "lblSchedule"
        Me.lblSchedule.Size = New System.Drawing.Size(136, 20)
        Me.lblSchedule.TabIndex = 94
        Me.lblSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(24, 188)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(89, 13)
        Me.Label52.TabIndex = 93
        Me.Label52.Text = "Upload Schedule"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 161)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(97, 13)
        Me.Label53.TabIndex = 92
        Me.Label53.Text = "Other Classification"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblClass2
        '
        Me.lblClass2.BackColor = System.Drawing.Color.White
        Me.lblClass2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClass2.Location = New System.Drawing.Point(120, 161)
        Me.lblClass2.Name = "lblClass2"
        Me.lblClass2.Size = New System.Drawing.Size(136, 20)
        Me.lblClass2.TabIndex = 91
        Me.lblClass2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(19, 134)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(88, 13)
        Me.Label46.TabIndex = 90
        Me.Label46.Text = "Job Classification"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblClass
        '
        Me.lblClass.BackColor = System.Drawing.Color.White
        Me.lblClass.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClass.Location = New System.Drawing.Point(120, 134)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(136, 20)
        Me.lblClass.TabIndex = 89
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDOB
        '
        Me.lblDOB.BackColor = System.Drawing.Color.White
        Me.lblDOB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOB.Location = New System.Drawing.Point(88, 106)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(94, 20)
        Me.lblDOB.TabIndex = 88
        Me.lblDOB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(48, 108)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(30, 13)
        Me.Label47.TabIndex = 87
        Me.Label47.Text = "DOB"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(18, 79)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(58, 13)
        Me.Label49.TabIndex = 83
        Me.Label49.Text = "Last Name"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(18, 52)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 13)
        Me.Label50.TabIndex = 82
        Me.Label50.Text = "First Name"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(24, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(54, 13)
        Me.Label51.TabIndex = 81
        Me.Label51.Text = "SubjectID"
        '
        'lblLastName
        '
        Me.lblLastName.BackColor = System.Drawing.Color.White
        Me.lblLastName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastName.Location = New System.Drawing.Point(88, 78)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(208, 20)
        Me.lblLastName.TabIndex = 86
        '
        'lblFirstName
        '
        Me.lblFirstName.BackColor = System.Drawing.Color.White
        Me.lblFirstName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFirstName.Location = New System.Drawing.Point(88, 50)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(208, 20)
        Me.lblFirstName.TabIndex = 85
        '
        'lblSubject
        '
        Me.lblSubject.BackColor = System.Drawing.Color.White
        Me.lblSubject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSubject.Location = New System.Drawing.Point(88, 22)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(100, 20)
        Me.lblSubject.TabIndex = 84
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(96, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(144, 16)
        Me.Label48.TabIndex = 29
        Me.Label48.Text = "Initialize Watch"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnInitCancel
        '
        Me.btnInitCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnInitCancel.Location = New System.Drawing.Point(43, 215)
        Me.btnInitCancel.Name = "btnInitCancel"
        Me.btnInitCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnInitCancel.TabIndex = 1
        Me.btnInitCancel.Text = "Cancel"
        '
        'btnInitialize
        '
        Me.btnInitialize.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnInitialize.Location = New System.Drawing.Point(147, 215)
        Me.btnInitialize.Name = "btnInitialize"
        Me.btnInitialize.Size = New System.Drawing.Size(58, 20)
        Me.btnInitialize.TabIndex = 0
        Me.btnInitialize.Text = "Initialize"
        '
        'gbAssignSubject
        '
        Me.gbAssignSubject.Controls.Add(Me.btnSelectSubject)
        Me.gbAssignSubject.Controls.Add(Me.Label45)
        Me.gbAssignSubject.Controls.Add(Me.lstAssignWatch)
        Me.gbAssignSubject.Controls.Add(Me.btnDoneSelectSubject)
        Me.gbAssignSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbAssignSubject.Location = New System.Drawing.Point(3, 16)
        Me.gbAssignSubject.Name = "gbAssignSubject"
        Me.gbAssignSubject.Size = New System.Drawing.Size(744, 245)
        Me.gbAssignSubject.TabIndex = 2
        Me.gbAssignSubject.TabStop = False
        '
        'btnSelectSubject
        '
        Me.btnSelectSubject.Location = New System.Drawing.Point(9, 40)
        Me.btnSelectSubject.Name = "btnSelectSubject"
        Me.btnSelectSubject.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectSubject.TabIndex = 1
        Me.btnSelectSubject.Text = "Select"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(96, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(144, 16)
        Me.Label45.TabIndex = 48
        Me.Label45.Text = "Select Subject"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstAssignWatch
        '
        Me.lstAssignWatch.FullRowSelect = True
        Me.lstAssignWatch.GridLines = True
        Me.lstAssignWatch.Location = New System.Drawing.Point(94, 18)
        Me.lstAssignWatch.MultiSelect = False
        Me.lstAssignWatch.Name = "lstAssignWatch"
        Me.lstAssignWatch.Size = New System.Drawing.Size(648, 216)
        Me.lstAssignWatch.TabIndex = 0
        Me.lstAssignWatch.UseCompatibleStateImageBehavior = False
        Me.lstAssignWatch.View = System.Windows.Forms.View.Details
        '
        'btnDoneSelectSubject
        '
        Me.btnDoneSelectSubject.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDoneSelectSubject.Location = New System.Drawing.Point(9, 207)
        Me.btnDoneSelectSubject.Name = "btnDoneSelectSubject"
        Me.btnDoneSelectSubject.Size = New System.Drawing.Size(75, 23)
        Me.btnDoneSelectSubject.TabIndex = 2
        Me.btnDoneSelectSubject.Text = "Done"
        '
        'fraUploadWatch
        '
        Me.fraUploadWatch.BackColor = System.Drawing.SystemColors.Control
        Me.fraUploadWatch.Controls.Add(Me.lblWatchType)
        Me.fraUploadWatch.Controls.Add(Me.Label76)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadRecorded)
        Me.fraUploadWatch.Controls.Add(Me.Label61)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadStartDate)
        Me.fraUploadWatch.Controls.Add(Me.Label69)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadStartTime)
        Me.fraUploadWatch.Controls.Add(Me.Label67)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadLastUpload)
        Me.fraUploadWatch.Controls.Add(Me.Label65)
        Me.fraUploadWatch.Controls.Add(Me.Label55)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadLife)
        Me.fraUploadWatch.Controls.Add(Me.Label59)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadBattery)
        Me.fraUploadWatch.Controls.Add(Me.Label62)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadUnitID)
        Me.fraUploadWatch.Controls.Add(Me.Label64)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadWatchProgress)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadSchedule)
        Me.fraUploadWatch.Controls.Add(Me.Label66)
        Me.fraUploadWatch.Controls.Add(Me.Label73)
        Me.fraUploadWatch.Controls.Add(Me.Label74)
        Me.fraUploadWatch.Controls.Add(Me.Label75)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadLastName)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadFirstName)
        Me.fraUploadWatch.Controls.Add(Me.lblUploadSubject)
        Me.fraUploadWatch.Controls.Add(Me.btnUploadCancel)
        Me.fraUploadWatch.Location = New System.Drawing.Point(135, 664)
        Me.fraUploadWatch.Name = "fraUploadWatch"
        Me.fraUploadWatch.Size = New System.Drawing.Size(760, 264)
        Me.fraUploadWatch.TabIndex = 18
        Me.fraUploadWatch.TabStop = False
        Me.fraUploadWatch.Text = "Upload Watch"
        '
        'lblWatchType
        '
        Me.lblWatchType.BackColor = System.Drawing.Color.White
        Me.lblWatchType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWatchType.Location = New System.Drawing.Point(520, 64)
        Me.lblWatchType.Name = "lblWatchType"
        Me.lblWatchType.Size = New System.Drawing.Size(100, 20)
        Me.lblWatchType.TabIndex = 178
        Me.lblWatchType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(441, 68)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(66, 13)
        Me.Label76.TabIndex = 177
        Me.Label76.Text = "Watch Type"
        '
        'lblUploadRecorded
        '
        Me.lblUploadRecorded.BackColor = System.Drawing.Color.White
        Me.lblUploadRecorded.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadRecorded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadRecorded.Location = New System.Drawing.Point(477, 179)
        Me.lblUploadRecorded.Name = "lblUploadRecorded"
        Me.lblUploadRecorded.Size = New System.Drawing.Size(136, 20)
        Me.lblUploadRecorded.TabIndex = 9
        Me.lblUploadRecorded.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(416, 182)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(54, 13)
        Me.Label61.TabIndex = 133
        Me.Label61.Text = "Recorded"
        '
        'lblUploadStartDate
        '
        Me.lblUploadStartDate.BackColor = System.Drawing.Color.White
        Me.lblUploadStartDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadStartDate.Location = New System.Drawing.Point(122, 179)
        Me.lblUploadStartDate.Name = "lblUploadStartDate"
        Me.lblUploadStartDate.Size = New System.Drawing.Size(136, 20)
        Me.lblUploadStartDate.TabIndex = 5
        Me.lblUploadStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(58, 182)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(55, 13)
        Me.Label69.TabIndex = 131
        Me.Label69.Text = "Start Date"
        '
        'lblUploadStartTime
        '
        Me.lblUploadStartTime.BackColor = System.Drawing.Color.White
        Me.lblUploadStartTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadStartTime.Location = New System.Drawing.Point(340, 179)
        Me.lblUploadStartTime.Name = "lblUploadStartTime"
        Me.lblUploadStartTime.Size = New System.Drawing.Size(57, 20)
        Me.lblUploadStartTime.TabIndex = 8
        Me.lblUploadStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(277, 182)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(55, 13)
        Me.Label67.TabIndex = 129
        Me.Label67.Text = "Start Time"
        '
        'lblUploadLastUpload
        '
        Me.lblUploadLastUpload.BackColor = System.Drawing.Color.White
        Me.lblUploadLastUpload.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadLastUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadLastUpload.Location = New System.Drawing.Point(123, 150)
        Me.lblUploadLastUpload.Name = "lblUploadLastUpload"
        Me.lblUploadLastUpload.Size = New System.Drawing.Size(136, 20)
        Me.lblUploadLastUpload.TabIndex = 4
        Me.lblUploadLastUpload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(27, 154)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(76, 13)
        Me.Label65.TabIndex = 127
        Me.Label65.Text = "Last Uploaded"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(262, 232)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(70, 13)
        Me.Label55.TabIndex = 126
        Me.Label55.Text = "(approximate)"
        '
        'lblUploadLife
        '
        Me.lblUploadLife.BackColor = System.Drawing.Color.White
        Me.lblUploadLife.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadLife.Location = New System.Drawing.Point(340, 208)
        Me.lblUploadLife.Name = "lblUploadLife"
        Me.lblUploadLife.Size = New System.Drawing.Size(153, 20)
        Me.lblUploadLife.TabIndex = 10
        Me.lblUploadLife.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(270, 211)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(60, 13)
        Me.Label59.TabIndex = 124
        Me.Label59.Text = "Battery Life"
        '
        'lblUploadBattery
        '
        Me.lblUploadBattery.BackColor = System.Drawing.Color.White
        Me.lblUploadBattery.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadBattery.Location = New System.Drawing.Point(123, 208)
        Me.lblUploadBattery.Name = "lblUploadBattery"
        Me.lblUploadBattery.Size = New System.Drawing.Size(80, 20)
        Me.lblUploadBattery.TabIndex = 6
        Me.lblUploadBattery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(19, 211)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(95, 13)
        Me.Label62.TabIndex = 122
        Me.Label62.Text = "Battery Fitted Date"
        '
        'lblUploadUnitID
        '
        Me.lblUploadUnitID.BackColor = System.Drawing.Color.White
        Me.lblUploadUnitID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadUnitID.Location = New System.Drawing.Point(520, 96)
        Me.lblUploadUnitID.Name = "lblUploadUnitID"
        Me.lblUploadUnitID.Size = New System.Drawing.Size(100, 20)
        Me.lblUploadUnitID.TabIndex = 7
        Me.lblUploadUnitID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(480, 102)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(27, 13)
        Me.Label64.TabIndex = 120
        Me.Label64.Text = "S/N"
        '
        'lblUploadWatchProgress
        '
        Me.lblUploadWatchProgress.BackColor = System.Drawing.Color.LightBlue
        Me.lblUploadWatchProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUploadWatchProgress.Location = New System.Drawing.Point(435, 27)
        Me.lblUploadWatchProgress.MaxLength = 50
        Me.lblUploadWatchProgress.Name = "lblUploadWatchProgress"
        Me.lblUploadWatchProgress.ReadOnly = True
        Me.lblUploadWatchProgress.Size = New System.Drawing.Size(232, 20)
        Me.lblUploadWatchProgress.TabIndex = 12
        Me.lblUploadWatchProgress.TabStop = False
        Me.lblUploadWatchProgress.Text = "Looking For Watch ..."
        Me.lblUploadWatchProgress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblUploadWatchProgress.Visible = False
        '
        'lblUploadSchedule
        '
        Me.lblUploadSchedule.BackColor = System.Drawing.Color.White
        Me.lblUploadSchedule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadSchedule.Location = New System.Drawing.Point(123, 120)
        Me.lblUploadSchedule.Name = "lblUploadSchedule"
        Me.lblUploadSchedule.Size = New System.Drawing.Size(136, 20)
        Me.lblUploadSchedule.TabIndex = 3
        Me.lblUploadSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(27, 124)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(89, 13)
        Me.Label66.TabIndex = 117
        Me.Label66.Text = "Upload Schedule"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(21, 85)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(58, 13)
        Me.Label73.TabIndex = 107
        Me.Label73.Text = "Last Name"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(21, 58)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(57, 13)
        Me.Label74.TabIndex = 106
        Me.Label74.Text = "First Name"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(27, 31)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(54, 13)
        Me.Label75.TabIndex = 105
        Me.Label75.Text = "SubjectID"
        '
        'lblUploadLastName
        '
        Me.lblUploadLastName.BackColor = System.Drawing.Color.White
        Me.lblUploadLastName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadLastName.Location = New System.Drawing.Point(91, 84)
        Me.lblUploadLastName.Name = "lblUploadLastName"
        Me.lblUploadLastName.Size = New System.Drawing.Size(208, 20)
        Me.lblUploadLastName.TabIndex = 2
        '
        'lblUploadFirstName
        '
        Me.lblUploadFirstName.BackColor = System.Drawing.Color.White
        Me.lblUploadFirstName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadFirstName.Location = New System.Drawing.Point(91, 56)
        Me.lblUploadFirstName.Name = "lblUploadFirstName"
        Me.lblUploadFirstName.Size = New System.Drawing.Size(208, 20)
        Me.lblUploadFirstName.TabIndex = 1
        '
        'lblUploadSubject
        '
        Me.lblUploadSubject.BackColor = System.Drawing.Color.White
        Me.lblUploadSubject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUploadSubject.Location = New System.Drawing.Point(91, 28)
        Me.lblUploadSubject.Name = "lblUploadSubject"
        Me.lblUploadSubject.Size = New System.Drawing.Size(100, 20)
        Me.lblUploadSubject.TabIndex = 0
        Me.lblUploadSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUploadCancel
        '
        Me.btnUploadCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnUploadCancel.Location = New System.Drawing.Point(656, 226)
        Me.btnUploadCancel.Name = "btnUploadCancel"
        Me.btnUploadCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnUploadCancel.TabIndex = 0
        Me.btnUploadCancel.Text = "Cancel"
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.Filter = "wup files|*.wup|All files|*.*"
        '
        'fraSTHome
        '
        Me.fraSTHome.BackColor = System.Drawing.SystemColors.Control
        Me.fraSTHome.Controls.Add(Me.gbModifySTHome)
        Me.fraSTHome.Controls.Add(Me.gbSTHomeAssign)
        Me.fraSTHome.Controls.Add(Me.gbSTHomeDeAssign)
        Me.fraSTHome.Location = New System.Drawing.Point(32, 712)
        Me.fraSTHome.Name = "fraSTHome"
        Me.fraSTHome.Size = New System.Drawing.Size(750, 264)
        Me.fraSTHome.TabIndex = 19
        Me.fraSTHome.TabStop = False
        Me.fraSTHome.Text = "MobileBreath/STHome Devices"
        Me.fraSTHome.Visible = False
        '
        'gbModifySTHome
        '
        Me.gbModifySTHome.Controls.Add(Me.chkModSilent)
        Me.gbModifySTHome.Controls.Add(Me.chkModSTHome)
        Me.gbModifySTHome.Controls.Add(Me.chkModBreathalyzer)
        Me.gbModifySTHome.Controls.Add(Me.Label71)
        Me.gbModifySTHome.Controls.Add(Me.dudModifySTHomeSchedule)
        Me.gbModifySTHome.Controls.Add(Me.dudModifySTHomeTime)
        Me.gbModifySTHome.Controls.Add(Me.Label70)
        Me.gbModifySTHome.Controls.Add(Me.btnModifySTHomdDone)
        Me.gbModifySTHome.Controls.Add(Me.btnModifySTHomeModify)
        Me.gbModifySTHome.Controls.Add(Me.Label72)
        Me.gbModifySTHome.Controls.Add(Me.lstModifySTHome)
        Me.gbModifySTHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbModifySTHome.Location = New System.Drawing.Point(3, 16)
        Me.gbModifySTHome.Name = "gbModifySTHome"
        Me.gbModifySTHome.Size = New System.Drawing.Size(744, 245)
        Me.gbModifySTHome.TabIndex = 4
        Me.gbModifySTHome.TabStop = False
        '
        'chkModSilent
        '
        Me.chkModSilent.AutoSize = True
        Me.chkModSilent.Location = New System.Drawing.Point(515, 212)
        Me.chkModSilent.Name = "chkModSilent"
        Me.chkModSilent.Size = New System.Drawing.Size(70, 17)
        Me.chkModSilent.TabIndex = 92
        Me.chkModSilent.Text = "No Voice"
        Me.chkModSilent.UseVisualStyleBackColor = True
        '
        'chkModSTHome
        '
        Me.chkModSTHome.AutoSize = True
        Me.chkModSTHome.Checked = True
        Me.chkModSTHome.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkModSTHome.Location = New System.Drawing.Point(444, 212)
        Me.chkModSTHome.Name = "chkModSTHome"
        Me.chkModSTHome.Size = New System.Drawing.Size(68, 17)
        Me.chkModSTHome.TabIndex = 91
        Me.chkModSTHome.Text = "STHome"
        Me.chkModSTHome.UseVisualStyleBackColor = True
        '
        'chkModBreathalyzer
        '
        Me.chkModBreathalyzer.AutoSize = True
        Me.chkModBreathalyzer.Location = New System.Drawing.Point(354, 212)
        Me.chkModBreathalyzer.Name = "chkModBreathalyzer"
        Me.chkModBreathalyzer.Size = New System.Drawing.Size(84, 17)
        Me.chkModBreathalyzer.TabIndex = 89
        Me.chkModBreathalyzer.Text = "Breathalyzer"
        Me.chkModBreathalyzer.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(5, 213)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(89, 13)
        Me.Label71.TabIndex = 87
        Me.Label71.Text = "Upload Schedule"
        '
        'dudModifySTHomeSchedule
        '
        Me.dudModifySTHomeSchedule.BackColor = System.Drawing.Color.White
        Me.dudModifySTHomeSchedule.Items.Add("Monday / Thursday")
        Me.dudModifySTHomeSchedule.Items.Add("Tuesday / Friday")
        Me.dudModifySTHomeSchedule.Items.Add("Monday / Friday")
        Me.dudModifySTHomeSchedule.Location = New System.Drawing.Point(95, 210)
        Me.dudModifySTHomeSchedule.Name = "dudModifySTHomeSchedule"
        Me.dudModifySTHomeSchedule.ReadOnly = True
        Me.dudModifySTHomeSchedule.Size = New System.Drawing.Size(120, 20)
        Me.dudModifySTHomeSchedule.TabIndex = 83
        '
        'dudModifySTHomeTime
        '
        Me.dudModifySTHomeTime.BackColor = System.Drawing.Color.White
        Me.dudModifySTHomeTime.Items.Add("00 AM")
        Me.dudModifySTHomeTime.Items.Add("01 AM")
        Me.dudModifySTHomeTime.Items.Add("02 AM")
        Me.dudModifySTHomeTime.Items.Add("03 AM")
        Me.dudModifySTHomeTime.Items.Add("04 AM")
        Me.dudModifySTHomeTime.Items.Add("05 AM")
        Me.dudModifySTHomeTime.Items.Add("06 AM")
        Me.dudModifySTHomeTime.Items.Add("07 AM")
        Me.dudModifySTHomeTime.Items.Add("08 AM")
        Me.dudModifySTHomeTime.Items.Add("09 AM")
        Me.dudModifySTHomeTime.Items.Add("10 AM")
        Me.dudModifySTHomeTime.Items.Add("11 AM")
        Me.dudModifySTHomeTime.Items.Add("12 PM")
        Me.dudModifySTHomeTime.Items.Add("01 PM")
        Me.dudModifySTHomeTime.Items.Add("02 PM")
        Me.dudModifySTHomeTime.Items.Add("03 PM")
        Me.dudModifySTHomeTime.Items.Add("04 PM")
        Me.dudModifySTHomeTime.Items.Add("05 PM")
        Me.dudModifySTHomeTime.Items.Add("06 PM")
        Me.dudModifySTHomeTime.Items.Add("07 PM")
        Me.dudModifySTHomeTime.Items.Add("08 PM")
        Me.dudModifySTHomeTime.Items.Add("09 PM")
        Me.dudModifySTHomeTime.Items.Add("10 PM")
        Me.dudModifySTHomeTime.Items.Add("11 PM")
        Me.dudModifySTHomeTime.Location = New System.Drawing.Point(288, 209)
        Me.dudModifySTHomeTime.Name = "dudModifySTHomeTime"
        Me.dudModifySTHomeTime.ReadOnly = True
        Me.dudModifySTHomeTime.SelectedIndex = 12
        Me.dudModifySTHomeTime.Size = New System.Drawing.Size(56, 20)
        Me.dudModifySTHomeTime.TabIndex = 2
        Me.dudModifySTHomeTime.Text = "12 PM"
        Me.dudModifySTHomeTime.Wrap = True
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(248, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(144, 16)
        Me.Label70.TabIndex = 29
        Me.Label70.Text = "Modify MobileBreath/STHome Device"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnModifySTHomdDone
        '
        Me.btnModifySTHomdDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnModifySTHomdDone.Location = New System.Drawing.Point(672, 209)
        Me.btnModifySTHomdDone.Name = "btnModifySTHomdDone"
        Me.btnModifySTHomdDone.Size = New System.Drawing.Size(64, 24)
        Me.btnModifySTHomdDone.TabIndex = 4
        Me.btnModifySTHomdDone.Text = "Done"
        '
        'btnModifySTHomeModify
        '
        Me.btnModifySTHomeModify.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnModifySTHomeModify.Location = New System.Drawing.Point(594, 209)
        Me.btnModifySTHomeModify.Name = "btnModifySTHomeModify"
        Me.btnModifySTHomeModify.Size = New System.Drawing.Size(64, 24)
        Me.btnModifySTHomeModify.TabIndex = 3
        Me.btnModifySTHomeModify.Text = "Modify"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(220, 213)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(67, 13)
        Me.Label72.TabIndex = 77
        Me.Label72.Text = "Upload Time"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstModifySTHome
        '
        Me.lstModifySTHome.CheckBoxes = True
        Me.lstModifySTHome.FullRowSelect = True
        Me.lstModifySTHome.GridLines = True
        Me.lstModifySTHome.Location = New System.Drawing.Point(8, 16)
        Me.lstModifySTHome.MultiSelect = False
        Me.lstModifySTHome.Name = "lstModifySTHome"
        Me.lstModifySTHome.Size = New System.Drawing.Size(728, 184)
        Me.lstModifySTHome.TabIndex = 88
        Me.lstModifySTHome.UseCompatibleStateImageBehavior = False
        Me.lstModifySTHome.View = System.Windows.Forms.View.Details
        '
        'gbSTHomeAssign
        '
        Me.gbSTHomeAssign.Controls.Add(Me.chkSilentTest)
        Me.gbSTHomeAssign.Controls.Add(Me.chkSTHome)
        Me.gbSTHomeAssign.Controls.Add(Me.chkBreathalyzer)
        Me.gbSTHomeAssign.Controls.Add(Me.dudAssignSTHomeTime)
        Me.gbSTHomeAssign.Controls.Add(Me.Label63)
        Me.gbSTHomeAssign.Controls.Add(Me.lstAssignSTHomeSubjects)
        Me.gbSTHomeAssign.Controls.Add(Me.lstSTHomeAssign)
        Me.gbSTHomeAssign.Controls.Add(Me.Label92)
        Me.gbSTHomeAssign.Controls.Add(Me.btnSTHomeAssignDone)
        Me.gbSTHomeAssign.Controls.Add(Me.btnSTHomeAssign)
        Me.gbSTHomeAssign.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSTHomeAssign.Location = New System.Drawing.Point(3, 16)
        Me.gbSTHomeAssign.Name = "gbSTHomeAssign"
        Me.gbSTHomeAssign.Size = New System.Drawing.Size(744, 245)
        Me.gbSTHomeAssign.TabIndex = 3
        Me.gbSTHomeAssign.TabStop = False
        '
        'chkSilentTest
        '
        Me.chkSilentTest.AutoSize = True
        Me.chkSilentTest.Location = New System.Drawing.Point(223, 216)
        Me.chkSilentTest.Name = "chkSilentTest"
        Me.chkSilentTest.Size = New System.Drawing.Size(70, 17)
        Me.chkSilentTest.TabIndex = 81
        Me.chkSilentTest.Text = "No Voice"
        Me.chkSilentTest.UseVisualStyleBackColor = True
        '
        'chkSTHome
        '
        Me.chkSTHome.AutoSize = True
        Me.chkSTHome.Checked = True
        Me.chkSTHome.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSTHome.Location = New System.Drawing.Point(519, 216)
        Me.chkSTHome.Name = "chkSTHome"
        Me.chkSTHome.Size = New System.Drawing.Size(68, 17)
        Me.chkSTHome.TabIndex = 80
        Me.chkSTHome.Text = "STHome"
        Me.chkSTHome.UseVisualStyleBackColor = True
        '
        'chkBreathalyzer
        '
        Me.chkBreathalyzer.AutoSize = True
        Me.chkBreathalyzer.Location = New System.Drawing.Point(371, 216)
        Me.chkBreathalyzer.Name = "chkBreathalyzer"
        Me.chkBreathalyzer.Size = New System.Drawing.Size(84, 17)
        Me.chkBreathalyzer.TabIndex = 78
        Me.chkBreathalyzer.Text = "Breathalyzer"
        Me.chkBreathalyzer.UseVisualStyleBackColor = True
        '
        'dudAssignSTHomeTime
        '
        Me.dudAssignSTHomeTime.BackColor = System.Drawing.Color.White
        Me.dudAssignSTHomeTime.Items.Add("00 AM")
        Me.dudAssignSTHomeTime.Items.Add("01 AM")
        Me.dudAssignSTHomeTime.Items.Add("02 AM")
        Me.dudAssignSTHomeTime.Items.Add("03 AM")
        Me.dudAssignSTHomeTime.Items.Add("04 AM")
        Me.dudAssignSTHomeTime.Items.Add("05 AM")
        Me.dudAssignSTHomeTime.Items.Add("06 AM")
        Me.dudAssignSTHomeTime.Items.Add("07 AM")
        Me.dudAssignSTHomeTime.Items.Add("08 AM")
        Me.dudAssignSTHomeTime.Items.Add("09 AM")
        Me.dudAssignSTHomeTime.Items.Add("10 AM")
        Me.dudAssignSTHomeTime.Items.Add("11 AM")
        Me.dudAssignSTHomeTime.Items.Add("12 PM")
        Me.dudAssignSTHomeTime.Items.Add("01 PM")
        Me.dudAssignSTHomeTime.Items.Add("02 PM")
        Me.dudAssignSTHomeTime.Items.Add("03 PM")
        Me.dudAssignSTHomeTime.Items.Add("04 PM")
        Me.dudAssignSTHomeTime.Items.Add("05 PM")
        Me.dudAssignSTHomeTime.Items.Add("06 PM")
        Me.dudAssignSTHomeTime.Items.Add("07 PM")
        Me.dudAssignSTHomeTime.Items.Add("08 PM")
        Me.dudAssignSTHomeTime.Items.Add("09 PM")
        Me.dudAssignSTHomeTime.Items.Add("10 PM")
        Me.dudAssignSTHomeTime.Items.Add("11 PM")
        Me.dudAssignSTHomeTime.Location = New System.Drawing.Point(75, 183)
        Me.dudAssignSTHomeTime.Name = "dudAssignSTHomeTime"
        Me.dudAssignSTHomeTime.ReadOnly = True
        Me.dudAssignSTHomeTime.Size = New System.Drawing.Size(56, 20)
        Me.dudAssignSTHomeTime.TabIndex = 2
        Me.dudAssignSTHomeTime.Wrap = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(4, 185)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(67, 13)
        Me.Label63.TabIndex = 77
        Me.Label63.Text = "Upload Time"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstAssignSTHomeSubjects
        '
        Me.lstAssignSTHomeSubjects.CheckBoxes = True
        Me.lstAssignSTHomeSubjects.FullRowSelect = True
        Me.lstAssignSTHomeSubjects.GridLines = True
        Me.lstAssignSTHomeSubjects.Location = New System.Drawing.Point(135, 20)
        Me.lstAssignSTHomeSubjects.MultiSelect = False
        Me.lstAssignSTHomeSubjects.Name = "lstAssignSTHomeSubjects"
        Me.lstAssignSTHomeSubjects.Size = New System.Drawing.Size(600, 190)
        Me.lstAssignSTHomeSubjects.TabIndex = 1
        Me.lstAssignSTHomeSubjects.UseCompatibleStateImageBehavior = False
        Me.lstAssignSTHomeSubjects.View = System.Windows.Forms.View.Details
        '
        'lstSTHomeAssign
        '
        Me.lstSTHomeAssign.CheckBoxes = True
        Me.lstSTHomeAssign.FullRowSelect = True
        Me.lstSTHomeAssign.GridLines = True
        Me.lstSTHomeAssign.Location = New System.Drawing.Point(19, 20)
        Me.lstSTHomeAssign.MultiSelect = False
        Me.lstSTHomeAssign.Name = "lstSTHomeAssign"
        Me.lstSTHomeAssign.Size = New System.Drawing.Size(98, 144)
        Me.lstSTHomeAssign.TabIndex = 0
        Me.lstSTHomeAssign.UseCompatibleStateImageBehavior = False
        Me.lstSTHomeAssign.View = System.Windows.Forms.View.Details
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(96, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(144, 16)
        Me.Label92.TabIndex = 29
        Me.Label92.Text = "Assign Devices"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSTHomeAssignDone
        '
        Me.btnSTHomeAssignDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSTHomeAssignDone.Location = New System.Drawing.Point(73, 217)
        Me.btnSTHomeAssignDone.Name = "btnSTHomeAssignDone"
        Me.btnSTHomeAssignDone.Size = New System.Drawing.Size(58, 20)
        Me.btnSTHomeAssignDone.TabIndex = 4
        Me.btnSTHomeAssignDone.Text = "Done"
        '
        'btnSTHomeAssign
        '
        Me.btnSTHomeAssign.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSTHomeAssign.Location = New System.Drawing.Point(7, 217)
        Me.btnSTHomeAssign.Name = "btnSTHomeAssign"
        Me.btnSTHomeAssign.Size = New System.Drawing.Size(58, 20)
        Me.btnSTHomeAssign.TabIndex = 3
        Me.btnSTHomeAssign.Text = "Assign"
        '
        'gbSTHomeDeAssign
        '
        Me.gbSTHomeDeAssign.Controls.Add(Me.btnSTHomeDeAssingDone)
        Me.gbSTHomeDeAssign.Controls.Add(Me.btnSTHomeDeAssign)
        Me.gbSTHomeDeAssign.Controls.Add(Me.Label57)
        Me.gbSTHomeDeAssign.Controls.Add(Me.lstSTHomeDeAssign)
        Me.gbSTHomeDeAssign.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSTHomeDeAssign.Location = New System.Drawing.Point(3, 16)
        Me.gbSTHomeDeAssign.Name = "gbSTHomeDeAssign"
        Me.gbSTHomeDeAssign.Size = New System.Drawing.Size(744, 245)
        Me.gbSTHomeDeAssign.TabIndex = 2
        Me.gbSTHomeDeAssign.TabStop = False
        '
        'btnSTHomeDeAssingDone
        '
        Me.btnSTHomeDeAssingDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSTHomeDeAssingDone.Location = New System.Drawing.Point(16, 205)
        Me.btnSTHomeDeAssingDone.Name = "btnSTHomeDeAssingDone"
        Me.btnSTHomeDeAssingDone.Size = New System.Drawing.Size(75, 23)
        Me.btnSTHomeDeAssingDone.TabIndex = 2
        Me.btnSTHomeDeAssingDone.Text = "Done"
        '
        'btnSTHomeDeAssign
        '
        Me.btnSTHomeDeAssign.Location = New System.Drawing.Point(16, 40)
        Me.btnSTHomeDeAssign.Name = "btnSTHomeDeAssign"
        Me.btnSTHomeDeAssign.Size = New System.Drawing.Size(75, 23)
        Me.btnSTHomeDeAssign.TabIndex = 1
        Me.btnSTHomeDeAssign.Text = "UnAssign"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(96, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(144, 16)
        Me.Label57.TabIndex = 48
        Me.Label57.Text = "UnAssign MobileBreath/STHome"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstSTHomeDeAssign
        '
        Me.lstSTHomeDeAssign.FullRowSelect = True
        Me.lstSTHomeDeAssign.GridLines = True
        Me.lstSTHomeDeAssign.Location = New System.Drawing.Point(102, 17)
        Me.lstSTHomeDeAssign.MultiSelect = False
        Me.lstSTHomeDeAssign.Name = "lstSTHomeDeAssign"
        Me.lstSTHomeDeAssign.Size = New System.Drawing.Size(632, 216)
        Me.lstSTHomeDeAssign.TabIndex = 0
        Me.lstSTHomeDeAssign.UseCompatibleStateImageBehavior = False
        Me.lstSTHomeDeAssign.View = System.Windows.Forms.View.Details
        '
        'tmrLoading
        '
        Me.tmrLoading.Interval = 1500
        '
        'STUploader
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(960, 965)
        Me.Controls.Add(Me.fraAssignWatches)
        Me.Controls.Add(Me.fraSTHome)
        Me.Controls.Add(Me.fraAddPPSubject)
        Me.Controls.Add(Me.fraAddSubject)
        Me.Controls.Add(Me.fraModifySubject)
        Me.Controls.Add(Me.fraUploadWatch)
        Me.Controls.Add(Me.fraAddOfficer)
        Me.Controls.Add(Me.fraHoliday)
        Me.Controls.Add(Me.fraAssignOfficers)
        Me.Controls.Add(Me.pnlVersion)
        Me.Controls.Add(Me.fraEditHoliday)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuMain
        Me.Name = "STUploader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TalroTia Uploader"
        Me.fraEditHoliday.ResumeLayout(False)
        Me.fraEditHoliday.PerformLayout()
        Me.TypeMonthDay.ResumeLayout(False)
        Me.TypeMonthDay.PerformLayout()
        CType(Me.SelectDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TypePreset.ResumeLayout(False)
        Me.TypeMonthOrdinalWeekday.ResumeLayout(False)
        Me.TypeMonthOrdinalWeekday.PerformLayout()
        Me.pnlVersion.ResumeLayout(False)
        Me.pnlVersion.PerformLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraHoliday.ResumeLayout(False)
        Me.fraAddSubject.ResumeLayout(False)
        Me.fraAddSubject.PerformLayout()
        Me.gbEnrollment.ResumeLayout(False)
        Me.gbEnrollment.PerformLayout()
        Me.AddSTAlternateEmails.ResumeLayout(False)
        Me.AddSTAlternateEmails.PerformLayout()
        Me.fraAddPPSubject.ResumeLayout(False)
        Me.fraAddPPSubject.PerformLayout()
        Me.gbAddPPEnrollment.ResumeLayout(False)
        Me.gbAddPPEnrollment.PerformLayout()
        Me.AddPPSTAlternateEmails.ResumeLayout(False)
        Me.AddPPSTAlternateEmails.PerformLayout()
        Me.fraModifySubject.ResumeLayout(False)
        Me.fraModifySubject.PerformLayout()
        Me.gbModEnrollment.ResumeLayout(False)
        Me.gbModEnrollment.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.fraAddOfficer.ResumeLayout(False)
        Me.fraAddOfficer.PerformLayout()
        Me.fraAssignOfficers.ResumeLayout(False)
        Me.gbSelectOfficer.ResumeLayout(False)
        Me.gbAssignOfficers.ResumeLayout(False)
        Me.fraAssignWatches.ResumeLayout(False)
        Me.gbUnAssignWatch.ResumeLayout(False)
        Me.gbRepair.ResumeLayout(False)
        Me.gbRepair.PerformLayout()
        Me.gbInitializeWatch.ResumeLayout(False)
        Me.gbInitializeWatch.PerformLayout()
        Me.gbAssignSubject.ResumeLayout(False)
        Me.fraUploadWatch.ResumeLayout(False)
        Me.fraUploadWatch.PerformLayout()
        Me.fraSTHome.ResumeLayout(False)
        Me.gbModifySTHome.ResumeLayout(False)
        Me.gbModifySTHome.PerformLayout()
        Me.gbSTHomeAssign.ResumeLayout(False)
        Me.gbSTHomeAssign.PerformLayout()
        Me.gbSTHomeDeAssign.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
