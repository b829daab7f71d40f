Imports System.Net
Imports System.Net.Http
Imports System.Net.Mail

Module Acceso_BD
    ''' <summary>
    ''' Result codes shared by the checks below. ComprobarAcceso converts the server's reply
    ''' straight to a Byte, so these values must match the numbers the API returns.
    ''' SOCIO_RECIBOS_DEVUELTOS is 3 and SOCIO_ALTA_POSTERIOR is 4, despite the order in which they
    ''' are declared.
    ''' </summary>
    Public Const CORRECTO As Byte = 0
    Public Const NO_EXISTENTE As Byte = 1
    Public Const SOCIO_DE_BAJA As Byte = 2
    Public Const SOCIO_ALTA_POSTERIOR As Byte = 4
    Public Const SOCIO_RECIBOS_DEVUELTOS As Byte = 3
    Public Const SOCIO_VIP As Byte = 5
    Public Const TARJETA_INEXISTENTE As Byte = 6
    Public Const NO_SOCIO As Byte = 7
    Public Const MAXIMO_NUMERO_ACCESOS As Byte = 8
    Public Const USUARIO_BLOQUEADO As Byte = 9

    ''' <summary>
    ''' Asks the API for a string, with the request path keyed by My.Settings.CodInstalacion, and
    ''' returns it. A failed status or any exception is reported by mail and yields an empty string.
    ''' </summary>
    Public Function devolverEmail(Instalacion As Integer) As String

        Dim respuesta = ""
        Try
            ' Each request here builds its own HttpClient with the same three settings: the base
            ' address from urlAPI, a User-Agent made from Cifrar.Encriptar(PassWS) with every '='
            ' removed, and a JSON Accept header. The Using block disposes the client on every
            ' exit, including the Return inside it.
            Using client As HttpClient = New HttpClient()

                client.BaseAddress = New Uri(My.Settings.urlAPI)
                client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
                client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))

                ' .Result blocks the calling thread until the request completes. A transport
                ' failure surfaces as an exception, which the catch below handles.
                Dim response = client.GetAsync(String.Format("api/ControlAccesos/devolverEmail24/{0}", My.Settings.CodInstalacion)).Result 'lanzamos una llamda a la API REST para consultar la lista

                If (response.IsSuccessStatusCode) Then
                    respuesta = response.Content.ReadAsAsync(Of String)().Result

                    Return respuesta
                Else
                    ' Assigning to the function name instead of returning lets execution continue
                    ' to the mail call. The function then ends with this empty value.
                    devolverEmail = ""
                    Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerIpLector/{0}", My.Settings.CodInstalacion), response.StatusCode & " : Message - " & response.ReasonPhrase & " Servidor: " & My.Settings.urlAPI)
                End If

            End Using


        Catch ex As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerIpLector/{0}", My.Settings.CodInstalacion), ex.ToString & " Servidor: " & My.Settings.urlAPI)
            Return ""

        End Try
    End Function

    ''' <summary>
    ''' Fetches the reader's IP for this installation from the API. On a failed status or any
    ''' exception it falls back to My.Settings.ipLector, so the caller gets the configured address
    ''' whenever the server cannot supply one.
    ''' </summary>
    Public Function ObtenerIpBD() As String

        Dim respuesta = ""
        Try
            Using client As HttpClient = New HttpClient()

                client.BaseAddress = New Uri(My.Settings.urlAPI)
                client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
                client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))

                Dim response = client.GetAsync(String.Format("api/ControlAccesos/ObtenerIpLector/{0}", My.Settings.CodInstalacion)).Result 'lanzamos una llamda a la API REST para consultar la lista

                If (response.IsSuccessStatusCode) Then
                    respuesta = response.Content.ReadAsAsync(Of String)().Result

                    Return respuesta
                Else
                    ObtenerIpBD = My.Settings.ipLector
                    Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerIpLector/{0}", My.Settings.CodInstalacion), response.StatusCode & " : Message - " & response.ReasonPhrase & " Servidor: " & My.Settings.urlAPI)
                End If

            End Using


        Catch ex As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerIpLector/{0}", My.Settings.CodInstalacion), ex.ToString & " Servidor: " & My.Settings.urlAPI)
            Return My.Settings.ipLector

        End Try
    End Function

    ''' <summary>
    ''' Splits the API reply into two one-character symbols: the first character goes to Entrada and
    ''' the second to Salida, so a reply "ES" gives Entrada "E" and Salida "S". If the reply has
    ''' fewer than two characters, Substring throws. The catch then assigns the configured
    ''' SimboloEntrada and SimboloSalida, the same defaults used on a failed status.
    ''' </summary>
    Public Sub ObtenerSimbolos(ByRef Entrada As Object, ByRef Salida As Object)
        Dim respuesta = ""
        Try
            Using client As HttpClient = New HttpClient()

                client.BaseAddress = New Uri(My.Settings.urlAPI)
                client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
                client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))

                Dim response = client.GetAsync(String.Format("api/ControlAccesos/ObtenerSimbolos/{0}", My.Settings.CodInstalacion)).Result 'lanzamos una llamda a la API REST para consultar la lista

                If (response.IsSuccessStatusCode) Then
                    respuesta = response.Content.ReadAsAsync(Of String)().Result

                    Entrada = respuesta.Substring(0, 1)
                    Salida = respuesta.Substring(1, 1)

                Else
                    Entrada = My.Settings.SimboloEntrada
                    Salida = My.Settings.SimboloSalida
                    Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerSimbolos/{0}", My.Settings.CodInstalacion), response.StatusCode & " : Message - " & response.ReasonPhrase & " Servidor: " & My.Settings.urlAPI)
                End If

            End Using


        Catch ex As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ObtenerSimbolos/{0}", My.Settings.CodInstalacion), ex.ToString & " Servidor: " & My.Settings.urlAPI)
            Entrada = My.Settings.SimboloEntrada
            Salida = My.Settings.SimboloSalida


        End Try
    End Sub

    ''' <summary>
    ''' Fills the display texts with fixed values and reads only the opening time from settings.
    ''' Because the catch is empty, a failure leaves any argument not yet assigned as the caller
    ''' passed it.
    ''' </summary>
    Sub CargarMensajesBD(ByRef MensajeOk As String, ByRef MensajeBAJA As String, ByRef MensajeRECDEV As String, ByRef MensajeERROR As String, ByRef MensajeIDINCORRECTA As String, ByRef TiempoApertura As Integer)
        Try

            MensajeIDINCORRECTA = "TARJETA INEXISTENTE"
            MensajeBAJA = "ABONADO DE BAJA"
            MensajeOk = "BIENVENIDO"
            MensajeRECDEV = "CONSULTE EN ADMINISTRACION"
            MensajeERROR = "FALLO"
            TiempoApertura = My.Settings.TiempoApertura

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Validates a card track against the API, dropping the track's first character before sending
    ''' it. A reply of "0" gives TARJETA_INEXISTENTE with Codigo "0". A reply whose characters 4 to
    ''' 9 are all nines gives SOCIO_VIP, and any other reply gives CORRECTO; in both of these cases
    ''' Codigo is set to the full reply.
    ''' </summary>
    Function ComprobarTarjeta(ByVal Track As String, ByRef Codigo As String) As Byte

        Try
            Dim respuesta = ""
            ComprobarTarjeta = CORRECTO
            Using client As HttpClient = New HttpClient()

                client.BaseAddress = New Uri(My.Settings.urlAPI)
                client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
                client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))

                Dim response = client.GetAsync(String.Format("api/ControlAccesos/ComprobarTarjeta/{0}", Track.Substring(1))).Result 'lanzamos una llamda a la API REST para consultar la lista

                If (response.IsSuccessStatusCode) Then
                    respuesta = response.Content.ReadAsAsync(Of String)().Result
                    If respuesta = "0" Then
                        ComprobarTarjeta = TARJETA_INEXISTENTE
                        Codigo = "0"
                    Else
                        ' Substring(3, 6) needs a reply of at least nine characters. A shorter
                        ' reply other than "0" throws and lands in the catch, which returns
                        ' CORRECTO.
                        If respuesta.Substring(3, 6) = "999999" Then
                            ComprobarTarjeta = SOCIO_VIP
                        Else
                            ComprobarTarjeta = CORRECTO
                        End If
                        Codigo = respuesta


                    End If


                Else


                    ' A failed status is resolved by a fresh connectivity probe. If the API
                    ' answers, the card is treated as unknown. If it does not, the card is
                    ' returned as CORRECTO with a fixed code, so access is granted while the
                    ' server is unreachable.
                    If ComprobarConexion() = True Then
                        ComprobarTarjeta = TARJETA_INEXISTENTE
                        Codigo = "0"
                    Else
                        ComprobarTarjeta = CORRECTO
                        Codigo = "10109999"

                    End If


                    Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ComprobarTarjeta/{0}", Track.Substring(1)), response.StatusCode & " : Message - " & response.ReasonPhrase & " Servidor: " & My.Settings.urlAPI)
                End If

            End Using


        Catch ex As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ComprobarTarjeta/{0}", Track.Substring(1)), ex.ToString & " Servidor: " & My.Settings.urlAPI)
            ' Any exception, including network failures and replies too short for the check above,
            ' also ends in CORRECTO with a fixed code.
            ComprobarTarjeta = CORRECTO

            Codigo = "101099999"
        End Try

    End Function
    ''' <summary>
    ''' Returns the API's reply for the member code converted with CByte, so a reply of "3" gives
    ''' SOCIO_RECIBOS_DEVUELTOS. A non-numeric reply, or one above 255, makes CByte throw, and the
    ''' catch then returns CORRECTO.
    ''' </summary>
    Function ComprobarAcceso(ByVal Codigo As String) As Byte

        Try
            Dim respuesta = ""
            ComprobarAcceso = CORRECTO
            Using client As HttpClient = New HttpClient()

                client.BaseAddress = New Uri(My.Settings.urlAPI)
                client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
                client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))

                Dim response = client.GetAsync(String.Format("api/ControlAccesos/ComprobarAcceso24/{0}", Codigo)).Result 'lanzamos una llamda a la API REST para consultar la lista

                If (response.IsSuccessStatusCode) Then
                    respuesta = response.Content.ReadAsAsync(Of String)().Result

                    Return CByte(respuesta)

                Else

                    ' Same split as in ComprobarTarjeta: if the API is reachable the code is
                    ' refused as NO_SOCIO, and if it is unreachable the code is allowed as
                    ' CORRECTO.
                    If ComprobarConexion() = True Then
                        ComprobarAcceso = NO_SOCIO
                    Else
                        ComprobarAcceso = CORRECTO
                    End If
                    Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ComprobarAcceso24/{0}", Codigo), response.StatusCode & " : Message - " & response.ReasonPhrase & " Servidor: " & My.Settings.urlAPI)
                End If

            End Using


        Catch ex As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & String.Format("api/ControlAccesos/ComprobarAcceso24/{0}", Codigo), ex.ToString & " Servidor: " & My.Settings.urlAPI)
            ComprobarAcceso = CORRECTO
        End Try

    End Function
    ''' <summary>
    ''' Returns a constant regardless of its arguments; ComprobarCuota below does the same with
    ''' True.
    ''' </summary>
    Function ComprobarNumeroAccesos(ByVal Codigo As String, ByVal Tipo As String) As Integer

        'No se considera necesario
        Return 0

    End Function
    Function ComprobarCuota(ByVal Codigo As String, ByVal CodCuota As Integer) As Boolean

        'No se considera necesario
        Return True

    End Function


    ''' <summary>
    ''' Thin wrapper over CompruebaAPI that turns any exception into False.
    ''' </summary>
    Public Function ComprobarConexion() As Boolean
        Try

            If CompruebaAPI() = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Probes the API's health endpoint with a one-second timeout, so an unreachable server is
    ''' detected quickly instead of after HttpClient's default timeout. A failed status or an
    ''' exception returns False and sends an error mail. That mail is sent before the function
    ''' returns, so any SMTP delay adds to the probe time.
    ''' </summary>
    Private Function CompruebaAPI() As Boolean

        Dim respuesta = ""
        Try
            Using client As HttpClient = New HttpClient()

                client.BaseAddress = New Uri(My.Settings.urlAPI)
                client.DefaultRequestHeaders.UserAgent.ParseAdd((Cifrar.Encriptar(My.Settings.PassWS)).Replace("=", ""))
                client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))
                client.Timeout = TimeSpan.FromSeconds(1) 'le limitamos el timeout a 1 segundo
                Dim response = client.GetAsync(String.Format("api/ControlAccesos/CompruebaAPI")).Result 'lanzamos una llamda a la API REST para consultar la lista

                If (response.IsSuccessStatusCode) Then
                    respuesta = response.Content.ReadAsAsync(Of String)().Result
                    Return True

                Else
                    CompruebaAPI = False
                    Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & " api/ControlAccesos/CompruebaAPI ", response.StatusCode & " : Message - " & response.ReasonPhrase & " Servidor: " & My.Settings.urlAPI)
                End If

            End Using


        Catch ex As Exception
            CompruebaAPI = False
            Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " & My.Settings.CodInstalacion & "Error: " & " api/ControlAccesos/CompruebaAPI ", " Message : " & ex.ToString & " Servidor: " & My.Settings.urlAPI)
        End Try

    End Function
    ''' <summary>
    ''' When Comunicacion.EstadoOntrack is 1, uses the cached connection state from Comunicacion and
    ''' makes no network call. Otherwise it runs a live CompruebaAPI probe.
    ''' </summary>
    Public Function ReComprobarConexion() As Boolean

        If Comunicacion.EstadoOntrack = 1 Then

            ' IIf evaluates both branch values, here constants, and returns an Object that Return
            ' converts to Boolean.
            Return IIf(Comunicacion.EstadoConexion = Conexion.CONECTADO, True, False)
        Else
            If CompruebaAPI() = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Day 0 of the following month is the last day of the given month. For any February date in a
    ''' leap year, DateSerial(y, 3, 0) yields 29 February. For December, month 13 rolls over to
    ''' January of the next year, so day 0 gives 31 December.
    ''' </summary>
    Function UltimoDiaDelMes(ByVal Fecha As Date) As Date

        UltimoDiaDelMes = DateSerial(Year(Fecha), Month(Fecha) + 1, 0)

    End Function
    ''' <summary>
    ''' Builds an Oracle TO_DATE literal with a zero-padded day and month. Day 5 of month 3 becomes
    ''' TO_DATE('05/03/yyyy', 'DD/MM/YYYY'), with the four-digit year in place of yyyy. Only the
    ''' date is kept; the time of day is dropped.
    ''' </summary>
    Function ConvertirFechaOracle(ByVal Fecha As Date) As String

        Return "TO_DATE('" & Format(DateAndTime.Day(Fecha), "00") & "/" & Format(Month(Fecha), "00") & "/" & Year(Fecha) & "', 'DD/MM/YYYY')"

    End Function

    ''' <summary>
    ''' Returns True only if a response to the URL is obtained. Create runs outside the Try, so a
    ''' malformed URL throws to the caller. Only WebException is caught, and both of its branches
    ''' return False, while other exceptions propagate.
    ''' </summary>
    Public Function VerificarConexionURL(ByVal mURL As String) As Boolean
        'Utilizaremos el objeto WebRequest mediante su método Create
        Dim webRequest As WebRequest = WebRequest.Create(mURL)

        Try
            Dim webResponse As WebResponse = webRequest.GetResponse()
            webResponse.Close()

            'Si la ejecución llega a este punto es que no ha habido 
            'excepciones. 
            VerificarConexionURL = True

        Catch webEx As WebException
            'Ha habido un error capturando en el objeto WebException

            If webEx.Status = WebExceptionStatus.NameResolutionFailure Then
                'Entonces el servidor está fuera de línea o no es una
                'dirección válida
                VerificarConexionURL = False

            Else
                'La URL se ha encontrado pero no se ha podido abrir
                VerificarConexionURL = False

            End If

        End Try

    End Function
End Module
