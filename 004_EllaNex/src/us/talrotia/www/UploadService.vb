' Acts as a client for a SOAP web service. The class derives from SoapHttpClientProtocol, takes
' its endpoint address from application settings when it is constructed, and keeps one
' SendOrPostCallback field for each service operation. The Url and UseDefaultCredentials
' properties shadow the base members and work together through the
' useDefaultCredentialsSetExplicitly flag. Default credentials are turned on automatically for an
' address that IsLocalFileSystemWebService accepts, and turned off again when the address later
' moves to one it rejects, unless a caller chose the credential setting. Completion events are
' declared for the Upload, ValidateSubject, isEnrolledSTKiosk and Validate operations, and Option
' Strict Off allows late binding and implicit narrowing conversions throughout the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UploadServiceSoap", [Namespace]:="http://tempuri.org//UploadService")>  _
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field in this list holds a System.Threading.SendOrPostCallback, a delegate taking a
        ''' single Object state argument, which is the shape that SynchronizationContext.Post and
        ''' Send expect. Each field name is a service operation name with OperationCompleted
        ''' appended, so every operation gets its own slot. As private delegate fields, they all
        ''' start as Nothing.
        ''' </summary>
        Private UploadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback names keep each operation's exact casing, such as the lowercase first
        ''' letter of isEnrolledSTKiosk, and the matching event declared further down uses the same
        ''' spelling.
        ''' </summary>
        Private isEnrolledSTKioskOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These first four fields correspond to the four operations whose completion events are
        ''' declared at the end of the class, in the same order.
        ''' </summary>
        Private ValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateCustomerIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDefaultEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Numbered names such as UpdateDefaultEmail2 are separate operations with separate fields,
        ''' not entries in a collection, so each variant is declared on its own line.
        ''' </summary>
        Private UpdateDefaultEmail2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowCheckSTHomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SmartBandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PollResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private STPollResultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UploadData and UploadDataSTHome are distinct operations and each keeps its own callback.
        ''' The STHome suffix marks a separate name throughout this list, not a parameter of the
        ''' base operation.
        ''' </summary>
        Private UploadDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDataSTHomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddDevice2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddKioskDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangeLORVOVIAPwdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateLORVOVIAPwdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSTHomeAssignment2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSTHomeAssignment3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTHomeAssignment2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTHomeAssignment3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSTHomeAssignment2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeAssignment2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeAssignment3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTDeviceListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTDeviceList2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' STHomeInit through STHomeInit9 are nine separate fields, one for each numbered operation
        ''' name, and none of them shares a callback with another.
        ''' </summary>
        Private STHomeInitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit5OperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit6OperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit7OperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeInit9OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploaderInitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploaderInit2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploaderInit3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetUAMissedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetImmediateBACOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetSTHomeUAMissedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetMBNoSchedOperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        Private GetEnrollmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPPtoSTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPPtoST2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewSTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewST2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSTSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTKIoskSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchPPSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchSTSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchSTKioskSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifySTSubject2OperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        ''' <summary>
        ''' GenerateReport and GenerateReport1 are different operation names despite the
        ''' near-identical spelling, so each has its own field.
        ''' </summary>
        Private GenerateReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GenerateReport1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReportListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeUnAssignedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTHomeUnAssigned2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ScheduleReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendForceUAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateEnrollmentInActiveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateSTKioskOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTKioskOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFingerScan2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private STHomeMissedEmailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteAllOfficerAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTDeletedAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSTAllDeletedAssignmentsOperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        Private GetLifeStyles2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsEnrolledOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsEnrolled2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVoiceEnrolledOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' BACTest and BACTest1 through BACTest9 make ten distinct fields. BACTest1 sits alongside
        ''' the unnumbered BACTest rather than replacing it.
        ''' </summary>
        Private BACTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest5OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest6OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest7OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BACTest9OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckMissedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckMissed2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddFingerScan2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddVoiceTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteVoiceTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllPhrasesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVoiceEnrolledSTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOfficersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Get2HrBACOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Update2HrBACOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateBACEmailOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBACEmailOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LoadSTHomeLogRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RebootErrorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RebootErrorMsgOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMissedEmailOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMissedEmailOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UnAssignWatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWatchAssignmentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RandomUARequiredOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AlertMsgOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBreathalyzersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangeAssociationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangeActivationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetActivationForUnitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetActivationsForCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private KioskNextUploadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private KioskLogRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the current UseDefaultCredentials value came from a caller (True) or was
        ''' picked automatically by the constructor for a local address (False). The Url setter
        ''' overrides the credential setting only in the False case. The constructor assigns the
        ''' flag on both branches, so its starting value never reaches a caller.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the base Url and UseDefaultCredentials already
            ' hold their base defaults when the next line goes through the shadowing Url setter.
            MyBase.New
            ' Assigning through Me.Url instead of MyBase.Url runs the shadowing setter below while
            ' the flag is still False. The endpoint therefore comes from the application setting,
            ' and changing the target service means changing that setting rather than this line.
            Me.Url = My.MySettings.Default.EllaNex_us_talrotia_www_UploadService
            ' The test reads Me.Url, which the previous line has just set, so it classifies the
            ' configured address.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing property, whose setter also sets
                ' useDefaultCredentialsSetExplicitly to True as a side effect.
                Me.UseDefaultCredentials = true
                ' Undoes the flag change the previous line caused, marking the credential choice
                ' as automatic. Without this reset, a later Url change to a non-local address
                ' would leave default credentials on. For example, a local configured address
                ' gives UseDefaultCredentials True and flag False, and a later Url set to a remote
                ' address then turns the credentials off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local address the credentials stay at the base default and the flag is
                ' True, so no later Url assignment changes UseDefaultCredentials on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url only for references typed as UploadService. A call through a
        ''' variable typed as SoapHttpClientProtocol or another base class reaches the base property
        ''' directly and skips the credential handling in this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter adds nothing, because the address is stored only in the base class.
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the address being replaced is local, the current
                ' credential setting was automatic, and the new address is not local. The check
                ' reads MyBase.Url before the assignment below, so it compares the old address
                ' with the new one, and swapping the two steps would test the new value twice.
                ' Tracing it: old local, flag False and new remote gives True, so credentials go
                ' off, while a new address that is also local gives False, so they stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the shadowing setter does not mark
                    ' the change as explicit. The flag stays False, and because the condition
                    ' needs a non-local new address, moving back to a local address later does not
                    ' turn the credentials on again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored in every case, whether or not the credential setting
                ' changed.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base member with the same limit as Url: only assignments made through an
        ''' UploadService reference are recorded in useDefaultCredentialsSetExplicitly.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value itself lives in the base class, and this setter only adds the
                ' bookkeeping on the next line.
                MyBase.UseDefaultCredentials = value
                ' The flag is set after any assignment, True or False, which tells the Url setter
                ' that a caller owns the credential choice. Switching Url from a local to a remote
                ' address then no longer clears it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event UploadCompleted As UploadCompletedEventHandler
        
        '''<remarks/>
        Public Event ValidateSubjectCompleted As ValidateSubjectCompletedEventHandler
        
        '''<remarks/>
        Public Event isEnrolledSTKioskCompleted As isEnrolledSTKioskCompletedEventHandler
        
        '''<remarks/>
        Public Event ValidateCompleted As ValidateCompletedEventHandler
        
    End Class
    
End Namespace
