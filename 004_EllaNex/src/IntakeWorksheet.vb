''' <summary>
''' Collects the answers to an intake questionnaire through paired Yes/No and graded radio buttons
''' plus a job text box, and passes them to the rest of the program through shared variables that
''' live outside this form, not through return values. When bModify is set before the form is shown,
''' Load fetches the stored answers from Services.GetIntake and checks the matching buttons. Done
''' runs ValidateIntake, which copies every answer back into those shared variables and sets
''' bIntakeOK only when nothing is blank. Cancel clears bIntakeOK and bMedsUpdate. A Medications
''' dialog held by the form is opened from here once at least one medication condition is answered
''' Yes.
''' </summary>
Public Class IntakeWorksheet
    ''' <summary>
    ''' Set by the caller before the form is shown: True loads the existing answers from the service
    ''' in Load, False starts with every button unchecked; the value is also handed on to the
    ''' Medications dialog.
    ''' </summary>
    Public bModify As Boolean = False
    ''' <summary>
    ''' One Medications form is created with this worksheet and reused on every button click, so
    ''' each ShowDialog shows the same instance.
    ''' </summary>
    Dim frm As New Medications

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' bMedsUpdate being set means medication edits are pending, so the user confirms before
        ' both sets of changes are thrown away; answering No returns without touching either flag
        ' and leaves the worksheet open.
        If bMedsUpdate Then
            If MsgBox("Are you sure you want to cancel both Intake changes and medication changes?", MsgBoxStyle.YesNo, "Cancel") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        ' Clearing both flags on cancel tells the caller to save neither the intake nor the
        ' medications.
        bIntakeOK = False
        bMedsUpdate = False
        Close()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' A failed validation has already shown a message for the first blank question, so the
        ' form stays open for the user to answer it.
        If ValidateIntake() Then Close()
    End Sub

    Private Sub IntakeWorksheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Local flag that GetIntake is expected to fill; because it starts False, the controls are
        ' filled only when the service reports a usable record.
        Dim bMedicationOK As Boolean = False
        ' Set False before anything else so that every early exit below, and a form closed without
        ' Done, leaves the intake marked as not updated.
        bIntakeOK = False    ' Start off assuming not updating Intake
        If bModify Then   ' Modifying, so load what is existing
            Try
                ' The code after this call reads the same shared variables passed here, so it
                ' relies on the call filling them; a False return shows an error and leaves the
                ' form open with blank answers.
                If Not Services.GetIntake(KV_USER, KV_PWD, CurrentSubjectID, bWakeup, bNightPain, bApnea, bShiftWork, bWorkAlcohol, bWorkout, bTobacco, bMedsPain, bMedsAnxiety, bMedsADHD, bMedsDepression, bMedsOther, bRxMorning, bRxNoon, bRxEvening, bRxBedTime, nSnore, nActivityWork, nActivityGeneral, nSupplements, nPastUse, Job, bMedicationOK) Then
                    MsgBox("Failure to retrieve Intake Worksheet.", MsgBoxStyle.OkOnly, "Error")
                    Exit Sub
                End If
            Catch exp As Exception
                ' A thrown exception, such as a network failure, is reported with its message and
                ' ends Load early, again leaving every button unchecked.
                MsgBox("Failure connecting to uploadportal.example site." + vbCrLf + exp.Message, MsgBoxStyle.OkOnly, "Connection Error")
                Exit Sub
            End Try

            ' Each Yes/No pair below checks Y when the stored flag is True and N otherwise, so a
            ' loaded record never leaves a Yes/No pair blank and ValidateIntake will accept it
            ' unchanged.
            If bMedicationOK Then
                If bWakeup Then
                    rbWakeUpY.Checked = bWakeup
                Else
                    rbWakeUpN.Checked = True
                End If
                If bNightPain Then
                    rbNightPainY.Checked = bNightPain
                Else
                    rbNightPainN.Checked = True
                End If
                If bWorkout Then
                    rbWorkoutY.Checked = bWorkout
                Else
                    rbWorkoutN.Checked = True
                End If
                If bApnea Then
                    rbApneaY.Checked = bApnea
                Else
                    rbApneaN.Checked = True
                End If
                If bShiftWork Then
                    rbShiftWorkY.Checked = bShiftWork
                Else
                    rbShiftWorkN.Checked = True
                End If
                If bWorkAlcohol Then
                    rbAlcoholY.Checked = bWorkAlcohol
                Else
                    rbAlcoholN.Checked = True
                End If
                If bWorkout Then
                    rbWorkoutY.Checked = bWorkout
                Else
                    rbWorkoutN.Checked = True
                End If
                If bTobacco Then
                    rbTobaccoY.Checked = bTobacco
                Else
                    rbTobaccoN.Checked = True
                End If
                If bMedsPain Then
                    rbMedsPainY.Checked = bMedsPain
                Else
                    rbMedsPainN.Checked = True
                End If
                If bMedsAnxiety Then
                    rbMedsAnxietyY.Checked = bMedsAnxiety
                Else
                    rbMedsAnxietyN.Checked = True
                End If
                If bMedsDepression Then
                    rbMedsDepressionY.Checked = bMedsDepression
                Else
                    rbMedsDepressionN.Checked = True
                End If
                If bMedsADHD Then
                    rbMedsADHDY.Checked = bMedsADHD
                Else
                    rbMedsADHDN.Checked = True
                End If
                If bMedsOther Then
                    rbMedsOtherY.Checked = bMedsOther
                Else
                    rbMedsOtherN.Checked = True
                End If
                If bRxMorning Then
                    rbRxMorningY.Checked = bRxMorning
                Else
                    rbRxMorningN.Checked = True
                End If
                If bRxNoon Then
                    rbRxNoonY.Checked = bRxNoon
                Else
                    rbRxNoonN.Checked = True
                End If
                If bRxEvening Then
                    rbRxEveningY.Checked = bRxEvening
                Else
                    rbRxEveningN.Checked = True
                End If
                If bRxBedTime Then
                    rbRxBedTimeY.Checked = bRxBedTime
                Else
                    rbRxBedTimeN.Checked = True
                End If

                ' Graded answers are stored as 0-based indexes: 0, 1 and 2 map to the L, M and H
                ' buttons, for example nSnore = 1 checks rbSnoreM. A value outside the cases
                ' checks nothing, and ValidateIntake then asks the user for that answer.
                Select Case nSnore
                    Case 0
                        rbSnoreL.Checked = True
                    Case 1
                        rbSnoreM.Checked = True
                    Case 2
                        rbSnoreH.Checked = True
                End Select
                Select Case nActivityWork
                    Case 0
                        rbActivityWorkL.Checked = True
                    Case 1
                        rbActivityWorkM.Checked = True
                    Case 2
                        rbActivityWorkH.Checked = True
                End Select
                Select Case nActivityGeneral
                    Case 0
                        rbActivityGeneralL.Checked = True
                    Case 1
                        rbActivityGeneralM.Checked = True
                    Case 2
                        rbActivityGeneralH.Checked = True
                End Select
                ' Supplements has four grades, so 0 to 3 map to N, L, M and H; the L/M/H buttons
                ' therefore mean 1 to 3 here, not 0 to 2 as for snoring and activity.
                Select Case nSupplements
                    Case 0
                        rbSupplementsN.Checked = True
                    Case 1
                        rbSupplementsL.Checked = True
                    Case 2
                        rbSupplementsM.Checked = True
                    Case 3
                        rbSupplementsH.Checked = True
                End Select
                ' Past use also takes 0 to 3, mapped in order to the R, N, 3 and E buttons;
                ' ValidateIntake uses the same order when writing the value back.
                Select Case nPastUse
                    Case 0
                        rbPastUseR.Checked = True
                    Case 1
                        rbPastUseN.Checked = True
                    Case 2
                        rbPastUse3.Checked = True
                    Case 3
                        rbPastUseE.Checked = True
                End Select
                ' Trimmed on load as well as on save, so surrounding spaces from the stored value
                ' do not appear in the box.
                tbJob.Text = Job.Trim

            End If 'If bMedicationOK
        End If  'bModify
    End Sub   'Load

    ''' <summary>
    ''' Walks the questions in a fixed order and, for each, copies the checked button into its
    ''' shared variable or, if neither or none is checked, shows a message naming that question and
    ''' returns False. The answers checked before the blank one have already been written, so a
    ''' failed call can leave the shared variables partly updated while bIntakeOK stays False.
    ''' </summary>
    Private Function ValidateIntake() As Boolean
        ' Cleared first so that every early Return False leaves the intake marked as not valid.
        bIntakeOK = False
        If rbWakeUpN.Checked Then
            bWakeup = False
        ElseIf rbWakeUpY.Checked Then
            bWakeup = True
        Else
            MsgBox("Please answer ""Do you wake up often during sleep?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbNightPainN.Checked Then
            bNightPain = False
        ElseIf rbNightPainY.Checked Then
            bNightPain = True
        Else
            MsgBox("Please answer ""Does leg pain wake you at night?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbWorkoutN.Checked Then
            bWorkout = False
        ElseIf rbWorkoutY.Checked Then
            bWorkout = True
        Else
            MsgBox("Please answer ""Do you walk, run, bike, workout?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbApneaN.Checked Then
            bApnea = False
        ElseIf rbApneaY.Checked Then
            bApnea = True
        Else
            MsgBox("Please answer ""Do you have sleep apnea?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbShiftWorkN.Checked Then
            bShiftWork = False
        ElseIf rbShiftWorkY.Checked Then
            bShiftWork = True
        Else
            MsgBox("Please answer ""Do you work shift work/unusual hours?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbAlcoholN.Checked Then
            bWorkAlcohol = False
        ElseIf rbAlcoholY.Checked Then
            bWorkAlcohol = True
        Else
            MsgBox("Please answer ""Do you work with chemicals or" + vbCrLf + "or products that contain alcohol?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If

        If rbTobaccoN.Checked Then
            bTobacco = False
        ElseIf rbTobaccoY.Checked Then
            bTobacco = True
        Else
            MsgBox("Please answer ""Do you use tobacco products?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If

        ' Graded questions are written back with the same indexes Load reads: L = 0, M = 1, H = 2,
        ' so choosing rbActivityWorkH stores 2.
        If rbActivityWorkL.Checked Then
            nActivityWork = 0
        ElseIf rbActivityWorkM.Checked Then
            nActivityWork = 1
        ElseIf rbActivityWorkH.Checked Then
            nActivityWork = 2
        Else
            MsgBox("Please answer ""Rate your activity level at work:""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If

        If rbActivityGeneralL.Checked Then
            nActivityGeneral = 0
        ElseIf rbActivityGeneralM.Checked Then
            nActivityGeneral = 1
        ElseIf rbActivityGeneralH.Checked Then
            nActivityGeneral = 2
        Else
            MsgBox("Please answer ""Rate your activity level in general:""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        ' Supplements uses N = 0, L = 1, M = 2, H = 3, matching the four cases in Load.
        If rbSupplementsN.Checked Then
            nSupplements = 0
        ElseIf rbSupplementsL.Checked Then
            nSupplements = 1
        ElseIf rbSupplementsM.Checked Then
            nSupplements = 2
        ElseIf rbSupplementsH.Checked Then
            nSupplements = 3
        Else
            MsgBox("Please answer ""Do you use energy supplements/drinks?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If

        If rbSnoreL.Checked Then
            nSnore = 0
        ElseIf rbSnoreM.Checked Then
            nSnore = 1
        ElseIf rbSnoreH.Checked Then
            nSnore = 2
        Else
            MsgBox("Please answer ""Do you snore?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If

        ' The four time-of-day prescription questions are each required on their own; answering No
        ' to all of them is valid.
        If rbRxMorningN.Checked Then
            bRxMorning = False
        ElseIf rbRxMorningY.Checked Then
            bRxMorning = True
        Else
            MsgBox("Please answer ""Do you take prescription medications:" + vbCrLf + "Morning""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbRxNoonN.Checked Then
            bRxNoon = False
        ElseIf rbRxNoonY.Checked Then
            bRxNoon = True
        Else
            MsgBox("Please answer ""Do you take prescription medications:" + vbCrLf + "Noon""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbRxEveningN.Checked Then
            bRxEvening = False
        ElseIf rbRxEveningY.Checked Then
            bRxEvening = True
        Else
            MsgBox("Please answer ""Do you take prescription medications:" + vbCrLf + "Evening""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbRxBedTimeN.Checked Then
            bRxBedTime = False
        ElseIf rbRxBedTimeY.Checked Then
            bRxBedTime = True
        Else
            MsgBox("Please answer ""Do you take prescription medications:" + vbCrLf + "Bedtime""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If

        If rbMedsPainN.Checked Then
            bMedsPain = False
        ElseIf rbMedsPainY.Checked Then
            bMedsPain = True
        Else
            MsgBox("Please answer ""Are you taking prescription medications for:" + vbCrLf + "Pain""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbMedsAnxietyN.Checked Then
            bMedsAnxiety = False
        ElseIf rbMedsAnxietyY.Checked Then
            bMedsAnxiety = True
        Else
            MsgBox("Please answer ""Are you taking prescription medications for:" + vbCrLf + "Anxiety""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbMedsADHDN.Checked Then
            bMedsADHD = False
        ElseIf rbMedsADHDY.Checked Then
            bMedsADHD = True
        Else
            MsgBox("Please answer ""Are you taking prescription medications for:" + vbCrLf + "ADHD""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbMedsDepressionN.Checked Then
            bMedsDepression = False
        ElseIf rbMedsDepressionY.Checked Then
            bMedsDepression = True
        Else
            MsgBox("Please answer ""Are you taking prescription medications for:" + vbCrLf + "Depression""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        If rbMedsOtherN.Checked Then
            bMedsOther = False
        ElseIf rbMedsOtherY.Checked Then
            bMedsOther = True
        Else
            MsgBox("Please answer ""Are you taking prescription medications for:" + vbCrLf + "Other condition""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If

        ' R = 0, N = 1, 3 = 2, E = 3, the inverse of the mapping in Load.
        If rbPastUseR.Checked Then
            nPastUse = 0
        ElseIf rbPastUseN.Checked Then
            nPastUse = 1
        ElseIf rbPastUse3.Checked Then
            nPastUse = 2
        ElseIf rbPastUseE.Checked Then
            nPastUse = 3
        Else
            MsgBox("Please answer ""Describe your past alcohol and drug abuse:""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If
        ' A job made only of spaces counts as blank; a non-blank answer is stored without its
        ' surrounding spaces.
        If tbJob.Text.Trim.Length > 0 Then
            Job = tbJob.Text.Trim
        Else
            MsgBox("Please answer ""What is your job?""", MsgBoxStyle.Information, "Missing Answer")
            Return False
        End If

        ' Reached only when every question has an answer, so bIntakeOK True means all the shared
        ' intake variables have just been written from this form.
        bIntakeOK = True
        Return True

    End Function

    Private Sub btnMedications_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMedications.Click
        ' The Medications dialog opens only when at least one of the five condition questions is
        ' answered Yes; the time-of-day prescription answers play no part in this check. The test
        ' reads the buttons directly, so it works before Done has stored anything.
        If rbMedsPainY.Checked Or rbMedsAnxietyY.Checked Or rbMedsOtherY.Checked Or rbMedsADHDY.Checked Or rbMedsDepressionY.Checked Then
            ' Passes on whether existing data is being edited, so the dialog can tell a new entry
            ' from an edit.
            frm.bModify = bModify
            frm.ShowDialog()
        Else
            MsgBox("Please answer ""Are you taking prescription medications for:""" + vbCrLf + "before entering Medications", MsgBoxStyle.Information, "Missing Answer")
        End If
    End Sub

End Class
