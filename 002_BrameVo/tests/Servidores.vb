Imports System.Diagnostics
Imports System.IO
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the stand-ins the program talks to (GeSportApi: REST API + SMTP; lector: the turnstile controller),
''' from the repository's build output, waits for their "listo" and kills them at the end.
''' Puts GeSport.ini where the program looks for it (beside the running executable) while the tests run.
''' </summary>
Public Class Servidores
    Implements IDisposable

    Public ReadOnly Raiz As String
    Public ReadOnly MailDir As String = Path.Combine(Path.GetTempPath(), "bramevo-tests-mail")
    Public ReadOnly Db As String = Path.Combine(Path.GetTempPath(), "bramevo-tests.db")
    Public ReadOnly Api As Process
    Public ReadOnly Lector As Process
    Private ReadOnly Lineas As New List(Of String)
    Private ReadOnly IniPrograma As String = Path.Combine(Application.StartupPath, "GeSport.ini")
    Private ReadOnly IniPuesto As Boolean

    Public Sub New()
        Raiz = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(Raiz, "stubs"))
            Raiz = Path.GetDirectoryName(Raiz.TrimEnd("/"c, "\"c))
        End While
        If Directory.Exists(MailDir) Then Directory.Delete(MailDir, True)
        Directory.CreateDirectory(MailDir)
        Api = Iniciar("stubs/GeSportApi/bin/Debug/net48/GeSportApi.exe", Nothing)
        Lector = Iniciar("stubs/lector/bin/Debug/net48/lector.exe", Lineas)
        If Not File.Exists(IniPrograma) Then
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GeSport.ini"), IniPrograma)
            IniPuesto = True
        End If
    End Sub

    Private Function Iniciar(exe As String, salida As List(Of String)) As Process
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(Raiz, exe) & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardInput = True, .RedirectStandardError = True}
        psi.EnvironmentVariables("GESPORT_MAIL_DIR") = MailDir
        psi.EnvironmentVariables("GESPORT_DB") = Db
        Dim listo As New ManualResetEventSlim()
        Dim p As Process = Process.Start(psi)
        AddHandler p.OutputDataReceived,
            Sub(s, e)
                If e.Data Is Nothing Then Return
                If e.Data = "listo" Then listo.Set()
                If salida IsNot Nothing Then SyncLock salida : salida.Add(e.Data) : End SyncLock
            End Sub
        p.BeginOutputReadLine()
        p.BeginErrorReadLine()
        p.StandardInput.AutoFlush = True
        Assert.True(listo.Wait(30000), exe & " did not say listo")
        Return p
    End Function

    ''' <summary>What lector printed so far (each line "ip line").</summary>
    Public Function Salida() As List(Of String)
        SyncLock Lineas
            Return New List(Of String)(Lineas)
        End SyncLock
    End Function

    ''' <summary>Types a line into lector: "ip COMMAND ...".</summary>
    Public Sub Enviar(linea As String)
        Lector.StandardInput.WriteLine(linea)
    End Sub

    ''' <summary>Pumps the form's messages (its timers) until cond holds or the time is up.</summary>
    Public Shared Function Esperar(cond As Func(Of Boolean), Optional segundos As Integer = 15) As Boolean
        Dim fin As DateTime = DateTime.Now.AddSeconds(segundos)
        While DateTime.Now < fin
            If cond() Then Return True
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return cond()
    End Function

    Public Function Mails() As String()
        Return Directory.GetFiles(MailDir).Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In {Api, Lector}
            Try
                If Not p.HasExited Then p.Kill()
            Catch
            End Try
        Next
        If IniPuesto Then File.Delete(IniPrograma)
    End Sub
End Class

<CollectionDefinition("servidores")>
Public Class ColeccionServidores
    Implements ICollectionFixture(Of Servidores)
End Class
