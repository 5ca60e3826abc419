' Fills list views with holiday rows from a DataSet, drives the holiday add, edit and remove
' panel, and loads subject records into the controls of the add and modify screens. Holiday lists
' keep raw row fields in hidden columns, and the edit handler reads them back by subitem position,
' so LoadHolidays fixes the layout the other handlers rely on. The subject screens share
' flagNewAddMod, which picks the mode (0 add, 1 PP add, 2 modify) in SetupControlBindings and in
' both e-mail handlers. They also share blockout, which makes those handlers do nothing while
' LoadAddPPSubject is still filling the screen. CurrentEmail is the single e-mail list behind
' whichever list box the current mode shows.
Imports System.Security
Imports System.Security.Cryptography
Imports System.Globalization
Imports System
Imports System.IO
Imports System.Data
Imports Reader
Imports SHDocVw
Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears and refills the list view from the first table of the DataSet, one item per row.
    ''' Columns are built only when the list has none yet and there are rows, so a list keeps the
    ''' layout from its first non-empty load. An empty table just leaves the list empty. Subitem
    ''' order is fixed: 0 Description, 1 the WhenHoliday text, 2 bWeekEndFix, 3 nType, 4 Month, 5
    ''' Day, 6 Weekday, 7 Ordinal, 8 nPreset, 9 nHolidayID.
    ''' </summary>
    Private Sub LoadHolidays(ByVal lst As ListView, ByVal ds As DataSet)
        Dim lvitem As ListViewItem
        Dim colHead As ColumnHeader
        Dim dr As DataRow

        lst.Items.Clear()
        'Build list of holidays
        If ds.Tables(0).Rows.Count > 0 And lst.Columns.Count = 0 Then
            lst.Columns.Clear()
            colHead = New ColumnHeader
            colHead.Text = "Description"
            colHead.Width = 195
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "When"
            colHead.Width = 200
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "bWeekEndFix"
            ' Zero-width columns are hidden from the user but still hold each row's raw values,
            ' which btnEditHoliday_Click reads back by index.
            colHead.Width = 0
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "nType"
            colHead.Width = 0
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "Month"
            colHead.Width = 0
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "Day"
            colHead.Width = 0
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "Weekday"
            colHead.Width = 0
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "Ordinal"
            colHead.Width = 0
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "nPreset"
            colHead.Width = 0
            lst.Columns.Add(colHead)

            colHead = New ColumnHeader
            colHead.Text = "nHolidayID"
            colHead.Width = 0
            lst.Columns.Add(colHead)
        End If
        ' Values are added in the same order as the columns above; changing this order breaks the
        ' index reads in btnEditHoliday_Click.
        For Each dr In ds.Tables(0).Rows
            lvitem = New ListViewItem
            lvitem.Text = CStr(dr("Description")).Trim
            lvitem.SubItems.Add(WhenHoliday(dr))
            lvitem.SubItems.Add(CStr(dr("bWeekEndFix")).Trim)
            lvitem.SubItems.Add(CStr(dr("ntype")).Trim)
            lvitem.SubItems.Add(CStr(dr("Month")).Trim)
            lvitem.SubItems.Add(CStr(dr("Day")).Trim)
            lvitem.SubItems.Add(CStr(dr("WeekDay")).Trim)
            lvitem.SubItems.Add(CStr(dr("Ordinal")).Trim)
            lvitem.SubItems.Add(CStr(dr("nPreset")).Trim)
            lvitem.SubItems.Add(CStr(dr("nholidayid")).Trim)
            lst.Items.Add(lvitem)
        Next
    End Sub

    ''' <summary>
    ''' Opens the edit panel in add mode with every input set to its first choice. The preset list
    ''' allows multiple selection here, unlike in edit mode.
    ''' </summary>
    Private Sub btnAddHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddHoliday.Click

        ' bAddFlag is True here and False in btnEditHoliday_Click, marking which handler opened
        ' the panel.
        bAddFlag = True
        fraEditHoliday.Visible = True
        fraEditHoliday.BringToFront()
        ' Index 0 is the preset choice; when the index changes, Type_SelectedItemChanged enables
        ' only the preset panel.
        Type.SelectedIndex = 0
        SelectMonth.SelectedIndex = 0
        SelectDay.Value = 1
        chkFix.Checked = False
        Description.Text = ""
        SelectMonthOrdinal.SelectedIndex = 0
        SelectWeekDay.SelectedIndex = 0
        SelectOrdinal.SelectedIndex = 0
        DescriptionOrdinal.Text = ""


        lstPresets.MultiSelect = True

        Try
            ' Presets are fetched from the service only when the cached dsPresets has no table or
            ' no rows; otherwise the cached set is reused and just reloaded into the list.
            If dsPresets.Tables.Count = 0 OrElse dsPresets.Tables(0).Rows.Count = 0 Then
                ' DoEvents lets the just-shown panel repaint before the blocking service call.
                Application.DoEvents()
                ' A False result only shows a message; the list is still loaded from whatever
                ' dsPresets holds.
                If Not Services.GetPresets(KV_USER, KV_PWD, dsPresets) Then
                    MsgBox("Error retrieving Holiday Preset information.", , "Error")
                End If
            End If
            LoadHolidays(lstPresets, dsPresets)
        Catch ex As Exception
            MsgBox("Cannot access the internet." & vbCrLf & "Cannot view Holiday presets." & vbCrLf & ex.Message, , "Error Updating")
        End Try

        ' Clears any selection so the add starts with no preset chosen.
        lstPresets.SelectedItems.Clear()
    End Sub

    ''' <summary>
    ''' Enables exactly one of the three input panels for the chosen holiday type: 0 preset, 1 month
    ''' and day, 2 month, ordinal and weekday. An index of -1 (no choice) disables all three, and
    ''' any other index leaves the panels as they were.
    ''' </summary>
    Private Sub Type_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Type.SelectedItemChanged
        Select Case Type.SelectedIndex
            Case -1
                TypePreset.Enabled = False
                TypeMonthDay.Enabled = False
                TypeMonthOrdinalWeekday.Enabled = False
            Case 0
                TypePreset.Enabled = True
                TypeMonthDay.Enabled = False
                TypeMonthOrdinalWeekday.Enabled = False
            Case 1
                TypePreset.Enabled = False
                TypeMonthDay.Enabled = True
                TypeMonthOrdinalWeekday.Enabled = False
            Case 2
                TypePreset.Enabled = False
                TypeMonthDay.Enabled = False
                TypeMonthOrdinalWeekday.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Opens the panel in edit mode for the first selected holiday and copies its hidden column
    ''' values into the inputs. Does nothing when no holiday is selected.
    ''' </summary>
    Private Sub btnEditHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditHoliday.Click
        Dim lvitem As ListViewItem
        Dim i As Integer

        If lstholidays.SelectedItems.Count = 0 Then Exit Sub

        lstPresets.SelectedItems.Clear()
        bAddFlag = False
        fraEditHoliday.Visible = True
        fraEditHoliday.BringToFront()
        ' Single selection, since an existing holiday maps to one preset.
        lstPresets.MultiSelect = False

        Try

            ' Unlike the add handler, this reloads the preset list only when presets had to be
            ' fetched; otherwise lstPresets keeps what an earlier load put there.
            If dsPresets.Tables.Count = 0 OrElse dsPresets.Tables(0).Rows.Count = 0 Then
                Application.DoEvents()
                If Not Services.GetPresets(KV_USER, KV_PWD, dsPresets) Then
                    MsgBox("Error retrieving Holiday Preset information.", , "Error")
                End If
                LoadHolidays(lstPresets, dsPresets)
            End If
        Catch ex As Exception
            MsgBox("Cannot access the internet." & vbCrLf & "Cannot view Holiday presets." & vbCrLf & ex.Message, , "Error Updating")
        End Try
        ' Inputs are reset first so fields of the other holiday type do not keep values from a
        ' previous edit.
        SelectMonth.SelectedIndex = 0
        SelectDay.Value = 1
        chkFix.Checked = False
        Description.Text = ""
        SelectMonthOrdinal.SelectedIndex = 0
        SelectWeekDay.SelectedIndex = 0
        SelectOrdinal.SelectedIndex = 0
        DescriptionOrdinal.Text = ""

        lvitem = lstholidays.SelectedItems(0)
        ' nHolidayID keeps the ID of the holiday being edited, taken from hidden subitem 9.
        nHolidayID = CInt(lvitem.SubItems(9).Text)
        ' A nonzero nPreset (subitem 8) marks a preset holiday. The preset row with the same
        ' subitem text is selected, and no other field is filled. If no preset matches, nothing is
        ' selected.
        If CInt(lvitem.SubItems(8).Text) <> 0 Then
            Type.SelectedIndex = 0 'preset
            Type.Enabled = True   'Preset
            For i = 0 To lstPresets.Items.Count - 1
                If lstPresets.Items(i).SubItems(8).Text = lvitem.SubItems(8).Text Then
                    lstPresets.Focus()
                    lstPresets.Items(i).Selected = True
                    lstPresets.Select()
                    Exit For
                End If
            Next
            Exit Sub
        End If

        ' nType is stored one lower than the Type index: nType 0 gives index 1 (month and day),
        ' and nType 1 gives index 2 (month, ordinal, weekday). Setting the index also enables the
        ' matching panel through Type_SelectedItemChanged.
        Type.SelectedIndex = CInt(lvitem.SubItems(3).Text) + 1
        If Type.SelectedIndex = 1 Then
            ' Stored Month and Day values are used directly as the combo index and the spinner
            ' value, so they must fall within those controls' ranges.
            SelectMonth.SelectedIndex = CInt(lvitem.SubItems(4).Text)
            SelectDay.Value = CInt(lvitem.SubItems(5).Text)
            Description.Text = lvitem.SubItems(0).Text
            ' CBool accepts "True" or "False" as well as numeric text, where "0" gives False.
            chkFix.Checked = CBool(lvitem.SubItems(2).Text)
        Else
            ' Any Type index other than 1 lands in this branch, including 2.
            SelectMonthOrdinal.SelectedIndex = CInt(lvitem.SubItems(4).Text)
            SelectOrdinal.SelectedIndex = CInt(lvitem.SubItems(7).Text)
            SelectWeekDay.SelectedIndex = CInt(lvitem.SubItems(6).Text)
            DescriptionOrdinal.Text = lvitem.SubItems(0).Text
        End If
    End Sub

    ''' <summary>
    ''' Deletes the holiday whose ID is in hidden subitem 9 of the first selected item, then
    ''' refetches and reloads the whole holiday list. Only the first selected item is removed.
    ''' </summary>
    Private Sub btnRemoveHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveHoliday.Click
        If lstholidays.SelectedItems.Count <= 0 Then Exit Sub

        Try
            Application.DoEvents()
            ' The delete call's result is not checked; the refetched list below is what shows the
            ' outcome.
            Services.DeleteHoliday(KV_USER, KV_PWD, CInt(lstholidays.SelectedItems(0).SubItems(9).Text))
            Application.DoEvents()
            If Not Services.GetHolidaysForCustomer(KV_USER, KV_PWD, dsHolidays) Then
                MsgBox("Error retrieving Holiday information.", , "Error")
            End If
            LoadHolidays(lstholidays, dsHolidays)
        Catch ex As Exception
            MsgBox("Cannot access the internet." & vbCrLf & "Cannot remove holiday." & vbCrLf & ex.Message, , "Error Updating")
        End Try

        lstPresets.SelectedItems.Clear()
    End Sub

    ''' <summary>
    ''' The About form is created once and reused; frmcaller is set only at creation, because the
    ''' same instance is shown again later.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        If frmabout Is Nothing Then
            frmabout = New About
            frmabout.frmcaller = Me
        End If
        frmabout.ShowDialog()
    End Sub

    Private Sub mnuHelpFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpFile.Click
        Dim vp As Short = 1


        Try
            ' Opens the .chm help file from the program's startup folder; any exception, such as a
            ' missing file, is reported in a message box.
            HTMLHelp_BaseCall(0, Application.StartupPath & "\EllaNex.chm", vp, 0)
        Catch ex As Exception
            MsgBox("Help file not found." & vbCrLf & ex.Message, , "Help")
        End Try

    End Sub
    ''' <summary>
    ''' Clears the search text so LoadAddPPSubject fetches all subjects rather than a search result,
    ''' then shows the add frame and loads it.
    ''' </summary>
    Private Sub mnuAddPPSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddPPSubject.Click
        Search = ""
        SearchPP = False  'not doing a passpoint search  except in service mode
        SetFrame("fraAddPPSubject")
        LoadAddPPSubject()
    End Sub


    ''' <summary>
    ''' Prepares the PP add screen in several steps. It resets state and inputs, loads both
    ''' classification lists and checks the customer. It then fetches subjects, either all of them
    ''' or a search when Search is set, and shows the first one through SetupControlBindings.
    ''' </summary>
    Private Sub LoadAddPPSubject()
        Dim dr As DataRow
        ' blockout stays True until the end, so the e-mail add and remove handlers ignore clicks
        ' while the screen is being filled; both early exits below reset it first.
        blockout = True
        bSTKiosk = False
        bIntakeOK = False
        bMedsUpdate = False
        bGotOptions = False
        ' Mode 1 selects the PP add branch in SetupControlBindings and in both e-mail handlers.
        flagNewAddMod = 1
        AddPPSchedule.SelectedIndex = 0
        cbAddPPClass2.Enabled = False
        lblAddPPSubject.Text = ""
        tbAddPPFirstName.Text = ""
        tbAddPPLastName.Text = ""
        tbAddPPInputEmail.Text = ""
        ' The DataSource is cleared before the new array is assigned, so the list box rebinds to
        ' the new, empty list.
        lbAddPPEmail.DataSource = Nothing
        CurrentEmail.Clear()
        ' With the No Email menu checked, the default e-mail option starts unchecked; otherwise it
        ' starts checked.
        CurrentDefaultEmail = Not mnuNoEmail.Checked
        chkAddPPDefaultEmail.Checked = CurrentDefaultEmail
        lbAddPPEmail.DataSource = CurrentEmail.ToArray
        tbAddPPDOB.Text = ""
        ' Old bindings are dropped before the new subject table is fetched, so the controls stop
        ' pointing at the previous table.
        lblAddPPSubject.DataBindings.Clear()
        tbAddPPFirstName.DataBindings.Clear()
        tbAddPPLastName.DataBindings.Clear()

        WHBArray.Clear()
        FRArray.Clear()

        Try
            Application.DoEvents()
            ' A failure here shows a message, and the method continues with whatever the datasets
            ' hold.
            Services.GetJobClassifications(KV_USER, KV_PWD, dsClass)
            Services.GetClassifications(KV_USER, KV_PWD, dsClass2)
        Catch ex As Exception
            MsgBox("Failure connecting to uploads.example site." & vbCrLf & ex.Message, vbOKOnly + vbApplicationModal, "Connection Error")
        End Try
        If Not dsClass Is Nothing Then
            cbAddPPClass.DataSource = dsClass.Tables(0)
            cbAddPPClass.DisplayMember = "Description"
            cbAddPPClass.SelectedIndex = 0
        End If

        cbAddPPClass2.Enabled = False

        If Not dsClass2 Is Nothing Then
            ' A blank row with ID 0 is put first, so index 0 means no classification. The combo is
            ' enabled only when at least one real row follows it: for example, 3 rows from the
            ' service give 4 rows and an enabled combo, while none give 1 row and it stays
            ' disabled.
            dr = dsClass2.Tables(0).NewRow
            dr("nClassificationID") = 0
            dr("Description") = ""
            dsClass2.Tables(0).Rows.InsertAt(dr, 0)
            cbAddPPClass2.DataSource = dsClass2.Tables(0)
            cbAddPPClass2.DisplayMember = "Description"
            cbAddPPClass2.SelectedIndex = 0
            If dsClass2.Tables(0).Rows.Count > 1 Then cbAddPPClass2.Enabled = True
        End If

        subjects = Nothing

        Try
            Application.DoEvents()
            ' A customer that fails this check gets a message, the frames are cleared and no
            ' subjects are loaded.
            If Not Services.IsCustomerPP(KV_USER, KV_PWD) Then
                blockout = False
                MsgBox("You are not validated as a PassPoint user.", , "PassPoint")
                ClearFrames()
                Exit Sub
            End If
            subjects = Nothing

            Application.DoEvents()
            ' An empty Search fetches every subject; otherwise the search service gets the UTC
            ' offset, the search text and flagModType.
            If Search.Length = 0 Then
                Application.DoEvents()
                Services.GetPPSubjects(KV_USER, KV_PWD, subjects)
            Else
                Application.DoEvents()
                Services.SearchPPSubjects(KV_USER, KV_PWD, CurrentUTCOffset, Search, subjects, flagModType)
            End If
            ' OrElse keeps the row count from being read when no DataSet came back.
            If subjects Is Nothing OrElse subjects.Tables(0).Rows.Count = 0 Then
                MsgBox("There are no available PassPoint subjects.", , "No PassPoint Subjects")
                lblAddPPSubject.DataBindings.Clear()
                tbAddPPFirstName.DataBindings.Clear()
                tbAddPPLastName.DataBindings.Clear()
                blockout = False
                Exit Sub
            End If

            cmAddPPBindingManager = Nothing
            ' The CurrencyManager from the form's BindingContext tracks the current row of the
            ' subject table. Its Position picks the record shown, and
            ' cmBindingManager_PositionChanged runs when that position changes.
            cmAddPPBindingManager = DirectCast(BindingContext(subjects.Tables(0)), CurrencyManager)

            AddHandler cmAddPPBindingManager.PositionChanged, AddressOf cmBindingManager_PositionChanged

            SetupControlBindings()
        Catch ex As Exception
            MsgBox("Failure connecting to uploads.example site." & vbCrLf & ex.Message, vbOKOnly + vbApplicationModal, "Connection Error")
        End Try
        ' The default e-mail option keeps the flag that showemail read from the first record, or
        ' the No Email fallback when there is none.
        CurrentDefaultEmail = chkAddPPDefaultEmail.Checked
        chkAddPPDefaultEmail.Checked = CurrentDefaultEmail
        mIntSelectedCol = -1
        mAltSort = False
        ' Re-enables the e-mail handlers now that loading is finished.
        blockout = False


    End Sub
    ''' <summary>
    ''' Fills the add or modify screen from the subject row at the current Position of that mode's
    ''' CurrencyManager; mode 0 does nothing. Only the text fields are bound to the table. Check
    ''' boxes, date, classification combos and schedule are set by hand from the row, so they
    ''' reflect a new position only when this runs again.
    ''' </summary>
    Private Sub SetupControlBindings()
        Dim dt As DateTime
        Dim bm As Integer
        Dim cnt As Integer

        ' bGotOptions is cleared for each record shown.
        bGotOptions = False

        Select Case flagNewAddMod
            Case 0
                Exit Sub
            Case 1
                lblAddPPSubject.DataBindings.Clear()
                tbAddPPFirstName.DataBindings.Clear()
                tbAddPPLastName.DataBindings.Clear()
                lblAddPPSubject.DataBindings.Add("Text", subjects.Tables(0), "Subject")
                tbAddPPFirstName.DataBindings.Add("Text", subjects.Tables(0), "FirstName")
                tbAddPPLastName.DataBindings.Add("Text", subjects.Tables(0), "LastName")
                bm = cmAddPPBindingManager.Position
                cnt = cmAddPPBindingManager.Count
                ' Navigation buttons follow the position. With 5 records at position 0, First and
                ' Previous are off and Next and End are on; at position 4 it is the reverse. With
                ' a single record, all four are off.
                btnPPFirst.Enabled = bm > 0
                btnPPPrevious.Enabled = bm > 0
                btnPPNext.Enabled = bm < cnt - 1
                btnPPEnd.Enabled = bm < cnt - 1
                ' The row is taken from Rows at the manager's Position, so the manager's row order
                ' and the table's row order are treated as the same.
                chkAddPPFinger.Checked = CBool(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("bFingerScan"))

                chkAddPPImage.Checked = CBool(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("bImages"))

                chkAddPPVoice.Checked = CBool(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("bVoice"))

                showemail()

                If IsDBNull(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("ddob")) Then
                    tbAddPPDOB.Text = ""
                Else
                    ' NoCurrentDateDefault gives a text holding only a time the minimum date
                    ' rather than today's date. The result is always shown as month/day/year,
                    ' whatever the parse culture.
                    dt = Date.Parse(CStr(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("ddob")), culture, DateTimeStyles.NoCurrentDateDefault)
                    tbAddPPDOB.Text = dt.ToString("MM/dd/yyyy")
                End If

                If IsDBNull(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nJobClassification")) Then
                    cbAddPPClass.SelectedIndex = 0
                Else
                    ' The stored ID is turned into its description and matched exactly in the
                    ' combo; if nothing matches, FindStringExact returns -1 and the combo is left
                    ' with no selection.
                    cbAddPPClass.SelectedIndex = cbAddPPClass.FindStringExact(GetJobClassDescription(dsClass.Tables(0), CInt(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nJobClassification"))))
                End If

                ' The second classification is read only when its combo is enabled, meaning more
                ' than the blank row was loaded; a DBNull selects that blank first row.
                If cbAddPPClass2.Enabled Then
                    If IsDBNull(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nClassification")) Then
                        cbAddPPClass2.SelectedIndex = 0
                    Else

                        cbAddPPClass2.SelectedIndex = cbAddPPClass2.FindStringExact(GetClassDescription(dsClass2.Tables(0), CInt(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nClassification"))))
                    End If
                End If
                AddSchedule.SelectedIndex = 0
                WHBArray.Clear()
                FRArray.Clear()
                CurrentSubjectID = CInt(subjects.Tables(0).Rows(cmAddPPBindingManager.Position)("nSubjectID"))
            Case 2
                tbModSubject.DataBindings.Clear()
                tbModFirstName.DataBindings.Clear()
                tbModLastName.DataBindings.Clear()
                tbModSubject.DataBindings.Add("Text", subjects.Tables(0), "Subject")
                tbModFirstName.DataBindings.Add("Text", subjects.Tables(0), "FirstName")
                tbModLastName.DataBindings.Add("Text", subjects.Tables(0), "LastName")
                bm = cmModBindingManager.Position
                cnt = cmModBindingManager.Count
                btnModFirst.Enabled = bm > 0
                btnModPrevious.Enabled = bm > 0
                btnModNext.Enabled = bm < cnt - 1
                btnModEnd.Enabled = bm < cnt - 1

                tbModSubject.Text = tbModSubject.Text.Trim
                chkModFinger.Checked = CBool(subjects.Tables(0).Rows(cmModBindingManager.Position)("bfingerscan"))

                chkModImage.Checked = CBool(subjects.Tables(0).Rows(cmModBindingManager.Position)("bImages"))

                chkModVoice.Checked = CBool(subjects.Tables(0).Rows(cmModBindingManager.Position)("bVoice"))

                showemail()

                If IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("ddob")) Then
                    tbModDOB.Text = ""
                Else
                    dt = Date.Parse(CStr(subjects.Tables(0).Rows(cmModBindingManager.Position)("ddob")), culture, DateTimeStyles.NoCurrentDateDefault)
                    tbModDOB.Text = dt.ToString("MM/dd/yyyy")
                End If

                If IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("nJobClassification")) Then
                    cbModClass.SelectedIndex = 0
                Else
                    cbModClass.SelectedIndex = cbModClass.FindStringExact(GetJobClassDescription(dsClass.Tables(0), CInt(subjects.Tables(0).Rows(cmModBindingManager.Position)("nJobClassification"))))
                End If

                If cbModClass2.Enabled Then
                    If IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("nClassification")) Then
                        cbModClass2.SelectedIndex = 0
                    Else

                        cbModClass2.SelectedIndex = cbModClass2.FindStringExact(GetClassDescription(dsClass2.Tables(0), CInt(subjects.Tables(0).Rows(cmModBindingManager.Position)("nClassification"))))
                    End If
                End If

                ' A stored nSchedule is used directly as the schedule index; DBNull selects the
                ' first entry.
                If IsDBNull(subjects.Tables(0).Rows(cmModBindingManager.Position)("nSchedule")) Then
                    ModSchedule.SelectedIndex = 0
                Else
                    ModSchedule.SelectedIndex = CInt(subjects.Tables(0).Rows(cmModBindingManager.Position)("nSchedule"))
                End If
                WHBArray.Clear()
                FRArray.Clear()
                CurrentSubjectID = CInt(subjects.Tables(0).Rows(cmModBindingManager.Position)("nSubjectID"))
        End Select

    End Sub


    ''' <summary>
    ''' Shared by both cancel buttons. It forgets the current subject and e-mail list, sets the
    ''' default e-mail flag back to True and clears the frames.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPPCancel.Click, btnModCancel.Click
        CurrentFirstname = ""
        CurrentLastName = ""
        CurrentSubjectID = 0
        CurrentSubject = ""
        CurrentEmail.Clear()
        CurrentDefaultEmail = True
        ClearFrames()
    End Sub

    ''' <summary>
    ''' Shared by the three add-e-mail buttons. flagNewAddMod picks which input box and list box are
    ''' used, and blockout makes the handler do nothing while a screen is loading.
    ''' </summary>
    Private Sub btnAddAddEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAddEmail.Click, btnAddPPAddEmail.Click, btnModAddEmail.Click
        Dim tmpstring As String
        If blockout Then Exit Sub
        Select Case flagNewAddMod
            Case 0  'add
                If tbAddInputEmail.Text.Trim.Length > 0 Then
                    tmpstring = tbAddInputEmail.Text.Trim
                    ' The check only needs an @ and a dot anywhere, so "a.b@c" passes and "ab@c"
                    ' fails. An empty or blank box skips the check and is just cleared.
                    If (InStr(tbAddInputEmail.Text, "@", CompareMethod.Text) <> 0) And (InStr(tbAddInputEmail.Text, ".", CompareMethod.Text) <> 0) Then
                        ' A duplicate, as FindEmail decides, is dropped without a message, and the
                        ' box is still cleared.
                        If Not FindEmail(CurrentEmail, tmpstring) Then
                            CurrentEmail.Add(String.Copy(tmpstring))
                            ' Each list box gets its own copy of the list, so that it keeps no
                            ' position that a shorter list no longer has.
                            lbAddEmail.DataSource = Nothing
                            lbAddEmail.DataSource = CurrentEmail.ToArray
                        End If
                    Else
                        MsgBox("Invalid email address.", , "Email Address Error")
                        tbAddInputEmail.Text = ""
                        Exit Sub
                    End If
                End If
                tbAddInputEmail.Text = ""

            Case 1  'PPadd
                If tbAddPPInputEmail.Text.Trim.Length > 0 Then
                    tmpstring = tbAddPPInputEmail.Text.Trim
                    If (InStr(tbAddPPInputEmail.Text, "@", CompareMethod.Text) <> 0) And (InStr(tbAddPPInputEmail.Text, ".", CompareMethod.Text) <> 0) Then
                        If Not FindEmail(CurrentEmail, tmpstring) Then
                            CurrentEmail.Add(String.Copy(tmpstring))
                            lbAddPPEmail.DataSource = Nothing
                            lbAddPPEmail.DataSource = CurrentEmail.ToArray
                        End If
                    Else
                        MsgBox("Invalid email address.", , "Email Address Error")
                        tbAddPPInputEmail.Text = ""
                        Exit Sub
                    End If
                End If
                tbAddPPInputEmail.Text = ""

            Case 2  'modify
                If tbModInputEmail.Text.Trim.Length > 0 Then
                    tmpstring = tbModInputEmail.Text.Trim
                    If (InStr(tbModInputEmail.Text, "@", CompareMethod.Text) <> 0) And (InStr(tbModInputEmail.Text, ".", CompareMethod.Text) <> 0) Then
                        If Not FindEmail(CurrentEmail, tmpstring) Then
                            CurrentEmail.Add(String.Copy(tmpstring))
                            lbModEmail.DataSource = Nothing
                            lbModEmail.DataSource = CurrentEmail.ToArray
                        End If
                    Else
                        MsgBox("Invalid email address.", , "Email Address Error")
                        tbModInputEmail.Text = ""
                        Exit Sub
                    End If
                End If
                tbModInputEmail.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Removes the selected address from CurrentEmail at the list box's index. The index matches
    ''' because each list box shows a fresh array of CurrentEmail in the same order. Nothing happens
    ''' when there is no selection or while blockout is set.
    ''' </summary>
    Private Sub btnAddRemoveEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRemoveEmail.Click, btnAddPPRemoveEmail.Click, btnModRemoveEmail.Click
        Dim IDX As Integer

        If blockout Then Exit Sub
        Select Case flagNewAddMod
            Case 0   'add
                IDX = lbAddEmail.SelectedIndex
                If IDX < 0 Then Exit Sub
                CurrentEmail.RemoveAt(IDX)
                lbAddEmail.DataSource = Nothing
                lbAddEmail.DataSource = CurrentEmail.ToArray
                ' Removing the last address turns the default e-mail option back on unless No
                ' Email is checked. For example, with one address, removing index 0 leaves a count
                ' of 0 and checks the box.
                If CurrentEmail.Count = 0 And Not mnuNoEmail.Checked Then chkAddDefaultEmail.Checked = True
            Case 1  'AddPP
                IDX = lbAddPPEmail.SelectedIndex
                If IDX < 0 Then Exit Sub
                CurrentEmail.RemoveAt(IDX)
                lbAddPPEmail.DataSource = Nothing
                lbAddPPEmail.DataSource = CurrentEmail.ToArray
                If CurrentEmail.Count = 0 And Not mnuNoEmail.Checked Then chkAddPPDefaultEmail.Checked = True
            Case 2  'modify
                IDX = lbModEmail.SelectedIndex
                If IDX < 0 Then Exit Sub
                CurrentEmail.RemoveAt(IDX)
                lbModEmail.DataSource = Nothing
                lbModEmail.DataSource = CurrentEmail.ToArray
                If CurrentEmail.Count = 0 And Not mnuNoEmail.Checked Then chkModDefaultEmail.Checked = True
        End Select
    End Sub

End Class
