' Test form whose three buttons drive the `Webservice` module. One sends a single access record.
' One walks installation codes 100 to 199 and sends each member's photo. One exports, for each
' installation, the remote client list as JSON to a fixed temp file and then scans that file for
' mail and member-code pairs. Export and scan share the same file path, so for each installation
' the file must be generated before it is processed.
Imports System.IO
Public Class Prueba
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim token As String = Webservice.ObtenerToken(1)
        ' With `Entrada` True the time is sent as the entry time. The box shows the raw response,
        ' or "Error" if the call failed.
        MsgBox(Webservice.EnviarAcceso(token, "001062839", "2018-11-05 17:40:00", True), MsgBoxStyle.OkCancel)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Consulta As String
        Dim mifoto As DataTable
        Dim CodInstalacion As Integer = 100
        While CodInstalacion < 200
            ' Photos are returned base64-encoded together with the remote login. Only members
            ' whose fee period covers today are included: FECALTA on or before today, and FECBAJA
            ' empty or after today.
            Consulta = "SELECT A.CODINSTALACION,A.CODIGO, base64encode(FOTO) FOTO,LOGIN_PELTETEC FROM ABONADOSFOTOS A
                    INNER JOIN  USUARIO_MYVITALE M ON (A.CODINSTALACION=M.CODINSTALACION AND A.CODIGO=M.CODIGO)
                    WHERE  
                         A.CODINSTALACION = " & CodInstalacion & " AND
                        (A.CODINSTALACION,A.CODIGO) IN (SELECT CODINSTALACION,CODIGO FROM MOVTOSCUOTAS1 WHERE FECALTA <= TRUNC(SYSDATE) AND (FECBAJA IS NULL OR FECBAJA > TRUNC(SYSDATE))) "


            Consulta = "UPDATE ABONADOSFOTOS SET ENVIADO='1' WHERE A.enviado is null or a.enviado='0'"
            For f = 0 To mifoto.Rows.Count - 1
                ' A token is requested for every row, using that row's own installation. The login
                ' is lower-cased because it becomes part of the request URL.
                EnviarImagen(LCase(mifoto.Rows(f)("LOGIN_PELTETEC").ToString()), Webservice.ObtenerToken(CInt(mifoto.Rows(f)("CODINSTALACION").ToString())), mifoto.Rows(f)("FOTO").ToString())
            Next

            CodInstalacion += 1
        End While

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Sacamos todas las instalaciones 
        Dim tabla As DataTable
        ' Column 0 of each row is an installation code. Generation comes before processing because
        ' each generation overwrites the shared file.
        For i As Integer = 0 To tabla.Rows.Count - 1
            GenerarFichero(CInt(tabla.Rows(i)(0)))
            ProcesarFichero(CInt(tabla.Rows(i)(0)))
        Next
        MsgBox("ok", MsgBoxStyle.OkCancel)
    End Sub
    'Generamos un fichero por cada ejecución y lo dejamos en la ruta c:\temp\expPeltetec1.txt

    Private Sub GenerarFichero(Codinstalacion As Integer)
        'Paso 1. Obtener token de conexión
        Dim token As String = Webservice.ObtenerToken(Codinstalacion)
        Dim json As String = Webservice.ObtenerJsonClientes(token)
        ' A line break after every comma puts about one JSON property per line, which the
        ' fixed-position `Mid` checks in `ProcesarFichero` rely on.
        json = Replace(json, ",", "," & vbCrLf)

        ' Opening with this constructor overwrites the file, so only the latest installation's
        ' export survives.
        Dim sw As New IO.StreamWriter("c:\temp\expPeltetec1.txt")
        sw.WriteLine(json)
        sw.Close()

    End Sub

    'Recibe el código de la instalación 
    Private Sub ProcesarFichero(CodInstalacion As Integer)
        'Vamos a leer el fichero linea a linea 
        Dim sr As New IO.StreamReader("c:\temp\expPeltetec1.txt")
        Dim Linea As String
        Dim mail As String = ""
        Dim login As String = ""
        'sacamos el mail y el codigo 
        While sr.EndOfStream = False
            Linea = sr.ReadLine
            If Mid(Linea, 3, 4) = "mail" Then
                mail = Mid(Linea, 10, Len(Linea) - 11)
                While sr.EndOfStream = False
                    Linea = sr.ReadLine
                    ' For `"codigo_socio":"123",` (21 characters), the name fills characters 2-13
                    ' and the value starts at 17 with length 21-18=3, giving "123".
                    If Mid(Linea, 2, 12) = "codigo_socio" Then
                        login = Mid(Linea, 17, Len(Linea) - 18)
                        Exit While
                    End If
                End While
                'Ponemos login = 00000000 si no hay codigo de socio
                If String.IsNullOrEmpty(login) Or String.IsNullOrEmpty(Mid(login, 4, 6)) Then
                    login = "00000000"
                End If


            End If
        End While


        sr.Close()
    End Sub
End Class
