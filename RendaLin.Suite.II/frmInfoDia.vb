' Información del día: los documentos de venta con fecha del día elegido y los vencimientos de
' clientes de ese día, con el número y el importe de cada tipo al pie.
Public Class frmInfoDia

    Private Sub frmInfoDia_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loading starts on today's date, so the grid opens with today's documents and due dates.
        dtDia.EditValue = Now.Date
        CargarDia()
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        CargarDia()
    End Sub

    Private Sub CargarDia()
        ' Without a valid date in the picker nothing is queried, and the grid keeps whatever rows
        ' it already shows.
        If Not IsDate(dtDia.EditValue) Then Exit Sub
        Dim d As Date = CDate(dtDia.EditValue).Date
        ' Each branch uses the range from d up to, but not including, d plus one day, so any time
        ' on the chosen day matches. UNION ALL takes its column names from the first SELECT, so
        ' due dates also land in strTipo, strNumDoc, strNombre and numTotal.
        Dim dt As DataTable = TablaPar(
            "SELECT 'Presupuestos' AS strTipo, strNumPresupuesto AS strNumDoc, strNomCliente AS strNombre, numTotalPresupuesto AS numTotal FROM PreClientes WHERE fecFecha>=@p0 AND fecFecha<@p1 UNION ALL " &
            "SELECT 'Pedidos', strNumPedido, strNomCliente, numTotalPedido FROM PedClientes WHERE fecFecha>=@p0 AND fecFecha<@p1 UNION ALL " &
            "SELECT 'Albaranes', strNumAlbaran, strNomCliente, numTotalAlbaran FROM AlbClientes WHERE fecFecha>=@p0 AND fecFecha<@p1 UNION ALL " &
            "SELECT 'Facturas', strNumFactura, strNomCliente, numTotalFactura FROM FacClientes WHERE fecFecha>=@p0 AND fecFecha<@p1 UNION ALL " &
            "SELECT 'Vencimientos', strNumRecibo, strNombre, numImporteVto FROM VtosClientes WHERE fecFechaVto>=@p0 AND fecFechaVto<@p1", d, d.AddDays(1))
        GridInfo.DataSource = dt
        ' Rows are grouped by strTipo, giving each type its count and the sum of numTotal (each
        ' value through QuitarNuloN). A type with no rows that day is left out, and two invoices
        ' of 100 and 50.5 give "Facturas: 2" followed by 150.50 in the number format.
        lblTotales.Text = String.Join("     ", dt.AsEnumerable().GroupBy(Function(r) CStr(r("strTipo"))).Select(
            Function(g) g.Key & ": " & g.Count() & " (" & Format(g.Sum(Function(r) objFunciones.QuitarNuloN(r("numTotal"))), "#,##0.00") & ")"))
    End Sub
End Class
