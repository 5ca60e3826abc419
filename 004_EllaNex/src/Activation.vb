''' <summary>
''' Lists the customer's units with their activation state and sends activation-change requests for
''' selected ones. Load fetches a DataSet from Common.Services with KV_USER and KV_PWD, adds five
''' columns, the last two zero-width, and fills one row per record; the state reads "Activated" only
''' when bActState is true, else blank. Hidden column four holds the Unit ID text before its first
''' "/" minus three leading characters, so "ABC123/9" gives "123", and hidden column five holds
''' nassocID. Request passes column four as an integer to ChangeActivation for each selected row and
''' counts successes; a false reply skips that row, while an exception ends the loop.
''' </summary>
Public Class Activation

    Private Sub Activation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dsActivation As DataSet = Nothing
            If Not Common.Services.GetActivationsForCustomer(Common.KV_USER, Common.KV_PWD, dsActivation) Then
                MsgBox("Cannot retrieve activation states.", MsgBoxStyle.OkOnly, "Activation Error")
                Return
            End If
            If Not dsActivation Is Nothing Then
                Dim itm As ListViewItem
                Dim hdr As ColumnHeader

                hdr = New ColumnHeader
                hdr.Text = "Unit ID"
                hdr.Width = 70
                lvActivation.Columns.Add(hdr)
                hdr = New ColumnHeader
                hdr.Text = "SimCard ID"
                hdr.Width = 210
                lvActivation.Columns.Add(hdr)
                hdr = New ColumnHeader
                hdr.Text = "Current State"
                hdr.Width = 120
                lvActivation.Columns.Add(hdr)
                hdr = New ColumnHeader
                hdr.Text = "nDeviceID"
                hdr.Width = 0
                lvActivation.Columns.Add(hdr)
                hdr = New ColumnHeader
                hdr.Text = "nSimID"
                hdr.Width = 0
                lvActivation.Columns.Add(hdr)

                For Each dr As DataRow In dsActivation.Tables(0).Rows
                    itm = New ListViewItem
                    itm.Text = CStr(dr.Item("UnitID")).Trim()
                    itm.SubItems.Add(CStr(dr.Item("Simcard")).Trim())
                    If Not IsDBNull(dr.Item("bActstate")) Then
                        If CBool(dr.Item("bActState")) Then
                            itm.SubItems.Add("Activated")
                        Else
                            itm.SubItems.Add("")
                        End If
                    Else
                        itm.SubItems.Add("")
                    End If
                    Dim s() As String = itm.Text.Split("/".ToCharArray)
                    itm.SubItems.Add(s(0).Remove(0, 3).Trim)
                    itm.SubItems.Add(CInt(dr.Item("nassocID")).ToString())
                    lvActivation.Items.Add(itm)
                Next dr
                itm = Nothing
                hdr = Nothing
            End If
            lvActivation.SelectedItems.Clear()
        Catch exp As Exception
            MsgBox("Failure connecting to uploads.example site." & vbCrLf & exp.Message, _
                   MsgBoxStyle.OkOnly, "Connection Error")
        End Try
    End Sub

    Private Sub btnRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequest.Click
        If lvActivation.SelectedItems.Count = 0 Then
            MsgBox("Select at least one unit to request changing activation states.", MsgBoxStyle.OkOnly, "Activation")
            Return
        End If
        Dim cnt As Integer = 0
        For Each itm As ListViewItem In lvActivation.SelectedItems
            Try
                If Not Common.Services.ChangeActivation(Common.KV_USER, Common.KV_PWD, CInt(itm.SubItems(3).Text)) Then
                    MsgBox("Failure to request activation change for " & itm.SubItems(0).Text, MsgBoxStyle.OkOnly, "Error")
                    Continue For
                End If
                cnt = cnt + 1
            Catch exp As Exception
                MsgBox("Failure connecting to uploads.example site." & vbCrLf & exp.Message, _
                       MsgBoxStyle.OkOnly, "Connection Error")
                lvActivation.SelectedItems.Clear()
                Return
            End Try
        Next itm
        If cnt > 0 Then
            MsgBox("Activation requests sent", MsgBoxStyle.OkOnly, "Activation")
        Else
            MsgBox("No activation requests sent", MsgBoxStyle.OkOnly, "Activation")
        End If
        lvActivation.SelectedItems.Clear()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Me.Close()
    End Sub
End Class
