Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents tbModFirstName As System.Windows.Forms.TextBox
    Friend WithEvents tbModDOB As System.Windows.Forms.TextBox
    Friend WithEvents cbModClass2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbModClass As System.Windows.Forms.ComboBox
    Friend WithEvents chkModDefaultEmail As System.Windows.Forms.CheckBox
    Friend WithEvents tbModInputEmail As System.Windows.Forms.TextBox
    Friend WithEvents lbModEmail As System.Windows.Forms.ListBox
    Friend WithEvents btnModRemoveEmail As System.Windows.Forms.Button
    Friend WithEvents btnModAddEmail As System.Windows.Forms.Button
    Friend WithEvents btnModCancel As System.Windows.Forms.Button
    Friend WithEvents btnModNext As System.Windows.Forms.Button
    Friend WithEvents btnModEnd As System.Windows.Forms.Button
    Friend WithEvents btnModPrevious As System.Windows.Forms.Button
    Friend WithEvents btnModFirst As System.Windows.Forms.Button
    Friend WithEvents btnModDelete As System.Windows.Forms.Button
    Friend WithEvents btnModSubject As System.Windows.Forms.Button
    Friend WithEvents ModSchedule As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents tbAddEmailOfficer As System.Windows.Forms.TextBox
    Friend WithEvents tbAddEmpID As System.Windows.Forms.TextBox
    Friend WithEvents tbAddPOID As System.Windows.Forms.TextBox
    Friend WithEvents tbAddLastNameOfficer As System.Windows.Forms.TextBox
    Friend WithEvents tbAddFirstNameOfficer As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelOfficer As System.Windows.Forms.Button
    Friend WithEvents btnUpdateOfficer As System.Windows.Forms.Button
    Friend WithEvents btnDeleteOfficer As System.Windows.Forms.Button
    Friend WithEvents btnNewOfficer As System.Windows.Forms.Button
    Friend WithEvents lstAddOfficer As System.Windows.Forms.ListView
    Friend WithEvents gbAssignOfficers As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btnAssignOfficerCancel As System.Windows.Forms.Button
    Friend WithEvents lstAssignSubjects As System.Windows.Forms.ListView
    Friend WithEvents lstAssignments As System.Windows.Forms.ListView
    Friend WithEvents gbSelectOfficer As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents btnSelectOfficer As System.Windows.Forms.Button
    Friend WithEvents btnOfficerDone As System.Windows.Forms.Button
    Friend WithEvents LstSelectOfficer As System.Windows.Forms.ListView
    Friend WithEvents btnAssignOfficerDelete As System.Windows.Forms.Button
    Friend WithEvents btnAssignOfficerAccept As System.Windows.Forms.Button
    Friend WithEvents btnAssignOfficerUpdate As System.Windows.Forms.Button
    Friend WithEvents lblOfficerSelected As System.Windows.Forms.Label
    Friend WithEvents fraAssignWatches As System.Windows.Forms.GroupBox
    Friend WithEvents gbAssignSubject As System.Windows.Forms.GroupBox
    Friend WithEvents btnDoneSelectSubject As System.Windows.Forms.Button
    Friend WithEvents btnSelectSubject As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents btnInitCancel As System.Windows.Forms.Button
    Friend WithEvents btnInitialize As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblSchedule As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lblClass2 As System.Windows.Forms.Label
    Friend WithEvents lstAssignWatch As System.Windows.Forms.ListView
    Friend WithEvents tbAssignWatchProgress As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lbAssignUnitID As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents lblAssignBattery As System.Windows.Forms.Label
#End Region

End Class
