''' <summary>
''' A form for finding chain-of-custody records through Common.Services calls, listing them in
''' lvCOC, sorting by column, and sending the returned documents to print. ModeReprint picks one of
''' two flows and must be set before the form loads, because PrintCOC_Load shows and hides controls
''' from it. In reprint mode the user searches existing forms and reprints them. In create mode the
''' user searches subjects, picks a reason and creates new forms. btnSearch_Click fills dsdata, then
''' LoadCOC turns its first table into list columns. btnPrint_Click reads the selected rows back by
''' sub-item position, so the column order LoadCOC builds has to stay as it is.
''' </summary>
Public Class PrintCOC

    ''' <summary>
    ''' Defaults to True (reprint). PrintCOC_Load, btnSearch_Click, LoadCOC, the sort handler and
    ''' btnPrint_Click all read it to choose between the reprint and create flows.
    ''' </summary>
    Public ModeReprint As Boolean = True
    ''' <summary>
    ''' When True, the label bytes returned with each form are also written to a temp file and
    ''' printed after the form itself.
    ''' </summary>
    Public bLabelPrinter As Boolean = False
    ''' <summary>
    ''' Created on the first search that needs a dialog, then reused, so its settings carry over
    ''' from one search to the next.
    ''' </summary>
    Dim frm As Search
    ''' <summary>
    ''' Passed to every service search call and read by LoadCOC from its first table. It keeps the
    ''' last result until the next successful search.
    ''' </summary>
    Dim dsdata As New DataSet()
    ''' <summary>
    ''' Index of the column last used for sorting. The starting value of -1 matches no real column,
    ''' so the first click always counts as a new column.
    ''' </summary>
    Private mIntSelectedCol As Int32 = -1
    ''' <summary>
    ''' Sort direction flag handed to LstSort. It flips when the same column is clicked again.
    ''' </summary>
    Private mAltSort As Boolean = False

    ''' <summary>
    ''' Maps the checked radio button to a search code: 0 lists everything, and 1 to 3 open the
    ''' Search dialog first. It then calls the service for the current mode and, only on success,
    ''' rebuilds the list.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim searchCode As Int32 = 0
        Dim searchLN As String = ""


        If frm Is Nothing Then
            frm = New Search()
        End If
        frm.PP = False
        frm.SearchPP = False

        ' If no earlier button matches, only the control-ID button can be checked. In create mode
        ' that button is hidden, and searchCode stays 0 there as well.
        If rbAll.Checked Then
            searchCode = 0
            searchLN = ""
        ElseIf rbSubject.Checked Then
            frm.Type = 1
            searchCode = 1
        ElseIf rbLastname.Checked Then
            frm.Type = 0
            searchCode = 2
        Else
            If ModeReprint Then
                frm.Type = 2
                searchCode = 3
            End If
        End If

        ' The Integer is read as a Boolean, so any nonzero code (1, 2 or 3) opens the dialog.
        ' Cancelling leaves the list and dsdata as they were.
        If searchCode Then
            If frm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' For code 0 this line is skipped and searchLN stays empty. The create branch below
            ' relies on that to fetch the full subject list.
            searchLN = frm.SearchLastName
        End If

        Try
            ' A False result from SearchForCOC stops here without reloading the list. An empty
            ' result table is not checked in this branch, so LoadCOC then shows headers only.
            If ModeReprint Then
                If Not Common.Services.SearchForCOC(Common.KV_USER, Common.KV_PWD, searchCode, searchLN, dsdata) Then
                    MsgBox("Search failed.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                ' Called before the two subject calls below, which both take
                ' Common.CurrentUTCOffset.
                Common.UTCUpdate()
                ' Empty text fetches the full subject list. Otherwise opt is 1 for a subject ID
                ' search and 0 for a last-name search.
                If searchLN.Length = 0 Then
                    ' Lets pending window messages run before the blocking service call, so the
                    ' form can repaint.
                    Application.DoEvents()
                    Common.Services.GetSTSubjects(Common.KV_USER, Common.KV_PWD, Common.CurrentUTCOffset, dsdata)
                Else
                    Application.DoEvents()
                    Dim opt As Integer = 0
                    If rbSubject.Checked Then
                        opt = 1
                    End If
                    Common.Services.SearchSTSubjects(Common.KV_USER, Common.KV_PWD, Common.CurrentUTCOffset, searchLN, dsdata, opt)
                End If
                ' Applies to create mode only. A missing DataSet or an empty first table stops
                ' here, before LoadCOC.
                If dsdata Is Nothing OrElse dsdata.Tables(0).Rows.Count = 0 Then
                    MsgBox("There are no available TalroTia subjects.", MsgBoxStyle.OkOnly, "No Talrotia Subjects")
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            ' Any exception from the service calls in either mode lands here, and the previous
            ' list stays on screen.
            MsgBox("Cannot access the internet." & vbNewLine & "Cannot initialize - using default values." & vbNewLine & ex.Message)
            Exit Sub
        End Try

        LoadCOC()
    End Sub

    ''' <summary>
    ''' Rebuilds lvCOC from dsdata.Tables(0). Clear() drops the items and the columns, and each mode
    ''' then adds its own headers. Only LastName and FirstName are checked for DBNull. A DBNull or
    ''' bad value in any other column throws into the catch below, and the rows added before it stay
    ''' in the list.
    ''' </summary>
    Private Sub LoadCOC()
        Try
            lvCOC.Clear()
            lvCOC.Columns.Clear()
            System.Windows.Forms.Application.DoEvents()
            ' Reprint layout: the item text (index 0) is the control ID that btnPrint_Click sends
            ' to GetCOC. Index 1 is the creation date that the sort handler compares as a date.
            ' The last column is hidden.
            If ModeReprint Then
                If Not dsdata Is Nothing Then
                    Dim lstItem As ListViewItem
                    Dim rowItem As DataRow
                    Dim columnHd As ColumnHeader
                    columnHd = New ColumnHeader()
                    columnHd.Text = "Control ID"
                    columnHd.Width = 80
                    lvCOC.Columns.Add(columnHd)

                    columnHd = New ColumnHeader()
                    columnHd.Text = "Date Created"
                    columnHd.Width = 105
                    lvCOC.Columns.Add(columnHd)


                    columnHd = New ColumnHeader()
                    columnHd.Text = "Requested"
                    columnHd.Width = 70
                    lvCOC.Columns.Add(columnHd)

                    columnHd = New ColumnHeader()
                    columnHd.Text = "Subject ID"
                    columnHd.Width = 80
                    lvCOC.Columns.Add(columnHd)

                    columnHd = New ColumnHeader()
                    columnHd.Text = "Last Name"
                    columnHd.Width = 130
                    lvCOC.Columns.Add(columnHd)

                    columnHd = New ColumnHeader()
                    columnHd.Text = "First Name"
                    columnHd.Width = 110
                    lvCOC.Columns.Add(columnHd)

                    columnHd = New ColumnHeader()
                    columnHd.Text = "nSubjectID"
                    columnHd.Width = 0
                    lvCOC.Columns.Add(columnHd)


                    For Each rowItem In dsdata.Tables(0).Rows
                        lstItem = New ListViewItem()
                        lstItem.Text = CType(rowItem.Item("Controlid"), String).Trim()

                        ' The raw text is parsed with Common.culture and shown as day, abbreviated
                        ' month, year, then 24-hour hours and minutes. With NoCurrentDateDefault,
                        ' a value holding only a time gets the DateTime minimum date rather than
                        ' today's date.
                        lstItem.SubItems.Add(DateTime.Parse(CType(rowItem.Item("dCreated"), String), Common.culture, Globalization.DateTimeStyles.NoCurrentDateDefault).ToString("dd-MMM-yyyy HH:mm"))

                        lstItem.SubItems.Add(CType(rowItem.Item("Requested"), String).Trim())
                        lstItem.SubItems.Add(CType(rowItem.Item("Subject"), String).Trim())
                        ' DataRow column lookup ignores case, so "LastName" and "Lastname" refer
                        ' to the same column. The same holds for the FirstName pair below.
                        If Not IsDBNull(rowItem.Item("LastName")) Then
                            lstItem.SubItems.Add(CType(rowItem.Item("Lastname"), String).Trim())
                        Else
                            lstItem.SubItems.Add("")
                        End If
                        If Not IsDBNull(rowItem.Item("FirstName")) Then
                            lstItem.SubItems.Add(CType(rowItem.Item("Firstname"), String).Trim())
                        Else
                            lstItem.SubItems.Add("")

                        End If

                        ' Kept in a zero-width column so the value travels with the row without
                        ' being shown.
                        lstItem.SubItems.Add(CType(rowItem.Item("nsubjectid"), String))

                        lvCOC.Items.Add(lstItem)
                    Next
                    lstItem = Nothing
                    columnHd = Nothing
                End If
            Else
                ' Create layout: index 0 is the subject text, 1 the last name, 2 the first name,
                ' and 3 the hidden nsubjectid. btnPrint_Click reads sub-items 1, 2 and 3 by these
                ' positions.
                If Not dsdata Is Nothing Then

                    Dim lstItem As ListViewItem
                    Dim rowItem As DataRow
                    Dim columnHd As ColumnHeader


                    columnHd = New ColumnHeader()
                    columnHd.Text = "Subject ID"
                    columnHd.Width = 90
                    lvCOC.Columns.Add(columnHd)

                    columnHd = New ColumnHeader()
                    columnHd.Text = "Last Name"
                    columnHd.Width = 150
                    lvCOC.Columns.Add(columnHd)

                    columnHd = New ColumnHeader()
                    columnHd.Text = "First Name"
                    columnHd.Width = 150
                    lvCOC.Columns.Add(columnHd)


                    columnHd = New ColumnHeader()
                    columnHd.Text = "nSubjectID"
                    columnHd.Width = 0
                    lvCOC.Columns.Add(columnHd)


                    For Each rowItem In dsdata.Tables(0).Rows
                        lstItem = New ListViewItem()
                        lstItem.Text = CType(rowItem.Item("Subject"), String).Trim()

                        If Not IsDBNull(rowItem.Item("LastName")) Then
                            lstItem.SubItems.Add(CType(rowItem.Item("Lastname"), String).Trim())
                        Else
                            lstItem.SubItems.Add("")
                        End If
                        If Not IsDBNull(rowItem.Item("FirstName")) Then
                            lstItem.SubItems.Add(CType(rowItem.Item("Firstname"), String).Trim())
                        Else
                            lstItem.SubItems.Add("")
                        End If
                        lstItem.SubItems.Add(CType(rowItem.Item("nsubjectid"), String))
                        lvCOC.Items.Add(lstItem)
                    Next
                    lstItem = Nothing
                    columnHd = Nothing
                End If
            End If
        Catch ex As Exception
            ' The message mentions site access, but any exception raised while building the
            ' columns or rows is reported here.
            MsgBox("Cannot access TalroTia site." & vbNewLine & ex.Message, , "Access Failure")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh LstSort on every header click. Assigning it to ListViewItemSorter makes the
    ''' ListView re-sort straight away.
    ''' </summary>
    Private Sub lstView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvCOC.ColumnClick
        Dim objItemComparer As New LstSort()
        objItemComparer.column = e.Column
        ' Column 1 holds the creation date only in reprint mode. In create mode it holds the last
        ' name, so it is compared as text.
        If objItemComparer.column = 1 And ModeReprint Then
            objItemComparer.AsDate = True
        Else
            objItemComparer.AsDate = False
        End If
        objItemComparer.AsMonth = False
        Try
            ' Clicking column 4 sets AltSort True, and clicking it again sets False. Then clicking
            ' column 2 sets it back to True, since a new column always starts with True.
            If mIntSelectedCol = e.Column Then
                'reverse the current selection
                mAltSort = Not mAltSort
                objItemComparer.AltSort = mAltSort
            Else
                mIntSelectedCol = e.Column
                mAltSort = True
                objItemComparer.AltSort = True
            End If

            CType(sender, ListView).ListViewItemSorter = objItemComparer

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Reprint mode fetches and prints the stored form for each selected row. Create mode first
    ''' checks the reason and asks for confirmation, then creates and prints one form per selected
    ''' row.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Start as one-element arrays and are passed to the service call for each row. Whatever
        ' they hold after that call is what gets written and printed.
        Dim byteContent(0) As Byte
        Dim FileName As String

        Dim byteLabels(0) As Byte
        FileName = ""
        If ModeReprint Then
            If lvCOC.SelectedIndices.Count = 0 Then
                MsgBox("No Control ID was selected.", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' If the fetch fails for one row, the remaining rows are abandoned via Exit Sub. Write
            ' or print failures only show a message, and the loop moves to the next row.
            For Each lsvItem As ListViewItem In lvCOC.SelectedItems
                Dim strControlID As String

                strControlID = lsvItem.SubItems(0).Text

                Try
                    If Not Common.Services.GetCOC(Common.KV_USER, Common.KV_PWD, strControlID, byteContent, byteLabels) Then
                        MsgBox("Could not retrieve COC form.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("Cannot access the internet." & vbNewLine & ex.Message)
                    Exit Sub
                End Try
                Try
                    ' Every row reuses the same temp file name. ByteToFile deletes and rewrites it
                    ' each time.
                    FileName = System.IO.Path.GetTempPath() & "COC.doc"

                    ByteToFile(byteContent, FileName)
                    Try
                        Dim startInfo As New ProcessStartInfo()
                        ' A Verb is only used when UseShellExecute is True. "print" hands the file
                        ' to the application registered for its extension, and Process.Start
                        ' returns without waiting for printing to finish.
                        startInfo.UseShellExecute = True
                        startInfo.Verb = "print"
                        startInfo.WindowStyle = ProcessWindowStyle.Hidden
                        startInfo.FileName = FileName
                        Process.Start(startInfo)
                        startInfo = Nothing
                        ' The label file uses a fixed name in the temp folder and is printed only
                        ' when bLabelPrinter is set.
                        If bLabelPrinter Then
                            FileName = System.IO.Path.GetTempPath() & "Label.lbl"
                            ByteToFile(byteLabels, FileName)
                            startInfo = New ProcessStartInfo()
                            startInfo.UseShellExecute = True
                            startInfo.Verb = "print"
                            startInfo.WindowStyle = ProcessWindowStyle.Hidden
                            startInfo.FileName = FileName
                            Process.Start(startInfo)
                            startInfo = Nothing
                        End If
                    Catch ex As Exception
                        MsgBox("Cannot print COC file." & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                    End Try

                Catch ex As Exception
                    MsgBox("Cannot write to file " & FileName & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)

                End Try
            Next
        Else
            If lvCOC.SelectedIndices.Count = 0 Then
                MsgBox("No Subject ID was selected.", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Index 0 is the entry PrintCOC_Load selects at startup, so only index 1 or higher
            ' counts as a chosen reason.
            If dudReason.SelectedIndex < 1 Then
                MsgBox("No Reason for COC was selected.", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The user must confirm responsibility for the analysis cost. Cancel stops before any
            ' form is created.
            If MsgBox("I understand that I am responsible for the cost of the analysis" & vbNewLine & "regardless of the toxicology results. " & vbNewLine & "If REASON for COC is ""Unable to upload TalroTia Watch"", " & vbNewLine & "please contact customer service at 1-800-555-0100 for a waiver", MsgBoxStyle.OkCancel + MsgBoxStyle.Information) = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            For Each lsvItem As ListViewItem In lvCOC.SelectedItems
                Dim strReason As String
                Try

                    strReason = ""

                    ' Turns the reason index into a one-letter code, 1 to 4 giving O, W, L and M.
                    ' Any other index leaves an empty string, which is still sent.
                    Select Case dudReason.SelectedIndex
                        Case 1
                            strReason = "O" ' non-talrotia request
                        Case 2
                            strReason = "W" ' Unable to UL
                        Case 3
                            strReason = "L" 'less than 3 nights of data
                        Case 4
                            strReason = "M" 'missed UL
                    End Select

                    ' The subject number comes from hidden sub-item 3 through CInt, and a
                    ' non-numeric value throws into the internet-access message below. The name is
                    ' sent as the trimmed last name, a comma and a space, then the trimmed first
                    ' name.
                    If Not Common.Services.CreateCOC(Common.KV_USER, Common.KV_PWD, CInt(lsvItem.SubItems(3).Text), lsvItem.SubItems(1).Text.Trim() & ", " & lsvItem.SubItems(2).Text.Trim(), strReason, byteContent, byteLabels) Then
                        MsgBox("Could not create COC form.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("Cannot access the internet." & vbNewLine & ex.Message)
                    Exit Sub
                End Try
                Try
                    FileName = System.IO.Path.GetTempPath() & "COC.doc"
                    ByteToFile(byteContent, FileName)
                    Try
                        Dim startInfo As New ProcessStartInfo()
                        startInfo.UseShellExecute = True
                        startInfo.Verb = "print"
                        startInfo.WindowStyle = ProcessWindowStyle.Hidden
                        startInfo.FileName = FileName
                        Process.Start(startInfo)
                        startInfo = Nothing
                        If bLabelPrinter Then
                            FileName = System.IO.Path.GetTempPath() & "Label.lbl"
                            ByteToFile(byteLabels, FileName)
                            startInfo = New ProcessStartInfo()
                            startInfo.UseShellExecute = True
                            startInfo.Verb = "print"
                            startInfo.WindowStyle = ProcessWindowStyle.Hidden
                            startInfo.FileName = FileName
                            Process.Start(startInfo)
                            startInfo = Nothing
                        End If
                    Catch ex As Exception
                        MsgBox("Cannot print COC file.." & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                    End Try
                Catch ex As Exception
                    MsgBox("Cannot write to file " & FileName & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)

                End Try
            Next
        End If


    End Sub
    ''' <summary>
    ''' Deletes any existing file first, then creates it anew and writes the whole byte array. For
    ''' an empty array this leaves a zero-length file.
    ''' </summary>
    Public Sub ByteToFile(ByVal txt() As Byte, ByVal cFileName As String)
        If System.IO.File.Exists(cFileName) Then
            System.IO.File.Delete(cFileName)
        End If
        Dim newFile As New System.IO.FileStream(cFileName, IO.FileMode.Create, System.IO.FileAccess.ReadWrite)
        Dim binary As New System.IO.BinaryWriter(newFile)
        binary.Write(txt)
        binary.Flush()
        binary.Close()
        newFile.Close()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Configures the controls for the current ModeReprint. In create mode the control-ID radio
    ''' button is hidden, so btnSearch_Click's last branch cannot be chosen there.
    ''' </summary>
    Private Sub PrintCOC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lvCOC.Clear()
        lvCOC.Columns.Clear()
        If ModeReprint Then
            rbControlID.Visible = True

            btnPrint.Text = "Print"
            Me.Text = "Print/Reprint COC"

            lblReason.Visible = False
            dudReason.Visible = False

        Else
            rbControlID.Visible = False

            btnPrint.Text = "Create"
            Me.Text = "Create COC"
            lblReason.Visible = True
            dudReason.Visible = True
            ' Starts on the entry that btnPrint_Click rejects, so the user must pick a reason
            ' before creating.
            dudReason.SelectedIndex = 0
            System.Windows.Forms.Application.DoEvents()
        End If
        ' Checked last so the first search lists every record without opening the Search dialog.
        rbAll.Checked = True
    End Sub
End Class
