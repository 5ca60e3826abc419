''' <summary>
''' Asks the user to pick a schedule from dudSchedule and returns its zero-based position in
''' nSchedule, with OK or Cancel as the dialog result.
''' </summary>
Public Class GetSchedule

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Public nSchedule As Integer

	Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
		nSchedule = dudSchedule.SelectedIndex
		DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub


    Private Sub GetSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start on the first item so the control and nSchedule agree at 0 before any change.
        dudSchedule.SelectedIndex = 0
        nSchedule = dudSchedule.SelectedIndex
    End Sub

    Private Sub dudSchedule_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dudSchedule.SelectedItemChanged
        nSchedule = dudSchedule.SelectedIndex
    End Sub
End Class
