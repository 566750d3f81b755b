''' <summary>
''' Closes itself when the embedded import control raises ClickCerrar, and runs the shared form
''' initialisation on load.
''' </summary>
Public Class frmImportarCRM_II
    Private Sub CtlImportarExelCRM1_ClickCerrar() Handles CtlImportarExelCRM1.ClickCerrar
        Me.Close()
    End Sub

    Private Sub frmImportarCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub
End Class
