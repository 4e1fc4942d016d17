Imports System.IO

' Form20 posts the WhatsApp template message when it opens, against the API stand-in.
Public Class MessageTests
    ' Opens Form20 with the API setting pointing at a stand-in that accepts phoneId and the
    ' code's token; returns what Form20 printed and what the stand-in received.
    Private Shared Function OpenForm20(phoneId As String) As Tuple(Of String, List(Of Newtonsoft.Json.Linq.JObject))
        Dim port = Ui.FreePort()
        Dim api As New WhatsAppServer(port, phoneId, "Tu_Token")
        api.Start()
        Downloader.My.MySettings.Default.whatsappApi = "http://127.0.0.1:" & port & "/v16.0/"
        Dim printed As New StringWriter()
        Dim console = System.Console.Out
        System.Console.SetOut(printed)
        Try
            Ui.Run(Sub() Ui.Forms().Form20.Show())
        Finally
            System.Console.SetOut(console)
        End Try
        Return Tuple.Create(printed.ToString(), api.Received)
    End Function

    <Fact>
    Public Sub OpeningForm20SendsTheTemplateMessage()
        Dim result = OpenForm20("Tu_Id_Telefonico")
        Assert.Contains("El mensaje se ha enviado correctamente.", result.Item1)
        Dim message = Assert.Single(result.Item2)
        Assert.Equal("Tu_Nombre_De_Plantilla", CStr(message.SelectToken("template.name")))
        Assert.Equal("Tu_Numero_Destino", CStr(message("to")))
    End Sub

    <Fact>
    Public Sub AnAnswerWithAnErrorIsPrinted()
        Dim result = OpenForm20("otro_telefono")
        Assert.Contains("Se produjo un error al enviar el mensaje: ", result.Item1)
        Assert.Contains("Unknown phone number id: Tu_Id_Telefonico", result.Item1)
        Assert.Empty(result.Item2)
    End Sub
End Class
