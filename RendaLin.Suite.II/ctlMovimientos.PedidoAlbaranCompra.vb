' Loads the purchase-side movement grid, either from order lines (PedidoC) or from delivery-note
' lines (AlbaranC). Each method records the side and document type in class fields and builds the
' master column layout with MovimientosGrid and objDesignerGridBand. It then runs a SELECT built
' from a base query, the class field sFiltro, an optional pending-only condition and an ordering,
' and binds the result to GridControl. When cmdIncluirVinculos is painted LimeGreen,
' CargarConfiVinculosProveedores fills IniCtlDoc with the table and column names of the linked
' documents. Those linked lines are loaded into detail views and tied to the master through
' non-constraining DataSet relations keyed on line-id columns. Finally the grid and scBuscar are
' shown only when the master has rows, and a numImporte sum footer is added.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.TextEditController
Imports System.Linq
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Office.History
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting
Imports Funciones

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Shows purchase order lines, optionally with the quotes, delivery notes and invoices linked
    ''' to them, and with the delivery notes nested as order → delivery note → invoice.
    ''' </summary>
    Public Sub PedidoC()
        ' Local DataSet that exists only so the master and detail tables can share relations;
        ' every table must be added to it before a relation that names its columns.
        Dim DsMovimientos As New DataSet
        Dim mDiseñoGrid As New DiseñoGrid
        Dim sOrdenGrid$ = ""
        Dim sFiltroGrid$ = ""
        ' Stored in class fields rather than locals, so the chosen side and document type remain
        ' set after this call returns.
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Pedidos"
        ' Master layout for order lines, with the order number, supplier code and name, and
        ' numCoste as the price column; CrearColumnasBandedGridView applies it to BandedGridView1
        ' for ConPedProveedores.
        mDiseñoGrid = MovimientosGrid("Pedido", "strNumPedido", "numCdProvedor", "strNomProve", "numCoste")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", mDiseñoGrid.sDatosGridView, "Articulos", "ConPedProveedores")

        ' The base query selects both nIdConPreProve and the order-line id; the relations below
        ' look these columns up by the names held in IniCtlDoc, so those names have to match
        ' columns in this result set.
        Dim sSQL As String = "SELECT PedProveedores.strObserva,    PedProveedores.strNomProve, ConPedProveedores.strNumPedido, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, ConPedProveedores.numCdAlmacen, " & vbNewLine _
        & "                ConPedProveedores.numDto, ConPedProveedores.numCantidad, ConPedProveedores.numServidas, ConPedProveedores.numImporte, ConPedProveedores.numCoste, " & vbNewLine _
        & "                ConPedProveedores.nIdConPedProve, PedProveedores.fecFecha, PedProveedores.numCdProvedor, ConPedProveedores.numDiasAlq, ConPedProveedores.numCoeficiente, " & vbNewLine _
        & "                ConPedProveedores.fecFechaInicio, ConPedProveedores.fecFechaFin, ConPedProveedores.strGrupoRef, ConPedProveedores.strSubGrupoRef, ConPedProveedores.nIdConPreProve" & vbNewLine _
        & "                FROM ConPedProveedores INNER JOIN PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido"

        ' The button's back colour serves as its on/off state: LimeGreen means only lines with
        ' quantity still to serve are listed.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then
            ' The AND form relies on sFiltro already opening the WHERE clause; with sFiltro empty
            ' the condition has to introduce WHERE itself.
            If sFiltro = "" Then
                sFiltroGrid = " WHERE ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            Else
                sFiltroGrid = " AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            End If
        End If
        sOrdenGrid = " ORDER BY ConPedProveedores.strReferencia"

        ' Example with sFiltro empty and pending-only on: "...ON ConPedProveedores.strNumPedido =
        ' PedProveedores.strNumPedido WHERE
        ' ConPedProveedores.numCantidad<>ConPedProveedores.numServidas  ORDER BY
        ' ConPedProveedores.strReferencia".
        sSQL += sFiltro & sFiltroGrid & sOrdenGrid

        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConPedProveedores", sSQL)
        ' Reads the bound table back from the grid so that the same object becomes the master
        ' table of DsMovimientos.
        Dim dtConPedido As DataTable = GridControl.DataSource
        DsMovimientos.Tables.Add(dtConPedido)
        ' Linked documents are loaded only when the links button is LimeGreen; otherwise the grid
        ' shows the flat list of order lines.
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            ' Must run before the linked queries are built, because every table and column name in
            ' them comes from IniCtlDoc.
            CargarConfiVinculosProveedores()
            ' No WHERE clause here: all quote lines are loaded, and the Level9 relation picks the
            ' ones whose line id matches each order line.
            sSQL = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef " & _
            "FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
            mDiseñoGrid = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtConAlbaBle As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Referencias", mDiseñoGrid.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSQL)
            DsMovimientos.Tables.Add(dtConAlbaBle)
            ' createConstraints is False, so no unique or foreign-key constraints are added: order
            ' lines may share a quote-line id and quote lines without a matching order line are
            ' kept. DevExpress grids match detail views to relations by relation name, so these
            ' names need to stay in step with the level each view is registered under.
            DsMovimientos.Relations.Add("Level9", DsMovimientos.Tables(dtConPedido.TableName).Columns(IniCtlDoc.sIdLineaPre), DsMovimientos.Tables(dtConAlbaBle.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Each detail view has its own numCdAlmacen column, so the warehouse lookup showing
            ' strNomAlmacen is attached separately to every view.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView9, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False)
            ' Delivery-note lines also carry the order-line id (sIdLineaPed) for the Level10 link
            ' and their own id (sIdLineaAlb) for the invoices nested under them.
            sSQL = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " " & _
            "FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "
            mDiseñoGrid = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            ' If passes an empty string instead of Nothing when no delivery-line table name is
            ' configured.
            Dim dtConAlb As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView10, "Referencias", mDiseñoGrid.sDatosGridView, "Albaranes Vinculados", If(IniCtlDoc.sTablaConAlb, ""), sSQL)
            DsMovimientos.Tables.Add(dtConAlb)
            ' Links each order line to the delivery-note lines whose sIdLineaPed equals its own;
            ' the master query must therefore return a column with that name.
            DsMovimientos.Relations.Add("Level10", DsMovimientos.Tables(dtConPedido.TableName).Columns(IniCtlDoc.sIdLineaPed), DsMovimientos.Tables(dtConAlb.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView10, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False)
            ' Invoice lines select sIdLineaAlb, the delivery-note line they came from, which is
            ' the key for Level11.
            sSQL = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  " & _
            "FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "
            mDiseñoGrid = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtConFac As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView11, "Referencias", mDiseñoGrid.sDatosGridView, "Facturas Vinculadas", If(IniCtlDoc.sTablaConFac, ""), sSQL)
            DsMovimientos.Tables.Add(dtConFac)
            ' The parent is the delivery-note table, not the order table, so invoices appear under
            ' the delivery-note rows inside each order line rather than directly under the order.
            DsMovimientos.Relations.Add("Level11", DsMovimientos.Tables(dtConAlb.TableName).Columns(IniCtlDoc.sIdLineaAlb), DsMovimientos.Tables(dtConFac.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView11, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False)
        End If
        ' Rebinding once all relations exist lets the grid pick up the detail levels that were
        ' added after the first binding.
        GridControl.DataSource = dtConPedido
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        ' RowCount reflects the rows bound just above; with zero rows the grid and search panel
        ' are hidden and no footer is set up.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            ' The footer sums numImporte over the rows shown and formats it as currency with two
            ' decimals in the current culture, e.g. lines of 100.5 and 20 give a total of 120.50.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If


    End Sub

    ''' <summary>
    ''' Shows purchase delivery-note lines, optionally with their linked orders, the quotes behind
    ''' those orders, and the invoices made from them.
    ''' </summary>
    Public Sub AlbaranC()
        Dim DsMovimientos As New DataSet
        Dim mDiseñoGrid As New DiseñoGrid
        Dim sOrdenGrid$ = ""
        Dim sFiltroGrid$ = ""
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Albaranes"
        ' Same layout as for orders but keyed on the delivery-note number;
        ' CrearColumnasBandedGridView applies it to BandedGridView1 for ConAlbProveedores.
        mDiseñoGrid = MovimientosGrid("Albarán", "strNumAlbaran", "numCdProvedor", "strNomProve", "numCoste")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", mDiseñoGrid.sDatosGridView, "Articulos", "ConAlbProveedores")
        ' nIdConPedProve is selected so that each delivery-note line can be linked back to its
        ' order line through Level2.
        Dim sSQL As String = "SELECT AlbProveedores.strObserva,    AlbProveedores.strNomProve, ConAlbProveedores.strNumAlbaran, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen, " & vbNewLine _
        & "               ConAlbProveedores.numDto, ConAlbProveedores.numCantidad, ConAlbProveedores.numServidas, ConAlbProveedores.numImporte, ConAlbProveedores.numCoste, ConAlbProveedores.nIdConAlbProve, AlbProveedores.fecFecha, AlbProveedores.numCdProvedor, ConAlbProveedores.numDiasAlq, ConAlbProveedores.numCoeficiente, ConAlbProveedores.fecFechaInicio, ConAlbProveedores.fecFechaFin, ConAlbProveedores.strGrupoRef, ConAlbProveedores.strSubGrupoRef, ConAlbProveedores.nIdConPedProve FROM ConAlbProveedores INNER JOIN" & vbNewLine _
        & "                 AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran"
        ' Same LimeGreen test and WHERE/AND choice as for orders, applied to the delivery-note
        ' line quantities.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then
            If sFiltro = "" Then
                sFiltroGrid = " WHERE ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            Else
                sFiltroGrid = " AND ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            End If
        End If
        sOrdenGrid = " ORDER BY ConAlbProveedores.strReferencia"

        sSQL += sFiltro & sFiltroGrid & sOrdenGrid

        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConAlbProveedores", sSQL)
        ' The table read back here is the master of DsMovimientos and is bound again once the
        ' relations are in place.
        Dim dtConAlbProveedores As DataTable = GridControl.DataSource
        DsMovimientos.Tables.Add(dtConAlbProveedores)

        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            ' Fills IniCtlDoc before any of the linked queries below read its names.
            CargarConfiVinculosProveedores()
            ' Order lines also select sIdLineaPre, so the quotes can hang below each order through
            ' Level3.
            sSQL = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " " & _
                "FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "
            mDiseñoGrid = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            ' If substitutes an empty string when the order-line table name in IniCtlDoc is
            ' Nothing.
            Dim dtConPed As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", mDiseñoGrid.sDatosGridView, "Pedidos Vinculados", If(IniCtlDoc.sTablaConPed, ""), sSQL)
            DsMovimientos.Tables.Add(dtConPed)

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False)

            ' Non-constraining relation from each delivery-note line to the order lines with the
            ' same sIdLineaPed; rows on either side without a match are kept.
            DsMovimientos.Relations.Add("Level2", DsMovimientos.Tables(dtConAlbProveedores.TableName).Columns(IniCtlDoc.sIdLineaPed), DsMovimientos.Tables(dtConPed.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

            ' All quote lines are loaded; Level3 filters them per order line.
            sSQL = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef " & _
            "FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "

            mDiseñoGrid = MovimientosGrid("Presupuestos", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtConPre As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", mDiseñoGrid.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSQL)
            DsMovimientos.Tables.Add(dtConPre)

            ' The parent is the order-line table, so quotes appear two levels deep: delivery note
            ' → order → quote.
            DsMovimientos.Relations.Add("Level3", DsMovimientos.Tables(dtConPed.TableName).Columns(IniCtlDoc.sIdLineaPre), DsMovimientos.Tables(dtConPre.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView3, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False)


            ' Invoice lines carry sIdLineaAlb, the delivery-note line they were created from.
            sSQL = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  " & _
                "FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

            mDiseñoGrid = MovimientosGrid("Facturas", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            ' BandedGridView9 holds the invoices here, while in PedidoC it holds the quotes; the
            ' same view and relation name carry different content depending on which method ran.
            Dim dtConFac As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Referencias", mDiseñoGrid.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSQL)
            DsMovimientos.Tables.Add(dtConFac)

            ' Hangs invoices directly under the delivery-note line, alongside the Level2 orders,
            ' matching on sIdLineaAlb.
            DsMovimientos.Relations.Add("Level9", DsMovimientos.Tables(dtConAlbProveedores.TableName).Columns(IniCtlDoc.sIdLineaAlb), DsMovimientos.Tables(dtConFac.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView9, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False)
            ' The served-quantity column is hidden in the invoice detail view only; the other
            ' detail views keep it.
            BandedGridView9.Columns("numServidas").Visible = False
        End If

        ' Rebinding after the relations are added lets the grid discover the Level2, Level3 and
        ' Level9 details.
        GridControl.DataSource = dtConAlbProveedores
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        ' With no delivery-note lines the grid and search panel are hidden; otherwise a currency
        ' sum of numImporte is shown in the footer.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If


    End Sub

End Class
