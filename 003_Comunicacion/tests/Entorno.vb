Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Comunicacion
Imports Mono.Data.Sqlite
Imports Xunit.Abstractions
Imports Xunit.Sdk

''' <summary>
''' Starts GeSportApi and lector (the stand-ins, from the repo's stubs) and opens Inicio.Formulario as Inicio
''' does (ShowDialog), on its own UI thread; the tests play the readers through lector's input and read its output.
''' </summary>
Public Class Entorno
    Implements IDisposable

    ''' <summary>
    ''' Climbs five directory levels from the test binary's base directory; every program path in
    ''' Arrancar and the data file read by Plantilla are joined to this root.
    ''' </summary>
    Public Shared ReadOnly Raiz As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    ''' <summary>
    ''' The process id in the name keeps test runs in different processes on separate database
    ''' files; both child programs get this path through GESPORT_DB, and Consulta opens it directly.
    ''' </summary>
    Public ReadOnly Db As String = Path.Combine(Path.GetTempPath(), "comunicacion-tests-" & Process.GetCurrentProcess().Id & ".db")
    ''' <summary>
    ''' Passed to both child programs as GESPORT_MAIL_DIR; New creates it, B2 scans its files, and
    ''' Dispose deletes it with its contents.
    ''' </summary>
    Public ReadOnly Correos As String = Path.Combine(Path.GetTempPath(), "comunicacion-tests-mail-" & Process.GetCurrentProcess().Id)
    ''' <summary>
    ''' Every standard-output line from both child programs, in arrival order. The output callbacks
    ''' add to it on other threads, so each access takes a lock on it. A "mark" is a count from
    ''' Lineas, and the lines after it are the ones that arrived later.
    ''' </summary>
    Public ReadOnly Salida As New List(Of String)
    ''' <summary>
    ''' Order matters: index 0 is GeSportApi and index 1 is lector, the only one Enviar writes to.
    ''' </summary>
    Private ReadOnly Procesos As New List(Of Process)
    ''' <summary>
    ''' The grid rows as they were just before the last Enviar or Clic, so EsperarFila can tell new
    ''' rows from old ones.
    ''' </summary>
    Private Antes As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(Correos)
        Arrancar("stubs/GeSportApi/bin/Debug/net48/GeSportApi.exe", "")
        Arrancar("stubs/lector/bin/Debug/net48/lector.exe", String.Join(" ", Datos.IpsLector))
        ' The API and lector are each started and answer "listo" before the form opens. ShowDialog
        ' blocks until the window closes, so it runs on its own thread, and the constructor waits
        ' up to 60 s for Shown before any test touches the form.
        Dim listo As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 Dim f = Inicio.Formulario
                                 AddHandler f.Shown, Sub() listo.Set()
                                 f.ShowDialog()
                             End Sub)
        ' WinForms needs an STA thread; as a background thread, a dialog left open does not keep
        ' the test process alive.
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        If Not listo.WaitOne(60000) Then Throw New TimeoutException("form")
    End Sub

    Private Sub Arrancar(exe As String, args As String)
        ' The program path is quoted so that spaces in the root survive mono's argument parsing;
        ' stdin and stdout are redirected so the tests can drive lector and read both programs.
        Dim i As New ProcessStartInfo("mono", """" & Path.Combine(Raiz, exe) & """ " & args) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        i.EnvironmentVariables("GESPORT_DB") = Db
        i.EnvironmentVariables("GESPORT_MAIL_DIR") = Correos
        Dim p = Process.Start(i)
        Procesos.Add(p)
        ' Output is only read after BeginOutputReadLine, so every line from this process lands
        ' after this mark, and the "listo" search cannot miss it.
        Dim marca = Lineas()
        AddHandler p.OutputDataReceived, Sub(s, e)
                                             ' A Nothing Data marks the end of the stream and is
                                             ' not stored.
                                             If e.Data IsNot Nothing Then SyncLock Salida : Salida.Add(e.Data) : End SyncLock
                                         End Sub
        p.BeginOutputReadLine()
        If Not Esperar(marca, "listo", 60000) Then Throw New TimeoutException(exe)
    End Sub

    Public Function Lineas() As Integer
        SyncLock Salida : Return Salida.Count : End SyncLock
    End Function

    ''' <summary>Waits for a line after mark that starts with inicio; returns whether it came.</summary>
    Public Function Esperar(marca As Integer, inicio As String, Optional ms As Integer = 8000) As Boolean
        Dim fin = DateTime.Now.AddMilliseconds(ms)
        Do
            If Desde(marca).Any(Function(l) l.StartsWith(inicio)) Then Return True
            Thread.Sleep(50)
        Loop While DateTime.Now < fin
        Return False
    End Function

    Public Function Desde(marca As Integer) As List(Of String)
        ' Returns a copy taken under the lock, so callers can enumerate it while output keeps
        ' arriving.
        SyncLock Salida : Return Salida.Skip(marca).ToList() : End SyncLock
    End Function

    ''' <summary>Sends "ip command" to lector and returns the output mark taken before it.</summary>
    Public Function Enviar(ip As String, comando As String) As Integer
        ' The row snapshot and the mark are both taken before the write, so neither the reply nor
        ' the rows it adds can be missed.
        Antes = Filas()
        Dim marca = Lineas()
        Procesos(1).StandardInput.WriteLine(ip & " " & comando)
        Procesos(1).StandardInput.Flush()
        Return marca
    End Function

    Public Function Ui(Of T)(f As Func(Of T)) As T
        ' Invoke runs f on the form's UI thread and blocks until it returns. Every control access
        ' must go through here, including the calls Filas and Clic make.
        Return CType(Inicio.Formulario.Invoke(f), T)
    End Function

    Public Function Control(nombre As String) As Control
        ' Searches nested containers. An unknown name gives an empty array, and indexing it throws
        ' IndexOutOfRangeException.
        Return Inicio.Formulario.Controls.Find(nombre, True)(0)
    End Function

    Public Sub Clic(nombre As String)
        Antes = Filas()
        Ui(Function()
               ' PerformClick runs the handler on the UI thread before Invoke returns; the 0 only
               ' satisfies Ui's Func.
               CType(Control(nombre), Button).PerformClick()
               Return 0
           End Function)
    End Sub

    ''' <summary>Grid rows as "CODIGO|MENSAJE|LECTOR|INSTALACION".</summary>
    Public Function Filas() As List(Of String)
        ' The placeholder new row is left out, and so is column 2.
        Return Ui(Function() CType(Control("Grid_Accesos"), DataGridView).Rows.Cast(Of DataGridViewRow)().
                      Where(Function(r) Not r.IsNewRow).
                      Select(Function(r) CStr(r.Cells(0).Value & "|" & r.Cells(1).Value & "|" & r.Cells(3).Value & "|" & r.Cells(4).Value)).ToList())
    End Function

    ''' <summary>Waits for the row among those added since the last Enviar or Clic (the grid empties itself after 21).</summary>
    Public Function EsperarFila(fila As String, Optional ms As Integer = 8000) As Boolean
        Dim fin = DateTime.Now.AddMilliseconds(ms)
        Do
            Dim f = Filas()
            ' The new rows are searched only if the grid still begins with the snapshot. For
            ' example, with 3 rows in Antes and 4 in the grid, only the 4th is checked, so an
            ' earlier identical row cannot satisfy the wait. After the grid has emptied itself,
            ' the whole grid is searched.
            If If(f.Take(Antes.Count).SequenceEqual(Antes), f.Skip(Antes.Count), f).Contains(fila) Then Return True
            Thread.Sleep(50)
        Loop While DateTime.Now < fin
        Return False
    End Function

    Public Function Lector(nombre As String) As AccessReader
        ' Reads a private field of the shared form by reflection, outside the UI thread. When the
        ' field is Nothing, the result is Nothing, which is what Z_ checks.
        Return GetType(ComunicacionBiomax).GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Inicio.Formulario)
    End Function

    ''' <summary>Changes one of the program's settings in memory (My.Settings).</summary>
    Public Shared Sub Ajuste(nombre As String, valor As Object)
        ' Reaches the generated My.MySettings.Default by reflection and sets the value through its
        ' indexer. Save is never called, so only the running program sees the change; the tests
        ' put their values back in Finally blocks.
        Dim s = CType(GetType(Inicio).Assembly.GetType("Comunicacion.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        s(nombre) = valor
    End Sub

    Public Function Consulta(sql As String, ParamArray valores() As Object) As Object
        ' Opens a new connection on each call. The values bind to @p0, @p1… in order, and
        ' ExecuteScalar returns the first column of the first row, which the ALTER statements
        ' ignore.
        Using c As New SqliteConnection("Data Source=" & Db)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In Procesos
            Try
                ' Kill throws if the process has already exited; that is ignored so every process
                ' still gets killed.
                p.Kill()
            Catch
            End Try
        Next
        ' Gives the killed processes time to exit before the files they were given are deleted.
        Thread.Sleep(500)
        File.Delete(Db)
        Directory.Delete(Correos, True)
    End Sub
End Class

''' <summary>
''' An xUnit collection fixture: one Entorno is built before the first test in "Lectores" and
''' disposed after the last, so every test shares the same programs, form and database.
''' </summary>
<CollectionDefinition("Lectores")>
Public Class Lectores
    Implements ICollectionFixture(Of Entorno)
End Class

''' <summary>Runs a class's tests in name order (the form is shared; the last tests close it).</summary>
Public Class PorNombre
    Implements ITestCaseOrderer
    Public Function OrderTestCases(Of T As ITestCase)(casos As IEnumerable(Of T)) As IEnumerable(Of T) Implements ITestCaseOrderer.OrderTestCases
        ' Sorting by method name gives the sequence A1…A9, B1, B2, R1…R3, Y_, Z_. Later tests rely
        ' on earlier ones: R3 takes member 101 out after A6 let it in, and Z_ closes the form.
        Return casos.OrderBy(Function(c) c.TestMethod.Method.Name).ToList()
    End Function
End Class
