' Acts as a SOAP-over-HTTP client for an upload web service, taking request building, XML
' serialization and transport from SoapHttpClientProtocol. The constructor points the client at a
' fixed default address. When that address is a web service on the local file system, it turns on
' the process's default credentials and records that this choice was automatic rather than made by
' a caller. The shadowed Url and UseDefaultCredentials properties share the private flag
' useDefaultCredentialsSetExplicitly. Setting credentials marks the flag, and moving the address
' from a local service to a non-local one withdraws the automatic credentials only while the flag
' is unset. Per-operation completion callbacks and completion events give asynchronous callers a
' way to learn when a call finishes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UploadServiceSoap", [Namespace]:="http://tempuri.org//UploadService")>  _
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each ...OperationCompleted field holds a SendOrPostCallback, the delegate shape that
        ''' SynchronizationContext.Post accepts. A completion can therefore be run on the context
        ''' that started the call, such as a UI thread. Each field is named after the operation
        ''' whose completion it carries.
        ''' </summary>
        Private UploadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private isEnrolledSTKioskOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateCustomerIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDefaultEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Suffixed names such as UpdateDefaultEmail2 get a field separate from their unsuffixed
        ''' stem, so changing the callback for one must not touch the other.
        ''' </summary>
        Private UpdateDefaultEmail2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatteryLowCheckSTHomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SmartBandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PollResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private STPollResultOperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        Private GetSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchPPSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchSTSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        ''' <summary>
        ''' True when a caller chose UseDefaultCredentials; False when the constructor set it only
        ''' because the address was local. The Url setter reads it to decide whether it may undo the
        ''' automatic choice. As a Boolean field it starts False, which is the state the Url setter
        ''' sees during the constructor's first assignment.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds a client aimed at a fixed default address. Callers that target another server
        ''' assign Url afterwards, which runs the credential logic in the Url setter below.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the base Url and credential properties exist
            ' before the shadowed setters read and write them.
            MyBase.New
            ' Goes through the shadowed Url setter, not the base property, so its guard runs here
            ' too; the new address is then checked separately on the next line.
            Me.Url = "http://localhost/altetra/UploadService.asmx"
            ' Tests the address just stored. IsLocalFileSystemWebService is the base protocol's
            ' check for a service hosted on the local file system. Only in that case does the
            ' client start out sending the current user's default Windows credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which also sets
                ' useDefaultCredentialsSetExplicitly to True. That is why the next line must come
                ' after it.
                Me.UseDefaultCredentials = true
                ' Resets the flag so the credential choice counts as automatic. If these two lines
                ' were swapped, the flag would end True, and a later move to a remote Url would
                ' keep sending default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local address leaves UseDefaultCredentials at the base setting and marks
                ' that setting as explicit. No later Url change will then alter credentials on its
                ' own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url so credential handling runs on every address change made
        ''' through this type. Code holding the object through a SoapHttpClientProtocol or
        ''' WebClientProtocol reference calls the base property and skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold, and MyBase.Url is read before it is replaced, so the
                ' old address is compared with the new one. Example: after construction with a
                ' local address, the flag is False and default credentials are on; assigning a
                ' remote address passes all three tests, so they are switched off. Moving back to
                ' a local address later fails the first test, so nothing here turns them on again.
                ' Any change made after a caller set UseDefaultCredentials fails the second test.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property rather than Me.UseDefaultCredentials so the flag
                    ' stays False. Going through the shadowed setter would wrongly record the
                    ' change as the caller's own choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the credential check, whichever way the
                ' check went.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment made through this type is recorded as a
        ''' deliberate choice, which the Url setter must then respect.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set after writing the value, whether that value is True or False. From then on
                ' the Url setter never changes credentials; the only shown code that resets the
                ' flag to False is the constructor's local-address branch.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each completion event shares its stem with one callback field above; for example,
        ''' UploadCompleted pairs with UploadOperationCompleted. Subscribers attach a handler to be
        ''' told when the matching asynchronous call finishes.
        ''' </summary>
        Public Event UploadCompleted As UploadCompletedEventHandler
        
        Public Event ValidateSubjectCompleted As ValidateSubjectCompletedEventHandler
        
        Public Event isEnrolledSTKioskCompleted As isEnrolledSTKioskCompletedEventHandler
        
        Public Event ValidateCompleted As ValidateCompletedEventHandler
        
        Public Event ValidateCustomerIDCompleted As ValidateCustomerIDCompletedEventHandler
        
        Public Event UpdateDefaultEmailCompleted As UpdateDefaultEmailCompletedEventHandler
        
    End Class
    
End Namespace
