' Dialog for adding a monitored subject, or editing one, and sending it to a remote service. The
' caller must set frmParent, and bModify if editing, before showing the form, because Load reads
' the parent's datasets, menu and delimiter. Load fills the classification combos and prefills the
' fields from the shared Current* globals. The email buttons edit the shared CurrentEmail list.
' Submit validates the input, copies the form into the Current* globals, then calls either the add
' or the modify service, and reports the outcome through DialogResult.
Option Compare Text
Option Strict On
Option Explicit On 

Imports System.Web.Services.Protocols
Imports System.Globalization

Public Class AddSubject

    ''' <summary>
    ''' Owning uploader form; its datasets, delimiter, no-email menu item and default-email checkbox
    ''' are read and written here.
    ''' </summary>
    Public frmParent As STUploader
    ''' <summary>
    ''' True to edit the subject already held in the Current* globals; false to create a new one.
    ''' </summary>
    Public bModify As Boolean = False
    Private Sub AddSubject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblSubject.Text = CurrentSubject
        Try
            Application.DoEvents()
            ' A service failure is only reported; the form still opens, using whatever the parent
            ' datasets already hold.
            Services.GetJobClassifications(KV_USER, KV_PWD, frmParent.dsClass)
            Services.GetClassifications(KV_USER, KV_PWD, frmParent.dsClass2)
        Catch Excpt As Exception
            MsgBox("Failure connecting to monitoring.example site." & vbCrLf & Excpt.Message, MsgBoxStyle.OkOnly, "Connection Error")
        End Try
        If Not frmParent.dsClass Is Nothing Then
            cbAddClass.DataSource = frmParent.dsClass.Tables(0)
            cbAddClass.DisplayMember = "Description"
            cbAddClass.SelectedIndex = 0
        End If
        cbAddClass2.Enabled = False
        If Not (frmParent.dsClass2 Is Nothing) Then

            Dim row As DataRow
            ' Inserts a blank row with ID 0 at position 0, so the secondary classification can be
            ' left unset.
            row = frmParent.dsClass2.Tables(0).NewRow
            row("nClassificationID") = 0
            row("Description") = ""
            frmParent.dsClass2.Tables(0).Rows.InsertAt(row, 0)

            cbAddClass2.DataSource = frmParent.dsClass2.Tables(0)
            cbAddClass2.DisplayMember = "Description"
            cbAddClass2.SelectedIndex = 0
            ' The combo is enabled only when there is at least one real classification besides the
            ' blank row.
            If frmParent.dsClass2.Tables(0).Rows.Count > 1 Then
                cbAddClass2.Enabled = True
            End If

        End If
        bGotOptions = False
        If bModify Then
            tbAddFirstName.Text = CurrentFirstname
            tbAddLastname.Text = CurrentLastname
            tbAddInputEmail.Text = ""

            Dim strTemp() As String = CurrentUserEmail.Split(frmParent.delim)
            Dim mem As String
            CurrentEmail.Clear()
            For Each mem In strTemp
                If mem.Trim.Length > 0 Then
                    CurrentEmail.Add(mem.Trim)
                End If
            Next
            chkDefaultEmail.Checked = CurrentDefaultEmail
            lbAddEmail.DataSource = Nothing
            lbAddEmail.DataSource = CurrentEmail

            tbAddDOB.Text = CurrentDOBStr
            ' Selects by treating the job classification ID as the row position plus one, so ID 3
            ' selects row 2.
            cbAddClass.SelectedIndex = CurrentJobClassification - 1
            If cbAddClass2.Enabled = True Then
                ' With the blank row at position 0, the classification ID is used directly as the
                ' row position.
                cbAddClass2.SelectedIndex = CurrentClassification
            End If
            AddSchedule.SelectedIndex = CurrentSchedule
            btnAddSubject.Text = "Modify Subject"
        Else
            tbAddFirstName.Text = ""
            tbAddLastname.Text = ""
            tbAddInputEmail.Text = ""
            lbAddEmail.DataSource = Nothing
            CurrentEmail.Clear()
            ' New subjects default to the default-email flag unless the parent's no-email menu
            ' item is checked.
            CurrentDefaultEmail = Not frmParent.mnuNoEmail.Checked
            frmParent.chkAddDefaultEmail.Checked = CurrentDefaultEmail
            lbAddEmail.DataSource = CurrentEmail
            tbAddDOB.Text = ""
            AddSchedule.SelectedIndex = 0
            btnAddSubject.Text = "Add Subject"

        End If
        ' Centres horizontally over the parent and aligns the tops; a parent at Left 100, Width
        ' 800 with this form 400 wide gives Left 300.
        Me.Left = frmParent.Left + CInt((frmParent.Width - Me.Width) / 2)
        Me.Top = frmParent.Top

    End Sub

    Private Sub btnAddAddEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAddEmail.Click
        If tbAddInputEmail.Text.Trim.Length > 0 Then
            Dim strEmail As String = tbAddInputEmail.Text.Trim
            ' Only checks that both "@" and "." appear somewhere in the text; duplicates found by
            ' FindEmail are silently ignored.
            If InStr(tbAddInputEmail.Text, "@") <> 0 And InStr(tbAddInputEmail.Text, ".") <> 0 Then
                If Not FindEmail(CurrentEmail, strEmail) Then
                    CurrentEmail.Add(String.Copy(strEmail))
                    ' Clearing the DataSource before rebinding the same list makes the list box
                    ' show the changed contents.
                    lbAddEmail.DataSource = Nothing
                    lbAddEmail.DataSource = CurrentEmail
                End If
            Else
                MsgBox("Invalid email address.", MsgBoxStyle.OkOnly, "Email Address Error")
                tbAddInputEmail.Text = ""
                Exit Sub

            End If
        End If
        tbAddInputEmail.Text = ""
    End Sub

    Private Sub btnAddRemoveEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRemoveEmail.Click
        Dim i As Integer = lbAddEmail.SelectedIndex
        If i < 0 Then
            Exit Sub
        End If
        CurrentEmail.RemoveAt(i)
        lbAddEmail.DataSource = Nothing
        lbAddEmail.DataSource = CurrentEmail
        ' Removing the last address forces the default-email flag on, unless email is switched off
        ' in the parent menu.
        If CurrentEmail.Count = 0 And Not (frmParent.mnuNoEmail.Checked) Then
            frmParent.chkAddDefaultEmail.Checked = True
        End If
    End Sub

    Private Sub btnAddCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnAddSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSubject.Click
        Dim strEmail As String
        Dim mem As String
        If tbAddFirstName.Text.Trim.Length = 0 Then
            MsgBox("Please enter a first name.", MsgBoxStyle.OkOnly, "First Name Required")
            Exit Sub
        End If
        If tbAddLastName.Text.Trim.Length = 0 Then
            MsgBox("Please enter a last name.", MsgBoxStyle.OkOnly, "Last Name Required")
            Exit Sub
        End If
        Try
            Try
                ' Parsing an empty or invalid entry throws; the catch treats empty as "no DOB" and
                ' anything else as an error.
                CurrentDOB = Date.Parse(tbAddDOB.Text, culture, DateTimeStyles.NoCurrentDateDefault)
                ' The date must be more than a day before now, so today or a future date is
                ' rejected.
                If CurrentDOB.AddDays(1) > Now Then
                    MsgBox("Please enter a valid date of birth.", MsgBoxStyle.OkOnly, "DOB Invalid")
                    Exit Sub
                End If
            Catch
                If tbAddDOB.Text.Trim.Length > 0 Then
                    MsgBox("Please enter a valid date of birth.", MsgBoxStyle.OkOnly, "DOB Invalid")
                    Exit Sub
                End If
                ' With no DOB given, the current time is stored instead.
                CurrentDOB = Now
            End Try
            ' IDs and descriptions are read from the dataset row at the combo's selected position.
            CurrentJobClassification = CInt(frmParent.dsClass.Tables(0).Rows(cbAddClass.SelectedIndex).Item("nJobClassificationID"))
            CurrentJobClassificationText = CStr(frmParent.dsClass.Tables(0).Rows(cbAddClass.SelectedIndex).Item("Description"))
            If cbAddClass2.Enabled Then
                CurrentClassification = CInt(frmParent.dsClass2.Tables(0).Rows(cbAddClass2.SelectedIndex).Item("nClassificationID"))
                CurrentClassificationText = CStr(frmParent.dsClass2.Tables(0).Rows(cbAddClass2.SelectedIndex).Item("Description"))
            Else
                CurrentClassification = 0
                CurrentClassificationText = ""
            End If

            strEmail = ""

            For Each mem In CurrentEmail
                strEmail = strEmail & mem.Trim & ";"
            Next
            strEmail = strEmail.TrimEnd(frmParent.delim)

            ' A subject with no addresses falls back to the default email, unless email is
            ' disabled.
            If strEmail.Length = 0 And Not (frmParent.mnuNoEmail.Checked) Then
                frmParent.chkAddDefaultEmail.Checked = True
            End If
            CurrentDefaultEmail = frmParent.chkAddDefaultEmail.Checked
            CurrentFirstname = tbAddFirstName.Text.Trim
            CurrentLastname = tbAddLastName.Text.Trim
            CurrentSubject = lblSubject.Text.Trim
            CurrentSchedule = AddSchedule.SelectedIndex
            CurrentScheduleText = CStr(AddSchedule.SelectedItem)

            ' Runs before either service call, both of which pass CurrentUTCOffset.
            UTCUpdate()
            If bModify Then
                Application.DoEvents()
                If Not Services.ModifySTSubject2(KV_USER, KV_PWD, CurrentSubjectID, CurrentUTCOffset, CurrentFirstname, CurrentLastName, strEmail, CurrentDefaultEmail, CurrentSchedule, CurrentSubject, DateTime.SpecifyKind(CurrentDOB, DateTimeKind.Local), CurrentJobClassification, CurrentClassification, True) Then
                    MsgBox("Cannot modify subject.", MsgBoxStyle.OkOnly, "Error Modifying Subject")
                    Me.DialogResult = DialogResult.Cancel
                    Exit Sub
                End If
            Else
                Application.DoEvents()
                CurrentSubjectID = Services.AddNewST2(KV_USER, KV_PWD, CurrentSubject, CurrentFirstname, CurrentLastname, CurrentUTCOffset, CurrentSchedule, strEmail, CurrentDefaultEmail, DateTime.SpecifyKind(CurrentDOB, DateTimeKind.Local), CurrentJobClassification, CurrentClassification, False)
                ' A returned ID of 0 is thrown to the outer catch, which clears the subject
                ' globals; -1 means the ID is already taken.
                If CurrentSubjectID = 0 Then
                    Throw New System.Exception("Cannot create subject")
                ElseIf CurrentSubjectID = -1 Then
                    MsgBox("Subject ID already exists. Cannot convert Watch.", MsgBoxStyle.OkOnly, "Subject ID Exists")
                    Me.DialogResult = DialogResult.Cancel
                    Exit Sub

                End If
            End If
            ' The monitoring options are sent only when bGotOptions is set; Load clears it, and it
            ' is cleared again after sending.
            If bGotOptions = True Then
                Services.Update2HrBACOption(KV_USER, KV_PWD, CurrentSubjectID, 2, Current2Hr)
                Services.UpdateBACEmailOption(KV_USER, KV_PWD, CurrentSubjectID, 2, CurrentBACEmail)
                bGotOptions = False
            End If
            Me.DialogResult = DialogResult.OK
        Catch exc As System.Exception
            ' On any failure the subject globals are reset, so the caller does not act on a partly
            ' filled subject.
            CurrentFirstname = ""
            CurrentLastname = ""
            CurrentSubjectID = 0
            CurrentSubject = ""
            CurrentEmail.Clear()
            CurrentDefaultEmail = True
            MsgBox("Failure connecting to monitoring.example site." & vbCrLf & exc.Message, MsgBoxStyle.OkOnly, "Connection Error")
            Me.DialogResult = DialogResult.Cancel
        End Try
    End Sub

    ''' <summary>
    ''' Opens the options dialog with type 2, passing the real subject ID only when editing, since a
    ''' new subject has none yet. Its values are copied back however that dialog closes.
    ''' </summary>
    Private Sub btnMBOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMBOptions.Click
        Dim frmMB As New MBOptions
        frmMB.nTypeID = 2
        If bModify = True Then
            frmMB.nSubjectID = CurrentSubjectID
        Else
            frmMB.nSubjectID = 0

        End If
        frmMB.ShowDialog()
        Current2Hr = frmMB.n2hr
        CurrentBACEmail = frmMB.nBACEmail
        CurrentMissedEmail = frmMB.nMissedEmail


    End Sub


End Class
