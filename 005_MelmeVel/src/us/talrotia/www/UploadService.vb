' Declares the completion events of a SOAP web service client. The class inherits
' SoapHttpClientProtocol, which supplies the HTTP transport, the service URL, the timeout and SOAP
' message handling. Each remote operation gets one public event named after it with Completed
' appended. Each event has its own handler delegate type, so a caller knows which operation
' finished from the event it subscribed to. Callers attach handlers with AddHandler or a
' WithEvents field and receive whatever arguments that delegate type defines.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' In Visual Basic, RaiseEvent with no handler attached does nothing and raises no error,
        ''' so any of these events can be left without a subscriber.
        ''' </summary>
        Public Event SetSTHomeUAMissedCompleted As SetSTHomeUAMissedCompletedEventHandler
        
        Public Event SetSTHomeWindowMinutesCompleted As SetSTHomeWindowMinutesCompletedEventHandler
        
        Public Event SetUAFirstCompleted As SetUAFirstCompletedEventHandler
        
        Public Event SetNoEmailCompleted As SetNoEmailCompletedEventHandler
        
        ''' <summary>
        ''' AddHandler does not check whether a handler is already attached. Attaching the same
        ''' handler twice makes it run twice for each completion.
        ''' </summary>
        Public Event AddHolidayCompleted As AddHolidayCompletedEventHandler
        
        Public Event GetPresetsCompleted As GetPresetsCompletedEventHandler
        
        Public Event DeleteHolidayCompleted As DeleteHolidayCompletedEventHandler
        
        Public Event UpdateHolidayCompleted As UpdateHolidayCompletedEventHandler
        
        Public Event GetHolidaysForCustomerCompleted As GetHolidaysForCustomerCompletedEventHandler
        
        ''' <summary>
        ''' This event and GetHolidaysForCustomerCompleted are separate events with separate
        ''' delegate types. Raising one does not invoke handlers attached to the other.
        ''' </summary>
        Public Event GetHolidaysForCustomerSTHomeCompleted As GetHolidaysForCustomerSTHomeCompletedEventHandler
        
        Public Event GetClassificationsCompleted As GetClassificationsCompletedEventHandler
        
        Public Event GetJobClassificationsCompleted As GetJobClassificationsCompletedEventHandler
        
        Public Event IsCustomerPPCompleted As IsCustomerPPCompletedEventHandler
        
        Public Event GetPPSubjectsCompleted As GetPPSubjectsCompletedEventHandler
        
        Public Event AddPPtoSTCompleted As AddPPtoSTCompletedEventHandler
        
        Public Event AddNewSTCompleted As AddNewSTCompletedEventHandler
        
        Public Event DeleteSTSubjectCompleted As DeleteSTSubjectCompletedEventHandler
        
        Public Event GetSTSubjectsCompleted As GetSTSubjectsCompletedEventHandler
        
        Public Event GetSubjectsCompleted As GetSubjectsCompletedEventHandler
        
        Public Event SearchPPSubjectsCompleted As SearchPPSubjectsCompletedEventHandler
        
        Public Event SearchSTSubjectsCompleted As SearchSTSubjectsCompletedEventHandler
        
        Public Event ModifySTSubjectCompleted As ModifySTSubjectCompletedEventHandler
        
        ''' <summary>
        ''' When several handlers are attached to one of these events, they run in the order they
        ''' were added. An exception thrown in one handler stops the handlers after it.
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
        
        Public Event GenerateReportCompleted As GenerateReportCompletedEventHandler
        
        Public Event GetReportListCompleted As GetReportListCompletedEventHandler
        
        Public Event GetSTHomeUnAssignedCompleted As GetSTHomeUnAssignedCompletedEventHandler
        
        ''' <summary>
        ''' This numbered event is distinct from GetSTHomeUnAssignedCompleted. Code that moves to
        ''' the numbered operation must move its subscription too, or its handler will not run.
        ''' </summary>
        Public Event GetSTHomeUnAssigned2Completed As GetSTHomeUnAssigned2CompletedEventHandler
        
        Public Event ScheduleReportCompleted As ScheduleReportCompletedEventHandler
        
        Public Event SendForceUACompleted As SendForceUACompletedEventHandler
        
        Public Event GetDateCompleted As GetDateCompletedEventHandler
        
        Public Event STHomeMissedEmailsCompleted As STHomeMissedEmailsCompletedEventHandler
        
        Public Event DeleteAllOfficerAssignmentCompleted As DeleteAllOfficerAssignmentCompletedEventHandler
        
        Public Event GetSTDeletedAssignmentCompleted As GetSTDeletedAssignmentCompletedEventHandler
        
        Public Event GetSTAllDeletedAssignmentsCompleted As GetSTAllDeletedAssignmentsCompletedEventHandler
        
        Public Event ModifyBaselineCompleted As ModifyBaselineCompletedEventHandler
        
        ''' <summary>
        ''' ModifyBaseline2Completed is separate from ModifyBaselineCompleted, so handlers have to
        ''' be attached to whichever event matches the operation actually called.
        ''' </summary>
        Public Event ModifyBaseline2Completed As ModifyBaseline2CompletedEventHandler
        
        Public Event GetDIErrorsCompleted As GetDIErrorsCompletedEventHandler
        
        Public Event GetTZICompleted As GetTZICompletedEventHandler
        
        Public Event ReportBugCompleted As ReportBugCompletedEventHandler
        
        Public Event UpdateIntakeCompleted As UpdateIntakeCompletedEventHandler
        
        Public Event GetIntakeCompleted As GetIntakeCompletedEventHandler
        
        ''' <summary>
        ''' Handlers bound through Handles on a WithEvents field are detached when that field is set
        ''' to another instance. Handlers added with AddHandler stay attached until RemoveHandler is
        ''' called.
        ''' </summary>
        Public Event GetMedHistoryCompleted As GetMedHistoryCompletedEventHandler
        
        Public Event GetAllMedicationsCompleted As GetAllMedicationsCompletedEventHandler
        
        Public Event AddNewMedicationsCompleted As AddNewMedicationsCompletedEventHandler
        
        Public Event MedAssignCompleted As MedAssignCompletedEventHandler
        
        Public Event MedDeleteAssignCompleted As MedDeleteAssignCompletedEventHandler
        
        Public Event SearchForCOCCompleted As SearchForCOCCompletedEventHandler
        
        Public Event GetCOCCompleted As GetCOCCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic resolves event names at compile time. Renaming or removing any event here
        ''' breaks every Handles clause and AddHandler statement that names it.
        ''' </summary>
        Public Event CreateCOCCompleted As CreateCOCCompletedEventHandler
        
    End Class
    
End Namespace
