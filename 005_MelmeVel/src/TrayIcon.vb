Public Class TrayIcon
    Inherits System.Windows.Forms.Form

    Private bHideMe As Boolean
    Dim KV_SCROLLKEY As Boolean = True
    Public WatchType As String = "ActiWatch"

    Private frmReportHTML As ReportHTML

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        If bUploadingFlag Then
            MsgBox("Cannot exit Scroll Key Uploader while uploading.", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
        LLHooks.UnhookKeyboard()
        GoAway()
    End Sub

    ''' <summary>
    ''' After disabling, Enable (item 0) becomes the default item. mnuEnable makes Disable (item 1)
    ''' the default.
    ''' </summary>
    Private Sub mnuDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisable.Click
        LLHooks.UnhookKeyboard()
        ctxNotify.MenuItems(0).DefaultItem = True
    End Sub

    Private Sub mnuEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnable.Click
        LLHooks.HookKeyboard()
        ctxNotify.MenuItems(1).DefaultItem = True
    End Sub

    Private Sub TrayIcon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmTray = Me
        frmTray.Text = "One Key Uploading In Progress"

        ' A second copy or a true STHome value ends this process before the keyboard is hooked.
        If PrevInstance() OrElse GetRegistryValue("STHome", False) Then
            GoAway()
            End
        End If

        KV_SCROLLKEY = GetRegistryValue("Scrollkey", KV_SCROLLKEY)
        If Not KV_SCROLLKEY Then GoAway()

        LLHooks.HookKeyboard()

        Me.Visible = False
        ' The first tmrUpload tick after load only hides the form and clears this flag. No upload
        ' runs then.
        bHideMe = True    ' IMPORTANT: One time to hide this form

        tmrUpload.Interval = 1000
        tmrUpload.Enabled = True

        ctxNotify.MenuItems(1).DefaultItem = True
        Application.DoEvents()
    End Sub
    Private Sub tmrUpload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpload.Tick
        Dim bHTMLWinOpen As Boolean = False

        ' Each tick runs once; only the keyboard hook arms the timer again.
        tmrUpload.Enabled = False
        Application.DoEvents()

        If bUploadingFlag Or bHideMe Then
            Me.Visible = False
            bHideMe = False

            Exit Sub
        End If

        ' While this is set, hotkeys are ignored, exit is refused and further ticks only hide the
        ' form.
        bUploadingFlag = True

        Me.lbSubject.Text = ""
        Me.lbUnit.Text = ""

        Try
            Me.Visible = True

            Dim x As New FromWatch
            x.FromWatch(frmTray, bHTMLWinOpen, frmReportHTML)
            If x.bKill Then GoAway()
            x = Nothing

            ' tmrClear closes the report window 20000 ms (20 seconds) later.
            If bHTMLWinOpen Then
                tmrClear.Interval = 20000
                tmrClear.Enabled = True
            End If
        Catch ex As Exception
            Me.Visible = False
        End Try
        ' Reached after success or a caught exception, so the flag is cleared either way.
        bUploadingFlag = False
        Me.Visible = False
        Application.DoEvents()
    End Sub
    Public Sub GoAway()
        ' The tray icon is hidden before exit so it does not linger in the notification area.
        Me.MelmeVel.Visible = False

        If frmReportHTML IsNot Nothing AndAlso Not frmReportHTML.IsDisposed Then
            frmReportHTML.Close()
        End If

        Application.Exit()
        Close()
    End Sub
    Private Function GetRegistryValue(ByVal key As String, ByVal DefaultValue As Object) As Object
        Dim rkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Talrotia", True)
        If rkey Is Nothing Then
            rkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
            rkey.CreateSubKey("Talrotia").Close()
            rkey.Close()
            rkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Talrotia", True)
        End If
        ' DefaultValue is returned when the value is missing. The subkey is created first if
        ' absent.
        Dim Value As Object = rkey.GetValue(key, DefaultValue)
        rkey.Close()

        Return Value
    End Function
    Private Function PrevInstance() As Boolean
        ' The array includes this process, so its upper bound exceeds 0 only with two or more
        ' copies. One copy gives length 1, UBound 0.
        If UBound(System.Diagnostics.Process.GetProcessesByName( _
                        System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then Return True
        Return False
    End Function

    Private Sub tmrClear_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClear.Tick
        tmrClear.Enabled = False
        If frmReportHTML IsNot Nothing AndAlso Not frmReportHTML.IsDisposed Then
            frmReportHTML.Close()
        End If
    End Sub
End Class
