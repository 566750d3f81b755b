''' <summary>
''' Hosts a linked-documents control, initialises the form on load, closes it when the control
''' reports a double click, and disposes it once closed.
''' </summary>
Public Class frmDocVinculados
    Private Sub frmDocVinculados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub frmDocVinculados_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    Private Sub CtlDocumentosVinculos_EventoDobleClick() Handles CtlDocumentosVinculos.EventoDobleClick
        Me.Close()
    End Sub
End Class
