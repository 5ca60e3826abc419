' Declares the public completion events of the UploadService SOAP client proxy, one per remote
' operation name, for customer and e-mail updates, battery and band checks, polling, data upload,
' device and assignment management, initialization, scheduling flags, holidays, classifications
' and subject enrollment. Each event is typed by its own handler delegate, so a subscriber must
' supply a method that matches that delegate's signature. Only code inside UploadService can raise
' these events with RaiseEvent. Because the class is Partial, these declarations join the other
' parts of UploadService into one type. Any base class named in those other parts must agree with
' the SoapHttpClientProtocol named here.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' When RaiseEvent runs on an event with no subscribers, Visual Basic does nothing, so a
        ''' caller that attaches no handler here just receives no notification from this event.
        ''' </summary>
        Public Event ValidateCustomerIDCompleted As ValidateCustomerIDCompletedEventHandler
        
        Public Event UpdateDefaultEmailCompleted As UpdateDefaultEmailCompletedEventHandler
        
        ''' <summary>
        ''' UpdateDefaultEmail2Completed is a separate event from UpdateDefaultEmailCompleted and
        ''' has its own handler type, so a handler attached to one is never called when the other is
        ''' raised.
        ''' </summary>
        Public Event UpdateDefaultEmail2Completed As UpdateDefaultEmail2CompletedEventHandler
        
        Public Event BatteryLowCompleted As BatteryLowCompletedEventHandler
        
        Public Event BatteryLowCheckCompleted As BatteryLowCheckCompletedEventHandler
        
        ''' <summary>
        ''' The STHome variant of the battery-low check is its own event as well, so listening to
        ''' BatteryLowCheckCompleted does not cover it.
        ''' </summary>
        Public Event BatteryLowCheckSTHomeCompleted As BatteryLowCheckSTHomeCompletedEventHandler
        
        Public Event SmartBandCompleted As SmartBandCompletedEventHandler
        
        Public Event PollResultCompleted As PollResultCompletedEventHandler
        
        Public Event STPollResultCompleted As STPollResultCompletedEventHandler
        
        ''' <summary>
        ''' Attached handlers run in the order they were added, on whichever thread raises the
        ''' event, and the declaration itself does nothing to move that call onto a UI thread.
        ''' </summary>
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
        ''' The STHomeInit events run from the unnumbered one through STHomeInit9Completed, nine
        ''' separate declarations in all. Each one needs its own subscription.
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
        ''' UploaderInit has three independent completion events. A caller that uses more than one
        ''' of them must attach a handler to each.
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
        
        ''' <summary>
        ''' If one handler throws, the handlers attached after it on the same event do not run, and
        ''' the exception reaches the code that raised the event.
        ''' </summary>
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
        
        ''' <summary>
        ''' Because every event is Public, any code that holds an UploadService instance can attach
        ''' or detach handlers with AddHandler and RemoveHandler, or through a WithEvents variable
        ''' with Handles clauses. Handlers that stay attached keep their target objects reachable
        ''' for as long as the instance lives.
        ''' </summary>
        Public Event DeleteSTSubjectCompleted As DeleteSTSubjectCompletedEventHandler
        
    End Class
    
End Namespace
