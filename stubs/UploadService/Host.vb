' Stand-in for the company's upload web service (UploadService.asmx), which can't be had.
' This file hosts it: Mono's ASP.NET runtime in-process behind an HttpListener on 127.0.0.1,
' so the framework does the SOAP work for the WebService class in Service.vb.
' Start: mono UploadService.exe [-port N] [-data FILE]; prints "listening on http://127.0.0.1:N/".
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Web
Imports System.Web.Hosting

Module Program
    ' Command line (-port/-data), then environment (UPLOADSERVICE_PORT/_DATA), then app.config.
    Function Setting(args() As String, flag As String, env As String, key As String) As String
        Dim i = Array.IndexOf(args, "-" & flag)
        If i >= 0 AndAlso i + 1 < args.Length Then Return args(i + 1)
        Dim v = Environment.GetEnvironmentVariable(env)
        If Not String.IsNullOrEmpty(v) Then Return v
        Return System.Configuration.ConfigurationManager.AppSettings(key)
    End Function

    Sub Main(args() As String)
        Dim appDir = AppDomain.CurrentDomain.BaseDirectory
        Dim port = CInt(Setting(args, "port", "UPLOADSERVICE_PORT", "Port"))
        Dim data = Setting(args, "data", "UPLOADSERVICE_DATA", "DataFile")
        If String.IsNullOrEmpty(data) Then data = Path.Combine(appDir, "UploadService.data.xml")
        ' The ASP.NET app domain reads the data file path from the process environment.
        Environment.SetEnvironmentVariable("UPLOADSERVICE_DATA", Path.GetFullPath(data))
        ' ASP.NET finds the service class only in a .dll in bin/ of the application folder. Each port
        ' gets its own folder, so that one instance starting does not restart another's application.
        Dim webDir = Path.Combine(Path.GetTempPath(), "UploadService-" & port)
        Dim self = GetType(Program).Assembly.Location, dll = Path.Combine(webDir, "bin", "UploadService.dll")
        Directory.CreateDirectory(Path.GetDirectoryName(dll))
        File.Copy(Path.Combine(appDir, "UploadService.asmx"), Path.Combine(webDir, "UploadService.asmx"), True)
        If Not File.Exists(dll) OrElse File.GetLastWriteTimeUtc(dll) <> File.GetLastWriteTimeUtc(self) Then
            File.Copy(self, dll, True)
            File.SetLastWriteTimeUtc(dll, File.GetLastWriteTimeUtc(self))
        End If
        Dim host = CType(ApplicationHost.CreateApplicationHost(GetType(Worker), "/", webDir), Worker)
        ' Warm up: the first request loads the service class, so "listening" means ready.
        host.Process("GET", "UploadService.asmx", "WSDL", New String() {}, New Byte() {})
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("listening on http://127.0.0.1:" & port & "/")
        Do
            Dim ctx = listener.GetContext()
            Try
                Dim rq = ctx.Request, headers As New List(Of String)
                For Each k As String In rq.Headers.Keys
                    headers.Add(k) : headers.Add(rq.Headers(k))
                Next
                Dim body = New MemoryStream()
                rq.InputStream.CopyTo(body)
                Dim r = host.Process(rq.HttpMethod, rq.Url.AbsolutePath.TrimStart("/"c), rq.Url.Query.TrimStart("?"c), headers.ToArray(), body.ToArray())
                ctx.Response.StatusCode = CInt(r(0))
                Dim h = CType(r(1), String())
                For j = 0 To h.Length - 1 Step 2
                    If String.Equals(h(j), "Content-Type", StringComparison.OrdinalIgnoreCase) Then ctx.Response.ContentType = h(j + 1)
                Next
                Dim b = CType(r(2), Byte())
                ctx.Response.ContentLength64 = b.Length
                ctx.Response.OutputStream.Write(b, 0, b.Length)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
                ctx.Response.StatusCode = 500
            End Try
            ctx.Response.Close()
        Loop
    End Sub
End Module

' Lives in the ASP.NET app domain and runs one request there.
Public Class Worker
    Inherits MarshalByRefObject

    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function

    Public Function Process(verb As String, page As String, query As String, headers() As String, body() As Byte) As Object()
        Dim wr As New Request(verb, page, query, headers, body)
        HttpRuntime.ProcessRequest(wr)
        wr.Done.WaitOne(TimeSpan.FromMinutes(5))
        Return New Object() {wr.Status, wr.OutHeaders.ToArray(), wr.Output.ToArray()}
    End Function
End Class

' Hands verb, headers and POST body to ASP.NET and collects the response.
Public Class Request
    Inherits SimpleWorkerRequest
    Private ReadOnly verb As String, headers() As String, body() As Byte
    Public Status As Integer = 200, OutHeaders As New List(Of String), Output As New MemoryStream, Done As New ManualResetEvent(False)

    Sub New(verb As String, page As String, query As String, headers() As String, body() As Byte)
        MyBase.New(page, query, TextWriter.Null)
        Me.verb = verb : Me.headers = headers : Me.body = body
    End Sub

    Public Overrides Function GetHttpVerbName() As String
        Return verb
    End Function

    Private Function Header(name As String) As String
        For i = 0 To headers.Length - 1 Step 2
            If String.Equals(headers(i), name, StringComparison.OrdinalIgnoreCase) Then Return headers(i + 1)
        Next
        Return Nothing
    End Function

    Public Overrides Function GetKnownRequestHeader(index As Integer) As String
        If index = HeaderContentLength Then Return body.Length.ToString()
        Return Header(GetKnownRequestHeaderName(index))
    End Function

    Public Overrides Function GetUnknownRequestHeader(name As String) As String
        Return Header(name)
    End Function

    Public Overrides Function GetUnknownRequestHeaders() As String()()
        Dim l As New List(Of String())
        For i = 0 To headers.Length - 1 Step 2
            If GetKnownRequestHeaderIndex(headers(i)) < 0 Then l.Add(New String() {headers(i), headers(i + 1)})
        Next
        Return l.ToArray()
    End Function

    Public Overrides Function GetPreloadedEntityBody() As Byte()
        Return body
    End Function

    Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
        Return True
    End Function

    Public Overrides Function ReadEntityBody(buffer() As Byte, size As Integer) As Integer
        Return 0
    End Function

    Public Overrides Sub SendStatus(statusCode As Integer, statusDescription As String)
        Status = statusCode
    End Sub

    Public Overrides Sub SendKnownResponseHeader(index As Integer, value As String)
        OutHeaders.Add(GetKnownResponseHeaderName(index)) : OutHeaders.Add(value)
    End Sub

    Public Overrides Sub SendUnknownResponseHeader(name As String, value As String)
        OutHeaders.Add(name) : OutHeaders.Add(value)
    End Sub

    Public Overrides Sub SendResponseFromMemory(data() As Byte, length As Integer)
        Output.Write(data, 0, length)
    End Sub

    Public Overrides Sub EndOfRequest()
        Done.Set()
    End Sub
End Class
