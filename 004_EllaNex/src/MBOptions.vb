''' <summary>
''' A Windows Forms dialog that shows and edits three notification settings for one scope picked by
''' nTypeID: whether a screening blow is required every two hours, which BAC results trigger emails,
''' and whether missed-test emails are sent. The caller sets nTypeID, and for officer or subject
''' scope also nOfficerID or nSubjectID, before the form loads. Load reads the stored values through
''' Services, maps them onto checkboxes and keeps copies in the old fields. Done checks the Not Set
''' combinations and rebuilds the values. It then either writes global settings straight through
''' Services or leaves officer and subject values in the public fields with bGotOptions set True,
''' while Cancel restores the copies.
''' </summary>
Public Class MBOptions

    ' 0 - global, 1 - officer, 2 - subject
    Public nTypeID As Integer = 0
    Public nSubjectID As Integer = 0
    Public nOfficerID As Integer = 0

    ''' <summary>
    ''' Bit mask of result emails built in btnDone_Click: 2 Pass, 4 Fail, 8 Fault, 16 Not Set, so
    ''' the default 16 means only Not Set.
    ''' </summary>
    Public nBACEmail As Integer = 16

    ''' <summary>
    ''' Two-hour screening setting as encoded by btnDone_Click: 0 Not Set, 1 not required, 2
    ''' required.
    ''' </summary>
    Public n2hr As Integer = 0

    ''' <summary>
    ''' Missed-email setting: 2 send, 4 Not Set, 0 neither.
    ''' </summary>
    Public nMissedEmail As Integer = 4

    ''' <summary>
    ''' Values captured at load so Cancel can put the public fields back.
    ''' </summary>
    Public nBACEmailold As Integer = 16
    Public n2hrold As Integer = 0
    Public nMissedEmailold As Integer = 4

    Private Sub MBOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim nEmail As Integer = 0

        chk2HrBAC.Checked = False
        chk2hrNotSet.Enabled = False
        chk2hrNotSet.Checked = False
        chkHourlyNotSet.Enabled = False
        chkHourlyNotSet.Checked = False

        ' Cleared first so a cancelled dialog leaves it False, since only Done sets it.
        bGotOptions = False

        Select Case nTypeID
            Case 0
                chkNotSet.Enabled = False
                chkHourlyNotSet.Enabled = False
                ' Global scope uses id 0, and results are read back from the last argument; here
                ' any nonzero two-hour value ticks the box.
                Services.Get2HrBACOption(KV_USER, KV_PWD, 0, nTypeID, n2hr)
                If n2hr <> 0 Then chk2HrBAC.Checked = True
                Services.GetBACEmailOption(KV_USER, KV_PWD, 0, nTypeID, nEmail)
                Services.GetMissedEmailOption(KV_USER, KV_PWD, 0, nTypeID, nMissedEmail)
            Case 1
                chk2hrNotSet.Enabled = True
                chkNotSet.Enabled = True
                chkHourlyNotSet.Enabled = True
                ' With no officer chosen, nothing is fetched and every setting starts as Not Set.
                If nOfficerID <> 0 Then
                    Services.Get2HrBACOption(KV_USER, KV_PWD, nOfficerID, nTypeID, n2hr)
                    If n2hr = 2 Then chk2HrBAC.Checked = True
                    If n2hr = 0 Then chk2hrNotSet.Checked = True
                    Services.GetBACEmailOption(KV_USER, KV_PWD, nOfficerID, nTypeID, nEmail)
                    Services.GetMissedEmailOption(KV_USER, KV_PWD, nOfficerID, nTypeID, nMissedEmail)
                Else
                    n2hr = 0
                    chk2hrNotSet.Checked = True
                    nEmail = 16
                    nMissedEmail = 4
                    chkHourlyNotSet.Checked = True
                End If

            Case 2
                chk2hrNotSet.Enabled = True
                chkNotSet.Enabled = True
                chkHourlyNotSet.Enabled = True
                If nSubjectID <> 0 Then
                    Services.Get2HrBACOption(KV_USER, KV_PWD, nSubjectID, nTypeID, n2hr)
                    If n2hr = 2 Then chk2HrBAC.Checked = True
                    If n2hr = 0 Then chk2hrNotSet.Checked = True
                    Services.GetBACEmailOption(KV_USER, KV_PWD, nSubjectID, nTypeID, nEmail)
                    Services.GetMissedEmailOption(KV_USER, KV_PWD, nSubjectID, nTypeID, nMissedEmail)
                Else
                    n2hr = 0
                    chk2hrNotSet.Checked = True
                    nEmail = 16
                    nMissedEmail = 4
                    chkHourlyNotSet.Checked = True
                End If

        End Select

        chkPass.Checked = False
        chkFail.Checked = False
        chkFault.Checked = False
        chkNotSet.Checked = False
        ' Each set bit ticks its box; for example, a stored 10 (2 + 8) ticks Pass and Fault only.
        If (nEmail And 2) Then chkPass.Checked = True
        If (nEmail And 4) Then chkFail.Checked = True
        If (nEmail And 8) Then chkFault.Checked = True
        If (nEmail And 16) Then chkNotSet.Checked = True

        n2hrold = n2hr
        nBACEmailold = nEmail
        nMissedEmailold = nMissedEmail

        chkHourlyMissed.Checked = False
        If (nMissedEmail And 2) Then chkHourlyMissed.Checked = True
        ' Bit 4 ticks Not Set even in global scope, where that box was disabled above.
        If (nMissedEmail And 4) Then chkHourlyNotSet.Checked = True

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click

        ' Not Set must stand alone in each group, so the values built below never mix Not Set with
        ' a real choice.
        If chkNotSet.Checked And (chkPass.Checked Or chkFail.Checked Or chkFault.Checked) Then
            MsgBox("When Pass / Fail or Incompete is checked you cannot also check Not Set.", MsgBoxStyle.OkOnly, "Fatal Error")
            Exit Sub
        End If

        If chk2hrNotSet.Checked And chk2HrBAC.Checked Then
            MsgBox("When Require a Screening Blow is checked you cannot also check Not Set.", MsgBoxStyle.OkOnly, "Fatal Error")
            Exit Sub
        End If

        If chkHourlyMissed.Checked And chkHourlyNotSet.Checked Then
            MsgBox("When Send Missed BAC emails is checked you cannot also check Not Set.", MsgBoxStyle.OkOnly, "Fatal Error")
            Exit Sub
        End If

        ' Rebuilds the mask by summing bits; for example, Pass and Fail give 2 + 4 = 6.
        nBACEmail = 0
        If chkPass.Checked Then nBACEmail = nBACEmail + 2
        If chkFail.Checked Then nBACEmail = nBACEmail + 4
        If chkFault.Checked Then nBACEmail = nBACEmail + 8
        If chkNotSet.Checked Then nBACEmail = nBACEmail + 16

        If chk2HrBAC.Checked Then
            n2hr = 2
        Else
            n2hr = 1
        End If

        ' Not Set wins and yields 0, and the check above guarantees the screening box is unticked
        ' in that case.
        If chk2hrNotSet.Checked Then
            n2hr = 0
        End If

        nMissedEmail = 0
        If chkHourlyMissed.Checked Then nMissedEmail = 2
        ' Only one of these can be ticked after validation, so the result is 0, 2 or 4.
        If chkHourlyNotSet.Checked Then nMissedEmail = 4

        Select Case nTypeID
            Case 0
                ' CInt of a Boolean gives -1 when ticked and 0 when not, which Load's nonzero test
                ' reads back as ticked.
                Services.Update2HrBACOption(KV_USER, KV_PWD, 0, nTypeID, CInt(chk2HrBAC.Checked))
                Services.UpdateBACEmailOption(KV_USER, KV_PWD, 0, nTypeID, nBACEmail)
                Services.UpdateMissedEmailOption(KV_USER, KV_PWD, 0, nTypeID, nMissedEmail)
                bGotOptions = False
            ' Officer and subject values are not saved here but stay in nBACEmail, n2hr and
            ' nMissedEmail for the caller, flagged by bGotOptions.
            Case 1
                bGotOptions = True
            Case 2
                bGotOptions = True
        End Select

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Puts the public fields back to the values captured at load, so a caller reading them
        ' after Cancel sees the stored settings.
        n2hr = n2hrold
        nBACEmail = nBACEmailold
        nMissedEmail = nMissedEmailold

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
