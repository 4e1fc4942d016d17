Imports System.Net.Http.Headers
Imports Newtonsoft.Json.Linq

Public Class Form20
    Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form20_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Main()
    End Sub

    ''' <summary>
    ''' Builds a WhatsApp template message and posts it synchronously, blocking on .Result until the
    ''' API answers.
    ''' </summary>
    Sub Main()
        ' The phone id becomes part of the request URL path, not the JSON body.
        Dim from As String = "Tu_Id_Telefonico" ' Reemplaza con el Id Telefonico que asigno Facebook al registrar cada cuenta
        Dim token As String = "Tu_Token" ' Reemplaza con tu propio token (Token especial asignado por facebook a tu cuenta de desarrollador)

        ' SecurityProtocol, set below, is process-wide and affects every later connection in the
        ' application.
        Dim httpClient As New System.Net.Http.HttpClient()
        httpClient.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", token)

        ' Agrega la siguiente línea para especificar el protocolo TLS 1.2
        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        Dim jsonBody As New JObject()

        jsonBody.Add("recipient_type", "individual")

        ' The recipient number goes in "to", separately from the sender id in the URL.
        jsonBody.Add("to", "Tu_Numero_Destino") '-- Número al que se mandará el mensaje --
        jsonBody.Add("type", "template")

        ' The header takes one parameter and the body four. Body parameters fill the template
        ' placeholders by position, so their order matters.
        jsonBody.Add("template", New JObject() From {
            {"name", "Tu_Nombre_De_Plantilla"},'-- Nombre de la plantilla de mensaje ya aprobado por Facebook (Recuerda que el nombre de la plantilla 
            {"language", New JObject() From { ' aparece en el Administration Hub, en el apartado de Whatsapp esto con el fin de facilitar la gestión de plantillas) (no numero) --
                {"code", "Tu_Codifocacion_De_Lenguaje_De_Plantilla"} '-- Codificación de lenguaje de la plantilla (Español: es_MX) --
            }},
            {"components", New JArray() From {
                New JObject() From {
                    {"type", "header"},
                    {"parameters", New JArray() From {
                        New JObject() From {
                            {"type", "text"},
                            {"text", "Tu_Parametro_1"} '-- Dato personalizado que se requiere en los elementos de la plantilla (Nombre en este caso) --
                        }
                    }}
                },
                New JObject() From {
                    {"type", "body"},
                    {"parameters", New JArray() From {
                        New JObject() From {
                            {"type", "text"},
                            {"text", "Tu_Parametro_1"} '-- Dato personalizado que se requiere en los elementos de la plantilla (Nombre en este caso) --
                        },
                        New JObject() From {
                            {"type", "text"},
                            {"text", "Tu_Parametro_2"} '-- Dato personalizado que se requiere en los elementos de la plantilla (Dato o codigo en este caso) --
                        },
                        New JObject() From {
                            {"type", "text"},
                            {"text", "Tu_Parametro_3"} '-- Dato personalizado que se requiere en los elementos de la plantilla (Producto o servicio en este caso) --
                        },
                        New JObject() From {
                            {"type", "text"},
                            {"text", "Tu_Parametro_4"} '-- Dato personalizado que se requiere en los elementos de la plantilla (Correo electrónico) --
                        }
                    }}
                }
            }}
        })

        ' JSON key order is irrelevant, so this field can be added last.
        jsonBody.Add("messaging_product", "whatsapp")

        ' URL de la API de WhatsApp Business
        Dim apiUrl As String = My.Settings.whatsappApi & from & "/messages"

        ' Realiza la solicitud POST a la API de WhatsApp Business
        Dim response As System.Net.Http.HttpResponseMessage = httpClient.PostAsync(apiUrl, New System.Net.Http.StringContent(jsonBody.ToString(), System.Text.Encoding.UTF8, "application/json")).Result

        ' Verifica la respuesta de la solicitud
        If response.IsSuccessStatusCode Then
            ' Success means only an HTTP 2xx status.
            Console.WriteLine("El mensaje se ha enviado correctamente.")
            Console.ReadKey()
        Else
            ' On failure the API's response body is printed as returned, with no parsing.
            Console.WriteLine("Se produjo un error al enviar el mensaje: " & response.Content.ReadAsStringAsync().Result)
            Console.ReadKey()
        End If
    End Sub


End Class
