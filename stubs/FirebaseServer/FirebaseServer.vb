' Stand-in for the Firebase Realtime Database server: an HttpListener on 127.0.0.1 that keeps the
' JSON tree in memory, loaded from a seed file. GET returns the node (or null), PUT replaces it,
' PATCH merges the given children, DELETE removes it. Paths end in ".json"; the query is ignored.
' Run: mono FirebaseServer.exe seed.json [port]   (port 9000 by default)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class FirebaseServer
    Public ReadOnly Tree As JObject
    Private ReadOnly listener As New HttpListener()

    Public Sub New(port As Integer, seedJson As String)
        Tree = If(String.IsNullOrWhiteSpace(seedJson), New JObject(), JObject.Parse(seedJson))
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    Public Shared Sub Main(args As String())
        Dim server As New FirebaseServer(If(args.Length > 1, CInt(args(1)), 9000), File.ReadAllText(args(0)))
        server.Start()
        Console.WriteLine("Firebase stand-in en " & server.listener.Prefixes(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub Start()
        listener.Start()
        Dim loopThread As New Thread(AddressOf Serve) With {.IsBackground = True}
        loopThread.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim answer As String
            Try
                Dim body = New StreamReader(ctx.Request.InputStream, Encoding.UTF8).ReadToEnd()
                SyncLock Tree
                    answer = Handle(ctx.Request.HttpMethod, ctx.Request.Url.AbsolutePath, body)
                End SyncLock
            Catch ex As Exception
                ctx.Response.StatusCode = 400
                answer = JsonConvert.SerializeObject(New With {.error = ex.Message})
            End Try
            Dim bytes = Encoding.UTF8.GetBytes(answer)
            ctx.Response.ContentType = "application/json"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        End While
    End Sub

    Private Function Handle(method As String, path As String, body As String) As String
        If Not path.EndsWith(".json") Then Throw New ArgumentException("La ruta debe terminar en .json")
        Dim keys = Uri.UnescapeDataString(path.Substring(0, path.Length - 5)).Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
        Select Case method
            Case "GET"
                Dim node = Find(keys)
                Return If(node Is Nothing, "null", node.ToString(Formatting.None))
            Case "PUT"
                Dim value = JToken.Parse(body)
                Place(keys, value)
                Return value.ToString(Formatting.None)
            Case "PATCH"
                Dim changes = JObject.Parse(body)
                For Each child In changes.Properties()
                    Place(keys.Concat({child.Name}).ToArray(), child.Value)
                Next
                Return changes.ToString(Formatting.None)
            Case "DELETE"
                Place(keys, JValue.CreateNull())
                Return "null"
        End Select
        Throw New ArgumentException("Metodo no admitido: " & method)
    End Function

    Private Function Find(keys As String()) As JToken
        Dim node As JToken = Tree
        For Each key In keys
            node = If(TypeOf node Is JObject, node(key), Nothing)
            If node Is Nothing Then Return Nothing
        Next
        Return node
    End Function

    ' Writes value at keys, making the parents it needs; a null value removes the node.
    Private Sub Place(keys As String(), value As JToken)
        If keys.Length = 0 Then
            Tree.RemoveAll()
            If TypeOf value Is JObject Then Tree.Merge(value)
            Return
        End If
        Dim parent As JObject = Tree
        For Each key In keys.Take(keys.Length - 1)
            If Not TypeOf parent(key) Is JObject Then
                If value.Type = JTokenType.Null Then Return
                parent(key) = New JObject()
            End If
            parent = CType(parent(key), JObject)
        Next
        ' Empty objects and null children inside a written value are stored as they are, and
        ' removing the last child leaves its parent as an empty object. Firebase keeps neither
        ' empty objects nor nulls and prunes such nodes away.
        If value.Type = JTokenType.Null Then
            parent.Remove(keys.Last())
        Else
            parent(keys.Last()) = value.DeepClone()
        End If
    End Sub
End Class
