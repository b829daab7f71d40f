Imports System.Net.Mail

Module Mail

    Sub EnvioMail(Destinatario As String, Asunto As String, Cuerpo As String)
        Dim Correo As New MailMessage

        'Servidor Smtp
        Dim smtp As New SmtpClient()
        Try
            'Direcciòn de quien envía el mail
            Correo.From = New MailAddress("no-reply@centro.example", "Control de Accesos", System.Text.Encoding.UTF8)
            'Direcciòn de a quien va dirigido el mail
            Correo.To.Add(Destinatario)
            'Codificaciòn del asunto
            Correo.SubjectEncoding = System.Text.Encoding.UTF8
            'Asunto
            Correo.Subject = Asunto
            'Cuerpo
            Correo.Body = Cuerpo

            'CodificaciòN del Cuerpo
            Correo.BodyEncoding = System.Text.Encoding.UTF8

            'Se aceptan cuerpos del mensaje en HTML
            Correo.IsBodyHtml = True
            'Prioridad del mensaje
            Correo.Priority = MailPriority.Normal


            'Credenciales 
            smtp.Credentials = New System.Net.NetworkCredential("Correo remitente", "Contraseña del correo remitente") 'Suele ser la misma direcciòn de quien envía

            'Puerto
            smtp.Port = 25
            'Servidor Smtp, consúltalo con tu proveedor de correo
            smtp.Host = My.Settings.ServidorSMTP

            'Habilita la protecciòn SSL
            smtp.EnableSsl = False

            'Se envía el mensaje
            smtp.Send(Correo)

        Catch ex As Exception
        Finally
            Correo.Dispose()
            smtp.Dispose()
        End Try
    End Sub
End Module
