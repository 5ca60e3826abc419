' Stand-in for the Internet Explorer control (AxSHDocVw.AxWebBrowser, the SHDocVw enums and
' mshtml.IHTMLDocument2) that ReportHTML hosts. It is a plain control, not an ActiveX host: it shows
' the text of the page it is navigated to and prints that text through System.Drawing.Printing.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

Namespace SHDocVw
    Public Enum tagREADYSTATE
        READYSTATE_LOADING = 1
        READYSTATE_COMPLETE = 4
    End Enum

    Public Enum OLECMDID
        OLECMDID_PRINT = 6
    End Enum

    Public Enum OLECMDEXECOPT
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
    End Enum
End Namespace

Namespace mshtml
    Public Interface IHTMLDocument2
    End Interface
End Namespace

Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly page As New TextBox With {.Multiline = True, .ReadOnly = True, .BackColor = SystemColors.Window, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Private state As SHDocVw.tagREADYSTATE = SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
        Private printLines As String()
        Private printLine As Integer

        Public Sub New()
            Controls.Add(page)
        End Sub

        ' The designer hands over the control's saved state; there is nothing in it to restore.
        Public Property OcxState As AxHost.State

        Public ReadOnly Property ReadyState As SHDocVw.tagREADYSTATE
            Get
                Return state
            End Get
        End Property

        Public Sub Navigate(ByVal URL As String)
            state = SHDocVw.tagREADYSTATE.READYSTATE_LOADING
            Dim html As String = ""
            If Not URL.StartsWith("about:", StringComparison.OrdinalIgnoreCase) Then html = IO.File.ReadAllText(URL)
            html = Regex.Replace(html, "<br\s*/?>|</tr>|</p>|</div>|</h\d>", vbCrLf, RegexOptions.IgnoreCase)
            html = Regex.Replace(html, "</td>|</th>", vbTab, RegexOptions.IgnoreCase)
            html = Regex.Replace(html, "<[^>]*>", "")
            page.Text = Net.WebUtility.HtmlDecode(html)
            state = SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
        End Sub

        Public Sub ExecWB(ByVal cmdID As SHDocVw.OLECMDID, ByVal cmdexecopt As SHDocVw.OLECMDEXECOPT)
            Using doc As New PrintDocument()
                AddHandler doc.PrintPage, AddressOf PrintPage
                printLines = page.Text.Split({vbCrLf, vbLf}, StringSplitOptions.None)
                printLine = 0
                If cmdexecopt = SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_PROMPTUSER Then
                    Using dlg As New PrintDialog With {.Document = doc}
                        If dlg.ShowDialog() <> DialogResult.OK Then Return
                    End Using
                End If
                doc.Print()
            End Using
        End Sub

        ' Each line is wrapped to the printable width: the longest head that fits, cut after its last blank
        ' where it has one, is printed and the rest goes on the next line (or page). Mono's print surface
        ' takes every coordinate as points (1/72 in), whatever PageUnit, and the margins come in 1/100 in.
        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim m As RectangleF = e.MarginBounds
            If Type.GetType("Mono.Runtime") IsNot Nothing Then m = New RectangleF(m.X * 0.72F, m.Y * 0.72F, m.Width * 0.72F, m.Height * 0.72F)
            Dim y As Single = m.Top
            Dim h As Single = page.Font.GetHeight(e.Graphics)
            Do While printLine < printLines.Length AndAlso y + h <= m.Bottom
                Dim text = printLines(printLine), n = text.Length
                Do While n > 1 AndAlso e.Graphics.MeasureString(text.Substring(0, n), page.Font).Width > m.Width
                    n -= 1
                Loop
                If n < text.Length Then
                    Dim blank = text.LastIndexOfAny({" "c, vbTab(0)}, n - 1)
                    If blank > 0 Then n = blank + 1
                End If
                e.Graphics.DrawString(text.Substring(0, n), page.Font, Brushes.Black, m.Left, y)
                y += h
                printLines(printLine) = text.Substring(n)
                If printLines(printLine).Length = 0 Then printLine += 1
            Loop
            e.HasMorePages = printLine < printLines.Length
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
