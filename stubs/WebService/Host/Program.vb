' Stand-in for the product's web service, for running and testing the client here: the self-host.
' Serves WebService_Pagination.asmx on http://127.0.0.1:PORT/ (127.0.0.1 only). An HttpListener
' takes each request and hands it to ASP.NET in the app domain made by CreateApplicationHost.
' Usage: mono StandInHost.exe [--port N] [--data FILE]

Imports System.Net
Imports System.Web.Hosting

Module Program

    Private aspHost As AspNetHost
    Private siteDir As String

    Function Main(ByVal args() As String) As Integer
        Dim port As Integer = 63374
        Dim dataFile As String = Nothing
        Dim i As Integer = 0
        While i < args.Length
            If args(i) = "--port" AndAlso i + 1 < args.Length Then
                port = CInt(args(i + 1))
            ElseIf args(i) = "--data" AndAlso i + 1 < args.Length Then
                dataFile = args(i + 1)
            Else
                Console.Error.WriteLine("usage: mono StandInHost.exe [--port N] [--data FILE]")
                Return 2
            End If
            i += 2
        End While

        ' The exe's folder is the site: WebService_Pagination.asmx, seed-data.xml and bin/.
        siteDir = AppDomain.CurrentDomain.BaseDirectory
        If dataFile Is Nothing Then dataFile = Path.Combine(siteDir, "data", "standin-data.xml")
        dataFile = Path.GetFullPath(dataFile)
        ' Read by the service in the ASP.NET app domain (same process).
        Environment.SetEnvironmentVariable("VELRINIX_STANDIN_DATA", dataFile)
        Environment.SetEnvironmentVariable("VELRINIX_STANDIN_SEED", Path.Combine(siteDir, "seed-data.xml"))

        ' ASP.NET loads the service, and this host's request classes, from bin/.
        Dim binDir As String = Path.Combine(siteDir, "bin")
        Directory.CreateDirectory(binDir)
        For Each name As String In New String() {"WebServiceStandIn.dll", "StandInHost.exe"}
            File.Copy(Path.Combine(siteDir, name), Path.Combine(binDir, name), True)
        Next

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Serving http://127.0.0.1:{0}/WebService_Pagination.asmx (data file {1})", port, dataFile)

        While True
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Serve(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
                Try
                    ctx.Response.StatusCode = 500
                    ctx.Response.Close()
                Catch
                End Try
            End Try
        End While
        Return 0
    End Function

    Private Function GetHost() As AspNetHost
        If aspHost Is Nothing Then
            aspHost = CType(ApplicationHost.CreateApplicationHost(GetType(AspNetHost), "/", siteDir), AspNetHost)
        End If
        Return aspHost
    End Function

    Private Sub Serve(ByVal ctx As HttpListenerContext)
        Dim request As HttpListenerRequest = ctx.Request
        Dim data As New RequestData()
        data.Verb = request.HttpMethod
        Dim rawUrl As String = request.RawUrl
        Dim q As Integer = rawUrl.IndexOf("?"c)
        If q >= 0 Then
            data.Path = rawUrl.Substring(0, q)
            data.Query = rawUrl.Substring(q + 1)
        Else
            data.Path = rawUrl
            data.Query = ""
        End If
        data.Protocol = "HTTP/" & request.ProtocolVersion.ToString()
        Dim names As New List(Of String)
        Dim values As New List(Of String)
        For Each name As String In request.Headers.AllKeys
            names.Add(name)
            values.Add(request.Headers(name))
        Next
        data.HeaderNames = names.ToArray()
        data.HeaderValues = values.ToArray()
        Using body As New MemoryStream()
            request.InputStream.CopyTo(body)
            data.Body = body.ToArray()
        End Using
        data.RemoteAddress = request.RemoteEndPoint.Address.ToString()
        data.RemotePort = request.RemoteEndPoint.Port
        data.LocalAddress = request.LocalEndPoint.Address.ToString()
        data.LocalPort = request.LocalEndPoint.Port

        Dim result As ResponseData
        Try
            result = GetHost().Process(data)
        Catch ex As AppDomainUnloadedException
            ' ASP.NET recycled its app domain: make a new one and try once more.
            aspHost = Nothing
            result = GetHost().Process(data)
        End Try

        Dim response As HttpListenerResponse = ctx.Response
        response.StatusCode = result.Status
        For k As Integer = 0 To result.HeaderNames.Count - 1
            Dim name As String = result.HeaderNames(k)
            Select Case name.ToLowerInvariant()
                Case "content-type"
                    response.ContentType = result.HeaderValues(k)
                Case "content-length", "transfer-encoding", "connection", "keep-alive", "server", "date"
                Case Else
                    response.Headers.Add(name, result.HeaderValues(k))
            End Select
        Next
        response.ContentLength64 = result.Body.Length
        response.OutputStream.Write(result.Body, 0, result.Body.Length)
        response.Close()
    End Sub

End Module
