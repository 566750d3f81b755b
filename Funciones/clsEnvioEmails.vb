' Sends one SMTP mail with the connected user's account settings. Files queued by AdjuntarArchivo
' wait in a list until the next EnvioEmails call. That call copies the list and empties it before
' building the message, so each queued file goes with only one send attempt, even if it fails.
Imports System.Net
Imports System.Net.Mail

' Envío de correo con la cuenta del usuario conectado (servidor, puerto, SSL, cuenta y contraseña de su configuración).
Public Class clsEnvioEmails

    Private lstAdjuntos As New List(Of String)

    ' El archivo va adjunto en el siguiente envío.
    Public Sub AdjuntarArchivo(ByVal sRuta As String)
        lstAdjuntos.Add(sRuta)
    End Sub

    ' sPara (y sCopia) admite varias direcciones separadas por ";" o ",". Devuelve False si no se pudo enviar.
    Public Function EnvioEmails(ByVal sPara As String, ByVal sAsunto As String, ByVal sCuerpo As String, Optional ByVal sCopia As Object = Nothing,
                                Optional ByVal sAdjunto As Object = Nothing, Optional ByVal bHtml As Boolean = False,
                                Optional ByVal bAcuseRecibo As Boolean = False) As Boolean
        ' Copying then clearing first means a failed or refused send still drops the queued files.
        Dim adjuntos As New List(Of String)(lstAdjuntos)
        lstAdjuntos.Clear()
        If objFun.QuitarNulo(sAdjunto) <> "" Then adjuntos.Add(sAdjunto)
        Dim cfg As Configuraciones.ConfiUsuarios = objConfig.struConfiUsuarios
        Try
            ' A port of zero or less falls back to 25.
            Using msg As New MailMessage With {.From = New MailAddress(cfg.sCuentaEmailUsuario), .Subject = sAsunto, .Body = sCuerpo, .IsBodyHtml = bHtml},
                  smtp As New SmtpClient(cfg.sSMTP, If(cfg.nPuerto > 0, cfg.nPuerto, 25)) With {.EnableSsl = cfg.bSSL}
                Direcciones(sPara, msg.To)
                Direcciones(objFun.QuitarNulo(sCopia), msg.CC)
                ' With no usable To address nothing is sent.
                If msg.To.Count = 0 Then Return False
                If bAcuseRecibo Then msg.Headers.Add("Disposition-Notification-To", cfg.sCuentaEmailUsuario)
                For Each sRuta As String In adjuntos
                    msg.Attachments.Add(New Attachment(sRuta))
                Next
                ' Without a password no credentials are set.
                If cfg.sContraseña <> "" Then smtp.Credentials = New NetworkCredential(cfg.sCuentaEmailUsuario, cfg.sContraseña)
                smtp.Send(msg)
            End Using
            Return True
        Catch ex As Exception
            ' Bad addresses, missing attachment files and server errors all end here as False.
            Return False
        End Try
    End Function

    Private Sub Direcciones(ByVal sLista As String, ByVal destino As MailAddressCollection)
        For Each s As String In objFun.QuitarNulo(sLista).Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
            If s.Trim <> "" Then destino.Add(s.Trim)
        Next
    End Sub

End Class
