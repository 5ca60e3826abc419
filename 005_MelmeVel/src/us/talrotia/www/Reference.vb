' Client-side proxy for a SOAP web service. UploadService derives from SoapHttpClientProtocol,
' takes its endpoint address from application settings when constructed, and declares one
' completion callback field and one completion event per remote operation. The Url and
' UseDefaultCredentials properties hide the base ones so the class can tell whether credentials
' were chosen by the caller or switched on automatically for an endpoint that
' IsLocalFileSystemWebService accepts. The private flag useDefaultCredentialsSetExplicitly is the
' state shared by the constructor and those two properties. The constructor's order of assignments
' matters because the UseDefaultCredentials setter changes that flag as a side effect.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UploadServiceSoap", [Namespace]:="http://tempuri.org//UploadService"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' SendOrPostCallback is the delegate type taking a single Object state argument that
        ''' SynchronizationContext.Post accepts. Each field in this run pairs with one remote
        ''' operation, and like any reference field it starts as Nothing until something assigns it.
        ''' </summary>
        Private UploadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDefaultEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDefaultEmail2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowCheckSTHomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SmartBandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PollResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private STPollResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDataSTHomeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddDevice and AddDevice2 each get their own callback field, as do the other numbered
        ''' pairs below, so the two variants never share a completion delegate.
        ''' </summary>
        Private AddDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddDevice2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSTHomeAssignment2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTHomeAssignment2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSTHomeAssignment2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeAssignment2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTDeviceListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTDeviceList2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' STHomeInit and STHomeInit2 are kept apart the same way; changing one operation's field
        ''' leaves its sibling's completion handling untouched.
        ''' </summary>
        Private STHomeInitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit2OperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        ''' <summary>
        ''' The officer-related operations from here on follow the same one-field-per-operation
        ''' rule; adding a new remote operation means adding another field of this type alongside
        ''' them.
        ''' </summary>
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
        
        Private GetSTHomeUnAssigned2OperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        Private UpdateIntakeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIntakeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMedHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllMedicationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewMedicationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MedAssignOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MedDeleteAssignOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchForCOCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCOCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateCOCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteLifeStyleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddLifeStyleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddLifeStyleFROperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLifeStylesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Starts as False, the Boolean default. After construction it stays False only when the
        ''' constructor switched credentials on for an endpoint passing the local check. Every write
        ''' through the hiding UseDefaultCredentials setter, and the constructor's other branch,
        ''' leave it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Picks the endpoint from the settings value, then decides the credential mode from that
        ''' endpoint. A caller who wants different credentials can assign UseDefaultCredentials
        ''' afterwards, which marks the choice as explicit.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the base Url and UseDefaultCredentials exist
            ' before the hiding setters read and write them.
            MyBase.New
            ' The assignment goes through the hiding Url setter, not straight to the base. At this
            ' point the flag still holds its default False, so if the base's starting Url passes
            ' the local check and the settings value does not, the setter turns base default
            ' credentials off before storing the address.
            Me.Url = My.MySettings.Default.MelmeVel_us_talrotia_www_UploadService
            ' The check runs on the address just stored, not on the earlier base value.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This write goes through the hiding setter, which also sets the flag to True.
                Me.UseDefaultCredentials = true
                ' This reset must come after the previous line. In the reverse order the flag
                ' would end up True, and a later move to a non-local Url would no longer switch
                ' default credentials off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the credential setting is left at whatever the base
                ' holds. The flag is marked True, so later Url changes never alter it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows, not Overrides, so a call made through a variable typed as
        ''' SoapHttpClientProtocol reaches the base Url directly and skips the credential logic in
        ''' this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. Example: the old base Url passes the local
                ' check, the flag is False, and the new value fails the check, so credentials are
                ' switched off. If any caller has ever assigned UseDefaultCredentials, the flag is
                ' True and nothing changes. The old address is read from MyBase.Url because the
                ' new value has not been stored yet.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False. Moving back to a
                    ' local address later therefore does not count as a caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is stored in every case, whether or not the credential setting
                ' changed.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also declared Shadows. Only writes made through this class's type record that the caller
        ''' chose the credential mode.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any write marks the choice explicit, even one that assigns the value already
                ' held. From then on the Url setter leaves credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each completion event is declared with its own handler delegate type, so subscribers to
        ''' different operations receive differently typed arguments. Being Public Event members,
        ''' they can be raised only from inside this class, while outside code may only add or
        ''' remove handlers.
        ''' </summary>
        Public Event UploadCompleted As UploadCompletedEventHandler
        
        Public Event ValidateCompleted As ValidateCompletedEventHandler
        
        Public Event UpdateDefaultEmailCompleted As UpdateDefaultEmailCompletedEventHandler
        
        Public Event UpdateDefaultEmail2Completed As UpdateDefaultEmail2CompletedEventHandler
        
        Public Event BatteryLowCompleted As BatteryLowCompletedEventHandler
        
        Public Event BatteryLowCheckCompleted As BatteryLowCheckCompletedEventHandler
        
        Public Event BatteryLowCheckSTHomeCompleted As BatteryLowCheckSTHomeCompletedEventHandler
        
        Public Event SmartBandCompleted As SmartBandCompletedEventHandler
        
        Public Event PollResultCompleted As PollResultCompletedEventHandler
        
        Public Event STPollResultCompleted As STPollResultCompletedEventHandler
        
        Public Event UploadDataCompleted As UploadDataCompletedEventHandler
        
        Public Event UploadDataSTHomeCompleted As UploadDataSTHomeCompletedEventHandler
        
        Public Event AddDeviceCompleted As AddDeviceCompletedEventHandler
        
        Public Event AddDevice2Completed As AddDevice2CompletedEventHandler
        
        ''' <summary>
        ''' Assignment add, modify, delete and get operations each come in a plain and a numbered
        ''' form, with a separate event per form, so a handler attached to one form is not called
        ''' for the other.
        ''' </summary>
        Public Event AddSTHomeAssignmentCompleted As AddSTHomeAssignmentCompletedEventHandler
        
        Public Event AddSTHomeAssignment2Completed As AddSTHomeAssignment2CompletedEventHandler
        
        Public Event ModifySTHomeAssignmentCompleted As ModifySTHomeAssignmentCompletedEventHandler
        
        Public Event ModifySTHomeAssignment2Completed As ModifySTHomeAssignment2CompletedEventHandler
        
        Public Event DeleteSTHomeAssignmentCompleted As DeleteSTHomeAssignmentCompletedEventHandler
        
        Public Event DeleteSTHomeAssignment2Completed As DeleteSTHomeAssignment2CompletedEventHandler
        
        Public Event GetSTHomeAssignmentCompleted As GetSTHomeAssignmentCompletedEventHandler
        
        Public Event GetSTHomeAssignment2Completed As GetSTHomeAssignment2CompletedEventHandler
        
        Public Event GetSTDeviceListCompleted As GetSTDeviceListCompletedEventHandler
        
        Public Event GetSTDeviceList2Completed As GetSTDeviceList2CompletedEventHandler
        
        Public Event STHomeInitCompleted As STHomeInitCompletedEventHandler
        
        Public Event STHomeInit2Completed As STHomeInit2CompletedEventHandler
        
        Public Event UploaderInitCompleted As UploaderInitCompletedEventHandler
        
        Public Event UploaderInit2Completed As UploaderInit2CompletedEventHandler
        
        ''' <summary>
        ''' Subscribers attach with AddHandler or WithEvents. Handlers are stored per event, so one
        ''' handler attached to several of these events is kept once for each event.
        ''' </summary>
        Public Event SetUAMissedCompleted As SetUAMissedCompletedEventHandler
        
    End Class
    
End Namespace
