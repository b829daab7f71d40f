Imports System.IO
Imports System.Threading
Imports Comunicacion

''' <summary>Seed facts (stubs/GeSportApi/seed.sql): installation 7, entry 127.0.0.1, exit 127.0.0.2, accessible entry
''' 127.0.0.3, accessible exit 127.0.0.4 (not served here: it shows its error code); installation 8 entry 127.0.0.5.</summary>
Public Module Datos
    Public ReadOnly IpsLector As String() = {"127.0.0.1", "127.0.0.2", "127.0.0.3", "127.0.0.5"}
    Public Const Ent As String = "127.0.0.1", Sal As String = "127.0.0.2", Minus As String = "127.0.0.3"
    ''' <summary>
    ''' The idle text the installation-7 readers show.
    ''' </summary>
    Public Const Centro As String = "CENTRO DEPORTIVO NORTE"

    ''' <summary>Template n (1 or 2) of stubs/NBioBSP/dedo.bin as uppercase hex, as lector's FIM16 answer carries it.</summary>
    Public Function Plantilla(n As Integer) As String
        Dim b = File.ReadAllBytes(Path.Combine(Entorno.Raiz, "stubs", "NBioBSP", "dedo.bin"))
        ' Each template is a 400-byte block, so n = 2 takes bytes 400–799. Each byte becomes two
        ' uppercase hex digits, giving 800 characters.
        Return String.Concat(b.Skip((n - 1) * 400).Take(400).Select(Function(x) x.ToString("X2")))
    End Function
End Module

