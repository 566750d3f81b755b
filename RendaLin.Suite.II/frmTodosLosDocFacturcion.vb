' Todos los documentos de facturación (presupuestos, pedidos, albaranes y facturas de ventas y de
' compras) entre dos fechas; con bLineas, sus líneas (frmTodosLosMoviFacturcion). Doble clic abre
' el documento.
Public Class frmTodosLosDocFacturcion
    ''' <summary>
    ''' False lists one row per document with its totals. True lists document lines and shows the
    ''' reference filter. frmTodosLosMoviFacturcion sets it in its constructor, so it is already set
    ''' when Load runs.
    ''' </summary>
    Protected bLineas As Boolean

    ' Tipo, tabla, líneas, campo número, campo código, campo nombre, campo total, campo precio de las líneas
    Private Shared ReadOnly aDocs(,) As String = {
        {"Presupuesto Venta", "PreClientes", "ConPreClientes", "strNumPresupuesto", "numCdCliente", "strNomCliente", "numTotalPresupuesto", "numPrecio"},
        {"Pedido Venta", "PedClientes", "ConPedClientes", "strNumPedido", "numCdCliente", "strNomCliente", "numTotalPedido", "numPrecio"},
        {"Albarán Venta", "AlbClientes", "ConAlbClientes", "strNumAlbaran", "numCdCliente", "strNomCliente", "numTotalAlbaran", "numPrecio"},
        {"Factura Venta", "FacClientes", "ConFacClientes", "strNumFactura", "numCdCliente", "strNomCliente", "numTotalFactura", "numPrecio"},
        {"Presupuesto Compra", "PreProveedores", "ConPreProveedores", "strNumPresupuesto", "numCdProvedor", "strNomProve", "numTotalPresupuesto", "numCoste"},
        {"Pedido Compra", "PedProveedores", "ConPedProveedores", "strNumPedido", "numCdProvedor", "strNomProve", "numTotalPedido", "numCoste"},
        {"Albarán Compra", "AlbProveedores", "ConAlbProveedores", "strNumAlbaran", "numCdProvedor", "strNomProve", "numTotalAlbaran", "numCoste"},
        {"Factura Compra", "FacProveedores", "ConFacProveedores", "strNumFactura", "numCdProvedor", "strNomProve", "numTotalFactura", "numCoste"}}

    ''' <summary>
    ''' The date range defaults to the first day of the current month through today.
    ''' </summary>
    Private Sub frmTodosLosDocFacturcion_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboTipo.Properties.Items.AddRange({"Todos", "Ventas", "Compras"})
        cboTipo.SelectedIndex = 0
        dtDeFecha.EditValue = New Date(Now.Year, Now.Month, 1)
        dtAFecha.EditValue = Now.Date
        txtReferencia.Visible = bLineas
    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        If Not IsDate(dtDeFecha.EditValue) OrElse Not IsDate(dtAFecha.EditValue) Then Exit Sub
        Dim lSelects As New List(Of String)
        ' Each aDocs row yields one SELECT, and the SELECTs are joined with UNION ALL. Every
        ' branch must keep the same aliases in the same order, or the union fails.
        For i As Integer = 0 To aDocs.GetLength(0) - 1
            If (cboTipo.SelectedIndex = 1 AndAlso i > 3) OrElse (cboTipo.SelectedIndex = 2 AndAlso i < 4) Then Continue For
            Dim sNum As String = "h." & aDocs(i, 3)
            ' Lines are joined to their header on the number column, which has the same name in
            ' both tables. An empty @p2 turns the reference test off, so every line matches.
            If bLineas Then
                lSelects.Add("SELECT '" & aDocs(i, 0) & "' AS strTipo, " & sNum & " AS strNumDoc, h.fecFecha AS fecFecha, h." & aDocs(i, 4) & " AS numCodigo, h." & aDocs(i, 5) & " AS strNombre, " &
                             "c.strReferencia, c.strDescripcion, c.numCantidad, c." & aDocs(i, 7) & " AS numPrecio, c.numImporte FROM " & aDocs(i, 2) & " c INNER JOIN " & aDocs(i, 1) &
                             " h ON c." & aDocs(i, 3) & "=" & sNum & " WHERE h.fecFecha>=@p0 AND h.fecFecha<@p1 AND (@p2='' OR c.strReferencia=@p2)")
            Else
                ' Every header table is read as numTotalImporte and numTotalIva, while the total
                ' column comes from aDocs column 6.
                lSelects.Add("SELECT '" & aDocs(i, 0) & "' AS strTipo, " & sNum & " AS strNumDoc, h.fecFecha AS fecFecha, h." & aDocs(i, 4) & " AS numCodigo, h." & aDocs(i, 5) & " AS strNombre, " &
                             "h.numTotalImporte AS numBase, h.numTotalIva AS numIva, h." & aDocs(i, 6) & " AS numTotal FROM " & aDocs(i, 1) & " h WHERE h.fecFecha>=@p0 AND h.fecFecha<@p1")
            End If
        Next
        ' The upper bound is exclusive at the next midnight. For example, an end date of 31/05
        ' gives @p1 = 01/06 00:00, so documents stamped at any time on 31/05 are included. The
        ' ORDER BY applies to the whole union.
        Dim dt As DataTable = TablaPar(String.Join(" UNION ALL ", lSelects) & " ORDER BY fecFecha, strNumDoc", CDate(dtDeFecha.EditValue).Date, CDate(dtAFecha.EditValue).Date.AddDays(1), Trim(txtReferencia.Text))
        GridDocs.DataSource = dt
        GridDocsView.OptionsBehavior.Editable = False
        ' Lines are summed by numImporte and documents by numTotal. For example, totals of 1200
        ' and 34.5 give 2 documents and 1234.5, shown with two decimals and group separators.
        Dim sCampo As String = If(bLineas, "numImporte", "numTotal")
        lblTotal.Text = dt.Rows.Count & If(bLineas, " Líneas", " Documentos") & "   Importe: " & Format(dt.AsEnumerable().Sum(Function(r) objFunciones.QuitarNuloN(r(sCampo))), "#,##0.00")
    End Sub

    Private Sub GridDocsView_DoubleClick(sender As Object, e As EventArgs) Handles GridDocsView.DoubleClick
        If GridDocsView.FocusedRowHandle < 0 Then Exit Sub
        ' strTipo is the literal label from aDocs column 0, so renaming a label changes what
        ' AbrirDocumento receives.
        AbrirDocumento(objFunciones.QuitarNulo(GridDocsView.GetFocusedRowCellValue("strTipo")), objFunciones.QuitarNulo(GridDocsView.GetFocusedRowCellValue("strNumDoc")))
    End Sub
End Class
