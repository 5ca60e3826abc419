' Declares the completion events of a SOAP web service client proxy; the SoapHttpClientProtocol
' base class handles the HTTP transport and message serialization. Each event pairs one remote
' operation with its own delegate type, so that operation's result reaches subscribers through the
' delegate's arguments rather than as a return value. Visual Basic lets only code inside the class
' raise these events, so the raising happens in other parts of this partial class, and outside
' code can only add or remove handlers. A subscriber must attach its handler before the matching
' call completes, because a RaiseEvent with no handlers attached does nothing.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The 2 suffix marks a distinct event with its own delegate type, so subscribing here
        ''' receives nothing raised for any other operation, and each numbered variant in this class
        ''' needs its own subscription.
        ''' </summary>
        Public Event UpdateDefaultEmail2Completed As UpdateDefaultEmail2CompletedEventHandler
        
        ''' <summary>
        ''' A Visual Basic event must use a delegate with no return value, so a handler cannot pass
        ''' a result back to the code that raised the event; anything a handler learns has to be
        ''' stored by the handler itself.
        ''' </summary>
        Public Event BatteryLowCompleted As BatteryLowCompletedEventHandler
        
        Public Event BatteryLowCheckCompleted As BatteryLowCheckCompletedEventHandler
        
        ''' <summary>
        ''' BatteryLowCheckCompleted and this STHome variant are raised independently, so code that
        ''' reacts to both checks needs a handler on each.
        ''' </summary>
        Public Event BatteryLowCheckSTHomeCompleted As BatteryLowCheckSTHomeCompletedEventHandler
        
        Public Event SmartBandCompleted As SmartBandCompletedEventHandler
        
        Public Event PollResultCompleted As PollResultCompletedEventHandler
        
        ''' <summary>
        ''' When several handlers are attached, they run in the order they were added, and an
        ''' exception thrown by one of them stops the remaining handlers from running for that
        ''' raise.
        ''' </summary>
        Public Event STPollResultCompleted As STPollResultCompletedEventHandler
        
        Public Event UploadDataCompleted As UploadDataCompletedEventHandler
        
        Public Event UploadDataSTHomeCompleted As UploadDataSTHomeCompletedEventHandler
        
        Public Event AddDeviceCompleted As AddDeviceCompletedEventHandler
        
        Public Event AddDevice2Completed As AddDevice2CompletedEventHandler
        
        Public Event AddKioskDeviceCompleted As AddKioskDeviceCompletedEventHandler
        
        Public Event ChangeLORVOVIAPwdCompleted As ChangeLORVOVIAPwdCompletedEventHandler
        
        Public Event ValidateLORVOVIAPwdCompleted As ValidateLORVOVIAPwdCompletedEventHandler
        
        Public Event AddSTHomeAssignmentCompleted As AddSTHomeAssignmentCompletedEventHandler
        
        Public Event AddSTHomeAssignment2Completed As AddSTHomeAssignment2CompletedEventHandler
        
        Public Event AddSTHomeAssignment3Completed As AddSTHomeAssignment3CompletedEventHandler
        
        Public Event ModifySTHomeAssignmentCompleted As ModifySTHomeAssignmentCompletedEventHandler
        
        Public Event ModifySTHomeAssignment2Completed As ModifySTHomeAssignment2CompletedEventHandler
        
        Public Event ModifySTHomeAssignment3Completed As ModifySTHomeAssignment3CompletedEventHandler
        
        Public Event DeleteSTHomeAssignmentCompleted As DeleteSTHomeAssignmentCompletedEventHandler
        
        Public Event DeleteSTHomeAssignment2Completed As DeleteSTHomeAssignment2CompletedEventHandler
        
        Public Event GetSTHomeAssignmentCompleted As GetSTHomeAssignmentCompletedEventHandler
        
        Public Event GetSTHomeAssignment2Completed As GetSTHomeAssignment2CompletedEventHandler
        
        Public Event GetSTHomeAssignment3Completed As GetSTHomeAssignment3CompletedEventHandler
        
        Public Event GetSTDeviceListCompleted As GetSTDeviceListCompletedEventHandler
        
        Public Event GetSTDeviceList2Completed As GetSTDeviceList2CompletedEventHandler
        
        ''' <summary>
        ''' The nine STHomeInit events (the first unnumbered, the rest numbered 2 through 9) are
        ''' separate members, so moving a caller from one variant to another means moving its
        ''' handler too, or the caller stops being notified.
        ''' </summary>
        Public Event STHomeInitCompleted As STHomeInitCompletedEventHandler
        
        Public Event STHomeInit2Completed As STHomeInit2CompletedEventHandler
        
        Public Event STHomeInit3Completed As STHomeInit3CompletedEventHandler
        
        Public Event STHomeInit4Completed As STHomeInit4CompletedEventHandler
        
        Public Event STHomeInit5Completed As STHomeInit5CompletedEventHandler
        
        Public Event STHomeInit6Completed As STHomeInit6CompletedEventHandler
        
        Public Event STHomeInit7Completed As STHomeInit7CompletedEventHandler
        
        Public Event STHomeInit8Completed As STHomeInit8CompletedEventHandler
        
        Public Event STHomeInit9Completed As STHomeInit9CompletedEventHandler
        
        ''' <summary>
        ''' A handler attached with AddHandler stays attached until RemoveHandler is called, so a
        ''' subscriber that has lost interest still receives UploaderInit completions and stays
        ''' reachable from this proxy.
        ''' </summary>
        Public Event UploaderInitCompleted As UploaderInitCompletedEventHandler
        
        Public Event UploaderInit2Completed As UploaderInit2CompletedEventHandler
        
        Public Event UploaderInit3Completed As UploaderInit3CompletedEventHandler
        
        Public Event SetUAMissedCompleted As SetUAMissedCompletedEventHandler
        
        Public Event SetImmediateBACCompleted As SetImmediateBACCompletedEventHandler
        
        Public Event SetSTHomeUAMissedCompleted As SetSTHomeUAMissedCompletedEventHandler
        
        Public Event SetMBNoSchedCompleted As SetMBNoSchedCompletedEventHandler
        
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
        
        Public Event GetEnrollmentCompleted As GetEnrollmentCompletedEventHandler
        
        Public Event AddPPtoSTCompleted As AddPPtoSTCompletedEventHandler
        
        Public Event AddPPtoST2Completed As AddPPtoST2CompletedEventHandler
        
        Public Event AddNewSTCompleted As AddNewSTCompletedEventHandler
        
        Public Event AddNewST2Completed As AddNewST2CompletedEventHandler
        
        Public Event DeleteSTSubjectCompleted As DeleteSTSubjectCompletedEventHandler
        
        Public Event GetSTSubjectsCompleted As GetSTSubjectsCompletedEventHandler
        
        ''' <summary>
        ''' GetSubjectsCompleted and GetSTSubjectsCompleted above are separate events, so a
        ''' subscriber to one is not notified when the other is raised.
        ''' </summary>
        Public Event GetSubjectsCompleted As GetSubjectsCompletedEventHandler
        
    End Class
    
End Namespace
