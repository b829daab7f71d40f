Imports System.Threading
Imports GeSportModel.ControlAccesos
Imports GeSportModel.ActividadDeportiva.Almacen
Imports KNet

''' <summary>
''' Wraps one networked reader device: it opens the TCP link, reacts to its events (card track,
''' keypad, fingerprint answers, UART data), decides access through Funciones, pulses a relay to
''' open, and writes each outcome to the device display and to the form's grid.
''' </summary>
Public Class AccessReader

    ''' <summary>
    ''' Declared WithEvents, so assigning a new BioNet in the constructor attaches every Handles
    ''' BioMax2.* handler in this class to that instance.
    ''' </summary>
    Public WithEvents BioMax2 As BioNet
    Private Id As Byte
    Private Nombre As String
    Private Ip As String
    Private Instalacion As Integer
    ''' <summary>
    ''' Holds the member code of the current read. The fingerprint answer handler reads it later, so
    ''' it must still hold the code from the read that asked for the fingerprint.
    ''' </summary>
    Private Codigo As Long
    Private InstalacionAcceso As Integer
    Private NombreCentro As String
    ''' <summary>
    ''' Overwritten to True by LectorBanda, and then used by the keypad path, so the keypad path
    ''' follows whatever the last band read left here.
    ''' </summary>
    Private Entrada As Boolean
    ''' <summary>
    ''' Copy of the configured direction taken in the constructor. Unlike Entrada it is never
    ''' changed afterwards, so the exit-reader checks rely on it.
    ''' </summary>
    Private EntradaConfiguracion As Boolean
    ''' <summary>
    ''' LectorProximidad clears this flag when the reader is configured as an exit, and nothing sets
    ''' it back for the life of the instance.
    ''' </summary>
    Private MismaElectronicaEntradaSalida As Boolean
    ''' <summary>
    ''' Counts fingerprint answers reported as bad reads. Each successful opening resets it, and
    ''' once it is above 5 the FIM15 fallback opens anyway.
    ''' </summary>
    Private ErroresLectura As Integer
    ''' <summary>
    ''' Keypad digits collected as a string. It starts at "0" and is reset to 0, so CLng strips the
    ''' leading zero: "0" &amp; "7" gives "07", which becomes 7 and is stored as "7".
    ''' </summary>
    Private CodigoTeclado As String = "0"

    ''' <summary>
    ''' Result codes returned by Funciones.ComprobarAccesoBD. ObtenerMensaje turns each code into
    ''' its reader message.
    ''' </summary>
    Private Const AccesoCorrecto As Integer = 0
    Private Const ErrordeHora As Integer = 1
    Private Const ErrorDevueltos As Integer = 2
    Private Const ErrorMaxNumIntentos As Integer = 3
    Private Const ErrorCuota0 As Integer = 4
    Private Const ErrorCodigo As Integer = 5
    Private Const ErrorBloqueo As Integer = 6
    Private Const ErrorAccesoDuplicado As Integer = 7
    ''' <summary>
    ''' Brings the centre name back 3 seconds after any other text. System.Timers raises Elapsed on
    ''' a pool thread unless a SynchronizingObject is set.
    ''' </summary>
    Private timerDisplay As New System.Timers.Timer
    ''' <summary>
    ''' Makes sure actualiza is attached to Elapsed only once. Each extra AddHandler would run it
    ''' once more per tick.
    ''' </summary>
    Private TimerAsignado As Boolean
    ''' <summary>
    ''' Reset before each fingerprint read. LeerHuellaEntrada checks its HUELLA to decide where the
    ''' stored templates come from.
    ''' </summary>
    Private Cliente As New ClienteAccesoDTO
    ''' <summary>
    ''' Stored templates that ValidarHuella compares with the reader's template. They must be loaded
    ''' by LeerHuellaEntrada before the FIM16 answer arrives.
    ''' </summary>
    Private Huellas As New GrabacionHuellaDTO


    ''' <summary>
    ''' Last text sent to the device display by EscribirDisplay.
    ''' </summary>
    Public Display As String
    ' Estructura con los mensajes que se muestran en el panel del lector y en el txt_log 
    Private MensajesLector As Mensajes

    ''' <summary>
    ''' Filled by CargarMensajes from the MensajeLector indexes 0 to 9. Until that runs, every field
    ''' is Nothing.
    ''' </summary>
    Public Structure Mensajes
        Public MensajeOK As String
        Public MensajeIDINCORRECTA As String
        Public MensajeBAJA As String
        Public MensajeRECDEV As String
        Public MensajeERROR As String
        Public MensajeLECTURAINCORRECTA As String
        Public MensajeERRORHORA As String
        Public MensajeSALIDA As String
        Public MensajeERRORBLOQUEO As String
        Public MensajeACCESODUPLICADO As String
    End Structure


    ''' <summary>
    ''' IdError is ByRef so the caller gets the OpenPortTCP result back. Exceptions are mailed when
    ''' EnvioMailError is 1 and are never rethrown, so the caller can get an instance that was only
    ''' partly set up.
    ''' </summary>
    Sub New(ByVal Id_Nuevo As Byte, ByVal Nombre_Nuevo As String, ByVal Ip_Nueva As String, ByRef IdError As Byte, ByVal InstAcceso As Integer, ByVal NombreInstalacion As String, ByVal EsEntrada As Boolean, ByVal EntradaSalida As Boolean)
        Try

            Me.ErroresLectura = 0


            Me.Id = Id_Nuevo
            Me.Nombre = Nombre_Nuevo
            Me.Ip = Ip_Nueva
            Me.NombreCentro = NombreInstalacion
            Me.InstalacionAcceso = InstAcceso
            Me.Entrada = EsEntrada
            ' Takes the value that was just stored in Entrada, which is EsEntrada.
            Me.EntradaConfiguracion = Entrada
            Me.MismaElectronicaEntradaSalida = EntradaSalida


            BioMax2 = New BioNet

            ' Port 1001 is fixed here; only the address comes from the caller.
            IdError = BioMax2.OpenPortTCP(Me.Ip, 1001, 0)

            ' Only a zero result goes on to setup. Any other value returns before the display
            ' write and before CargarMensajes, and leaves the code in IdError.
            If IdError = 0 Then
                BioMax2.SetUpBiomax2(0)
            Else
                Me.Finalize()
                Exit Sub
            End If

            ' This command is sent only to readers created as entries.
            If EsEntrada Then
                Call BioMax2.OutputFP("FIM43", "00000000")
            End If

            ' Text equal to NombreCentro does not start the restore timer, so this stays on the
            ' display.
            Call EscribirDisplay(NombreCentro, 1)

            CargarMensajes()

        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Error creación Lector " & Nombre_Nuevo, ex.ToString)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fixed index map: 0 incorrect id, 1 BAJA, 2 OK, 3 RECDEV, 4 ERROR, 5 bad read, 6 time error,
    ''' 7 exit, 8 block, 9 duplicate access.
    ''' </summary>
    Private Sub CargarMensajes()
        Try

            Me.MensajesLector.MensajeOK = ComunicacionBiomax.MensajeLector(2)
            Me.MensajesLector.MensajeBAJA = ComunicacionBiomax.MensajeLector(1)
            Me.MensajesLector.MensajeERROR = ComunicacionBiomax.MensajeLector(4)
            Me.MensajesLector.MensajeIDINCORRECTA = ComunicacionBiomax.MensajeLector(0)
            Me.MensajesLector.MensajeLECTURAINCORRECTA = ComunicacionBiomax.MensajeLector(5)
            Me.MensajesLector.MensajeRECDEV = ComunicacionBiomax.MensajeLector(3)
            Me.MensajesLector.MensajeERRORHORA = ComunicacionBiomax.MensajeLector(6)
            Me.MensajesLector.MensajeSALIDA = ComunicacionBiomax.MensajeLector(7)
            Me.MensajesLector.MensajeERRORBLOQUEO = ComunicacionBiomax.MensajeLector(8)
            Me.MensajesLector.MensajeACCESODUPLICADO = ComunicacionBiomax.MensajeLector(9)
        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Error creación mensajes " & ex.ToString, "")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Closes the device port first, then disposes the timer so actualiza cannot write to a closed
    ''' port later.
    ''' </summary>
    Public Sub Close()
        Try
            Me.BioMax2.ClosePort()
            Me.timerDisplay.Dispose()
            Me.Finalize()
        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Error creación mensajes " & ex.ToString, "")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Device events can arrive off the UI thread. In that case the handler queues itself on the
    ''' form with BeginInvoke and returns, and the queued call does the work because InvokeRequired
    ''' is then False.
    ''' </summary>
    Public Sub Biomax2_OnTrack(Track As String) Handles BioMax2.OnTrack
        If Inicio.Formulario.InvokeRequired Then
            Inicio.Formulario.BeginInvoke(New Action(Of String)(AddressOf Biomax2_OnTrack), Track)
            Return
        End If

        If My.Settings.Tipo = "BANDA_MAGNETICA" Then
            Call LectorBanda(Track)
        Else
            Call LectorProximidad(Track)
        End If
    End Sub

    ''' <summary>
    ''' Realiza el tratamiento de la información que recibe
    ''' </summary>
    ''' <param name="Track">Cod Usuario</param>
    Private Sub LectorProximidad(ByVal Track As String)
        ' Works out the direction and the card code from a proximity track, then passes both to
        ' VerificarAcceso. Long numeric tracks are rewritten as hex, and non-numeric long tracks
        ' are dropped with no display message.
        Try
            Dim EsEntrada As Boolean
            Dim S As String = ""
            'Tratamiento del texto recibido 
            If My.Settings.Simbolo = 1 Then
                ' When Simbolo is 1, the first character is a direction prefix. For example,
                ' "E123456" gives S = "E" and Track = "123456".
                S = Mid(Track, 1, 1)
                Track = Track.Substring(1)
            End If

            Inicio.Formulario.txt_log.Text &= vbCrLf & "Lectura " & Me.Nombre & " " & Track

            ' With a prefix in use and SimboloEntrada set, the read is an entry only when the
            ' prefix equals SimboloEntrada.
            If My.Settings.SimboloEntrada <> "0" And My.Settings.Simbolo = 1 Then
                If My.Settings.SimboloEntrada = S Then
                    EsEntrada = True
                Else
                    EsEntrada = False
                End If

                ' Numbers longer than 9 characters become uppercase hex, at least 8 digits wide.
                ' For example, "0012345678" is 12345678, which gives "00BC614E".
                If Len(Track) > 9 Then
                    If Not (IsNumeric(Track)) Then
                        Exit Sub
                    End If
                    Track = CLng(Track).ToString("x8").ToUpper
                End If
            Else
                ' Without a prefix, a long numeric track counts as an entry. A short one counts as
                ' an exit only when entry and exit share the same electronics.
                If Len(Track) > 9 Then
                    If Not (IsNumeric(Track)) Then
                        Exit Sub
                    End If

                    Track = CLng(Track).ToString("x8").ToUpper
                    EsEntrada = True
                Else
                    If MismaElectronicaEntradaSalida Then
                        EsEntrada = False
                    Else
                        EsEntrada = True
                    End If
                End If
            End If


            'Ontrack se comprueba si es entrada o salida y según la configuración de acceso se verifica el acceso
            If Me.EntradaConfiguracion = False Then
                ' A reader configured as an exit always treats reads as exits, whatever the prefix
                ' says.
                EsEntrada = False
                Me.MismaElectronicaEntradaSalida = False
            End If

            'Verifica si existe en la BD y comprueba si tiene acceso si lo encuentra
            VerificarAcceso(Track, EsEntrada)
        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Instalación: " & My.Settings.CodInstalacion & " Error Ontrack " & Me.Nombre, ex.ToString)
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Realiza el tratamiento de la información que recibe de una lectura con banda magnética
    ''' </summary>
    ''' <param name="Track">Cod Usuario</param>
    Private Sub LectorBanda(ByVal Track As String)
        ' Band track fields are taken with 1-based Mid, at positions chosen by track length. For
        ' example, a 16-character "XX07XXXXXXX00123" gives Instalacion 7 (characters 3-4) and
        ' Codigo 123 (characters 12-16, via Val).
        Try

            Dim Respuesta As Byte
            Dim Mensaje As String

            'si se deja la puerta abierta con la barra se lee 
            Me.Entrada = True

            ' "*" or an empty track is ignored without any message. A non-numeric installation
            ' field makes CLng throw, and the Catch below handles it.
            If Track <> "*" And Track <> "" Then
                Select Case Len(Track)
                    Case 16
                        Codigo = Val(Mid(Track, 12, 5))
                        Instalacion = CLng(Mid(Track, 3, 2))
                    Case 17
                        Codigo = Val(Mid(Track, 13, 5))
                        Instalacion = CLng(Mid(Track, 4, 2))
                    Case Else
                        Codigo = Val(Mid(Track, 11, 5))
                        Instalacion = CLng(Mid(Track, 3, 2))
                End Select
            Else
                Exit Sub
            End If

            'Comprueba el acceso   
            Respuesta = Funciones.ComprobarAccesoBD(Codigo, Instalacion, Entrada)


            ' A refused read only shows the mapped message and adds a grid line. No relay is
            ' pulsed.
            If Respuesta = AccesoCorrecto Then
                'Buscar en la BD si existe la tarjeta
                EsAccesoCorrecto(Entrada)
            Else
                'Mostrar el mensaje de error
                Mensaje = ObtenerMensaje(Respuesta)

                EscribirDisplay(Mensaje, 1)
                Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)
            End If
        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Instalación: " & My.Settings.CodInstalacion & " Error Ontrack lector banda magnetica " & Me.Nombre, ex.ToString)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Realiza el tratamiento de verificación del acceso después de realizar la lectura del track
    ''' </summary>
    ''' <param name="Track">Cod Usuario</param>
    ''' <param name="Entrada">Si es entrada o no</param>
    Private Sub VerificarAcceso(ByVal Track As String, ByVal Entrada As Boolean)
        ' Funciones.ObtenerCliente receives the Instalacion and Codigo fields. Every later check
        ' in this method reads those fields.
        Try
            Dim Respuesta As Byte
            Dim Mensaje As String = ""

            Funciones.ObtenerCliente(Track, Instalacion, Codigo)

            'COMPRUEBA ACCESO MINUSVALIDOS
            If Me.Nombre = "EntradaMinusvalidos" Or Me.Nombre = "SalidaMinusvalidos" Then
                ' Applies only to readers whose Nombre is one of the two minusvalidos names.
                ' InstalacionAcceso 29 and 38 get Portuguese text, and all others get Spanish.
                If Funciones.CompruebaAccesoMinusvalidos(Instalacion, Codigo) = False Then
                    If Me.InstalacionAcceso <> 29 And Me.InstalacionAcceso <> 38 Then
                        Call EscribirDisplay("NO TIENE ACCESO A ENTRADA MINUSVALIDO", 1)
                        Inicio.Formulario.AnadirLineaGrid(Me.Codigo, "NO TIENE ACCESO " & Track, Id, Instalacion)
                    Else
                        Call EscribirDisplay("SEM ACCESO", 1)
                        Inicio.Formulario.AnadirLineaGrid(Me.Codigo, "SEM ACCESO A PERSSOAS COM DEFICIÊNCIA " & Track, Id, Instalacion)
                    End If

                    Exit Sub
                End If
            End If

            ' Codigo is a Long, so VB converts "0" to a number. A zero code is shown as an
            ' incorrect id and stops here.
            If Codigo = "0" Then
                Mensaje = MensajesLector.MensajeIDINCORRECTA
                EscribirDisplay(Mensaje, 1)
                Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje & " " & Track, Id, Instalacion)
                Exit Sub
            End If

            'Verifica si existe en la BD y comprueba si tiene acceso, si lo encuentra
            If Entrada = True Then
                ' Only entries are checked against the database. Exits are treated as correct
                ' straight away.
                Respuesta = Funciones.ComprobarAccesoBD(Codigo, Instalacion, Entrada)
            Else
                Respuesta = AccesoCorrecto
            End If

            If Respuesta = AccesoCorrecto Then
                ' Buscar si existe en la BD
                EsAccesoCorrecto(Entrada)
            Else
                Mensaje = ObtenerMensaje(Respuesta)
                EscribirDisplay(Mensaje, 1)
                Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)
            End If

        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Instalación: " & My.Settings.CodInstalacion & " Error Ontrack " & Me.Nombre, ex.ToString)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Entries either open at once or start a fingerprint read. In the fingerprint case the method
    ''' leaves early, and the OK message, grid line and GrabarAcceso happen later in
    ''' BioMax2_AnsInputFP. Exits always open and are recorded with False.
    ''' </summary>
    Private Sub EsAccesoCorrecto(ByVal Entrada As Boolean)
        'Ha buscado la tarjeta en la BD
        Dim Grabada As Boolean
        Dim Mensaje As String = ""

        If Entrada Then
            ' Or does not short-circuit, so accesoSinHuella is called even when InstalacionAcceso
            ' is 42.
            If Me.InstalacionAcceso = 42 Or Funciones.accesoSinHuella(Codigo, Instalacion) Or Me.Nombre = "EntradaMinusvalidos" Then
                Abrir(False)

                Mensaje = MensajesLector.MensajeOK
                EscribirDisplay(Mensaje, 1)

                Funciones.GrabarAcceso(InstalacionAcceso, Codigo, Instalacion, True)
            Else

                ' New DTOs drop the previous person's templates, so the next comparison cannot use
                ' them.
                Cliente = New ClienteAccesoDTO
                Huellas = New GrabacionHuellaDTO
                Cliente.CODIGO = 0


                'Buscar en la BD la huella y lector
                LeerHuellaEntrada(Codigo, Instalacion)
                Exit Sub
            End If
        Else
            ' With shared electronics the exit goes through AbrirSalida, which uses relay 1.
            ' Otherwise relay 0 is pulsed.
            If MismaElectronicaEntradaSalida Then
                AbrirSalida()
            Else
                Abrir(False)
            End If

            Mensaje = MensajesLector.MensajeSALIDA
            EscribirDisplay(Mensaje, 1)

            Funciones.GrabarAcceso(InstalacionAcceso, Codigo, Instalacion, False)

        End If

        Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)
    End Sub

    ''' <summary>
    ''' Sends the text, remembers it in Display, and for any text other than the centre name arms
    ''' the 3-second restore. The Duracion argument is not read in this body.
    ''' </summary>
    Public Sub EscribirDisplay(ByVal Texto As String, ByVal Duracion As Byte)
        Dim Respuesta As Byte
        '0-> Texto
        '1-> Cod Centro
        '2-> Cod Centro (parpadeante)
        '3-? Cadena Inversa
        '4-> Borra Pantalla
        '5-> SinConfirmar

        Try
            'Escribe el texto en el display, Duracion-> Tiempo de retardo, se refresca el display cada 0,5 Segundos 
            Respuesta = Me.BioMax2.WriteDisplay(Texto)
            Me.Display = Texto
            If Texto <> NombreCentro Then
                ejecutaTimer()
            End If

        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Error Escribir display" & Me.Nombre, ex.ToString)
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Runs on the timer thread. Disabling the timer makes each arming fire once.
    ''' </summary>
    Private Sub actualiza()
        BioMax2.WriteDisplay(NombreCentro)
        timerDisplay.Enabled = False
    End Sub
    ''' <summary>
    ''' Setting Interval on a running System.Timers.Timer restarts its countdown, so each new
    ''' message gets a full 3000 ms before the centre name comes back.
    ''' </summary>
    Private Sub ejecutaTimer()

        If Not TimerAsignado Then
            AddHandler Me.timerDisplay.Elapsed, AddressOf Me.actualiza
            TimerAsignado = True
        End If
        timerDisplay.Interval = 3000
        timerDisplay.Enabled = True
    End Sub
    ''' <summary>
    ''' Stored templates come from the database when Cliente.HUELLA is Nothing, or when the current
    ''' Huellas has no code or no first template. Otherwise Cliente.HUELLA is used as the only
    ''' template. After that the FIM16 request is sent, and its answer comes back through
    ''' BioMax2_AnsInputFP.
    ''' </summary>
    Private Sub LeerHuellaEntrada(ByVal CodAbonado As Long, ByVal InstAbonado As Integer)

        Dim Respuesta As Byte

        If IsNothing(Cliente.HUELLA) Then
            Huellas = Funciones.ObtenerHuellasBD(CodAbonado, InstAbonado)
        Else
            If Huellas.CODIGO = 0 Or Huellas.HUELLA1 = "0" Or IsNothing(Huellas.HUELLA1) Then
                Huellas = Funciones.ObtenerHuellasBD(CodAbonado, InstAbonado)
            Else
                Huellas.HUELLA1 = Cliente.HUELLA
                Huellas.HUELLA2 = ""
            End If
        End If


        ' With no stored templates, only a grid line is added. The display keeps its previous text
        ' and no read is requested.
        If IsNothing(Huellas) Then
            Inicio.Formulario.AnadirLineaGrid(Me.Codigo, "HUELLA SIN GRABAR", Id, Instalacion)
            Exit Sub
        Else

            If Me.InstalacionAcceso = 29 Or Me.InstalacionAcceso = 38 Then
                EscribirDisplay("COLOQUE DEDO", 1)
            Else
                EscribirDisplay("COLOQUE DEDO", 1)

            End If

            Respuesta = BioMax2.OutputFP("FIM16", "")

        End If
    End Sub
    Private Sub BioMax2_TCPClose() Handles BioMax2.TCPClose

    End Sub
    Private Sub BioMax2_TCPError(Number As Integer, Description As String) Handles BioMax2.TCPError

    End Sub


    ''' <summary>
    ''' Genera el pulso de apertura
    ''' </summary>
    Public Sub Abrir(Optional Salida As Boolean = False)
        ' Pulses relay 1 when Salida is True and relay 0 otherwise. Abrir() with no argument
        ' therefore uses relay 0.
        Dim Respuesta As Byte
        Dim Pulsos As Integer = 1
        Try
            '0 Entrada
            '1 Salida


            If Salida Then
                Respuesta = Me.BioMax2.ActivateRelay(1, Pulsos)
            Else
                Respuesta = Me.BioMax2.ActivateRelay(0, Pulsos)
            End If

        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Error Abrir" & Me.Nombre, ex.ToString)
            End If
        End Try
    End Sub

    Public Sub AbrirSalida()
        ' Has no Try, so a device exception goes to the caller. Without shared electronics, both
        ' relays are pulsed in turn.
        Dim Respuesta As Byte
        Dim Pulsos As Integer = 1

        If MismaElectronicaEntradaSalida Then
            Respuesta = Me.BioMax2.ActivateRelay(1, Pulsos)
        Else
            Respuesta = Me.BioMax2.ActivateRelay(0, Pulsos)
            Respuesta = Me.BioMax2.ActivateRelay(1, Pulsos)
        End If
    End Sub

    ''' <summary>
    ''' Handles the device's fingerprint answers. Successful cases open relay 0, show OK, add a grid
    ''' line and record an entry. The Codigo and Instalacion fields tell them whose read this is.
    ''' </summary>
    Private Sub BioMax2_AnsInputFP(Ins As String, Data As String) Handles BioMax2.AnsInputFP
        Dim Mensaje As String
        Select Case Ins
            Case "FIM15"
                Select Case Data
                    ' Only these exact Data strings are matched. Every other answer goes to Case
                    ' Else.
                    Case "00000000;00000001"
                        Me.ErroresLectura = 0
                        Abrir()
                        Mensaje = MensajesLector.MensajeOK
                        EscribirDisplay(Mensaje, 1)
                        Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)
                        Funciones.GrabarAcceso(InstalacionAcceso, Codigo, Instalacion, True)
                    Case "00000000;00000007"
                        Me.ErroresLectura += 1
                        Mensaje = MensajesLector.MensajeLECTURAINCORRECTA
                        Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)
                        Call EscribirDisplay(Mensaje, 1)
                    Case Else
                        If Funciones.ComprobarAccesoSimuladoBD(Codigo, Instalacion) Then
                            Me.ErroresLectura = 0
                            Abrir()
                            Mensaje = MensajesLector.MensajeOK
                            EscribirDisplay(Mensaje, 1)
                            Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)

                            Funciones.GrabarAcceso(InstalacionAcceso, Codigo, Instalacion, True)
                        Else


                            ' After more than 5 counted bad reads, the door opens and the entry is
                            ' recorded, but this branch writes neither the display nor a grid
                            ' line.
                            If Me.ErroresLectura > 5 Then

                                Abrir()

                                Mensaje = MensajesLector.MensajeOK
                                Funciones.GrabarAcceso(InstalacionAcceso, Codigo, Instalacion, True)
                                Me.ErroresLectura = 0
                            Else
                                Mensaje = MensajesLector.MensajeLECTURAINCORRECTA
                                Call EscribirDisplay(Mensaje, 1)
                                Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)

                            End If
                        End If
                End Select

            Case "FIM16"

                ' Data keeps a two-character result code at the start and the template from
                ' character 18 on. For example, "00" followed by 15 characters and then "ABCD"
                ' gives Respuesta "00" and HuellaL "ABCD".
                Dim Respuesta As String = Mid(Data, 1, 2)
                Dim HuellaL As String = Mid(Data, 18, Data.Length - 17)

                ' Or evaluates both sides, so ValidarHuella always runs. Respuesta = 0 compares as
                ' numbers, so "00" passes.
                If (ValidarHuella(HuellaL, 1) Or Funciones.ComprobarAccesoSimuladoBD(Me.Codigo, Me.Instalacion)) And Respuesta = 0 Then

                    Abrir()

                    Mensaje = MensajesLector.MensajeOK
                    EscribirDisplay(Mensaje, 1)

                    Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)

                    Funciones.GrabarAcceso(InstalacionAcceso, Codigo, Instalacion, True)

                Else

                    Mensaje = MensajesLector.MensajeLECTURAINCORRECTA
                    EscribirDisplay(Mensaje, 1)
                    Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Mensaje, Id, Instalacion)

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Valida el acceso de una huella
    ''' </summary>
    ''' <param name="HuellaLector">Huella del lector s previa validación de acceso</param>
    Private Function ValidarHuella(ByVal HuellaLector As String, ByVal Lector As Byte) As Boolean
        ' Builds FIR handles from the two stored templates (trimmed) and from the reader template
        ' through NSDK. VerifyMatch then sets Resultado1, and that value alone decides the result.
        Dim FirBD1 As New NITGEN.SDK.NBioBSP.NBioAPI.Type.HFIR
        Dim FirLE As New NITGEN.SDK.NBioBSP.NBioAPI.Type.HFIR
        Dim Sdk As New NSDK
        Dim Resultado As UInteger
        Dim Resultado1 As Boolean
        Dim Payload As New NITGEN.SDK.NBioBSP.NBioAPI.Type.FIR_PAYLOAD
        Dim NBioAPI As New NITGEN.SDK.NBioBSP.NBioAPI

        Sdk.NSDK_FIM2NSearchFP(Trim(Huellas.HUELLA1), Trim(Huellas.HUELLA2), FirBD1)
        Sdk.NSDK_FIM2NSearchFP(HuellaLector, "", FirLE)
        Resultado = NBioAPI.VerifyMatch(FirBD1, FirLE, Resultado1, Payload)


        Return Resultado1

    End Function


    ''' <summary>
    ''' Codes outside 0 to 7 return an empty string. For example, 6 gives MensajeERRORBLOQUEO.
    ''' </summary>
    Public Function ObtenerMensaje(ByVal Respuesta As Byte) As String
        Dim Mensaje As String = ""

        Select Case Respuesta
            Case AccesoCorrecto
                Mensaje = MensajesLector.MensajeOK
            Case ErrordeHora
                Mensaje = MensajesLector.MensajeERRORHORA
            Case ErrorDevueltos
                Mensaje = MensajesLector.MensajeRECDEV
            Case ErrorCuota0
                Mensaje = MensajesLector.MensajeBAJA
            Case ErrorMaxNumIntentos
                Mensaje = MensajesLector.MensajeERROR
            Case ErrorCodigo
                Mensaje = MensajesLector.MensajeIDINCORRECTA
            Case ErrorBloqueo
                Mensaje = MensajesLector.MensajeERRORBLOQUEO
            Case ErrorAccesoDuplicado
                Mensaje = MensajesLector.MensajeACCESODUPLICADO
        End Select
        Return Mensaje
    End Function


    Public Function testLink() As Boolean

        Dim Respuesta As Byte
        Try

            ' Zero from TestNodeLink means the link is up. If an exception is caught, the function
            ' ends without a Return, which in VB yields False.
            Respuesta = BioMax2.TestNodeLink()

            If Respuesta = 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            If My.Settings.EnvioMailError = 1 Then
                Mail.EnvioMail("alertas@soporte.example", "Error TestLink" & Me.Nombre, ex.ToString)
            End If
        End Try
    End Function
    Private Sub BioMax2_NodeTimeOut() Handles BioMax2.NodeTimeOut
        'TimeOut
    End Sub

    ''' <summary>
    ''' Looks up the in-memory client list by card code. When nothing is found, Codigo is 0, Cliente
    ''' is Nothing and the result is False.
    ''' </summary>
    Private Function BuscarTarjeta(ByVal Track As String, ByRef Codigo As Long, ByRef Cliente As ClienteAccesoDTO) As Boolean
        Dim Encontrado As Boolean
        Dim ClienteTarjeta As ClienteAccesoDTO

        ClienteTarjeta = ComunicacionBiomax.ClientesAcceso.Find(Function(p) p.CODTARJETA = Track)
        If IsNothing(ClienteTarjeta) Then
            Encontrado = False
            Codigo = 0
        Else
            Encontrado = True
            Codigo = ClienteTarjeta.CODIGO
        End If
        Cliente = ClienteTarjeta
        Return Encontrado
    End Function

    ''' <summary>
    ''' Only data starting with RF or QR is acted on. The payload starts at index 3 and the last
    ''' character is dropped. For example, "RF:12345;" gives "12345", which is checked as an entry.
    ''' </summary>
    Private Sub BioMax2_AnsInputUART(NumUART As Byte, Ins As String, Data As String) Handles BioMax2.AnsInputUART
        'Esta función se llama automaticamente cuando llega un dato por UART
        'Ins, indica la instrucción que lo ha originado normalmente será nuestro
        'Data cadena que ha llegado por el puerto
        Data = Data.Replace(vbLf, "")
        Data = Data.Replace(vbCr, "")

        If Data.StartsWith("RF") Then VerificarAcceso(Data.Substring(3, Data.Length - 4), True)
        If Data.StartsWith("QR") Then VerificarQR(Data.Substring(3, Data.Length - 4))
    End Sub

    ''' <summary>
    ''' The first six characters pick a fixed-width layout. CURSO: has the installation at 6-8, the
    ''' course code at 9-29 and a 32-digit number at 30. The two dates are parsed from day, month
    ''' and year pieces but are not passed on.
    ''' </summary>
    Private Sub VerificarQR(ByVal QR As String)
        Select Case QR.Substring(0, 6)
            Case "CURSO:"
                Dim cod_inst As Integer = QR.Substring(6, 3)
                Dim cod_curso As String = QR.Substring(9, 21)
                Dim num_curso As Long = QR.Substring(30, 32)
                Dim fecha_act As Date = QR.Substring(62, 2) & "/" & QR.Substring(64, 2) & "/" & QR.Substring(66, 4)
                Dim fecha_exp As Date = QR.Substring(70, 2) & "/" & QR.Substring(72, 2) & "/" & QR.Substring(74, 4)
                If Funciones.VerificaCurso(cod_inst, num_curso, cod_curso) Then Abrir()

            Case "ENTRA:"
                ' Example: "ENTRA:0011234000123000045" gives installation 1, TEMP_CURSO
                ' "1234/000123" and number 45.
                Dim cod_inst As Integer = QR.Substring(6, 3)
                Dim TEMP_CURSO As String = QR.Substring(9, 4) & "/" & QR.Substring(13, 6)
                Dim num_curso As Long = QR.Substring(19, 6)
                If Funciones.VerificaEntrada(cod_inst, num_curso, TEMP_CURSO) Then Abrir()

            Case "ABONO"

        End Select
    End Sub

    ''' <summary>
    ''' Digit keys build CodigoTeclado and echo it on the display. E checks the typed code, and F
    ''' clears it and shows the centre name. A to D fall through to the echo at the end.
    ''' </summary>
    Private Sub BioMax2_OnKey(Key As String) Handles BioMax2.OnKey
        Dim LongitudCodigo As Byte
        Dim Respuesta As String
        Dim Resultado As Byte

        Select Case Key
            Case "A"
            Case "B"
            Case "C"
            Case "D"
            Case "E"

                ' CodigoTeclado is never empty here, because it starts at and resets to "0". So
                ' this branch runs on every E, and an E with no digits checks code 0.
                LongitudCodigo = Len(Me.CodigoTeclado)
                ' The keypad always uses the CodInstalacion setting for both installation fields.
                ' This replaces the InstAcceso value from the constructor for later reads as well.
                Me.InstalacionAcceso = My.Settings.CodInstalacion
                Me.Codigo = Me.CodigoTeclado
                Me.Instalacion = Me.InstalacionAcceso


                'Buscar en la BD si existe la tarjeta
                If LongitudCodigo > 0 Then
                    Me.CodigoTeclado = CLng(Me.CodigoTeclado)
                    ' The database is checked only on readers configured as entries. The direction
                    ' passed on is the Entrada field, which LectorBanda may have set to True.
                    If Me.EntradaConfiguracion Then
                        Resultado = Funciones.ComprobarAccesoBD(Codigo, Instalacion, Entrada)
                    Else
                        Resultado = AccesoCorrecto

                    End If

                    If Resultado = AccesoCorrecto Then
                        EsAccesoCorrecto(Entrada)
                    Else
                        Respuesta = ObtenerMensaje(Resultado)
                        EscribirDisplay(Respuesta, 1)
                        Inicio.Formulario.AnadirLineaGrid(Me.Codigo, Respuesta, Id, Instalacion)
                    End If
                    Me.CodigoTeclado = 0
                    Exit Sub
                End If
            Case "F"
                ' Exit Sub skips the final echo, so the centre name stays on the display.
                EscribirDisplay(Me.NombreCentro, 2)
                Me.CodigoTeclado = 0
                Exit Sub
            Case Else
                ' Example: keys 1 and 2 turn "0" into "1" and then "12". A following E checks
                ' Codigo 12.
                Me.CodigoTeclado = CLng(Me.CodigoTeclado & Key)

        End Select
        ' Reached after a digit and after A to D. Echoes the current keypad number.
        EscribirDisplay(Me.CodigoTeclado, 5)
    End Sub

End Class
