' Shows a picker of subjects fetched through the Services call and returns the numeric ids of the
' rows the user chooses. The caller sets bMulti before showing the form; Load reads it to allow
' one or many selections, then builds a four-column list view from the first table of the returned
' data set. Select copies the hidden id column of each selected row into nSubjectList and closes
' with OK. Cancel, an empty result or a failed fetch closes with Cancel. Clicking a column header
' installs a LstSort sorter, and a repeat click on the same column flips AltSort.
Option Strict Off
Option Explicit On 

Public Class GetSubjectArg

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Filled by GetSTSubjects; only its first table is read.
    ''' </summary>
    Dim subjects As DataSet

    ''' <summary>
    ''' Must be set before the form loads, because Load reads it only once.
    ''' </summary>
    Public bMulti As Boolean
    ''' <summary>
    ''' Assigned only when Select succeeds, so after a Cancel it still holds whatever it held
    ''' before.
    ''' </summary>
    Public nSubjectList() As Integer

    Private Sub GetSubjectArg_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        If bMulti Then
            lstSubjects.MultiSelect = True
            Me.Text = "Select Subjects"
        Else
            lstSubjects.MultiSelect = False
            Me.Text = "Select A Subject"
        End If
        Dim lsi As ListViewItem
        Dim colHeader As ColumnHeader
        Dim di As DataRow
        Try
            ' Cleared before the call so the Nothing check below reflects only this fetch.
            subjects = Nothing
            Services.GetSTSubjects(KV_USER, KV_PWD, CurrentUTCOffset, subjects)
            ' OrElse skips Tables(0) when the set is Nothing, which avoids a null reference.
            If subjects Is Nothing OrElse subjects.Tables(0).Rows.Count = 0 Then
                MsgBox("There are no existing PassPoint subjects.", MsgBoxStyle.OkOnly, "No TalroTia Subjects")
                Me.DialogResult = DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If
            ' Items and columns are both rebuilt, so running Load again never duplicates headers.
            lstSubjects.Items.Clear()
            lstSubjects.Columns.Clear()
            colHeader = New ColumnHeader
            colHeader.Text = "Last Name"
            colHeader.Width = 135
            lstSubjects.Columns.Add(colHeader)
            colHeader = New ColumnHeader
            colHeader.Text = "First Name"
            colHeader.Width = 125
            lstSubjects.Columns.Add(colHeader)
            colHeader = New ColumnHeader
            colHeader.Text = "Subject ID"
            colHeader.Width = 100
            lstSubjects.Columns.Add(colHeader)
            'PP v2.9 hide id in UI
            colHeader = New ColumnHeader
            ' This zero-width column carries the numeric id that btnSelect_Click reads as
            ' SubItems(3).
            colHeader.Text = "nSubjectID"
            colHeader.Width = 0
            lstSubjects.Columns.Add(colHeader)
            For Each di In subjects.Tables(0).Rows
                lsi = New ListViewItem
                lsi.Text = CStr(di("Lastname")).Trim()
                lsi.SubItems.Add(CStr(di("Firstname")).Trim())
                lsi.SubItems.Add(CStr(di("Subject")).Trim())
                ' Left untrimmed because it is parsed back with CInt on Select.
                lsi.SubItems.Add(CStr(di("nsubjectid")))
                lstSubjects.Items.Add(lsi)
            Next
            lsi = Nothing
            colHeader = Nothing
        Catch ex As Exception
            MsgBox("Failure connecting to subjects.example site." & Chr(13) & Chr(10) & ex.Message, _
                   MsgBoxStyle.OKOnly, "Connection Error")
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        Dim intIndex As Integer
        ' With nothing selected, the click is ignored and the form stays open.
        If lstSubjects.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Sized to the selection; for example, three selected rows give slots 0 to 2.
        ReDim nSubjectList(lstSubjects.SelectedItems.Count - 1)
        intIndex = 0
        Dim intSelected As Integer
        ' The indices refer to the current item order, so after a column sort the ids follow the
        ' sorted display.
        For Each intSelected In lstSubjects.SelectedIndices
            nSubjectList(intIndex) = CInt(lstSubjects.Items(intSelected).SubItems(3).Text)
            intIndex += 1
        Next
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' -1 means no column has been sorted yet, so the first click on any column sorts with AltSort
    ''' False.
    ''' </summary>
    Dim mIntSelectedCol As Integer = -1
    Dim mAltSort As Boolean = False
    Private Sub LstSubjects_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
    Handles lstSubjects.ColumnClick
        Dim l As LstSort = New LstSort
        l.column = e.Column
        l.AsDate = False
        Try
            ' For example, clicking column 1 twice gives AltSort False and then True; clicking
            ' column 2 next resets it to False.
            If mIntSelectedCol = e.Column Then
                mAltSort = Not mAltSort
                l.AltSort = mAltSort
            Else
                mIntSelectedCol = e.Column
                mAltSort = False
                l.AltSort = False
            End If
            ' Assigning ListViewItemSorter makes the list view re-sort its items at once.
            CType(sender, ListView).ListViewItemSorter = l
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    
End Class
