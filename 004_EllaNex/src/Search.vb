' Modal search dialog. The caller sets Type and SearchPP before showing it. After a DialogResult
' of OK, the caller reads the entered text from SearchLastName and the Passpoint choice from PP.
' Load picks the prompt from Type, and the search button picks the matching error message from
' Type.
Option Explicit On
Partial Public Class Search
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public SearchLastName As String = ""
    ''' <summary>
    ''' Sets the prompt and error text: 1 means Subject ID and 2 means Control ID; 0 or any other
    ''' value falls back to last name.
    ''' </summary>
    Public Type As Integer = 0
    Public PP As Boolean = False
    Public SearchPP As Boolean = False

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' Whitespace-only text passes this check because TextLength is not trimmed. Empty text
        ' shows the error and leaves the dialog open.
        If tbLastName.TextLength > 0 Then
            SearchLastName = tbLastName.Text
            PP = chkPasspoint.Checked
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Dim errorMsg As String = "No Subject last name specified."
            If Me.Type = 1 Then
                errorMsg = "No Subject ID specified."
            End If
            If Me.Type = 2 Then
                errorMsg = "No Control ID specified."
            End If
            MsgBox(errorMsg, MsgBoxStyle.OkOnly, "Error")
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub Search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbLastName.Text = ""
        tbLastName.Focus()
        lblSearch.Text = "Enter last name of subject."
        If Me.Type = 1 Then
            lblSearch.Text = "Enter Subject ID."
        End If
        If Me.Type = 2 Then
            lblSearch.Text = "Enter Control ID."
        End If

        If SearchPP Then
            chkPasspoint.Checked = False
            chkPasspoint.Visible = True
        Else
            chkPasspoint.Visible = False
        End If
    End Sub
End Class
