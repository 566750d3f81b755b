' Fusionar presupuestos de un cliente: las líneas (y sus reservas de disponibilidad) de los
' presupuestos marcados pasan al primero marcado, los demás se eliminan y se recalculan los totales.
Public Class frmFusionarPresuCli
    ''' <summary>
    ''' Holds the chosen customer's budgets plus the bolSelected column. It is Nothing until a
    ''' customer is picked.
    ''' </summary>
    Private dtPresu As DataTable

    Private Sub frmFusionarPresuCli_Load(sender As Object, e As EventArgs) Handles Me.Load
        slueCliente.Properties.DataSource = TablaPar("SELECT numCdCliente, strNombre FROM Clientes ORDER BY strNombre")
        slueCliente.Properties.ValueMember = "numCdCliente"
        slueCliente.Properties.DisplayMember = "strNombre"
    End Sub

    Private Sub slueCliente_EditValueChanged(sender As Object, e As EventArgs) Handles slueCliente.EditValueChanged
        ' The query has no bolSelected column, so the column that btnFusionar_Click filters on
        ' comes from ConMarca.
        dtPresu = ConMarca(TablaPar("SELECT strNumPresupuesto, fecFecha, strObserva, strEstado, numTotalPresupuesto FROM PreClientes WHERE numCdCliente=@p0 ORDER BY fecFecha, strNumPresupuesto",
                           objFunciones.QuitarNuloN(slueCliente.EditValue)), False)
        GridPresupuestos.DataSource = dtPresu
    End Sub

    Private Sub btnFusionar_Click(sender As Object, e As EventArgs) Handles btnFusionar.Click
        If dtPresu Is Nothing Then Exit Sub
        ' The pending tick in the grid editor is saved into dtPresu first; otherwise the last box
        ' checked would be missing from the Select.
        GridPresupuestosView.CloseEditor()
        GridPresupuestosView.UpdateCurrentRow()
        ' Same order as the grid, so the earliest budget becomes the destination. For example,
        ' marking P7 (March) and P3 (January) merges P7 into P3.
        Dim aSel() As DataRow = dtPresu.Select("bolSelected=True", "fecFecha, strNumPresupuesto")
        If aSel.Length < 2 Then objMsgBoxVoz.Show("Marque al menos dos Presupuestos", False, False, False, "", "") : Exit Sub
        Dim sDestino As String = CStr(aSel(0)("strNumPresupuesto"))
        If objMsgBoxVoz.Show("¿Desea Fusionar " & aSel.Length - 1 & " Presupuestos en el Nº " & sDestino & "?", False, True, False, "Los demás se eliminarán", "") <> vbYes Then Exit Sub
        ' Lines, availability controls and incidents are moved to sDestino before the origin
        ' header is deleted, so none is left pointing at a removed number.
        For Each r As DataRow In aSel.Skip(1)
            Dim sOrigen As String = CStr(r("strNumPresupuesto"))
            EjecutarPar("UPDATE ConPreClientes SET strNumPresupuesto=@p0 WHERE strNumPresupuesto=@p1", sDestino, sOrigen)
            EjecutarPar("UPDATE ControlDisponibles SET strNumPresupuesto=@p0 WHERE strNumPresupuesto=@p1", sDestino, sOrigen)
            EjecutarPar("UPDATE Disponibilidad_Incid SET strNumDoc=@p0 WHERE strNumDoc=@p1 AND strTipoDoc='Presupuesto Cliente'", sDestino, sOrigen)
            EjecutarPar("DELETE FROM PreClientes WHERE strNumPresupuesto=@p0", sOrigen)
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", sOrigen, "FUSIONADO EN " & sDestino)
        Next
        Dim ctlIva As New ctlResumenIva
        ' The totals are recalculated over every line now under sDestino, using the rental flag of
        ' the destination header.
        ctlIva.CalcularResumenIva("numTotalPresupuesto", "Pre Ven", sDestino, "PreClientes", "ConPreClientes", "strNumPresupuesto", 0, False, 0, 0, 0, 0,
                                  CBool(objFunciones.QuitarNuloN(ValorPar("SELECT bolAlquiler FROM PreClientes WHERE strNumPresupuesto=@p0", sDestino)) <> 0), "numPrecio", 0, 0, 0, False, 0)
        EjecutarPar("UPDATE PreClientes SET numImpBruto=@p1, numTotalImporte=@p2, numTotalIva=@p3, numTotalPresupuesto=@p4, bolModificado=1 WHERE strNumPresupuesto=@p0",
                    sDestino, ctlIva.TotalBruto, ctlIva.BaseImponible, ctlIva.TotalIva, ctlIva.TotalDocumento)
        ' The grid is reloaded so the deleted budgets disappear, the new total shows and all marks
        ' are cleared.
        slueCliente_EditValueChanged(Nothing, EventArgs.Empty)
    End Sub
End Class
