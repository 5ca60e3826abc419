Public Class ProgressLoading

    Private Sub tmrLoading_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLoading.Tick
        ' Wrapping to zero at Maximum before adding Step keeps the bar looping for as long as the
        ' timer runs.
        If pbLoading.Value = pbLoading.Maximum Then
            pbLoading.Value = 0
        End If
        pbLoading.Value += pbLoading.Step
    End Sub
End Class
