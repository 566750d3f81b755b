' Builds a drill-down of linked records under the main banded grid. Albarán, pedido and
' presupuesto lines, vencimientos and XDiario entries are loaded into one DataSet and chained to
' the caller's detail and document tables with DataRelations, so each row can be expanded into the
' rows linked to it. FacturasVinculados does the work level by level: it builds a query, takes a
' column layout (from MovimientosGrid or written inline), lets objDesignerGridBand create the
' columns and table, adds the table to the DataSet and then adds the relation. The two
' BandedGridView1 handlers serve the main grid: double-click returns the focused document number
' through a shared field and closes the form, and cell edits send keystrokes.
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports System.Deployment
Imports DevExpress.XtraGrid

Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"

#End Region

#Region "Metodos"

    ''' <summary>
    ''' dtDetalles and dtDocumentos must already be in ds, because every relation finds its parent
    ''' table by TableName. Each Level string becomes the name of one relation, and each banded view
    ''' gets the columns for its level. The tables form a chain: detail → albarán → pedido →
    ''' presupuesto, and document → vencimientos and document → asientos. Every relation is created
    ''' with createConstraints False. The parent column therefore needs no unique values, and child
    ''' rows with no matching parent are allowed; they are simply never shown under any row.
    ''' </summary>
    Private Sub FacturasVinculados(ByVal dtDetalles As DataTable, ByVal dtDocumentos As DataTable, ByVal ds As DataSet, ByVal BVVtos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelVtos As String, ByVal BVAsientos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelAsientos As String, ByVal BVAlbaranes As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelAlb As String, ByVal BVPedidos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelPed As String, ByVal BVPresupuestos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelPre As String)

        ' A single layout variable is reused for all five levels. Its sDatosGridView is replaced
        ' before each CrearColumnasGrid call.
        Dim DG As Funciones.DiseñoGrid = Nothing

        ' Albarán lines joined to their header. There is no WHERE clause, so the whole table is
        ' loaded and only the relation decides which rows appear under a parent. The table name
        ' and several column names come from IniCtlDoc. The query selects sIdLineaAlb to link up
        ' to the detail lines and sIdLineaPed to link down to the pedido level.
        Dim sSQL As String = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " _
            & IniCtlDoc.sTablaConAlb & ".strDescripcion, " _
            & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " _
            & IniCtlDoc.sTablaConAlb & ".numDto, " _
            & IniCtlDoc.sTablaConAlb & ".numCantidad, " _
            & IniCtlDoc.sTablaConAlb & ".numServidas, " _
            & IniCtlDoc.sTablaConAlb & ".numImporte, " _
            & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " _
            & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " _
            & IniCtlDoc.sTablaAlb & ".fecFecha, " _
            & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " _
            & IniCtlDoc.sTablaConAlb & ".numDiasAlq," _
            & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " _
            & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " _
            & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " _
            & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," _
            & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed _
            & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

        ' Shared line layout: the document column is captioned "Nº Albarán" and bound to
        ' strNumAlbaran.
        DG = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

        ' The returned DataTable's TableName is used afterwards to find the same table inside ds.
        Dim dtAl As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVAlbaranes, "Referencias", DG.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSQL)

        ' The table has to be in ds before the relation is added, because the relation looks it up
        ' by name.
        ds.Tables.Add(dtAl)

        ' Example: a detail row whose sIdLineaAlb is 57 expands to every albarán line that also
        ' has sIdLineaAlb 57.
        ds.Relations.Add(LevelAlb,
                             ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaAlb),
                             ds.Tables(dtAl.TableName).Columns(IniCtlDoc.sIdLineaAlb),
                             False)

        ' Warehouse codes and names for the numCdAlmacen column of this view.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

        ' The view's numCdAlmacen column is passed with the Almacenes query, with widths 80 for
        ' the code and 150 for the name.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVAlbaranes, "numCdAlmacen", "Almacen", 80,
                                             "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        ' Same shape as the albarán query but for pedido lines. It ends with sIdLineaPre, which
        ' the presupuesto relation below needs as its parent column.
        sSQL = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " _
            & IniCtlDoc.sTablaConPed & ".strDescripcion, " _
            & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " _
            & IniCtlDoc.sTablaConPed & ".numDto, " _
            & IniCtlDoc.sTablaConPed & ".numCantidad, " _
            & IniCtlDoc.sTablaConPed & ".numServidas, " _
            & IniCtlDoc.sTablaConPed & ".numImporte, " _
            & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " _
            & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " _
            & IniCtlDoc.sTablaPed & ".fecFecha, " _
            & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " _
            & IniCtlDoc.sTablaConPed & ".numDiasAlq," _
            & IniCtlDoc.sTablaConPed & ".numCoeficiente, " _
            & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " _
            & IniCtlDoc.sTablaConPed & ".strGrupoRef, " _
            & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," _
            & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre _
            & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

        ' The layout is rebuilt so the document column becomes "Nº Pedido" on strNumPedido.
        DG = MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

        Dim dtPed As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVPedidos, "Referencias", DG.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sSQL)

        ds.Tables.Add(dtPed)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPedidos, "numCdAlmacen", "Almacen", 80,
                                   "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        ' The parent is the albarán table, not the details. Example: an albarán line carrying
        ' sIdLineaPed 12 expands to the pedido lines whose own sIdLineaPed is 12.
        ds.Relations.Add(LevelPed,
                         ds.Tables(dtAl.TableName).Columns(IniCtlDoc.sIdLineaPed),
                         ds.Tables(dtPed.TableName).Columns(IniCtlDoc.sIdLineaPed),
                         False)

        ' Presupuesto lines. sIdLineaPre is selected without a table prefix. No further link
        ' column is selected, so the chain ends at this level.
        sSQL = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " _
            & IniCtlDoc.sTablaConPre & ".strDescripcion, " _
            & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " _
            & IniCtlDoc.sTablaConPre & ".numDto, " _
            & IniCtlDoc.sTablaConPre & ".numCantidad, " _
            & IniCtlDoc.sTablaConPre & ".numServidas, " _
            & IniCtlDoc.sTablaConPre & ".numImporte, " _
            & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " _
            & IniCtlDoc.sIdLineaPre & ", " _
            & IniCtlDoc.sTablaPre & ".fecFecha, " _
            & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " _
        & IniCtlDoc.sTablaConPre & ".numDiasAlq," _
        & IniCtlDoc.sTablaConPre & ".numCoeficiente, " _
        & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " _
        & IniCtlDoc.sTablaConPre & ".strGrupoRef, " _
            & IniCtlDoc.sTablaConPre & ".strSubGrupoRef" _
            & " FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "

        ' The document column becomes "Nº Presupuesto" on strNumPresupuesto.
        DG = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

        Dim dtPres As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVPresupuestos, "Referencias", DG.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSQL)

        ds.Tables.Add(dtPres)

        ' The parent is the pedido table, matched on sIdLineaPre.
        ds.Relations.Add(LevelPre,
                         ds.Tables(dtPed.TableName).Columns(IniCtlDoc.sIdLineaPre),
                         ds.Tables(dtPres.TableName).Columns(IniCtlDoc.sIdLineaPre),
                         False)

        ' Same warehouse lookup as the other line levels, applied to the presupuesto view.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPresupuestos, "numCdAlmacen", "Almacen", 80,
                                   "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        ' Receipts (vencimientos) with amounts, status flags, invoice number and payment method.
        ' The whole table is read, and strNumFactura is the link back to the documents.
        sSQL = "SELECT " & IniCtlDoc.sTablaVtos & ".strNumRecibo, " & IniCtlDoc.sTablaVtos & ".fecFechaVto, " _
            & IniCtlDoc.sTablaVtos & ".numImporteVto, " _
            & IniCtlDoc.sTablaVtos & ".numPendienteVto, " _
            & IniCtlDoc.sTablaVtos & ".bolDevolucion, " _
            & IniCtlDoc.sTablaVtos & ".bolAgrupado, " _
            & IniCtlDoc.sTablaVtos & ".bolPendiente, " _
            & IniCtlDoc.sTablaVtos & ".bolCobrado, " _
            & IniCtlDoc.sTablaVtos & ".bolRemesado, " _
            & IniCtlDoc.sTablaVtos & ".strNumFactura, " _
            & IniCtlDoc.sTablaVtos & ".fecFechaFactura, " _
            & IniCtlDoc.sTablaVtos & ".numCdFormaPago, " _
            & IniCtlDoc.sTablaVtos & ".strConcepto" _
            & " FROM " & IniCtlDoc.sTablaVtos

        ' This level does not use MovimientosGrid, so its layout is written inline. Each row gives
        ' a caption, a field, a width and a format keyword, the same shape MovimientosGrid
        ' returns.
        DG.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "140", "Texto"}, _
                             {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"}, _
                              {"Importe Vencimiento", "numImporteVto", "95", "Importe"}, _
                               {"Importe Pendiente", "numPendienteVto", "95", "Importe"}, _
                               {"Nº Factura", "strNumFactura", "95", "Texto"}, _
                               {"Fecha Factura", "fecFechaFactura", "95", "Fecha"}, _
                               {"Forma Pago", "numCdFormaPago", "150", "Texto"}, _
                             {"Devolución", "bolDevolucion", "80", "CheckBox"}, _
                             {"Agrupado", "bolAgrupado", "80", "CheckBox"}, _
                             {"Pendiente", "bolPendiente", "80", "CheckBox"}, _
                             {"Cobrado", "bolCobrado", "80", "CheckBox"}, _
                             {"Remesado", "bolRemesado", "80", "CheckBox"}, _
                             {"Concepto", "strConcepto", "200", "Memo"}}

        ' The columns must exist before the summaries below can be added, because Columns.Item
        ' looks them up by field name.
        Dim dtVtos As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVVtos, "Recibos", DG.sDatosGridView, "Vencimientos Vinculados", IniCtlDoc.sTablaVtos, sSQL)

        ' Footer sums of the pending and total amounts, shown with "{0:c2}": currency in the
        ' current culture with two decimals, so 1234.5 is shown with the culture's currency symbol
        ' as 1,234.50.
        BVVtos.Columns.Item("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}"))})
        BVVtos.Columns.Item("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}"))})

        ' Payment-method names for the numCdFormaPago column.
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"

        ' The name column is 300 wide, so full payment-method descriptions fit.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVVtos, "numCdFormaPago", "Forma de Pago", 80,
                                   "strNombre", "Nombre", 300, "numCdFormaPago")

        ' Turns on the footer so the sums above are visible.
        BVVtos.OptionsView.ShowFooter = True

        ds.Tables.Add(dtVtos)

        ' Each document row expands to its receipts by matching strNumFactura on both sides.
        ' Example: document "A-15" shows every receipt whose strNumFactura is "A-15".
        ds.Relations.Add(LevelVtos,
                   ds.Tables(dtDocumentos.TableName).Columns("strNumFactura"),
                    ds.Tables(dtVtos.TableName).Columns("strNumFactura"),
                   False)

        ' Entries from XDiario. The literal spans two source lines, so the query text contains a
        ' line break before FROM.
        sSQL = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA
                FROM XDiario "

        ' Ledger layout: debit, credit, tax base and percentages, plus sDOCUMENTO, which is the
        ' column the relation below links on.
        DG.sDatosGridView = {{"Nº Asiento", "ASIEN", "80", "Entero"}, {"Fecha", "FECHA", "90", "Fecha"}, {"Cuenta", "SUBCTA", "90", "Texto"}, {"Título", "TITULO", "150", "Texto"}, {"Concepto", "CONCEPTO", "150", "Texto"},
                        {"Debe", "EURODEBE", "90", "Importe"}, {"Haber", "EUROHABER", "90", "Importe"}, {"Base Imponible", "BASEEURO", "90", "Importe"}, {"% IVA.", "IVA", "70", "Porcentaje"}, {"% RE", "RECEQUIV", "70", "Porcentaje"}, {"Nº Factura", "sDOCUMENTO", "90", "Texto"}, {"Serie", "sCLAVE", "50", "Texto"}, {"Su Documento", "DOCUMENTO", "95", "Texto"},
                        {"Traspasado", "BOLTRAS", "80", "CheckBox"}}

        ' The table name here is the literal "XDiario", not a setting from IniCtlDoc.
        Dim dtYDiarios As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVAsientos, "Asiento", DG.sDatosGridView, "Asiento Vinculado", "XDiario", sSQL)

        ' Debit and credit sums in the footer, with the same currency format as the receipts. When
        ' they are equal, the entry balances.
        BVAsientos.Columns.Item("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}"))})
        BVAsientos.Columns.Item("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {(New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}"))})

        BVAsientos.OptionsView.ShowFooter = True

        ds.Tables.Add(dtYDiarios)

        ' The document's strNumFactura is matched against the ledger's sDOCUMENTO, so an invoice
        ' shows the entry lines that carry its number.
        ds.Relations.Add(LevelAsientos,
                         ds.Tables(dtDocumentos.TableName).Columns("strNumFactura"),
                         ds.Tables(dtYDiarios.TableName).Columns("sDOCUMENTO"),
                             False)

    End Sub

    ''' <summary>
    ''' Returns the column layout shared by the albarán, pedido and presupuesto levels. Only the
    ''' document-number column and the price and customer/supplier fields differ, and the caller
    ''' passes those in. The result goes straight to CrearColumnasGrid as its column definition.
    ''' </summary>
    Private Function MovimientosGrid(ByVal sTituloCampoDoc As String, ByVal sNombreCampo As String, ByVal sNombreCampoCdCliPro As String, ByVal sNombreCampoCliPro As String, ByVal sNombrePrecio As String) As Funciones.DiseñoGrid

        Dim DG As Funciones.DiseñoGrid = Nothing

        Dim sTituloColumnaCliPro As String

        If ssTipoComprasVentas = "Ventas" Then
            sTituloColumnaCliPro = "Cliente"
        Else
            sTituloColumnaCliPro = "Proveedor"
        End If

        ' Order of rows here is the order of columns passed on. The caption "Nº " &
        ' sTituloCampoDoc gives, for example, "Nº Pedido" when called with "Pedido".
        DG.sDatosGridView = {{" ", "imgImagenes", "25", "Object"}, _
                             {" ", "imgEvolRef", "25", "Object"}, _
                           {"Referencia", "strReferencia", "100", "Texto"}, _
                           {"Descripción", "strDescripcion", "250", "Memo"}, _
                           {"Cantidad", "numCantidad", "80", "Cantidad"}, _
                           {" ", "imgImagen", "25", "Object"}, _
                           {"Pedidas", "numServidas", "80", "Cantidad"}, _
                           {"Precio", sNombrePrecio, "80", "Precio"}, _
                           {"% Dto.", "numDto", "80", "Porcentaje"}, _
                           {"Importe", "numImporte", "80", "Importe"}, _
                           {"Días", "numDiasAlq", "80", "Entero"}, _
                           {"Coef.", "numCoeficiente", "80", "Cantidad"}, _
                           {"F. Inicio", "fecFechaInicio", "95", "Fecha"}, _
                           {"F. Fin", "fecFechaFin", "95", "Fecha"}, _
                           {"Grupo Referencia", "strGrupoRef", "140", "Texto"}, _
                           {"SubGrupo Referencia", "strSubGrupoRef", "160", "Texto"}, _
                           {"Nº " & sTituloCampoDoc, sNombreCampo, "120", "Texto"}, _
                           {"Fecha", "fecFecha", "95", "Fecha"}, _
                           {"Almacen", "numCdAlmacen", "125", "Entero"}, _
                           {"Código", sNombreCampoCdCliPro, "90", "Entero"}, _
                           {"Nombre", sNombreCampoCliPro, "200", "Texto"}}

        Return DG

    End Function

    ''' <summary>
    ''' Double-clicking the main grid stores the focused row's document number in a shared field and
    ''' closes the form.
    ''' </summary>
    Private Sub BandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView1.DoubleClick

        ' The document kind and the sales/purchases mode are concatenated to choose the key
        ' column. For example, "Pedidos" & "Ventas" gives "PedidosVentas", which reads
        ' strNumPedido.
        Select Case sTipoDoc & ssTipoComprasVentas

            Case "PresupuestosVentas", "PresupuestosCompras"

                Funciones.clsFunciones.sItemBuscarKeyDown = BandedGridView1.GetRowCellValue(BandedGridView1.FocusedRowHandle, "strNumPresupuesto")

            Case "PedidosVentas", "PedidosCompras"

                Funciones.clsFunciones.sItemBuscarKeyDown = BandedGridView1.GetRowCellValue(BandedGridView1.FocusedRowHandle, "strNumPedido")

            Case "AlbaranesVentas", "AlbaranesCompras"

                Funciones.clsFunciones.sItemBuscarKeyDown = BandedGridView1.GetRowCellValue(BandedGridView1.FocusedRowHandle, "strNumAlbaran")

            Case "FacturasVentas", "FacturasCompras"

                Funciones.clsFunciones.sItemBuscarKeyDown = BandedGridView1.GetRowCellValue(BandedGridView1.FocusedRowHandle, "strNumFactura")

        End Select

        ' The form closes even when no case matched; in that case sItemBuscarKeyDown keeps its
        ' previous value.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reacts while a cell value is changing by sending a key to the focused control. Which key
    ''' depends on whether the auto-filter row is shown.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging

        If Not BandedGridView1.OptionsView.ShowAutoFilterRow Then

            Try
                ' A column without a ColumnEdit raises an exception here. The empty Catch swallows
                ' it, so such columns get no Enter from this step.
                If BandedGridView1.Columns.Item(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

            Try
                ' Date and boolean columns also get Enter as soon as their value starts to change.
                Select Case e.Column.ColumnType
                    Case Type.GetType("System.DateTime")
                        SendKeys.Send("{ENTER}")
                    Case Type.GetType("System.Boolean")
                        SendKeys.Send("{ENTER}")
                End Select

            Catch ex As Exception

            End Try

        Else

            ' With the filter row showing, only boolean columns react, and they get Tab instead of
            ' Enter.
            Select Case e.Column.ColumnType
                Case Type.GetType("System.Boolean")
                    SendKeys.Send("{TAB}")
            End Select

        End If

    End Sub

#End Region


End Class
