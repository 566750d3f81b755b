' Otros pagos de un operario en un día de hoja de ruta (CRM_GrupoPagos_Operarios), por grupo de
' pago: se añaden y se eliminan. Con bVisor (frmGruposPagosOperHR_Visor) sólo se ven los de todo el
' evento.
Public Class frmGruposPagosOperHR
    ''' <summary>
    ''' Set to True by the viewer subclass's constructor, before Load runs. It switches Cargar from
    ''' filtering by route-sheet id to filtering by event id, and it hides the entry controls.
    ''' </summary>
    Protected bVisor As Boolean

    Private Sub frmGruposPagosOperHR_Load(sender As Object, e As EventArgs) Handles Me.Load
        slueGrupo.Properties.DataSource = TablaPar("SELECT numCdGrupo, strDescripcion FROM GruposPagosHR ORDER BY strDescripcion")
        slueGrupo.Properties.ValueMember = "numCdGrupo"
        slueGrupo.Properties.DisplayMember = "strDescripcion"
        ' In viewer mode the day, group, amount, notes, both buttons and the route-sheet and
        ' operator boxes are hidden, so the rows can only be read.
        For Each ctl As Control In {dtDia, slueGrupo, txtImporte, txtNotas, btnAñadir, btnEliminar, txtNumHojaRuta, txtIdHojaRuta, txtCdOperario, txtOperario}
            ctl.Visible = Not bVisor
        Next
        Cargar()
    End Sub

    Private Sub Cargar()
        ' A null id becomes 0 through QuitarNuloN. The total treats null amounts as 0, so rows of
        ' 12.5, null and 30 show a total of 42.50, with two decimals.
        Dim dt As DataTable = TablaPar("SELECT numID, fecDia, strOperario, strGrupoGasto, numImporte, bolPagado, fFecFechaPago, strNotas, strNumHojaRuta FROM CRM_GrupoPagos_Operarios WHERE " &
                                       If(bVisor, "numIdEvento", "numIdHojaRuta") & "=@p0 ORDER BY fecDia, strOperario", objFunciones.QuitarNuloN(If(bVisor, txtIdEvento.EditValue, txtIdHojaRuta.EditValue)))
        GridPagos.DataSource = dt
        GridPagosView.OptionsBehavior.Editable = False
        lblTotal.Text = "Total: " & Format(dt.AsEnumerable().Sum(Function(r) objFunciones.QuitarNuloN(r("numImporte"))), "#,##0.00")
    End Sub

    Private Sub btnAñadir_Click(sender As Object, e As EventArgs) Handles btnAñadir.Click
        ' With no group chosen the group popup opens, and with an empty or zero amount the amount
        ' box gets focus; nothing is saved in either case.
        If objFunciones.QuitarNuloN(slueGrupo.EditValue) = 0 Then slueGrupo.ShowPopup() : Exit Sub
        If objFunciones.QuitarNuloN(txtImporte.EditValue) = 0 Then txtImporte.Focus() : Exit Sub
        ' numID comes from ContadorPorMaximo on the numID column. bolPagado is always inserted as
        ' 0, and the group is stored both as its display text and as its code.
        EjecutarPar("INSERT INTO CRM_GrupoPagos_Operarios (numID, strNumHojaRuta, numIdHojaRuta, numIdEvento, numCdOperario, strOperario, fecDia, strEvento, strGrupoGasto, nIdGrupoGasto, numImporte, bolPagado, strNotas) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, 0, @p11)", objFunciones.ContadorPorMaximo("CRM_GrupoPagos_Operarios", "numID"), txtNumHojaRuta.Text,
                    objFunciones.QuitarNuloN(txtIdHojaRuta.EditValue), objFunciones.QuitarNuloN(txtIdEvento.EditValue), objFunciones.QuitarNuloN(txtCdOperario.EditValue), txtOperario.Text,
                    ValorEditor(dtDia.EditValue), txtEvento.Text, slueGrupo.Text, slueGrupo.EditValue, objFunciones.QuitarNuloN(txtImporte.EditValue), txtNotas.Text)
        ' Only the amount and notes are cleared, so the day, group and operator stay set for the
        ' next entry.
        txtImporte.EditValue = Nothing : txtNotas.Text = ""
        Cargar()
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        ' A negative handle means no data row is focused, so nothing is deleted.
        If GridPagosView.FocusedRowHandle < 0 Then Exit Sub
        If objMsgBoxVoz.Show("¿Desea Eliminar el Pago?", False, True, False, "", "") <> vbYes Then Exit Sub
        EjecutarPar("DELETE FROM CRM_GrupoPagos_Operarios WHERE numID=@p0", GridPagosView.GetFocusedRowCellValue("numID"))
        Cargar()
    End Sub
End Class
