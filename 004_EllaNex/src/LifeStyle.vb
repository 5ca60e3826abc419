''' <summary>
''' Lets the user review and edit two schedule lists for the current subject, WHB entries (day plus
''' three start times with windows) and FR entries (type, day, start, end, window), along with an
''' immediate BAC flag. On load it can fetch both lists into DataSets, copy each row into the shared
''' Common.WHBArray and Common.FRArray, then redraw the ListViews from those arrays. Add, edit and
''' remove work only on the shared arrays by entry id and then redraw through LoadWHB or LoadFR.
''' Done and Cancel report the outcome through Common.bLifeStyleOK and DialogResult.
''' </summary>
Public Class LifeStyle
    ''' <summary>
    ''' Filled during Load only when bModify is set; otherwise it stays Nothing and the WHB copy
    ''' loop is skipped.
    ''' </summary>
    Public dsWHB As New DataSet
    Public dsFR As New DataSet
    ''' <summary>
    ''' Must be set by the caller before the form loads: when True (and a subject id is set), the
    ''' shared arrays are cleared and reloaded; when False, whatever Common.WHBArray and
    ''' Common.FRArray already hold is shown.
    ''' </summary>
    Public bModify As Boolean
    Private frmLifeWHB As New LifeStyleWHB
    Private frmLifeFR As New LifeStyleFR
    ''' <summary>
    ''' Source of ids for entries added in this session; it only moves downward from zero. Each new
    ''' entry gets a negative id, which separates it from loaded ids in the remove handlers.
    ''' </summary>
    Private NewID As Integer = 0
    Private LifeType() As String = {"", "Random", "Fixed"}

    Private Sub btnAddWHB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddWHB.Click
        ' Add new
        NewID -= 1
        Dim f As New LifeStyleWHB
        f.WHBid = NewID
        f.ShowDialog()
        Call LoadWHB()
        ' Read back after the dialog closes, so the next add continues from whatever id the dialog
        ' left in WHBid.
        NewID = f.WHBid
    End Sub

    Private Sub btnEditWHB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditWHB.Click
        ' Edit existing
        If Me.lvWHB.SelectedItems.Count <> 1 Then
            MsgBox("Select exactly one item for editing.", , "Error")
            Me.lvWHB.SelectedItems.Clear()
            Exit Sub
        End If

        Dim f As New LifeStyleWHB
        ' The id comes from the hidden zero-width nID column (sub-item 7). The dialog receives
        ' only this id, and the list is rebuilt from Common.WHBArray afterward.
        f.WHBid = CInt(Me.lvWHB.SelectedItems(0).SubItems(7).Text)
        f.ShowDialog()

        Call LoadWHB()
        Me.lvWHB.SelectedItems.Clear()
    End Sub

    Private Sub btnRemoveWHB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveWHB.Click
        ' Remove
        Dim ID, i As Integer
        ID = 0 : i = 0
        For Each s As Integer In Me.lvWHB.SelectedIndices
            ' The sub-item text is converted implicitly to Integer for the comparison against
            ' entry.nID.
            ID = Me.lvWHB.Items(s).SubItems(7).Text
            i = 0
            ' The inner counter i tracks the position of entry, so the modified copy can be
            ' written back at the same index.
            For Each entry As WHBEntry In Common.WHBArray
                If entry.nID = ID Then
                    ' A negative id means the entry was added in this session, so it is dropped
                    ' outright. Exit For follows immediately, so the enumeration does not continue
                    ' over the changed list.
                    If entry.nID < 0 Then
                        Common.WHBArray.Remove(entry)
                    Else
                        ' WHBEntry is a structure: entry is a copy, so setting bDelete has no
                        ' effect until the next line stores it back. Flagged entries stay in the
                        ' array, but LoadWHB skips them.
                        entry.bDelete = True
                        Common.WHBArray(i) = entry
                    End If
                    Exit For
                End If
                i += 1
            Next
        Next

        Call LoadWHB()
    End Sub

    Private Sub btnAddFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFR.Click
        ' Add new
        NewID -= 1
        Dim f As New LifeStyleFR
        f.FRid = NewID
        f.ShowDialog()
        Call LoadFR()
        NewID = f.FRid
    End Sub

    Private Sub btnEditFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditFR.Click
        ' Edit
        If Me.lvFR.SelectedItems.Count <> 1 Then
            MsgBox("Select exactly one item for editing.", , "Error")
            Me.lvFR.SelectedItems.Clear()
            Exit Sub
        End If

        Dim f As New LifeStyleFR
        ' FR keeps its hidden id in sub-item 5, the sixth column set up in Load.
        f.FRid = CInt(Me.lvFR.SelectedItems(0).SubItems(5).Text)
        f.ShowDialog()

        Call LoadFR()
        Me.lvFR.SelectedItems.Clear()
    End Sub

    Private Sub btnRemoveFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFR.Click
        ' Remove
        Dim ID, i As Integer
        ID = 0 : i = 0
        For Each s As Integer In Me.lvFR.SelectedIndices
            ID = Me.lvFR.Items(s).SubItems(5).Text
            i = 0
            For Each entry As FREntry In Common.FRArray
                If entry.nID = ID Then
                    ' Same rule as for WHB: unsaved negative ids are removed, while saved ones are
                    ' flagged with bDelete and written back at index i.
                    If entry.nID < 0 Then
                        Common.FRArray.Remove(entry)
                    Else
                        entry.bDelete = True
                        Common.FRArray(i) = entry
                    End If
                    Exit For
                End If
                i += 1
            Next
        Next

        Call LoadFR()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel empties both shared arrays, discarding loaded and added entries alike.
        WHBArray.Clear()
        FRArray.Clear()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Common.bLifeStyleOK = False
        Me.Close()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' A change to the immediate BAC checkbox alone is enough to report the dialog as having
        ' something to save.
        If Common.bImmediateBAC <> chkImmediateBAC.Checked Then
            Common.bLifeStyleOK = True
        End If

        Common.bImmediateBAC = chkImmediateBAC.Checked
        If Common.bImmediateBAC Then
            MsgBox("Immediate BAC Test will be ignored if it conflicts with existing schedules.", , "Warning")
            Common.bLifeStyleOK = True
        Else
            ' Count includes entries flagged bDelete, so removing every saved entry still leaves
            ' bLifeStyleOK True.
            If Common.WHBArray.Count > 0 Or Common.FRArray.Count > 0 Then
                Common.bLifeStyleOK = True
            End If
        End If

        Me.Close()
    End Sub

    Private Sub LifeStyle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim col As ColumnHeader

        ' Initialize the control
        Common.bLifeStyleOK = False

        Try
            Try
                ' Reset so that, when nothing is fetched, the copy loops below see Nothing and add
                ' no rows.
                dsWHB = Nothing : dsFR = Nothing

                If Me.bModify And Common.CurrentSubjectID <> Nothing Then
                    WHBArray.Clear()
                    FRArray.Clear()
                    ' Both DataSets and Common.bImmediateBAC are passed to the service; the code
                    ' below reads them afterward to fill the arrays and the checkbox.
                    If Not Common.Services.GetLifeStyles2(KV_USER, KV_PWD, CurrentSubjectID, dsWHB, dsFR, Common.bImmediateBAC) Then
                        MsgBox("Error retrieving Life Style information.", , "Error")
                        Me.Close()
                    End If
                End If

                Me.lvWHB.Items.Clear()
                Me.lvWHB.Columns.Clear()
                Me.lvFR.Items.Clear()
                Me.lvFR.Columns.Clear()

                ' Set up columns in the WHB listview control
                col = New ColumnHeader : col.Text = "Day" : col.Width = 75 : Me.lvWHB.Columns.Add(col)
                col = New ColumnHeader : col.Text = "Period 1" : col.Width = 65 : Me.lvWHB.Columns.Add(col)
                col = New ColumnHeader : col.Text = "Window" : col.Width = 60 : Me.lvWHB.Columns.Add(col)
                col = New ColumnHeader : col.Text = "Period 2" : col.Width = 65 : Me.lvWHB.Columns.Add(col)
                col = New ColumnHeader : col.Text = "Window" : col.Width = 60 : Me.lvWHB.Columns.Add(col)
                col = New ColumnHeader : col.Text = "Period 3" : col.Width = 65 : Me.lvWHB.Columns.Add(col)
                col = New ColumnHeader : col.Text = "Window" : col.Width = 60 : Me.lvWHB.Columns.Add(col)
                ' A zero-width column that keeps the entry id in each row for the edit and remove
                ' handlers.
                col = New ColumnHeader : col.Text = "nID" : col.Width = 0 : Me.lvWHB.Columns.Add(col)

                ' Get the WHB structure
                If Not (dsWHB Is Nothing) Then
                    If dsWHB.Tables Is Nothing Then
                    Else
                        Dim dr As DataRow, entry As New WHBEntry
                        For Each dr In dsWHB.Tables(0).Rows
                            ' Assigning Nothing resets the structure to default values, so no
                            ' field carries over from the previous row.
                            entry = Nothing
                            entry.nDay = CInt(dr.Item("nDay"))
                            entry.WT = CInt(dr.Item("WTStartTime"))
                            entry.WTWindow = CInt(dr.Item("WTWindow"))
                            entry.HT = CInt(dr.Item("HTStartTime"))
                            entry.HTWindow = CInt(dr.Item("HTWindow"))
                            entry.BT = CInt(dr.Item("BTStartTime"))
                            entry.BTWindow = CInt(dr.Item("BTWindow"))
                            ' Only the first table of each DataSet is read. Each CInt throws on a
                            ' missing or non-numeric column, and the surrounding Catch then shows
                            ' the access-failure message.
                            entry.nID = CInt(dr.Item("nid"))
                            Common.WHBArray.Add(entry)
                        Next dr
                    End If
                End If
            Catch ex As Exception
                MsgBox("Cannot access TalroTia site." & vbCrLf & ex.Message, , "Access Failure")
                Me.Close()
            End Try

            ' Set up columns in the FR listview control
            col = New ColumnHeader : col.Text = "Type" : col.Width = 80 : Me.lvFR.Columns.Add(col)
            col = New ColumnHeader : col.Text = "Day" : col.Width = 80 : Me.lvFR.Columns.Add(col)
            col = New ColumnHeader : col.Text = "Start Time" : col.Width = 80 : Me.lvFR.Columns.Add(col)
            col = New ColumnHeader : col.Text = "End Time" : col.Width = 80 : Me.lvFR.Columns.Add(col)
            col = New ColumnHeader : col.Text = "Window" : col.Width = 75 : Me.lvFR.Columns.Add(col)
            ' Hidden id column at sub-item 5, which btnEditFR and btnRemoveFR read.
            col = New ColumnHeader : col.Text = "nID" : col.Width = 0 : Me.lvFR.Columns.Add(col)

            ' Get the FR structure
            If Not (dsFR Is Nothing) Then
                If dsFR.Tables Is Nothing Then
                Else
                    Dim dr As DataRow, entry As New FREntry
                    For Each dr In dsFR.Tables(0).Rows
                        entry = Nothing
                        entry.nDay = CInt(dr.Item("nDay"))
                        entry.StartTime = CInt(dr.Item("StartTime"))
                        entry.EndTime = CInt(dr.Item("EndTime"))
                        entry.Window = CInt(dr.Item("Window"))
                        entry.nType = CInt(dr.Item("nType"))
                        entry.nID = CInt(dr.Item("nid"))
                        Common.FRArray.Add(entry)
                    Next dr
                End If
            End If

            ' Both lists are drawn only after both arrays are filled, and the checkbox then takes
            ' the value that may have been returned by the fetch.
            Call LoadWHB()
            Call LoadFR()

            chkImmediateBAC.Checked = Common.bImmediateBAC
        Catch ex As Exception
            MsgBox("Cannot access TalroTia site." & vbCrLf & ex.Message, , "Access Failure")
            Me.Close()
        End Try

        ' The first entry added after loading gets an id below every id already held.
        NewID = 0
        For Each whb As WHBEntry In Common.WHBArray
            If whb.nID < NewID Then NewID = whb.nID
        Next
        For Each fr As FREntry In Common.FRArray
            If fr.nID < NewID Then NewID = fr.nID
        Next

    End Sub

    Private Sub LoadWHB()
        Dim item As ListViewItem
        Dim bSort As LstSort

        Me.lvWHB.Items.Clear()
        For Each entry As WHBEntry In Common.WHBArray
            ' Entries flagged bDelete stay in the shared array but are left out of the display.
            If Not entry.bDelete Then
                item = New ListViewItem : item.Text = Common.Days(entry.nDay)
                item.SubItems.Add(Common.strTime(entry.WT))
                item.SubItems.Add(entry.WTWindow.ToString)
                item.SubItems.Add(Common.strTime(entry.HT))
                item.SubItems.Add(entry.HTWindow.ToString)
                item.SubItems.Add(Common.strTime(entry.BT))
                item.SubItems.Add(entry.BTWindow.ToString)
                item.SubItems.Add(entry.nID.ToString)
                Me.lvWHB.Items.Add(item)
            End If
        Next

        ' The rows are ordered by the Day column (column 0 here). A failure while sorting is shown
        ' in a message box, and the unsorted list is kept.
        bSort = New LstSort
        bSort.column = 0 ' day
        bSort.AsDay = True
        bSort.AltSort = True
        Try
            Me.lvWHB.ListViewItemSorter = bSort
            Me.lvWHB.Sort()
        Catch
            MsgBox(Err.Description, vbCritical)
        End Try
        Application.DoEvents()
        item = Nothing
    End Sub

    Private Sub LoadFR()
        Dim item As ListViewItem
        Dim bSort As LstSort

        Me.lvFR.Items.Clear()
        For Each entry As FREntry In Common.FRArray
            If Not entry.bDelete Then
                item = New ListViewItem : item.Text = FRType(entry.nType)
                item.SubItems.Add(Common.Days(entry.nDay))
                item.SubItems.Add(Common.strTime(entry.StartTime))
                item.SubItems.Add(Common.strTime(entry.EndTime))
                item.SubItems.Add(entry.Window.ToString)
                item.SubItems.Add(entry.nID.ToString)
                Me.lvFR.Items.Add(item)
            End If
        Next

        ' For FR, the day is in column 1, because column 0 holds the type text.
        bSort = New LstSort
        bSort.column = 1 ' day
        bSort.AsDay = True
        bSort.AltSort = True
        Try
            Me.lvFR.ListViewItemSorter = bSort
            Me.lvFR.Sort()
        Catch
            MsgBox(Err.Description, vbCritical)
        End Try
        Application.DoEvents()
        item = Nothing
    End Sub

    ''' <summary>
    ''' Only type 1 maps to "Random"; every other value, including 0, is shown as "Fixed".
    ''' </summary>
    Private Function FRType(ByVal ntype As Integer) As String
        Dim ret As String = "Fixed"

        If ntype = 1 Then ret = "Random"
        Return ret
    End Function

End Class
