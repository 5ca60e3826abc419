' Client-side calls to a remote SOAP service over HTTP cover medication assignment, searching,
' fetching and creating COC records, and adding, deleting and listing life-style entries. Most
' operations come in three forms: a blocking call through Invoke, a Begin/End pair over the same
' IAsyncResult, and an Async method that reports back through a completion event. Every form packs
' its arguments into an object array whose order must match the remote parameter order. Reply
' arrays put the return value at index 0, followed by each ByRef output in declared order. Each
' Async method lazily creates and caches its own completion delegate field on this instance.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class UploadService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Function BeginMedAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts MedAssign without blocking. The eight values are matched to remote parameters
            ' by position, so reordering the array silently sends the wrong data. The callback
            ' runs when the reply arrives, and asyncState comes back as IAsyncResult.AsyncState.
            Return Me.BeginInvoke("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndMedAssign(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' asyncResult must be the object returned by BeginMedAssign on this same instance.
            ' EndInvoke blocks until the reply is in and rethrows any SOAP fault or transport
            ' error here, not in Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 of the reply array carries the operation's return value. Because CType
            ' converts an Object holding Nothing to the default, a missing value would read as
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MedAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String)
            ' Uses Nothing as the userState, so the completion event cannot tell this call apart
            ' from other MedAssign calls made the same way.
            Me.MedAssignAsync(email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MedAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjectid As Integer, ByVal nMedID As Integer, ByVal dMedNotificationDate As Date, ByVal dMedStart As Date, ByVal dMedEnd As Date, ByVal strMedsPhone As String, ByVal userState As Object)
            ' The delegate is built only on the first call and then reused. Every later
            ' MedAssignAsync call on this instance shares the same completion handler.
            If (Me.MedAssignOperationCompleted Is Nothing) Then
                Me.MedAssignOperationCompleted = AddressOf Me.OnMedAssignOperationCompleted
            End If
            ' Returns at once. When the call finishes, InvokeAsync hands an
            ' InvokeCompletedEventArgs to the cached delegate, which runs
            ' OnMedAssignOperationCompleted.
            Me.InvokeAsync("MedAssign", New Object() {email, pwd, nsubjectid, nMedID, dMedNotificationDate, dMedStart, dMedEnd, strMedsPhone}, Me.MedAssignOperationCompleted, userState)
        End Sub
        
        Private Sub OnMedAssignOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the outcome is dropped without notice, and that includes
            ' any error or cancellation.
            If (Not (Me.MedAssignCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always passes InvokeCompletedEventArgs to the
                ' completion delegate it was given.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the raw results, error, cancel flag and caller's userState into the
                ' operation-specific event args, so subscribers get the reply in the shape of this
                ' operation.
                RaiseEvent MedAssignCompleted(Me, New MedAssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/MedDeleteAssign", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MedDeleteAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer) As Boolean
            ' Sends the request and blocks until the reply arrives. The attribute above supplies
            ' the SOAP action and namespaces. Literal use with wrapped parameter style puts each
            ' argument under one element named after the operation.
            Dim results() As Object = Me.Invoke("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID})
            ' No ByRef outputs, so the reply array holds only the Boolean at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginMedDeleteAssign(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three values must stay in this order, matching the synchronous MedDeleteAssign,
            ' because the request is built positionally.
            Return Me.BeginInvoke("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndMedDeleteAssign(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Finishes the call started by BeginMedDeleteAssign. Calling it early just blocks
            ' until the reply is in.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MedDeleteAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer)
            ' Forwards to the full overload with no userState.
            Me.MedDeleteAssignAsync(email, pwd, nsubjMedsID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MedDeleteAssignAsync(ByVal email As String, ByVal pwd As String, ByVal nsubjMedsID As Integer, ByVal userState As Object)
            ' Same lazy one-time binding as the other Async methods, kept in a field of its own
            ' for this operation.
            If (Me.MedDeleteAssignOperationCompleted Is Nothing) Then
                Me.MedDeleteAssignOperationCompleted = AddressOf Me.OnMedDeleteAssignOperationCompleted
            End If
            ' Both Async overloads reach this line. The userState given here is what the
            ' MedDeleteAssignCompleted handler later sees.
            Me.InvokeAsync("MedDeleteAssign", New Object() {email, pwd, nsubjMedsID}, Me.MedDeleteAssignOperationCompleted, userState)
        End Sub
        
        Private Sub OnMedDeleteAssignOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no subscriber exists, so failures of an unobserved call go
            ' unseen.
            If (Not (Me.MedDeleteAssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MedDeleteAssignCompleted(Me, New MedDeleteAssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/SearchForCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchForCOC(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByRef dsData As System.Data.DataSet) As Boolean
            ' dsData goes out in the request as well as coming back. Whatever the caller passes in
            ' is serialized and sent along with the search values.
            Dim results() As Object = Me.Invoke("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData})
            ' The caller's variable is replaced by the DataSet in slot 1. For a reply of {True,
            ' ds}, the method sets dsData to ds and returns True. A Nothing in slot 1 clears the
            ' caller's variable.
            dsData = CType(results(1),System.Data.DataSet)
            ' Read after the output is assigned, so dsData is already updated even when the return
            ' value is False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchForCOC(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dsData is ByVal here, so the Begin half only sends it. The returned DataSet can be
            ' read only through EndSearchForCOC.
            Return Me.BeginInvoke("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchForCOC(ByVal asyncResult As System.IAsyncResult, ByRef dsData As System.Data.DataSet) As Boolean
            ' Blocks if the operation is still running, and rethrows any fault raised while the
            ' call was in progress.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot order matches the synchronous form: 0 for the Boolean, 1 for the DataSet.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchForCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet)
            ' Passes Nothing for userState to the full overload.
            Me.SearchForCOCAsync(email, pwd, ntype, StrText, dsData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchForCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ntype As Integer, ByVal StrText As String, ByVal dsData As System.Data.DataSet, ByVal userState As Object)
            ' Binds the SearchForCOC completion handler once per instance.
            If (Me.SearchForCOCOperationCompleted Is Nothing) Then
                Me.SearchForCOCOperationCompleted = AddressOf Me.OnSearchForCOCOperationCompleted
            End If
            ' The returned DataSet does not come back through any argument. Handlers must read it
            ' from the SearchForCOCCompleted event args.
            Me.InvokeAsync("SearchForCOC", New Object() {email, pwd, ntype, StrText, dsData}, Me.SearchForCOCOperationCompleted, userState)
        End Sub
        
        Private Sub OnSearchForCOCOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.SearchForCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, which holds the DataSet at index 1, is passed unchanged to
                ' SearchForCOCCompletedEventArgs.
                RaiseEvent SearchForCOCCompleted(Me, New SearchForCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCOC(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef COC() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef Label() As Byte) As Boolean
            ' Both byte arrays are sent as base64Binary elements, as the parameter attributes
            ' declare, and are also filled from the reply. For a reply of {True, a, b}, COC
            ' becomes a, Label becomes b, and True is returned.
            Dim results() As Object = Me.Invoke("GetCOC", New Object() {email, pwd, ControlID, COC, Label})
            ' Slot 1 holds the first ByRef output, in the same order as the parameter list.
            COC = CType(results(1),Byte())
            ' Slot 2 holds the second output. Swapping these two lines would hand each array to
            ' the wrong variable.
            Label = CType(results(2),Byte())
            ' The flag is read last, after both arrays have already been replaced.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetCOC(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' COC and Label are passed ByVal and only sent. Their returned contents arrive through
            ' EndGetCOC.
            Return Me.BeginInvoke("GetCOC", New Object() {email, pwd, ControlID, COC, Label}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetCOC(ByVal asyncResult As System.IAsyncResult, ByRef COC() As Byte, ByRef Label() As Byte) As Boolean
            ' Must be given the IAsyncResult from BeginGetCOC, since the array layout below
            ' assumes GetCOC's reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            ' CType turns a missing flag into False, as in the synchronous form.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte)
            ' Forwards with a Nothing userState.
            Me.GetCOCAsync(email, pwd, ControlID, COC, Label, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCOCAsync(ByVal email As String, ByVal pwd As String, ByVal ControlID As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal userState As Object)
            ' The delegate is created once and stored in a field of its own for this operation.
            If (Me.GetCOCOperationCompleted Is Nothing) Then
                Me.GetCOCOperationCompleted = AddressOf Me.OnGetCOCOperationCompleted
            End If
            ' The arrays passed here are sent as is. The returned arrays reach the caller only
            ' through the GetCOCCompleted event args.
            Me.InvokeAsync("GetCOC", New Object() {email, pwd, ControlID, COC, Label}, Me.GetCOCOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCOCOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned byte arrays are thrown away.
            If (Not (Me.GetCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the full results array, with its three slots, to GetCOCCompletedEventArgs.
                RaiseEvent GetCOCCompleted(Me, New GetCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/CreateCOC", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateCOC(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef COC() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef Label() As Byte) As Boolean
            ' Seven values go out in declared order. COC and Label are sent as base64 and then
            ' overwritten from the reply, so callers must not rely on what they passed in staying
            ' intact.
            Dim results() As Object = Me.Invoke("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label})
            ' Index 1 is the first ByRef output, COC.
            COC = CType(results(1),Byte())
            ' Index 2 is Label. The subject and reason values have no reply slots because they are
            ' passed ByVal.
            Label = CType(results(2),Byte())
            ' The Boolean at index 0 is returned after both outputs are written.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCreateCOC(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin half sends all seven values and leaves the caller's arrays as they were.
            Return Me.BeginInvoke("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCreateCOC(ByVal asyncResult As System.IAsyncResult, ByRef COC() As Byte, ByRef Label() As Byte) As Boolean
            ' Returns only after the reply has been received, and rethrows any error from the
            ' call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            COC = CType(results(1),Byte())
            Label = CType(results(2),Byte())
            ' A Nothing in slot 0 converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateCOCAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte)
            Me.CreateCOCAsync(email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateCOCAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal SubjectFullName As String, ByVal Reason As String, ByVal COC() As Byte, ByVal Label() As Byte, ByVal userState As Object)
            ' Lazily binds the CreateCOC completion handler, once per instance.
            If (Me.CreateCOCOperationCompleted Is Nothing) Then
                Me.CreateCOCOperationCompleted = AddressOf Me.OnCreateCOCOperationCompleted
            End If
            ' Returns immediately. The two byte arrays returned by the reply are delivered only
            ' through the CreateCOCCompleted event args.
            Me.InvokeAsync("CreateCOC", New Object() {email, pwd, nSubjectID, SubjectFullName, Reason, COC, Label}, Me.CreateCOCOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateCOCOperationCompleted(ByVal arg As Object)
            ' Drops the result, including any exception, when no one listens.
            If (Not (Me.CreateCOCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw outcome in CreateCOCCompletedEventArgs before raising the event.
                RaiseEvent CreateCOCCompleted(Me, New CreateCOCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/DeleteLifeStyle", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nID As Integer) As Boolean
            ' Blocks until the reply arrives, then reads its single Boolean. A fault on the remote
            ' side surfaces as an exception from Invoke, not as False.
            Dim results() As Object = Me.Invoke("DeleteLifeStyle", New Object() {email, pwd, nID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginDeleteLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order must match DeleteLifeStyle exactly.
            Return Me.BeginInvoke("DeleteLifeStyle", New Object() {email, pwd, nID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDeleteLifeStyle(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Pairs with BeginDeleteLifeStyle and blocks until that call finishes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer)
            Me.DeleteLifeStyleAsync(email, pwd, nID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nID As Integer, ByVal userState As Object)
            ' One-time creation of the delegate that routes completions to
            ' OnDeleteLifeStyleOperationCompleted.
            If (Me.DeleteLifeStyleOperationCompleted Is Nothing) Then
                Me.DeleteLifeStyleOperationCompleted = AddressOf Me.OnDeleteLifeStyleOperationCompleted
            End If
            ' userState travels unchanged to DeleteLifeStyleCompletedEventArgs.UserState, which
            ' lets a handler match replies to requests.
            Me.InvokeAsync("DeleteLifeStyle", New Object() {email, pwd, nID}, Me.DeleteLifeStyleOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteLifeStyleOperationCompleted(ByVal arg As Object)
            ' No event is raised when no handler is registered.
            If (Not (Me.DeleteLifeStyleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteLifeStyleCompleted(Me, New DeleteLifeStyleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddLifeStyle", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer) As Integer
            ' Ten values are sent positionally, and the reply carries an Integer instead of a
            ' Boolean. If slot 0 is empty, CType yields 0.
            Dim results() As Object = Me.Invoke("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddLifeStyle(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The ten values must keep the same order as in the synchronous call, because the
            ' remote side binds them by position.
            Return Me.BeginInvoke("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddLifeStyle(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the Integer result once the call started by BeginAddLifeStyle completes.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer)
            Me.AddLifeStyleAsync(email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddLifeStyleAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal WTStartTime As Integer, ByVal WTWindow As Integer, ByVal HTStartTime As Integer, ByVal HTWindow As Integer, ByVal BTStartTime As Integer, ByVal BTWindow As Integer, ByVal nDay As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.AddLifeStyleOperationCompleted Is Nothing) Then
                Me.AddLifeStyleOperationCompleted = AddressOf Me.OnAddLifeStyleOperationCompleted
            End If
            ' Returns at once. The Integer result is delivered only in the AddLifeStyleCompleted
            ' event args.
            Me.InvokeAsync("AddLifeStyle", New Object() {email, pwd, nSubjectID, WTStartTime, WTWindow, HTStartTime, HTWindow, BTStartTime, BTWindow, nDay}, Me.AddLifeStyleOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddLifeStyleOperationCompleted(ByVal arg As Object)
            ' Raises nothing when the event has no subscribers.
            If (Not (Me.AddLifeStyleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddLifeStyleCompleted(Me, New AddLifeStyleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/AddLifeStyleFR", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLifeStyleFR(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer) As Integer
            ' Sends nType together with a start, end and window value and a day. The Integer from
            ' slot 0 is returned, with 0 if that slot is empty.
            Dim results() As Object = Me.Invoke("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginAddLifeStyleFR(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The eight values are packed in the same order as in the synchronous AddLifeStyleFR.
            Return Me.BeginInvoke("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddLifeStyleFR(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Blocks until the reply is in, then converts its first element to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddLifeStyleFRAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer)
            ' Delegates to the full overload with no userState.
            Me.AddLifeStyleFRAsync(email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddLifeStyleFRAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal nType As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, ByVal Window As Integer, ByVal nDay As Integer, ByVal userState As Object)
            ' Binds OnAddLifeStyleFROperationCompleted only once per instance.
            If (Me.AddLifeStyleFROperationCompleted Is Nothing) Then
                Me.AddLifeStyleFROperationCompleted = AddressOf Me.OnAddLifeStyleFROperationCompleted
            End If
            ' Both AddLifeStyleFRAsync overloads end here. Completion is reported through the
            ' cached delegate.
            Me.InvokeAsync("AddLifeStyleFR", New Object() {email, pwd, nSubjectID, nType, StartTime, EndTime, Window, nDay}, Me.AddLifeStyleFROperationCompleted, userState)
        End Sub
        
        Private Sub OnAddLifeStyleFROperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached, which discards the result.
            If (Not (Me.AddLifeStyleFRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddLifeStyleFRCompleted(Me, New AddLifeStyleFRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//UploadService/GetLifeStyles", RequestNamespace:="http://tempuri.org//UploadService", ResponseNamespace:="http://tempuri.org//UploadService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLifeStyles(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet) As Boolean
            ' dsWHB and dsFR are both sent in the request and then replaced from the reply, in
            ' parameter order.
            Dim results() As Object = Me.Invoke("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR})
            ' Slot 1 holds the first DataSet. A reply of {True, w, f} sets dsWHB to w.
            dsWHB = CType(results(1),System.Data.DataSet)
            ' Slot 2 holds the second DataSet, which is f in the same example.
            dsFR = CType(results(2),System.Data.DataSet)
            ' The Boolean is read after both DataSets have been assigned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginGetLifeStyles(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Both DataSets are ByVal here. The caller gets the returned ones only from
            ' EndGetLifeStyles.
            Return Me.BeginInvoke("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetLifeStyles(ByVal asyncResult As System.IAsyncResult, ByRef dsWHB As System.Data.DataSet, ByRef dsFR As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Uses the same slot layout as the synchronous form: index 1 for dsWHB, index 2 for
            ' dsFR.
            dsWHB = CType(results(1),System.Data.DataSet)
            dsFR = CType(results(2),System.Data.DataSet)
            ' Returns the flag, or False if index 0 holds Nothing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLifeStylesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet)
            Me.GetLifeStylesAsync(email, pwd, nSubjectID, dsWHB, dsFR, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLifeStylesAsync(ByVal email As String, ByVal pwd As String, ByVal nSubjectID As Integer, ByVal dsWHB As System.Data.DataSet, ByVal dsFR As System.Data.DataSet, ByVal userState As Object)
            ' Creates the completion delegate on the first call and reuses it afterwards.
            If (Me.GetLifeStylesOperationCompleted Is Nothing) Then
                Me.GetLifeStylesOperationCompleted = AddressOf Me.OnGetLifeStylesOperationCompleted
            End If
            ' The returned DataSets do not update the arguments passed here. Handlers must take
            ' them from the GetLifeStylesCompleted event args.
            Me.InvokeAsync("GetLifeStyles", New Object() {email, pwd, nSubjectID, dsWHB, dsFR}, Me.GetLifeStylesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLifeStylesOperationCompleted(ByVal arg As Object)
            ' With no subscriber, both returned DataSets are lost.
            If (Not (Me.GetLifeStylesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole three-slot results array is passed on to
                ' GetLifeStylesCompletedEventArgs.
                RaiseEvent GetLifeStylesCompleted(Me, New GetLifeStylesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
