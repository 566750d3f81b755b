' Builds a sales-line movements listing for one of four customer document types (quotes, orders,
' delivery notes and invoices) over a date range, and totals sales, cost, profit and shipping for
' that type. Each navigation click first sets the form-level names sTabla, sTablaCon, sNomCampo,
' nIdlinea and sInfo, and then calls Ventas, which needs those values already set to build its
' query and grid layout. Ventas checks the dates, builds the joined query, has objDesignerGridBand
' create and fill the grid, adds column sums, and copies the footer totals into that type's text
' boxes, using ObtenerPortes for the shipping sum. SeleccionarBoton then highlights the clicked
' element, and two grid events fill and colour each row's preview area with its observations.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGantt.Views.Common
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports System.Deployment.Application
Imports Funciones
Imports DevExpress.XtraReports.UI
Imports DevExpress.LookAndFeel
Imports DevExpress.BarCodes
Imports DevExpress.XtraSpreadsheet.Menu
Imports DevExpress.Tutorials
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraSplashScreen

Partial Public Class frmControlVentas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works on whichever document type sTabla and sTablaCon currently name. It returns early
    ''' without touching the grid when either date is missing or the start date is later than the
    ''' end date.
    ''' </summary>
    Private Sub Ventas()
        Dim sSql As String
        Dim dt As DataTable
        Dim ds As New DataSet
        Dim dr As Object
        Dim nPortes As Single

        If Not IsDate(dtpFechaDe.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Return
        End If
        If Not IsDate(dtpFechaA.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Return
        End If
        ' When the start date is later than the end date, it is set to the end date so the next
        ' attempt passes this check, and nothing is loaded this time. For example, De 10/05 and A
        ' 01/05 leave De at 01/05 and an unchanged grid.
        If IsDate(dtpFechaDe.EditValue) And IsDate(dtpFechaA.EditValue) Then
            If dtpFechaDe.EditValue > dtpFechaA.EditValue Then
                objMsgBoxVoz.Show("'De Fecha' no puede ser Mayor a 'A Fecha' ", False, False, False, "", "")
                dtpFechaDe.EditValue = dtpFechaA.EditValue
                Return
            End If
        End If

        ' The header table supplies the dates, customer, observations and the document-level
        ' discount numPorDtoPP, and the line table supplies the rest. numTotCoste is the unit cost
        ' times the quantity for each line, so 2.50 × 4 gives 10.00. Because of the inner join, a
        ' line whose reference has no row in Articulos is not listed. Both date bounds are
        ' inclusive and are written as dd/MM/yyyy text.
        sSql = "SELECT " & sTabla & ".fecFecha, " & sTabla & ".fecFechaSolicitud, " & sTabla & ".fecFechaEntrega, " & sTabla & ".strObserva, " &
           sTablaCon & "." & sNomCampo & ", " & sTablaCon & ".numDescuento, " & sTablaCon & ".nNumLineaDocumento, " & sTabla & ".numPorDtoPP, " &
           sTablaCon & ".numDto, " & sTabla & ".strNomCliente, " & sTablaCon & ".strReferencia, " & sTablaCon & ".numPrecio, " &
           sTablaCon & ".numImporte, " & sTablaCon & ".strDescripcion, " & sTablaCon & ".numCantidad, " & sTablaCon & ".numCdAlmacen, " &
           sTablaCon & ".numPrecioNeto, " & sTablaCon & ".numPrecioCoste, " & sTablaCon & ".nTpcSobreCoste, " & sTablaCon & ".nTpcSobreVenta, " &
           sTablaCon & "." & nIdlinea & ", Articulos.numCdProveedor, " & sTablaCon & ".numPrecioCoste * " & sTablaCon & ".numCantidad AS numTotCoste " &
           "FROM " & sTabla & " " &
           "INNER JOIN " & sTablaCon & " ON " & sTabla & "." & sNomCampo & " = " & sTablaCon & "." & sNomCampo & " " &
           "INNER JOIN Articulos ON " & sTablaCon & ".strReferencia = Articulos.strReferencia " &
           "WHERE " & sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "' " &
           "AND " & sTablaCon & ".strReferencia<>'.' AND " & sTablaCon & ".strReferencia<>'.' "

        ' The supplier filter is added only when the lookup shows text. The supplier code is taken
        ' as the first item of the lookup's source row for the current EditValue, and it is
        ' appended unquoted as a number.
        If slueProveedor.Text <> "" Then
            dr = slueProveedor.Properties.GetRowByKeyValue(slueProveedor.EditValue)
            If slueProveedor.Text <> "" Then
                dr = CType(dr, DataRowView).Row.ItemArray(0)
                sSql = sSql & " AND Articulos.numCdProveedor=" & dr
            End If
        End If

        ' Sorting by the percentage over cost puts the least profitable lines first.
        sSql = sSql & " ORDER BY " & sTablaCon & ".nTpcSobreCoste "

        ' Each row holds a caption, a field name, a width and a format kind. The sNomCampo and
        ' nIdlinea entries change with the document type, and the img fields are not among the
        ' SELECT columns.
        Dim struGrid As DiseñoGrid
        struGrid.sDatosGridView = New String(,) {
            {"Fecha", "fecFecha", "95", "Fecha"},
            {"F. Inicio", "fecFechaSolicitud", "95", "Fecha"},
            {"F. Devolución", "fecFechaEntrega", "110", "Fecha"},
            {"Nº Documento", sNomCampo, "120", "Texto"},
            {" ", "imgEvolRefe", "25", "Object"},
            {" ", "imgToolTip", "25", "Object"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "200", "Memo"},
            {"P. Coste", "numPrecioCoste", "95", "Precio"},
            {"Total Coste", "numTotCoste", "110", "Precio"},
            {"Cantidad", "numCantidad", "90", "Cantidad"},
            {" ", "imgImagen", "25", "Object"},
            {"Precio", "numPrecio", "95", "Precio"},
            {"% Dto.", "numDto", "95", "Porcentaje"},
            {"P. Venta Neto", "numPrecioNeto", "110", "Precio"},
            {"% Benef. Coste", "nTpcSobreCoste", "120", "Porcentaje"},
            {"% Benef. Venta", "nTpcSobreVenta", "120", "Porcentaje"},
            {"Imp. Dto.", "numDescuento", "95", "Importe"},
            {"% Dto. Comercial (Doc.)", "numPorDtoPP", "160", "Porcentaje"},
            {"Importe", "numImporte", "95", "Importe"},
            {"Cliente", "strNomCliente", "200", "Texto"},
            {"nNumLineaDocumento", "nNumLineaDocumento", "95", "Entero"},
            {"Proveedor", "numCdProveedor", "150", "Entero"},
            {"Almacen", "numCdAlmacen", "150", "Entero"},
            {"ID Línea", nIdlinea, "95", "Entero"},
            {"Observaciones", "strObserva", "300", "Memo"}}

        ' CrearColumnasGrid gets both the query and the layout and returns the DataTable that is
        ' bound below. The caption it receives combines sInfo with the chosen date range.
        dt = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sInfo & " Desde el " & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & " hasta el " & Format(dtpFechaA.EditValue, "dd/MM/yyyy"), struGrid.sDatosGridView, "Listado", sTablaCon, sSql, False, False, False, False, False, Nothing)

        ds.Tables.Add(dt)
        ''GESTIONA EL SUMATORIO EN LAS COLUMNAS QUE QUERAMOS
        grdAuxiliarView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        ' The footer sums on numImporte and numTotCoste are the values that the Select Case
        ' further down reads as SummaryValue. Renaming either field here would break those totals.
        grdAuxiliarView.Columns("numTotCoste").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotCoste", "{0:c2}")})

        ' The same two columns also get group sums in currency format with two decimals, so
        ' grouped rows show subtotals.
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numTotCoste", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' The footer must be shown for the two column sums to be visible.
        grdAuxiliarView.OptionsView.ShowFooter = True

        '-----------Slue Almacenes--------------
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' These calls turn the numeric warehouse and supplier code columns into lookups that show
        ' the name. The lookups are filled from the Almacenes and Proveedores tables.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        '----------Slue Proveedores-----------------
        sSql = "SELECT numCdProveedor, strNombre FROM Proveedores"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor", False, False, False, "", "", 0, False, Nothing)

        ' The start and return dates are shown only when the general configuration marks the
        ' company as a rental business.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
            grdAuxiliarView.Columns("fecFechaSolicitud").Visible = False

            grdAuxiliarView.Columns("fecFechaEntrega").Visible = False

        End If

        ' The line ID, observations and line number stay loaded but hidden. The observations are
        ' shown through the row preview instead.
        grdAuxiliarView.Columns(nIdlinea).Visible = False
        grdAuxiliarView.Columns("strObserva").Visible = False
        grdAuxiliarView.Columns("nNumLineaDocumento").Visible = False

        ' Editing is enabled for the view, and the cost price column is explicitly allowed to be
        ' edited.
        grdAuxiliarView.OptionsBehavior.Editable = True
        grdAuxiliarView.Columns.Item("numPrecioCoste").OptionsColumn.AllowEdit = True

        grdAuxiliarView.OptionsView.ShowViewCaption = False
        ' Binding happens after the columns are set up, and the summary values read below are
        ' taken after this binding.
        grdAuxiliar.DataSource = dt
        grdAuxiliarView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never

        ' Each case writes only into its own type's boxes, so the totals shown for other types
        ' stay from their last run. Profit over cost for sales of 1200 and a cost of 1000 is 200,
        ' which is 20%. When the cost is zero, the percentage is set to 0 instead of dividing.
        Select Case sTabla
            Case "PreClientes"
                txtTotalVentaPre.EditValue = grdAuxiliarView.Columns("numImporte").SummaryItem.SummaryValue
                txtTotalCostePre.EditValue = grdAuxiliarView.Columns("numTotCoste").SummaryItem.SummaryValue

                txtBeneficioPre.EditValue = txtTotalVentaPre.EditValue - txtTotalCostePre.EditValue
                txtPorBenePre.EditValue = If(txtTotalCostePre.EditValue = 0, 0, ((txtTotalVentaPre.EditValue - txtTotalCostePre.EditValue) / txtTotalCostePre.EditValue) * 100)

                ' Shipping is summed from the header table over the same dates but without the
                ' supplier filter. It therefore covers every document in the range even when the
                ' lines are filtered by supplier.
                nPortes = ObtenerPortes("SELECT SUM(numPortes) AS nPortes FROM " & sTabla & " WHERE " & sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'")

                txtPortesPre.EditValue = nPortes
            Case "PedClientes"
                txtTotalVentaPed.EditValue = grdAuxiliarView.Columns("numImporte").SummaryItem.SummaryValue
                txtTotalCostePed.EditValue = grdAuxiliarView.Columns("numTotCoste").SummaryItem.SummaryValue

                txtBeneficioPed.EditValue = txtTotalVentaPed.EditValue - txtTotalCostePed.EditValue
                txtPorBenePed.EditValue = If(txtTotalCostePed.EditValue = 0, 0, ((txtTotalVentaPed.EditValue - txtTotalCostePed.EditValue) / txtTotalCostePed.EditValue) * 100)

                ' The same calculation as in the quotes case, applied to order headers.
                nPortes = ObtenerPortes("SELECT SUM(numPortes) AS nPortes FROM " & sTabla & " WHERE " & sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'")

                txtPortesPed.EditValue = nPortes
            Case "AlbClientes"
                txtTotalVentaAlb.EditValue = grdAuxiliarView.Columns("numImporte").SummaryItem.SummaryValue
                txtTotalCosteAlb.EditValue = grdAuxiliarView.Columns("numTotCoste").SummaryItem.SummaryValue

                txtBeneficioAlb.EditValue = txtTotalVentaAlb.EditValue - txtTotalCosteAlb.EditValue
                txtPorBeneAlb.EditValue = If(txtTotalCosteAlb.EditValue = 0, 0, ((txtTotalVentaAlb.EditValue - txtTotalCosteAlb.EditValue) / txtTotalCosteAlb.EditValue) * 100)

                ' The same calculation as in the quotes case, applied to delivery note headers.
                nPortes = ObtenerPortes("SELECT SUM(numPortes) AS nPortes FROM " & sTabla & " WHERE " & sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'")

                txtPortesAlb.EditValue = nPortes
            Case "FacClientes"
                txtTotalVentaFac.EditValue = grdAuxiliarView.Columns("numImporte").SummaryItem.SummaryValue
                txtTotalCosteFac.EditValue = grdAuxiliarView.Columns("numTotCoste").SummaryItem.SummaryValue

                txtBeneficioFac.EditValue = txtTotalVentaFac.EditValue - txtTotalCosteFac.EditValue
                txtPorBeneFac.EditValue = If(txtTotalCosteFac.EditValue = 0, 0, ((txtTotalVentaFac.EditValue - txtTotalCosteFac.EditValue) / txtTotalCosteFac.EditValue) * 100)

                ' The same calculation as in the quotes case, applied to invoice headers.
                nPortes = ObtenerPortes("SELECT SUM(numPortes) AS nPortes FROM " & sTabla & " WHERE " & sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'")

                txtPortesFac.EditValue = nPortes
        End Select

        ' When no line matches, the grid and the search panel are hidden instead of showing an
        ' empty list.
        If grdAuxiliarView.RowCount = 0 Then
            grdAuxiliar.Visible = False
            PanelBuscar.Visible = False
        Else
            grdAuxiliar.Visible = True
            PanelBuscar.Visible = True
        End If

        ' The saved column positions are reloaded after every rebuild, because CrearColumnasGrid
        ' recreates the columns.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(grdAuxiliar, grdAuxiliarView)

    End Sub

    ''' <summary>
    ''' Runs the query and returns the nPortes value of the last row it reads. For the SUM queries
    ''' passed in, that is the single aggregate row. When no rows come back, it returns 0, and the
    ''' result is narrowed to Single.
    ''' </summary>
    Private Function ObtenerPortes(ByVal sSql As String) As Single
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nPortes As Single

        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            For Each dr In dt.Rows
                nPortes = objFunciones.QuitarNuloN(dr.Item("nPortes"))
            Next
        End If
        Return nPortes
    End Function


    ''' <summary>
    ''' The preview shows the row's hidden observations, followed by a space and a line break,
    ''' because the two extra placeholders are filled with empty strings.
    ''' </summary>
    Private Sub grdAuxiliarView_CalcPreviewText(ByVal sender As Object, ByVal e As CalcPreviewTextEventArgs) Handles grdAuxiliarView.CalcPreviewText
        Dim dr As DataRow
        dr = grdAuxiliarView.GetDataRow(e.RowHandle)
        e.PreviewText = String.Format("{0} {1}" & vbCrLf & "{2}",
             dr("strObserva"), "", "")
    End Sub

    ''' <summary>
    ''' The four click handlers differ only in the names they assign. Each must set every name
    ''' before calling Ventas, because Ventas builds its SQL and columns from them, and the
    ''' highlight is applied after loading.
    ''' </summary>
    Private Sub nbPresupuestosV_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbPresupuestosV.ElementClick
        sTabla = "PreClientes"
        sTablaCon = "ConPreClientes"
        sNomCampo = "strNumPresupuesto"
        sTipoDoc = "Presupuestos de Ventas"
        sTipoDocInc = "PRESUPUESTO VENTA"
        nIdlinea = "nIdConPreCliente"
        ' sInfo is assigned before Ventas, so the grid title built inside Ventas uses the value
        ' for this document type.
        sInfo = "Movimientos Presupuestos"
        Ventas()

        SeleccionarBoton(nbPresupuestosV.Caption)
    End Sub

    ''' <summary>
    ''' Orders use PedClientes and ConPedClientes, with strNumPedido as the join key.
    ''' </summary>
    Private Sub nbPedidosV_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbPedidosV.ElementClick
        sTabla = "PedClientes"
        sTablaCon = "ConPedClientes"
        sNomCampo = "strNumPedido"
        sTipoDoc = "Pedidos de Ventas"
        sTipoDocInc = "PEDIDO VENTA"
        nIdlinea = "nIdConPedCliente"
        sInfo = "Movimientos Pedidos"
        Ventas()

        SeleccionarBoton(nbPedidosV.Caption)
    End Sub

    ''' <summary>
    ''' Delivery notes use AlbClientes and ConAlbClientes, with strNumAlbaran as the join key.
    ''' </summary>
    Private Sub nbAlbaranesV_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAlbaranesV.ElementClick
        sTabla = "AlbClientes"
        sTablaCon = "ConAlbClientes"
        sNomCampo = "strNumAlbaran"
        sTipoDoc = "Albaranes de Ventas"
        sTipoDocInc = "ALBARÁN VENTA"
        nIdlinea = "nIdConAlbCliente"
        sInfo = "Movimientos Albaranes"
        Ventas()

        SeleccionarBoton(nbAlbaranesV.Caption)
    End Sub

    ''' <summary>
    ''' Invoices use FacClientes and ConFacClientes, with strNumFactura as the join key.
    ''' </summary>
    Private Sub nbFacturasV_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbFacturasV.ElementClick
        sTabla = "FacClientes"
        sTablaCon = "ConFacClientes"
        sNomCampo = "strNumFactura"
        sTipoDoc = "Facturas de Ventas"
        sTipoDocInc = "FACTURA VENTA"
        nIdlinea = "nIdConFacCliente"
        sInfo = "Movimientos Facturas"
        Ventas()

        SeleccionarBoton(nbFacturasV.Caption)
    End Sub

    ''' <summary>
    ''' For the Calmness and Sharpness palettes, all four elements are first reset to that palette's
    ''' default colours. Then the element whose caption matches is painted lime green.
    ''' </summary>
    Private Sub SeleccionarBoton(ByVal sCaption As String)
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbPresupuestosV.Appearance.BackColor = Color.WhiteSmoke
            nbPresupuestosV.Appearance.ForeColor = Color.Black
            nbPedidosV.Appearance.BackColor = Color.WhiteSmoke
            nbPedidosV.Appearance.ForeColor = Color.Black
            nbAlbaranesV.Appearance.BackColor = Color.WhiteSmoke
            nbAlbaranesV.Appearance.ForeColor = Color.Black
            nbFacturasV.Appearance.BackColor = Color.WhiteSmoke
            nbFacturasV.Appearance.ForeColor = Color.Black
        End If

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbPresupuestosV.Appearance.BackColor = Color.Transparent
            nbPresupuestosV.Appearance.ForeColor = Color.White
            nbPedidosV.Appearance.BackColor = Color.Transparent
            nbPedidosV.Appearance.ForeColor = Color.White
            nbAlbaranesV.Appearance.BackColor = Color.Transparent
            nbAlbaranesV.Appearance.ForeColor = Color.White
            nbFacturasV.Appearance.BackColor = Color.Transparent
            nbFacturasV.Appearance.ForeColor = Color.White
        End If

        ' The captions must match these literals exactly, and a caption that matches none of them
        ' leaves no element highlighted.
        Select Case sCaption
            Case "Presupuestos"
                nbPresupuestosV.Appearance.BackColor = Color.LimeGreen
                nbPresupuestosV.Appearance.ForeColor = Color.White
            Case "Pedidos"
                nbPedidosV.Appearance.BackColor = Color.LimeGreen
                nbPedidosV.Appearance.ForeColor = Color.White
            Case "Albaranes"
                nbAlbaranesV.Appearance.BackColor = Color.LimeGreen
                nbAlbaranesV.Appearance.ForeColor = Color.White
            Case "Facturas"
                nbFacturasV.Appearance.BackColor = Color.LimeGreen
                nbFacturasV.Appearance.ForeColor = Color.White
        End Select
    End Sub


    ''' <summary>
    ''' Gives the observations preview area a light yellow background so it stands apart from the
    ''' data row.
    ''' </summary>
    Private Sub grdAuxiliarView_CustomDrawRowPreview(sender As Object, e As RowObjectCustomDrawEventArgs) Handles grdAuxiliarView.CustomDrawRowPreview
        e.Appearance.BackColor = Color.LightGoldenrodYellow
    End Sub

End Class
