Public Class ReportHTML
    Inherits System.Windows.Forms.Form

    Dim objDoc As mshtml.IHTMLDocument2
    Dim status As Boolean = False
    Dim TempFile As String = Nothing
    Public Body As String
    Dim printFont As New System.Drawing.Font("Arial", 10)

    Private Sub ReportHTML_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        status = False

        Me.Text = "Report"
        AxWebBrowser.Navigate("about:blank")
    End Sub
    Public Sub SetTitle(ByVal Title As String)
        Me.Text = Title
    End Sub
    ''' <summary>
    ''' Prints to the default printer without a dialog. It blocks, pumping messages, until the page
    ''' reports complete, both before and after the print command.
    ''' </summary>
    Public Sub Print()
        Application.DoEvents()

        While AxWebBrowser.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
            Application.DoEvents()
        End While

        AxWebBrowser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINT, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
        While AxWebBrowser.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
            Application.DoEvents()
        End While
        Application.DoEvents()
    End Sub

    Public Sub UpdateBody()
        Try
            ' Text without table cells gets its line feeds turned into <br> so its line breaks
            ' show in HTML. Table markup is left as is. A Nothing Body throws here and ends in the
            ' message box below.
            If Body.IndexOf("<td") < 0 Then
                Body = Body.Replace(vbLf, "<br>")
            End If
            Dim FileName As String = System.IO.Path.ChangeExtension(System.IO.Path.GetTempFileName(), "tmp")
            StrToFile("<body>" & Body & "</body>", FileName)
            AxWebBrowser.Navigate(FileName)
            ' The browser reads the page from disk, so the temp file is kept until the next report
            ' replaces it or the form closes.
            While AxWebBrowser.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
                Application.DoEvents()
            End While
            Application.DoEvents()
            If TempFile IsNot Nothing Then System.IO.File.Delete(TempFile)
            TempFile = FileName
            ' Set only when the report loaded without an exception.
            status = True
        Catch excp As Exception
            MsgBox("Cannot Load the Report/Result" & vbCrLf & excp.Message, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Any existing file at cFileName is replaced.
    ''' </summary>
    Public Sub StrToFile(ByVal cExpression As String, ByVal cFileName As String)
        Dim fStream As System.IO.FileStream
        Dim fWriter As System.IO.StreamWriter
        If System.IO.File.Exists(cFileName) Then
            System.IO.File.Delete(cFileName)
        End If
        fStream = New System.IO.FileStream(cFileName, System.IO.FileMode.Create, System.IO.FileAccess.ReadWrite)
        fWriter = New System.IO.StreamWriter(fStream)
        fWriter.Write(cExpression)
        fWriter.Flush()
        fWriter.Close()
        fStream.Close()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        While AxWebBrowser.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
            Application.DoEvents()
        End While
        ' Unlike Print, this shows the print dialog so the user picks the printer.
        AxWebBrowser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINT, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_PROMPTUSER)
    End Sub

    Private Sub ReportHTML_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If TempFile IsNot Nothing Then System.IO.File.Delete(TempFile)
    End Sub

    Private Sub mnuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClear.Click
        Me.Text = "Report"
        AxWebBrowser.Navigate("about:blank")
    End Sub
End Class