''' <summary>
''' The orderer is named by type and assembly, "Comunicacion.Tests.PorNombre" in
''' "Comunicacion.Tests".
''' </summary>
<Collection("Lectores"), TestCaseOrderer("Comunicacion.Tests.PorNombre", "Comunicacion.Tests")>
Public Class LectoresTests
    Private ReadOnly E As Entorno

    Public Sub New(e As Entorno)
        Me.E = e
    End Sub

    ''' <summary>Reads a track on ip and waits for the display line; returns the output mark.</summary>
    Private Function Leer(ip As String, comando As String, display As String) As Integer
        ' Fails with the command and the expected display if no display line with that prefix
        ' appears within 8 s. The returned mark lets callers check relay lines from the same
        ' command.
        Dim m = E.Enviar(ip, comando)
        Assert.True(E.Esperar(m, ip & " DISPLAY " & display), comando & " -> " & display)
        Return m
    End Function

    Private Function Usos(codigo As Integer, asistencia As Integer) As Long
        ' A2 and A4 show ASISTENCIA 1 for an entry and 0 for an exit. SQLite's COUNT comes back as
        ' a 64-bit integer, hence CLng.
        Return CLng(E.Consulta("SELECT COUNT(*) FROM USOS WHERE CODUSUARIO = @p0 AND ASISTENCIA = @p1", codigo, asistencia))
    End Function

    Private Sub SinRele(m As Integer, ip As String)
        ' Only sees lines that have already arrived, so callers first wait for the display line
        ' through Leer.
        Assert.DoesNotContain(E.Desde(m), Function(l) l.StartsWith(ip & " RELAY"))
    End Sub

    <Fact>
    Public Sub A1_InicioCargaLectoresYConecta()
        ' Mark 0 covers everything printed since start-up, including the set-up the form did as it
        ' opened. The entry reader gets FIM43 and the exit reader does not.
        Dim l = E.Desde(0)
        For Each ip In {Ent, Sal, Minus}
            Assert.Contains(ip & " SETUP 0", l)
            Assert.Contains(ip & " DISPLAY " & Centro, l)
        Next
        Assert.Contains(Ent & " FP FIM43 00000000", l)
        Assert.DoesNotContain(Sal & " FP FIM43 00000000", l)
        Assert.Equal("BIENVENIDO", ComunicacionBiomax.MensajeLector(2))
        E.Ui(Function()
                 Assert.Equal("Sal. Minus: 8", E.Control("lbl_SalidaMinus").Text)
                 Assert.False(E.Control("cmdAbrirSalidaMinusvalidos").Enabled)
                 Assert.False(E.Control("cmdAbrirEntrada2").Enabled)
                 Assert.True(E.Control("cmdAbrirSalida1").Enabled)
                 Assert.Equal("1.0.0.0", E.Control("txt_version").Text)
                 ' the connected entry's indicator and the unserved accessible exit's (127.0.0.4) differ
                 Dim pixel = Function(n As String)
                                 Dim c = CType(CType(E.Control(n), PictureBox).Image, System.Drawing.Bitmap).GetPixel(5, 5)
                                 Return If(c.A = 0, 0, c.ToArgb())   ' a transparent pixel shows nothing, whatever its colour
                             End Function
                 Assert.NotEqual(pixel("conexionElectronica1"), pixel("conexionElectronica10"))
                 Return 0
             End Function)
    End Sub

    <Fact>
    Public Sub A2_TarjetaDeEntradaAbreMuestraYGraba()
        ' Entry on relay 0. The grid row reads member 102, reader 1, installation 7. The display
        ' goes back to the centre name, and one entry is recorded.
        Dim m = Leer(Ent, "TRACK 0001000102", "BIENVENIDO")
        Assert.Contains(Ent & " RELAY 0 1", E.Desde(m))
        Assert.True(E.EsperarFila("102|BIENVENIDO|1|7"))
        Assert.True(E.Esperar(m, Ent & " DISPLAY " & Centro))
        Assert.Equal(1L, Usos(102, 1))
    End Sub

    <Fact>
    Public Sub A3_RechazosMuestranSuMensaje()
        ' The duplicate case relies on A2 having let 102 in. An unknown card gives code 0 and
        ' installation 0 in the grid.
        For Each c In {("0001000103", "ABONADO DE BAJA", "103|ABONADO DE BAJA|1|7"),
                       ("0001000105", "RECIBOS DEVUELTOS", "105|RECIBOS DEVUELTOS|1|7"),
                       ("0001000106", "USUARIO BLOQUEADO", "106|USUARIO BLOQUEADO|1|7"),
                       ("0001000102", "ACCESO DUPLICADO", "102|ACCESO DUPLICADO|1|7"),
                       ("0009999999", "TARJETA INCORRECTA", "0|TARJETA INCORRECTA 0098967F|1|0")}
            Dim m = Leer(Ent, "TRACK " & c.Item1, c.Item2)
            Assert.True(E.EsperarFila(c.Item3), c.Item3)
            SinRele(m, Ent)
        Next
    End Sub

    <Fact>
    Public Sub A4_SalidaAbreYGraba()
        ' Member 102 leaves after its A2 entry, and the exit is recorded with ASISTENCIA 0.
        Dim m = Leer(Sal, "TRACK 0001000102", "HASTA PRONTO")
        Assert.Contains(Sal & " RELAY 0 1", E.Desde(m))
        Assert.True(E.EsperarFila("102|HASTA PRONTO|5|7"))
        Assert.Equal(1L, Usos(102, 0))
        ' shared electronics (installation 8): a short read at the entry reader is an exit on relay 1
        Dim b As Byte
        ' A separate reader for installation 8 is built at 127.0.0.5. The test requires b to be 0
        ' once the constructor returns.
        Dim r As New AccessReader(1, "Entrada1", "127.0.0.5", b, 8, "CENTRO DEPORTIVO SUR", True, True)
        Assert.Equal(0, CInt(b))
        m = Leer("127.0.0.5", "TRACK 001E8549", "HASTA PRONTO")
        Assert.Contains("127.0.0.5 RELAY 1 1", E.Desde(m))
        Assert.True(E.EsperarFila("201|HASTA PRONTO|1|8"))
        Assert.Equal(1L, Usos(201, 0))
    End Sub

    <Fact>
    Public Sub A5_PuertaMinusvalidosSoloConPermiso()
        ' Without permission, the grid shows reader 9 and no relay fires; member 108 is let in on
        ' the same door.
        Dim m = Leer(Minus, "TRACK 0001000102", "NO TIENE ACCESO A ENTRADA MINUSVALIDO")
        Assert.True(E.EsperarFila("102|NO TIENE ACCESO 000F42A6|9|7"))
        SinRele(m, Minus)
        m = Leer(Minus, "TRACK 0001000108", "BIENVENIDO")
        Assert.Contains(Minus & " RELAY 0 1", E.Desde(m))
        Assert.True(E.EsperarFila("108|BIENVENIDO|9|7"))
    End Sub

    <Fact>
    Public Sub A6_HuellaCoincidenteAbreYGraba()
        ' the server failing on the no-fingerprint check (its table is gone) lets no one in without a finger
        E.Consulta("ALTER TABLE ACCESO_SIN_HUELLA RENAME TO SIN_HUELLA")
        Try
            Leer(Ent, "TRACK 0001000101", "COLOQUE DEDO")
        Finally
            E.Consulta("ALTER TABLE SIN_HUELLA RENAME TO ACCESO_SIN_HUELLA")
        End Try
        ' With the table back, 101 is still asked for a finger, and the program sends FIM16 to the
        ' reader before the answer is played.
        Dim m = Leer(Ent, "TRACK 0001000101", "COLOQUE DEDO")
        Assert.True(E.Esperar(m, Ent & " FP FIM16"))
        ' The answer carries two status fields and then template 2; this match opens the door and
        ' records the entry.
        m = Leer(Ent, "FP FIM16 00000000;00000000" & Plantilla(2), "BIENVENIDO")
        Assert.Contains(Ent & " RELAY 0 1", E.Desde(m))
        Assert.True(E.EsperarFila("101|BIENVENIDO|1|7"))
        Assert.Equal(1L, Usos(101, 1))
    End Sub

    <Fact>
    Public Sub A7_TecladoCodigoYE_FBorra()
        ' Each digit is added to the display; E submits 110 as a member code.
        Leer(Ent, "KEY 1", "1")
        Leer(Ent, "KEY 1", "11")
        Leer(Ent, "KEY 0", "110")
        Dim m = Leer(Ent, "KEY E", "BIENVENIDO")
        Assert.Contains(Ent & " RELAY 0 1", E.Desde(m))
        Assert.True(E.EsperarFila("110|BIENVENIDO|1|7"))
        Leer(Ent, "KEY 5", "5")
        Leer(Ent, "KEY F", Centro)
        m = Leer(Ent, "KEY E", "TARJETA INCORRECTA")   ' code 0 after F: no such member
        SinRele(m, Ent)
    End Sub

    <Fact>
    Public Sub A8_QrCursoYEntrada()
        ' "CURSO:" is followed by installation 007, a 21-character course code ("NATACION01" plus
        ' 11 spaces), member 110 padded to 32 digits, and two 8-character fields.
        Dim curso = "CURSO:007NATACION01" & Space(11) & "110".PadLeft(32, "0"c) & "01012026" & "01122026"
        E.Consulta("INSERT INTO MOVTOSCURSOS VALUES (7, 'NATACIONINFANTIL2026A', 110, NULL)")   ' a course code of all 21 characters
        For Each c In {(curso, True),
                       (curso.Replace("NATACION01" & Space(11), "NATACIONINFANTIL2026A"), True),
                       ("ENTRA:0072026000111000111", True),
                       ("ENTRA:0072026000999000111", False),
                       (curso.Replace("NATACION01", "NATACION02"), False),
                       ("ABONO:007000102", False)}
            ' Cases expecting no opening wait only 1.5 s, since nothing arrives to end the wait
            ' sooner.
            Dim m = E.Enviar(Ent, "UART 1 QR QR[" & c.Item1 & "]")
            Assert.Equal(c.Item2, E.Esperar(m, Ent & " RELAY 0 1", If(c.Item2, 8000, 1500)))
        Next
    End Sub

    <Fact>
    Public Sub A9_BotonesAbrirYPrueba()
        ' Each open button pulses relay 0 of its own reader.
        For Each c In {("cmdAbrirEntrada1", Ent), ("cmdAbrirSalida1", Sal), ("cmdAbrirEntradaMinusvalidos", Minus)}
            Dim m = E.Lineas()
            E.Clic(c.Item1)
            Assert.True(E.Esperar(m, c.Item2 & " RELAY 0 1"), c.Item1)
        Next
        E.Clic("cmd_prueba")   ' Entrada1 reads 5099000000000001 (hex 121D8373B5B001, no such card)
        Assert.True(E.EsperarFila("0|TARJETA INCORRECTA 121D8373B5B001|1|0"))
        Dim n = E.Lineas()
        E.Clic("cmd_Lectores")   ' writes on each reader there is; the empty slots (Entrada2 ...) are passed over
        For Each d In {Ent & " DISPLAY ENTRADA1", Sal & " DISPLAY SALIDA1", Minus & " DISPLAY ENTRADA MINUSVALIDOS"}
            Assert.True(E.Esperar(n, d), d)
        Next
    End Sub

    <Fact>
    Public Sub B1_TemporizadorPruebaElEnlace()
        ' lector answers each TESTNODELINK with LINK (AnsTestNodeLink) and does not print it
        For Each nombre In {"Entrada1", "Salida1", "EntradaMinusvalidos"}
            Dim enlace As New ManualResetEvent(False)
            ' The handler is attached to each reader's BioMax2 event, and the wait of up to 3 s
            ' covers the timer's next link test.
            AddHandler E.Lector(nombre).BioMax2.AnsTestNodeLink, Sub() enlace.Set()
            Assert.True(enlace.WaitOne(3000), nombre)
        Next
    End Sub

    <Fact>
    Public Sub B2_ErrorEnviaCorreo()
        ' Both settings live only in memory and are restored in Finally, so later tests read
        ' proximity tracks again.
        Entorno.Ajuste("EnvioMailError", 1)
        Entorno.Ajuste("Tipo", "BANDA_MAGNETICA")
        Try
            E.Enviar(Ent, "TRACK 00XX000000000102")   ' installation "XX" is no number
            Dim fin = DateTime.Now.AddSeconds(10)
            ' Polls the mail folder for up to 10 s; the Assert after the loop reports the failure.
            Do Until Directory.GetFiles(E.Correos).Any(Function(f) File.ReadAllText(f).Contains("Error Ontrack lector banda magnetica Entrada1")) OrElse DateTime.Now > fin
                Thread.Sleep(100)
            Loop
            Assert.Contains(Directory.GetFiles(E.Correos), Function(f) File.ReadAllText(f).Contains("Error Ontrack lector banda magnetica Entrada1"))
        Finally
            Entorno.Ajuste("EnvioMailError", 0)
            Entorno.Ajuste("Tipo", "PROXIMIDAD")
        End Try
    End Sub

    <Fact>
    Public Sub R1_LecturaDePistasSegunTipoDeLector()
        Entorno.Ajuste("Tipo", "BANDA_MAGNETICA")
        Try
            ' 16: installation = characters 3-4, code 12-16; 17: 4-5 and 13-17; other lengths: 3-4 and 11-15
            For Each c In {("0007000000000103", "103|ABONADO DE BAJA|1|7"), ("00007000000000105", "105|RECIBOS DEVUELTOS|1|7"), ("000700000000106", "106|USUARIO BLOQUEADO|1|7")}
                E.Enviar(Ent, "TRACK " & c.Item1)
                Assert.True(E.EsperarFila(c.Item2), c.Item1)
            Next
        Finally
            Entorno.Ajuste("Tipo", "PROXIMIDAD")
        End Try
        ' proximity: up to 9 characters looked up as they are; longer non-numeric reads are ignored
        Leer(Ent, "TRACK 000F42B0", "ABONADO DE BAJA")
        ' Ten characters with letters: no display line appears within 1.5 s.
        Dim m = E.Enviar(Ent, "TRACK 00ABCDEF99")
        Assert.False(E.Esperar(m, Ent & " DISPLAY", 1500))
        ' with Simbolo = 1 the first character says entry (SimboloEntrada) or exit
        Entorno.Ajuste("Simbolo", 1)
        Entorno.Ajuste("SimboloEntrada", "E")
        Try
            ' "S" means an exit, even at the entry reader, and the exit still opens relay 0.
            m = Leer(Ent, "TRACK S0001000102", "HASTA PRONTO")
            Assert.Contains(Ent & " RELAY 0 1", E.Desde(m))
            Leer(Ent, "TRACK E0001000102", "BIENVENIDO")
        Finally
            Entorno.Ajuste("Simbolo", 0)
            Entorno.Ajuste("SimboloEntrada", "0")
        End Try
    End Sub

    <Fact>
    Public Sub R2_ObtenerMensajeSegunCodigo()
        ' Codes 0–7 map to these messages, and code 8 gives an empty string.
        Dim esperado = {"BIENVENIDO", "FUERA DE HORARIO", "RECIBOS DEVUELTOS", "MAXIMO DE ACCESOS", "ABONADO DE BAJA",
                        "TARJETA INCORRECTA", "USUARIO BLOQUEADO", "ACCESO DUPLICADO", ""}
        Dim r = E.Lector("Entrada1")
        For i = 0 To esperado.Length - 1
            Assert.Equal(esperado(i), r.ObtenerMensaje(CByte(i)))
        Next
    End Sub

    <Fact>
    Public Sub R3_RespuestasDeHuella()
        Leer(Sal, "TRACK 0001000101", "HASTA PRONTO")   ' 101 went in at A6: out first
        Leer(Ent, "TRACK 0001000101", "COLOQUE DEDO")
        ' Each of these answers shows LECTURA INCORRECTA and opens nothing: template 1, template 2
        ' with a non-zero first status, and FIM15 with 7 or 3.
        For Each d In {"FP FIM16 00000000;00000000" & Plantilla(1), "FP FIM16 01000000;00000000" & Plantilla(2),
                       "FP FIM15 00000000;00000007", "FP FIM15 00000000;00000003"}
            SinRele(Leer(Ent, d, "LECTURA INCORRECTA"), Ent)
        Next
        Assert.Contains(Ent & " RELAY 0 1", E.Desde(Leer(Ent, "FP FIM15 00000000;00000001", "BIENVENIDO")))
        ' more than five read errors let the next unmatched finger in; a success starts the count again
        For i = 1 To 5
            ' The success just before this resets the count to 0, so five errors leave it at 5,
            ' not more than five, and the next "3" answer is still refused.
            Leer(Ent, "FP FIM15 00000000;00000007", "LECTURA INCORRECTA")
        Next
        SinRele(Leer(Ent, "FP FIM15 00000000;00000003", "LECTURA INCORRECTA"), Ent)
        ' 107 has no fingerprint recorded: the grid says so and no finger is asked for
        Dim m = E.Enviar(Ent, "TRACK 0001000107")
        Assert.True(E.EsperarFila("107|HUELLA SIN GRABAR|1|7"))
        Assert.DoesNotContain(E.Desde(m), Function(l) l.StartsWith(Ent & " FP"))
        ' 109 has simulated access: any answer opens
        Leer(Ent, "TRACK 0001000109", "COLOQUE DEDO")
        Assert.Contains(Ent & " RELAY 0 1", E.Desde(Leer(Ent, "FP FIM16 00000000;00000000" & Plantilla(1), "BIENVENIDO")))
        Assert.Contains(Ent & " RELAY 0 1", E.Desde(Leer(Ent, "FP FIM15 00000000;00000003", "BIENVENIDO")))
        ' Both answers open the door, and two entries are recorded for 109.
        Assert.Equal(2L, Usos(109, 1))
    End Sub

    <Fact>
    Public Sub Y_BotonesDePruebaCreanLectoresSinConexion()
        ' Button1 and Button2 replace Entrada1 and Salida1 with readers that have no link. Name
        ' order runs this only before Z_, so no earlier test loses those readers.
        E.Clic("Button1")
        E.Clic("Button2")
        Assert.False(E.Lector("Entrada1").testLink())
        Assert.False(E.Lector("Salida1").testLink())
        Dim m = E.Lineas()
        E.Clic("cmdAbrirEntrada1")
        Thread.Sleep(1000)
        SinRele(m, Ent)
    End Sub

    <Fact>
    Public Sub Z_SalirCierraLaVentanaYLosLectores()
        Dim enlaces = 0
        ' Interlocked is used because the event is raised on another thread.
        AddHandler E.Lector("EntradaMinusvalidos").BioMax2.AnsTestNodeLink, Sub() Interlocked.Increment(enlaces)
        Dim m = E.Lineas()
        E.Clic("cmdSalir")
        ' After Salir, the form's field is cleared and the reader sends CLOSE.
        Assert.Null(E.Lector("EntradaMinusvalidos"))
        Assert.True(E.Esperar(m, Minus & " CLOSE"))
        Thread.Sleep(1500)
        ' After 1.5 s for in-flight answers to settle, the count must not change over 2 s, showing
        ' the link tests have stopped.
        Dim antes = Volatile.Read(enlaces)
        Thread.Sleep(2000)
        Assert.Equal(antes, Volatile.Read(enlaces))
    End Sub
End Class
