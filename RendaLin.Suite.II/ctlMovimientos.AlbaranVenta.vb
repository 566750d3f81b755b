' AlbaranV fills the movements grid with sales delivery-note lines, and can also show the orders,
' quotes and invoices linked to them as nested detail levels. The main query joins line rows to
' their headers, then appends the shared filter, an optional pending-only condition and a sort.
' When the links toggle is on, three more queries are loaded into the same DataSet and chained by
' relations: note line to order line, order line to quote line, and note line to invoice line. The
' grid is rebound last, so its detail views see the finished DataSet.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones
Imports DevExpress.XtraGrid.Columns

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'variable para el filtrado de movimientos


    Public Sub AlbaranV()
        ' Holds the main line table and each linked table, so relations can be drawn between them.
        Dim oDS As New DataSet
        Dim oDiseñoGrid As New DiseñoGrid
        Dim sClausulaOrderby As String = ""
        Dim sSql As String = ""
        Dim dt As DataTable
        Dim sCondCab As String

        ' Stores the current movement kind in fields shared across the partial class before any
        ' grid is built.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Albaranes"

        ' The design returned here drives the column layout of BandedGridView1 on the next call.
        oDiseñoGrid = MovimientosGrid("Albarán", "strNumAlbaran", "numCdCliente", "strNomCliente", "numPrecio")

        With modInicio.objDesignerGridBand
            .CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", oDiseñoGrid.sDatosGridView, "Articulos", "ConAlbClientes")
        End With
        sSql = "SELECT AlbClientes.strObserva,  AlbClientes.strNomCliente, ConAlbClientes.strNumAlbaran, " _
                & "ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, ConAlbClientes.numCdAlmacen, ConAlbClientes.numDto, " & _
                "ConAlbClientes.numCantidad, ConAlbClientes.numServidas, ConAlbClientes.numImporte, ConAlbClientes.numPrecio, " & _
                "ConAlbClientes.nIdConAlbCliente, AlbClientes.fecFecha, " & _
                "AlbClientes.numCdCliente, ConAlbClientes.numDiasAlq, ConAlbClientes.numCoeficiente, ConAlbClientes.fecFechaInicio, " &
                "ConAlbClientes.fecFechaFin, ConAlbClientes.strGrupoRef, " &
                "ConAlbClientes.strSubGrupoRef, ConAlbClientes.nIdConPedCliente " &
                "FROM ConAlbClientes INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran"


        ' The toggle button's LimeGreen back colour is its on state, read directly as the
        ' pending-only switch.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then
            ' A non-empty sFiltro is treated as already opening a WHERE clause, so the pending
            ' test is joined to it with AND instead.
            If sFiltro = "" Then
                ' Pending means quantity ordered differs from quantity served; for example, 10
                ' ordered and 10 served is dropped, while 10 ordered and 6 served is kept.
                sCondCab = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            Else
                sCondCab = " AND ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            End If
        End If

        sClausulaOrderby = " ORDER BY ConAlbClientes.strReferencia"

        ' When the pending toggle is off, sCondCab is still Nothing, and VB string concatenation
        ' treats it as empty. The query then becomes the base SELECT plus the filter and the sort
        ' only.
        sSql = sSql & sFiltro & sCondCab & sClausulaOrderby

        GridControl.DataSource = modInicio.objDesignerGridBand.LlenarTablaGrid("ConAlbClientes", sSql)
        ' Takes back the table just bound, so the same object becomes the master table of the
        ' DataSet.
        dt = GridControl.DataSource
        oDS.Tables.Add(dt)

        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            ' Runs before the linked queries, which take every table and column name from
            ' IniCtlDoc.
            CargarConfiVinculosClientes()
            'Pedidos
            sSql = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " _
                & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " _
                & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " _
                & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " _
                & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " _
                  & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " _
                & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " _
                & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " _
                & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,  " _
                & " " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre _
                & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " _
                & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

            ' Reuses oDiseñoGrid for the order level, passing the IniCtlDoc field names instead of
            ' the fixed customer fields used for delivery notes.
            oDiseñoGrid = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dtPed As DataTable
            With modInicio.objDesignerGridBand
                ' Builds the order view's columns and returns the table loaded from sSql, which is
                ' then added to the DataSet.
                dtPed = .CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", oDiseñoGrid.sDatosGridView,
                                           "Pedidos Vinculados", IniCtlDoc.sTablaConPed & "", sSql, False, False, False, False, False, Nothing)

                oDS.Tables.Add(dtPed)
            End With

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            With modInicio.objDesignerGridBand
                ' Binds the warehouse code and name list to the numCdAlmacen column of the order
                ' view. The same call is repeated for the quote and invoice views.
                .LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            End With

            ' Links each note line to its order lines through the column named by sIdLineaPed,
            ' which both tables must contain. Passing False creates no constraints, so unmatched
            ' or repeated ids do not throw.
            oDS.Relations.Add("Level2", oDS.Tables(dt.TableName).Columns(IniCtlDoc.sIdLineaPed),
                              oDS.Tables(dtPed.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
            'Presupuestos.......................
            sSql = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " _
                & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " _
                & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " _
                & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " _
                & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " _
                & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " _
                & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " _
                & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " _
                & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,  " _
                & " " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre _
                & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " _
                & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "

            oDiseñoGrid = MovimientosGrid("Presupuestos", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            With modInicio.objDesignerGridBand
                Dim dtPre As DataTable = .CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", oDiseñoGrid.sDatosGridView,
                                                              "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSql, False, False, False, False, False, Nothing)

                oDS.Tables.Add(dtPre)

                ' This relation hangs off the order table rather than the note table, so quotes
                ' appear two levels down. For that reason it must be added after dtPed exists. The
                ' order query selects sIdLineaPre for this link.
                oDS.Relations.Add("Level3", oDS.Tables(dtPed.TableName).Columns(IniCtlDoc.sIdLineaPre),
                                  oDS.Tables(dtPre.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
            End With

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            With modInicio.objDesignerGridBand
                .LlenarSlueEnGrid(sSql, BandedGridView3, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            End With

            'Facturas
            sSql = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " _
                & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " _
                & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " _
                & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " _
                & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " _
                 & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " _
                & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " _
                & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " _
                & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,  " _
                & " " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & " " _
                & " FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " _
                & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

            oDiseñoGrid = MovimientosGrid("Facturas", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dtFac As DataTable
            With modInicio.objDesignerGridBand
                ' Invoice lines are loaded into BandedGridView9 with the same column layout
                ' pattern as the other linked levels.
                dtFac = .CrearColumnasGrid(GridControl, BandedGridView9, "Referencias", oDiseñoGrid.sDatosGridView,
                                           "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSql, False, False, False, False, False, Nothing)

                oDS.Tables.Add(dtFac)
            End With

            ' Invoices attach directly to the note lines through the sIdLineaAlb column, which the
            ' invoice query selects at the end of its column list.
            oDS.Relations.Add("Level9", oDS.Tables(dt.TableName).Columns(IniCtlDoc.sIdLineaAlb),
                              oDS.Tables(dtFac.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            With modInicio.objDesignerGridBand
                .LlenarSlueEnGrid(sSql, BandedGridView9, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            End With

            ' Served quantity is hidden only in the invoice view; the order and quote views keep
            ' it.
            BandedGridView9.Columns("numServidas").Visible = False
        End If

        ' Rebinding after all tables and relations are in place lets the grid resolve the Level2,
        ' Level3 and Level9 relations as detail levels.
        GridControl.DataSource = dt
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True

        ' An empty result hides both the grid and the search control rather than showing an empty
        ' grid.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True

            ' Adds a footer total of numImporte, formatted as currency with two decimals.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If

    End Sub

End Class
