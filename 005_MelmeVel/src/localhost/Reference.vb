' Acts as a typed SOAP client for a web service reached over HTTP. It builds on
' SoapHttpClientProtocol, so the framework XML-serializes each operation's request and response.
' For each service operation the class pairs a SendOrPostCallback field with a public completion
' event, which is the framework's pattern for reporting asynchronous results on the caller's
' synchronization context. The constructor and the shadowed Url and UseDefaultCredentials
' properties share one flag. That flag decides whether default credentials stay on when the
' endpoint moves away from a local file-system address.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UploadServiceSoap", [Namespace]:="http://tempuri.org//UploadService")>  _
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the delegate for completing the asynchronous Upload call. Every field down to the
        ''' boolean below follows the same pattern for the operation in its name. Each is only
        ''' declared here, so it stays Nothing until something assigns it.
        ''' </summary>
        Private UploadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDefaultEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowCheckSTHomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SmartBandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PollResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private STPollResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDataSTHomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTDeviceListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploaderInitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploaderInit2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetUAMissedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetSTHomeUAMissedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetSTHomeWindowMinutesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetUAFirstOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetNoEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddHolidayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPresetsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteHolidayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateHolidayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetHolidaysForCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetHolidaysForCustomerSTHomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetClassificationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetJobClassificationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsCustomerPPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPPSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPPtoSTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewSTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSTSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchPPSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchSTSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllOfficersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddOfficerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddOfficerAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteOfficerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSubjectsByOfficerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOfficersBySubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindOfficerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteOfficerAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateOfficerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AssignWatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSubjectScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUnitScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GenerateReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReportListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeUnAssignedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ScheduleReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendForceUAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeMissedEmailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteAllOfficerAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTDeletedAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTAllDeletedAssignmentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifyBaselineOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifyBaseline2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDIErrorsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTZIOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReportBugOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen by a caller rather than implied by a
        ''' local endpoint. It starts False, and once it is True the Url setter leaves the
        ''' credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets the fixed endpoint and then decides credentials. A local file-system service gets
        ''' default credentials automatically. Any other endpoint counts as an explicit choice, so
        ''' later Url changes cannot switch credentials off.
        ''' </summary>
        Public Sub New()
            ' Runs the SoapHttpClientProtocol constructor before any property of this class is
            ' touched.
            MyBase.New
            ' Assigning through Me runs the shadowed Url setter below, while the flag still holds
            ' its initial False.
            Me.Url = "http://localhost/talrotiaus/UploadService.asmx"
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which sets the flag to True.
                ' The next line must follow it to put the flag back to False, marking the
                ' credentials as implied rather than chosen; swapping the two lines would leave
                ' the flag True.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag becomes True here. Nothing in this class sets
                ' it back to False, so the reset rule in the Url setter stays disabled for the
                ' life of the object.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can undo default credentials that
        ''' were only turned on because the old address was local.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old address is local, no caller has set the
                ' credentials, and the new address is not local. For example, an object built with
                ' a local address and no caller change has the flag False. Setting Url to a remote
                ' address then turns default credentials off, while moving between two local
                ' addresses keeps them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so the flag stays False. Going through
                    ' Me.UseDefaultCredentials would mark the choice as explicit and block the
                    ' rule on later address changes.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base address is updated last, because the check above must read the old
                ' value from MyBase.Url before it is replaced.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment, True or False, is recorded as a
        ''' caller's explicit choice that survives later endpoint changes.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on the Url setter no longer alters the credentials, whatever addresses
                ' are assigned.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each public event is paired by name with a callback field above and typed by its own
        ''' handler delegate. As a result, each operation's completion has a separate subscriber
        ''' list and handler signature.
        ''' </summary>
        Public Event UploadCompleted As UploadCompletedEventHandler
        
        Public Event ValidateCompleted As ValidateCompletedEventHandler
        
        Public Event UpdateDefaultEmailCompleted As UpdateDefaultEmailCompletedEventHandler
        
        Public Event BatteryLowCompleted As BatteryLowCompletedEventHandler
        
        Public Event BatteryLowCheckCompleted As BatteryLowCheckCompletedEventHandler
        
        Public Event BatteryLowCheckSTHomeCompleted As BatteryLowCheckSTHomeCompletedEventHandler
        
        Public Event SmartBandCompleted As SmartBandCompletedEventHandler
        
        Public Event PollResultCompleted As PollResultCompletedEventHandler
        
        Public Event STPollResultCompleted As STPollResultCompletedEventHandler
        
        Public Event UploadDataCompleted As UploadDataCompletedEventHandler
        
        Public Event UploadDataSTHomeCompleted As UploadDataSTHomeCompletedEventHandler
        
        Public Event AddDeviceCompleted As AddDeviceCompletedEventHandler
        
        Public Event AddSTHomeAssignmentCompleted As AddSTHomeAssignmentCompletedEventHandler
        
        Public Event ModifySTHomeAssignmentCompleted As ModifySTHomeAssignmentCompletedEventHandler
        
        Public Event DeleteSTHomeAssignmentCompleted As DeleteSTHomeAssignmentCompletedEventHandler
        
        Public Event GetSTHomeAssignmentCompleted As GetSTHomeAssignmentCompletedEventHandler
        
        Public Event GetSTDeviceListCompleted As GetSTDeviceListCompletedEventHandler
        
        Public Event STHomeInitCompleted As STHomeInitCompletedEventHandler
        
        Public Event UploaderInitCompleted As UploaderInitCompletedEventHandler
        
        Public Event UploaderInit2Completed As UploaderInit2CompletedEventHandler
        
        Public Event SetUAMissedCompleted As SetUAMissedCompletedEventHandler
        
        Public Event SetSTHomeUAMissedCompleted As SetSTHomeUAMissedCompletedEventHandler
        
        Public Event SetSTHomeWindowMinutesCompleted As SetSTHomeWindowMinutesCompletedEventHandler
        
        Public Event SetUAFirstCompleted As SetUAFirstCompletedEventHandler
        
        Public Event SetNoEmailCompleted As SetNoEmailCompletedEventHandler
        
        Public Event AddHolidayCompleted As AddHolidayCompletedEventHandler
        
        Public Event GetPresetsCompleted As GetPresetsCompletedEventHandler
        
        Public Event DeleteHolidayCompleted As DeleteHolidayCompletedEventHandler
        
        Public Event UpdateHolidayCompleted As UpdateHolidayCompletedEventHandler
        
        Public Event GetHolidaysForCustomerCompleted As GetHolidaysForCustomerCompletedEventHandler
        
        Public Event GetHolidaysForCustomerSTHomeCompleted As GetHolidaysForCustomerSTHomeCompletedEventHandler
        
        Public Event GetClassificationsCompleted As GetClassificationsCompletedEventHandler
        
        Public Event GetJobClassificationsCompleted As GetJobClassificationsCompletedEventHandler
        
        Public Event IsCustomerPPCompleted As IsCustomerPPCompletedEventHandler
        
        Public Event GetPPSubjectsCompleted As GetPPSubjectsCompletedEventHandler
        
        Public Event AddPPtoSTCompleted As AddPPtoSTCompletedEventHandler
        
        Public Event AddNewSTCompleted As AddNewSTCompletedEventHandler
        
    End Class
    
End Namespace
