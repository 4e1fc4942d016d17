' Stand-in for the WhatsApp Business API (a service that is not rebuilt): an HttpListener on
' 127.0.0.1 that takes POST <base><phone id>/messages. It answers 200 with a message id when the
' phone id and the Bearer token are the ones it was started with and the JSON body has
' messaging_product "whatsapp", "to", type "template" and a template name; 400 with an error body
' naming what is wrong otherwise.
' Run: mono WhatsAppServer.exe <phone id> <token> [port]   (port 8700 by default)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json.Linq

Public Class WhatsAppServer
    Public ReadOnly Received As New List(Of JObject)
    Private ReadOnly listener As New HttpListener()
    Private ReadOnly phoneId As String
    Private ReadOnly token As String

    Public Sub New(port As Integer, phoneId As String, token As String)
        Me.phoneId = phoneId
        Me.token = token
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    Public Shared Sub Main(args As String())
        Dim server As New WhatsAppServer(If(args.Length > 2, CInt(args(2)), 8700), args(0), args(1))
        server.Start()
        Console.WriteLine("WhatsApp stand-in en " & server.listener.Prefixes(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub Start()
        listener.Start()
        Dim loopThread As New Thread(AddressOf Serve) With {.IsBackground = True}
        loopThread.Start()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim body = New StreamReader(ctx.Request.InputStream, Encoding.UTF8).ReadToEnd()
            Dim problem = Check(ctx.Request, body)
            Dim answer As JObject
            If problem Is Nothing Then
                Dim message = JObject.Parse(body)
                SyncLock Received
                    Received.Add(message)
                End SyncLock
                answer = New JObject From {
                    {"messaging_product", "whatsapp"},
                    {"contacts", New JArray(New JObject From {{"input", message("to")}, {"wa_id", message("to")}})},
                    {"messages", New JArray(New JObject From {{"id", "wamid." & Guid.NewGuid().ToString("N")}})}}
            Else
                ctx.Response.StatusCode = 400
                answer = New JObject From {{"error", New JObject From {{"message", problem}, {"type", "OAuthException"}, {"code", 100}}}}
            End If
            Dim bytes = Encoding.UTF8.GetBytes(answer.ToString(Newtonsoft.Json.Formatting.None))
            ctx.Response.ContentType = "application/json"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        End While
    End Sub

    ' What is wrong with the request, or Nothing when it is a valid template message.
    Private Function Check(request As HttpListenerRequest, body As String) As String
        Dim parts = request.Url.AbsolutePath.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
        If request.HttpMethod <> "POST" OrElse parts.Length < 2 OrElse parts.Last() <> "messages" Then Return "Unsupported request: " & request.HttpMethod & " " & request.Url.AbsolutePath
        If parts(parts.Length - 2) <> phoneId Then Return "Unknown phone number id: " & parts(parts.Length - 2)
        If request.Headers("Authorization") <> "Bearer " & token Then Return "Invalid OAuth access token"
        Dim message As JObject
        Try
            message = JObject.Parse(body)
        Catch ex As Exception
            Return "The body is not JSON: " & ex.Message
        End Try
        If CStr(message("messaging_product")) <> "whatsapp" Then Return "messaging_product must be whatsapp"
        If String.IsNullOrEmpty(CStr(message("to"))) Then Return "Missing parameter: to"
        If CStr(message("type")) <> "template" Then Return "type must be template"
        If String.IsNullOrEmpty(CStr(message.SelectToken("template.name"))) Then Return "Missing parameter: template.name"
        Return Nothing
    End Function
End Class
