''' Form to create/modify medication info for the current subject.
Public Class Medications

    ''' <summary>
    ''' Medication catalogue filled by the service on first load and refreshed when a new medication
    ''' is added; column 0 of its first table feeds the combo box.
    ''' </summary>
    Private AllMeds As DataSet
    ''' <summary>
    ''' When True, the load step also pulls the subject's saved medication history into MedsList;
    ''' when False, MedsList starts empty.
    ''' </summary>
    Public bModify As Boolean = False

    Private Sub Medications_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default assignment window runs from today to one month ahead; btnAdd_Click resets to the
        ' same values after each add.
        dpStart.Value = Now.Date
        dpEnd.Value = Now.AddMonths(1).Date

        ' MedsList is not declared in this class; the form rebuilds it from scratch on every load
        ' and edits it in place.
        MedsList.Clear()
        lvMedAssign.Items.Clear()

        ' The catalogue is fetched only once per form instance, so reopening the same instance
        ' reuses the earlier list.
        If AllMeds Is Nothing Then
            Try
                If Not Services.GetAllMedications(KV_USER, KV_PWD, AllMeds) Then
                    MsgBox("Failure to retrieve Medications list.", MsgBoxStyle.OkOnly, "Error")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("Failure connecting to studyportal.example site." & vbNewLine & ex.Message, _
                       MsgBoxStyle.OkOnly, "Connection Error")
                Exit Sub
            End Try
        End If

        ' Not in the middle of reporting a new visit.
        If bModify Then
            Dim MedHistory As New DataSet
            Try
                If Not Services.GetMedHistory(KV_USER, KV_PWD, CurrentSubjectID, MedHistory) Then
                    MsgBox("Failure to retrieve Medication History.", MsgBoxStyle.OkOnly, "Error")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("Failure connecting to studyportal.example site." & vbNewLine & ex.Message, _
                       MsgBoxStyle.OkOnly, "Connection Error")
                Exit Sub

            End Try

            If MedHistory.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In MedHistory.Tables(0).Rows
                    ' Rows with any value in ddeleted were removed earlier and are skipped, so
                    ' only live assignments reach MedsList.
                    If IsDBNull(row.Item("ddeleted")) Then
                        Dim medstruct As New Meds
                        With medstruct
                            .dMedEnd = CDate(row.Item("dmedend"))
                            .dMedStart = CDate(row.Item("dmedstart"))
                            .dNotified = CDate(row.Item("dnotified"))
                            .nSubjMedsID = CInt(row.Item("nsubjmedsid"))
                            .txtMedName = CStr(row.Item("txtMedName")).Trim
                            .nMedID = CInt(row.Item("nMedID"))
                            .strPhone = CStr(row.Item("txtContactPhone"))
                            ' Loaded rows keep their nonzero nsubjmedsid, which btnDelete_Click
                            ' uses to tell saved rows from rows added in this session.
                            .bDeleted = False
                        End With

                        MedsList.Add(medstruct)
                    End If
                Next
            End If
        End If

        ' Binding shows txtMedName and makes SelectedValue the nmedid that btnAdd_Click stores in
        ' nMedID.
        cbAllMeds.DataSource = AllMeds.Tables(0)
        cbAllMeds.DisplayMember = "txtMedName"
        cbAllMeds.ValueMember = "nmedid"

        loadMeds()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        MedsList.Clear()
        ' Cancel empties MedsList and clears the update flag, so none of this session's edits are
        ' kept.
        bMedsUpdate = False
        Close()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Close()
    End Sub

    '' Clears the list of medications and loads them from the medslist
    Private Sub loadMeds()
        ' Clearing the selection leaves the combo box blank after every refresh, ready for the
        ' next pick.
        cbAllMeds.SelectedIndex = -1
        lvMedAssign.Items.Clear()

        Dim med As Meds
        Dim li As ListViewItem
        ' Headers are built only once, on the first refresh that has at least one medication to
        ' show.
        If MedsList.Count > 0 And lvMedAssign.Columns.Count = 0 Then
            lvMedAssign.Columns.Clear()
            Dim header As ColumnHeader
            header = New ColumnHeader : header.Text = "Medication" : header.Width = 200
            lvMedAssign.Columns.Add(header)
            header = New ColumnHeader : header.Text = "Start Date" : header.Width = 80
            lvMedAssign.Columns.Add(header)
            header = New ColumnHeader : header.Text = "End Date" : header.Width = 80
            lvMedAssign.Columns.Add(header)
            header = New ColumnHeader : header.Text = "Notification Date" : header.Width = 120
            lvMedAssign.Columns.Add(header)
            header = New ColumnHeader : header.Text = "Contact Phone" : header.Width = 100
            lvMedAssign.Columns.Add(header)
            ' The two zero-width columns hold the record IDs with each row without showing them.
            header = New ColumnHeader : header.Text = "nSubjMedID" : header.Width = 0
            lvMedAssign.Columns.Add(header)
            header = New ColumnHeader : header.Text = "nMedID" : header.Width = 0
            lvMedAssign.Columns.Add(header)
        End If

        For Each med In MedsList
            ' Rows flagged deleted stay in MedsList but are not displayed, so ListView positions
            ' and MedsList positions can differ; ConvertIndex maps between them.
            If Not med.bDeleted Then
                li = New ListViewItem
                li.Text = med.txtMedName.Trim
                li.SubItems.Add(med.dMedStart.ToString("MM/dd/yy"))
                li.SubItems.Add(med.dMedEnd.ToString("MM/dd/yy"))
                li.SubItems.Add(med.dNotified.ToString("MM/dd/yy hh:mmtt"))
                li.SubItems.Add(med.strPhone)
                li.SubItems.Add(med.nSubjMedsID.ToString)
                li.SubItems.Add(med.nMedID.ToString)
                lvMedAssign.Items.Add(li)
            End If
        Next
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lvMedAssign.SelectedIndices.Count > 0 Then
            ' The ListView index counts only visible rows, so it is converted to the matching
            ' MedsList position before indexing.
            Dim index As Integer = ConvertIndex(lvMedAssign.SelectedIndices(0))

            Dim med As Meds = CType(MedsList.Item(index), Meds)

            If MsgBox("Are you sure you want to delete " & med.txtMedName & "?", MsgBoxStyle.YesNo, "Deleting Medication") = MsgBoxResult.Yes Then
                ' An existing database item - mark it deleted for later db update
                If med.nSubjMedsID <> 0 Then
                    med.bDeleted = True
                    MedsList.Item(index) = med
                Else
                    MedsList.RemoveAt(index)
                End If
            End If
            loadMeds()
            bMedsUpdate = True
        Else
            MsgBox("No Medications selected", MsgBoxStyle.OkOnly, "No Selection")
            Exit Sub
        End If
    End Sub

    ''  Translates the Indices being returned by the listview to an actual row index in the MedsList
    '   Required since we mark some items deleted
    Private Function ConvertIndex(ByVal index As Integer) As Integer
        Dim meds As Meds
        Dim delcnt, raw As Integer
        raw = 0 : delcnt = 0
        For Each meds In MedsList
            If meds.bDeleted Then
                delcnt = delcnt + 1
            Else
                If raw - delcnt = index Then
                    Return raw
                End If
            End If
            raw = raw + 1
        Next
    End Function

    '' Add/Modify button has been clicked
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim med As New Meds
        If cbAllMeds.SelectedItem IsNot Nothing Then
            med.txtMedName = CStr(cbAllMeds.GetItemText(cbAllMeds.SelectedItem)).Trim
        End If
        ' Text is only set when an item is selected, so an empty selection leaves the name empty
        ' and stops here.
        If med.txtMedName = "" Then
            MsgBox("No Medication selected.", MsgBoxStyle.OkOnly, "Medication Error")
            Exit Sub
        End If
        med.nMedID = CInt(cbAllMeds.SelectedValue)
        med.dMedStart = dpStart.Value
        med.dMedEnd = dpEnd.Value
        med.dNotified = Now
        med.strPhone = txtContactPhone.Text.Trim
        ' Zero marks the assignment as new, not yet saved.
        med.nSubjMedsID = 0

        For Each listmed As Meds In MedsList
            ' Already assigned
            If listmed.nMedID = med.nMedID And Not listmed.bDeleted Then
                If MsgBox("Medication is already assigned. Do you want to modify the assignment?", MsgBoxStyle.YesNo, "Already Assigned") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    MedsList.RemoveAt(MedsList.IndexOf(listmed))
                    listmed.bDeleted = True
                    MedsList.Add(listmed)
                    ' Leaving the loop at once is required because MedsList was just changed while
                    ' it was being enumerated.
                    Exit For
                End If
            End If
        Next

        MedsList.Add(med)
        loadMeds()
        ' Setting bMedsUpdate tells code outside this form that MedsList has changes to save.
        bMedsUpdate = True

        ' Clear the form to add more
        dpStart.Value = Now.Date
        dpEnd.Value = Now.AddMonths(1).Date
    End Sub

    ''  Add a new medication to the list before assigning it
    Private Sub btnNewMed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewMed.Click
        ' A new name has to be typed, not picked, so an existing selection or blank text is
        ' refused.
        If cbAllMeds.SelectedIndex <> -1 OrElse cbAllMeds.Text.Trim = "" Then
            MsgBox("Enter a new medication name", MsgBoxStyle.OkOnly, "New Medication")
            cbAllMeds.SelectedIndex = -1
            Exit Sub
        End If

        Dim strMed As String
        strMed = cbAllMeds.Text.Trim

        Try
            ' would be nice to just check the lists but who knows when the server has updated/added meds. Just ask for the name and handle
            ' the error return.
            Dim index As Integer = cbAllMeds.FindStringExact(strMed)
            If index <> -1 Then
                MsgBox("Medication already in list.", MsgBoxStyle.OkOnly, "Medication Exists")
                cbAllMeds.Text = "" : cbAllMeds.SelectedIndex = index
                Exit Sub
            End If

            If Not Services.AddNewMedications(KV_USER, KV_PWD, strMed, AllMeds) Then
                MsgBox("Failure to add new Medication.", MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If

            ' The combo box is rebound to AllMeds, which the add call returns, so the new
            ' medication appears and can be selected by name below.
            cbAllMeds.DataSource = AllMeds.Tables(0)
            cbAllMeds.DisplayMember = "txtMedName"
            cbAllMeds.ValueMember = "nmedid"

            cbAllMeds.Text = ""
            cbAllMeds.SelectedIndex = cbAllMeds.FindStringExact(strMed)
            MsgBox("Medication Added", MsgBoxStyle.OkOnly, "New Medication")
        Catch ex As Exception
            MsgBox("Failure connecting to studyportal.example site." & vbNewLine & ex.Message, _
                   MsgBoxStyle.OkOnly, "Connection Error")
        End Try
    End Sub
End Class
