' Lists, for the article reference in sRef and the day in fDia, the ControlDisponibles rows that
' have a positive quantity against PreClientes, PedClientes, AlbClientes, PedProveedores or
' AlbProveedores documents, one tabbed grid each, plus an undated grid of OrdenesCargaEAN lines
' with units out. CargarDocumentos is the entry point: it hides the tab pane, then runs every
' loader in a fixed order. Each loader builds its SQL from the two public fields, passes it with a
' column layout to objDesignerGridBand.CrearColumnasGrid, and binds the result to its grid. A
' loader that gets rows shows its page, the tab pane and the control; one that gets none hides its
' page. The five dated grids share an unbound icon column that each view's CustomUnboundColumnData
' handler fills from the hidden sDispo value.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils

Public Class ctlDispoInfoDocus
    ''' <summary>
    ''' Article reference the caller sets before CargarDocumentos; every query filters on it, with
    ''' single quotes doubled before they go into the SQL text.
    ''' </summary>
    Public sRef As String
    ''' <summary>
    ''' Day the caller sets before CargarDocumentos; the five dated loaders receive it as sDia and
    ''' match it against ControlDisponibles.fecFecha.
    ''' </summary>
    Public fDia As Date
    ''' <summary>
    ''' One flag per grid, bPrimeraPre through bPrimeraVezAlq. Each is False until its loader has
    ''' run once and True on every later reload of this control, and it is passed to
    ''' CrearColumnasGrid so that call can tell a first build from a rebuild.
    ''' </summary>
    Dim bPrimeraPre As Boolean
    Dim bPrimeraPed As Boolean
    Dim bPrimeraAlb As Boolean
    Dim bPrimeraPedProve As Boolean
    Dim bPrimeraAlbProve As Boolean
    Dim bPrimeraVezAlq As Boolean
    ''' <summary>
    ''' Reloads all six grids for the current sRef and fDia. The tab pane is hidden first, so it
    ''' becomes visible again only if at least one loader finds rows. With no rows anywhere it stays
    ''' hidden.
    ''' </summary>
    Sub CargarDocumentos()
        If Not IsDate(fDia) = True Then Exit Sub
        TabPane.Visible = False

        ' The loaders run in a fixed order: quotes, orders, supplier orders, delivery notes,
        ' supplier delivery notes. Each non-empty dated loader sets SelectedPageIndex, so the page
        ' left selected belongs to the last non-empty loader in this order. For example, if only
        ' PedidosProve (index 3) and Albaranes (index 2) return rows, Albaranes runs later and
        ' page 2 stays selected.
        Presupuestos(fDia)
        Pedidos(fDia)
        PedidosProve(fDia)
        Albaranes(fDia)
        AlbaranesProve(fDia)
        ' Runs last and never sets SelectedPageIndex, so it cannot change the page chosen by the
        ' dated loaders.
        CargarOrdenAlquilada()
    End Sub
    ''' <summary>
    ''' Fills GridPresupuestos with the day's ControlDisponibles rows that have numPresupuestadas
    ''' above zero, joined to PreClientes and CRM_Eventos. It then attaches lookups, styles the
    ''' grid, groups it by warehouse, and shows or hides TabPresupuestos depending on whether any
    ''' rows came back.
    ''' </summary>
    Private Sub Presupuestos(ByVal sDia As Date)
        Dim sSql As String
        Dim Dgv As New Funciones.DiseñoGrid

        ' The LEFT OUTER JOINs keep a ControlDisponibles row even when no PreClientes or
        ' CRM_Eventos row matches; the joined fields are then null. The date is formatted as a
        ' two-digit day, two-digit month and four-digit year literal, which drops any time part of
        ' sDia. Quotes in sRef are doubled, so a reference written A'B goes into the SQL as A''B.
        sSql = "SELECT PreClientes.strObserva, PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, " _
                        & "ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, " _
                        & "ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, " _
                        & "ControlDisponibles.strNumPresupuesto, ControlDisponibles.numPresupuestadas, " _
                        & "ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
                        & " PreClientes.strIdOperario, PreClientes.strNomCliente " _
                        & "FROM ControlDisponibles LEFT OUTER JOIN PreClientes ON ControlDisponibles.strNumPresupuesto = PreClientes.strNumPresupuesto" _
                        & " LEFT OUTER JOIN CRM_Eventos ON PreClientes.numIdEvento = CRM_Eventos.numID " _
                        & "WHERE ControlDisponibles.fecFecha = '" & Format(sDia, "dd/MM/yyyy") & "'" _
                        & " AND ControlDisponibles.numPresupuestadas > 0 " _
                        & "AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " _
                        & "ORDER BY ControlDisponibles.fecFecha"

        ' Each entry holds four strings: caption, field name, width and a kind label.
        ' imgNoDisponibles is not selected by the SQL; its cells come from
        ' GridPresupuestosView_CustomUnboundColumnData. The "Cantidad" entry shows the quantity
        ' column that is specific to this document type.
        Dgv.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                            {"Disponibles", "sDispo", "80", "Texto"},
                            {"Cantidad", "numPresupuestadas", "90", "Entero"},
                            {"Evento", "strObserva", "250", "Texto"},
                            {"Lugar", "sLugar", "200", "Texto"},
                            {"Almacen", "nIdAlmacen", "120", "Entero"},
                            {"Referencia", "strReferencia", "100", "Texto"},
                             {"Descripción", "strDescripcion", "90", "Texto"},
                             {"Fecha", "fecFecha", "90", "Fecha"},
                            {"Cliente", "strNomCliente", "250", "Texto"},
                            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                            {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                            {"Usuario", "strIdOperario", "120", "Texto"},
                            {"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"}}

        ' Returns the grid's data source built from sSql. bPrimeraPre is still False on the first
        ' call and True on every later one.
        GridPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPresupuestos, GridPresupuestosView _
         , "Presupuestos", Dgv.sDatosGridView, "Presupuestos", "ConPreClientes", sSql, False, bPrimeraPre, False, False,
                False)

        ' Set only after the first CrearColumnasGrid call, so every later reload passes True.
        bPrimeraPre = True

        sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Attaches a lookup built from ConfiguracionUsuarios, with numIdUsuario as the code and
        ' strUsuario as the name, to this view.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridPresupuestosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0,
                                                     0, 0)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Attaches a lookup built from Almacenes to the nIdAlmacen column, pairing numCdAlmacen
        ' with strNomAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridPresupuestosView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False)

        ' The header and the cells of the quantity column are both centred. Each alignment takes
        ' effect only because UseTextOptions is also set.
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceHeader.Options.UseTextOptions = True
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceCell.Options.UseTextOptions = True
        ' These four columns are hidden but kept in the view. The unbound-column handler reads
        ' sDispo through view.Columns("sDispo"), so that column must stay defined for the icon to
        ' be set.
        GridPresupuestosView.Columns("strReferencia").Visible = False
        GridPresupuestosView.Columns("strDescripcion").Visible = False
        GridPresupuestosView.Columns("fecFecha").Visible = False
        GridPresupuestosView.Columns("sDispo").Visible = False
        ' Removes the view caption, filter panel, embedded navigator and horizontal scrollbar,
        ' leaving only the rows.
        GridPresupuestosView.OptionsView.ShowViewCaption = False
        GridPresupuestosView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        GridPresupuestos.UseEmbeddedNavigator = False
        GridPresupuestosView.HorzScrollVisibility = False

        ' Groups rows by nIdAlmacen. ExpandAllGroups then opens every group, so the data rows are
        ' visible without clicking.
        objFunciones.CrearGrupoGRID(GridPresupuestos, GridPresupuestosView, "nIdAlmacen", False, 1)
        GridPresupuestosView.ExpandAllGroups()
        ' RowCount is zero only when the query returned no rows, and in that case the page is
        ' removed from the tab pane.
        If GridPresupuestosView.RowCount = 0 Then

            TabPresupuestos.PageVisible = False
        Else
            TabPresupuestos.PageVisible = True
            ' Visibility is only ever switched on here. The tab pane is reset to hidden only by
            ' CargarDocumentos, and Me.Visible is never set back to False in this class.
            TabPane.Visible = True
            Me.Visible = True
            ' Index 0 is also set by the first loader to run, so later non-empty loaders override
            ' it.
            TabPane.SelectedPageIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same flow as Presupuestos, but for PedClientes documents, filtered on numPedidas above zero.
    ''' The result goes to GridPedidos and TabPedidos, and index 1 is selected when rows are found.
    ''' </summary>
    Private Sub Pedidos(ByVal sDia As Date)
        Dim sSql As String
        Dim Dgv As New Funciones.DiseñoGrid

        ' Joins on ControlDisponibles.strNumPedido. Apart from that, the SQL has the same date,
        ' quantity and reference filters as the quotes query, with its own quantity column
        ' numPedidas.
        sSql = "SELECT PedClientes.strObserva, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, " _
                        & "ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, " _
                        & "ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, " _
                        & "ControlDisponibles.strNumPedido, ControlDisponibles.numPedidas, " _
                        & "ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
                        & " PedClientes.strIdOperario, PedClientes.strNomCliente " _
                        & "FROM ControlDisponibles LEFT OUTER JOIN PedClientes ON ControlDisponibles.strNumPedido = PedClientes.strNumPedido" _
                        & " LEFT OUTER JOIN CRM_Eventos ON PedClientes.numIdEvento = CRM_Eventos.numID " _
                        & "WHERE ControlDisponibles.fecFecha = '" & Format(sDia, "dd/MM/yyyy") & "' " _
                        & " AND ControlDisponibles.numPedidas > 0 " _
                        & "AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " _
                        & "ORDER BY ControlDisponibles.fecFecha"

        ' The layout matches the quotes grid, except that the quantity is numPedidas, the document
        ' number is strNumPedido and the Usuario column is narrower.
        Dgv.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                            {"Disponibles", "sDispo", "80", "Texto"},
                            {"Cantidad", "numPedidas", "90", "Entero"},
                            {"Evento", "strObserva", "250", "Texto"},
                            {"Lugar", "sLugar", "200", "Texto"},
                            {"Almacen", "nIdAlmacen", "120", "Entero"},
                            {"Referencia", "strReferencia", "100", "Texto"},
                             {"Descripción", "strDescripcion", "90", "Texto"},
                             {"Fecha", "fecFecha", "90", "Fecha"},
                            {"Cliente", "strNomCliente", "250", "Texto"},
                            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                            {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                            {"Usuario", "strIdOperario", "80", "Texto"},
                            {"Nº Pedido", "strNumPedido", "120", "Texto"}}

        ' bPrimeraPed makes this call False only on the first load of the orders grid.
        GridPedidos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPedidos, GridPedidosView _
         , "Pedidos", Dgv.sDatosGridView, "Pedidos", "ConPedClientes", sSql, False, bPrimeraPed, False, False, False)

        ' Like the quotes loader, both the user lookup and the warehouse lookup are attached.
        bPrimeraPed = True
        sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridPedidosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0,
                                                     0, 0)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridPedidosView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False)

        GridPedidosView.Columns("numPedidas").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        GridPedidosView.Columns("numPedidas").AppearanceHeader.Options.UseTextOptions = True
        GridPedidosView.Columns("numPedidas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        GridPedidosView.Columns("numPedidas").AppearanceCell.Options.UseTextOptions = True
        GridPedidosView.Columns("strReferencia").Visible = False
        GridPedidosView.Columns("strDescripcion").Visible = False
        GridPedidosView.Columns("fecFecha").Visible = False
        GridPedidosView.Columns("sDispo").Visible = False
        GridPedidosView.OptionsView.ShowViewCaption = False
        GridPedidosView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        GridPedidos.UseEmbeddedNavigator = False
        GridPedidosView.HorzScrollVisibility = False

        ' Warehouse grouping works only because nIdAlmacen is a bound column in the layout above;
        ' the grouping call refers to it by name.
        objFunciones.CrearGrupoGRID(GridPedidos, GridPedidosView, "nIdAlmacen", False, 1)
        GridPedidosView.ExpandAllGroups()
        If GridPedidosView.RowCount = 0 Then
            TabPedidos.PageVisible = False
        Else
            TabPedidos.PageVisible = True
            TabPane.Visible = True
            ' Runs before PedidosProve and Albaranes, so this index survives only when neither of
            ' them finds rows and AlbaranesProve finds none either.
            TabPane.SelectedPageIndex = 1
            Me.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Fills GridAlbaranes from ControlDisponibles rows with numAlquiladas above zero, joined to
    ''' AlbClientes on strNumAlbaran. Page index 2 is selected when rows are found.
    ''' </summary>
    Private Sub Albaranes(ByVal sDia As Date)
        Dim sSql As String
        Dim Dgv As New Funciones.DiseñoGrid

        ' numDevoluciones is selected too, but only numAlquiladas decides which rows qualify and
        ' fills the Cantidad column.
        sSql = "SELECT AlbClientes.strObserva, AlbClientes.fecFechaSolicitud, AlbClientes.fecFechaEntrega, " _
                        & "ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, " _
                        & "ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, " _
                        & "ControlDisponibles.strNumAlbaran, ControlDisponibles.numAlquiladas, ControlDisponibles.numDevoluciones, " _
                        & "ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
                        & " AlbClientes.strIdOperario, AlbClientes.strNomCliente " _
                        & "FROM ControlDisponibles LEFT OUTER JOIN AlbClientes ON ControlDisponibles.strNumAlbaran = AlbClientes.strNumAlbaran" _
                        & " LEFT OUTER JOIN CRM_Eventos ON AlbClientes.numIdEvento = CRM_Eventos.numID " _
                        & "WHERE ControlDisponibles.fecFecha = '" & Format(sDia, "dd/MM/yyyy") & "' " _
                        & " AND ControlDisponibles.numAlquiladas > 0 " _
                        & "AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " _
                        & "ORDER BY ControlDisponibles.fecFecha"

        Dgv.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                            {"Disponibles", "sDispo", "80", "Texto"},
                            {"Cantidad", "numAlquiladas", "90", "Entero"},
                            {"Evento", "strObserva", "250", "Texto"},
                            {"Lugar", "sLugar", "200", "Texto"},
                            {"Almacen", "nIdAlmacen", "120", "Entero"},
                            {"Referencia", "strReferencia", "100", "Texto"},
                             {"Descripción", "strDescripcion", "90", "Texto"},
                             {"Fecha", "fecFecha", "90", "Fecha"},
                            {"Cliente", "strNomCliente", "250", "Texto"},
                            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                            {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                            {"Usuario", "strIdOperario", "80", "Texto"},
                            {"Nº Albarán", "strNumAlbaran", "120", "Texto"}}

        ' The form of this call is shared with the other dated grids; bPrimeraAlb is the flag for
        ' this grid only.
        GridAlbaranes.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlbaranes, GridAlbaranesView _
         , "Albaranes", Dgv.sDatosGridView, "Albaranes", "ConAlbClientes", sSql, False, bPrimeraAlb, False, False, False)


        bPrimeraAlb = True
        sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridAlbaranesView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0,
                                                     0, 0)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridAlbaranesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False)

        GridAlbaranesView.Columns("numAlquiladas").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        GridAlbaranesView.Columns("numAlquiladas").AppearanceHeader.Options.UseTextOptions = True
        GridAlbaranesView.Columns("numAlquiladas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        GridAlbaranesView.Columns("numAlquiladas").AppearanceCell.Options.UseTextOptions = True
        GridAlbaranesView.Columns("strReferencia").Visible = False
        GridAlbaranesView.Columns("strDescripcion").Visible = False
        GridAlbaranesView.Columns("fecFecha").Visible = False
        GridAlbaranesView.Columns("sDispo").Visible = False
        GridAlbaranesView.OptionsView.ShowViewCaption = False
        GridAlbaranesView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        GridAlbaranes.UseEmbeddedNavigator = False
        GridAlbaranesView.HorzScrollVisibility = False

        objFunciones.CrearGrupoGRID(GridAlbaranes, GridAlbaranesView, "nIdAlmacen", False, 1)
        GridAlbaranesView.ExpandAllGroups()
        If GridAlbaranesView.RowCount = 0 Then
            TabAlbaranes.PageVisible = False
        Else
            TabAlbaranes.PageVisible = True
            TabPane.Visible = True
            ' Albaranes runs after PedidosProve in CargarDocumentos, so when both have rows this
            ' index 2 replaces the 3 set there.
            TabPane.SelectedPageIndex = 2
            Me.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Fills GridPedidosProve from ControlDisponibles rows with numPedidasProve above zero, joined
    ''' to PedProveedores. It is called third, between Pedidos and Albaranes, and selects index 3
    ''' when rows are found.
    ''' </summary>
    Private Sub PedidosProve(ByVal sDia As Date)
        Dim sSql As String
        Dim Dgv As New Funciones.DiseñoGrid

        ' The join pairs ControlDisponibles.strNumPedidoProve with PedProveedores.strNumPedido.
        ' The joined table supplies strNomProve in place of a client name.
        sSql = "SELECT PedProveedores.strObserva, PedProveedores.fecFechaSolicitud, PedProveedores.fecFechaEntrega, " _
                        & "ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, " _
                        & "ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, " _
                        & "ControlDisponibles.strNumPedidoProve, ControlDisponibles.numPedidasProve, " _
                        & "ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
                        & " PedProveedores.strIdOperario, PedProveedores.strNomProve " _
                        & "FROM ControlDisponibles LEFT OUTER JOIN PedProveedores ON ControlDisponibles.strNumPedidoProve = PedProveedores.strNumPedido" _
                        & " LEFT OUTER JOIN CRM_Eventos ON PedProveedores.numIdEvento = CRM_Eventos.numID " _
                        & "WHERE ControlDisponibles.fecFecha = '" & Format(sDia, "dd/MM/yyyy") & "' " _
                        & " AND ControlDisponibles.numPedidasProve > 0 " _
                        & "AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " _
                        & "ORDER BY ControlDisponibles.fecFecha"

        ' "Proveedor" takes the place of the "Cliente" column in the customer grids. The layout is
        ' otherwise the same shape, so the shared handler logic still finds imgNoDisponibles and
        ' sDispo.
        Dgv.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                            {"Disponibles", "sDispo", "80", "Texto"},
                            {"Cantidad", "numPedidasProve", "90", "Entero"},
                            {"Evento", "strObserva", "250", "Texto"},
                            {"Lugar", "sLugar", "200", "Texto"},
                            {"Almacen", "nIdAlmacen", "120", "Entero"},
                            {"Referencia", "strReferencia", "100", "Texto"},
                             {"Descripción", "strDescripcion", "90", "Texto"},
                             {"Fecha", "fecFecha", "90", "Fecha"},
                            {"Proveedor", "strNomProve", "250", "Texto"},
                            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                            {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                           {"Usuario", "strIdOperario", "80", "Texto"},
                            {"Nº Pedido", "strNumPedidoProve", "120", "Texto"}}

        ' The caption arguments repeat those of the customer orders grid; only the table name,
        ' grid and flag differ.
        GridPedidosProve.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPedidosProve, GridPedidosProveView _
         , "Pedidos", Dgv.sDatosGridView, "Pedidos", "PedProveedores", sSql, False, bPrimeraPedProve, False, False, False)


        bPrimeraPedProve = True
        ' Only the warehouse lookup is attached here; unlike the three customer grids, there is no
        ' ConfiguracionUsuarios lookup.
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridPedidosProveView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False)

        GridPedidosProveView.Columns("numPedidasProve").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        GridPedidosProveView.Columns("numPedidasProve").AppearanceHeader.Options.UseTextOptions = True
        GridPedidosProveView.Columns("numPedidasProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        GridPedidosProveView.Columns("numPedidasProve").AppearanceCell.Options.UseTextOptions = True
        GridPedidosProveView.Columns("strReferencia").Visible = False
        GridPedidosProveView.Columns("strDescripcion").Visible = False
        GridPedidosProveView.Columns("fecFecha").Visible = False
        GridPedidosProveView.Columns("sDispo").Visible = False
        GridPedidosProveView.OptionsView.ShowViewCaption = False
        GridPedidosProveView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        GridPedidosProve.UseEmbeddedNavigator = False
        GridPedidosProveView.HorzScrollVisibility = False

        objFunciones.CrearGrupoGRID(GridPedidosProve, GridPedidosProveView, "nIdAlmacen", False, 1)
        GridPedidosProveView.ExpandAllGroups()
        If GridPedidosProveView.RowCount = 0 Then
            TabPedidosP.PageVisible = False
        Else
            TabPedidosP.PageVisible = True
            TabPane.Visible = True
            ' The index is overridden by Albaranes if that loader also finds rows, because
            ' Albaranes runs later.
            TabPane.SelectedPageIndex = 3
            Me.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Fills GridAlbaranesProve from ControlDisponibles rows with numAlquiladasProve above zero,
    ''' joined to AlbProveedores. As the last dated loader, its page is the one left selected
    ''' whenever it has rows.
    ''' </summary>
    Private Sub AlbaranesProve(ByVal sDia As Date)
        Dim sSql As String
        Dim Dgv As New Funciones.DiseñoGrid

        ' Matches ControlDisponibles.strNumAlbaranProve against AlbProveedores.strNumAlbaran. The
        ' filter structure is the same as in the other four dated queries.
        sSql = "SELECT AlbProveedores.strObserva, AlbProveedores.fecFechaSolicitud, AlbProveedores.fecFechaEntrega, " _
                        & "ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, " _
                        & "ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, " _
                        & "ControlDisponibles.strNumAlbaranProve, ControlDisponibles.numAlquiladasProve, " _
                        & "ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
                        & " AlbProveedores.strIdOperario, AlbProveedores.strNomProve " _
                        & "FROM ControlDisponibles LEFT OUTER JOIN AlbProveedores ON ControlDisponibles.strNumAlbaranProve = AlbProveedores.strNumAlbaran" _
                        & " LEFT OUTER JOIN CRM_Eventos ON AlbProveedores.numIdEvento = CRM_Eventos.numID " _
                        & "WHERE ControlDisponibles.fecFecha = '" & Format(sDia, "dd/MM/yyyy") & "' " _
                        & " AND ControlDisponibles.numAlquiladasProve > 0 " _
                        & "AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " _
                        & "ORDER BY ControlDisponibles.fecFecha"

        Dgv.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                            {"Disponibles", "sDispo", "80", "Texto"},
                            {"Cantidad", "numAlquiladasProve", "90", "Entero"},
                            {"Evento", "strObserva", "250", "Texto"},
                            {"Lugar", "sLugar", "200", "Texto"},
                            {"Almacen", "nIdAlmacen", "120", "Entero"},
                            {"Referencia", "strReferencia", "100", "Texto"},
                             {"Descripción", "strDescripcion", "90", "Texto"},
                             {"Fecha", "fecFecha", "90", "Fecha"},
                            {"Proveedor", "strNomProve", "250", "Texto"},
                            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                            {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                           {"Usuario", "strIdOperario", "80", "Texto"},
                            {"Nº Albarán", "strNumAlbaranProve", "120", "Texto"}}

        ' bPrimeraAlbProve flips to True after this first call, in the same way as the other grid
        ' flags.
        GridAlbaranesProve.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlbaranesProve, GridAlbaranesProveView _
         , "Albaranes", Dgv.sDatosGridView, "Albaranes", "AlbProveedores", sSql, False, bPrimeraAlbProve, False, False, False)


        bPrimeraAlbProve = True
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridAlbaranesProveView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False)

        GridAlbaranesProveView.Columns("numAlquiladasProve").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        GridAlbaranesProveView.Columns("numAlquiladasProve").AppearanceHeader.Options.UseTextOptions = True
        GridAlbaranesProveView.Columns("numAlquiladasProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        GridAlbaranesProveView.Columns("numAlquiladasProve").AppearanceCell.Options.UseTextOptions = True
        GridAlbaranesProveView.Columns("strReferencia").Visible = False
        GridAlbaranesProveView.Columns("strDescripcion").Visible = False
        GridAlbaranesProveView.Columns("fecFecha").Visible = False
        GridAlbaranesProveView.Columns("sDispo").Visible = False
        GridAlbaranesProveView.OptionsView.ShowViewCaption = False
        GridAlbaranesProveView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        GridAlbaranesProve.UseEmbeddedNavigator = False
        GridAlbaranesProveView.HorzScrollVisibility = False

        objFunciones.CrearGrupoGRID(GridAlbaranesProve, GridAlbaranesProveView, "nIdAlmacen", False, 1)
        GridAlbaranesProveView.ExpandAllGroups()
        If GridAlbaranesProveView.RowCount = 0 Then
            TabAlbaranesP.PageVisible = False
        Else
            TabAlbaranesP.PageVisible = True
            TabPane.Visible = True
            ' Index 4 is the last one set in CargarDocumentos, so it always stays selected when
            ' this grid has rows.
            TabPane.SelectedPageIndex = 4
            Me.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Supplies the image for the unbound imgNoDisponibles column in the quotes grid. The grid
    ''' calls this handler for each row when it needs the cell value.
    ''' </summary>
    Private Sub GridPresupuestosView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles GridPresupuestosView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)

        ' Only value reads are handled; when the grid writes a value back (IsGetData False), the
        ' event is left untouched.
        If e.IsGetData = True Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' sDispo is read through the list-source row index, so the lookup works on the
                    ' underlying data row whatever the grouping. The text "NO" gets the
                    ' MarcaNoDisponible result.
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO") Then

                        e.Value = MarcaNoDisponible()

                    End If
                    ' "SI" gets the Completado resource image. Any other value, including one that
                    ' QuitarNulo turns from null into something else, leaves e.Value unset and the
                    ' cell blank. An exception in either branch is caught and ignored, which also
                    ' leaves the cell blank.
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI") Then

                        e.Value = My.Resources.Completado
                    End If

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Identical logic to the quotes handler, bound to GridPedidosView; its icon column depends on
    ''' the hidden sDispo column kept in Pedidos.
    ''' </summary>
    Private Sub GridPedidosView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles GridPedidosView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)

        If e.IsGetData = True Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO") Then

                        e.Value = MarcaNoDisponible()

                    End If
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI") Then

                        e.Value = My.Resources.Completado
                    End If

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills the delivery-notes grid icon with the same NO/SI rule; it is wired through Handles to
    ''' GridAlbaranesView only.
    ''' </summary>
    Private Sub GridAlbaranesView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles GridAlbaranesView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)

        If e.IsGetData = True Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO") Then

                        e.Value = MarcaNoDisponible()

                    End If
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI") Then

                        e.Value = My.Resources.Completado
                    End If

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Handler for the supplier orders view. It relies on the PedidosProve layout keeping both
    ''' imgNoDisponibles and sDispo.
    ''' </summary>
    Private Sub GridPedidosProveView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles GridPedidosProveView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)

        If e.IsGetData = True Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO") Then

                        e.Value = MarcaNoDisponible()

                    End If
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI") Then

                        e.Value = My.Resources.Completado
                    End If

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Handler for the supplier delivery notes view, with the same rule: NO maps to
    ''' MarcaNoDisponible, SI to Completado, and anything else leaves the cell blank.
    ''' </summary>
    Private Sub GridAlbaranesProveView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles GridAlbaranesProveView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)

        If e.IsGetData = True Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO") Then

                        e.Value = MarcaNoDisponible()

                    End If
                    If (objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI") Then

                        e.Value = My.Resources.Completado
                    End If

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills GridAlquilado with every OrdenesCargaEAN line for sRef that has numSalidas above zero.
    ''' Unlike the other loaders it ignores fDia, and it neither groups the rows nor changes the
    ''' selected page. It shows TabDevolPend only when lines are found.
    ''' </summary>
    Private Sub CargarOrdenAlquilada()
        Dim sSql As String
        Dim ds As New DataSet

        Dim Dgv As New Funciones.DiseñoGrid

        ' Articulos_Ean is joined on strEan to add the serial number, and PedClientes on
        ' strNumPedido to add the event text and client name; both are outer joins, so lines
        ' without matches keep nulls there. Sorting by order number, then barcode descending,
        ' keeps each order's lines together.
        sSql = "SELECT  OrdenesCargaEAN.bolAvisoEnvioSat, OrdenesCargaEAN.bolSubAlquiler, OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido," _
                 & " OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad," _
                 & " OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos," _
                 & " OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.bolRevision, OrdenesCargaEAN.fecFechaCarga," _
                 & " OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, PedClientes.strObserva, PedClientes.strNomCliente," _
                 & " Articulos_Ean.strNumSerie" _
                 & " FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan LEFT OUTER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido" _
                 & " WHERE OrdenesCargaEAN.numSalidas>0 AND OrdenesCargaEAN.strReferencia='" & Replace(sRef, "'", "''") & "' " _
                 & " ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"

        ' This grid has no unbound icon column, so no CustomUnboundColumnData handler is needed.
        ' The Hora and CheckBox kinds appear only in this layout.
        Dgv.sDatosGridView = {{"Nº Pedido", "strNumPedido", "95", "Texto"},
                             {"F. Carga", "fecFechaCarga", "85", "Fecha"},
                             {"Hora", "Hora", "80", "Hora"},
                             {"Usuario", "strIdOperario", "90", "Texto"},
                             {"Articulo SubAlquilado", "bolSubAlquiler", "80", "CheckBox"},
                             {"Referencia", "strReferencia", "95", "Texto"},
                             {"Descripción", "strDescripcion", "210", "Memo"},
                             {"Confirmar Cantidad", "bolConfirCantLaser", "135", "CheckBox"},
                             {"Código Barras", "strEan", "106", "Memo"},
                             {"Nº Serie", "strNumSerie", "120", "Memo"},
                             {"Alquiladas", "numSalidas", "100", "Entero"},
                             {"Evento", "strObserva", "187", "Texto"},
                             {"Cliente", "strNomCliente", "273", "Texto"},
                             {"Lote", "strLote", "80", "Texto"},
                             {"Almacen", "numCdAlmacen", "120", "Entero"},
                             {"ID", "numID", "80", "Entero"}}
        ' Empty captions are passed, and the eighth argument is True, whereas all five dated grids
        ' pass False there.
        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView,
                                                                          "", Dgv.sDatosGridView,
                                                                          "", "OrdenesCargaEAN", sSql, True, bPrimeraVezAlq, False,
                                                                          False, False)
        ' Set after the first build, so later CargarDocumentos calls pass True for this grid.
        bPrimeraVezAlq = True

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The warehouse lookup targets numCdAlmacen, the name this table uses for the warehouse
        ' code, rather than nIdAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridAlquiladoView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False)

        ' numID and bolSubAlquiler stay in the data source but are hidden from view.
        GridAlquiladoView.Columns("numID").Visible = False
        GridAlquiladoView.Columns("bolSubAlquiler").Visible = False

        ' An empty result removes only this page; pages already shown by the dated loaders are
        ' unaffected.
        If GridAlquiladoView.RowCount = 0 Then
            TabDevolPend.PageVisible = False
        Else
            ' Makes the tab pane and the control visible but leaves SelectedPageIndex as the dated
            ' loaders set it.
            TabDevolPend.PageVisible = True
            TabPane.Visible = True
            Me.Visible = True

        End If
    End Sub
End Class
