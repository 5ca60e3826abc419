' Dialog for picking one date no later than the moment it opens: dDate follows the picker, and the
' buttons close the form with OK or Cancel so the caller can check DialogResult before reading
' dDate.
Option Explicit On 

Imports System.ComponentModel.Container


Public Class GetDate
    Public dDate As DateTime

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub dtpFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        dDate = dtpFrom.Value
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GetDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.MaxDate = Now
        dtpFrom.Value = dtpFrom.MaxDate
        ' Assigned directly because setting Value raises ValueChanged only when the value actually
        ' changes.
        dDate = dtpFrom.Value

    End Sub
End Class
