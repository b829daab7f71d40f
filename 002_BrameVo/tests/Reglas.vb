Imports System.IO
Imports Xunit
Imports BrameVo

''' <summary>The access rules of Acceso_BD against the API stand-in, its offline fallbacks and the ini reading.</summary>
<Collection("servidores")>
Public Class Reglas
    ''' <summary>
    ''' Injected by the collection fixture, whose construction starts the servers before any test
    ''' here runs.
    ''' </summary>
    Private ReadOnly S As Servidores

    Public Sub New(s As Servidores)
        Me.S = s
    End Sub

    <Fact>
    Public Sub ComprobarTarjeta_Ninguna_Vip_Socio()
        Dim codigo As String = Nothing
        ' The track is the entry symbol "E" followed by the card's hex. An unknown card still sets
        ' codigo, to "0".
        Assert.Equal(Acceso_BD.TARJETA_INEXISTENTE, Acceso_BD.ComprobarTarjeta("E" & Datos.Desconocida, codigo))
        Assert.Equal("0", codigo)
        Assert.Equal(Acceso_BD.SOCIO_VIP, Acceso_BD.ComprobarTarjeta("E" & Datos.Vip, codigo))
        Assert.Equal("007999999", codigo)
        Assert.Equal(Acceso_BD.CORRECTO, Acceso_BD.ComprobarTarjeta("E" & Datos.Socio, codigo))
        Assert.Equal("007000102", codigo)
    End Sub

    <Fact>
    Public Sub ComprobarAcceso24_Codigos()
        ' Seed members 7/102 valid, 999 missing, 103 left, 104 registered after today, 105 returned receipt,
        ' 106 blocked, 112 not a subscriber.
        Dim esperado = {("007000102", Acceso_BD.CORRECTO), ("007000999", Acceso_BD.NO_EXISTENTE), ("007000103", Acceso_BD.SOCIO_DE_BAJA),
            ("007000104", Acceso_BD.SOCIO_ALTA_POSTERIOR), ("007000105", Acceso_BD.SOCIO_RECIBOS_DEVUELTOS),
            ("007000106", Acceso_BD.USUARIO_BLOQUEADO), ("007000112", Acceso_BD.NO_SOCIO)}
        For Each c In esperado
            ' The member code is passed as the assertion message, so a failure names the code that
            ' broke.
            Assert.True(c.Item2 = Acceso_BD.ComprobarAcceso(c.Item1), c.Item1)
        Next
    End Sub

    <Fact>
    Public Sub SinApi_IpSimbolosYAccesoPorDefecto()
        ' urlAPI is pointed at a port where nothing listens, so every API call fails. The Finally
        ' restores it because My.Settings is shared by all tests in the collection.
        BrameVo.My.Settings.Item("urlAPI") = "http://127.0.0.1:1/"
        Try
            Dim codigo As String = Nothing, e As Object = Nothing, sa As Object = Nothing
            Assert.False(Acceso_BD.ComprobarConexion())
            ' Offline fallbacks: the IP and symbols come from settings, any card passes as
            ' CORRECTO with code "101099999", and member 103, who has left, is still admitted.
            Assert.Equal(BrameVo.My.Settings.ipLector, Acceso_BD.ObtenerIpBD())
            Acceso_BD.ObtenerSimbolos(e, sa)
            Assert.Equal({BrameVo.My.Settings.SimboloEntrada, BrameVo.My.Settings.SimboloSalida}, {CStr(e), CStr(sa)})
            Assert.Equal(Acceso_BD.CORRECTO, Acceso_BD.ComprobarTarjeta("E" & Datos.Socio, codigo))
            Assert.Equal("101099999", codigo)
            Assert.Equal(Acceso_BD.CORRECTO, Acceso_BD.ComprobarAcceso("007000103"))
        Finally
            BrameVo.My.Settings.Item("urlAPI") = "http://127.0.0.1:8092/"
        End Try
    End Sub

    <Fact>
    Public Sub ObtenerSimbolos_PrimerCaracterEntradaSegundoSalida()
        Dim e As Object = Nothing, sa As Object = Nothing
        Acceso_BD.ObtenerSimbolos(e, sa)
        Assert.Equal({"E", "S"}, {CStr(e), CStr(sa)})
        ' Installation 8 yields A and B, so the symbols depend on the installation. It is reset to
        ' 7 so the other tests keep E and S.
        BrameVo.My.Settings.Item("CodInstalacion") = "8"
        Try
            Acceso_BD.ObtenerSimbolos(e, sa)
            Assert.Equal({"A", "B"}, {CStr(e), CStr(sa)})
        Finally
            BrameVo.My.Settings.Item("CodInstalacion") = "7"
        End Try
    End Sub

    <Fact>
    Public Sub Ini_SeccionesClavesYValorPorDefecto()
        Dim ruta As String = Path.GetTempFileName()
        ' A comment line, spaces around "=" and differently cased section and key names exercise
        ' the parser.
        File.WriteAllText(ruta, "; GeSport" & vbLf & "[Impresoras]" & vbLf & "Instalacion = 12" & vbLf & "[ArchivosCSV]" & vbLf & "rutaarchivos=C:\csv" & vbLf)
        Try
            Dim archini As New ini(ruta)
            Assert.Equal("12", archini.GetString("Impresoras", "Instalacion", ""))
            Assert.Equal("C:\csv", archini.GetString("archivoscsv", "RutaArchivos", ""))
            ' The key exists only in another section, so the default comes back. A missing file
            ' also returns the default.
            Assert.Equal("x", archini.GetString("Impresoras", "RutaArchivos", "x"))
            Assert.Equal("x", New ini(ruta & ".no").GetString("Impresoras", "Instalacion", "x"))
        Finally
            File.Delete(ruta)
        End Try
    End Sub

    <Fact>
    Public Sub ConvertirFechaOracle_DiaMesAnio()
        ' Day and month are zero-padded: 5 March 2024 becomes 05/03/2024 inside TO_DATE.
        Assert.Equal("TO_DATE('05/03/2024', 'DD/MM/YYYY')", Acceso_BD.ConvertirFechaOracle(New Date(2024, 3, 5)))
    End Sub
End Class
