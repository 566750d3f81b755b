' Hojas de ruta: asignación de operarios a los eventos de la semana en curso con el control de
' asignación, como desde la ficha del evento pero sin evento elegido.
Public Class frmAsignarOperariosEvento

    Private Sub frmAsignarOperariosEvento_Load(sender As Object, e As EventArgs) Handles Me.Load
        CtlAsignarOperarios1.Inicializar(False)
    End Sub

    Private Sub CtlAsignarOperarios1_ClickSalir() Handles CtlAsignarOperarios1.ClickSalir
        Close()
    End Sub
End Class
