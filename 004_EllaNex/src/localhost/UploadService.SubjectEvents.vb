' Declares the completion events of the UploadService SOAP client, one per named remote operation,
' on the partial class that inherits SoapHttpClientProtocol. Each event is typed by its own
' handler delegate, so a subscriber gets arguments specific to that operation. Only code inside
' UploadService can raise these events with RaiseEvent. Outside code attaches with AddHandler, or
' with a WithEvents field and a Handles clause. Option Strict Off lets the code in this file use
' late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Raising an event that has no handler attached does nothing, so a caller that never
        ''' subscribes here gets no completion notice through it.
        ''' </summary>
        Public Event SearchPPSubjectsCompleted As SearchPPSubjectsCompletedEventHandler
        
        Public Event SearchSTSubjectsCompleted As SearchSTSubjectsCompletedEventHandler
        
        ''' <summary>
        ''' ModifySTSubject2Completed is a separate event with its own delegate type, not an
        ''' overload of ModifySTSubjectCompleted. A handler added to one never runs for the other,
        ''' and the same holds for each numbered series below.
        ''' </summary>
        Public Event ModifySTSubjectCompleted As ModifySTSubjectCompletedEventHandler
        
        Public Event ModifySTSubject2Completed As ModifySTSubject2CompletedEventHandler
        
        ''' <summary>
        ''' Each officer event keeps its own invocation list. Removing a handler from
        ''' AddOfficerCompleted leaves subscriptions on DeleteOfficerCompleted or
        ''' UpdateOfficerCompleted untouched.
        ''' </summary>
        Public Event GetAllOfficersCompleted As GetAllOfficersCompletedEventHandler
        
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
        
        ''' <summary>
        ''' GenerateReportCompleted and GenerateReport1Completed are distinct events, so code that
        ''' reacts to both needs two subscriptions.
        ''' </summary>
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
        
        Public Event DeleteAllOfficerAssignmentCompleted As DeleteAllOfficerAssignmentCompletedEventHandler
        
        Public Event GetSTDeletedAssignmentCompleted As GetSTDeletedAssignmentCompletedEventHandler
        
        Public Event GetSTAllDeletedAssignmentsCompleted As GetSTAllDeletedAssignmentsCompletedEventHandler
        
        Public Event GetDIErrorsCompleted As GetDIErrorsCompletedEventHandler
        
        Public Event GetTZICompleted As GetTZICompletedEventHandler
        
        Public Event ReportBugCompleted As ReportBugCompletedEventHandler
        
        Public Event UpdateIntakeCompleted As UpdateIntakeCompletedEventHandler
        
        Public Event GetIntakeCompleted As GetIntakeCompletedEventHandler
        
        ''' <summary>
        ''' Each medication event is independent of the others. A form that shows both the full list
        ''' and the assignments must subscribe to GetAllMedicationsCompleted and MedAssignCompleted
        ''' separately.
        ''' </summary>
        Public Event GetMedHistoryCompleted As GetMedHistoryCompletedEventHandler
        
        Public Event GetAllMedicationsCompleted As GetAllMedicationsCompletedEventHandler
        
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
        
        ''' <summary>
        ''' IsEnrolledCompleted and IsEnrolled2Completed can take different delegate types, so one
        ''' handler method fits both only if the signatures match.
        ''' </summary>
        Public Event IsEnrolledCompleted As IsEnrolledCompletedEventHandler
        
        Public Event IsEnrolled2Completed As IsEnrolled2CompletedEventHandler
        
        Public Event GetVoiceEnrolledCompleted As GetVoiceEnrolledCompletedEventHandler
        
        ''' <summary>
        ''' BACTestCompleted through BACTest9Completed are ten distinct events. Code that must
        ''' respond to every variant has to attach a handler to each of the ten.
        ''' </summary>
        Public Event BACTestCompleted As BACTestCompletedEventHandler
        
        Public Event BACTest1Completed As BACTest1CompletedEventHandler
        
        Public Event BACTest2Completed As BACTest2CompletedEventHandler
        
        Public Event BACTest3Completed As BACTest3CompletedEventHandler
        
        Public Event BACTest4Completed As BACTest4CompletedEventHandler
        
        Public Event BACTest5Completed As BACTest5CompletedEventHandler
        
        Public Event BACTest6Completed As BACTest6CompletedEventHandler
        
        Public Event BACTest7Completed As BACTest7CompletedEventHandler
        
        Public Event BACTest8Completed As BACTest8CompletedEventHandler
        
        Public Event BACTest9Completed As BACTest9CompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic binds Handles clauses and AddHandler statements to these events by name
        ''' when compiling. Renaming any event here therefore breaks every subscriber that refers to
        ''' it.
        ''' </summary>
        Public Event CheckMissedCompleted As CheckMissedCompletedEventHandler
        
    End Class
    
End Namespace
