''' <summary>
''' Shows a dialog that loads a kiosk usage bitmask for CurrentSubjectID on load, shows it as two
''' checkboxes, and on Done rebuilds nSTKiosk from them. Done leaves bSTKiosk True with an OK
''' result, while Cancel or a load failure leaves it False with Cancel.
''' </summary>
Public Class STKiosk

    Public nSTKiosk As Integer = 0
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bSTKiosk = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Starting from zero means only the current checkbox states count, so checking BA alone
        ' gives 2 and both gives 3.
        nSTKiosk = 0
        If chkBA.Checked = True Then
            nSTKiosk = nSTKiosk + 2
        End If
        If chkWatch.Checked = True Then
            nSTKiosk = nSTKiosk + 1
        End If
        bSTKiosk = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub STKiosk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' A False result and an exception end the same way, closing with Cancel before any
            ' checkbox is set.
            If Services.GetSTKiosk(KV_USER, KV_PWD, CurrentSubjectID, nSTKiosk) = False Then
                MsgBox("Failure to get Kiosk usage.", , "Error")
                bSTKiosk = False
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("Failure connecting to portal.example site." & vbNewLine & ex.Message, , "Connection Error")
            bSTKiosk = False
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        End Try

        ' Bit 1 maps to chkWatch and bit 2 to chkBA, the same weights btnDone_Click adds.
        If (nSTKiosk And 1) = 1 Then
            chkWatch.Checked = True
        Else
            chkWatch.Checked = False
        End If
        If (nSTKiosk And 2) = 2 Then
            chkBA.Checked = True
        Else
            chkBA.Checked = False
        End If

    End Sub

End Class
