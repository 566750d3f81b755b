' Builds the movements grid of a user control from one base document type, optionally with the
' documents linked to each of its lines shown as nested detail levels. PresupuestoC starts from
' purchase budget lines and chains budget, order, delivery note and invoice. PedidoV starts from
' sales order lines and hangs both the budgets they came from and the delivery notes made from
' them, with invoices below those notes. Both methods read the shared sFiltro and the two toggle
' buttons, whose LimeGreen back colour marks them as on. Both rebuild a local DataSet whose
' relations the grid uses for its detail levels.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid
Imports System.Math
Imports DevExpress.Tutorials
Imports Funciones


Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Loads purchase budget lines into BandedGridView1 and, when linked documents are on, adds
    ''' orders, delivery notes and invoices as three detail levels chained line by line.
    ''' </summary>
    Sub PresupuestoC()

        ' variables
        Dim ds As New DataSet
        Dim DiseñoGrd As New Funciones.DiseñoGrid
        Dim sFiltroCondicion As String = ""
        Dim sOrdenacion As String = ""
        Dim sSql As String = ""
        Dim TblVinculos As DataTable

        ' establece el tipo de documento base con los que se realiza el filtro
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Presupuestos"

        ' The returned layout describes the budget columns, built from the document label and the
        ' number, supplier code, supplier name and price field names passed here; its
        ' sDatosGridView drives the column creation on the next line.
        DiseñoGrd = Me.MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdProvedor", "strNomProve", "numPrecio")

        ' Columns are created on BandedGridView1 before any data is bound.
        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Articulos", DiseñoGrd.sDatosGridView, "Articulos", "ConPreProveedores")

        ' Each row is one budget line joined to its header, so header fields such as supplier name
        ' and date repeat on every line of the same budget.
        sSql = "SELECT PreProveedores.strObserva,    PreProveedores.strNomProve, ConPreProveedores.strNumPresupuesto, ConPreProveedores.strReferencia, ConPreProveedores.strDescripcion, ConPreProveedores.numCdAlmacen, " &
                "ConPreProveedores.numDto, ConPreProveedores.numCantidad, ConPreProveedores.numServidas, ConPreProveedores.numImporte, ConPreProveedores.numCoste, " &
                "ConPreProveedores.nIdConPreProve, PreProveedores.fecFecha, PreProveedores.numCdProvedor, ConPreProveedores.numDiasAlq, ConPreProveedores.numCoeficiente, " &
                "ConPreProveedores.fecFechaInicio, ConPreProveedores.fecFechaFin, ConPreProveedores.strGrupoRef, ConPreProveedores.strSubGrupoRef " &
                "FROM ConPreProveedores INNER JOIN PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto"

        ' The pending filter is on only while the button is LimeGreen, and it keeps lines whose
        ' served quantity differs from the ordered one: 10 ordered and 4 served is kept, 10 and 10
        ' is dropped, and 10 and 12 is also kept because the test is inequality.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then
            ' A non-empty sFiltro must already hold a complete WHERE clause starting with a space,
            ' because the pending condition is joined to it with AND and the text is appended
            ' straight after the ON clause.
            If sFiltro = "" Then
                sFiltroCondicion = " WHERE ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            Else
                sFiltroCondicion = " AND ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            End If
        End If
        sOrdenacion = " ORDER BY ConPreProveedores.strReferencia"
        ' Order matters: base query, then the caller's filter, then the pending condition, then
        ' ORDER BY; with sFiltro empty and pending on, the result ends in "... WHERE
        ' ConPreProveedores.numCantidad<>ConPreProveedores.numServidas  ORDER BY
        ' ConPreProveedores.strReferencia".
        sSql = sSql & sFiltro & sFiltroCondicion & sOrdenacion

        Me.GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConPreProveedores", sSql)

        ' The bound table is taken back from the grid and becomes the master table of the local
        ' DataSet, so the relations added below can hang off its columns.
        TblVinculos = CType(GridControl.DataSource, DataTable)
        ds.Tables.Add(TblVinculos)
        ' Linked documents are loaded only while this button is LimeGreen; otherwise the DataSet
        ' holds just the master table and the grid shows no detail levels.
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then

            ' This must run before any IniCtlDoc field is read below, since every table name,
            ' field name and link column in the linked queries comes from it.
            CargarConfiVinculosProveedores()

            ' Each order line carries the column named by IniCtlDoc.sIdLineaPre, which is the key
            ' that ties it back to the budget line it came from.
            sSql = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
                IniCtlDoc.sTablaConPed & ".strNumPedido, " &
                IniCtlDoc.sTablaConPed & ".strReferencia, " &
                IniCtlDoc.sTablaConPed & ".strDescripcion, " &
                IniCtlDoc.sTablaConPed & ".numCdAlmacen, " &
                IniCtlDoc.sTablaConPed & ".numDto, " &
                IniCtlDoc.sTablaConPed & ".numCantidad, " &
                IniCtlDoc.sTablaConPed & ".numServidas, " &
                IniCtlDoc.sTablaConPed & ".numImporte, " &
                IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " &
                IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " &
                IniCtlDoc.sTablaPed & ".fecFecha, " &
                IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                IniCtlDoc.sTablaConPed & ".numDiasAlq," &
                IniCtlDoc.sTablaConPed & ".numCoeficiente, " &
                IniCtlDoc.sTablaConPed & ".fecFechaInicio, " &
                IniCtlDoc.sTablaConPed & ".fecFechaFin,   " &
                IniCtlDoc.sTablaConPed & ".strGrupoRef, " &
                IniCtlDoc.sTablaConPed & ".strSubGrupoRef," &
                IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre &
                " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed &
                " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

            ' From here the layout uses the configured customer-or-supplier code, name and price
            ' fields rather than the literal names used for the master grid.
            DiseñoGrd = Me.MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            ' CrearColumnasGrid both sets up BandedGridView2 as the detail view and runs the
            ' query, returning the filled table that becomes the child table.
            Dim TblVinculosPed As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView2, "Referencias", DiseñoGrd.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sSql)

            ds.Tables.Add(TblVinculosPed)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Gives the warehouse column of the order level a lookup that shows warehouse names
            ' from Almacenes while keeping numCdAlmacen as the stored value.
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            ' The master table must contain a column named by IniCtlDoc.sIdLineaPre for this to
            ' work; with createConstraints False no unique or foreign key constraint is made, so
            ' repeated IDs or orphan order lines do not throw, and the relation name is the key
            ' the grid uses to match a detail level.
            ds.Relations.Add("Level2", ds.Tables(TblVinculos.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(TblVinculosPed.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            ' Delivery note lines carry the order line ID column (IniCtlDoc.sIdLineaPed), linking
            ' each one to the order line it served.
            sSql = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
               IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " &
               IniCtlDoc.sTablaConAlb & ".strReferencia, " &
               IniCtlDoc.sTablaConAlb & ".strDescripcion, " &
               IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " &
               IniCtlDoc.sTablaConAlb & ".numDto, " &
               IniCtlDoc.sTablaConAlb & ".numCantidad, " &
               IniCtlDoc.sTablaConAlb & ".numServidas, " &
               IniCtlDoc.sTablaConAlb & ".numImporte, " &
               IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " &
               IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " &
               IniCtlDoc.sTablaAlb & ".fecFecha, " &
               IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
               IniCtlDoc.sTablaConAlb & ".numDiasAlq," &
               IniCtlDoc.sTablaConAlb & ".numCoeficiente, " &
               IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " &
               IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " &
               IniCtlDoc.sTablaConAlb & ".strGrupoRef, " &
               IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," &
                IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed &
               " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb &
               " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

            DiseñoGrd = Me.MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim TblVinculosAlbaran As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView3, "Referencias", DiseñoGrd.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSql)

            ds.Tables.Add(TblVinculosAlbaran)
            ' Delivery notes hang under orders rather than under budgets, giving the chain budget,
            ' order, delivery note.
            ds.Relations.Add("Level3", ds.Tables(TblVinculosPed.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(TblVinculosAlbaran.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView3, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            ' Invoice lines carry the delivery note line ID column (IniCtlDoc.sIdLineaAlb), the
            ' last link in the chain.
            sSql = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
                   IniCtlDoc.sTablaConFac & ".strNumFactura, " &
                   IniCtlDoc.sTablaConFac & ".strReferencia, " &
                   IniCtlDoc.sTablaConFac & ".strDescripcion, " &
                   IniCtlDoc.sTablaConFac & ".numCdAlmacen, " &
                   IniCtlDoc.sTablaConFac & ".numDto, " &
                   IniCtlDoc.sTablaConFac & ".numCantidad, " &
                   IniCtlDoc.sTablaConFac & ".numServidas, " &
                   IniCtlDoc.sTablaConFac & ".numImporte, " &
                   IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " &
                   IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " &
                   IniCtlDoc.sTablaFac & ".fecFecha, " &
                   IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                   IniCtlDoc.sTablaConFac & ".numDiasAlq," &
                   IniCtlDoc.sTablaConFac & ".numCoeficiente, " &
                   IniCtlDoc.sTablaConFac & ".fecFechaInicio, " &
                   IniCtlDoc.sTablaConFac & ".fecFechaFin,   " &
                   IniCtlDoc.sTablaConFac & ".strGrupoRef, " &
                   IniCtlDoc.sTablaConFac & ".strSubGrupoRef," &
                    IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  " &
                   "FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac &
                   " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

            DiseñoGrd = Me.MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim TblVinculosFactura As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView4, "Referencias", DiseñoGrd.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSql)

            ds.Tables.Add(TblVinculosFactura)
            ' Completes the chain: a budget line expands to its order lines, each order line to
            ' its delivery note lines, and each of those to its invoice lines.
            ds.Relations.Add("Level4", ds.Tables(TblVinculosAlbaran.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(TblVinculosFactura.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView4, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        End If

        ' Rebinds the master table after the relations exist, so the grid can build its detail
        ' levels from the DataSet the table now belongs to.
        Me.GridControl.DataSource = TblVinculos

        ' Both toggles are shown once a movements grid has been built, so the user can switch
        ' pending-only and linked documents and reload.
        Me.cmdIncluirVinculos.Visible = True
        Me.cmdSoloPend.Visible = True

        ' An empty result hides the grid and the search control; the test uses the view's row
        ' count after binding, so the caller's filter and the pending filter are both already
        ' applied.
        If Me.BandedGridView1.RowCount = 0 Then
            Me.GridControl.Visible = False
            Me.scBuscar.Visible = False
        Else
            Me.GridControl.Visible = True
            Me.scBuscar.Visible = True

            ' **** añadir una linea resumen en la grid ****
            Me.BandedGridView1.OptionsView.ShowFooter = True

            ' Adds a footer sum of numImporte formatted as currency with two decimals; for lines
            ' of 100 and 23.5 the footer shows 123.50 in the current culture's currency format.
            Me.BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                 New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If

    End Sub
    ''' <summary>
    ''' Loads sales order lines into BandedGridView1 and, when linked documents are on, adds their
    ''' source budgets and their delivery notes as two detail levels of the same order line, with
    ''' invoices under each delivery note.
    ''' </summary>
    Sub PedidoV()

        ' variables
        Dim ds As New DataSet
        Dim DiseñoGrd As New Funciones.DiseñoGrid
        Dim sFiltroCondicion As String = ""
        Dim sOrdenacion As String = ""
        Dim sSql As String = ""
        Dim TblVinculos As DataTable

        ' establece el tipo de documento base con los que se realiza el filtro
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Pedidos"

        ' The layout for the master grid uses the literal customer code, customer name and price
        ' field names of the sales order tables.
        DiseñoGrd = Me.MovimientosGrid("Pedido", "strNumPedido", "numCdCliente", "strNomCliente", "numPrecio")

        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Articulos", DiseñoGrd.sDatosGridView, "Articulos", "ConPedClientes")

        ' Besides its own line ID, each order line carries nIdConPreCliente, the budget line it
        ' was created from.
        sSql = "SELECT PedClientes.strObserva,  PedClientes.strNomCliente, ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numDto, ConPedClientes.numCantidad, ConPedClientes.numServidas, ConPedClientes.numImporte, ConPedClientes.numPrecio, ConPedClientes.nIdConPedCliente, PedClientes.fecFecha, 
                PedClientes.numCdCliente, ConPedClientes.numDiasAlq, ConPedClientes.numCoeficiente, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ConPedClientes.strGrupoRef, 
                ConPedClientes.strSubGrupoRef, ConPedClientes.nIdConPreCliente FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido"

        ' Same pending rule as for budgets: a line stays while its ordered and served quantities
        ' differ, for example 5 ordered and 2 served.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then
            ' As above, a non-empty sFiltro must already contain the WHERE keyword, because the
            ' pending condition is joined to it with AND.
            If sFiltro = "" Then
                sFiltroCondicion = " WHERE ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            Else
                sFiltroCondicion = " AND ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            End If
        End If
        sOrdenacion = " ORDER BY ConPedClientes.strReferencia"
        sSql = sSql & sFiltro & sFiltroCondicion & sOrdenacion

        ' The filled table for ConPedClientes is bound first, then read back as the master table
        ' of the local DataSet.
        Me.GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConPedClientes", sSql)

        TblVinculos = CType(GridControl.DataSource, DataTable)
        ds.Tables.Add(TblVinculos)
        ' With linked documents off, only the order lines are shown and no relation is built.
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then

            ' Loads the customer-side link configuration, which must be in place before the
            ' IniCtlDoc names are used in the queries below.
            CargarConfiVinculosClientes()

            ' The budget query carries only its own line ID column, so budgets form a leaf level
            ' with nothing nested under them.
            sSql = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
                IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " &
                IniCtlDoc.sTablaConPre & ".strReferencia, " &
                IniCtlDoc.sTablaConPre & ".strDescripcion, " &
                IniCtlDoc.sTablaConPre & ".numCdAlmacen, " &
                IniCtlDoc.sTablaConPre & ".numDto, " &
                IniCtlDoc.sTablaConPre & ".numCantidad, " &
                IniCtlDoc.sTablaConPre & ".numServidas, " &
                IniCtlDoc.sTablaConPre & ".numImporte, " &
                IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " &
                IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " &
                IniCtlDoc.sTablaPre & ".fecFecha, " &
                IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                IniCtlDoc.sTablaConPre & ".numDiasAlq," &
                IniCtlDoc.sTablaConPre & ".numCoeficiente, " &
                IniCtlDoc.sTablaConPre & ".fecFechaInicio, " &
                IniCtlDoc.sTablaConPre & ".fecFechaFin,   " &
                IniCtlDoc.sTablaConPre & ".strGrupoRef, " &
                IniCtlDoc.sTablaConPre & ".strSubGrupoRef " &
                "FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre &
                " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
            DiseñoGrd = Me.MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            ' BandedGridView9 becomes the detail view for the budgets that fed each order line.
            Dim TblVinculosPre As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView9, "Referencias", DiseñoGrd.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSql)

            ds.Tables.Add(TblVinculosPre)
            ' Here the budget table is the child and the order line the parent, so the master
            ' table must contain the column named by IniCtlDoc.sIdLineaPre for a budget to appear
            ' under the order line that came from it.
            ds.Relations.Add("Level9", ds.Tables(TblVinculos.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(TblVinculosPre.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView9, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            ' Delivery note lines carry the order line ID column, so they can be matched to the
            ' master order lines directly.
            sSql = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
                   IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " &
                   IniCtlDoc.sTablaConAlb & ".strReferencia, " &
                   IniCtlDoc.sTablaConAlb & ".strDescripcion, " &
                   IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " &
                   IniCtlDoc.sTablaConAlb & ".numDto, " &
                   IniCtlDoc.sTablaConAlb & ".numCantidad, " &
                   IniCtlDoc.sTablaConAlb & ".numServidas, " &
                   IniCtlDoc.sTablaConAlb & ".numImporte, " &
                   IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " &
                   IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " &
                   IniCtlDoc.sTablaAlb & ".fecFecha, " &
                   IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                   IniCtlDoc.sTablaConAlb & ".numDiasAlq," &
                   IniCtlDoc.sTablaConAlb & ".numCoeficiente, " &
                   IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " &
                   IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " &
                   IniCtlDoc.sTablaConAlb & ".strGrupoRef, " &
                   IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," &
                   IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed &
                   " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb &
                   " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "
            DiseñoGrd = Me.MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            ' BandedGridView10 becomes the detail view for delivery notes, set up and filled by
            ' the same CrearColumnasGrid call.
            Dim TblVinculosAlbaran As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView10, "Referencias", DiseñoGrd.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSql)

            ds.Tables.Add(TblVinculosAlbaran)
            ' This relation also starts from the master table, so an order line has two sibling
            ' detail levels: its source budgets and its delivery notes.
            ds.Relations.Add("Level10", ds.Tables(TblVinculos.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(TblVinculosAlbaran.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView10, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            ' Invoice lines carry the delivery note line ID column so they nest under the delivery
            ' note level, not under the order.
            sSql = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
                   IniCtlDoc.sTablaConFac & ".strNumFactura, " &
                   IniCtlDoc.sTablaConFac & ".strReferencia, " &
                   IniCtlDoc.sTablaConFac & ".strDescripcion, " &
                   IniCtlDoc.sTablaConFac & ".numCdAlmacen, " &
                   IniCtlDoc.sTablaConFac & ".numDto, " &
                   IniCtlDoc.sTablaConFac & ".numCantidad, " &
                   IniCtlDoc.sTablaConFac & ".numServidas, " &
                   IniCtlDoc.sTablaConFac & ".numImporte, " &
                   IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " &
                   IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " &
                   IniCtlDoc.sTablaFac & ".fecFecha, " &
                   IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                   IniCtlDoc.sTablaConFac & ".numDiasAlq," &
                   IniCtlDoc.sTablaConFac & ".numCoeficiente, " &
                   IniCtlDoc.sTablaConFac & ".fecFechaInicio, " &
                   IniCtlDoc.sTablaConFac & ".fecFechaFin,   " &
                   IniCtlDoc.sTablaConFac & ".strGrupoRef, " &
                    IniCtlDoc.sTablaConFac & ".strSubGrupoRef," &
                    IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  " &
                   "FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac &
                   " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

            DiseñoGrd = Me.MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim TblVinculosFactura As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView11, "Referencias", DiseñoGrd.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSql)

            ds.Tables.Add(TblVinculosFactura)
            ' Chains invoices under delivery notes, mirroring the last level of PresupuestoC.
            ds.Relations.Add("Level11", ds.Tables(TblVinculosAlbaran.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(TblVinculosFactura.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Gives the invoice level the same warehouse name lookup as the other detail levels.
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView11, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        End If

        ' Rebinds the master table once all relations are in the DataSet so the grid can pick up
        ' the detail levels.
        Me.GridControl.DataSource = TblVinculos

        Me.cmdIncluirVinculos.Visible = True
        Me.cmdSoloPend.Visible = True

        ' No matching order lines hides both the grid and the search control.
        If Me.BandedGridView1.RowCount = 0 Then
            Me.GridControl.Visible = False
            Me.scBuscar.Visible = False
        Else
            Me.GridControl.Visible = True
            Me.scBuscar.Visible = True

            ' **** añadir una linea resumen en la grid ****
            Me.BandedGridView1.OptionsView.ShowFooter = True

            ' The footer sum covers only the master order lines' numImporte, not the amounts of
            ' the linked detail levels.
            Me.BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                 New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If

    End Sub

End Class
