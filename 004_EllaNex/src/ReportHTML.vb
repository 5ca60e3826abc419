Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports mshtml

''' <summary>
''' Report viewer that hosts the WebBrowser control. Callers set Body and then call UpdateBody to
''' render it.
''' </summary>
Public Class ReportHTML

    Private WithEvents m_PrintDocument As PrintDocument

    ' Import BitBlt from GDI32.DLL
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean

    Private Const SRCCOPY As Integer = &HCC0020
    Private m_PrintBitmap As Bitmap
    Private objDoc As mshtml.IHTMLDocument2
    Private status As Boolean = False
    Private TempFile As String = Nothing
    Public Body As String
    Private printFont As New Font("Arial", 10)

    Private Sub ReportHTML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        status = False
        Me.Text = "Report"
        AxWebBrowser.Navigate("about:blank")

    End Sub

    Public Sub SetTitle(ByVal Title As String)
        Me.Text = Title
    End Sub

    Public Sub Print()
        Application.DoEvents()
        ' ExecWB printing needs a fully loaded document. DoEvents keeps messages flowing so the
        ' control can finish loading.
        Do While AxWebBrowser.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
            Application.DoEvents()
        Loop

        ' This prints straight to the default printer with no dialog, unlike the Print menu.
        AxWebBrowser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINT, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER _
         )

        ' Returning only once the control reports complete stops a following navigation from
        ' replacing the page mid-print.
        Do While AxWebBrowser.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
            Application.DoEvents()
        Loop
        Application.DoEvents()
    End Sub

    Public Sub UpdateBody()
        Try
            Dim path As String
            ' Text with no table cells is treated as plain text, so line feeds become <br> to keep
            ' line breaks. A Nothing Body throws here and ends in the message box below.
            If Body.IndexOf("<td") < 0 Then Body = Body.Replace(vbLf, "<br>")
            path = IO.Path.ChangeExtension(IO.Path.GetTempFileName, "tmp")
            StrToFile("<body>" + Body + "</body>", path)
            ' The report is loaded from a temporary file rather than from a string. The browser
            ' reads it from disk, so it is kept until the next report replaces it or the form
            ' closes.
            AxWebBrowser.Navigate(path)
            Do While AxWebBrowser.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
                Application.DoEvents()
            Loop
            Application.DoEvents()
            If TempFile IsNot Nothing Then IO.File.Delete(TempFile)
            TempFile = path
            ' status becomes True only after a load that completed without error.
            status = True
        Catch ex As Exception
            MsgBox("Cannot Load the Report/Result" + vbNewLine + ex.Message, _
                   MsgBoxStyle.OkOnly, "Error")

        End Try

    End Sub

    ''' <summary>
    ''' This replaces any existing file. StreamWriter on a stream writes UTF-8 without a byte order
    ''' mark.
    ''' </summary>
    Public Sub StrToFile(ByVal cExpression As String, ByVal cFileName As String)
        Dim fs As FileStream
        Dim sw As StreamWriter

        If File.Exists(cFileName) Then File.Delete(cFileName)

        fs = New FileStream(cFileName, FileMode.Create, FileAccess.ReadWrite)
        sw = New StreamWriter(fs)
        sw.Write(cExpression)
        sw.Flush()
        sw.Close()
        fs.Close()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Do While AxWebBrowser.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
            Application.DoEvents()
        Loop
        ' The menu path shows the print dialog so the user can choose a printer.
        AxWebBrowser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINT, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_PROMPTUSER)

    End Sub

    Private Sub ReportHTML_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If TempFile IsNot Nothing Then IO.File.Delete(TempFile)
    End Sub

    Private Sub mnuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClear.Click
        Me.Text = "Report"
        AxWebBrowser.Navigate("about:blank")
    End Sub

    ''' <summary>
    ''' This prints a screenshot of the browser area as a single page, not the HTML itself.
    ''' </summary>
    Private Sub PrintBlt()
        ' Get form image and print it
        m_PrintBitmap = GetFormImage()
        m_PrintDocument = New PrintDocument
        m_PrintDocument.Print()

    End Sub

    Private Function GetFormImage() As Bitmap
        Dim dstDC As IntPtr
        Dim srcDC As IntPtr
        Dim formGraphics As Graphics
        Dim printGraphics As Graphics
        Dim print_Width As Integer
        Dim print_Height As Integer
        Dim bm As Bitmap

        ' Get graphics for form, and for off-screen print bitmap
        formGraphics = AxWebBrowser.CreateGraphics()

        print_Width = AxWebBrowser.ClientSize.Width
        print_Height = AxWebBrowser.ClientSize.Height

        ' The bitmap matches the visible client area, so content scrolled out of view is not
        ' captured.
        bm = New Bitmap(print_Width, print_Height, formGraphics)
        printGraphics = Graphics.FromImage(bm)

        ' Get handles to device contexts that will be used
        dstDC = printGraphics.GetHdc()
        srcDC = formGraphics.GetHdc()

        ' SRCCOPY copies source pixels unchanged. Both HDCs are released before the bitmap is
        ' used.
        BitBlt(dstDC, 0, 0, print_Width, print_Height, srcDC, _
               0, 0, SRCCOPY)

        ' Release device contexts
        formGraphics.ReleaseHdc(srcDC)
        printGraphics.ReleaseHdc(dstDC)

        Return bm
    End Function

    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, _
            ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
            Handles m_PrintDocument.PrintPage

        Dim centerX, centerY As Integer

        ' This centres the image within the margins. For example, margin width 650 and bitmap 600
        ' give X = left + 25. A wider bitmap gives a negative offset and is clipped on both sides.
        centerX = e.MarginBounds.X + _
            ((e.MarginBounds.Width - m_PrintBitmap.Width) \ 2)
        centerY = e.MarginBounds.Y + _
            ((e.MarginBounds.Height - m_PrintBitmap.Height) \ 2)

        e.Graphics.DrawImage(m_PrintBitmap, centerX, centerY)

        e.HasMorePages = False

    End Sub

End Class
