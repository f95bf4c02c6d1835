' Stand-in for the product's web service, for running and testing the client here: the part of
' the self-host that runs inside the ASP.NET app domain. Requests and responses cross the app
' domain boundary as plain serializable data.

Imports System.Threading
Imports System.Web
Imports System.Web.Hosting

<Serializable()>
Public Class RequestData
    Public Verb As String
    Public Path As String
    Public Query As String
    Public Protocol As String
    Public HeaderNames() As String
    Public HeaderValues() As String
    Public Body() As Byte
    Public RemoteAddress As String
    Public RemotePort As Integer
    Public LocalAddress As String
    Public LocalPort As Integer
End Class

<Serializable()>
Public Class ResponseData
    Public Status As Integer = 200
    Public HeaderNames As New List(Of String)
    Public HeaderValues As New List(Of String)
    Public Body() As Byte
End Class

''' <summary>Made by ApplicationHost.CreateApplicationHost in the ASP.NET app domain.</summary>
Public Class AspNetHost
    Inherits MarshalByRefObject

    Public Function Process(ByVal data As RequestData) As ResponseData
        Dim wr As New ListenerWorkerRequest(data)
        HttpRuntime.ProcessRequest(wr)
        ' ProcessRequest may finish on another thread; EndOfRequest says when.
        wr.Done.WaitOne()
        Return wr.Result
    End Function

    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function
End Class

''' <summary>One request for ASP.NET: headers and body from RequestData, the answer into ResponseData.</summary>
Public Class ListenerWorkerRequest
    Inherits SimpleWorkerRequest

    Private ReadOnly data As RequestData
    Private ReadOnly output As New MemoryStream()
    Public ReadOnly Result As New ResponseData()
    Public ReadOnly Done As New ManualResetEvent(False)

    Public Sub New(ByVal data As RequestData)
        MyBase.New(data.Path.TrimStart("/"c), data.Query, New StringWriter())
        Me.data = data
    End Sub

    ''' <summary>
    ''' SimpleWorkerRequest always answers GET and HTTP/1.0; this and GetHttpVersion pass on the
    ''' verb and protocol of the listener's request instead.
    ''' </summary>
    Public Overrides Function GetHttpVerbName() As String
        Return data.Verb
    End Function

    Public Overrides Function GetHttpVersion() As String
        Return data.Protocol
    End Function

    Public Overrides Function GetUriPath() As String
        Return data.Path
    End Function

    ' SimpleWorkerRequest takes what follows the first folder as path info; the site's files need the whole path.
    Public Overrides Function GetFilePath() As String
        Return data.Path
    End Function

    Public Overrides Function GetPathInfo() As String
        Return ""
    End Function

    Public Overrides Function GetQueryString() As String
        Return data.Query
    End Function

    Public Overrides Function GetRawUrl() As String
        If data.Query = "" Then Return data.Path
        Return data.Path & "?" & data.Query
    End Function

    ''' <summary>
    ''' SimpleWorkerRequest reports fixed loopback addresses with ports 0 and 80; these four
    ''' overrides pass on the listener's real endpoints.
    ''' </summary>
    Public Overrides Function GetRemoteAddress() As String
        Return data.RemoteAddress
    End Function

    Public Overrides Function GetRemotePort() As Integer
        Return data.RemotePort
    End Function

    Public Overrides Function GetLocalAddress() As String
        Return data.LocalAddress
    End Function

    Public Overrides Function GetLocalPort() As Integer
        Return data.LocalPort
    End Function

    Private Function FindHeader(ByVal name As String) As String
        For i As Integer = 0 To data.HeaderNames.Length - 1
            If String.Equals(data.HeaderNames(i), name, StringComparison.OrdinalIgnoreCase) Then Return data.HeaderValues(i)
        Next
        Return Nothing
    End Function

    Public Overrides Function GetKnownRequestHeader(ByVal index As Integer) As String
        Return FindHeader(GetKnownRequestHeaderName(index))
    End Function

    Public Overrides Function GetUnknownRequestHeader(ByVal name As String) As String
        Return FindHeader(name)
    End Function

    Public Overrides Function GetUnknownRequestHeaders() As String()()
        Dim list As New List(Of String())
        For i As Integer = 0 To data.HeaderNames.Length - 1
            If GetKnownRequestHeaderIndex(data.HeaderNames(i)) < 0 Then
                list.Add(New String() {data.HeaderNames(i), data.HeaderValues(i)})
            End If
        Next
        Return list.ToArray()
    End Function

    ''' <summary>
    ''' SimpleWorkerRequest preloads no body; here the whole body is given at once and reported as
    ''' complete, so ReadEntityBody has nothing more to supply.
    ''' </summary>
    Public Overrides Function GetPreloadedEntityBody() As Byte()
        Return data.Body
    End Function

    Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
        Return True
    End Function

    Public Overrides Function GetTotalEntityBodyLength() As Integer
        Return data.Body.Length
    End Function

    Public Overrides Function ReadEntityBody(ByVal buffer() As Byte, ByVal size As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' SimpleWorkerRequest ignores status and headers and writes the body as text to its
    ''' TextWriter; these overrides keep status, headers and raw bytes in Result instead.
    ''' </summary>
    Public Overrides Sub SendStatus(ByVal statusCode As Integer, ByVal statusDescription As String)
        Result.Status = statusCode
    End Sub

    Public Overrides Sub SendKnownResponseHeader(ByVal index As Integer, ByVal value As String)
        Result.HeaderNames.Add(GetKnownResponseHeaderName(index))
        Result.HeaderValues.Add(value)
    End Sub

    Public Overrides Sub SendUnknownResponseHeader(ByVal name As String, ByVal value As String)
        Result.HeaderNames.Add(name)
        Result.HeaderValues.Add(value)
    End Sub

    Public Overrides Sub SendResponseFromMemory(ByVal data() As Byte, ByVal length As Integer)
        output.Write(data, 0, length)
    End Sub

    Public Overrides Sub SendResponseFromMemory(ByVal data As IntPtr, ByVal length As Integer)
        Dim bytes(length - 1) As Byte
        Runtime.InteropServices.Marshal.Copy(data, bytes, 0, length)
        output.Write(bytes, 0, length)
    End Sub

    Public Overrides Sub SendResponseFromFile(ByVal filename As String, ByVal offset As Long, ByVal length As Long)
        Using fs As New FileStream(filename, FileMode.Open, FileAccess.Read)
            fs.Seek(offset, SeekOrigin.Begin)
            Dim bytes(CInt(length) - 1) As Byte
            Dim n As Integer = fs.Read(bytes, 0, bytes.Length)
            output.Write(bytes, 0, n)
        End Using
    End Sub

    Public Overrides Sub SendResponseFromFile(ByVal handle As IntPtr, ByVal offset As Long, ByVal length As Long)
        Throw New NotSupportedException()
    End Sub

    Public Overrides Sub FlushResponse(ByVal finalFlush As Boolean)
    End Sub

    Public Overrides Sub EndOfRequest()
        Result.Body = output.ToArray()
        Done.Set()
    End Sub

End Class
