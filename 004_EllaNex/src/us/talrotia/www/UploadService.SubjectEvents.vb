' Declares the completion events a caller can subscribe to on UploadService, a SOAP-over-HTTP
' client proxy derived from SoapHttpClientProtocol, with one event per remote operation. The
' operations cover subjects, officers and their assignments, schedules, reports, kiosks, intake
' and medication records, lifestyle entries, enrollment checks and BAC tests. Each event has its
' own delegate type, so every handler receives arguments specific to that one operation.
' RaiseEvent on an event with no handlers does nothing, so a handler attached after an event fires
' misses that occurrence.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Visual Basic allows RaiseEvent only inside the declaring class, so only UploadService
        ''' itself can fire these events. Outside code can only attach and detach handlers, through
        ''' AddHandler and RemoveHandler or through a WithEvents field.
        ''' </summary>
        Public Event GetSTSubjectsCompleted As GetSTSubjectsCompletedEventHandler
        
        Public Event GetSTKIoskSubjectsCompleted As GetSTKIoskSubjectsCompletedEventHandler
        
        ''' <summary>
        ''' Each attached handler holds a reference to its target object. That subscriber stays
        ''' reachable for as long as this UploadService instance does, unless it detaches with
        ''' RemoveHandler.
        ''' </summary>
        Public Event GetSubjectsCompleted As GetSubjectsCompletedEventHandler
        
        Public Event SearchPPSubjectsCompleted As SearchPPSubjectsCompletedEventHandler
        
        Public Event SearchSTSubjectsCompleted As SearchSTSubjectsCompletedEventHandler
        
        Public Event SearchSTKioskSubjectsCompleted As SearchSTKioskSubjectsCompletedEventHandler
        
        Public Event ModifySTSubjectCompleted As ModifySTSubjectCompletedEventHandler
        
        ''' <summary>
        ''' ModifySTSubjectCompleted and ModifySTSubject2Completed are separate events with separate
        ''' handler types, so a handler on one is never called for the other. The same holds for
        ''' every numbered or suffixed pair in this class, such as GenerateReport1,
        ''' GetSTHomeUnAssigned2 and GetLifeStyles2.
        ''' </summary>
        Public Event ModifySTSubject2Completed As ModifySTSubject2CompletedEventHandler
        
        Public Event GetAllOfficersCompleted As GetAllOfficersCompletedEventHandler
        
        ''' <summary>
        ''' Nothing in these declarations orders one event after another. Any sequencing between
        ''' events, such as AddOfficerCompleted and then AddOfficerAssignmentCompleted, has to be
        ''' arranged by the subscriber.
        ''' </summary>
        Public Event AddOfficerCompleted As AddOfficerCompletedEventHandler
        
        Public Event AddOfficerAssignmentCompleted As AddOfficerAssignmentCompletedEventHandler
        
        Public Event DeleteOfficerCompleted As DeleteOfficerCompletedEventHandler
        
        Public Event GetSubjectsByOfficerCompleted As GetSubjectsByOfficerCompletedEventHandler
        
        Public Event GetOfficersBySubjectCompleted As GetOfficersBySubjectCompletedEventHandler
        
        Public Event FindOfficerCompleted As FindOfficerCompletedEventHandler
        
        Public Event DeleteOfficerAssignmentCompleted As DeleteOfficerAssignmentCompletedEventHandler
        
        Public Event UpdateOfficerCompleted As UpdateOfficerCompletedEventHandler
        
        Public Event AssignWatchCompleted As AssignWatchCompletedEventHandler
        
        Public Event GetSubjectScheduleCompleted As GetSubjectScheduleCompletedEventHandler
        
        Public Event GetUnitScheduleCompleted As GetUnitScheduleCompletedEventHandler
        
        Public Event IsSubjectCompleted As IsSubjectCompletedEventHandler
        
        Public Event GenerateReportCompleted As GenerateReportCompletedEventHandler
        
        Public Event GenerateReport1Completed As GenerateReport1CompletedEventHandler
        
        Public Event GetReportListCompleted As GetReportListCompletedEventHandler
        
        Public Event GetSTHomeUnAssignedCompleted As GetSTHomeUnAssignedCompletedEventHandler
        
        Public Event GetSTHomeUnAssigned2Completed As GetSTHomeUnAssigned2CompletedEventHandler
        
        Public Event ScheduleReportCompleted As ScheduleReportCompletedEventHandler
        
        Public Event SendForceUACompleted As SendForceUACompletedEventHandler
        
        Public Event GetDateCompleted As GetDateCompletedEventHandler
        
        Public Event UpdateEnrollmentInActiveCompleted As UpdateEnrollmentInActiveCompletedEventHandler
        
        Public Event UpdateSTKioskCompleted As UpdateSTKioskCompletedEventHandler
        
        Public Event GetSTKioskCompleted As GetSTKioskCompletedEventHandler
        
        Public Event GetFingerScan2Completed As GetFingerScan2CompletedEventHandler
        
        Public Event STHomeMissedEmailsCompleted As STHomeMissedEmailsCompletedEventHandler
        
        ''' <summary>
        ''' DeleteAllOfficerAssignmentCompleted is independent of DeleteOfficerAssignmentCompleted.
        ''' A handler on the single-delete event does not see the bulk one.
        ''' </summary>
        Public Event DeleteAllOfficerAssignmentCompleted As DeleteAllOfficerAssignmentCompletedEventHandler
        
        Public Event GetSTDeletedAssignmentCompleted As GetSTDeletedAssignmentCompletedEventHandler
        
        Public Event GetSTAllDeletedAssignmentsCompleted As GetSTAllDeletedAssignmentsCompletedEventHandler
        
        Public Event GetDIErrorsCompleted As GetDIErrorsCompletedEventHandler
        
        Public Event GetTZICompleted As GetTZICompletedEventHandler
        
        Public Event ReportBugCompleted As ReportBugCompletedEventHandler
        
        Public Event UpdateIntakeCompleted As UpdateIntakeCompletedEventHandler
        
        Public Event GetIntakeCompleted As GetIntakeCompletedEventHandler
        
        Public Event GetMedHistoryCompleted As GetMedHistoryCompletedEventHandler
        
        Public Event GetAllMedicationsCompleted As GetAllMedicationsCompletedEventHandler
        
        ''' <summary>
        ''' The medication events are separate from each other, so code that reacts to both adding
        ''' medications and assigning them must subscribe to each event.
        ''' </summary>
        Public Event AddNewMedicationsCompleted As AddNewMedicationsCompletedEventHandler
        
        Public Event MedAssignCompleted As MedAssignCompletedEventHandler
        
        Public Event MedDeleteAssignCompleted As MedDeleteAssignCompletedEventHandler
        
        Public Event SearchForCOCCompleted As SearchForCOCCompletedEventHandler
        
        Public Event GetCOCCompleted As GetCOCCompletedEventHandler
        
        Public Event CreateCOCCompleted As CreateCOCCompletedEventHandler
        
        Public Event DeleteLifeStyleCompleted As DeleteLifeStyleCompletedEventHandler
        
        Public Event AddLifeStyleCompleted As AddLifeStyleCompletedEventHandler
        
        Public Event AddLifeStyleFRCompleted As AddLifeStyleFRCompletedEventHandler
        
        Public Event GetLifeStylesCompleted As GetLifeStylesCompletedEventHandler
        
        Public Event GetLifeStyles2Completed As GetLifeStyles2CompletedEventHandler
        
        Public Event IsEnrolledCompleted As IsEnrolledCompletedEventHandler
        
        Public Event IsEnrolled2Completed As IsEnrolled2CompletedEventHandler
        
        Public Event GetVoiceEnrolledCompleted As GetVoiceEnrolledCompletedEventHandler
        
        ''' <summary>
        ''' BACTestCompleted through BACTest5Completed are six independent events. A handler meant
        ''' to cover every variant must be attached to each one individually.
        ''' </summary>
        Public Event BACTestCompleted As BACTestCompletedEventHandler
        
        Public Event BACTest1Completed As BACTest1CompletedEventHandler
        
        Public Event BACTest2Completed As BACTest2CompletedEventHandler
        
        Public Event BACTest3Completed As BACTest3CompletedEventHandler
        
        Public Event BACTest4Completed As BACTest4CompletedEventHandler
        
        ''' <summary>
        ''' Handlers attached to one event run in the order they were attached. If one handler
        ''' throws, the later handlers do not run, and the exception propagates to the code that
        ''' raised the event.
        ''' </summary>
        Public Event BACTest5Completed As BACTest5CompletedEventHandler
        
    End Class
    
End Namespace
