''' <summary>
''' Lets the user pick a start and an end date, each capped at the current time, and hands them back
''' through the public fields dDate1 and dDate2, with OK or Cancel as the dialog result. The
''' pickers' change handlers keep those fields in step with the controls.
''' </summary>
Public Class GetDateRange

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Public dDate1 As Date
	Public dDate2 As Date

    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
		dDate1 = dtpFrom.Value
	End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
		dDate2 = dtpTo.Value
	End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
		DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub

    Private Sub GetDateRange_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		dtpFrom.MaxDate = Now
		dtpTo.MaxDate = dtpFrom.MaxDate
		' The default range runs from seven days before load time up to load time itself.
		dtpFrom.Value = dtpFrom.MaxDate.AddDays(-7)
		dtpTo.Value = dtpFrom.MaxDate
		dDate1 = dtpFrom.Value
		dDate2 = dtpTo.Value
	End Sub
End Class
