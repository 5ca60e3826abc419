''' <summary>
''' Lists reports from the web service. Each row's nReportArgs bit flags decide which parameter
''' dialogs appear before the report is requested.
''' </summary>
Public Class Reports

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public frmcaller As STUploader
    Private ReportSet As DataSet

    Private Sub cmdDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisplay.Click
        Dim dStart As DateTime = DateAndTime.Now
        Dim dEnd As DateTime = dStart
        Dim nSchedule, nOfficerID As Integer
        ' A one-element array holding 0, so reports without subject arguments still send a
        ' non-empty list.
        Dim nSubjects() As Integer = New Integer(0) {}
        Dim nSelected As Integer
        Dim dStartUTC As DateTime = DateTime.UtcNow
        Dim dEndUTC As DateTime = DateTime.UtcNow

        nOfficerID = 0
        If lstReports.SelectedIndex < 0 Then Exit Sub
        ' synchronize UTCOffset in case of change since the last taransaction (like due to Daylight Savings Time)
        UTCUpdate()
        ' Row lookup by list index relies on Reports_Load adding items in table row order with no
        ' sorting.
        nSelected = CType(ReportSet.Tables(0).Rows(lstReports.SelectedIndex).Item("nReportArgs"), Integer)

        ' Flags: 1 single subject, 2 multiple subjects, 4 one date, 8 date range, 16 schedule,
        ' 1024 officer. Cancelling any dialog aborts without a request. When both 1 and 2 are set,
        ' the second choice replaces the first.
        If nSelected And 1 Then
            If Not GetSubject(nSubjects, False) Then Exit Sub
        End If
        If nSelected And 2 Then
            If Not GetSubject(nSubjects, True) Then Exit Sub
        End If
        ' if day is needed, also check start or start-end
        If nSelected And 4 Then
            If Not GetDate(dStart) Then Exit Sub
            ' CurrentUTCOffset is in minutes, local minus UTC. For example, at UTC-5 the offset is
            ' -300, so 08:00 local becomes 13:00 UTC.
            dStartUTC = dStart.AddMinutes(-CurrentUTCOffset)
        End If
        If nSelected And 8 Then
            ' When 4 and 8 are both set, the range overwrites the single date.
            If Not GetDateRange(dStart, dEnd) Then Exit Sub
            dStartUTC = dStart.AddMinutes(-CurrentUTCOffset)
            dEndUTC = dEnd.AddMinutes(-CurrentUTCOffset)

        End If
        If nSelected And 16 Then
            If Not GetSchedule(nSchedule) Then Exit Sub
        End If
        If nSelected And 1024 Then
            If Not GetOfficers(nOfficerID) Then Exit Sub
        End If
        If nSelected And (32768 + 16384 + 8192 + 4096 + 2048 + 512 + 256) Then
            MsgBox("Report not supported by this version of STUploadManager", _
                   MsgBoxStyle.OkOnly, "Error")
            lstReports.SetSelected(lstReports.SelectedIndex, False)
            Beep()
            Exit Sub
        End If

        Try
            Dim Report As String = ""
            ' The Local kind relabels the ticks without converting them. With no date flag, dEnd
            ' equals dStart and the UTC values stay at the time the click began.
            If Not Services.GenerateReport1(KV_USER, KV_PWD, _
                                CInt(ReportSet.Tables(0).Rows(lstReports.SelectedIndex).Item("nReportID")), _
                                CurrentUTCOffset, _
                                nSubjects, _
                                New DateTime(dStart.Ticks, DateTimeKind.Local), _
                                New DateTime(dEnd.Ticks, DateTimeKind.Local), _
                                New DateTime(dStartUTC.Ticks, DateTimeKind.Local), _
                                New DateTime(dEndUTC.Ticks, DateTimeKind.Local), _
                                nSchedule, nOfficerID, Report) Then
                Report = "<html><body><p>No report available.</p></body></html>"
            End If
            ' One viewer is shared through the caller and is recreated only after it is closed.
            ' The 700x512 size applies only when the viewer is created.
            If frmcaller.frmreporthtml Is Nothing OrElse frmcaller.frmreporthtml.IsDisposed Then
                frmcaller.frmreporthtml = New ReportHTML
                frmcaller.frmreporthtml.Width = 700
                frmcaller.frmreporthtml.Height = 512
            End If
            ' Show runs first because the first Show fires Load, which navigates to about:blank
            ' and would otherwise replace the report.
            frmcaller.frmreporthtml.Show()
            frmcaller.frmreporthtml.SetTitle(lstReports.GetItemText(lstReports.SelectedItem))
            frmcaller.frmreportHTML.Body = Report
            frmcaller.frmreportHTML.UpdateBody()

            If frmcaller.mnuClearReport.Checked = True Then
                ' 20000 ms, so the report is cleared after 20 seconds when the caller's option is
                ' checked.
                frmcaller.tmrClear.Interval = (20000)
                frmcaller.tmrClear.Enabled = True
            End If
        Catch ex As Exception
            Beep()
            MsgBox("Cannot access TalroTia site." + vbNewLine + ex.Message, _
                   MsgBoxStyle.OkOnly, "Access Failure")

        End Try
    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub

    Private Sub Reports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ReportRow As DataRow

        ' Centres over the caller, which must be set before Show. For example, caller Left 100 and
        ' Width 600 with this form at 312 wide give Left 244.
        Me.Left = frmcaller.Left + (frmcaller.Width - Me.Width) \ 2
        Me.Top = frmcaller.Top + (frmcaller.Height - Me.Height) \ 2

        Try
            Services.GetReportList(KV_USER, KV_PWD, ReportSet)
            lstReports.Items.Clear()
            If ReportSet IsNot Nothing Then
                For Each ReportRow In ReportSet.Tables(0).Rows
                    lstReports.Items.Add(CStr((ReportRow.Item("ReportName"))).Trim)
                Next
            End If
        Catch ex As Exception
            MsgBox("Failure connecting to TalroTia.example site." & vbNewLine + ex.Message, _
                   MsgBoxStyle.OkOnly, "Connection Error")
            ' The form closes itself on failure, so no empty picker stays open.
            Me.Close()
        End Try
    End Sub

    ' GetSubject will display a dialog which allows the user to select single or multiple
    ' subjects.
    ' Returns false is user selected CANCEL.
    ' Returns true and a list of subjectIDs in a int array if at least subject is selected.
    Public Function GetSubject(ByRef nSubjectList() As Integer, _
                              ByVal bMulti As Boolean) As Boolean
        Using temp As New GetSubjectArg

            temp.bMulti = bMulti

            ' Any result other than Cancel counts as acceptance.
            If temp.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return False

            ' An empty selection yields a zero-length array through ReDim(-1).
            ReDim nSubjectList(temp.nSubjectList.Length - 1)
            For i As Integer = 0 To temp.nSubjectList.Length - 1
                nSubjectList(i) = temp.nSubjectList(i)
            Next

            Return True
        End Using

    End Function

    ' GetDate will display a dialog which allows the user to select a specific date.
    ' Returns false is user selected CANCEL
    ' Returns true and a specific date is selected.
    Private Function GetDate(ByRef dDate As DateTime) As Boolean
        Using temp As New GetDate

            If temp.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return False

            dDate = temp.dDate
            Return True
        End Using

    End Function

    Public Function GetSchedule(ByRef nSchedule As Integer) As Boolean
        Using temp As New GetSchedule

            If temp.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return False

            nSchedule = temp.nSchedule
            Return True
        End Using


    End Function

    Public Function GetDateRange(ByRef dDate1 As DateTime, ByRef dDate2 As DateTime) As Boolean
        Using temp As New GetDateRange

            If temp.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return False

            dDate1 = temp.dDate1
            dDate2 = temp.dDate2
            Return True
        End Using

    End Function

    Public Function GetOfficers(ByRef nOfficerID As Integer) As Boolean
        Using temp As New GetOfficerArg

            ' get all officers not just those connected to a subject
            temp.bAll = True

            If temp.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return False

            nOfficerID = temp.nOfficerID

            ' -1 from the dialog means no officers exist, and this is handled like a cancel.
            If nOfficerID = -1 Then
                MsgBox("No Officers defined", MsgBoxStyle.OkOnly, "Reports")
                Return False
            End If

            Return True
        End Using

    End Function
End Class
