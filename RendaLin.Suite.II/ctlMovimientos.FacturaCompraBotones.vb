' Loads the purchase-invoice movements grid and drives the eight document-type buttons that choose
' which movements the control lists. FacturaC queries invoice lines through the shared filter
' sFiltro and binds them as the master table. When the links toggle is green, it also puts
' delivery-note, order, quote, due-date and journal tables into one DataSet, joined by relations,
' so each line can be drilled down. The nav-bar handlers raise an event and call ControlBotones,
' which paints the chosen button LimeGreen. CargarMovimientos later reads that colour to pick
' which loader to rerun, so the highlight doubles as the stored selection.
Partial Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rebuilds the grid for purchase invoices. It lays out the master view, fills it from the
    ''' invoice-line query, and, if links are on, chains linked tables beneath it through DataSet
    ''' relations. It then shows the grid, or hides it when there are no rows.
    ''' </summary>
    Public Sub FacturaC()
        Dim ds As New DataSet
        Dim ds2 As Funciones.DiseñoGrid
        Dim Condiciones As String = ""
        Dim Cadena As String = ""
        Dim dtFacturaC As DataTable

        '///////FACTURAS DE PROVEEDOR/////////
        ssTipoComprasVentas = "Compras"
        ' These shared fields mark the current mode as purchases/invoices for other members of the
        ' control that read them.
        sTipoDoc = "Facturas"
        ' The returned layout's sDatosGridView is what CrearColumnasBandedGridView turns into
        ' columns. The same call shape is reused below for each linked level, passing that level's
        ' field names.
        ds2 = MovimientosGrid("Factura", "strNumFactura", "numCdProvedor", "strNomProve", "numCoste")

        ' Columns are created on BandedGridView1 before data is bound, so the grid has its layout
        ' when the table arrives.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", ds2.sDatosGridView, "Articulos", "ConFacProveedores")

        'Volvemos a llenar el grid
        Cadena = "SELECT FacProveedores.strObserva,   FacProveedores.strNomProve, ConFacProveedores.strNumFactura, ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, ConFacProveedores.numCdAlmacen, ConFacProveedores.numDto, ConFacProveedores.numCantidad, ConFacProveedores.numImporte, ConFacProveedores.numCoste, ConFacProveedores.nIdConFacProve, FacProveedores.fecFecha, ConFacProveedores.strRefFabricante, FacProveedores.numCdProvedor, ConFacProveedores.numDiasAlq, ConFacProveedores.numCoeficiente, ConFacProveedores.fecFechaInicio, ConFacProveedores.fecFechaFin, ConFacProveedores.strGrupoRef, ConFacProveedores.strSubGrupoRef, ConFacProveedores.nIdConAlbProve FROM ConFacProveedores INNER JOIN FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura"
        Condiciones = " ORDER BY ConFacProveedores.strReferencia"
        ' sFiltro is spliced between the JOIN and the ORDER BY. It must be empty or a clause that
        ' fits there. When it is empty, every invoice line is listed, sorted by reference.
        Cadena = Cadena & sFiltro & Condiciones
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConFacProveedores", Cadena)

        ' The bound table is read back as a DataTable so it can join ds. The relations below find
        ' tables by name inside ds, so the master must be added first.
        dtFacturaC = GridControl.DataSource
        ds.Tables.Add(dtFacturaC)

        '/////////////////////////////////////////////////VALORES VINCULADOS A LA FACTURA DE COMPRAS////////////////////////////////////////////////////////
        ' Relaciona las tablas y devuelve los albaranes de la compra
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then

            ' Called before any query below reads IniCtlDoc table and field names.
            CargarConfiVinculosProveedores()

            ' Delivery-note lines joined to their header. The query must select sIdLineaAlb, the
            ' child key of Level2, and sIdLineaPed, the parent key of Level3. Columns(name) on a
            ' column that isn't selected gives Nothing, and Relations.Add then fails.
            Cadena = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

            Dim ds5 As Funciones.DiseñoGrid

            ' Same layout call as the master. The party code, party name and price field names
            ' come from IniCtlDoc, so one query shape serves whichever names are configured.
            ds5 = MovimientosGrid("Albaranes", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dtAlb As DataTable

            'Creamos las subtablas del Grid
            dtAlb = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", ds5.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, Cadena)
            ' The delivery-note table must be in ds before Level2 is added. Level2 links an
            ' invoice line to the delivery-note lines that have the same sIdLineaAlb value; for
            ' example, an invoice line with value 57 expands to every delivery-note line holding
            ' 57. The last argument False creates no unique or foreign-key constraints, so
            ' duplicate or orphan ids do not throw.
            ds.Tables.Add(dtAlb)

            'Relacionamos Pres -> Ped -> Alb -> Fac
            ds.Relations.Add("Level2", ds.Tables(dtFacturaC.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtAlb.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            'Llenamos los Sluegrid de las subtablas
            Cadena = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Turns numCdAlmacen in BandedGridView2 into a lookup showing warehouse code and name.
            ' The same lookup is repeated for the order and quote views.
            objDesignerGridBand.LlenarSlueEnGrid(Cadena, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            ' Relaciona las tablas y devuelve los pedidos de la compra
            Cadena = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "
            ' Order lines joined to their header. The query selects sIdLineaPed, the child key of
            ' Level3, and sIdLineaPre, the parent key of Level4.
            Dim ds3 As Funciones.DiseñoGrid

            ds3 = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)


            Dim dtPed As DataTable


            'Creamos las subtablas del Grid
            dtPed = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", ds3.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, Cadena)
            ' Added before Level3 is created. Level3 hangs the order lines under each
            ' delivery-note line that has the same sIdLineaPed, which makes the chain invoice,
            ' then delivery note, then order.
            ds.Tables.Add(dtPed)

            'Llenamos los Sluegrid de las subtablas
            Cadena = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Warehouse lookup for the order view.
            objDesignerGridBand.LlenarSlueEnGrid(Cadena, BandedGridView3, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            'Relacionamos Pres -> Ped -> Alb -> Fac
            ds.Relations.Add("Level3", ds.Tables(dtAlb.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtPed.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

            ' Relaciona las tablas y devuelve los presupuestos de la compra
            Cadena = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
            ' Quotes are the last level of the chain, so this query carries no further link key
            ' beyond sIdLineaPre.
            Dim ds4 As Funciones.DiseñoGrid
            ds4 = MovimientosGrid("Presupuestos", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)


            Dim dtPre As DataTable

            'Creamos las subtablas del Grid
            dtPre = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView4, "Referencias", ds4.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, Cadena)
            ' Level4 is added after this table joins ds. It shows under each order line the quote
            ' lines that share its sIdLineaPre.
            ds.Tables.Add(dtPre)

            'Relacionamos Pres -> Ped -> Alb -> Fac
            ds.Relations.Add("Level4", ds.Tables(dtPed.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtPre.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            'Llenamos los Sluegrid de las subtablas
            Cadena = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Warehouse lookup for the quote view.
            objDesignerGridBand.LlenarSlueEnGrid(Cadena, BandedGridView4, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")


            ' The due-date query has no filter of its own. Only the Level9 relation limits what
            ' each invoice shows, to the receipts with the same strNumFactura.
            Cadena = "SELECT " & IniCtlDoc.sTablaVtos & ".strNumRecibo, " & IniCtlDoc.sTablaVtos & ".fecFechaVto, " & IniCtlDoc.sTablaVtos & ".numImporteVto, " & IniCtlDoc.sTablaVtos & ".numPendienteVto, " & IniCtlDoc.sTablaVtos & ".bolDevolucion, " & IniCtlDoc.sTablaVtos & ".bolAgrupado, " & IniCtlDoc.sTablaVtos & ".bolPendiente, " & IniCtlDoc.sTablaVtos & ".bolCobrado, " & IniCtlDoc.sTablaVtos & ".bolRemesado, " & IniCtlDoc.sTablaVtos & ".strNumFactura, " & IniCtlDoc.sTablaVtos & ".fecFechaFactura, " & IniCtlDoc.sTablaVtos & ".numCdFormaPago, " & IniCtlDoc.sTablaVtos & ".strConcepto FROM " & IniCtlDoc.sTablaVtos

            ' ds5 is reused only as a holder for this layout. Each row gives caption, field, width
            ' and editor kind, for example "Importe Pendiente" bound to numPendienteVto, 95 wide,
            ' shown as an amount.
            ds5.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "140", "Texto"}, {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"}, {"Importe Vencimiento", "numImporteVto", "95", "Importe"}, {"Importe Pendiente", "numPendienteVto", "95", "Importe"}, {"Nº Factura", "strNumFactura", "95", "Texto"}, {"Fecha Factura", "fecFechaFactura", "95", "Fecha"}, {"Forma Pago", "numCdFormaPago", "150", "Texto"}, {"Devolución", "bolDevolucion", "80", "CheckBox"}, {"Agrupado", "bolAgrupado", "80", "CheckBox"}, {"Pendiente", "bolPendiente", "80", "CheckBox"}, {"Cobrado", "bolCobrado", "80", "CheckBox"}, {"Remesado", "bolRemesado", "80", "CheckBox"}, {"Concepto", "strConcepto", "200", "Memo"}}
            Dim dtVto As DataTable

            'Creamos las subtablas del Grid
            dtVto = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Recibos", ds5.sDatosGridView, "Vencimientos Vinculados", IniCtlDoc.sTablaVtos, Cadena)

            'Añadimos el Pie para mostrar la suma de Ventos Pendientes
            BandedGridView9.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})
            ' Footer sums for pending and total due amounts, formatted as currency with two
            ' decimals in the current culture. For example, receipts of 120.50 and 79.50 pending
            ' show a footer of 200.00.
            BandedGridView9.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})

            'Llenamos los Sluegrid de las subtablas
            Cadena = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            ' Turns numCdFormaPago into a lookup of payment-method code and name, 300 wide for the
            ' name.
            objDesignerGridBand.LlenarSlueEnGrid(Cadena, BandedGridView9, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago")


            'Mostramos el pie de los vtos.
            BandedGridView9.OptionsView.ShowFooter = True

            ' After this add, Level9 links each invoice to its due dates by strNumFactura. A
            ' receipt whose strNumFactura matches no loaded invoice is simply not shown.
            ds.Tables.Add(dtVto)

            'Relacionamos Fac -> Vtos
            ds.Relations.Add("Level9", ds.Tables(dtFacturaC.TableName).Columns("strNumFactura"), ds.Tables(dtVto.TableName).Columns("strNumFactura"), False)

            '///////////////////////////////////////////////// DIARIO ///////////////////////////////////////////////////////////
            Cadena = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA
                FROM XDiario "
            ' Journal layout, in the same caption, field, width, kind format as the due-date
            ' layout above.
            ds5.sDatosGridView = {{"Nº Asiento", "ASIEN", "80", "Entero"}, {"Fecha", "FECHA", "90", "Fecha"}, {"Cuenta", "SUBCTA", "90", "Texto"}, {"Título", "TITULO", "150", "Texto"}, {"Concepto", "CONCEPTO", "150", "Texto"}, {"Debe", "EURODEBE", "90", "Importe"}, {"Haber", "EUROHABER", "90", "Importe"}, {"Base Imponible", "BASEEURO", "90", "Importe"}, {"% IVA.", "IVA", "70", "Porcentaje"}, {"% RE", "RECEQUIV", "70", "Porcentaje"}, {"Nº Factura", "sDOCUMENTO", "90", "Texto"}, {"Serie", "sCLAVE", "50", "Texto"}, {"Su Documento", "DOCUMENTO", "95", "Texto"}, {"Traspasado", "BOLTRAS", "80", "CheckBox"}}

            Dim dtAsiento As DataTable

            'Creamos las subtablas del Grid
            dtAsiento = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView10, "Asiento", ds5.sDatosGridView, "Asiento Vinculado", "XDiario", Cadena)

            'Añadimos el Pie para mostrar la suma del Debe y el Haber
            BandedGridView10.Columns("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
            ' Showing both sums lets the user compare Debe against Haber for the linked entry.
            BandedGridView10.Columns("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})


            'Mostramos el pie del asiento
            BandedGridView10.OptionsView.ShowFooter = True

            ' After this add, Level10 matches the invoice's strNumFactura against the journal's
            ' sDOCUMENTO column, because the journal stores the invoice number there.
            ds.Tables.Add(dtAsiento)

            'Relacionamos Fac -> Asiento
            ds.Relations.Add("Level10", ds.Tables(dtFacturaC.TableName).Columns("strNumFactura"), ds.Tables(dtAsiento.TableName).Columns("sDOCUMENTO"), False)

        End If
        ' Rebinding after the relations exist lets the grid see the relations of the table's
        ' DataSet as detail levels. This runs whether or not links were added, so with links off
        ' the grid shows the flat invoice lines.
        GridControl.DataSource = dtFacturaC
        ' The links toggle is shown in this mode because invoices have linked levels to display.
        cmdIncluirVinculos.Visible = True

        ' An empty result hides both the grid and the search control rather than showing an empty
        ' grid.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True

            'Mostramos el pie de las líneas
            BandedGridView1.OptionsView.ShowFooter = True

            'Añadimos el Pie para mostrar la suma de los importes
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        End If

        ' The pending-only button is hidden while purchase invoices are shown.
        cmdSoloPend.Visible = False
    End Sub

    ''' <summary>
    ''' Each nav handler follows the same order: it raises its event to listeners, then marks its
    ''' own button. Sales buttons use 1 to 4 (quote, order, delivery note, invoice) and purchase
    ''' buttons use 5 to 8 in the same order.
    ''' </summary>
    Private Sub nbPreV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreV.ElementClick
        RaiseEvent ClickPreV()
        ControlBotones(1)
    End Sub

    Private Sub nbPreC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreC.ElementClick
        RaiseEvent ClickPreC()
        ControlBotones(5)
    End Sub
    Private Sub nbPedV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedV.ElementClick
        RaiseEvent ClickPedV()
        ControlBotones(2)
    End Sub
    Private Sub nbPedC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedC.ElementClick
        RaiseEvent ClickPedC()
        ControlBotones(6)
    End Sub
    Private Sub nbAlbV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbV.ElementClick
        RaiseEvent ClickAlbV()
        ControlBotones(3)
    End Sub
    Private Sub nbAlbC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbC.ElementClick
        RaiseEvent ClickAlbC()
        ControlBotones(7)
    End Sub
    Private Sub nbFacV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacV.ElementClick
        RaiseEvent ClickFacV()
        ControlBotones(4)
    End Sub
    Private Sub nbFacC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacC.ElementClick
        RaiseEvent ClickFacC()
        ControlBotones(8)
    End Sub
    ''' <summary>
    ''' Resets all eight buttons to the active palette's idle colours, then paints button n
    ''' LimeGreen with white text. For n from 1 to 8, exactly one button is green afterwards; any
    ''' other n leaves all of them reset.
    ''' </summary>
    Private Sub ControlBotones(n As Integer)

        ' Buttons are reset to the idle colours of the Calmness and Sharpness palettes.
        ' Under any other palette, they are reset to the skin's default colours.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbPreV.Appearance.BackColor = Color.WhiteSmoke
            nbPreV.Appearance.ForeColor = Color.Black
            nbPedV.Appearance.BackColor = Color.WhiteSmoke
            nbPedV.Appearance.ForeColor = Color.Black
            nbAlbV.Appearance.BackColor = Color.WhiteSmoke
            nbAlbV.Appearance.ForeColor = Color.Black
            nbFacV.Appearance.BackColor = Color.WhiteSmoke
            nbFacV.Appearance.ForeColor = Color.Black
            nbPreC.Appearance.BackColor = Color.WhiteSmoke
            nbPreC.Appearance.ForeColor = Color.Black
            nbPedC.Appearance.BackColor = Color.WhiteSmoke
            nbPedC.Appearance.ForeColor = Color.Black
            nbAlbC.Appearance.BackColor = Color.WhiteSmoke
            nbAlbC.Appearance.ForeColor = Color.Black
            nbFacC.Appearance.BackColor = Color.WhiteSmoke
            nbFacC.Appearance.ForeColor = Color.Black
        ElseIf DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbPreV.Appearance.BackColor = Color.Transparent
            nbPreV.Appearance.ForeColor = Color.White
            nbPedV.Appearance.BackColor = Color.Transparent
            nbPedV.Appearance.ForeColor = Color.White
            nbAlbV.Appearance.BackColor = Color.Transparent
            nbAlbV.Appearance.ForeColor = Color.White
            nbFacV.Appearance.BackColor = Color.Transparent
            nbFacV.Appearance.ForeColor = Color.White
            nbPreC.Appearance.BackColor = Color.Transparent
            nbPreC.Appearance.ForeColor = Color.White
            nbPedC.Appearance.BackColor = Color.Transparent
            nbPedC.Appearance.ForeColor = Color.White
            nbAlbC.Appearance.BackColor = Color.Transparent
            nbAlbC.Appearance.ForeColor = Color.White
            nbFacC.Appearance.BackColor = Color.Transparent
            nbFacC.Appearance.ForeColor = Color.White
        Else
            For Each nb In {nbPreV, nbPedV, nbAlbV, nbFacV, nbPreC, nbPedC, nbAlbC, nbFacC}
                nb.Appearance.BackColor = Color.Empty
                nb.Appearance.ForeColor = Color.Empty
            Next
        End If

        ' The green back colour set here is the value CargarMovimientos tests. The idle colours
        ' chosen above are never LimeGreen, so a reset button is never taken as selected.
        Select Case n
            Case 1
                nbPreV.Appearance.BackColor = Color.LimeGreen
                nbPreV.Appearance.ForeColor = Color.White

            Case 2
                nbPedV.Appearance.BackColor = Color.LimeGreen
                nbPedV.Appearance.ForeColor = Color.White
            Case 3
                nbAlbV.Appearance.BackColor = Color.LimeGreen
                nbAlbV.Appearance.ForeColor = Color.White
            Case 4
                nbFacV.Appearance.BackColor = Color.LimeGreen
                nbFacV.Appearance.ForeColor = Color.White

            Case 5
                nbPreC.Appearance.BackColor = Color.LimeGreen
                nbPreC.Appearance.ForeColor = Color.White
            Case 6
                nbPedC.Appearance.BackColor = Color.LimeGreen
                nbPedC.Appearance.ForeColor = Color.White
            Case 7
                nbAlbC.Appearance.BackColor = Color.LimeGreen
                nbAlbC.Appearance.ForeColor = Color.White
            Case 8
                nbFacC.Appearance.BackColor = Color.LimeGreen
                nbFacC.Appearance.ForeColor = Color.White

        End Select

    End Sub

    ''' <summary>
    ''' Reruns the loader of whichever button is LimeGreen. For example, clicking nbAlbC calls
    ''' ControlBotones(7), and a later call here runs AlbaranC. If no button has been marked yet,
    ''' nothing is loaded. The checks are independent Ifs rather than an ElseIf chain, so each green
    ''' button found triggers its loader.
    ''' </summary>
    Public Sub CargarMovimientos()
        If nbPreV.Appearance.BackColor = Color.LimeGreen Then
            PresupuestoV()
        End If
        If nbPedV.Appearance.BackColor = Color.LimeGreen Then
            PedidoV()
        End If
        If nbAlbV.Appearance.BackColor = Color.LimeGreen Then
            AlbaranV()
        End If
        If nbFacV.Appearance.BackColor = Color.LimeGreen Then
            FacturaV()
        End If
        If nbPreC.Appearance.BackColor = Color.LimeGreen Then
            PresupuestoC()
        End If
        If nbPedC.Appearance.BackColor = Color.LimeGreen Then
            PedidoC()
        End If
        If nbAlbC.Appearance.BackColor = Color.LimeGreen Then
            AlbaranC()
        End If
        If nbFacC.Appearance.BackColor = Color.LimeGreen Then
            FacturaC()
        End If

    End Sub

End Class
