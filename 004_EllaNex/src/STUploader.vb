Option Strict Off
Option Explicit On 

Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Collections
Imports Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.Security
Imports System.Net.Mail
Imports System.Threading
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports AxSHDocVw
Imports mshtml
Imports System.Text.ASCIIEncoding
Imports STWirelessCommunicate

Partial Public Class STUploader
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Option Strict is Off in this file, so narrowing conversions and late-bound calls on Object
    ''' compile and fail only at run time; a type mismatch on any field below shows up when the form
    ''' runs, not when it builds. IsValidated starts False, and ReadWatch and watchinfo start as
    ''' Nothing until assigned.
    ''' </summary>
    Public IsValidated As Boolean
    '*********************************************************************************************************************************************************************
    '                                                                                                                    
    '                                             Home Base for STUploader
    '
    'This is the Home Base for the Upload software.  It is the central program to process, upload, repair watches.
    '                                                                                                                      
    '*********************************************************************************************************************************************************************


#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents, so Handles clauses bind to the field rather than
    ''' to one object. Assigning a new control to a field moves its handlers to that control, and
    ''' assigning Nothing detaches them. Removing or renaming a field breaks, at compile time, the
    ''' Handles clauses that name it. Numbered names such as Label1 to Label97 or MenuItem1 to
    ''' MenuItem17 say nothing about the control, so find them by their text or place on the form.
    ''' </summary>
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Clicking a MenuItem does not flip its Checked property by itself, so any check mark on this
    ''' item, or on mnuNoEmail and the other option items, is there only because code set Checked.
    ''' </summary>
    Friend WithEvents mnuAutoUpload As System.Windows.Forms.MenuItem
    Friend WithEvents mnuComPort As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSubject As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddNewSubject As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddPPSubject As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuModifySubject As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchSubject As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUpload As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFromFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWatches As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAssignWatch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuScrollKey As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNoEmail As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUser As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDirectory As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMode As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHolidays As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchSubjectID As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOfficers As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddOfficer As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAssignments As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBattery As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReports As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGetReports As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUAResults As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu appears on the form only after it is assigned to the form's Menu property. The
    ''' order of its MenuItems collection, not the order of these fields, sets the order across the
    ''' menu bar.
    ''' </summary>
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSecurity As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a folder. After Cancel,
    ''' SelectedPath keeps whatever it held before, so test the result rather than the path.
    ''' </summary>
    Friend WithEvents dlgDirectory As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' There is one menu item for each serial port name from COM1 to COM16. mnuCom2 is declared
    ''' last, and the order of these fields has no effect on the order the items appear in the menu.
    ''' </summary>
    Friend WithEvents mnuCom1 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Each port item is its own field with its own Click event. A handler serving several of them
    ''' must be wired to each one, by Handles or AddHandler, and can tell them apart through its
    ''' sender argument.
    ''' </summary>
    Friend WithEvents mnuCom3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom11 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom12 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom15 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom16 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCom2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUAMissed As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUAFirst As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Setting a GroupBox's Visible or Enabled to False hides or disables every control inside it.
    ''' The children's own settings come back when the group is turned on again, though while it is
    ''' off their Visible or Enabled reads False.
    ''' </summary>
    Friend WithEvents fraEditHoliday As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Type is a reserved word in Visual Basic, so this control's name must stay in brackets
    ''' wherever it is written bare; after a dot, as in Me.Type, it needs none. Renaming it breaks
    ''' every Handles clause that names it.
    ''' </summary>
    Friend WithEvents [Type] As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlVersion As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A PictureBox does not dispose the Image it shows when a new one is assigned, so replacing
    ''' Image leaves the old bitmap to be disposed separately.
    ''' </summary>
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents fraHoliday As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddHoliday As System.Windows.Forms.Button
    Friend WithEvents btnEditHoliday As System.Windows.Forms.Button
    Friend WithEvents btnRemoveHoliday As System.Windows.Forms.Button
    Friend WithEvents TypeMonthDay As System.Windows.Forms.GroupBox
    Friend WithEvents TypePreset As System.Windows.Forms.GroupBox
    Friend WithEvents TypeMonthOrdinalWeekday As System.Windows.Forms.GroupBox
    Friend WithEvents btnDoneHolidays As System.Windows.Forms.Button
    Friend WithEvents btnCancelHolidays As System.Windows.Forms.Button
    Friend WithEvents btnOKHolidays As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedItems is empty, not Nothing, when no row is chosen, so reading SelectedItems(0)
    ''' without checking Count throws ArgumentOutOfRangeException. In Details view SubItems(0) is
    ''' the item's own Text, so the first extra column is SubItems(1).
    ''' </summary>
    Friend WithEvents lstholidays As System.Windows.Forms.ListView
    Friend WithEvents lstPresets As System.Windows.Forms.ListView
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code sets it, so its handler
    ''' also runs while setup code is assigning Checked.
    ''' </summary>
    Friend WithEvents chkFix As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DescriptionOrdinal As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Description As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Value is a Decimal. Assigning one outside Minimum to Maximum in code throws
    ''' ArgumentOutOfRangeException instead of clamping. Read into an Integer, it narrows silently
    ''' with banker's rounding, so 2.5 becomes 2.
    ''' </summary>
    Friend WithEvents SelectDay As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' SelectedIndex is -1 until an item is chosen, and it is also -1 when the typed text matches
    ''' no item while ReadOnly is False. Check it before using it as an index. Indexes count from 0,
    ''' so the third item gives 2.
    ''' </summary>
    Friend WithEvents SelectMonth As System.Windows.Forms.DomainUpDown
    Friend WithEvents SelectWeekDay As System.Windows.Forms.DomainUpDown
    Friend WithEvents SelectOrdinal As System.Windows.Forms.DomainUpDown
    Friend WithEvents SelectMonthOrdinal As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents AddSTAlternateEmails As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents fraAddPPSubject As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text returns an empty string, never Nothing, when the box is blank, so it can be
    ''' trimmed or measured without a null check.
    ''' </summary>
    Friend WithEvents tbAddInputEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnAddRemoveEmail As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 when nothing is chosen, and Items.RemoveAt(-1) throws. Removing an item
    ''' shifts the index of every item after it down by one.
    ''' </summary>
    Friend WithEvents lbAddEmail As System.Windows.Forms.ListBox
    ''' <summary>
    ''' The date entered here is plain text until converted. With Option Strict Off a Date
    ''' conversion uses the current culture, so the same digits can give different days on
    ''' differently set machines, and text that is not a date throws InvalidCastException.
    ''' </summary>
    Friend WithEvents tbAddDOB As System.Windows.Forms.TextBox
    Friend WithEvents tbAddSubject As System.Windows.Forms.TextBox
    Friend WithEvents tbAddLastName As System.Windows.Forms.TextBox
    Friend WithEvents tbAddFirstName As System.Windows.Forms.TextBox
    Friend WithEvents btnAddSubject As System.Windows.Forms.Button
    Friend WithEvents chkAddDefaultEmail As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' When a ComboBox has a DataSource, SelectedValue comes from the ValueMember column and is
    ''' Nothing while no row is selected. SelectedIndexChanged also fires while the DataSource is
    ''' being assigned, before the user picks anything.
    ''' </summary>
    Friend WithEvents cbAddPPClass2 As System.Windows.Forms.ComboBox
    Friend WithEvents tbAddPPDOB As System.Windows.Forms.TextBox
    Friend WithEvents cbAddPPClass As System.Windows.Forms.ComboBox
    Friend WithEvents tbAddPPLastName As System.Windows.Forms.TextBox
    Friend WithEvents tbAddPPFirstName As System.Windows.Forms.TextBox
    Friend WithEvents btnAddAddEmail As System.Windows.Forms.Button
    Friend WithEvents chkAddPPDefaultEmail As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddPPSubject As System.Windows.Forms.Button
    Friend WithEvents tbAddPPInputEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnAddPPRemoveEmail As System.Windows.Forms.Button
    Friend WithEvents btnAddPPAddEmail As System.Windows.Forms.Button
    Friend WithEvents lbAddPPEmail As System.Windows.Forms.ListBox
    Friend WithEvents btnAddPPCancel As System.Windows.Forms.Button
    Friend WithEvents AddPPSTAlternateEmails As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Items holds objects, and Text shows the chosen one through ToString. When ReadOnly is False
    ''' the user can type text that is none of the items, so Text alone does not prove a valid
    ''' choice.
    ''' </summary>
    Friend WithEvents AddPPSchedule As System.Windows.Forms.DomainUpDown
    Friend WithEvents btnPPNext As System.Windows.Forms.Button
    Friend WithEvents btnPPEnd As System.Windows.Forms.Button
    Friend WithEvents btnPPPrevious As System.Windows.Forms.Button
    Friend WithEvents btnPPFirst As System.Windows.Forms.Button
    Friend WithEvents lblAddPPSubject As System.Windows.Forms.Label
    Friend WithEvents fraAddSubject As System.Windows.Forms.GroupBox
    Friend WithEvents cbAddClass As System.Windows.Forms.ComboBox
    Friend WithEvents AddSchedule As System.Windows.Forms.DomainUpDown
    Friend WithEvents cbAddClass2 As System.Windows.Forms.ComboBox
    Friend WithEvents fraModifySubject As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tbModLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblAssignLife As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength, 32767 by default, limits only what the user types. Text assigned in code is not
    ''' cut to it.
    ''' </summary>
    Friend WithEvents tbInfo As System.Windows.Forms.TextBox
    Friend WithEvents fraUploadWatch As System.Windows.Forms.GroupBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents lblUploadSchedule As System.Windows.Forms.Label
    Friend WithEvents lblUploadLastName As System.Windows.Forms.Label
    Friend WithEvents lblUploadFirstName As System.Windows.Forms.Label
    Friend WithEvents lblUploadSubject As System.Windows.Forms.Label
    Friend WithEvents lblUploadLastUpload As System.Windows.Forms.Label
    Friend WithEvents lblUploadStartDate As System.Windows.Forms.Label
    ''' <summary>
    ''' Because this control is a TextBox it can scroll. AppendText adds to the end and scrolls
    ''' there, while assigning Text replaces everything and moves the caret back to the start.
    ''' </summary>
    Friend WithEvents lblUploadWatchProgress As System.Windows.Forms.TextBox
    Friend WithEvents lblUploadLife As System.Windows.Forms.Label
    Friend WithEvents lblUploadBattery As System.Windows.Forms.Label
    Friend WithEvents lblUploadStartTime As System.Windows.Forms.Label
    Friend WithEvents lblUploadRecorded As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents lblUploadUnitID As System.Windows.Forms.Label
    ''' <summary>
    ''' After Cancel, FileName keeps its previous value, so the returned DialogResult, not FileName,
    ''' shows whether a file was chosen. With Multiselect on, the full list is in FileNames.
    ''' </summary>
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Click is raised on the UI thread through the message loop. Any long task running on that
    ''' same thread holds the click back until the task ends.
    ''' </summary>
    Friend WithEvents btnUploadCancel As System.Windows.Forms.Button
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents fraAssignOfficers As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddNewCancel As System.Windows.Forms.Button
    Friend WithEvents fraSTHome As System.Windows.Forms.GroupBox
    Friend WithEvents gbSTHomeDeAssign As System.Windows.Forms.GroupBox
    Friend WithEvents btnSTHomeDeAssingDone As System.Windows.Forms.Button
    Friend WithEvents btnSTHomeDeAssign As System.Windows.Forms.Button
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents btnSTHomeAssign As System.Windows.Forms.Button
    Friend WithEvents gbSTHomeAssign As System.Windows.Forms.GroupBox
    Friend WithEvents btnSTHomeAssignDone As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents dudAssignSTHomeTime As System.Windows.Forms.DomainUpDown
    ''' <summary>
    ''' With CheckBoxes on, CheckedItems and SelectedItems are separate collections. A ticked row
    ''' need not be selected, and a selected row need not be ticked.
    ''' </summary>
    Friend WithEvents lstSTHomeAssign As System.Windows.Forms.ListView
    Friend WithEvents lstAssignSTHomeSubjects As System.Windows.Forms.ListView
    Friend WithEvents mnuSTHomeAssign As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSTHomeDeAssign As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRepSchedule As System.Windows.Forms.MenuItem
    Friend WithEvents lstSTHomeDeAssign As System.Windows.Forms.ListView
    Friend WithEvents btnModifySubjectDone As System.Windows.Forms.Button
    Friend WithEvents mnuEnableDisplay As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnablePrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintFails As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintPassed As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearReport As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so ticks never
    ''' overlap each other or another handler, and a slow Tick freezes the form while it runs.
    ''' Interval is in milliseconds, and ticking stops only on Stop or Enabled = False.
    ''' </summary>
    Friend WithEvents tmrClear As System.Windows.Forms.Timer
    ''' <summary>
    ''' The first Tick comes one Interval after the timer is enabled, not at once. With an Interval
    ''' of 100, it arrives about 100 milliseconds later.
    ''' </summary>
    Friend WithEvents tmrLoading As System.Windows.Forms.Timer
    Friend WithEvents tbModSubject As System.Windows.Forms.TextBox
    Friend WithEvents mnuForceSTHomeUA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSTHomeWindow As System.Windows.Forms.MenuItem
    Friend WithEvents gbModifySTHome As System.Windows.Forms.GroupBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents btnModifySTHomeModify As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents btnModifySTHomdDone As System.Windows.Forms.Button
    Friend WithEvents dudModifySTHomeSchedule As System.Windows.Forms.DomainUpDown
    Friend WithEvents dudModifySTHomeTime As System.Windows.Forms.DomainUpDown
    Friend WithEvents mnuModifySTHome As System.Windows.Forms.MenuItem
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents gbInitializeWatch As System.Windows.Forms.GroupBox
    Friend WithEvents lstModifySTHome As System.Windows.Forms.ListView
    Friend WithEvents btnModAssignOfficer As System.Windows.Forms.Button
    Friend WithEvents btnAddAssignOfficer As System.Windows.Forms.Button
    Friend WithEvents btnAddPPAssignOfficer As System.Windows.Forms.Button
    Friend WithEvents mnuRepair As System.Windows.Forms.MenuItem
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents btnRepairCancel As System.Windows.Forms.Button
    Friend WithEvents btnRepairAssignment As System.Windows.Forms.Button
    ''' <summary>
    ''' Items.Clear removes the rows but keeps the columns. In Details view a SubItem shows only if
    ''' a column exists for its position.
    ''' </summary>
    Friend WithEvents lvDeleted As System.Windows.Forms.ListView
    Friend WithEvents tbRepairProgress As System.Windows.Forms.TextBox
    Friend WithEvents gbRepair As System.Windows.Forms.GroupBox
    Friend WithEvents fraAddOfficer As System.Windows.Forms.GroupBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents dudWatchType As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents lblWatchType As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioCheck only draws the check as a dot. It does not uncheck sibling items, so keeping
    ''' exactly one item of a group checked is up to code.
    ''' </summary>
    Friend WithEvents mnuBatActiWatch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBatLogger As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewActiWatch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewSpectrum As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewLogger As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFrom As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFromActiWatch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFromSpectrum As System.Windows.Forms.MenuItem
    Friend WithEvents btnModIntake As System.Windows.Forms.Button
    Friend WithEvents btnPPIntake As System.Windows.Forms.Button
    Friend WithEvents btnNewIntake As System.Windows.Forms.Button
    Friend WithEvents mnuPrintcOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCreateCOC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLabelPrinter As System.Windows.Forms.MenuItem
    Friend WithEvents btnAddLifeStyle As System.Windows.Forms.Button
    Friend WithEvents btnPPLifeStyle As System.Windows.Forms.Button
    Friend WithEvents btnModLifeStyle As System.Windows.Forms.Button
    ''' <summary>
    ''' When ThreeState is on, Checked is True for both the Checked and Indeterminate states, so
    ''' code that must tell them apart has to read CheckState.
    ''' </summary>
    Friend WithEvents chkSTHome As System.Windows.Forms.CheckBox
    Friend WithEvents chkBreathalyzer As System.Windows.Forms.CheckBox
    Friend WithEvents chkModSTHome As System.Windows.Forms.CheckBox
    Friend WithEvents chkModBreathalyzer As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CheckBoxes in one GroupBox stay independent. Unlike RadioButtons, grouping does not make
    ''' them exclusive, so any mix of the three enrollment boxes can be checked.
    ''' </summary>
    Friend WithEvents gbAddPPEnrollment As System.Windows.Forms.GroupBox
    Friend WithEvents chkAddPPImage As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddPPVoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddPPFinger As System.Windows.Forms.CheckBox
    Friend WithEvents gbModEnrollment As System.Windows.Forms.GroupBox
    Friend WithEvents chkModImage As System.Windows.Forms.CheckBox
    Friend WithEvents chkModVoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkModFinger As System.Windows.Forms.CheckBox
    Friend WithEvents gbEnrollment As System.Windows.Forms.GroupBox
    Friend WithEvents chkAddImage As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddVoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddFinger As System.Windows.Forms.CheckBox
    Friend WithEvents btnNewMBOptions As System.Windows.Forms.Button
    Friend WithEvents btnPPMBOptions As System.Windows.Forms.Button
    Friend WithEvents btnModMBOptions As System.Windows.Forms.Button
    Friend WithEvents mnuMBOptions As System.Windows.Forms.MenuItem
    Friend WithEvents btnOfficerMBOptions As System.Windows.Forms.Button
    Friend WithEvents gbUnAssignWatch As System.Windows.Forms.GroupBox
    Friend WithEvents btnUnAssignWatchDone As System.Windows.Forms.Button
    Friend WithEvents btnUnAssignWatch As System.Windows.Forms.Button
    Friend WithEvents Label83 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListView's MultiSelect is True unless changed, so SelectedItems can hold several rows and
    ''' one pass may need to handle each of them.
    ''' </summary>
    Friend WithEvents lstUnAssignWatch As System.Windows.Forms.ListView
    Friend WithEvents mnuUnAssignWatch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMBNoSched As System.Windows.Forms.MenuItem
    Friend WithEvents mnuActivations As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAssoc As System.Windows.Forms.MenuItem
    Friend WithEvents chkModSilent As System.Windows.Forms.CheckBox
    Friend WithEvents chkSilentTest As System.Windows.Forms.CheckBox
    Friend WithEvents mnuFromAX3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewAX3 As System.Windows.Forms.MenuItem
    Friend WithEvents btnPPKiosk As System.Windows.Forms.Button
    Friend WithEvents btnModKiosk As System.Windows.Forms.Button
    Friend WithEvents btnAddKiosk As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting Enabled to False grays a MenuItem and stops its Click from being raised. Visible =
    ''' False removes it from the menu altogether.
    ''' </summary>
    Friend WithEvents mnuFromLogger As System.Windows.Forms.MenuItem
