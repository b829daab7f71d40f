' Looks up a client by track string through a web API, blocking until the request finishes, and
' splits the string reply into an installation number and a code, both returned through ByRef
' parameters.
Imports System.Net.Http

Public Class Acceso_Webservice
    Public Sub New()

    End Sub
    Public Sub ObtenerCliente(Track As String, ByRef Instalacion As Integer, ByRef Codigo As Long)

        Dim Resultado As String = ""
        Using client As Net.Http.HttpClient = New Net.Http.HttpClient()
            client.BaseAddress = New Uri(My.Settings.urlAPI)
            ' The User-Agent header carries the Encriptar output of the PassWS setting with every
            ' '=' removed.
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))

            Dim Response As Net.Http.HttpResponseMessage = client.GetAsync(String.Format("api/ControlAccesos/ObtenerCliente/{0}", Track)).Result()

            If Response.IsSuccessStatusCode Then
                Resultado = Response.Content.ReadAsAsync(Of String).Result()
            Else
                EnvioMail("controlaccesos@soporte.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerCliente/{0}", Track), Response.StatusCode & " : Message - " & Response.ReasonPhrase & " Servidor: " & My.Settings.urlAPI)

            End If

        End Using

        ' Resultado stays empty after a failed request, so a failure and a "0" reply both set both
        ' outputs to zero.
        If Resultado = "0" OrElse Resultado = "" Then
            Instalacion = 0
            Codigo = 0
        Else
            ' Characters 1-3 give Instalacion and characters 4-9 give Codigo, so "012345678"
            ' yields 12 and 345678.
            Instalacion = Mid(Resultado, 1, 3)
            Codigo = Mid(Resultado, 4, 6)
        End If

    End Sub

End Class
