Imports System
Imports System.Diagnostics
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports BSPDemoVBNET
Imports Xunit

' Starts the GeSportApi stand-in (its SOAP service at 127.0.0.1:8093) for the form's tests and kills it at the end.
Public Class GeSportApi
    Implements IDisposable

    ''' <summary>
    ''' A Shared initializer, so it is resolved once, before any fixture instance is built.
    ''' Grabar_dedo also uses it to locate dedo.bin.
    ''' </summary>
    Public Shared ReadOnly Raiz As String = BuscarRaiz()
    Private ReadOnly proceso As Process

    Public Sub New()
        Dim listo As New ManualResetEvent(False)
        ' UseShellExecute must be False for output redirection to work. Redirecting lets the
        ' constructor watch the service's console lines.
        proceso = New Process With {.StartInfo = New ProcessStartInfo("mono", Path.Combine(Raiz, "stubs/GeSportApi/bin/Debug/net48/GeSportApi.exe")) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        ' Any output line containing listo releases the wait. The Nothing line that arrives when
        ' the stream closes is ignored.
        AddHandler proceso.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing AndAlso e.Data.Contains("listo") Then listo.Set()
        proceso.Start()
        ' The handler is attached before Start so no early line is missed. Asynchronous reading
        ' can only begin after the process has started.
        proceso.BeginOutputReadLine()
        ' If readiness is not reported within 60 seconds, the fixture throws, so no test runs
        ' against a half-started process.
        If Not listo.WaitOne(60000) Then Throw New Exception("GeSportApi no dice listo")
    End Sub

    Private Shared Function BuscarRaiz() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        ' Climbs one folder per pass until one contains stubs. TrimEnd drops the trailing '/' so
        ' that GetDirectoryName yields the parent rather than the same folder, e.g. "/a/b/bin/"
        ' becomes "/a/b".
        Do Until Directory.Exists(Path.Combine(d, "stubs"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return d
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' WaitForExit after Kill ensures the process has actually ended before disposal returns.
        proceso.Kill()
        proceso.WaitForExit()
    End Sub
End Class

' The form's jobs, driven as the program starts it (Inicio shown, so its Load runs), against the stand-ins.
Public Class FormTests
    Implements IClassFixture(Of GeSportApi)

    ''' <summary>
    ''' Environment variable the tests set before opening the form. Unset, enrolment ends in a
    ''' capture timeout. Set to dedo.bin's path, enrolment succeeds and that file's bytes are what
    ''' gets saved.
    ''' </summary>
    Private Const Finger As String = "NBIOBSP_FINGER"

    Private Shared Function Abrir() As Inicio
        Dim f As New Inicio()
        ' The form is shown, not just constructed, so its Load runs: it fills the installation
        ' combo and opens the reader as at program start.
        f.Show()
        Return f
    End Function

    ' What a user does: pick the installation, type the code, leave the field.
    Private Shared Sub TeclearCodigo(f As Inicio, codigo As String)
        ' FindString returns the first item starting with "007", which is index 0 in the seeded
        ' list.
        f.cboInstalacion.SelectedIndex = f.cboInstalacion.FindString("007")
        f.txt_Codigo.Text = codigo
        ' OnLeave is protected, so it is called through reflection to raise Leave on the code box
        ' as if focus had moved away.
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txt_Codigo, {EventArgs.Empty})
    End Sub

    ' Clicks "Grabar Dedo"; the MsgBox it may open is closed from a timer on the same thread and its text returned.
    Private Shared Function Grabar(f As Inicio) As String
        Dim texto As String = Nothing
        ' A WinForms timer is used because the modal MsgBox runs its own message loop on this
        ' thread. Tick fires inside that loop while PerformClick is still blocked.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' ToArray copies OpenForms first, because closing a form while
                               ' enumerating the live collection would change it.
                               For Each d As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   ' A dialog is recognised by its private msgbox_text field.
                                   ' Forms without that field are left open.
                                   Dim campo = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   If campo IsNot Nothing Then
                                       texto = CStr(campo.GetValue(d))
                                       d.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        f.cmd_Grabar.PerformClick()
        ' If no dialog opened, texto stays Nothing, which is what the no-finger case asserts.
        t.Dispose()
        Return texto
    End Function

    Private Shared Function Consultar(sql As String) As String
        ' Sends the SQL through DevolverString on a new default client, with an empty password.
        Return New WebServiceEnvioUnico.WebService1SoapClient().DevolverString(sql, "")
    End Function

    <Fact>
    Public Sub Arranque_llena_las_instalaciones_y_abre_el_lector()
        Dim f = Abrir()
        Assert.Equal(New String() {"007 CENTRO DEPORTIVO NORTE", "008 CENTRO DEPORTIVO SUR"}, f.cboInstalacion.Items.Cast(Of String).ToArray())
        Assert.Equal("Device Open Success! - Auto Detect Device", f.labStatus.Text)
        Assert.False(f.cmd_Grabar.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub Codigo_de_abonado_muestra_su_nombre()
        Dim f = Abrir()
        For Each codigo In {"abc", "999"}
            TeclearCodigo(f, codigo)
            Assert.Equal("", f.txt_Nombre.Text)
            Assert.False(f.cmd_Grabar.Enabled)
        Next
        ' No installation picked yet: nothing is looked up
        f.cboInstalacion.SelectedIndex = -1
        ' With no installation selected, the same code that finds member 102 below leaves the name
        ' empty.
        f.txt_Codigo.Text = "102"
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txt_Codigo, {EventArgs.Empty})
        Assert.Equal("", f.txt_Nombre.Text)
        TeclearCodigo(f, "102")
        Assert.Equal("SOCIO102 CORRECTO", f.txt_Nombre.Text)
        Assert.True(f.cmd_Grabar.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub Grabar_dedo_guarda_las_dos_plantillas()
        Dim dedo = Path.Combine(GeSportApi.Raiz, "stubs/NBioBSP/dedo.bin")
        Dim bytes = File.ReadAllBytes(dedo)
        Dim hex = Function(b As IEnumerable(Of Byte)) String.Concat(b.Select(Function(x) x.ToString("X2")))
        Dim plantilla = Function(n As Integer) Consultar("SELECT PLANTILLA" & n & " FROM HUELLAS WHERE CODINSTALACION = 7 AND CODIGO = 107")
        ' The query returns "0" for member 107 before any enrolment, so the values checked at the
        ' end can only come from this test.
        Assert.Equal("0", plantilla(1))

        ' No finger on the scanner: the device's error, nothing saved.
        Environment.SetEnvironmentVariable(Finger, Nothing)
        Dim f = Abrir()
        TeclearCodigo(f, "107")
        Assert.Null(Grabar(f))
        ' The status holds the device's message, with its numeric code in brackets at the end.
        Assert.StartsWith("Enroll Function Failed! - Capture timeout", f.labStatus.Text)
        Assert.EndsWith("[515]", f.labStatus.Text)
        f.Close()
        Assert.Equal("0", plantilla(1))

        Environment.SetEnvironmentVariable(Finger, dedo)
        f = Abrir()
        TeclearCodigo(f, "107")
        Assert.Equal("Grabación correcta", Grabar(f))
        Assert.Equal("Enroll Function Success!", f.labStatus.Text)
        Assert.False(f.cmd_Grabar.Enabled)
        f.Close()

        ' The SOAP service does not answer: the user is told it was not saved
        f = Abrir()
        TeclearCodigo(f, "107")
        ' Replaces the private WebService field with a client that has the same binding but an
        ' unreachable endpoint. Enrolment still works and only the save fails.
        Dim campo = GetType(Inicio).GetField("WebService", BindingFlags.NonPublic Or BindingFlags.Instance)
        campo.SetValue(f, New WebServiceEnvioUnico.WebService1SoapClient(CType(campo.GetValue(f), WebServiceEnvioUnico.WebService1SoapClient).Endpoint.Binding,
                                                                        New ServiceModel.EndpointAddress("http://127.0.0.1:1/WebService1.asmx")))
        Assert.Equal("Error en la grabación en la base de datos", Grabar(f))
        f.Close()
        ' Cleared so later tests start without a finger.
        Environment.SetEnvironmentVariable(Finger, Nothing)
        ' The saved templates are the first 400 bytes of dedo.bin and the remainder, each as
        ' uppercase hex pairs. The failed save above left them as the successful run wrote them.
        Assert.Equal(hex(bytes.Take(400)), plantilla(1))
        Assert.Equal(hex(bytes.Skip(400)), plantilla(2))
    End Sub

    <Fact>
    Public Sub Cerrar_la_ventana_cierra_el_lector()
        Environment.SetEnvironmentVariable(Finger, Nothing)
        Dim f = Abrir()
        ' Reads the private m_NBioAPI field to call the reader API directly.
        Dim lector = CType(GetType(Inicio).GetField("m_NBioAPI", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), NITGEN.SDK.NBioBSP.NBioAPI)
        Dim h As NITGEN.SDK.NBioBSP.NBioAPI.Type.HFIR = Nothing
        ' While the form is open, enrolling with no finger returns &H203, which is 515, the code
        ' shown in brackets in the no-finger status. After Close, the same call returns &H105
        ' instead.
        Assert.Equal(&H203UI, lector.Enroll(h, h, Nothing))
        f.Close()
        Assert.Equal(&H105UI, lector.Enroll(h, h, Nothing))
    End Sub
End Class