#End Region

#Region "Component/Objects/Dim/Varbiles needed to run STUploader"

    ''' <summary>
    ''' A CurrencyManager keeps one Position shared by every control bound to the same data source
    ''' and member, so moving it moves all of those controls to the same row together. Position is
    ''' -1 while the bound list is empty, so check it before using it as a row index.
    ''' </summary>
    Dim cmAddPPBindingManager As CurrencyManager
    ''' <summary>
    ''' A CurrencyManager comes from the form's BindingContext for one pair of data source and
    ''' member, and a different pair gives a different manager. Setting Position clamps it to 0
    ''' through Count - 1, so stepping past either end leaves the current row unchanged rather than
    ''' throwing.
    ''' </summary>
    Dim cmModBindingManager As CurrencyManager
    ''' <summary>
    ''' subjects is Nothing until it is filled, so reading its Tables before that throws
    ''' NullReferenceException.
    ''' </summary>
    Dim subjects As DataSet
    ''' <summary>
    ''' Both flags hold 0 until the first assignment, so 0 is their value when the form first opens.
    ''' </summary>
    Dim flagNewAddMod As Integer
    Dim flagModType As Integer

    ''' <summary>
    ''' An Integer holds up to 2,147,483,647, and VB checks integer arithmetic for overflow by
    ''' default. Adding past that limit throws OverflowException instead of wrapping to a negative
    ''' number.
    ''' </summary>
    Dim DataCount As Integer
    Dim DataLifeCount As Integer
    Dim DataTempCount As Integer

    ''' <summary>
    ''' Like every Boolean field here, it is False until set, so any test of it before the first
    ''' assignment reads False.
    ''' </summary>
    Dim bClearOfficerList As Boolean
    ''' <summary>
    ''' The field holds Nothing until assigned, and calling a member on it before then throws
    ''' NullReferenceException. Because it is Private, only code in this class can set it.
    ''' </summary>
    Private frmAccess As Access

    Private frmUser As User
    ''' <summary>
    ''' Reading a Public DataSet field gives the caller the same instance this form holds, so rows
    ''' changed through it by another form are the rows this form sees.
    ''' </summary>
    Public dsClass As DataSet
    Public dsClass2 As DataSet

    'Holidays
    Private nHolidayID As Integer
    ''' <summary>
    ''' A field keeps its value between handler calls. A value set in one event is still there when
    ''' a later event reads it, until code resets it.
    ''' </summary>
    Private bAddFlag As Boolean

    'Variables
    Private frmabout As About
    Private frmshow As ShowSubject
    Private frmSearch As Search
    Private bAddEdit As Boolean
    ''' <summary>
    ''' The field starts at 0. With Option Strict Off, assigning a String such as "12" converts it
    ''' at run time, while one such as "abc" throws InvalidCastException.
    ''' </summary>
    Private nOfficerID As Integer
    ''' <summary>
    ''' A new DataSet has an empty Tables collection, so Tables(0) throws IndexOutOfRangeException
    ''' until a table has been added or filled.
    ''' </summary>
    Private dsData As DataSet
    ''' <summary>
    ''' A String field starts as Nothing. VB's = operator and Len treat Nothing like a zero-length
    ''' string, but calling an instance method such as Trim on it throws NullReferenceException.
    ''' </summary>
    Private email As String
    Private POID As String

    'Report 
    Public NowDate As System.DateTime
    Private frmreports As Reports
    ''' <summary>
    ''' As a Public field it can be read or replaced from outside this class. Replacing it here does
    ''' not change a reference another object copied earlier.
    ''' </summary>
    Public frmreporthtml As ReportHTML

    Private frmSelectModifyOfficer As SelectModifyOfficer
    ''' <summary>
    ''' Holding a reference in a field rather than a local keeps that object reachable for as long
    ''' as this form is, so it is not collected between uses.
    ''' </summary>
    Private frmPrintCOC As PrintCOC
#End Region

    ''' <summary>
    ''' Declare Ansi marshals lpHelpFile as an ANSI string, which is what the HtmlHelpA entry point
    ''' in hhctrl.ocx takes, so a help path with characters outside the system code page does not
    ''' reach the help viewer intact. In VB.NET Integer is 32 bits and Long is 64 bits, so each
    ''' argument's size in the native call is set by these declared types, and changing any of them
    ''' changes what the call passes. The declaration is Private, so only code in this class can
    ''' open the help file through it.
    ''' </summary>
    Private Declare Ansi Function HTMLHelp_BaseCall Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hWnd As IntPtr, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As IntPtr) As Long
End Class
