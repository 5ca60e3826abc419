Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports EllaNex.clsLoadManager
Imports EllaNex.SessionType
Imports System.Net.Mail

Partial Public Class STUploader
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region


End Class
