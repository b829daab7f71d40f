Imports System.Net.Http


Module Funciones
    ''' <summary>
    ''' Read once when the module is first used, so later run-time changes to urlAPI are not seen by
    ''' these calls. Acceso_BD, by contrast, rereads the setting on every request.
    ''' </summary>
    Dim BaseAddress As String = My.Settings.urlAPI
    ''' <summary>
    ''' Sends the code, installation and direction to the API; String.Format writes the Boolean as
    ''' "True" or "False" in the path. The reply is a list of strings, and its first item is
    ''' converted with CByte. After a failed status the message box is shown and the list stays
    ''' empty, so Item(0) throws to the caller. Network exceptions also reach the caller, since
    ''' nothing here is caught.
    ''' </summary>
    Public Function ComprobarAccesoBD(ByVal Codigo As Long, ByVal CodInstalacion As Integer, ByVal Entrada As Boolean) As Byte
        Dim respuesta As New List(Of String)
        Using client As HttpClient = New HttpClient()

            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))


            Dim response = client.GetAsync(String.Format("api/ControlAccesos/ComprobarAcceso/{0}/{1}/{2}", Codigo, CodInstalacion, Entrada)).Result 'lanzamos una llamda a la API REST para consultar la lista

            If (response.IsSuccessStatusCode) Then
                respuesta = response.Content.ReadAsAsync(Of List(Of String))().Result
            Else
                MessageBox.Show("Error Code" & response.StatusCode & " : Message - " & response.ReasonPhrase)
            End If

            Return CByte(respuesta.Item(0).ToString)

        End Using
    End Function


    ''' <summary>
    ''' Replaces Lectores with the list sent by the API and reports whether it has any items. On a
    ''' failed status the caller's list is left as passed in, so the result reflects that list
    ''' instead; if that list is Nothing, the Count check throws.
    ''' </summary>
    Function CargarLectoresBD(ByVal CodInstalacion As Integer, ByRef Lectores As List(Of String)) As Boolean
        Using client As HttpClient = New HttpClient()

            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))


            Dim response = client.GetAsync(String.Format("api/ControlAccesos/CargarLectoresBD/{0}", CodInstalacion)).Result 'lanzamos una llamda a la API REST para consultar la lista

            If (response.IsSuccessStatusCode) Then
                Lectores = response.Content.ReadAsAsync(Of List(Of String))().Result
            Else
                MessageBox.Show("Error Code" & response.StatusCode & " : Message - " & response.ReasonPhrase)
            End If

            If Lectores.ToList.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' On success MensajesLector is replaced by the API's list. On a failed status it keeps the
    ''' caller's value, after the message box is shown.
    ''' </summary>
    Sub CargarMensajes(ByVal CodInstalacion As Integer, ByRef MensajesLector As List(Of String), ByVal TiempoApertura As Integer)

        Using client As HttpClient = New HttpClient()

            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))

            Dim response = client.GetAsync(String.Format("api/ControlAccesos/CargarMensajes/{0}", CodInstalacion)).Result 'lanzamos una llamda a la API REST para consultar la lista

            If (response.IsSuccessStatusCode) Then
                MensajesLector = response.Content.ReadAsAsync(Of List(Of String))().Result
            Else
                MessageBox.Show("Error Code" & response.StatusCode & " : Message - " & response.ReasonPhrase)
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Returns the centre name from the API, or an empty string after a failed status and its
    ''' message box.
    ''' </summary>
    Public Function ObtenerNombreCentro(ByVal CodInstalacion As Integer) As String
        Dim respuesta As String = ""
        Using client As HttpClient = New HttpClient()

            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))


            Dim response = client.GetAsync(String.Format("api/ControlAccesos/ObtenerNombreCentro/{0}", CodInstalacion)).Result 'lanzamos una llamda a la API REST para consultar la lista

            If (response.IsSuccessStatusCode) Then
                respuesta = response.Content.ReadAsAsync(Of String)().Result
            Else
                MessageBox.Show("Error Code" & response.StatusCode & " : Message - " & response.ReasonPhrase)
            End If
        End Using
        Return respuesta
    End Function
    ''' <summary>
    ''' Only a reply of exactly "0" gives False. Any other text gives True, including the empty
    ''' string left after a failed status.
    ''' </summary>
    Public Function MismaElectronicaEntradaSalidaBD(ByVal CodInstalacion As Integer) As Boolean
        Dim respuesta As String = ""
        Using client As HttpClient = New HttpClient()

            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))


            Dim response = client.GetAsync(String.Format("api/ControlAccesos/MismaElectronicaEntradaSalida/{0}", CodInstalacion)).Result 'lanzamos una llamda a la API REST para consultar la lista

            If (response.IsSuccessStatusCode) Then
                respuesta = response.Content.ReadAsAsync(Of String)().Result
            Else
                MessageBox.Show("Error Code" & response.StatusCode & " : Message - " & response.ReasonPhrase)
            End If
        End Using
        If respuesta = "0" Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Splits the reply by position using the 1-based Mid: characters 1 to 3 become Instalacion and
    ''' characters 4 to 9 become Codigo, so "007000123" gives 7 and 123. A reply of "0", or an empty
    ''' one (including after a failed status), sets both to 0. Non-numeric text makes CInt or CLng
    ''' throw to the caller.
    ''' </summary>
    Public Sub ObtenerCliente(ByVal Track As String, ByRef Instalacion As Integer, ByRef Codigo As Long)
        Dim respuesta As String = ""
        Using client As HttpClient = New HttpClient()

            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))


            Dim response = client.GetAsync(String.Format("api/ControlAccesos/ObtenerCliente/{0}", Track)).Result 'lanzamos una llamda a la API REST para consultar la lista

            If (response.IsSuccessStatusCode) Then
                respuesta = response.Content.ReadAsAsync(Of String)().Result
            Else
                MessageBox.Show("Error Code" & response.StatusCode & " : Message - " & response.ReasonPhrase)
            End If
        End Using
        If respuesta = "0" OrElse String.IsNullOrEmpty(respuesta) Then
            Instalacion = 0
            Codigo = 0
        Else
            Instalacion = CInt(Mid(respuesta, 1, 3))
            Codigo = CLng(Mid(respuesta, 4, 6))
        End If
    End Sub

    ''' <summary>
    ''' Records an access by POSTing with no body to the entrance or exit endpoint, chosen by
    ''' Entrada, with all values in the path. Nothing is read from a successful response, and a
    ''' failure only shows a message box.
    ''' </summary>
    Public Sub GrabarAcceso(ByVal InstalacionAcceso As Integer, ByVal Codigo As Long, ByVal Instalacion As Integer, ByVal Entrada As Boolean)
        Dim respuesta As String = ""
        Using client As HttpClient = New HttpClient()

            client.BaseAddress = New Uri(BaseAddress)
            client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))

            Dim response As HttpResponseMessage
            If Entrada = True Then
                response = client.PostAsync(String.Format("api/ControlAccesos/GrabarAccesoEntrada/{0}/{1}/{2}", InstalacionAcceso, Codigo, Instalacion), Nothing).Result
            Else
                response = client.PostAsync(String.Format("api/ControlAccesos/GrabarAccesoSalida/{0}/{1}/{2}", InstalacionAcceso, Codigo, Instalacion), Nothing).Result
            End If

            If (response.IsSuccessStatusCode) Then

            Else
                MessageBox.Show("Error Code" & response.StatusCode & " : Message - " & response.ReasonPhrase)
            End If
        End Using
    End Sub

End Module
