Imports System.Net.Mail
Imports System.Net

Module Mail
    ''' <summary>
    ''' Sends an HTML, UTF-8 message to one recipient through My.Settings.ServidorSMTP on port 25
    ''' without SSL. Every exception is swallowed and both objects are disposed in Finally, so the
    ''' error-reporting calls elsewhere never fail because mail could not be sent.
    ''' </summary>
    Public Sub EnvioMail(ByVal Destinatario As String, ByVal Asunto As String, ByVal Cuerpo As String)

        Dim mail As New MailMessage
        Dim smtp As New SmtpClient
        Try
            With mail
                .From = New MailAddress("no-reply@centro.example", "Control de Accesos", System.Text.Encoding.UTF8)
                ' An address that cannot be parsed throws here and ends in the empty catch, so
                ' nothing is sent.
                .To.Add(Destinatario)
                .SubjectEncoding = System.Text.Encoding.UTF8
                .Subject = Asunto
                .Body = Cuerpo
                .BodyEncoding = System.Text.Encoding.UTF8
                .IsBodyHtml = True
                .Priority = MailPriority.Normal
            End With

            With smtp
                .Credentials = New NetworkCredential("Correo remitente", "Contraseña del correo remitente")
                .Port = 25
                .Host = My.Settings.ServidorSMTP
                .EnableSsl = False
            End With
            smtp.Send(mail)
        Catch ex As Exception
        Finally
            mail.Dispose()
            smtp.Dispose()
        End Try
    End Sub

End Module
