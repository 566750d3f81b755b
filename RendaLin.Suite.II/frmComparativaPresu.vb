''' <summary>
''' Lists customer budgets in a searchable lookup when the form loads, and on the button click opens
''' the chosen budget number in a budgets form inside the main window, with a wait indicator shown
''' meanwhile.
''' </summary>
Public Class frmComparativaPresu
    Private Sub frmComparativaPresu_Load(sender As Object, e As EventArgs) Handles Me.Load
        CargarPresupuestos()
    End Sub

    Private Sub CargarPresupuestos()
        ' DISTINCT applies to all seven columns, and the descending sort is on the budget number
        ' column's text.
        Dim strsql As String = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PreClientes ORDER BY strNumPresupuesto DESC"
        Call objSlueGrid.CargarDocSlue(sluePresupuestosView1, sluePresupuesto1, strsql, "strNumPresupuesto", "Presupuesto", "numCdCliente", "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
        sluePresupuestosView1.OptionsView.ShowFooter = False
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AbrirFrmEspere()

        Dim strCodigoPre As String

        ' The wait indicator must be closed on this early exit too, or it stays open when nothing
        ' is selected.
        If sluePresupuesto1.Text = "" Then
            CerrarFrmEspere()
            Exit Sub
        End If

        strCodigoPre = sluePresupuesto1.Text

        ' The number goes through this shared field rather than to the new form directly, and is
        ' set before CargarDocumento runs below.
        Funciones.clsFunciones.sItemBuscarKeyDown = strCodigoPre

        Dim frmPre As New frmPresupuestosClientes()

        frmPre.Text = "Presupuesto Nº " & strCodigoPre
        frmPre.MdiParent = frmPrincipal
        frmPre.Show()

        frmPre.CargarDocumento()
        frmPre.Focus()

        CerrarFrmEspere()
    End Sub
End Class
