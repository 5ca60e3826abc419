' Stand-in for the company's upload web service (UploadService.asmx).
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Web.Services.Description

<WebService(Namespace:="http://tempuri.org//UploadService")>
<SoapDocumentService(Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
Public Class UploadService
    Inherits WebService

    <WebMethod> Public Function Validate(email As String, pwd As String) As String
        Return If(email = "admin@example.com" AndAlso pwd = "secret1", "ok", "")
    End Function

    <WebMethod> Public Function GetDate(email As String, pwd As String, ByRef strDate As String) As Boolean
        strDate = DateTime.UtcNow.ToString(Globalization.CultureInfo.GetCultureInfo("en-US"))
        Return True
    End Function
End Class
