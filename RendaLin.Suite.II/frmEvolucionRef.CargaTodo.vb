' Loads one article reference in one warehouse into a master-detail grid. The master row holds the
' article's data and stock. Detail lists hold the customer and supplier document lines that move
' it: delivery notes, direct invoices and orders, plus open rental lines when the company is set
' up for rentals. Each list goes through the same steps: build a SQL string, describe its columns,
' let objDesignerGridBand.CrearColumnasGrid shape the view and return the data table, add footer
' sums, add the table to a fresh DataSet and relate it to the master table by strReferencia, then
' fill the warehouse lookup. The master table is added first because every relation points to it,
' and the grid is bound only after all relations exist. bPrimeraVez is passed to every layout call
' and is set to True only when the whole load has finished.
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports Funciones

Partial Public Class frmEvolucionRef
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the whole grid for the reference sRef in warehouse nCodAlmacen. sRef filters every
    ''' query. nCodAlmacen filters every detail query and names the master table. Calling it again
    ''' builds a new DataSet and a new set of relations rather than updating the previous ones.
    ''' </summary>
    Public Sub CargarTodo(ByVal nCodAlmacen As Integer, ByVal sRef As String)

        ' Holds one query at a time. Each value is handed to CrearColumnasGrid or LlenarSlueEnGrid
        ' before the next assignment overwrites it.
        Dim sConsulta As String
        Dim dtsCabeceras As DataTable
        Dim dtsAlbaranesVenta As DataTable
        Dim dtsFacturasVenta As DataTable

        Dim dtsAlbaranesCompra As DataTable
        Dim dtsFacturasCompra As DataTable
        Dim dtsPedidosCompra As DataTable
        Dim dtsPedidosVenta As DataTable

        ' These two tables are only filled when the rental flag in the general configuration is
        ' set. Otherwise they stay Nothing and are never added to the DataSet.
        Dim dtsAlquiladosCliente As DataTable
        Dim dtsAlquiladosProveedor As DataTable

        Dim sNombreAlmacen As String
        Dim varDatosGrid As DiseñoGrid = Nothing
        ' A new DataSet on each call means tables and relations from an earlier load are not
        ' carried over. Relation names such as "AlbaranV" can therefore be added again without
        ' clashing.
        Dim dstArticulos As DataSet = New DataSet

        ' The early exits read the form fields sReferencia and nAlma, not the parameters. They run
        ' before the wait form opens, so returning here leaves nothing open and queries nothing.
        If sReferencia = "" Then Exit Sub
        If nAlma = 0 Then Exit Sub

        ' Doubling single quotes keeps the reference inside the SQL string literal. For example, a
        ' reference AB'12 becomes AB''12, which the server reads back as AB'12. Every query below
        ' uses sRefSql, never sRef.
        Dim sRefSql As String = Replace(sRef, "'", "''")

        ' With nCodAlmacen = 2 this gives "Almacen2", which is passed as the table-name argument
        ' of the master layout call.
        sNombreAlmacen = "Almacen" & nCodAlmacen

        ' The wait form opened here is closed only near the end, after all tables are loaded and
        ' the grid is bound.
        Call modInicio.AbrirFrmEspere()
        Call InfoAlmacen(sRef, nCodAlmacen)


        ' The stock table name is built from the form field nAlma, so nAlma = 3 joins Almacen3.
        ' Because the join is INNER, an article with no row in that table produces no master row,
        ' and the detail lists then have no parent row to appear under. The LEFT join to
        ' ArticulosImagen keeps the article even when it has no picture, with imgFoto left null.
        sConsulta = "SELECT Articulos.strReferencia, Articulos.strDescripcion, Articulos.strUdesMedida, Articulos.strRefProve, Articulos.strEan," _
                       & " Articulos.strCodFamilia, Articulos.strCodSubFamilia, Articulos.numCdProveedor, Articulos.numPVP, Articulos.numTarifa1," _
                       & " Articulos.numTarifa2, Articulos.numTarifa3, Articulos.numTarifa4, Articulos.numCoste, Articulos.strCdGrupoRef, Articulos.strCdSubGrupoRef, " _
                       & " ArticulosImagen.imgFoto, Almacen" & nAlma & ".numStock" _
                       & " FROM Articulos" _
                       & " INNER JOIN Almacen" & nAlma & " ON Articulos.strReferencia = Almacen" & nAlma & ".IdArticulo" _
                       & " LEFT OUTER JOIN ArticulosImagen ON Articulos.strReferencia = ArticulosImagen.strReferencia" _
                       & " WHERE Articulos.strReferencia='" & sRefSql & "'" _
                       & " ORDER BY Articulos.strReferencia, Articulos.strDescripcion"

        ' Each row has four strings: column caption, field name, width in pixels and a display
        ' kind such as Texto, Precio or Imagen. imgImagen is listed although the query does not
        ' return it.
        varDatosGrid.sDatosGridView = New String(,) {{"Referencia", "strReferencia", "100", "Texto"}, {"Imagen", "imgFoto", "100", "Imagen"}, _
                                                   {"Descripción", "strDescripcion", "400", "Memo"}, {" ", "imgImagen", "30", "Object"}, _
                                                   {"Stock", "numStock", "100", "Cantidad"}, {"P.V.P.", "numPVP", "95", "Importe"}, _
                                                   {"Tarifa 1", "numTarifa1", "100", "Precio"}, {"Tarifa 2", "numTarifa2", "100", "Precio"}, _
                                                   {"Tarifa 3", "numTarifa3", "100", "Precio"}, {"Tarifa 4", "numTarifa4", "100", "Precio"}, _
                                                   {"Coste", "numCoste", "100", "Precio"}, {"U/M", "strUdesMedida", "100", "Texto"}, _
                                                   {"Ref. Proveedor", "strRefProve", "110", "Texto"}, {"Cod. Barras", "strEan", "100", "Texto"}, _
                                                   {"Familia", "strCodFamilia", "100", "Texto"}, {"SubFamilia", "strCodSubFamilia", "100", "Texto"}, _
                                                   {"Proveedor", "numCdProveedor", "100", "Entero"}}

        ' Shapes grdAuxiliarView from the array and returns the master DataTable. Its TableName is
        ' later used to find it inside dstArticulos when each relation is built.
        dtsCabeceras = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, Text, varDatosGrid.sDatosGridView, "Listado", sNombreAlmacen, sConsulta, False, bPrimeraVez, False)

        ' imgImagen has no matching field in the query, so it is an unbound column. Typing it as
        ' Object lets it carry whatever value is supplied for it, such as an image.
        grdAuxiliarView.Columns("imgImagen").UnboundType = UnboundColumnType.Object

        ' Llenamos los sluelookuoedit
        sConsulta = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' The arguments are the lookup query, the view, the key field with its caption and width,
        ' the display field with its caption and width, and the view column to attach to. Here the
        ' Familias key strCdFamilia feeds the view column strCodFamilia, so the grid shows the
        ' family description instead of the bare code.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdAuxiliarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")

        sConsulta = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        ' This works the same way for subfamilies. The key strCdSubFamilia is matched against the
        ' view column strCodSubFamilia.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdAuxiliarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")

        sConsulta = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        ' Supplier codes in numCdProveedor are shown with the supplier name from Proveedores. Here
        ' the key field and the view column share the same name.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdAuxiliarView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor")

        grdAuxiliarView.OptionsView.ShowViewCaption = False

        ' The master table goes in first, because every later Relations.Add looks it up by
        ' dtsCabeceras.TableName. DataSet.Tables.Add throws if a table already belongs to another
        ' DataSet, so each table CrearColumnasGrid returns must not be attached elsewhere.
        dstArticulos.Tables.Add(dtsCabeceras)

        ' nPend is computed on the server as ordered minus served. For example, a line with
        ' numCantidad 10 and numServidas 4 gives nPend 6. The newest delivery notes come first.
        sConsulta = "SELECT ConAlbClientes.numCantidad - ConAlbClientes.numServidas AS nPend, AlbClientes.numCdCliente, AlbClientes.strNomCliente," _
                      & " AlbClientes.strNumAlbaran, AlbClientes.fecFecha, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion," _
                      & " ConAlbClientes.numCdAlmacen, ConAlbClientes.numCantidad, ConAlbClientes.numServidas FROM ConAlbClientes" _
                      & " INNER JOIN  AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran" _
                      & " WHERE ConAlbClientes.numCdAlmacen=" & nCodAlmacen & " AND ConAlbClientes.strReferencia='" & sRefSql & "'" _
                      & " ORDER BY AlbClientes.fecFecha DESC "

        ' The Facturadas caption sits over numServidas and Pendientes over nPend. The imgToolTip
        ' column is not in the query, like imgImagen in the master.
        varDatosGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, _
                                                   {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                                                   {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Facturadas", "numServidas", "90", "Cantidad"}, _
                                                   {"Pendientes", "nPend", "90", "Cantidad"}, {"Código", "numCdCliente", "80", "Entero"}, _
                                                   {"Cliente", "strNomCliente", "250", "Texto"}, {"Nº Albarán", "strNumAlbaran", "90", "Texto"}, _
                                                   {"F. Albarán", "fecFecha", "95", "Fecha"}}

        ' The band caption marks these lines as warehouse outputs. The returned table becomes the
        ' first child list of the master row.
        dtsAlbaranesVenta = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewAlbaranV, "Listado de Referencias (SALIDAS ALMACEN)", varDatosGrid.sDatosGridView, "Albaranes de Ventas", "ConAlbClientes", sConsulta, False, bPrimeraVez, False)

        ' Each summary sums its column across the detail rows and formats it with n2. For example,
        ' quantities 5, 2.5 and 1 show as 8.50 in the current culture's number format.
        BandedGridViewAlbaranV.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        BandedGridViewAlbaranV.Columns("numServidas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:n2}")})
        BandedGridViewAlbaranV.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})

        ' The sums added above are only drawn when the footer is visible.
        BandedGridViewAlbaranV.OptionsView.ShowFooter = True
        ' esta vista no debe tener titulo de vista. Debe ser la que lo tenga
        BandedGridViewAlbaranV.OptionsView.ShowViewCaption = False

        dstArticulos.Tables.Add(dtsAlbaranesVenta)

        ' Links master and detail on strReferencia. The final False creates no constraints, so a
        ' detail row without a matching master row does not throw, and the master column need not
        ' be unique. Both tables must have a strReferencia column and the relation name must be
        ' unique in the DataSet, or Add throws.
        dstArticulos.Relations.Add("AlbaranV", dstArticulos.Tables(dtsCabeceras.TableName).Columns("strReferencia"), dstArticulos.Tables(dtsAlbaranesVenta.TableName).Columns("strReferencia"), False)

        ' Llenamos los sluelookuoedit
        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The lookup query has no ORDER BY, so warehouses appear in whatever order the server
        ' returns them. The code is shown with its warehouse name.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridViewAlbaranV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        ' DetailHeight caps how tall the detail area for a master row grows before it scrolls. The
        ' same value, 650, is used for every detail view.
        BandedGridViewAlbaranV.DetailHeight = 650

        ' Only invoice lines whose links to a delivery-note line and to a ticket line are both
        ' zero are kept. The band caption calls these direct invoices. A line with a nonzero link
        ' is left out of this grid.
        sConsulta = "SELECT FacClientes.numCdCliente, FacClientes.strNomCliente, FacClientes.strNumFactura, FacClientes.fecFecha," _
                      & " ConFacClientes.strReferencia, ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen," _
                      & " ConFacClientes.numCantidad FROM ConFacClientes" _
                      & " INNER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura" _
                      & " WHERE ConFacClientes.nIdConAlbCliente = 0 AND ConFacClientes.nIdConTicCliente=0" _
                      & " And ConFacClientes.numCdAlmacen=" & nCodAlmacen & " AND ConFacClientes.strReferencia='" & sRefSql & "'" _
                      & " ORDER BY FacClientes.fecFecha DESC "

        ' This layout has no served or pending columns. numCantidad is shown under the caption
        ' Facturadas.
        varDatosGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, _
                                                   {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                                                   {"Facturadas", "numCantidad", "90", "Cantidad"}, {"Código", "numCdCliente", "80", "Entero"}, _
                                                   {"Cliente", "strNomCliente", "250", "Texto"}, {"Nº Factura", "strNumFactura", "90", "Texto"}, _
                                                   {"F. Factura", "fecFecha", "95", "Fecha"}}

        ' This table becomes a second child list of the master row, next to the customer delivery
        ' notes.
        dtsFacturasVenta = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewFacturaV, "Listado de Referencias (SALIDAS ALMACEN)", varDatosGrid.sDatosGridView, "Facturas de Ventas Directas", "ConFacClientes", sConsulta, False, bPrimeraVez, False)

        ' Only the quantity is summed here, since the query returns no served amount.
        BandedGridViewFacturaV.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})

        BandedGridViewFacturaV.OptionsView.ShowFooter = True
        ' esta vista no debe tener titulo de vista. Debe ser la que lo tenga
        BandedGridViewFacturaV.OptionsView.ShowViewCaption = False

        dstArticulos.Tables.Add(dtsFacturasVenta)

        ' Has the same shape as the AlbaranV relation, under its own name "FacturaV".
        dstArticulos.Relations.Add("FacturaV", dstArticulos.Tables(dtsCabeceras.TableName).Columns("strReferencia"), dstArticulos.Tables(dtsFacturasVenta.TableName).Columns("strReferencia"), False)

        ' Llenamos los sluelookuoedit
        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridViewFacturaV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        BandedGridViewFacturaV.DetailHeight = 650

        ' This mirrors the customer delivery-note query for suppliers. nPend is again numCantidad
        ' minus numServidas, and the supplier code column is spelled numCdProvedor as in the
        ' supplier tables.
        sConsulta = "SELECT ConAlbProveedores.numCantidad - ConAlbProveedores.numServidas AS nPend, AlbProveedores.numCdProvedor," _
                      & " AlbProveedores.strNomProve, AlbProveedores.strNumAlbaran, AlbProveedores.fecFecha," _
                      & " ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen," _
                      & " ConAlbProveedores.numCantidad, ConAlbProveedores.numServidas" _
                      & " FROM ConAlbProveedores" _
                      & " INNER JOIN AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran" _
                      & " WHERE ConAlbProveedores.numCdAlmacen=" & nCodAlmacen & " AND ConAlbProveedores.strReferencia='" & sRefSql & "'" _
                      & " ORDER BY AlbProveedores.fecFecha DESC"


        ' This uses the same column set as the sales delivery notes, with supplier fields in place
        ' of customer fields. The field names must match the query aliases exactly, including
        ' numCdProvedor.
        varDatosGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, _
                                                      {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                                                      {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Facturadas", "numServidas", "90", "Cantidad"}, _
                                                      {"Pendientes", "nPend", "90", "Cantidad"}, {"Código", "numCdProvedor", "80", "Entero"}, _
                                                      {"Proveedor", "strNomProve", "250", "Texto"}, {"Nº Albarán", "strNumAlbaran", "90", "Texto"}, _
                                                      {"F. Albarán", "fecFecha", "95", "Fecha"}}

        ' The band caption marks these lines as warehouse inputs.
        dtsAlbaranesCompra = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewAlbaranC, "Listado de Referencias (ENTRADAS ALMACEN)", varDatosGrid.sDatosGridView, "Albaranes de Compras", "ConAlbProveedores", sConsulta, False, bPrimeraVez, False)

        ' The same three sums as the sales delivery notes are added: quantity, served and pending.
        BandedGridViewAlbaranC.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        BandedGridViewAlbaranC.Columns("numServidas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:n2}")})
        BandedGridViewAlbaranC.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        BandedGridViewAlbaranC.OptionsView.ShowFooter = True
        ' esta vista no debe tener titulo de vista. Debe ser la que lo tenga
        BandedGridViewAlbaranC.OptionsView.ShowViewCaption = False

        dstArticulos.Tables.Add(dtsAlbaranesCompra)

        ' Relates supplier delivery-note lines to the master reference under the name "AlbaranC".
        dstArticulos.Relations.Add("AlbaranC", dstArticulos.Tables(dtsCabeceras.TableName).Columns("strReferencia"), dstArticulos.Tables(dtsAlbaranesCompra.TableName).Columns("strReferencia"), False)

        ' Llenamos los sluelookuoedit
        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridViewAlbaranC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        BandedGridViewAlbaranC.DetailHeight = 650

        ' Keeps only supplier invoice lines whose delivery-note link is zero. Unlike the sales
        ' invoices, there is no ticket-link condition here.
        sConsulta = "SELECT FacProveedores.numCdProvedor, FacProveedores.strNomProve, FacProveedores.strNumFactura," _
                      & " FacProveedores.fecFecha, ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion," _
                      & " ConFacProveedores.numCdAlmacen, ConFacProveedores.numCantidad FROM ConFacProveedores" _
                      & " INNER JOIN FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura" _
                      & " WHERE ConFacProveedores.nIdConAlbProve = 0 AND ConFacProveedores.numCdAlmacen=" & nCodAlmacen & " AND ConFacProveedores.strReferencia='" & sRefSql & "'" _
                      & " ORDER BY FacProveedores.fecFecha DESC "

        varDatosGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, _
                                                  {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                                                  {"Facturadas", "numCantidad", "90", "Cantidad"}, {"Código", "numCdProvedor", "80", "Entero"}, _
                                                  {"Proveedor", "strNomProve", "250", "Texto"}, {"Nº Factura", "strNumFactura", "90", "Texto"}, _
                                                  {"F. Factura", "fecFecha", "95", "Fecha"}}

        ' This is the fourth child list. It is added after the purchase delivery notes, so the
        ' detail lists follow the order of these blocks.
        dtsFacturasCompra = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewFacturaC, "Listado de Referencias (ENTRADAS ALMACEN)", varDatosGrid.sDatosGridView, "Facturas de Compras Directas", "ConFacProveedores", sConsulta, False, bPrimeraVez, False)

        BandedGridViewFacturaC.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        BandedGridViewFacturaC.OptionsView.ShowFooter = True
        ' esta vista no debe tener titulo de vista. Debe ser la que lo tenga
        BandedGridViewFacturaC.OptionsView.ShowViewCaption = False

        dstArticulos.Tables.Add(dtsFacturasCompra)

        ' Relates direct purchase invoice lines to the master row under the name "FacturaC".
        dstArticulos.Relations.Add("FacturaC", dstArticulos.Tables(dtsCabeceras.TableName).Columns("strReferencia"), dstArticulos.Tables(dtsFacturasCompra.TableName).Columns("strReferencia"), False)

        ' Llenamos los sluelookuoedit
        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridViewFacturaC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        BandedGridViewFacturaC.DetailHeight = 650

        ' For supplier orders, nPend is ordered minus received. For example, numCantidad 12 with
        ' numServidas 12 gives 0, and the line still appears because nothing in the WHERE clause
        ' filters on nPend.
        sConsulta = "SELECT ConPedProveedores.numCantidad - ConPedProveedores.numServidas AS nPend," _
                      & " PedProveedores.numCdProvedor, PedProveedores.strNomProve, PedProveedores.strNumPedido," _
                       & " PedProveedores.fecFecha, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion," _
                       & " ConPedProveedores.numCdAlmacen, ConPedProveedores.numCantidad, ConPedProveedores.numServidas" _
                       & " FROM ConPedProveedores" _
                      & " INNER JOIN PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido" _
                      & " WHERE ConPedProveedores.numCdAlmacen=" & nCodAlmacen & " AND ConPedProveedores.strReferencia='" & sRefSql & "'" _
                      & " ORDER BY PedProveedores.fecFecha DESC "

        ' Here numServidas is captioned Albaranadas rather than Facturadas, since these are order
        ' lines.
        varDatosGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, _
                                                  {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                                                  {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Albaranadas", "numServidas", "90", "Cantidad"}, _
                                                  {"Pendientes", "nPend", "90", "Cantidad"}, {"Código", "numCdProvedor", "80", "Entero"}, _
                                                  {"Proveedor", "strNomProve", "250", "Texto"}, {"Nº Pedido", "strNumPedido", "90", "Texto"}, _
                                                  {"F. Pedido", "fecFecha", "95", "Fecha"}}

        ' The band caption marks these lines as pending inputs.
        dtsPedidosCompra = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewPedidoC, "Listado de Referencias Pendientes de Entrar", varDatosGrid.sDatosGridView, "Pedidos de Compras", "ConPedProveedores", sConsulta, False, bPrimeraVez, False)

        BandedGridViewPedidoC.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        BandedGridViewPedidoC.Columns("numServidas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:n2}")})
        BandedGridViewPedidoC.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        BandedGridViewPedidoC.OptionsView.ShowFooter = True
        ' esta vista no debe tener titulo de vista. Debe ser la que lo tenga
        BandedGridViewPedidoC.OptionsView.ShowViewCaption = False

        dstArticulos.Tables.Add(dtsPedidosCompra)

        ' Relates supplier order lines to the master row under the name "PedidoC".
        dstArticulos.Relations.Add("PedidoC", dstArticulos.Tables(dtsCabeceras.TableName).Columns("strReferencia"), dstArticulos.Tables(dtsPedidosCompra.TableName).Columns("strReferencia"), False)

        ' Llenamos los sluelookuoedit
        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridViewPedidoC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        BandedGridViewPedidoC.DetailHeight = 650


        ' This is the customer counterpart of the supplier orders, with the same nPend arithmetic
        ' and ordering by date descending.
        sConsulta = "SELECT ConPedClientes.numCantidad - ConPedClientes.numServidas AS nPend," _
                        & " PedClientes.numCdCliente, PedClientes.strNomCliente, PedClientes.strNumPedido, PedClientes.fecFecha," _
                        & " ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen," _
                        & " ConPedClientes.numCantidad, ConPedClientes.numServidas FROM ConPedClientes INNER JOIN" _
                      & " PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido" _
                      & " WHERE ConPedClientes.numCdAlmacen=" & nCodAlmacen & " AND ConPedClientes.strReferencia='" & sRefSql & "'" _
                      & " ORDER BY PedClientes.fecFecha DESC "


        varDatosGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, _
                                                  {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                                                  {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Albaranadas", "numServidas", "90", "Cantidad"}, _
                                                  {"Pendientes", "nPend", "90", "Cantidad"}, {"Código", "numCdCliente", "80", "Entero"}, _
                                                  {"Cliente", "strNomCliente", "250", "Texto"}, {"Nº Pedido", "strNumPedido", "90", "Texto"}, _
                                                  {"F. Pedido", "fecFecha", "95", "Fecha"}}

        ' The band caption marks these lines as pending outputs.
        dtsPedidosVenta = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewPedidoV, "Listado de Referencias Pendientes de Salir", varDatosGrid.sDatosGridView, "Pedidos de Ventas", "ConPedClientes", sConsulta, False, bPrimeraVez, False)

        BandedGridViewPedidoV.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        BandedGridViewPedidoV.Columns("numServidas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:n2}")})
        BandedGridViewPedidoV.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        BandedGridViewPedidoV.OptionsView.ShowFooter = True
        ' esta vista no debe tener titulo de vista. Debe ser la que lo tenga
        BandedGridViewPedidoV.OptionsView.ShowViewCaption = False

        dstArticulos.Tables.Add(dtsPedidosVenta)

        ' Relates customer order lines to the master row under the name "PedidoV". This is the
        ' last child list that is always added.
        dstArticulos.Relations.Add("PedidoV", dstArticulos.Tables(dtsCabeceras.TableName).Columns("strReferencia"), dstArticulos.Tables(dtsPedidosVenta.TableName).Columns("strReferencia"), False)

        ' Llenamos los sluelookuoedit
        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridViewPedidoV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        BandedGridViewPedidoV.DetailHeight = 650

        ' Customer rentals are only queried and linked when the rental flag is set in the general
        ' configuration. Otherwise the master row shows only the six lists above.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            ' Only rental delivery notes (bolAlquiler = 1) with something still out are kept,
            ' where nPend is numCantidad minus numDevAlq. For example, 5 rented and 5 returned
            ' gives 0, so the line is dropped. 5 rented and 2 returned gives 3, so the line is
            ' kept.
            sConsulta = "SELECT ConAlbClientes.numCantidad - ConAlbClientes.numDevAlq AS nPend, AlbClientes.fecFecha, AlbClientes.numCdCliente," _
                                  & " AlbClientes.strNomCliente, ConAlbClientes.numCdAlmacen, AlbClientes.strNumAlbaran," _
                                  & " ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion" _
                                  & " FROM ConAlbClientes" _
                                  & " INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran " _
                                  & " WHERE ConAlbClientes.numCantidad - ConAlbClientes.numDevAlq > 0 AND AlbClientes.bolAlquiler = 1" _
                                  & " AND ConAlbClientes.numCdAlmacen=" & nCodAlmacen & " AND ConAlbClientes.strReferencia='" & sRefSql & "'" _
                                  & " ORDER BY AlbClientes.fecFecha DESC "

            ' nPend is captioned Alquiladas here. It counts units still out, not units pending
            ' delivery.
            varDatosGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, _
                                                       {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                                                       {"Alquiladas", "nPend", "90", "Cantidad"}, {"Código", "numCdCliente", "80", "Entero"}, _
                                                       {"Cliente", "strNomCliente", "250", "Texto"}, {"Nº Albarán", "strNumAlbaran", "90", "Texto"}, _
                                                       {"F. Albarán", "fecFecha", "95", "Fecha"}}

            ' The table name argument is AlbClientes rather than a line table, although the rows
            ' come from ConAlbClientes joined to AlbClientes.
            dtsAlquiladosCliente = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewAlquilados, "Listado de Referencias Alquiladas a Clientes", varDatosGrid.sDatosGridView, "Alquileres Pendientes Devolución (Clientes)", "AlbClientes", sConsulta, False, bPrimeraVez, False)

            ' The footer sum gives the total units still out across all customer rentals of the
            ' reference.
            BandedGridViewAlquilados.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
            BandedGridViewAlquilados.OptionsView.ShowFooter = True
            ' esta vista no debe tener titulo de vista. Debe ser la que lo tenga
            BandedGridViewAlquilados.OptionsView.ShowViewCaption = False

            dstArticulos.Tables.Add(dtsAlquiladosCliente)

            ' Relates open customer rentals to the master row under the name "Alquilados".
            dstArticulos.Relations.Add("Alquilados", dstArticulos.Tables(dtsCabeceras.TableName).Columns("strReferencia"), dstArticulos.Tables(dtsAlquiladosCliente.TableName).Columns("strReferencia"), False)

            ' Llenamos los sluelookuoedit
            sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridViewAlquilados, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            BandedGridViewAlquilados.DetailHeight = 650
        End If

        ' This block tests the same flag again, so supplier rentals are added exactly when
        ' customer rentals are.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            ' This applies the same rules as customer rentals to supplier delivery notes. It keeps
            ' rental notes only, and only lines where the quantity exceeds what has been returned.
            sConsulta = "SELECT ConAlbProveedores.numCantidad - ConAlbProveedores.numDevAlq AS nPend, AlbProveedores.fecFecha," _
                                  & " AlbProveedores.numCdProvedor, AlbProveedores.strNomProve, ConAlbProveedores.numCdAlmacen," _
                                  & " AlbProveedores.strNumAlbaran, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion" _
                                  & " FROM ConAlbProveedores" _
                                  & " INNER JOIN AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran" _
                                  & " WHERE ConAlbProveedores.numCantidad - ConAlbProveedores.numDevAlq > 0" _
                                  & " AND AlbProveedores.bolAlquiler = 1" _
                                  & " AND ConAlbProveedores.numCdAlmacen=" & nCodAlmacen & " AND ConAlbProveedores.strReferencia='" & sRefSql & "'" _
                                  & " ORDER BY AlbProveedores.fecFecha DESC "


            ' numCdProvedor and strNomProve are the supplier fields returned by the query above.
            varDatosGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, _
                                                       {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                                                       {"Alquiladas", "nPend", "90", "Cantidad"}, {"Código", "numCdProvedor", "80", "Entero"}, _
                                                       {"Cliente", "strNomProve", "250", "Texto"}, {"Nº Albarán", "strNumAlbaran", "90", "Texto"}, _
                                                       {"F. Albarán", "fecFecha", "95", "Fecha"}}


            ' The table name argument is AlbProveedores, matching the header table in the join.
            dtsAlquiladosProveedor = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewAlquiladosPro, "Listado de Referencias Alquiladas a Proveedores", varDatosGrid.sDatosGridView, "Alquileres Pendientes Devolución (Proveedores)", "AlbProveedores", sConsulta, False, bPrimeraVez, False)

            BandedGridViewAlquiladosPro.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
            BandedGridViewAlquiladosPro.OptionsView.ShowFooter = True
            ' esta vista no debe tener titulo de vista. Debe ser la que lo tenga
            BandedGridViewAlquiladosPro.OptionsView.ShowViewCaption = False

            dstArticulos.Tables.Add(dtsAlquiladosProveedor)

            ' Relates open supplier rentals to the master row under the name "AlquiladosPro". This
            ' is the last relation added.
            dstArticulos.Relations.Add("AlquiladosPro", dstArticulos.Tables(dtsCabeceras.TableName).Columns("strReferencia"), dstArticulos.Tables(dtsAlquiladosProveedor.TableName).Columns("strReferencia"), False)

            ' Llenamos los sluelookuoedit
            sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            modInicio.objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridViewAlquiladosPro, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            BandedGridViewAlquiladosPro.DetailHeight = 650
        End If

        ' The grid is bound to the master table only after every child table and relation is in
        ' dstArticulos. The detail lists it can offer come from the relations of the table's
        ' DataSet at that point.
        grdAuxiliar.DataSource = dtsCabeceras

        ' The wait form is closed before the first master row is expanded.
        Call modInicio.CerrarFrmEspere()

        ' This opens the detail area of the first master row. With a single reference filtered in
        ' the master query, that is normally the only row.
        grdAuxiliarView.ExpandMasterRow(0)

        ' Set only after a complete load. Every layout call in this run sees the value it had on
        ' entry, and later calls see True.
        bPrimeraVez = True

    End Sub

End Class
