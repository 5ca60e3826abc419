''' <summary>
''' Adds and edits wake, home and bed time entries (periods 1 to 3) in Common.WHBArray. With a
''' WHBid that no entry has, one entry is added per ticked day, numbered WHBid, WHBid - 1, ...;
''' with an existing nID that entry's times are edited and the copy written back.
''' </summary>
Public Class LifeStyleWHB
    Public WHBid As Integer = -1
    Dim idx As Integer
    Dim days() As CheckBox

    Private Sub LifeStyleWHB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        days = New CheckBox() {chkSun, chkMon, chkTue, chkWed, chkThu, chkFri, chkSat}
        idx = FindWHB(WHBid)
        If idx >= 0 Then
            Dim whb As Common.WHBEntry = CType(Common.WHBArray(idx), Common.WHBEntry)
            days(whb.nDay).Checked = True
            gbDays.Enabled = False
            SetPeriod(whb.WT, whb.WTWindow, chkWT, dtpWT, nudWTWindow)
            SetPeriod(whb.HT, whb.HTWindow, chkHT, dtpHT, nudHTWindow)
            SetPeriod(whb.BT, whb.BTWindow, chkBT, dtpBT, nudBTWindow)
        End If
    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        Dim whb As Common.WHBEntry
        whb.WT = GetPeriod(chkWT, dtpWT, nudWTWindow, whb.WTWindow)
        whb.HT = GetPeriod(chkHT, dtpHT, nudHTWindow, whb.HTWindow)
        whb.BT = GetPeriod(chkBT, dtpBT, nudBTWindow, whb.BTWindow)
        If idx >= 0 Then
            whb.nDay = CType(Common.WHBArray(idx), Common.WHBEntry).nDay
            whb.nID = WHBid
            Common.WHBArray(idx) = whb
        Else
            Dim bChecked As Boolean = False
            For nDay As Integer = 0 To 6
                If days(nDay).Checked Then bChecked = True
            Next
            If Not bChecked Then
                MsgBox("No Days selected.", MsgBoxStyle.OkOnly, "No Selection")
                Exit Sub
            End If
            For nDay As Integer = 0 To 6
                If days(nDay).Checked AndAlso FindWHB(nDay, True) >= 0 Then
                    MsgBox(Common.Days(nDay) & " already has a schedule.", MsgBoxStyle.OkOnly, "Conflict")
                    Exit Sub
                End If
            Next
            For nDay As Integer = 0 To 6
                If days(nDay).Checked Then
                    whb.nDay = nDay
                    whb.nID = WHBid
                    WHBid -= 1
                    Common.WHBArray.Add(whb)
                End If
            Next
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' A period in use holds minutes after midnight and its window; -1 marks an unused one.
    ''' </summary>
    Private Sub SetPeriod(ByVal nTime As Integer, ByVal nWindow As Integer, ByVal chk As CheckBox, ByVal dtp As DateTimePicker, ByVal nud As NumericUpDown)
        chk.Checked = nTime >= 0
        If nTime >= 0 Then
            dtp.Value = Common.setTime(nTime, "")
            nud.Value = nWindow
        End If
    End Sub

    Private Function GetPeriod(ByVal chk As CheckBox, ByVal dtp As DateTimePicker, ByVal nud As NumericUpDown, ByRef nWindow As Integer) As Integer
        If chk.Checked Then
            nWindow = CInt(nud.Value)
            Return Common.getTime(dtp.Value)
        End If
        nWindow = 0
        Return -1
    End Function

    ''' <summary>
    ''' Index in WHBArray of the live entry whose nID (with bDay, whose nDay) is n, else -1.
    ''' </summary>
    Private Function FindWHB(ByVal n As Integer, Optional ByVal bDay As Boolean = False) As Integer
        For i As Integer = 0 To Common.WHBArray.Count - 1
            Dim whb As Common.WHBEntry = CType(Common.WHBArray(i), Common.WHBEntry)
            Dim nKey As Integer = whb.nID
            If bDay Then nKey = whb.nDay
            If Not whb.bDelete AndAlso nKey = n Then Return i
        Next
        Return -1
    End Function
End Class
