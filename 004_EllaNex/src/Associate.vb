''' <summary>
''' Lets the user pair one listed MobileBreath device with one breathalyzer through the remote
''' service. On load, the form fills two check-box lists from the service: the device list keeps
''' only rows whose ntype is 2, 3 or 4, and the breathalyzer list splits each serial field into a
''' name and a tag. The association handler requires exactly one checked row in each list, reads the
''' IDs from zero-width hidden columns, and calls ChangeAssociation. It closes with DialogResult.OK
''' only when that call succeeds, and the public fields then hold the chosen breathalyzer's ID and
''' tag.
''' </summary>
Public Class Associate

    ''' <summary>
    ''' Set from the hidden third column of the checked breathalyzer row before the service call, so
    ''' it changes even when the call then fails.
    ''' </summary>
    Public nChildID As Integer
    ''' <summary>
    ''' Holds the tag half of the serial, the text after "/", or a single space when the serial has
    ''' no "/".
    ''' </summary>
    Public BATag As String

    Private Sub btnAssoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssoc.Click
        ' -1 means nothing is checked yet; a second checked item shows the warning and exits with
        ' nothing changed.
        Dim nSelect As Integer = -1
        Dim nBASelect As Integer

        For Each itm As ListViewItem In lstMBUnits.Items
            If itm.Checked Then
                If nSelect = -1 Then
                    nSelect = itm.Index
                Else
                    MsgBox("Select only one device to assign.", MsgBoxStyle.OkOnly, "Select Device")
                    Exit Sub
                End If
            End If
        Next

        If nSelect = -1 Then
            MsgBox("Please select a MobileBreath unit.", MsgBoxStyle.OkOnly, "Select")
            Exit Sub
        End If

        ' The same rule applies here: exactly one breathalyzer must be checked.
        nBASelect = -1
        For Each itm As ListViewItem In lstBA.Items
            If itm.Checked Then
                If nBASelect = -1 Then
                    nBASelect = itm.Index
                Else
                    MsgBox("Select only one breathalyzer to assocaite.", MsgBoxStyle.OkOnly, "Select Breathalyzer")
                    Exit Sub
                End If
            End If
        Next

        If nBASelect = -1 Then
            MsgBox("Please select a breathalyzer.", MsgBoxStyle.OkOnly, "Select")
            Exit Sub
        End If

        ' SubItems(1) is the zero-width nDeviceID column added in Associate_Load, and its text is
        ' converted implicitly to Integer.
        Dim nID As Integer = lstMBUnits.Items(nSelect).SubItems(1).Text
        ' SubItems(2) is the hidden ID column and SubItems(1) is the tag column, both built in
        ' Associate_Load.
        nChildID = lstBA.Items(nBASelect).SubItems(2).Text
        BATag = lstBA.Items(nBASelect).SubItems(1).Text

        ' On False the form stays open with no DialogResult set, so the user can change the
        ' selection and try again.
        If Common.Services.ChangeAssociation(Common.KV_USER, Common.KV_PWD, nID, nChildID) = False Then
            MsgBox("Association could not be changed.", MsgBoxStyle.OkOnly, "Association Error")
            Exit Sub
        End If
        MsgBox(lstMBUnits.Items(nSelect).SubItems(0).Text & " association changed to " & BATag, MsgBoxStyle.OkOnly, "Association")
        ' Setting DialogResult tells a ShowDialog caller that the association was changed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Associate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dst As DataSet = Nothing

        Try

            Dim dstMB As DataSet = Nothing
            ' If the device list cannot be fetched, the form closes before either list is built.
            If Common.Services.GetSTDeviceList2(Common.KV_USER, Common.KV_PWD, dstMB) = False Then
                MsgBox("Failure retrieving MobileBreath list.", MsgBoxStyle.OkOnly, "Error")
                Me.Close()
                Exit Sub
            End If

            If Not dstMB Is Nothing Then

                Dim ls As ListViewItem = Nothing
                Dim hdr As ColumnHeader = Nothing

                hdr = New ColumnHeader()
                hdr.Text = "Device ID"
                hdr.Width = 94
                lstMBUnits.Columns.Add(hdr)
                hdr = New ColumnHeader()
                hdr.Text = "nDeviceID"
                ' A width of 0 hides the column but keeps the numeric ID for btnAssoc_Click to
                ' read.
                hdr.Width = 0
                lstMBUnits.Columns.Add(hdr)

                For Each dr As DataRow In dstMB.Tables(0).Rows
                    ' Only device types 2, 3 and 4 are listed; the shown text is Common.Prefix for
                    ' the type followed by the ID, so type 3 with ID 57 gives Prefix(3) & "57".
                    If CType(dr("ntype"), Integer) = 2 Or CType(dr("ntype"), Integer) = 3 _
                        Or CType(dr("ntype"), Integer) = 4 Then
                        ls = New ListViewItem()
                        ls.Text = Common.Prefix(CType(dr("nType"), Integer)) & CType(dr("nDeviceID"), Integer).ToString()
                        ls.SubItems.Add(CType(dr("nDeviceID"), Integer).ToString())
                        lstMBUnits.Items.Add(ls)
                    End If
                Next
                ls = Nothing
                hdr = Nothing
            End If
            dstMB = Nothing

            ' If dst stays Nothing, the check below skips the rows, and the list gets its headers
            ' but no items.
            Common.Services.GetBreathalyzers(Common.KV_USER, Common.KV_PWD, dst)

            lstBA.Items.Clear()
            Dim l As ListViewItem = Nothing
            Dim baHdr As ColumnHeader = Nothing
            Dim tag As String
            baHdr = New ColumnHeader()
            baHdr.Text = "Breathalyzer"
            baHdr.Width = 110
            lstBA.Columns.Add(baHdr)
            baHdr = New ColumnHeader()
            baHdr.Text = "Tag"
            baHdr.Width = 110
            lstBA.Columns.Add(baHdr)
            baHdr = New ColumnHeader()
            baHdr.Text = "nChildID"
            baHdr.Width = 0
            lstBA.Columns.Add(baHdr)

            If Not dst Is Nothing AndAlso Not dst.Tables Is Nothing Then
                Dim a() As String
                For Each dr As DataRow In dst.Tables(0).Rows
                    l = New ListViewItem()
                    tag = CType(dr("txtSerialNo"), String)
                    ' A serial of "ABC123 / Car 7" gives the name "ABC123" and the tag "Car 7";
                    ' any text after a second "/" is not shown.
                    a = tag.Split("/"c)
                    l.Text = a(0).Trim
                    If a.Length = 1 Then
                        l.SubItems.Add(" ")
                    Else
                        l.SubItems.Add(a(1).Trim)
                    End If

                    l.SubItems.Add(CType(dr("ID"), Integer).ToString())

                    lstBA.Items.Add(l)
                Next
            End If

        Catch ex As Exception
            ' Any exception from either service call or from a row conversion lands here, shows
            ' its message and closes the form.
            MsgBox("Failure connecting to portal.example site." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Connection Error")
            Me.Close()
        End Try

    End Sub
End Class
