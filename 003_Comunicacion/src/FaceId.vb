Imports Splash
''' <summary>
''' Talks to one reader through a Splash.FaceId connection to the given IP on port 9922, sending
''' text commands with Execute.
''' </summary>
Public Class FaceId

    ''' <summary>
    ''' Face_id_Error is overwritten with the result code of each Execute call.
    ''' </summary>
    Dim Face_id As Splash.FaceId, Face_id_Error As Splash.FaceId_ErrorCode, ip As String, CodInstalacion As Integer

    Public Sub New(ip_lector As String, Instalacion As Integer)
        ip = ip_lector
        CodInstalacion = Instalacion
        Face_id = New Splash.FaceId(ip, 9922)

        ' The constructor runs its steps in order for employee code 2: it fetches and parses the
        ' record (GrabarFaceId), sends a delete command, and then calls CargarFaceId.
        GrabarFaceId(2)
        EliminarFaceId(2)
        CargarFaceId(2)
    End Sub


    Private Function DescargarFaceId(Codigo As Long) As String
        Dim Cadena As String
        Dim Respuesta As String = ""
        ' For example, Codigo 2 builds GetEmployee(id="2"), with ControlChars.Quote wrapping the
        ' id in double quotes.
        Cadena = "GetEmployee(id=" & ControlChars.Quote & Codigo & ControlChars.Quote & ")"
        ' 65001 is the Windows code page identifier for UTF-8.
        Face_id_Error = Face_id.Execute(Cadena, Respuesta, 65001)

        ' Respuesta starts empty, so the empty string comes back if Execute leaves it unchanged.
        Return Respuesta
    End Function


    Private Sub CargarFaceId(Codigo As Long)

    End Sub

    Private Function EnviarFaceId(FaceId As String) As Boolean

        Dim Cadena As String

    End Function
    ''' <summary>
    ''' Fetches one employee record, splits it into fields, takes fields 3 to 8 and 10, and scans
    ''' field 11 for the sn, photo and face_data values. The results are kept only in locals.
    ''' </summary>
    Private Sub GrabarFaceId(Codigo As Long)
        Dim Datos As String, Cadena() As String, sn As String, name As String, status As String, bemail As String, bcell As String, Admin As String, pin2 As String
        Dim sepFaceID() As String, i As Byte, DataSn As String, Photo As String
        Datos = DescargarFaceId(Codigo)
        Cadena = DividirCampos(Datos)
        ' A reply with fewer than 12 fields has no index 11, so the method stops here.
        If Cadena.Length < 12 Then Exit Sub

        sn = Cadena(3)
        name = Cadena(4)
        status = Cadena(5)
        bemail = Cadena(6)
        bcell = Cadena(7)
        Admin = Cadena(8)
        pin2 = Cadena(10)
        ' Splitting on quotes alternates key text with quoted values. For example, sn="123" gives
        ' "sn=", "123", "", so each value sits at the index after its key.
        sepFaceID = Cadena(11).Split(ControlChars.Quote)
        i = 0
        DataSn = ""
        Photo = ""
        For j As Integer = 0 To sepFaceID.Count - 1
            Dim code As String = sepFaceID(j)

            Select Case code
                Case "sn="
                    ' Advancing j here, plus the loop's own step, skips past the value just
                    ' consumed.
                    j += 1
                    DataSn = "sn=" & ControlChars.Quote & sepFaceID(j) & ControlChars.Quote
                ' The photo and face_data keys only match when preceded by CRLF, meaning they
                ' start new lines inside field 11.
                Case vbCrLf & "photo="

                    j += 1
                    ' Unlike DataSn, Photo stores its value without surrounding quotes.
                    Photo = vbCrLf & "photo=" & sepFaceID(j)
                Case vbCrLf & "face_data="
                    ' The face_data value is skipped and not stored.
                    j += 1
            End Select
        Next


    End Sub
    Private Sub EliminarFaceId(Codigo As Long)

        Dim Cadena As String, Respuesta As String = ""

        ' Same quoting as the fetch, for example DeleteEmployee(id="2").
        Cadena = "DeleteEmployee(id=" & ControlChars.Quote & Codigo & ControlChars.Quote & ")"

        Face_id_Error = Face_id.Execute(Cadena, Respuesta, 65001)
        If Not Respuesta = "" Then
        End If
    End Sub


    ''' <summary>
    ''' Splits on spaces that are outside double quotes and keeps the quote characters in the field
    ''' text. For example, a b="c d" gives "a" and b="c d". Consecutive spaces produce empty fields,
    ''' and empty input returns one empty field.
    ''' </summary>
    Private Function DividirCampos(Datos As String) As String()
        Dim Campos As New System.Collections.Generic.List(Of String), Actual As New System.Text.StringBuilder, EnComillas As Boolean = False
        For Each c As Char In Datos
            ' The quote flag toggles before the space test, and the quote itself is still
            ' appended.
            If c = ControlChars.Quote Then EnComillas = Not EnComillas
            If c = " "c AndAlso Not EnComillas Then
                Campos.Add(Actual.ToString())
                Actual.Clear()
            Else
                Actual.Append(c)
            End If
        Next
        ' The last field has no trailing space, so it is added after the loop.
        Campos.Add(Actual.ToString())
        Return Campos.ToArray()
    End Function

    Private Sub ComunicacionFaceId()

    End Sub
End Class
