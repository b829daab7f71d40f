' Reads a comma-delimited movements file of four-field records (time, installation code, code and
' an integer), sends each record to `insertar_movimientosOffline` depending on the state of a
' DataTable with max entry and exit times, and shrinks the file as records are handled. The file
' is read twice. One pass keeps the raw lines for rewriting, and one pass parses them with the
' legacy `Input` reader. After every record the file is rewritten without the lines handled so
' far, and it is deleted at the end. Read or processing errors go to
' `Comunicacion.controlErrores`.
Imports System.IO

Public Class Movimientos
    ''' <summary>
    ''' Connection string handed in by the constructor.
    ''' </summary>
    Private cadConexion As String
    Public Sub New(ByVal Value As String)
        cadConexion = Value
    End Sub

    Public Sub ModificarTablaMovimientos()
        Dim Path As String = Comunicacion.RutaCSV + "FicMovimientos.txt"
        If My.Computer.FileSystem.FileExists(Path) = True Then
            Dim Consulta As String = ""
            Dim cont As Integer = 0
            Dim filenum As Integer = FreeFile()

            ' The arrays are sized from the physical line count, so parsed index `cont` lines up
            ' with `lines(f)` only when each line holds exactly one four-field record.
            Dim lines As String() = IO.File.ReadAllLines(Path)
            Dim arrayTam As Integer
            arrayTam = lines.Length
            Dim Horas(0 To arrayTam - 1) As String
            Dim CodigoInstalacion(0 To arrayTam - 1) As String
            Dim Codigos(0 To arrayTam - 1) As String
            Dim InstalacionAbonados(0 To arrayTam - 1) As Integer

            ' `Input` reads one comma-delimited field per call, so the four calls below consume
            ' one record in file order.
            FileOpen(filenum, Path, OpenMode.Input)
            Try
                While Not EOF(filenum)

                    Input(filenum, Horas(cont))

                    Input(filenum, CodigoInstalacion(cont))

                    Input(filenum, Codigos(cont))

                    ' The fourth field is parsed as Integer, so a non-numeric value raises an
                    ' exception here and the method leaves through the Catch.
                    Input(filenum, InstalacionAbonados(cont))

                    cont = cont + 1
                End While
            Catch ex As Exception
                ' On a read failure the method returns after `Finally` closes the file, so the
                ' file is left untouched and every record is retried on the next call.
                Comunicacion.controlErrores(Err)
                Exit Sub
            Finally
                FileClose(filenum)
            End Try
            Dim dt As New DataTable
            Try
                For f As Integer = 0 To arrayTam - 1
                    Consulta = "SELECT MAX(HORAENTRADA),MAX(HORASALIDA), HORASALIDA FROM MOVIMIENTOS WHERE CODINSTALACION=" & CodigoInstalacion(f) & " AND CODIGO=" & Codigos(f) & " GROUP BY HORASALIDA"
                    ' No rows means no prior movement, so the record is inserted. An entry time
                    ' with no exit time means an open entry, so nothing is inserted, but the line
                    ' is still dropped from the file below.
                    If dt.Rows.Count = 0 Then
                        insertar_movimientosOffline(CodigoInstalacion(f), Codigos(f), Horas(f), InstalacionAbonados(f))
                    ElseIf Not IsDBNull(dt.Rows(0)("MAX(HORAENTRADA)")) And IsDBNull(dt.Rows(0)("MAX(HORASALIDA)")) Then
                        'Hay una entrada sin salida
                    Else
                        insertar_movimientosOffline(CodigoInstalacion(f), Codigos(f), Horas(f), InstalacionAbonados(f))
                    End If
                    Using writer As StreamWriter = New StreamWriter(Path)
                        lines(f) = Nothing
                        For Each line As String In lines
                            If (line <> Nothing) Then
                                writer.Write(line)
                                writer.Write(Environment.NewLine)
                            End If
                        Next
                    End Using
                Next

                ' Reached only when every record was handled without an exception.
                My.Computer.FileSystem.DeleteFile(Path)
            Catch ex As Exception
                Comunicacion.controlErrores(Err)
#If DEBUG Then
                Stop
#End If
            End Try


        End If
    End Sub

    ''' <summary>
    ''' `InstalacionAbonados` arrives as an Integer from the caller and is converted implicitly to
    ''' this String parameter.
    ''' </summary>
    Private Sub insertar_movimientosOffline(codigoInstalacion As String, codigo As String, horaLectura As String, InstalacionAbonados As String)
    End Sub

End Class
