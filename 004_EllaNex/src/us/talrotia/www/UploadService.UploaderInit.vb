' Client-side SOAP proxy methods for a remote upload service: each operation packs its arguments
' into an object array, sends it through the SoapHttpClientProtocol base class, and copies the
' response array back into the caller's ByRef variables. An operation can have up to three forms
' that make the same wire call: a blocking call, a Begin/End pair built on IAsyncResult, and an
' event-based Async method whose completion passes through a private handler that raises a
' Completed event. In every response array, element 0 is the Boolean return value and the elements
' after it follow the ByRef parameters in declaration order. The request array, the parameter list
' and the unpacking indices must therefore stay aligned. The event-based forms create one
' completion delegate per operation on first use and reuse it for every later call on the
' instance.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace us.talrotia.www
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Finishes an STHomeInit8 call that was started asynchronously, using the IAsyncResult the
        ''' caller kept. If the response has not arrived yet, it waits for it. It then copies the 23
        ''' returned values into the ByRef arguments and returns the server's Boolean result.
        ''' </summary>
        Public Function EndSTHomeInit8(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer, ByRef Tag As String, ByRef nMBRandomUA As Integer, ByRef nMBRandomdays As Integer, ByRef bMBNoSched As Boolean) As Boolean
            ' EndInvoke returns a 24-element object array: index 0 holds the return value and
            ' indices 1 to 23 hold the outputs. A SOAP fault or transport error from the call is
            ' thrown here, before any ByRef argument is changed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Each index is the position of the ByRef parameter in the parameter list, so
            ' CurrentSubjectID is 1 and bMBNoSched is 23. Inserting a parameter in the middle
            ' would shift every index that follows it.
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            ' Under VB conversion rules, CType of a Nothing element gives False for Boolean and 0
            ' for Integer instead of throwing, while String and DataSet outputs simply become
            ' Nothing.
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            nMode = CType(results(10),Integer)
            nType = CType(results(11),Integer)
            CheckSum = CType(results(12),Integer)
            ' The DataSet outputs are the deserialized objects from the response. The cast throws
            ' InvalidCastException if an element holds some other type.
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            Tag = CType(results(20),String)
            nMBRandomUA = CType(results(21),Integer)
            nMBRandomdays = CType(results(22),Integer)
            bMBNoSched = CType(results(23),Boolean)
            ' The return value is read after every output has been assigned, so a caller sees the
            ' result and the outputs together.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload with no user state. Because it returns nothing, the server's replies reach the
        ''' caller only through the STHomeInit8Completed event.
        ''' </summary>
        Public Overloads Sub STHomeInit8Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean)
            ' Passing Nothing as userState gives the completion event no token to tell this call
            ' apart from others started the same way.
            Me.STHomeInit8Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts STHomeInit8 without blocking. The 26 values sent are email, pwd and nDeviceID
        ''' plus the current values of all 23 outputs, so callers must supply those values even
        ''' though the server's replies arrive later in the event args.
        ''' </summary>
        Public Overloads Sub STHomeInit8Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal userState As Object)
            ' The completion delegate is created once and kept for later calls, so every pending
            ' STHomeInit8 call on this instance reports through the same handler.
            If (Me.STHomeInit8OperationCompleted Is Nothing) Then
                Me.STHomeInit8OperationCompleted = AddressOf Me.OnSTHomeInit8OperationCompleted
            End If
            ' InvokeAsync returns at once. When the exchange ends, the base class calls the
            ' delegate with an InvokeCompletedEventArgs holding the results, any error, the
            ' cancelled flag and the untouched userState, which lets the handler match each reply
            ' to its request.
            Me.InvokeAsync("STHomeInit8", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched}, Me.STHomeInit8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base-class completion callback to the public STHomeInit8Completed event.
        ''' </summary>
        Private Sub OnSTHomeInit8OperationCompleted(ByVal arg As Object)
            ' STHomeInit8CompletedEvent is the event's backing delegate. Testing it first skips
            ' building event arguments when no handler is attached, in which case the finished
            ' call's results are dropped.
            If (Not (Me.STHomeInit8CompletedEvent) Is Nothing) Then
                ' The base class hands over the InvokeCompletedEventArgs typed as Object, so this
                ' cast recovers it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on unchanged and has the same layout the blocking form
                ' unpacks, with index 0 as the return value. When the call failed, Error carries
                ' the exception.
                RaiseEvent STHomeInit8Completed(Me, New STHomeInit8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call of STHomeInit9, which sends and receives everything STHomeInit8 does plus
        ''' a trailing bSilentTest flag. The attribute names the SOAP action and namespaces the
        ''' server matches on. It marks the message as document/literal and wrapped, meaning the
        ''' parameters are enclosed in one element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/STHomeInit9", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function STHomeInit9(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer, ByRef Tag As String, ByRef nMBRandomUA As Integer, ByRef nMBRandomdays As Integer, ByRef bMBNoSched As Boolean, ByRef bSilentTest As Boolean) As Boolean
            ' Invoke looks up this method's SOAP metadata by the name passed, so the string must
            ' equal the method name. The 27 values are email, pwd and nDeviceID followed by the
            ' current values of all 24 ByRef parameters, in declaration order.
            Dim results() As Object = Me.Invoke("STHomeInit9", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, bSilentTest})
            ' The response has 25 elements. For example, bSilentTest is the 24th ByRef parameter,
            ' so it comes back at index 24, and the Boolean result is at index 0.
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            nMode = CType(results(10),Integer)
            nType = CType(results(11),Integer)
            CheckSum = CType(results(12),Integer)
            ' If the server returns no DataSet for dsFR or dsWHB, the caller's variable is
            ' overwritten with Nothing and no longer refers to the DataSet it passed in.
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            Tag = CType(results(20),String)
            nMBRandomUA = CType(results(21),Integer)
            nMBRandomdays = CType(results(22),Integer)
            bMBNoSched = CType(results(23),Boolean)
            bSilentTest = CType(results(24),Boolean)
            ' The result is returned only after every output is stored. If Invoke throws, all
            ' ByRef arguments keep the values they had on entry.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts STHomeInit9 and returns an IAsyncResult at once. The outputs are ByVal here
        ''' because the server's replies are read only by EndSTHomeInit9. callback runs when the
        ''' exchange ends, and asyncState is exposed through the returned IAsyncResult.
        ''' </summary>
        Public Function BeginSTHomeInit9(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal bSilentTest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("STHomeInit9", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, bSilentTest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginSTHomeInit9. It waits if the call is still
        ''' running, throws any failure from the call, and then unpacks the same 25-element layout
        ''' as the blocking form.
        ''' </summary>
        Public Function EndSTHomeInit9(ByVal asyncResult As System.IAsyncResult, ByRef CurrentSubjectID As Integer, ByRef CurrentSubject As String, ByRef CurrentSchedule As Integer, ByRef CurrentTime As Integer, ByRef CurrentLastUpload As String, ByRef CurrentUnitID As String, ByRef bForceMissedUA As Boolean, ByRef nWindowMinutes As Integer, ByRef CurrentTimeZone As String, ByRef nMode As Integer, ByRef nType As Integer, ByRef CheckSum As Integer, ByRef dsFR As System.Data.DataSet, ByRef dsWHB As System.Data.DataSet, ByRef nCustomerid As Integer, ByRef bForce As Boolean, ByRef bImmediateBAC As Boolean, ByRef b2Hr As Boolean, ByRef nlogs As Integer, ByRef Tag As String, ByRef nMBRandomUA As Integer, ByRef nMBRandomdays As Integer, ByRef bMBNoSched As Boolean, ByRef bSilentTest As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CurrentSubjectID = CType(results(1),Integer)
            CurrentSubject = CType(results(2),String)
            CurrentSchedule = CType(results(3),Integer)
            CurrentTime = CType(results(4),Integer)
            CurrentLastUpload = CType(results(5),String)
            CurrentUnitID = CType(results(6),String)
            bForceMissedUA = CType(results(7),Boolean)
            nWindowMinutes = CType(results(8),Integer)
            CurrentTimeZone = CType(results(9),String)
            nMode = CType(results(10),Integer)
            nType = CType(results(11),Integer)
            CheckSum = CType(results(12),Integer)
            dsFR = CType(results(13),System.Data.DataSet)
            dsWHB = CType(results(14),System.Data.DataSet)
            nCustomerid = CType(results(15),Integer)
            bForce = CType(results(16),Boolean)
            bImmediateBAC = CType(results(17),Boolean)
            b2Hr = CType(results(18),Boolean)
            nlogs = CType(results(19),Integer)
            Tag = CType(results(20),String)
            nMBRandomUA = CType(results(21),Integer)
            nMBRandomdays = CType(results(22),Integer)
            bMBNoSched = CType(results(23),Boolean)
            ' bSilentTest at index 24 is the only output this operation adds to the STHomeInit8
            ' layout, so indices 1 to 23 mean the same thing in both operations.
            bSilentTest = CType(results(24),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts STHomeInit9 with no user state. The replies arrive only through
        ''' STHomeInit9Completed.
        ''' </summary>
        Public Overloads Sub STHomeInit9Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal bSilentTest As Boolean)
            Me.STHomeInit9Async(email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, bSilentTest, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of STHomeInit9. It sends the same 27-value array as the blocking call,
        ''' and the outputs come back in the event arguments instead of ByRef parameters.
        ''' </summary>
        Public Overloads Sub STHomeInit9Async(ByVal email As String, ByVal pwd As String, ByVal nDeviceID As Integer, ByVal CurrentSubjectID As Integer, ByVal CurrentSubject As String, ByVal CurrentSchedule As Integer, ByVal CurrentTime As Integer, ByVal CurrentLastUpload As String, ByVal CurrentUnitID As String, ByVal bForceMissedUA As Boolean, ByVal nWindowMinutes As Integer, ByVal CurrentTimeZone As String, ByVal nMode As Integer, ByVal nType As Integer, ByVal CheckSum As Integer, ByVal dsFR As System.Data.DataSet, ByVal dsWHB As System.Data.DataSet, ByVal nCustomerid As Integer, ByVal bForce As Boolean, ByVal bImmediateBAC As Boolean, ByVal b2Hr As Boolean, ByVal nlogs As Integer, ByVal Tag As String, ByVal nMBRandomUA As Integer, ByVal nMBRandomdays As Integer, ByVal bMBNoSched As Boolean, ByVal bSilentTest As Boolean, ByVal userState As Object)
            ' Creates the completion delegate on first use and reuses it afterwards, so every
            ' pending STHomeInit9 call on this instance shares one handler.
            If (Me.STHomeInit9OperationCompleted Is Nothing) Then
                Me.STHomeInit9OperationCompleted = AddressOf Me.OnSTHomeInit9OperationCompleted
            End If
            ' userState is returned untouched in the completion event so the caller can match each
            ' reply to its request.
            Me.InvokeAsync("STHomeInit9", New Object() {email, pwd, nDeviceID, CurrentSubjectID, CurrentSubject, CurrentSchedule, CurrentTime, CurrentLastUpload, CurrentUnitID, bForceMissedUA, nWindowMinutes, CurrentTimeZone, nMode, nType, CheckSum, dsFR, dsWHB, nCustomerid, bForce, bImmediateBAC, b2Hr, nlogs, Tag, nMBRandomUA, nMBRandomdays, bMBNoSched, bSilentTest}, Me.STHomeInit9OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base-class callback to STHomeInit9Completed.
        ''' </summary>
        Private Sub OnSTHomeInit9OperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached; otherwise the finished call's
            ' results are discarded.
            If (Not (Me.STHomeInit9CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps the 25-element layout, and Error is set when the call failed.
                RaiseEvent STHomeInit9Completed(Me, New STHomeInit9CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call of UploaderInit. It sends email, pwd and the current values of the three
        ''' Boolean flags, then overwrites those flags with the server's replies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean) As Boolean
            ' The 5-element request yields a 4-element response: index 0 is the result, and
            ' indices 1 to 3 are bUAMissed, bUAFirst and bNoEmail in that order.
            Dim results() As Object = Me.Invoke("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail})
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of UploaderInit. The flags are ByVal here, so their replies can be read only
        ''' by passing the returned IAsyncResult to EndUploaderInit.
        ''' </summary>
        Public Function BeginUploaderInit(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BeginUploaderInit call. It waits if needed, throws any failure from the
        ''' call, and uses the same index layout as UploaderInit.
        ''' </summary>
        Public Function EndUploaderInit(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts UploaderInit with no user state. The replies arrive only through
        ''' UploaderInitCompleted.
        ''' </summary>
        Public Overloads Sub UploaderInitAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean)
            Me.UploaderInitAsync(email, pwd, bUAMissed, bUAFirst, bNoEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of UploaderInit. It sends the same five values as the blocking call.
        ''' </summary>
        Public Overloads Sub UploaderInitAsync(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal userState As Object)
            ' Creates the completion delegate once per instance and reuses it for later calls.
            If (Me.UploaderInitOperationCompleted Is Nothing) Then
                Me.UploaderInitOperationCompleted = AddressOf Me.OnUploaderInitOperationCompleted
            End If
            Me.InvokeAsync("UploaderInit", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail}, Me.UploaderInitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UploaderInitCompleted only when a handler is attached, passing the results,
        ''' error, cancelled flag and userState along unchanged.
        ''' </summary>
        Private Sub OnUploaderInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploaderInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInitCompleted(Me, New UploaderInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UploaderInit2 adds bUAMissedSTHome and nWindowMinutes after UploaderInit's three flags,
        ''' so indices 1 to 3 mean the same thing in both operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit2", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit2(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean
            ' Seven values go out and six come back. For example, nWindowMinutes is the fifth
            ' ByRef parameter, so it is read from index 5.
            Dim results() As Object = Me.Invoke("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes})
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            nWindowMinutes = CType(results(5),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of UploaderInit2. Its outputs are ByVal here and are read back only through
        ''' EndUploaderInit2.
        ''' </summary>
        Public Function BeginUploaderInit2(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BeginUploaderInit2 call with the same six-element layout as the blocking
        ''' form. Any failure from the call is thrown before the outputs are assigned.
        ''' </summary>
        Public Function EndUploaderInit2(ByVal asyncResult As System.IAsyncResult, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            nWindowMinutes = CType(results(5),Integer)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts UploaderInit2 with no user state. The replies arrive only through
        ''' UploaderInit2Completed.
        ''' </summary>
        Public Overloads Sub UploaderInit2Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer)
            Me.UploaderInit2Async(email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form of UploaderInit2. It sends the same seven values as the blocking call.
        ''' </summary>
        Public Overloads Sub UploaderInit2Async(ByVal email As String, ByVal pwd As String, ByVal bUAMissed As Boolean, ByVal bUAFirst As Boolean, ByVal bNoEmail As Boolean, ByVal bUAMissedSTHome As Boolean, ByVal nWindowMinutes As Integer, ByVal userState As Object)
            ' Creates the delegate once on first use, so every pending UploaderInit2 call on this
            ' instance shares one handler.
            If (Me.UploaderInit2OperationCompleted Is Nothing) Then
                Me.UploaderInit2OperationCompleted = AddressOf Me.OnUploaderInit2OperationCompleted
            End If
            Me.InvokeAsync("UploaderInit2", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes}, Me.UploaderInit2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UploaderInit2Completed only when a handler is attached; otherwise the finished
        ''' call's results are dropped.
        ''' </summary>
        Private Sub OnUploaderInit2OperationCompleted(ByVal arg As Object)
            If (Not (Me.UploaderInit2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploaderInit2Completed(Me, New UploaderInit2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UploaderInit3 adds bMBNoSched after the UploaderInit2 layout, so the earlier indices
        ''' keep their meaning.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/UploaderInit3", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploaderInit3(ByVal email As String, ByVal pwd As String, ByRef bUAMissed As Boolean, ByRef bUAFirst As Boolean, ByRef bNoEmail As Boolean, ByRef bUAMissedSTHome As Boolean, ByRef nWindowMinutes As Integer, ByRef bMBNoSched As Boolean) As Boolean
            ' Eight values are sent, and the reply has seven elements, with bMBNoSched at index 6
            ' and the result at index 0.
            Dim results() As Object = Me.Invoke("UploaderInit3", New Object() {email, pwd, bUAMissed, bUAFirst, bNoEmail, bUAMissedSTHome, nWindowMinutes, bMBNoSched})
            bUAMissed = CType(results(1),Boolean)
            bUAFirst = CType(results(2),Boolean)
            bNoEmail = CType(results(3),Boolean)
            bUAMissedSTHome = CType(results(4),Boolean)
            nWindowMinutes = CType(results(5),Integer)
            bMBNoSched = CType(results(6),Boolean)
            ' As in the other blocking calls, an exception from Invoke leaves every ByRef argument
            ' with the value it had on entry.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
