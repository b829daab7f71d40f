Imports Xunit
Imports BrameVo

''' <summary>
''' The program's jobs, through the Comunicacion form as the program starts it (Show runs its Load),
''' against the stand-ins GeSportApi and lector.
''' </summary>
<Collection("servidores")>
Public Class Trabajos
    Private ReadOnly S As Servidores
    ''' <summary>
    ''' lector starts each output line with this IP, which Lineas filters on.
    ''' </summary>
    Private ReadOnly Lector As String = Acceso_BD.ObtenerIpBD()

    Public Sub New(s As Servidores)
        Me.S = s
    End Sub

    Private Function Arrancar() As Comunicacion
        Dim f As New Comunicacion()
        f.Show()
        ' DoEvents lets messages queued during Load run before the test touches the form.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Lines lector printed for the reader from index desde on that start with texto.</summary>
    Private Function Lineas(desde As Integer, texto As String) As List(Of String)
        ' lector's output accumulates over the whole run, so callers pass the count taken before
        ' acting and only later lines match.
        Return S.Salida().Skip(desde).Where(Function(l) l.StartsWith(Lector & " " & texto)).ToList()
    End Function

    Private Shared Function Filas(f As Comunicacion) As List(Of String)
        ' The new-row placeholder is skipped. Each row becomes its cell values joined with "|",
        ' which the asserts match against.
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
            Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToList()
    End Function

    ''' <summary>Sends a card from the reader, waits for the new grid row and returns it.</summary>
    Private Function Tarjeta(f As Comunicacion, track As String, Optional desdeLector As Boolean = False) As String
        ' Rows are counted before sending, so the wait ends on the row this card adds.
        Dim antes As Integer = Filas(f).Count
        If desdeLector Then
            ' From the reader, the track goes to lector's standard input as a TRACK command and
            ' reaches the form over its connection. Otherwise it is typed into TextBox2 and
            ' Button3 is clicked.
            S.Enviar(Lector & " TRACK " & track)
        Else
            f.TextBox2.Text = track
            f.Button3.PerformClick()
        End If
        Assert.True(Servidores.Esperar(Function() Filas(f).Count > antes), "no row for " & track)
        Return Filas(f).Last()
    End Function

    <Fact>
    Public Sub Arranque_LeeIniMensajesSimbolosYAbreElControlador()
        Dim desde As Integer = S.Salida().Count
        Dim f As Comunicacion = Arrancar()
        Try
            ' Load has already read these from GeSport.ini and the settings by the time Show
            ' returns.
            Assert.Equal("/tmp/gesport-csv\", Comunicacion.RutaCSV)
            Assert.Equal(7, Comunicacion.GNinstalacion)
            Assert.Equal("BIENVENIDO", Comunicacion.MensajeOk)
            Assert.Equal(3, Comunicacion.TiempoApertura)
            ' One SETUP 0 line shows Load set up the controller exactly once. The symbols are E
            ' and S for installation 7.
            Assert.True(Servidores.Esperar(Function() Lineas(desde, "SETUP 0").Count = 1))
            Assert.Equal({"E", "S"}, {Comunicacion.Simbolo_Entrada, Comunicacion.Simbolo_Salida})
            Assert.True(f.timer_CompruebaControlAccesos.Enabled)
            ' Timer1, the retry timer, stays off while the API answers, and EstadoConexion is 1.
            Assert.False(f.Timer1.Enabled)
            Assert.Equal(1, Comunicacion.EstadoConexion)
        Finally
            f.Close()
        End Try
        ' An ini without [Impresoras] Instalacion still sets the controller up.
        Dim ini As String = IO.Path.Combine(Application.StartupPath, "GeSport.ini")
        Dim texto As String = IO.File.ReadAllText(ini)
        ' Removes the Instalacion line. The Finally writes the original text back for the other
        ' tests.
        IO.File.WriteAllText(ini, texto.Replace("Instalacion=7", ""))
        desde = S.Salida().Count
        f = Arrancar()
        Try
            Assert.True(Servidores.Esperar(Function() Lineas(desde, "SETUP 0").Count = 1))
        Finally
            f.Close()
            IO.File.WriteAllText(ini, texto)
        End Try
    End Sub

    <Fact>
    Public Sub TarjetaDeSalida_AbreYGrabaLaSalida()
        Dim f As Comunicacion = Arrancar()
        Try
            Dim desde As Integer = S.Salida().Count
            Dim fila As String = Tarjeta(f, Comunicacion.Simbolo_Salida & Datos.Socio, True)
            ' An exit row starts with the member number and SALIDA.
            Assert.StartsWith("000102|SALIDA|", fila)
            ' Opening the door produces four RELAY lines, the first of which must be RELAY 0 30.
            ' The exit is recorded with ASISTENCIA 0.
            Assert.True(Servidores.Esperar(Function() Lineas(desde, "RELAY").Count = 4))
            Assert.Equal(Lector & " RELAY 0 30", Lineas(desde, "RELAY")(0))
            Assert.True(Servidores.Esperar(Function() Datos.Grabado(S, 0, 102)))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TarjetaDeEntrada_ComprobadaAbreGrabaOAvisa()
        Dim f As Comunicacion = Arrancar()
        Try
            ' Card, grid message, door opens, member code whose entry is recorded (0: none), mail subject to the centre
            ' (Nothing: no mail).
            Dim casos = {
                (Datos.Vip, "BIENVENIDO", True, 999999L, CStr(Nothing)),
                (Datos.Socio, "BIENVENIDO", True, 102L, Nothing),
                (Datos.RecibosDevueltos, "CONSULTE EN ADMINISTRACION", True, 105L, "Socio con recibos devueltos"),
                (Datos.Bloqueado, "USUARIO BLOQUEADO", True, 106L, "Usuario Bloqueado"),
                (Datos.DeBaja, "ABONADO DE BAJA", False, 0L, "Socio de Baja"),
                (Datos.Desconocida, "TARJETA INEXISTENTE", False, 0L, "Tarjeta no identificada")}
            For Each c In casos
                Dim desde As Integer = S.Salida().Count
                Dim mails As Integer = S.Mails().Length
                Dim fila As String = Tarjeta(f, Comunicacion.Simbolo_Entrada & c.Item1)
                Assert.Contains("|" & c.Item2 & "|", fila)
                ' The wait is 15 seconds when the door should open and 1 second when it should
                ' not, since then no RELAY lines may appear. The count is checked after either
                ' way.
                Servidores.Esperar(Function() Lineas(desde, "RELAY").Count = 4, If(c.Item3, 15, 1))
                Assert.Equal(If(c.Item3, 4, 0), Lineas(desde, "RELAY").Count)
                ' Entries are recorded with ASISTENCIA 1. A member code of 0 means no record is
                ' expected, so the check is skipped.
                If c.Item4 <> 0 Then Assert.True(Servidores.Esperar(Function() Datos.Grabado(S, 1, c.Item4)), c.Item1)
                If c.Item5 Is Nothing Then
                    Assert.Equal(mails, S.Mails().Length)
                Else
                    ' The mail must contain both the centre's address and the expected subject.
                    Assert.True(Servidores.Esperar(Function() S.Mails().Any(Function(m) m.Contains(Datos.EmailCentro) AndAlso m.Contains(c.Item5))), c.Item5)
                End If
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ApiCaida_AbreIgualYTimer1ReintentaHastaQueVuelve()
        Dim f As Comunicacion = Arrancar()
        Try
            Dim pixel = Function()
                            Dim c = CType(f.indicadorConexion.Image, System.Drawing.Bitmap).GetPixel(5, 5)
                            Return If(c.A = 0, 0, c.ToArgb())   ' a transparent pixel shows nothing, whatever its colour
                        End Function
            Dim alInicio = pixel()
            ' With the API down, the member who has left is welcomed and the door opens. The
            ' connection state drops to 0 and the indicator image changes.
            BrameVo.My.Settings.Item("urlAPI") = "http://127.0.0.1:1/"
            Dim desde As Integer = S.Salida().Count
            Assert.Contains("|BIENVENIDO|", Tarjeta(f, Comunicacion.Simbolo_Entrada & Datos.DeBaja))
            Assert.True(Servidores.Esperar(Function() Lineas(desde, "RELAY").Count = 4))
            Assert.Equal(0, Comunicacion.EstadoConexion)
            Assert.NotEqual(alInicio, pixel())
            Assert.True(f.Timer1.Enabled)
            ' Shortened so Timer1 ticks several times during the one-second wait. It stays on
            ' while the API is down and turns itself off once the URL is restored.
            f.Timer1.Interval = 300
            Servidores.Esperar(Function() False, 1)
            Assert.True(f.Timer1.Enabled)
            BrameVo.My.Settings.Item("urlAPI") = "http://127.0.0.1:8092/"
            Assert.True(Servidores.Esperar(Function() Not f.Timer1.Enabled))
            Assert.Equal(1, Comunicacion.EstadoConexion)
        Finally
            BrameVo.My.Settings.Item("urlAPI") = "http://127.0.0.1:8092/"
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BotonAbrir_TimersDeEnlaceYReconexion_Salir()
        Dim f As Comunicacion = Arrancar()
        Dim desde As Integer = S.Salida().Count
        f.cmdAbrir.PerformClick()
        Assert.True(Servidores.Esperar(Function() Lineas(desde, "RELAY").Count = 4))
        ' Link polling: the reader answers TESTNODELINK with LINK.
        Comunicacion.CompruebaConexion = False
        f.timer_CompruebaControlAccesos.Interval = 200
        Assert.True(Servidores.Esperar(Function() Comunicacion.CompruebaConexion))
        Assert.False(f.Timer_Reconexion.Enabled)
        ' The reader drops the connection: polling notices, the reconnection timer opens it again.
        f.Timer_Reconexion.Interval = 200
        desde = S.Salida().Count
        ' lector drops the connection. A new SETUP 0 shows the form reopened it, after which
        ' reconnection is off and polling is back on.
        S.Enviar(Lector & " CLOSE")
        Assert.True(Servidores.Esperar(Function() Lineas(desde, "SETUP 0").Count > 0))
        Assert.True(Servidores.Esperar(Function() Not f.Timer_Reconexion.Enabled AndAlso f.timer_CompruebaControlAccesos.Enabled))
        desde = S.Salida().Count
        f.cmdSalir.PerformClick()
        ' Salir disposes the form, sends exactly one CLOSE to the controller and leaves BioNET as
        ' Nothing.
        Assert.True(Servidores.Esperar(Function() f.IsDisposed AndAlso Lineas(desde, "CLOSE").Count = 1))
        Assert.Null(f.BioNET)
    End Sub
End Class
