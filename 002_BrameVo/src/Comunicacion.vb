Imports KNet
Imports System
Imports System.Data
Imports System.IO
Imports System.Threading
Imports System.Reflection
Imports Microsoft.VisualBasic.Interaction
Imports Newtonsoft.Json
Imports System.Text
Imports System.Net.Http
Imports System.Deployment.Application

Imports BrameVo.Acceso_BD

Public Class Comunicacion
    Public WithEvents BioNET As KNet.BioNet
    Private i As Integer = 0
    Public VB6 As Collection


    'Mensajes
    Public Shared MensajeOk As String
    Public Shared MensajeSalida As String
    Public Shared MensajeBAJA As String
    Public Shared MensajeRECDEV As String
    Public Shared MensajeERROR As String
    Public Shared MensajeIDINCORRECTA As String


    Public Shared GNinstalacion As Integer
    Public Shared Simbolo_Entrada As String
    Public Shared Simbolo_Salida As String

    Public Shared Lineas As Integer
    Public Shared tarjeta As String
    Public Shared Lineas_grid As Integer
    Public Shared TiempoApertura As Integer


    Public Shared CompruebaConexion As Boolean

    Public Shared HoraInicio As DateTime
    Public Shared HoraFin As DateTime
    Public Shared ComprobarHorario As Boolean


    Public Shared RutaCSV As String

    Public Shared EstadoConexion As Integer = Conexion.CONECTADO   ' Comprobamos que hay conexion a la red
    Public Shared EstadoOntrack As Integer = 0    ' Comprobamos que se esta ejecutando ontrack


    ''' <summary>
    ''' Retorna informacion sobre el fichero de datos
    ''' </summary>
    ''' <param name="fichero">string</param>
    Private Function InformacionFichero(ByVal fichero As String) As String
        Dim infoString As String = ""

        Try
            If File.Exists(RutaCSV & fichero) Then
                Dim fileInfo As New System.IO.FileInfo(RutaCSV & fichero)
                infoString = fichero & " Actualizado el: " & fileInfo.LastWriteTime.Date
            End If
        Catch ex As Exception

        End Try

        Return infoString
    End Function

    ''' <summary>
    ''' Lee la configuracion del fichero GeSport.ini
    ''' </summary>
    ''' <remarks>
    ''' Variables globales que deben ser cargadas:
    ''' RutaCSV/GNinstalacion
    ''' </remarks>
    Public Sub leer_config()
        Dim archini As New ini(Application.StartupPath & "\GeSport.ini")
        Dim Instalacion As String = archini.GetString("Impresoras", "Instalacion", "")


        Try
            'Obtención del Directorio
            RutaCSV = archini.GetString("ArchivosCSV", "RutaArchivos", "")
            If RutaCSV.EndsWith("\") = False Then RutaCSV = RutaCSV + "\"
            WriteTerminalWin("Ruta de trabajo CSV locales: " + RutaCSV)

            WriteTerminalWin("Fichero: " & InformacionFichero("ABONADOS.CSV"))
            WriteTerminalWin("Fichero: " & InformacionFichero("LECTOR.CSV"))
            WriteTerminalWin("Fichero: " & InformacionFichero("RECIBOS.CSV"))
            WriteTerminalWin("Fichero: " & InformacionFichero("VIP.CSV"))
            WriteTerminalWin("")
        Catch ex As Exception

        End Try


        If IsNumeric(Instalacion) Then GNinstalacion = Instalacion

    End Sub

    Public Sub GuardarVariablesMovimientos(ByVal HoraLectura As DateTime, ByVal gnInstalacion As Integer, ByVal Codigo As String, ByVal CodigoInstalacion As String)
        Dim FicheroSalida As String
        Dim linea As String
        Dim MiHoraLectura As String

        FicheroSalida = RutaCSV & "FicMovimientos.txt"

        Dim CierreFichero As Integer
        CierreFichero = FreeFile()
        FileOpen(CierreFichero, FicheroSalida, OpenMode.Append, OpenAccess.Default, OpenShare.Default, -1)

        MiHoraLectura = Format(HoraLectura, "yyyyMMdd HH:mm:ss")
        linea = MiHoraLectura + "," + gnInstalacion.ToString + "," + Codigo + "," + CodigoInstalacion

        PrintLine(CierreFichero, linea)

        FileClose(CierreFichero)


    End Sub


    Private Sub CargarAcceso(ByVal Codigo As String, ByVal Mensaje As String)
        ' Carga los resultados del acceso en el datagrid.

        ' Comprobamos la longitud de la matriz que se encarga de mostrar 
        ' los mensajes. La limitamos a "maxFilas" (15).
        ' Aunque se podria aumentar, con 15 es suficiente porque la interface 
        ' carga con facilidad la linea anterior y la posterior. Con 15 lineas 
        ' también hay cierta perspectiva de tiempo. 

        ' 30/12/10: Se modifica la matriz y se anhade una columna para incluir la hora
        Try
            Dim mCodigo As String
            Dim mMensaje As String
            Dim HoraActual As String
            Dim Tarjeta1 As String

            HoraActual = System.DateTime.Now.ToString

            If String.IsNullOrEmpty(Mensaje) Then
                mMensaje = " "
            Else
                mMensaje = Mensaje
            End If

            If Codigo <> "0" And IsNumeric(Codigo) Then
                mCodigo = Mid(Codigo, 4, 10)
                Tarjeta1 = tarjeta.Substring(1)
            Else
                mCodigo = "0"
                If Not String.IsNullOrEmpty(tarjeta) Then
                    Tarjeta1 = tarjeta.Substring(1)
                Else
                    Tarjeta1 = " "
                End If
            End If


            If Lineas_grid < 15 Then
                Lineas_grid = Lineas_grid + 1
            Else
                DataGridView1.DataSource = Nothing
                DataGridView1.Rows.Clear()
                Lineas_grid = 0
            End If


            ' Grabaremos la linea completa
            Dim row As String() = New String() {mCodigo, mMensaje, HoraActual, Tarjeta1}
            DataGridView1.Rows.Add(row)
            DataGridView1.Update()

        Catch err As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " + My.Settings.CodInstalacion & "Error: CargarAcceso  codigo : " + Codigo + " Mensaje: " + Mensaje, "Error: " & err.ToString)

        End Try

    End Sub

    Private Sub CargarAcceso_vip(ByVal Codigo As String, ByVal Mensaje As String)
        ' Carga los resultados del acceso en el datagrid.

        ' Comprobamos la longitud de la matriz que se encarga de mostrar 
        ' los mensajes. La limitamos a "maxFilas" (15).
        ' Aunque se podria aumentar, con 15 es suficiente porque la interface 
        ' carga con facilidad la linea anterior y la posterior. Con 15 lineas 
        ' también hay cierta perspectiva de tiempo. 

        ' 30/12/10: Se modifica la matriz y se anhade una columna para incluir la hora


        Try
            If Lineas_grid < 15 Then
            Else
                DataGridView1.DataSource = Nothing
                DataGridView1.Rows.Clear()
                Lineas_grid = 0
            End If

            If Codigo <> 0 Then
                ' Grabaremos la linea completa
                Dim row As String() = New String() {Codigo, Mensaje, (System.DateTime.Now).ToString}
                DataGridView1.Rows.Add(row)
            Else
                Dim rowe As String() = New String() {0, Mensaje, (System.DateTime.Now).ToString}
                DataGridView1.Rows.Add(rowe)
            End If
        Catch err As Exception

            Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " + My.Settings.CodInstalacion & "Error: CargarAcceso  codigo : " + Codigo + " Mensaje: " + Mensaje, "Error: " & err.ToString)

        End Try
    End Sub


    Private Sub ErrorAcceso(ByVal Acceso As Byte, ByVal Codigo As String)
        On Error GoTo ControlErrores
        Select Case Acceso
            Case NO_EXISTENTE, TARJETA_INEXISTENTE
                CargarAcceso(Codigo, MensajeIDINCORRECTA)
                If ComprobarConexion() Then Mail.EnvioMail(devolverEmail(GNinstalacion), "Error Acceso: Tarjeta no identificada", " La tarjeta usada ha sido : " & tarjeta)
            Case SOCIO_DE_BAJA
                CargarAcceso(Codigo, MensajeBAJA)
                If ComprobarConexion() Then Mail.EnvioMail(devolverEmail(GNinstalacion), "Error Acceso: Socio de Baja", "Número de Socio: " & Codigo)
            Case SOCIO_RECIBOS_DEVUELTOS
                CargarAcceso(Codigo, MensajeRECDEV)
                If ComprobarConexion() Then Mail.EnvioMail(devolverEmail(GNinstalacion), "Error Acceso: Socio con recibos devueltos", "Número de Socio: " & Codigo & " Tarjeta: " & tarjeta)
            Case NO_SOCIO
                CargarAcceso(Codigo, "SOCIO MARCADO COMO NO ABONADO")
                If ComprobarConexion() Then Mail.EnvioMail(devolverEmail(GNinstalacion), "Error Acceso: No abonado", "Número de Socio: " & Codigo & " Tarjeta: " & tarjeta)
            Case SOCIO_ALTA_POSTERIOR
                CargarAcceso(Codigo, "SOCIO CON ALTA POSTERIOR AL DIA DE HOY")
                If ComprobarConexion() Then Mail.EnvioMail(devolverEmail(GNinstalacion), "Error Acceso: Socio con alta posterior al día de hoy", "Número de Socio: " & Codigo)
            Case MAXIMO_NUMERO_ACCESOS
                CargarAcceso(Codigo, "CUOTA MANTENIMIENTO MÁXIMO NÚMERO DE ACCESOS SUPERADO")
                If ComprobarConexion() Then Mail.EnvioMail(devolverEmail(GNinstalacion), "Error Acceso: Cuota de mantenimiento máximo número de accesos Superado", "Número de Socio: " & Codigo)
            Case USUARIO_BLOQUEADO
                CargarAcceso(Codigo, "USUARIO BLOQUEADO")
                If ComprobarConexion() Then Mail.EnvioMail(devolverEmail(GNinstalacion), "Error Acceso: Usuario Bloqueado", "Número de Socio: " & Codigo)
            Case Else
                CargarAcceso(Codigo, MensajeERROR)
                If ComprobarConexion() Then Mail.EnvioMail(devolverEmail(GNinstalacion), "Error Desconocido Acceso " & CStr(Acceso) & " :" & MensajeERROR, "Número de Socio: " & Codigo & " Tarjeta: " & tarjeta)
        End Select

        Exit Sub


ControlErrores:
        controlErrores(Err)
        If ComprobarConexion() Then Mail.EnvioMail("errores24@empresa.example", "Error de acceso al centro " & GNinstalacion, "Error " & Err.ToString)

    End Sub

    ''' <summary>
    ''' Muestra datos sobre el error y loguea
    ''' </summary>
    ''' <remarks>sin retorno</remarks>
    Public Sub controlErrores(ByVal tipoError As Object)
        WriteTerminalWin(tipoError.ToString)
    End Sub

    Private Sub Comunicacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            CargaInicial()

            ' Necesario para evitar el error no critico:
            ' "Invalid cross-thread operation"
            Control.CheckForIllegalCrossThreadCalls = False

            Lineas = 0

            txt_version.Text = My.Application.Info.Version.ToString
            Version()


        Catch err As Exception
            WriteTerminalWin(err.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Realiza la carga inicial de datos. 
    ''' </summary>
    ''' <remarks>
    ''' Inicializa la conexon con el control de accesos y con el servidor GeSport
    ''' de datos. Estas funciones se encuentran en distintos modulos (OntrackLib/module)
    ''' </remarks>
    Private Sub CargaInicial()
        Try
            BioNET = Nothing
            BioNET = New KNet.BioNet

            leer_config()
            EstadoConexion = Conexion.CONECTADO   ' Comprobamos que hay conexion a la red

            CargarMensajesBD(MensajeOk, MensajeBAJA, MensajeRECDEV,
                             MensajeERROR, MensajeIDINCORRECTA, TiempoApertura)

            MensajeSalida = "SALIDA"

            AbrirConexion(ObtenerIpBD)

            ObtenerSimbolos(Simbolo_Entrada, Simbolo_Salida)

            If Not SetUpBiomax2() Then WriteTerminalWin("Error SetupBiomax2")

            If Not ReComprobarConexion() Then
                Timer1.Enabled = True
                indicadorConexion.Image = My.Resources.noConexion
            End If

            GNinstalacion = My.Settings.CodInstalacion

        Catch err As Exception
        End Try

    End Sub


    Private Sub Comunicacion_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
    Handles Me.FormClosed
        ' Evalua el estado del control de accesos y lo cierra apropiadamente.
        ' Se elimina el BioNet para liberar el enlace con la DLL
        Try
            If testNodeLink() Then
                BioNET.ClosePort()
            End If
            BioNET = Nothing
            Me.Finalize()
        Catch err As Exception

        End Try

    End Sub

    Public Sub WriteTerminalWin(ByVal Texto As String)
        If Lineas < 20 Then
            Lineas = Lineas + 1
        Else
            Lineas = 1
        End If

    End Sub



    Private Sub cmdAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbrir.Click
        ' Efectua la apertura de la puerta del torno.
        ' Deberia enviarse el pulso al control de accesos.
        AbrirPuerta()
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        ' Se sale de la aplicacion. El cierre (depurado) se realiza en el siguiente evento 
        ' (Comunicacion_FormClosed).
        Me.Close()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer para la comprobacion de la conexion. En un futuro este timer no
        ' interactuara con la interface grafica.
        ' 08/03/2010: Se relaciona el timer con el indicador luminico
        If Acceso_BD.ReComprobarConexion() = True Then
            EstadoConexion = Conexion.CONECTADO
            indicadorConexion.Image = My.Resources.Conexion
            Timer1.Enabled = False
        Else
            EstadoConexion = 0
            indicadorConexion.Image = My.Resources.noConexion
        End If
    End Sub

    Private Function AbrirConexion(ByVal Direccion As String) As Boolean
        ' Se encarga de inicializar la conexion con el control de acceso
        ' El nombre (direccion) del servidor se obtiene obviamente de 
        ' la configuracion.
        Dim ErrorTCP As Byte


        ErrorTCP = BioNET.OpenPortTCP(Direccion, 1001, 0)

        If ErrorTCP = 0 Then
            AbrirConexion = True
            conexionElectronica.Image = My.Resources.Conexion

            timer_CompruebaControlAccesos.Enabled = True
        Else
            AbrirConexion = False
            conexionElectronica.Image = My.Resources.noConexion
        End If

        WriteTerminalWin("OpenPortTCP:  " & ErrorTCP)

    End Function


    Private Function SetUpBiomax2() As Boolean
        ' Se encarga de inicializar el BM2.
        ' Por lo que he leido, para cada torno se necesita un BM2, con lo cual
        ' el valor "0" sera siempre el BM. Los posibles mensajes de error son:
        '   0: Correcto
        '   7: Error al leer la IP del BM2
        '   8: Sin red en el BM2


        Dim bmError As Byte
        bmError = BioNET.SetUpBiomax2(0)
        If bmError = 0 Then
            SetUpBiomax2 = True
        Else
            SetUpBiomax2 = False
        End If

        WriteTerminalWin("SetUpBIOMAX2: " & bmError)
    End Function

    Private Function testNodeLink() As Boolean
        ' Efectua el "pseudo" PING al BM2. 
        Dim bmError As Byte
        testNodeLink = True

        bmError = BioNET.TestNodeLink
        If Not bmError = 0 Then
            testNodeLink = False

        Else
            Timer_Reconexion.Enabled = False
        End If

    End Function


    Private Sub RegistrarEntradaVIP(ByVal Codigo As String, ByVal Entrada As Boolean)
        Try
            If Acceso_BD.ComprobarConexion() = True Then


                GrabarAcceso(Mid(Codigo, 1, 3), Mid(Codigo, 4, 10), Entrada)

            Else
                GuardarVariablesMovimientos(Now, GNinstalacion, Mid(Codigo, 4, 10), Mid(Codigo, 1, 3))

            End If

        Catch Err As Exception
            WriteTerminalWin("Error al registrar la entrada VIP en BBDD")

        End Try
    End Sub

    Private Sub RegistrarAcceso(ByVal Track As String, ByVal Codigo As String, ByVal Entrada As Boolean)
        Try
            If Acceso_BD.ComprobarConexion() = True Then


                GrabarAcceso(Mid(Codigo, 1, 3), Mid(Codigo, 4, 10), Entrada)

            Else
                GuardarVariablesMovimientos(Now, My.Settings.CodInstalacion, Mid(Codigo, 4, 10), Mid(Codigo, 1, 3))

            End If

        Catch Err As Exception
            WriteTerminalWin("Error al registrar la entrada en BBDD")

        End Try
    End Sub

    Private Sub BioNET_OnTrack(ByVal Track As String) Handles BioNET.OnTrack
        ' Evento que se origina al leer una tarjeta.
        ' La respuesta al control de accesos debería ser rapida,
        ' dejemos esto para la siguiente version.

        ' 29/03/2010: Cargar los datos en el datagrid [habr\ que revisar]
        ' 10/11/2010: Se corriguen fallos. Se comprueba que la tarjeta esta registrada, 
        '             que el abonado esta registrado, y que su acceso esta dentro de una lista valida.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of String)(AddressOf BioNET_OnTrack), Track)
            Return
        End If

        Try

            Dim Instalacion_Abonado As String
            Dim ResultadoLectura As Byte
            Dim ResultadoComprobar As Integer

            EstadoOntrack = 1
            tarjeta = Track
            'Cargamos el numero de instalacion 

            Instalacion_Abonado = "0"

            If Track.Substring(0, 1) = Simbolo_Salida Then
                AbrirPuerta()

                If Acceso_BD.ComprobarConexion = True Then
                    EstadoConexion = Conexion.CONECTADO
                    indicadorConexion.Image = My.Resources.Conexion
                    ResultadoComprobar = ComprobarTarjeta(Track, Instalacion_Abonado)
                    RegistrarAcceso(Track, Instalacion_Abonado, False)
                Else
                    ResultadoComprobar = CORRECTO
                    Instalacion_Abonado = "0"

                    If Timer1.Enabled = False Then
                        Timer1.Enabled = True
                        Timer1.Start()
                    End If

                    EstadoConexion = 0
                    indicadorConexion.Image = My.Resources.noConexion
                End If
                CargarAcceso(Instalacion_Abonado, MensajeSalida)
            Else

                If Acceso_BD.ComprobarConexion = True Then
                    EstadoConexion = Conexion.CONECTADO
                    indicadorConexion.Image = My.Resources.Conexion
                    ResultadoComprobar = ComprobarTarjeta(Track, Instalacion_Abonado)

                Else
                    ResultadoComprobar = CORRECTO
                    Instalacion_Abonado = "0"

                    If Timer1.Enabled = False Then
                        Timer1.Enabled = True
                        Timer1.Start()
                    End If

                    EstadoConexion = 0
                    indicadorConexion.Image = My.Resources.noConexion
                End If


                Select Case ResultadoComprobar


                    Case SOCIO_VIP 'Socio Vip


                        AbrirPuerta()
                        CargarAcceso_vip(Instalacion_Abonado, MensajeOk)
                        RegistrarEntradaVIP(Instalacion_Abonado, True)

                    Case CORRECTO


                        If Acceso_BD.ComprobarConexion() = True Then


                            ResultadoLectura = Acceso_BD.ComprobarAcceso(Instalacion_Abonado)

                        Else
                            ResultadoLectura = CORRECTO

                        End If
                        Select Case ResultadoLectura

                            Case CORRECTO 'Si hay autorizacion de acceso
                                AbrirPuerta()
                                CargarAcceso(Instalacion_Abonado, MensajeOk)
                                If Acceso_BD.ComprobarConexion() = True Then RegistrarAcceso(Track, Instalacion_Abonado, True)

                            Case SOCIO_RECIBOS_DEVUELTOS ' Si hay aviso de recibos devueltos
                                AbrirPuerta()

                                If Acceso_BD.ComprobarConexion() = True Then RegistrarAcceso(Track, Instalacion_Abonado, True)

                                ErrorAcceso(ResultadoLectura, Instalacion_Abonado)


                            Case USUARIO_BLOQUEADO 'Cliente bloqueado
                                AbrirPuerta()
                                If Acceso_BD.ComprobarConexion() = True Then RegistrarAcceso(Track, Instalacion_Abonado, True)

                                ErrorAcceso(ResultadoLectura, Instalacion_Abonado)


                            Case NO_SOCIO 'Socio no abonado
                                ErrorAcceso(ResultadoLectura, Instalacion_Abonado)

                            Case Else
                                ErrorAcceso(ResultadoLectura, Instalacion_Abonado)

                        End Select
                    Case TARJETA_INEXISTENTE
                        ErrorAcceso(ResultadoComprobar, Instalacion_Abonado)
                End Select
            End If

        Catch Err As Exception
            WriteTerminalWin("Error al leer LLave: " & Err.Message)
        End Try

        EstadoOntrack = 0
    End Sub

    Public Sub GrabarAcceso(ByVal Instalacion_Abonado As Integer, ByVal Codigo As Long, ByVal Entrada As Boolean)
        'Variables para obtener el Mensaje del Alumno
        Dim apiUri As String = ""

        'Obtenemos el mensaje si existe
        Using client As HttpClient = New HttpClient()

            client.BaseAddress = New Uri(My.Settings.urlAPI)
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(My.Settings.PassWS).Replace("=", ""))
            client.DefaultRequestHeaders.Accept.Add(New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))

            'Obtenemos el Mensaje
            If Entrada = True Then
                apiUri = String.Format("api/ControlAccesos/GrabarAccesoEntrada/{0}/{1}/{2}", My.Settings.CodInstalacion, Codigo, Instalacion_Abonado)
            Else
                apiUri = String.Format("api/ControlAccesos/GrabarAccesoSalida/{0}/{1}/{2}", My.Settings.CodInstalacion, Codigo, Instalacion_Abonado)
            End If


            Dim response = client.PostAsync(apiUri, Nothing).Result
            If response.IsSuccessStatusCode Then
            Else
                Mail.EnvioMail("controlaccesos@empresa.example", "Instalacion: " + My.Settings.CodInstalacion & "Error: " + apiUri, CInt(response.StatusCode) & " : Message - " + response.ReasonPhrase + " Servidor: " + My.Settings.urlAPI)
            End If
        End Using

    End Sub


    Private Sub BioNET_TCPClose() Handles BioNET.TCPClose
        WriteTerminalWin("TCP Close")
    End Sub

    Private Sub BioNET_TCPError(ByVal Number As Integer, ByVal Description As String) Handles BioNET.TCPError
        WriteTerminalWin("TCP Error" & Description)
    End Sub

    Private Sub AbrirPuerta()
        ' Abre la puerta.
        ' En un futuro tenemos que depurar estos procedimientos de envio de pulsos.
        ' La relacion 1:10 [valor de Apertura por tiempo en mseg] es aproximada. Parece que el tiempo
        ' de un pulso es de una decima de segundos. Volveremos a calcular
        Dim elError As Byte
        Dim TimeActivation As Integer

        If TiempoApertura = 0 Then
            TiempoApertura = 1
        End If

        TimeActivation = TiempoApertura * 10

        If TimeActivation >= 255 Then
            TimeActivation = 254
        End If

        elError = BioNET.ActivateRelay(0, TimeActivation) 'PUERTA
        elError = BioNET.ActivateRelay(1, TimeActivation) 'Reloj
        elError = BioNET.ActivateRelay(2, TimeActivation) 'Impresora
        elError = BioNET.ActivateRelay(3, TimeActivation) 'RELAY CAMARAS

        WriteTerminalWin("ActivateRelay: " & elError)

    End Sub

    Public Sub Version()
        Dim strVersion As String = ""

        ' Using the deployment API, load the version number for display.
        If (ApplicationDeployment.IsNetworkDeployed) Then
            Dim VersionDeploy As System.Version

            VersionDeploy = ApplicationDeployment.CurrentDeployment.CurrentVersion

            strVersion = "Versión: " & VersionDeploy.Major & "." & VersionDeploy.Minor & "." & VersionDeploy.Build & "." & VersionDeploy.Revision
        End If

        Label1.Text = strVersion
    End Sub


    Private Sub timer_CompruebaControlAccesos_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer_CompruebaControlAccesos.Tick
        'Comprueba la conexion al control de accesos y avisa por correo si pasa
        Try

            ' comprobacion 'comunicaciones' con los controles, es independiente del servidor GeSport
            If testNodeLink() Then
                Me.conexionElectronica.Image = My.Resources.Conexion
            Else
                conexionElectronica.Image = My.Resources.noConexion
                Timer_Reconexion.Enabled = True
                Me.timer_CompruebaControlAccesos.Enabled = False
            End If

        Catch err As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Error timer comprueba control accesos " & GNinstalacion, err.ToString)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        BioNET_OnTrack(TextBox2.Text)

    End Sub

    Private Sub BioNET_AnsTestNodeLink() Handles BioNET.AnsTestNodeLink
        CompruebaConexion = True
    End Sub

    Private Sub Timer_Reconexion_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_Reconexion.Tick
        Try
            BioNET.ClosePort()
        Catch ex As Exception

        End Try

        Try
            BioNET = Nothing
            CargaInicial()
        Catch err As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Error timer reconexion " & GNinstalacion, err.ToString)
        End Try


    End Sub


    Private Sub Comunicacion_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Try
            If testNodeLink() Then
                BioNET.ClosePort()
            End If
            BioNET = Nothing

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RecargarClientes_Tick(sender As Object, e As EventArgs) Handles RecargarClientes.Tick

    End Sub

    Private Sub timer_CompruebaControlAccesos_Disposed(sender As Object, e As EventArgs) Handles timer_CompruebaControlAccesos.Disposed
        Try
        Catch err As Exception
            Mail.EnvioMail("controlaccesos@empresa.example", "Error timer comprueba control accesos disposed " & GNinstalacion, err.ToString)
        End Try
    End Sub
End Class
