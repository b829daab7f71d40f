Imports Mono.Data.Sqlite

''' <summary>Cards of the stand-in's seed (stubs/GeSportApi/seed.sql, installation 7) and the API's records.</summary>
Public Module Datos
    Public Const Socio As String = "000F42A6"          ' 007000102 valid
    Public Const Vip As String = "00895441"            ' 007999999
    Public Const RecibosDevueltos As String = "000F42A9" ' 007000105
    Public Const Bloqueado As String = "000F42AA"      ' 007000106
    Public Const DeBaja As String = "000F42A7"         ' 007000103
    Public Const Desconocida As String = "0098967F"
    Public Const EmailCentro As String = "norte@centro.example"

    ''' <summary>Whether the API recorded a passage (USOS: 1 entry, 0 exit) of that member code at installation 7.</summary>
    Public Function Grabado(s As Servidores, asistencia As Integer, codigo As Long) As Boolean
        Using cn As New SqliteConnection("Data Source=" & s.Db), cmd As SqliteCommand = cn.CreateCommand()
            cn.Open()
            cmd.CommandText = "SELECT COUNT(*) FROM USOS WHERE CODINSTALACION = 7 AND CODUSUARIO = @c AND ASISTENCIA = @a"
            cmd.Parameters.AddWithValue("@c", codigo)
            cmd.Parameters.AddWithValue("@a", asistencia)
            Return CLng(cmd.ExecuteScalar()) > 0
        End Using
    End Function
End Module
