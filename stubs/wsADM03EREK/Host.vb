' Host of the wsADM03EREK stand-in: an HttpListener on 127.0.0.1 hands each request to
' ASP.NET, which serves wsADM03EREK.asmx from this folder (xsp4 does not start here).
' mono wsADM03EREK.exe PORT [DATAFILE]
Imports System.Net
Imports System.Web
Imports System.Web.Hosting

Public Class Host
    Inherits MarshalByRefObject

    Public Shared Sub Main(ByVal args() As String)
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim listener As New HttpListener
        Dim worker As Host
        Dim context As HttpListenerContext
        Dim body As New IO.MemoryStream
        Dim status As Integer
        Dim contentType As String = ""
        Dim output() As Byte

        Environment.SetEnvironmentVariable("WSADM03EREK_DATA", IO.Path.GetFullPath(If(args.Length > 1, args(1), IO.Path.Combine(folder, "data.xml"))))
        worker = CType(ApplicationHost.CreateApplicationHost(GetType(Host), "/", folder), Host)
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("wsADM03EREK stand-in at http://127.0.0.1:" & args(0) & "/wsADM03EREK.asmx")
        Do
            context = listener.GetContext()
            body.SetLength(0)
            context.Request.InputStream.CopyTo(body)
            output = worker.Process(context.Request.HttpMethod, context.Request.Url.AbsolutePath.TrimStart("/"c), context.Request.Url.Query.TrimStart("?"c), context.Request.ContentType, context.Request.Headers("SOAPAction"), body.ToArray(), status, contentType)
            context.Response.StatusCode = status
            context.Response.ContentType = contentType
            context.Response.OutputStream.Write(output, 0, output.Length)
            context.Response.Close()
        Loop
    End Sub

    ' Runs in the ASP.NET application's domain.
    Public Function Process(ByVal verb As String, ByVal page As String, ByVal query As String, ByVal contentType As String, ByVal soapAction As String, ByVal body() As Byte, ByRef status As Integer, ByRef responseType As String) As Byte()
        Dim request As New Request(verb, page, query, contentType, soapAction, body)
        HttpRuntime.ProcessRequest(request)
        request.Done.WaitOne()
        status = request.Status
        responseType = request.ResponseType
        Return request.Output.ToArray()
    End Function

    Private Class Request
        Inherits SimpleWorkerRequest

        Public Status As Integer = 200
        Public ResponseType As String = "text/xml"
        Public Output As New IO.MemoryStream
        Public Done As New Threading.ManualResetEvent(False)
        Private mVerb, mContentType, mSoapAction As String
        Private mBody() As Byte

        Public Sub New(ByVal verb As String, ByVal page As String, ByVal query As String, ByVal contentType As String, ByVal soapAction As String, ByVal body() As Byte)
            MyBase.New(page, query, IO.TextWriter.Null)
            mVerb = verb
            mContentType = contentType
            mSoapAction = soapAction
            mBody = body
        End Sub

        ''' <summary>
        ''' SimpleWorkerRequest itself reports every request as GET with no body. These overrides
        ''' instead hand ASP.NET the listener's verb, Content-Type, length, SOAPAction and preloaded
        ''' body, so a SOAP POST reaches the .asmx.
        ''' </summary>
        Public Overrides Function GetHttpVerbName() As String
            Return mVerb
        End Function

        Public Overrides Function GetKnownRequestHeader(ByVal index As Integer) As String
            If index = HeaderContentType Then Return mContentType
            If index = HeaderContentLength Then Return mBody.Length.ToString()
            Return MyBase.GetKnownRequestHeader(index)
        End Function

        Public Overrides Function GetUnknownRequestHeader(ByVal name As String) As String
            If name = "SOAPAction" Then Return mSoapAction
            Return MyBase.GetUnknownRequestHeader(name)
        End Function

        Public Overrides Function GetUnknownRequestHeaders() As String()()
            If mSoapAction Is Nothing Then Return MyBase.GetUnknownRequestHeaders()
            Return New String()() {New String() {"SOAPAction", mSoapAction}}
        End Function

        Public Overrides Function GetPreloadedEntityBody() As Byte()
            Return mBody
        End Function

        Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
            Return True
        End Function

        Public Overrides Sub SendStatus(ByVal statusCode As Integer, ByVal statusDescription As String)
            Status = statusCode
        End Sub

        Public Overrides Sub SendKnownResponseHeader(ByVal index As Integer, ByVal value As String)
            If index = HeaderContentType Then ResponseType = value
        End Sub

        Public Overrides Sub SendResponseFromMemory(ByVal data() As Byte, ByVal length As Integer)
            Output.Write(data, 0, length)
        End Sub

        Public Overrides Sub EndOfRequest()
            Done.Set()
        End Sub
    End Class

End Class
