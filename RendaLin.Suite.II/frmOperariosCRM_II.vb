''' <summary>
''' On load, fills the embedded operator control with unpaid expense lines that have an operator
''' assigned, leaving out 'Gastos Interno', and labels the view accordingly.
''' </summary>
Public Class frmOperariosCRM_II
    Private Sub frmOperariosCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        CtlOperariosCRM1.EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.bolPagado=0 AND CRM_GastosEvento.numCdOperario<>0 ", 1)
        CtlOperariosCRM1.lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS PENDIENTES DE PAGO"
    End Sub
End Class
