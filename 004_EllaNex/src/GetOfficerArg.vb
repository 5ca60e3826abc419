''' <summary>
''' Shows a list of officers fetched through Common.Services and returns the chosen officer's
''' nOfficerID to the caller, with OK or Cancel as the dialog result. A caller can set bAll before
''' showing the form to add a first row, with ID 0, labelled All Officers. With bAll off and an
''' empty list, the form closes at once with OK and an ID of -1.
''' </summary>
Public Class GetOfficerArg

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Private dsOfficers As DataSet
	Public nOfficerID As Integer
	Public bAll As Boolean = True

    Private Sub GetOfficerArg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Common.Services.GetOfficers(Common.KV_USER, Common.KV_PWD, dsOfficers)
            If bAll Then
                Dim row As DataRow = dsOfficers.Tables(0).NewRow
                row("nOfficerID") = 0
                row("Officer") = "All Officers"
                ' Inserting at position 0 makes the catch-all row the default selection set below.
                dsOfficers.Tables(0).Rows.InsertAt(row, 0)
            Else
                If dsOfficers.Tables(0).Rows.Count = 0 Then
                    nOfficerID = -1
                    DialogResult = DialogResult.OK
                    Me.Close()
                    Exit Sub
                End If
            End If
            cbOfficers.DataSource = dsOfficers.Tables(0)
            cbOfficers.ValueMember = "nOfficerID"
            cbOfficers.DisplayMember = "Officer"
            cbOfficers.SelectedIndex = 0
        Catch ex As Exception
			MsgBox("Failure connecting to uploads.example site." & vbNewLine & ex.Message, , "Connection Error")
			Me.Close()
		End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If cbOfficers.SelectedIndex < 0 Then
            MsgBox("Please select an officer from the list.", , "Select Officer")
            Exit Sub
        End If
        ' The combo box is bound to this same table, so its selected index is also the row index.
        nOfficerID = CInt(dsOfficers.Tables(0).Rows(cbOfficers.SelectedIndex).Item("nofficerID"))
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
