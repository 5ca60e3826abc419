''' <summary>
''' Holds project-wide shared state, meaning a tray icon reference and an upload flag, plus a plain
''' data class whose public fields carry one task's identifiers, dates, result and status flags.
''' </summary>
Module Common
    Public frmTray As TrayIcon
    Public bUploadingFlag As Boolean = False
End Module
''' <summary>
''' Fields keep the language defaults until set: strings start as Nothing, numbers as zero, dates as
''' the minimum Date value.
''' </summary>
Public Class TaskInfo
    Public TaskID As String
    Public nCustomerID As Integer
    Public nSubjectID As Integer
    Public email As String
    Public dNewDataDate As Date
    Public itemID As Integer
    Public nNewDataMinutes As Integer
    Public nResultcode As Integer
    Public ResultMsg As String
    Public UnitID As String
    Public dLastFileDate As Date
    Public bPass As Boolean
    Public bAutoDirty As Boolean
    Public bFirstDirty As Boolean
    Public Receipt As String
    Public UserEmailSent As String
    Public UploadDate As DateTime
End Class
