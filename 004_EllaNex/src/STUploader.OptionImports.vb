Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO
Imports System.Net.Mail
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.DateTime
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.Drawing.Image

Partial Public Class STUploader
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code"
#End Region
End Class
