' Eventos por referencia: los pedidos de clientes vinculados a un evento que llevan la referencia
' elegida entre dos fechas, con la cantidad y las fechas de la línea. Doble clic abre el pedido.
Public Class frmEventosPorRef

    ''' <summary>
    ''' Fills the reference picker from Articulos and presets a one-month window that starts today.
    ''' </summary>
    Private Sub frmEventosPorRef_Load(sender As Object, e As EventArgs) Handles Me.Load
        slueReferencia.Properties.DataSource = TablaPar("SELECT strReferencia, strDescripcion FROM Articulos ORDER BY strReferencia")
        slueReferencia.Properties.ValueMember = "strReferencia"
        slueReferencia.Properties.DisplayMember = "strReferencia"
        dtDeFecha.EditValue = Now.Date
        dtAFecha.EditValue = Now.Date.AddMonths(1)
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        ' An empty reference opens the picker instead of running the query.
        If objFunciones.QuitarNulo(slueReferencia.EditValue) = "" Then slueReferencia.ShowPopup() : Exit Sub
        If Not IsDate(dtDeFecha.EditValue) OrElse Not IsDate(dtAFecha.EditValue) Then Exit Sub
        ' A line matches when its period overlaps the chosen range: it ends on or after the start
        ' date and begins before the day after the end date, so the whole end day counts. A null
        ' date counts as open. Example: 1–31 March gives @p2 = 1 April. Orders with numIdEvento 0
        ' are excluded, and the LEFT JOIN keeps rows whose event row is missing.
        GridEventos.DataSource = TablaPar("SELECT p.numIdEvento, e.sLugar, e.fFechaEvento, p.strNumPedido, p.strNomCliente, c.fecFechaInicio, c.fecFechaFin, c.numCantidad, c.strDescripcion " &
                                          "FROM ConPedClientes c INNER JOIN PedClientes p ON p.strNumPedido=c.strNumPedido LEFT JOIN CRM_Eventos e ON e.numID=p.numIdEvento " &
                                          "WHERE c.strReferencia=@p0 AND p.numIdEvento<>0 AND (c.fecFechaFin IS NULL OR c.fecFechaFin>=@p1) AND (c.fecFechaInicio IS NULL OR c.fecFechaInicio<@p2) " &
                                          "ORDER BY c.fecFechaInicio", slueReferencia.EditValue, CDate(dtDeFecha.EditValue).Date, CDate(dtAFecha.EditValue).Date.AddDays(1))
        GridEventosView.OptionsBehavior.Editable = False
    End Sub

    Private Sub GridEventosView_DoubleClick(sender As Object, e As EventArgs) Handles GridEventosView.DoubleClick
        ' A negative handle means no data row is focused, so nothing opens.
        If GridEventosView.FocusedRowHandle >= 0 Then AbrirDocumento("Pedido Cliente", objFunciones.QuitarNulo(GridEventosView.GetFocusedRowCellValue("strNumPedido")))
    End Sub
End Class
