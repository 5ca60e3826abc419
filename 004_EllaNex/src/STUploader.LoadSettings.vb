' Sets up the uploader's main window and handles its settings and holiday menus. At load it
' enforces a single instance, validates the stored user, restores options from the registry, and
' initialises the remote service before starting the loading timer. The menu handlers follow one
' pattern: confirm or call the service first, then flip the menu check and persist it, so a cancel
' or a failure leaves the state unchanged. Shared form fields link the holiday handlers:
' dsHolidays caches the fetched rows, and mIntSelectedCol and mAltSort carry sort state between
' column clicks. Panels are switched by hiding and showing top-level GroupBoxes.
Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

    Private Sub STUploader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A second copy exits at once unless debugging is on; End stops the process, so nothing
        ' below runs for that copy.
        If PrevInstance() And Not Common.Debugging Then
            Application.Exit()
            Me.Close()
            End
        End If

        'display splash
        frmProgressloading.Show()
        ' Lets the splash form paint before the blocking registry and network work that follows.
        Application.DoEvents()
        ' One flag drives the title suffix and every enrollment-related control below, so they
        ' appear or vanish together.
        If Common.bUseLifeStyles Then
            Me.Text = Me.Text + " With MobileBreath"
        End If
        btnPPLifeStyle.Visible = Common.bUseLifeStyles
        btnAddLifeStyle.Visible = Common.bUseLifeStyles
        btnModLifeStyle.Visible = Common.bUseLifeStyles
        chkBreathalyzer.Visible = Common.bUseLifeStyles
        gbEnrollment.Visible = Common.bUseLifeStyles
        gbModEnrollment.Visible = Common.bUseLifeStyles
        gbAddPPEnrollment.Visible = Common.bUseLifeStyles
        chkSTHome.Visible = Common.bUseLifeStyles
        fraSTHome.Text = "MobileBreath/STHome Devices"
        chkModBreathalyzer.Visible = Common.bUseLifeStyles
        chkModSTHome.Visible = Common.bUseLifeStyles

        ' An Access value of 0 forces the security dialog. SecurityFlag remembers that it was
        ' shown, so the access dialog further down is skipped on the same load.
        KV_ACCESS = GetRegistryValue("Access", 0)

        Dim SecurityFlag As Boolean = False
        If KV_ACCESS = 0 Then
            frmSecurity.frmCaller = Me
            frmSecurity.ShowDialog()
            SecurityFlag = True
        End If

        KV_USER = GetRegistryValue("User", "")
        KV_PWD = GetRegistryValue("Pwd", "")

        bSTHome = False

        IsValidated = False
        ' Loops until validation succeeds. ValidateUser counts as success when it returns a
        ' non-empty string, and a failed check shows a message and leaves the loop with
        ' IsValidated still False. With no stored user name, the user dialog is shown instead.
        While Not IsValidated
            If KV_USER = "" Then
                frmUser = New User
                frmUser.frmcaller = Me
                frmUser.ShowDialog()
            Else
                Dim emailmsg As String = ValidateUser(KV_USER, KV_PWD)
                If emailmsg <> "" Then
                    IsValidated = True
                Else
                    IsValidated = False
                    'User Validation failed
                    MsgBox("Cannot Validate user email", , "Cannot Validate")
                    Exit While
                End If
            End If

        End While
        UTCUpdate()
        ' The stored supervisor mode defaults to the menu's current state. If bSTHome is True at
        ' this point, it overrides the stored value and forces the mode on.
        mnuMode.Checked = GetRegistryValue("SupervisorMode", mnuMode.Checked)
        If bSTHome Then
            mnuMode.Checked = True
        End If
        KV_AUTOUPLOAD = GetRegistryValue("AutoUpload", KV_AUTOUPLOAD)
        mnuAutoUpload.Checked = KV_AUTOUPLOAD
        KV_SCROLLKEY = GetRegistryValue("Scrollkey", KV_SCROLLKEY)
        mnuScrollKey.Checked = KV_SCROLLKEY
        ' Access is read again after the security, user and validation dialogs above have run.
        KV_ACCESS = GetRegistryValue("Access", 0)

        ' The access dialog appears only when supervisor mode is off and the security dialog was
        ' not already shown during this load. The form instance is created once and reused.
        If Not mnuMode.Checked And Not SecurityFlag Then
            If frmAccess Is Nothing Then
                frmAccess = New Access
                frmAccess.frmCaller = Me
            End If
            frmAccess.ShowDialog()
        End If

        KV_DIRECTORY = GetRegistryValue("Directory", Application.ExecutablePath)
        ' strip off file name
        KV_DIRECTORY = KV_DIRECTORY.Substring(0, KV_DIRECTORY.LastIndexOf("\") + 1)
        ' get com port
        KV_COMPORT = GetRegistryValue("ComPort", 0)

        ' A port of 0 means none is stored, so port 1 becomes the default and is saved right away.
        If KV_COMPORT = 0 Then
            KV_COMPORT = 1
            SetRegistryValue("ComPort", KV_COMPORT)
        End If
        ' set the watch type
        ReadWatch.SetWatchType(WatchType)

        ' Ports are 1-based and menu items 0-based: port 1 checks item 0. The port must be within
        ' the item count, or the indexer throws.
        mnuComPort.MenuItems(KV_COMPORT - 1).Checked = True

        ' Each output option keeps its last saved state; the second argument is the default used
        ' when nothing is stored.
        mnuClearReport.Checked = GetRegistryValue("ClearReport", False)
        mnuEnableDisplay.Checked = GetRegistryValue("DisplayResults", True)
        mnuEnablePrint.Checked = GetRegistryValue("PrintResults", False)
        mnuPrintFails.Checked = GetRegistryValue("PrintFails", False)
        mnuPrintPassed.Checked = GetRegistryValue("PrintPassed", False)
        mnuLabelPrinter.Checked = GetRegistryValue("LabelPrinter", False)

        ' If initialisation fails, only the missed-upload, first-upload and no-email menus are
        ' reset to fixed defaults. The other menus passed in keep their current checks.
        Try
            Application.DoEvents()
            Services.UploaderInit3(KV_USER, KV_PWD, mnuUAMissed.Checked, mnuUAFirst.Checked, mnuNoEmail.Checked, mnuForceSTHomeUA.Checked, nWindowMinutes, mnuMBNoSched.Checked)
        Catch th As Exception
            MsgBox("Cannot access the internet." + vbCrLf + "Cannot initialize - using default values." + vbCrLf + th.Message)
            mnuUAMissed.Checked = True
            mnuUAFirst.Checked = False
            mnuNoEmail.Checked = False
        End Try

        Me.lblVersion.Text = "Version " + Application.ProductVersion
        showVersion()

        ' showVersion has just set Width to 760, so this centering uses that width. A 200-pixel
        ' label gets Left = (760 - 200) / 2 = 280.
        lblVersion.Left = (Width - lblVersion.Width) / 2
        'these values to allow MTU with 100 watches to upload completely in 1 HTTP session
        Services.Timeout = 360000
        ' The timer is enabled last, so its ticks start only once every setting above is in place.
        tmrLoading.Enabled = True
    End Sub

    ''' <summary>
    ''' The prompt names the mode being switched to, judged by the current check. Cancel leaves the
    ''' menu, KV_AUTOUPLOAD and the registry as they were.
    ''' </summary>
    Private Sub mnuAutoUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutoUpload.Click
        Dim PromptText As String
        If mnuAutoUpload.Checked Then
            PromptText = "Confirm switch to Manual Upload Mode" & vbCrLf & _
                "Data must be uploaded manually."
        Else
            PromptText = "Confirm switch to Automatic Upload Mode" & vbCrLf & _
                "Data will be uploaded automatically."
        End If

        If MsgBox(PromptText, MsgBoxStyle.OkCancel, "Upload Mode") = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        mnuAutoUpload.Checked = Not mnuAutoUpload.Checked
        KV_AUTOUPLOAD = mnuAutoUpload.Checked
        SetRegistryValue("AutoUpload", KV_AUTOUPLOAD)
    End Sub

    ''' <summary>
    ''' Same confirm-then-toggle pattern as auto upload. The saved value is written at once, but the
    ''' prompt says it takes effect only after a reboot.
    ''' </summary>
    Private Sub mnuScrollKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScrollKey.Click
        Dim PromptText As String
        If mnuScrollKey.Checked Then
            PromptText = "Confirm turning off Scroll Lock Key uploading" & vbCrLf & _
                "Watches can only be read with STUploadManager." & vbCrLf & _
                "This will not take effect until you reboot."
        Else
            PromptText = "Confirm turning on Scroll Lock Key uploading" & vbCrLf & _
                "Watches can be uploaded by pressing the Scroll Lock Key." & vbCrLf & _
                "This will not take effect until you reboot."
        End If

        If MsgBox(PromptText, MsgBoxStyle.OkCancel, "Scroll Lock Key") = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        mnuScrollKey.Checked = Not mnuScrollKey.Checked
        KV_SCROLLKEY = mnuScrollKey.Checked
        SetRegistryValue("Scrollkey", KV_SCROLLKEY)
    End Sub

    ''' <summary>
    ''' The service gets the negated value before the menu changes. The check flips only when the
    ''' call succeeds, so after a network error the menu still matches the server.
    ''' </summary>
    Private Sub mnuNoEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNoEmail.Click
        Dim EmailText As String

        Try
            ' I change mnuNoEmail.Checked to the opposite of the current value retrieved
            Application.DoEvents()
            Services.SetNoEmail(KV_USER, KV_PWD, Not mnuNoEmail.Checked)
        Catch ex As Exception
            MsgBox("Cannot access the internet." + vbCrLf + "Cannot update Only Send Officer Email." + vbCrLf + ex.Message, , "Error Updating")
            Exit Sub
        End Try


        ' toggle menu check
        mnuNoEmail.Checked = Not mnuNoEmail.Checked
        EmailText = "disabled"
        If mnuNoEmail.Checked Then
            EmailText = "enabled"
        End If

        MsgBox("Only Send Officer Email " & EmailText & ".", , "Updated")
    End Sub

    ''' <summary>
    ''' While bSTHome is True, clicks are ignored, so the mode stays forced on as set at load.
    ''' </summary>
    Private Sub mnuMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMode.Click
        If bSTHome Then
            Return
        End If
        Dim promptString As String
        If mnuMode.Checked Then
            promptString = "disabled"
        Else
            promptString = "enabled"
        End If

        If MsgBox("Confirm changing Supervised mode to " & promptString & ".", MsgBoxStyle.OkCancel, "Supervised Mode") = MsgBoxResult.Ok Then
            ' toggle check
            mnuMode.Checked = Not mnuMode.Checked
            SetRegistryValue("SupervisorMode", mnuMode.Checked)

        End If
    End Sub

    ''' <summary>
    ''' Creates the user form lazily and reuses it afterwards. The load path creates its own new
    ''' instance each time it needs one.
    ''' </summary>
    Private Sub mnuUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUser.Click
        If frmUser Is Nothing Then
            frmUser = New User
            frmUser.frmcaller = Me
        End If
        frmUser.ShowDialog()

    End Sub

    Private Sub mnuSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSecurity.Click
        If frmSecurity Is Nothing Then
            frmSecurity = New Security
            frmSecurity.frmCaller = Me
        End If
        frmSecurity.ShowDialog()

    End Sub

    ''' <summary>
    ''' A trailing backslash is added when missing, so the saved directory has the same form as the
    ''' one built at load. For example, "D:\Data" is stored as "D:\Data\".
    ''' </summary>
    Private Sub mnuDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDirectory.Click
        dlgDirectory.SelectedPath = KV_DIRECTORY

        If dlgDirectory.ShowDialog() = DialogResult.OK Then
            If dlgDirectory.SelectedPath(dlgDirectory.SelectedPath.Length - 1) <> "\" Then
                KV_DIRECTORY = dlgDirectory.SelectedPath + "\"
            Else
                KV_DIRECTORY = dlgDirectory.SelectedPath
            End If
            SetRegistryValue("Directory", KV_DIRECTORY)
        End If
    End Sub

    ''' <summary>
    ''' Sixteen port items share this handler. The caption is split on spaces and its second token
    ''' becomes the port number, so a caption like "COM 5" gives port 5 and checks item 4. The old
    ''' item is unchecked first, and the open reader is closed so it does not stay on the old port.
    ''' </summary>
    Private Sub mnuComPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCom1.Click, mnuCom10.Click, mnuCom11.Click, mnuCom12.Click, mnuCom13.Click, mnuCom14.Click, mnuCom15.Click, mnuCom16.Click, mnuCom2.Click, mnuCom3.Click, mnuCom4.Click, mnuCom5.Click, mnuCom6.Click, mnuCom7.Click, mnuCom8.Click, mnuCom9.Click
        Dim strTemp() As String
        Dim strTemp2 As String

        mnuComPort.MenuItems(KV_COMPORT - 1).Checked = False
        strTemp2 = CType(sender, System.Windows.Forms.MenuItem).Text
        strTemp = strTemp2.Split(" ".ToCharArray)
        KV_COMPORT = CInt(strTemp(1))
        ReadWatch.CloseReader()
        mnuComPort.MenuItems(KV_COMPORT - 1).Checked = True

        SetRegistryValue("ComPort", KV_COMPORT)
    End Sub

    ''' <summary>
    ''' Closes the reader and the report form (only if it still exists and isn't disposed) before
    ''' exiting. When bSTHome is True, an external client is launched by shell execute; if the
    ''' launch fails, a message is shown and the exit still goes ahead.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ReadWatch.CloseReader()
        If Not frmreporthtml Is Nothing Then
            If Not frmreporthtml.IsDisposed Then
                frmreporthtml.Close()
            End If
        End If
        frmreporthtml = Nothing
        If bSTHome Then
            Try
                Dim si As New ProcessStartInfo
                si.UseShellExecute = True
                si.FileName = "c:\program files\STHome\STUploaderClient.exe"
                Process.Start(si)
                si = Nothing
            Catch ex As Exception
                MsgBox("Cannot start STUploaderClient.exe" + vbCrLf + ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Same server-first toggle as the no-email option: the menu flips only after the service
    ''' accepts the negated value.
    ''' </summary>
    Private Sub mnuUAMissed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUAMissed.Click
        Dim MsgText As String

        Try
            Application.DoEvents()
            ' I change mnuUAMissed.Checked to the opposite of the current value retrieved
            Services.SetUAMissed(KV_USER, KV_PWD, Not mnuUAMissed.Checked)
        Catch ex As Exception
            MsgBox("Cannot access the internet." + vbCrLf + "Cannot update Force UA When Upload Missed." + vbCrLf + ex.Message, , "Error Updating")
            Exit Sub
        End Try

        mnuUAMissed.Checked = Not mnuUAMissed.Checked
        MsgText = "disabled"
        If mnuUAMissed.Checked Then
            MsgText = "enabled"
        End If

        MsgBox("Force UA When Upload Missed " & MsgText & ".", , "Updated")

    End Sub

    ''' <summary>
    ''' Same server-first toggle for the first-upload option; a network error leaves the check as it
    ''' was.
    ''' </summary>
    Private Sub mnuUAFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUAFirst.Click
        Dim MsgText As String

        Try
            Application.DoEvents()
            ' I change mnuUAFirst.Checked to the opposite of the current value retrieved
            Services.SetUAFirst(KV_USER, KV_PWD, Not mnuUAFirst.Checked)
        Catch ex As Exception
            MsgBox("Cannot access the internet." + vbCrLf + "Cannot update Force UA On First Upload." + vbCrLf + ex.Message, , "Error Updating")
            Exit Sub
        End Try

        mnuUAFirst.Checked = Not mnuUAFirst.Checked
        MsgText = "disabled"
        If mnuUAFirst.Checked Then
            MsgText = "enabled"
        End If

        MsgBox("Force UA When First Upload " & MsgText & ".", , "Updated")

    End Sub

    ''' <summary>
    ''' Resetting mIntSelectedCol to -1 makes the next column click count as a new column, so it
    ''' starts a fresh sort. Holidays are fetched only when the cached dataset is empty; a failed
    ''' fetch clears the frames, while an exception leaves the holiday frame showing.
    ''' </summary>
    Private Sub mnuHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHolidays.Click
        SetFrame("fraHoliday")
        mIntSelectedCol = -1
        mAltSort = False
        Try
            ' populate lstholidays from dsholidays
            If dsHolidays.Tables.Count = 0 OrElse dsHolidays.Tables(0).Rows.Count = 0 Then
                Application.DoEvents()
                If Not Services.GetHolidaysForCustomer(KV_USER, KV_PWD, dsHolidays) Then
                    MsgBox("Error retrieving Holiday information.", , "Error")
                    ClearFrames()
                    Exit Sub
                End If
            End If

            LoadHolidays(lstholidays, dsHolidays)
        Catch ex As Exception
            MsgBox("Cannot access the internet." + vbCrLf + "Cannot view/update Holidays." + vbCrLf + ex.Message, , "Error Updating")
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' A new sorter is built on every click. mIntSelectedCol and mAltSort are shared by both list
    ''' views, so clicking the same column index in the other list toggles the sort rather than
    ''' restarting it. The first click on a column sets AltSort to True, and each repeat click on it
    ''' flips the value.
    ''' </summary>
    Private Sub lstViewHolidays_ColumnClick(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
        Handles lstholidays.ColumnClick, lstPresets.ColumnClick

        ' Create an instance of a ColumnSorting class and assign it to 
        ' the ListView's ListViewItemSorter property.
        Dim lvwColumnSorter As New LstSort()

        ' Set the Sort only by the following in the ColumnSorting class.
        lvwColumnSorter.column = e.Column
        lvwColumnSorter.AsDate = False

        ' Column 1 is compared as a month; every other column is compared without month or date
        ' handling.
        If lvwColumnSorter.column = 1 Then
            lvwColumnSorter.AsMonth = True
        Else
            lvwColumnSorter.AsMonth = False
        End If

        Try
            ' Determine whether the column is the same as the last column 
            ' clicked. If so, change the sort order or sort alternatively.
            ' Otherwise, sort the new column in ascending order.
            If mIntSelectedCol = e.Column Then
                mAltSort = Not mAltSort
                lvwColumnSorter.AltSort = mAltSort
            Else
                mIntSelectedCol = e.Column
                mAltSort = True
                lvwColumnSorter.AltSort = True
            End If
            ' Assign it as the ListView's ListViewItemSorter property, 
            ' thereby instructing it to sort.
            CType(sender, ListView).ListViewItemSorter = lvwColumnSorter

        Catch er As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' An asterisk marks a holiday that has the weekend fix.
    ''' </summary>
    Private Function FixFlag(ByVal bWeekEndFix As Boolean) As String
        If bWeekEndFix Then
            Return "*"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Reads the fields by column name and converts them implicitly. Each column must hold a value,
    ''' because a DBNull cannot convert to Integer or Boolean and the call throws.
    ''' </summary>
    Private Function WhenHoliday(ByVal row As DataRow) As String
        Return WhenHoliday(row("Month"), row("Day"), row("Ordinal"), row("weekday"), row("bWeekEndFix"), row("ntype"))
    End Function

    ''' <summary>
    ''' Type 0 is a fixed date and type 1 is the ordinal weekday of a month. Any other type yields
    ''' only the flag. For example, type 0 with month 3, day 17 and the fix set gives Months(3)
    ''' &amp; " 17*".
    ''' </summary>
    Private Function WhenHoliday(ByVal Month As Integer, ByVal Day As Integer, ByVal Ordinal As Integer, ByVal Weekday As Integer, ByVal bWeekEndFix As Boolean, ByVal nType As Integer) As String
        Dim str As String

        str = ""

        Select Case nType
            Case 0
                str = Months(Month) & " " & Day.ToString
            Case 1
                str = Months(Month) & " on the " & Ordinals(Ordinal) & " " & Days(Weekday)
        End Select


        Return str & FixFlag(bWeekEndFix)
    End Function

    ''' <summary>
    ''' Fixes the window at 760 by 312 and centers it on the screen that contains point (10,10). On
    ''' a 1920 by 1080 screen, the top-left lands at (580, 384). Every top-level GroupBox is hidden
    ''' and docked to fill, and only then is pnlVersion shown, so it stays visible behind later
    ''' frames.
    ''' </summary>
    Public Sub showVersion()
        Me.Height = 312
        Me.Width = 760

        Dim pnt As Point
        Dim rect As Rectangle
        pnt = New Point(10, 10)
        rect = Screen.GetBounds(pnt)

        SetDesktopLocation(((rect.Right - Width) / 2), ((rect.Bottom - Height) / 2))

        Dim ctl As Control
        For Each ctl In Me.Controls
            If ctl.GetType().FullName = "System.Windows.Forms.GroupBox" Then
                ctl.Visible = False
                ctl.Dock = DockStyle.Fill
            End If
        Next

        pnlVersion.Visible = True
        pnlVersion.SendToBack()
    End Sub

    ''' <summary>
    ''' Shows the one GroupBox named fraName and hides the rest, leaving pnlVersion untouched. The
    ''' match is on the exact type name, so subclasses and nested controls are not affected, and an
    ''' unknown name hides every frame.
    ''' </summary>
    Public Sub SetFrame(ByVal fraName As String)
        Dim ctl As Control

        For Each ctl In Me.Controls
            If ctl.GetType().FullName = "System.Windows.Forms.GroupBox" And Not ctl.Name = "pnlVersion" Then
                If Not ctl.Name = fraName Then
                    ctl.Visible = False
                Else
                    ctl.Visible = True
                    ctl.BringToFront()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Hides the info box and every top-level GroupBox except pnlVersion, so the version panel is
    ''' what remains visible.
    ''' </summary>
    Public Sub ClearFrames()
        tbInfo.Visible = False
        Dim ctl As Control

        For Each ctl In Me.Controls
            If ctl.GetType().FullName = "System.Windows.Forms.GroupBox" And Not ctl.Name = "pnlVersion" Then
                ctl.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' The Type selection picks the form: 0 adds or updates presets, 1 a fixed date and 2 an
    ''' ordinal weekday. bAddFlag chooses between add and update, which both use nHolidayID.
    ''' Afterwards the list is always fetched again and reloaded. A missing description exits early
    ''' and leaves the edit frame open; every other path hides it.
    ''' </summary>
    Private Sub btnOKHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOKHolidays.Click
        Try
            Select Case [Type].SelectedIndex
                Case 0
                    Dim lvItem As ListViewItem
                    Dim nPreset As Integer
                    ' Each selected preset is sent on its own, so one that fails or is already
                    ' present doesn't stop the rest. The preset id is read from sub-item 9 here
                    ' but compared against sub-item 8 of the holiday list.
                    For Each lvItem In lstPresets.SelectedItems
                        nPreset = CType(lvItem.SubItems(9).Text, Integer)
                        If Not findPreset(nPreset, lstholidays) Then

                            If bAddFlag Then
                                Application.DoEvents()
                                If Not Services.AddHoliday(KV_USER, KV_PWD, 0, 0, 1, 0, 0, "", False, nPreset, nHolidayID) Then
                                    MsgBox("Error setting Holiday.", , "Error")
                                End If
                            Else
                                Application.DoEvents()
                                If Not Services.UpdateHoliday(KV_USER, KV_PWD, 0, 0, 1, 0, 0, "", False, nPreset, nHolidayID) Then
                                    MsgBox("Error setting Holiday.", , "Error")
                                End If
                            End If
                        Else
                            MsgBox("Preset '" & lvItem.SubItems(0).Text & "' already in holiday list.", , "Error")
                        End If
                    Next
                Case 1
                    If Description.Text.Trim.Length = 0 Then
                        MsgBox("Description is required.", , "Required Field")
                        Exit Sub
                    End If
                    If bAddFlag Then
                        Application.DoEvents()
                        If Not Services.AddHoliday(KV_USER, KV_PWD, 0, SelectMonth.SelectedIndex, SelectDay.Value, 0, 0, Description.Text, chkFix.Checked, 0, nHolidayID) Then
                            MsgBox("Error setting Holiday.", , "Error")
                        End If
                    Else
                        Application.DoEvents()
                        If Not Services.UpdateHoliday(KV_USER, KV_PWD, 0, SelectMonth.SelectedIndex, SelectDay.Value, 0, 0, Description.Text, chkFix.Checked, 0, nHolidayID) Then
                            MsgBox("Error setting Holiday.", , "Error")
                        End If
                    End If
                Case 2
                    If DescriptionOrdinal.Text.Trim.Length = 0 Then
                        MsgBox("Description is required.", , "Required Field")
                        Exit Sub
                    End If
                    If bAddFlag Then
                        Application.DoEvents()
                        If Not Services.AddHoliday(KV_USER, KV_PWD, 1, SelectMonthOrdinal.SelectedIndex, 0, SelectWeekDay.SelectedIndex, SelectOrdinal.SelectedIndex, DescriptionOrdinal.Text, False, 0, nHolidayID) Then
                            MsgBox("Error setting Holiday.", , "Error")
                        End If
                    Else
                        Application.DoEvents()
                        If Not Services.UpdateHoliday(KV_USER, KV_PWD, 1, SelectMonthOrdinal.SelectedIndex, 0, SelectWeekDay.SelectedIndex, SelectOrdinal.SelectedIndex, DescriptionOrdinal.Text, False, 0, nHolidayID) Then
                            MsgBox("Error setting Holiday.", , "Error")
                        End If
                    End If
            End Select
            Application.DoEvents()
            Services.GetHolidaysForCustomer(KV_USER, KV_PWD, dsHolidays)
            LoadHolidays(lstholidays, dsHolidays)
        Catch ex As Exception
            MsgBox("Error setting Holiday.", , "Error")
        End Try
        fraEditHoliday.Visible = False
    End Sub

    ''' <summary>
    ''' A linear scan that returns False for an empty list. A sub-item that isn't numeric throws,
    ''' and the caller's Try catches it.
    ''' </summary>
    Private Function findPreset(ByVal nPreset As Integer, ByVal lst As ListView) As Boolean
        Dim lvItem As ListViewItem
        For Each lvItem In lst.Items()
            If CType(lvItem.SubItems(8).Text, Integer) = nPreset Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Closes only the editor; the holiday list frame stays open.
    ''' </summary>
    Private Sub btnCancelHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelHolidays.Click
        fraEditHoliday.Visible = False
    End Sub

    ''' <summary>
    ''' Leaves the holiday screen by hiding every frame except the version panel.
    ''' </summary>
    Private Sub btnDoneHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoneHolidays.Click
        ClearFrames()
    End Sub

End Class
