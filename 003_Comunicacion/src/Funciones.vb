Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Net.Http.Formatting

Imports GeSportModel.ControlAccesos
Imports System.Net.Sockets

Imports Splash


''' <summary>
''' Each routine builds its own HttpClient on BaseAddress, sends Accept: application/json, and
''' blocks on .Result until the Web API replies. The user agent carries the encrypted PassWS
''' setting.
''' </summary>
Module Funciones
    ''' <summary>
    ''' Read from the application settings once, when the module is first used.
    ''' </summary>
    Private BaseAddress As String = My.Settings.urlAPI

    ''' <summary>
    ''' Asks the API whether a code may pass at an installation in the given direction, and returns
    ''' the first string of the returned list converted to Byte. For example, a reply of ["3"]
    ''' returns 3.
    ''' </summary>
    Function ComprobarAccesoBD(Codigo As Long, CodInstalacion As Integer, Entrada As Boolean) As Byte

        Dim Respuesta As New List(Of String)

        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            ' Base64 padding characters are stripped from the encrypted password before it becomes
            ' the User-Agent value.
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))

            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            ' The Boolean is formatted as True or False in the path, for example
            ' api/ControlAccesos/ComprobarAcceso/1234/5/True.
            Dim response = client.GetAsync(String.Format("api/ControlAccesos/ComprobarAcceso/{0}/{1}/{2}", Codigo, CodInstalacion, Entrada)).Result
            If response.IsSuccessStatusCode Then
                Respuesta = response.Content.ReadAsAsync(Of List(Of String))().Result
            Else
                ' On a non-success status, a mail reports the configured installation, the request
                ' path, the status code, the reason and the server. Respuesta stays empty.
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ComprobarAcceso/{0}/{1}/{2}", Codigo, CodInstalacion, Entrada), response.StatusCode & " : Message - " & response.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
            ' When Respuesta is empty, as after a failed request, indexing element 0 throws.
            Return Respuesta(0).ToString()
        End Using

    End Function

    ''' <summary>
    ''' Replaces the caller's Lectores with the server list on success, and returns True only when
    ''' the list ends up non-empty.
    ''' </summary>
    Function CargarLectoresBD(CodInstalacion As Integer, ByRef Lectores As List(Of String)) As Boolean
        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim response = client.GetAsync(String.Format("api/ControlAccesos/CargarLectoresBD/{0}", CodInstalacion)).Result

            If response.IsSuccessStatusCode Then
                ' Parse the response body. Blocking!
                Lectores = response.Content.ReadAsAsync(Of List(Of String))().Result
            Else
            End If

            ' After a failed request, Lectores keeps whatever the caller passed in, so that list
            ' decides the result. It must not be Nothing.
            If Lectores.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' Replaces MensajesLector with the server's message list on success, and leaves it untouched
    ''' on failure, without sending a mail.
    ''' </summary>
    Sub CargarMensajes(CodInstalacion As Integer, ByRef MensajesLector As List(Of String), TiempoApertura As Integer)
        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim response = client.GetAsync(String.Format("api/ControlAccesos/CargarMensajes/{0}", CodInstalacion)).Result
            If response.IsSuccessStatusCode Then
                ' Parse the response body. Blocking!
                MensajesLector = response.Content.ReadAsAsync(Of List(Of String))().Result
            Else
            End If


        End Using
    End Sub
    Function ObtenerNombreCentro(CodInstalacion As Integer) As String
        ' Starting with the empty string means a failed request returns "".
        ObtenerNombreCentro = ""

        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim response = client.GetAsync(String.Format("api/ControlAccesos/ObtenerNombreCentro/{0}", CodInstalacion)).Result
            If response.IsSuccessStatusCode Then
                ' Parse the response body. Blocking!
                ObtenerNombreCentro = response.Content.ReadAsAsync(Of String).Result
            Else
            End If


        End Using

    End Function
    Function MismaElectronicaEntradaSalidaBD(CodInstalacion As Integer) As Boolean
        Dim response As String = ""

        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/MismaElectronicaEntradaSalida/{0}", CodInstalacion)).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of String).Result
            Else
            End If
        End Using
        ' Any reply other than "0" counts as True, including the empty string left by a failed
        ' request.
        If response = "0" Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Resolves a track string into an installation and a client code through the ByRef arguments.
    ''' </summary>
    Sub ObtenerCliente(Track As String, ByRef Instalacion As Integer, ByRef Codigo As Long)
        Dim response As String = ""

        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/ObtenerCliente/{0}", Track)).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of String).Result
            Else
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerCliente/{0}", Track), result.StatusCode & " : Message - " & result.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
        End Using
        ' A reply of "0" or an empty reply (including one left by a failure) sets both outputs to
        ' 0.
        If response = "0" OrElse String.IsNullOrEmpty(response) Then
            Instalacion = 0
            Codigo = 0
        Else
            ' Mid is 1-based: characters 1 to 3 are the installation and 4 to 9 are the code,
            ' converted implicitly. For example, "012345678" gives Instalacion 12 and Codigo
            ' 345678. Non-numeric text throws.
            Instalacion = Mid(response, 1, 3)
            Codigo = Mid(response, 4, 6)
        End If
    End Sub

    Function CompruebaAccesoMinusvalidos(Instalacion As Integer, Codigo As Long) As Boolean
        ' Starting at "0" means a failed request returns False; only a reply of exactly "0" also
        ' gives False.
        Dim response As String = "0"
        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/CompruebaAccesoMinusvalidos/{0}/{1}", Instalacion, Codigo)).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of String).Result
            Else
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/CompruebaAccesoMinusvalidos/{0}/{1}", Instalacion, Codigo), result.StatusCode & " : Message - " & result.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
        End Using
        If response = "0" Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Posts an access record with no body, choosing the entry or exit endpoint from Entrada.
    ''' </summary>
    Sub GrabarAcceso(InstalacionAcceso As Integer, Codigo As Long, Instalacion As Integer, Entrada As Boolean)
        Dim apiUri As String = ""
        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            If Entrada Then
                apiUri = String.Format("api/ControlAccesos/GrabarAccesoEntrada/{0}/{1}/{2}", InstalacionAcceso, Codigo, Instalacion)
            Else
                apiUri = String.Format("api/ControlAccesos/GrabarAccesoSalida/{0}/{1}/{2}", InstalacionAcceso, Codigo, Instalacion)
            End If
            ' If the post takes longer than two seconds, .Result throws with the cancelled task
            ' inside an AggregateException.
            client.Timeout = TimeSpan.FromSeconds(2)
            Dim result = client.PostAsync(apiUri, Nothing).Result

            If result.IsSuccessStatusCode Then
            Else
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & apiUri, result.StatusCode & " : Message - " & result.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Note the path order: installation first, then code. A failed request returns the new, empty
    ''' DTO created above.
    ''' </summary>
    Function ObtenerHuellasBD(Codigo As Long, CodInstalacion As Integer) As GrabacionHuellaDTO
        Dim response As New GrabacionHuellaDTO
        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/ObtenerHuellas/{0}/{1}", CodInstalacion, Codigo)).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of GrabacionHuellaDTO).Result
            Else
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerHuella/{0}/{1}", CodInstalacion, Codigo), result.StatusCode & " : Message - " & result.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
        End Using
        Return response
    End Function
    Function accesoSinHuella(Codigo As Long, Instalacion As Integer) As Boolean
        ' Defaulting to "0" makes a failed request count as not allowed.
        Dim response As String = "0"

        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/accesoSinHuella/{0}/{1}", Instalacion, Codigo)).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of String).Result
            Else
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/accesoSinHuella/{0}/{1}", Instalacion, Codigo), result.StatusCode & " : Message - " & result.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
        End Using
        If response = "0" Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' This path also puts the installation before the code.
    ''' </summary>
    Function ComprobarAccesoSimuladoBD(Codigo As Integer, Instalacion As Long) As Boolean
        Dim response As String = "0"
        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/ComprobarAccesoSimuladoBD/{0}/{1}", Instalacion, Codigo)).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of String).Result
            Else
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & " Error: " & String.Format("api/ControlAccesos/ComprobarAccesoSimuladoBD/{0}/{1}", Instalacion, Codigo), result.StatusCode & " : Message - " & result.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
        End Using
        If response = "0" Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Returns an empty list when the request fails, without sending a mail.
    ''' </summary>
    Function CargarDatos(CodInstalacion As Integer) As List(Of ClienteAccesoDTO)

        Dim response As New List(Of ClienteAccesoDTO)
        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/CargarClientes/{0}", CodInstalacion)).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of List(Of ClienteAccesoDTO)).Result
            Else
            End If
        End Using

        Return response

    End Function

    Function VerificaEntrada(CodInstalacion As Integer, Codigo As Long, Numticket As String) As Boolean

        Dim response As String = "0"

        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            ' Slashes in the ticket number would add path segments, so they become hyphens; for
            ' example, "A/12" becomes "A-12".
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/VerificaEntrada/{0}/{1}/{2}", CodInstalacion, Codigo, Numticket.Replace("/", "-"))).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of String).Result
            Else
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/VerificaEntrada/{0}/{1}/{2}", CodInstalacion, Codigo, Numticket.Replace("/", "-")), result.StatusCode & " : Message - " & result.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
        End Using
        If response = "0" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Codcurso goes into the path as is, and only a reply of "0" (or a failed request) returns
    ''' False.
    ''' </summary>
    Function VerificaCurso(CodInstalacion As Integer, Codigo As Long, Codcurso As String) As Boolean

        Dim response As String = "0"

        Using client As New HttpClient
            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            Dim result = client.GetAsync(String.Format("api/ControlAccesos/VerificaCurso/{0}/{1}/{2}", CodInstalacion, Codigo, Codcurso)).Result

            If result.IsSuccessStatusCode Then
                response = result.Content.ReadAsAsync(Of String).Result
            Else
                Mail.EnvioMail("controlaccesos@gestion.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/VerificaCurso/{0}/{1}/{2}", CodInstalacion, Codigo, Codcurso), result.StatusCode & " : Message - " & result.ReasonPhrase & " Servidor: " & BaseAddress)
            End If
        End Using
        If response = "0" Then
            Return False
        Else
            Return True
        End If
    End Function
End Module
