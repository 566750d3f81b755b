Imports System.Media

' Mensajes al usuario (el cuadro suena por su icono) y avisos sonoros.
Public Class clsMsgBoxVoz

    ' VkOpcion pide Sí/No; Aceptar pide Aceptar/Cancelar; si no, solo Aceptar.
    ' Titulo y sPregunta se añaden al mensaje en líneas aparte.
    Public Function Show(ByVal Mensaje As String, Optional ByVal Aceptar As Boolean = False, Optional ByVal VkOpcion As Boolean = False,
                         Optional ByVal MonoAceptar As Boolean = False, Optional ByVal Titulo As String = "",
                         Optional ByVal sPregunta As String = "") As MsgBoxResult
        Dim sTexto As String = Mensaje
        For Each s As String In {Titulo, sPregunta}
            If s <> "" Then sTexto &= vbCrLf & vbCrLf & s
        Next
        Dim botones As MessageBoxButtons = MessageBoxButtons.OK
        If VkOpcion AndAlso Not MonoAceptar Then
            botones = MessageBoxButtons.YesNo
        ElseIf Aceptar AndAlso Not MonoAceptar Then
            botones = MessageBoxButtons.OKCancel
        End If
        Return CType(MessageBox.Show(sTexto, clsFunciones.NombreEmpresa, botones,
                                     If(botones = MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxIcon.Question)), MsgBoxResult)
    End Function

    ' Aviso que no detiene el proceso: una ventana de alerta sobre el formulario activo.
    Public Sub Alerta(ByVal sTexto As String, Optional ByVal frm As Form = Nothing)
        Sonido(SystemSounds.Exclamation, sTexto, frm)
    End Sub

    Public Sub AlertaSonoraOK(Optional ByVal sTexto As String = "")
        Sonido(SystemSounds.Asterisk, sTexto)
    End Sub

    Public Sub AlertaSonoraError(Optional ByVal sTexto As String = "")
        Sonido(SystemSounds.Hand, sTexto)
    End Sub

    Public Sub AlertaSonoraTraspaso(Optional ByVal sTexto As String = "")
        Sonido(SystemSounds.Exclamation, sTexto)
    End Sub

    Public Sub AlertaSonoraEnvioSat(Optional ByVal sTexto As String = "")
        Sonido(SystemSounds.Beep, sTexto)
    End Sub

    Private Sub Sonido(ByVal sonido As SystemSound, ByVal sTexto As String, Optional ByVal frm As Form = Nothing)
        sonido.Play()
        If String.IsNullOrEmpty(sTexto) Then Exit Sub
        Dim alerta As New DevExpress.XtraBars.Alerter.AlertControl
        alerta.Show(If(frm, If(Form.ActiveForm, frmPrin)), clsFunciones.NombreEmpresa, sTexto)
    End Sub

End Class
