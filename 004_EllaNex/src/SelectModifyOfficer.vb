' Lists each officer returned by Services.GetAllOfficers in a multi-select ListView, and reports
' through bClearOfficerList which button closed the dialog. Load fetches the rows with the global
' KV_USER and KV_PWD values and builds six columns; the last column has zero width and carries
' nOfficerID. Accept keeps the user's selection and sets bClearOfficerList to True, while Done
' clears the selection and sets it to False. Clicking a column header installs a LstSort for that
' column.
Option Strict On
Option Explicit On

Partial Public Class SelectModifyOfficer
    Inherits System.Windows.Forms.Form
    Public frmCaller As STUploader

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Reset to Nothing before each fetch, so a fetch that leaves it unset adds no columns or rows
    ''' to the cleared list.
    ''' </summary>
    Private dsData As DataSet
    Public bClearOfficerList As Boolean = False
    ''' <summary>
    ''' Holds the column sorted last, or -1 before any header click; together with mAltSort it flips
    ''' the sort on repeated clicks of the same column.
    ''' </summary>
    Private mIntSelectedCol As Integer = -1
    Private mAltSort As Boolean = False

    Private Sub SelectModifyOfficer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstOfficer.MultiSelect = True
        GetOfficers()
    End Sub

    Private Sub GetOfficers()
        Dim lstItem As ListViewItem
        Dim Col As ColumnHeader
        Dim dRow As DataRow
        Try
            dsData = Nothing
            If Not Services.GetAllOfficers(KV_USER, KV_PWD, dsData) Then
                MsgBox("Error retrieving Officer information.", MsgBoxStyle.OkOnly, "Error")
                Me.Close()
            End If

            lstOfficer.Items.Clear()
            lstOfficer.Columns.Clear()

            If Not dsData Is Nothing Then

                Col = New ColumnHeader
                Col.Text = "Last Name"
                Col.Width = 140
                lstOfficer.Columns.Add(Col)

                Col = New ColumnHeader
                Col.Text = "First Name"
                Col.Width = 120
                lstOfficer.Columns.Add(Col)

                Col = New ColumnHeader
                Col.Text = "POID"
                Col.Width = 75
                lstOfficer.Columns.Add(Col)

                Col = New ColumnHeader
                Col.Text = "EmpID"
                Col.Width = 75
                lstOfficer.Columns.Add(Col)

                Col = New ColumnHeader
                Col.Text = "Email"
                Col.Width = 150
                lstOfficer.Columns.Add(Col)

                Col = New ColumnHeader
                Col.Text = "nOfficerID"
                ' Zero width hides the officer ID on screen but keeps it in each row as sub-item
                ' 5.
                Col.Width = 0
                lstOfficer.Columns.Add(Col)


                ' Only the first table is read. Sub-item order must match the column headers
                ' above. A null field shows as an empty string; other failures are caught below and close the form.
                For Each dRow In dsData.Tables(0).Rows
                    lstItem = New ListViewItem
                    lstItem.Text = dRow("Lastname").ToString().Trim
                    lstItem.SubItems.Add(dRow("Firstname").ToString().Trim)
                    lstItem.SubItems.Add(dRow("POID").ToString().Trim)
                    lstItem.SubItems.Add(dRow("EmpID").ToString().Trim)
                    lstItem.SubItems.Add(dRow("Email").ToString().Trim)
                    lstItem.SubItems.Add(dRow("nofficerid").ToString())
                    lstOfficer.Items.Add(lstItem)
                Next
                lstItem = Nothing
                Col = Nothing
            End If
        Catch ex As Exception
            MsgBox("Cannot access TalroTia site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Access Failure")
            Me.Close()
        End Try
    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        bClearOfficerList = True
        Me.Close()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Clearing the selection here means SelectedItems is empty once Done has closed the form.
        lstOfficer.SelectedItems.Clear()
        bClearOfficerList = False
        Me.Close()
    End Sub


    Private Sub lstofficer_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstOfficer.ColumnClick
        Dim lstsort As New LstSort

        lstsort.column = e.Column
        lstsort.AsDate = False
        Try
            ' Example: clicking column 2 twice gives AltSort False and then True, and a third
            ' click gives False again. A click on column 0 after that starts over at False.
            If mIntSelectedCol = e.Column Then
                mAltSort = Not mAltSort
                lstsort.AltSort = mAltSort
            Else
                mIntSelectedCol = e.Column
                mAltSort = False
                lstsort.AltSort = False
            End If

            ' The ListView sorts as soon as a sorter is assigned. A new LstSort is built on each
            ' click, so each one holds a fixed column and AltSort.
            lstOfficer.ListViewItemSorter = lstsort

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
