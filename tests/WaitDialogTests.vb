Imports ThreadedCenteredMessageBox

Public Class WaitDialogTests

    Private Shared Function OpenDialog() As frmWaitWatch
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frmWaitWatch Then Return CType(f, frmWaitWatch)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ReturnsOkOnceTheCheckIsReady_CentredOnOwner()
        Using owner As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Drawing.Point(100, 80), .Size = New Drawing.Size(600, 400)}
            owner.Show()
            Dim calls As Integer = 0
            Dim centre As Drawing.Point
            Dim ready As frmWaitWatch.ReadyCheck = Function()
                                                        calls += 1
                                                        Dim dlg = OpenDialog()
                                                        centre = New Drawing.Point(dlg.Left + dlg.Width \ 2, dlg.Top + dlg.Height \ 2)
                                                        Return calls >= 3
                                                    End Function
            Dim box As New ThreadedCenteredMessageBox.ThreadedCenteredMessageBox(owner)
            Dim result = box.ShowMessageBox("Attach the watch", MsgBoxStyle.OkCancel, "No Watch", ready)
            Assert.Equal(MsgBoxResult.Ok, result)
            ' Once ready the check is not called again, however long events go on.
            For i = 1 To 50 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
            Assert.Equal(3, calls)
            Dim ownerCentre As New Drawing.Point(owner.Left + owner.Width \ 2, owner.Top + owner.Height \ 2)
            Assert.InRange(centre.X, ownerCentre.X - 20, ownerCentre.X + 20)
            Assert.InRange(centre.Y, ownerCentre.Y - 40, ownerCentre.Y + 40)
        End Using
    End Sub

    <Fact>
    Public Sub ReturnsCancelWhenCancelIsPressed()
        Using owner As New Form()
            owner.Show()
            Dim ready As frmWaitWatch.ReadyCheck = Function()
                                                        CType(OpenDialog().Controls.Find("btnCancel", True)(0), Button).PerformClick()
                                                        Return False
                                                    End Function
            Dim box As New ThreadedCenteredMessageBox.ThreadedCenteredMessageBox(owner)
            Assert.Equal(MsgBoxResult.Cancel, box.ShowMessageBox("Attach the watch", MsgBoxStyle.OkCancel, "No Watch", ready))
        End Using
    End Sub

End Class
