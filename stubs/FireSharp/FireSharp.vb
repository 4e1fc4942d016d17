' Stand-in for the FireSharp client library (not served by any package registry here).
' Only the members the program calls. It speaks the Firebase Realtime Database REST protocol:
' GET, PUT, PATCH and DELETE on BasePath & path & ".json?auth=" & AuthSecret, with JSON bodies.
' When the environment variable FIREBASE_URL is set it is used in place of BasePath.
Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json

Namespace FireSharp.Config
    Public Class FirebaseConfig
        Public Property AuthSecret As String
        Public Property BasePath As String
    End Class
End Namespace

Namespace FireSharp.Response
    Public Class FirebaseResponse
        Public Sub New(body As String, statusCode As Net.HttpStatusCode)
            Me.Body = body
            Me.StatusCode = statusCode
        End Sub

        Public ReadOnly Property Body As String
        Public ReadOnly Property StatusCode As Net.HttpStatusCode

        ' A missing node comes back as JSON null, which gives Nothing.
        Public Function ResultAs(Of T)() As T
            Return JsonConvert.DeserializeObject(Of T)(Body)
        End Function
    End Class

    Public Class SetResponse
        Inherits FirebaseResponse

        Public Sub New(body As String, statusCode As Net.HttpStatusCode)
            MyBase.New(body, statusCode)
        End Sub
    End Class
End Namespace

Namespace FireSharp.Interfaces
    Public Interface IFirebaseClient
        Function [Get](path As String) As Response.FirebaseResponse
        Function [Set](Of T)(path As String, data As T) As Response.SetResponse
        Function Update(Of T)(path As String, data As T) As Response.FirebaseResponse
        Function Delete(path As String) As Response.FirebaseResponse
    End Interface
End Namespace

Namespace FireSharp
    Public Class FirebaseClient
        Implements Interfaces.IFirebaseClient

        Private Shared ReadOnly http As New HttpClient()
        Private ReadOnly basePath As String
        Private ReadOnly authSecret As String

        Public Sub New(config As Config.FirebaseConfig)
            ' When FIREBASE_URL is set, it takes the place of config.BasePath; the FireSharp
            ' library itself uses only BasePath.
            basePath = If(Environment.GetEnvironmentVariable("FIREBASE_URL"), config.BasePath)
            authSecret = config.AuthSecret
        End Sub

        Public Function [Get](path As String) As Response.FirebaseResponse Implements Interfaces.IFirebaseClient.Get
            Dim r = Send("GET", path, Nothing)
            Return New Response.FirebaseResponse(r.Item1, r.Item2)
        End Function

        Public Function [Set](Of T)(path As String, data As T) As Response.SetResponse Implements Interfaces.IFirebaseClient.Set
            Dim r = Send("PUT", path, data)
            Return New Response.SetResponse(r.Item1, r.Item2)
        End Function

        Public Function Update(Of T)(path As String, data As T) As Response.FirebaseResponse Implements Interfaces.IFirebaseClient.Update
            Dim r = Send("PATCH", path, data)
            Return New Response.FirebaseResponse(r.Item1, r.Item2)
        End Function

        Public Function Delete(path As String) As Response.FirebaseResponse Implements Interfaces.IFirebaseClient.Delete
            Dim r = Send("DELETE", path, Nothing)
            Return New Response.FirebaseResponse(r.Item1, r.Item2)
        End Function

        Private Function Send(method As String, path As String, data As Object) As Tuple(Of String, Net.HttpStatusCode)
            Dim url = basePath.TrimEnd("/"c) & "/" & path.Trim("/"c) & ".json?auth=" & Uri.EscapeDataString(If(authSecret, ""))
            Using request As New HttpRequestMessage(New HttpMethod(method), url)
                If data IsNot Nothing Then
                    request.Content = New StringContent(JsonConvert.SerializeObject(data), Encoding.UTF8, "application/json")
                End If
                Using answer = http.SendAsync(request).Result
                    Dim body = answer.Content.ReadAsStringAsync().Result
                    If Not answer.IsSuccessStatusCode Then
                        ' A failed status throws HttpRequestException in this stub, whereas
                        ' FireSharp reports errors through its own FirebaseException.
                        Throw New HttpRequestException(CInt(answer.StatusCode) & " " & body)
                    End If
                    Return Tuple.Create(body, answer.StatusCode)
                End Using
            End Using
        End Function
    End Class
End Namespace
