' Starts the application on the form's default instance and declares the form's shared state: a
' Reader and WatchInfo pair, search settings, helper forms, numeric arrays, datasets and sorting
' flags.
Imports System
Imports Microsoft.Win32
Imports System.IO.Ports
Imports Reader
Imports System.ComponentModel
Imports System.Drawing.Icon
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Collections
Imports System.ComponentModel.Component

Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Runs the message loop on the project's default STUploader instance, so this form and
    ''' My.Forms.STUploader are the same object.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        Application.Run(My.Forms.STUploader)
    End Sub

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from finalization, while the
        ' base form is disposed in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    Dim ReadWatch As New Reader.Reader
    Dim watchinfo As New Reader.WatchInfo

    Dim Search As String = ""

    Dim frmSecurity As New Security


    Friend delim() As Char = ";".ToCharArray
    ''' <summary>
    ''' Each array starts with a single element at index 0.
    ''' </summary>
    Dim Data(0) As Integer, DataLife(0) As Single, DataTemp(0) As Single

    Dim SearchPP As Boolean = False
    Dim OfficerList As New ArrayList
    Dim frmProgressloading As New ProgressLoading
    Dim dsHolidays As New DataSet, dsPresets As New DataSet

    ''' <summary>
    ''' Starts at -1, below any valid zero-based column index.
    ''' </summary>
    Dim mIntSelectedCol As Integer = -1
    Dim mAltSort As Boolean = False

    Private blockout As Boolean = False
End Class
