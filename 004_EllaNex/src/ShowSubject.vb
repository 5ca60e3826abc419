''' <summary>
''' Shows the current subject's details in a read-only dialog, placed over the form in frmParent,
''' and closes on OK; Load fills it from shared Current values and asks Services for enrollment
''' flags.
''' </summary>
Public Class ShowSubject

    Public frmParent As System.Windows.Forms.Form
    ''' <summary>
    ''' Held True only while Load sets chkDefaultEmail.Checked from code.
    ''' </summary>
    Dim bchkdefaultemail As Boolean = False

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub ShowSubject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'load the subject info
        lblSubject.Text = CurrentSubject
        lblFirstName.Text = CurrentFirstname
        lblLastName.Text = CurrentLastName


        lbEmail.DataSource = Nothing
        gbEnrollment.Visible = bUseLifeStyles

        If (CurrentEmail.Count > 0) Then
            lbEmail.DataSource = CurrentEmail
        End If

        bchkdefaultemail = True
        chkDefaultEmail.Checked = CurrentDefaultEmail
        bchkdefaultemail = False
        ' DOB is blanked unless it is at least two days before now; a DOB of today gives today+2 >
        ' now, so it shows empty.
        If Date.Compare(CurrentDOB.AddDays(2), Now) > 0 Then
            lblDOB.Text = ""
        Else
            lblDOB.Text = CurrentDOB.ToString("MM/dd/yyyy")
        End If
        lblClass.Text = CurrentJobClassificationText
        ' A classification of 0 leaves the second class label empty and disabled.
        If CurrentClassification = 0 Then
            lblClass2.Text = ""
            lblClass2.Enabled = False
        Else
            lblClass2.Text = CurrentClassificationText
            lblClass2.Enabled = True
        End If

        Dim bHasFingerprint As Boolean = False
        Dim bHasImage As Boolean = False
        Dim bHasVoice As Boolean = False
        lblSchedule.Text = CurrentScheduleText
        Dim iEnrollment As Integer
        ' The flags start False, so a check box stays unchecked unless the call sets its flag.
        Services.GetEnrollment(KV_USER, KV_PWD, CurrentSubjectID, bHasFingerprint, bHasImage, bHasVoice, iEnrollment)
        chkFinger.Checked = bHasFingerprint
        chkImage.Checked = bHasImage
        chkVoice.Checked = bHasVoice

        ' frmParent must be set before Load. The dialog is centred horizontally on it and shares
        ' its top: Left 100, width 800, dialog width 400 gives Left 300.
        Me.Left = frmParent.Left + CInt((frmParent.Width - Me.Width) / 2)
        Me.Top = frmParent.Top

    End Sub

End Class
