' Lists, for one day and one article reference, the rows of ControlDisponibles that come from
' customer orders, customer delivery notes, supplier orders and supplier delivery notes, each in
' its own grid, and marks each row's availability with an icon. Pedidos, Albaranes, PedidosProve
' and AlbaranesProve all take the same steps: build a SELECT filtered by date and reference, fill
' a 14-row column layout, pass both to objDesignerGridBand.CrearColumnasGrid to get the data
' source, attach lookups, hide helper columns, group by warehouse, then show or hide their tab
' page. Each one also sets its own form-level first-call flag to True after its call and, when
' rows exist, shows the shared TabPane and selects its page. No SQL field backs the image column
' in the layouts; the CustomUnboundColumnData handlers fill it from the hidden sDispo column.
Imports DevExpress.Utils

Partial Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills GridPedidos with the customer-order lines that ControlDisponibles records for sDia and
    ''' sRef, and shows TabPedidos only when at least one line comes back.
    ''' </summary>
    Private Sub Pedidos(ByVal sDia As Date, ByVal sRef As String)

        Dim strSQL As String
        ' A new layout holder is created on every call, so the column layout is rebuilt from
        ' scratch each time the grid is refreshed.
        Dim objGrid As New Funciones.DiseñoGrid
        ' Rows come from ControlDisponibles for one day and one reference, but only when the
        ' ordered quantity is above zero. The outer joins keep a row even when no matching order
        ' or event exists, and those columns are then null. Quotes in sRef are doubled so the
        ' reference stays inside its literal. The date is sent as dd/MM/yyyy text, so it does not
        ' depend on the machine's regional settings.
        strSQL = "SELECT " &
            "PedClientes.fecFechaSolicitud, " &
            "PedClientes.fecFechaEntrega, " &
            "ControlDisponibles.sDispo, " &
            "ControlDisponibles.nIdAlmacen, " &
            "ControlDisponibles.strReferencia, " &
            "ControlDisponibles.strDescripcion, " &
            "ControlDisponibles.strNumPedido, " &
            "ControlDisponibles.numPedidas, " &
            "ControlDisponibles.fecFecha, " &
            "CRM_Eventos.sLugar, " &
            "CRM_Eventos.strNombreCliente, " &
            " PedClientes.strIdOperario, " &
            "PedClientes.strNomCliente " &
            "FROM ControlDisponibles " &
            "LEFT OUTER JOIN PedClientes ON ControlDisponibles.strNumPedido = PedClientes.strNumPedido " &
            "LEFT OUTER JOIN CRM_Eventos ON PedClientes.numIdEvento = CRM_Eventos.numID " &
            "WHERE ControlDisponibles.fecFecha = '" & sDia.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "' " &
            " AND ControlDisponibles.numPedidas > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " &
            "ORDER BY ControlDisponibles.fecFecha"

        ' ReDim (13, 3) gives 14 rows of 4 entries. Each row describes one grid column: index 0 is
        ' the caption, 1 the field name, 2 the width as text, and 3 a type name such as Texto,
        ' Entero, Fecha or Object. Every field name except imgNoDisponibles appears in the SELECT
        ' above.
        ReDim objGrid.sDatosGridView(13, 3)
        ' Row 0 is the narrow availability icon column. No SQL column is called imgNoDisponibles;
        ' the GridPedidosView handler at the end of this class supplies its cells from sDispo.
        objGrid.sDatosGridView(0, 0) = " " : objGrid.sDatosGridView(0, 1) = "imgNoDisponibles" : objGrid.sDatosGridView(0, 2) = "25" : objGrid.sDatosGridView(0, 3) = "Object"
        ' sDispo is loaded only so that the icon handler can read it. It is hidden further down,
        ' but it must stay in the view's Columns because the handler looks it up by name.
        objGrid.sDatosGridView(1, 0) = "Disponibles" : objGrid.sDatosGridView(1, 1) = "sDispo" : objGrid.sDatosGridView(1, 2) = "80" : objGrid.sDatosGridView(1, 3) = "Texto"
        ' The quantity shown is numPedidas, the same field the WHERE clause requires to be above
        ' zero, so this column never shows zero or negative values.
        objGrid.sDatosGridView(2, 0) = "Cantidad" : objGrid.sDatosGridView(2, 1) = "numPedidas" : objGrid.sDatosGridView(2, 2) = "90" : objGrid.sDatosGridView(2, 3) = "Entero"
        ' Evento and Lugar come from CRM_Eventos through the order's numIdEvento. They are empty
        ' when the order has no event or when no PedClientes row matches.
        objGrid.sDatosGridView(3, 0) = "Evento" : objGrid.sDatosGridView(3, 1) = "strNombreCliente" : objGrid.sDatosGridView(3, 2) = "250" : objGrid.sDatosGridView(3, 3) = "Texto"
        objGrid.sDatosGridView(4, 0) = "Lugar" : objGrid.sDatosGridView(4, 1) = "sLugar" : objGrid.sDatosGridView(4, 2) = "200" : objGrid.sDatosGridView(4, 3) = "Texto"
        ' nIdAlmacen serves three roles: it is shown here, it is the key the warehouse lookup
        ' binds to, and it is the field the grid is grouped by.
        objGrid.sDatosGridView(5, 0) = "Almacen" : objGrid.sDatosGridView(5, 1) = "nIdAlmacen" : objGrid.sDatosGridView(5, 2) = "120" : objGrid.sDatosGridView(5, 3) = "Entero"
        objGrid.sDatosGridView(6, 0) = "Referencia" : objGrid.sDatosGridView(6, 1) = "strReferencia" : objGrid.sDatosGridView(6, 2) = "100" : objGrid.sDatosGridView(6, 3) = "Texto"
        objGrid.sDatosGridView(7, 0) = "Descripción" : objGrid.sDatosGridView(7, 1) = "strDescripcion" : objGrid.sDatosGridView(7, 2) = "90" : objGrid.sDatosGridView(7, 3) = "Texto"
        objGrid.sDatosGridView(8, 0) = "Fecha" : objGrid.sDatosGridView(8, 1) = "fecFecha" : objGrid.sDatosGridView(8, 2) = "90" : objGrid.sDatosGridView(8, 3) = "Fecha"
        objGrid.sDatosGridView(9, 0) = "Cliente" : objGrid.sDatosGridView(9, 1) = "strNomCliente" : objGrid.sDatosGridView(9, 2) = "250" : objGrid.sDatosGridView(9, 3) = "Texto"
        objGrid.sDatosGridView(10, 0) = "F. Inicio" : objGrid.sDatosGridView(10, 1) = "fecFechaSolicitud" : objGrid.sDatosGridView(10, 2) = "90" : objGrid.sDatosGridView(10, 3) = "Fecha"
        objGrid.sDatosGridView(11, 0) = "F. Fin" : objGrid.sDatosGridView(11, 1) = "fecFechaEntrega" : objGrid.sDatosGridView(11, 2) = "74" : objGrid.sDatosGridView(11, 3) = "Fecha"
        objGrid.sDatosGridView(12, 0) = "Usuario" : objGrid.sDatosGridView(12, 1) = "strIdOperario" : objGrid.sDatosGridView(12, 2) = "80" : objGrid.sDatosGridView(12, 3) = "Texto"
        ' Row 13 is the last row the ReDim allows. Adding a column means enlarging the first bound
        ' of the ReDim as well.
        objGrid.sDatosGridView(13, 0) = "Nº Pedido" : objGrid.sDatosGridView(13, 1) = "strNumPedido" : objGrid.sDatosGridView(13, 2) = "120" : objGrid.sDatosGridView(13, 3) = "Texto"

        ' bPrimeraPed is read before it is set to True on the next line. The first call therefore
        ' passes whatever the field holds at that moment, and every later call passes True.
        GridPedidos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPedidos, GridPedidosView, "Pedidos", objGrid.sDatosGridView, "Pedidos", "ConPedClientes", strSQL, False, bPrimeraPed, False, False, False, Nothing)
        ' This flag belongs to this grid only. The other three builders keep their own flags, so
        ' refreshing one grid does not affect how the others are created.
        bPrimeraPed = True

        'Sobre el Grid se Asignan los Campos Slue

        strSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Binds a user lookup from ConfiguracionUsuarios, keyed on numIdUsuario and showing
        ' strUsuario, to this view, with code and name columns 80 and 150 wide.
        objDesignerGridBand.LlenarSlueEnGridView(strSQL, GridPedidosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, 0, 0)

        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Binds a warehouse lookup from Almacenes, keyed on numCdAlmacen and showing
        ' strNomAlmacen, to the grid's nIdAlmacen field. This runs before grouping, so the grouped
        ' column already carries the lookup.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, GridPedidosView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        With GridPedidosView
            ' In DevExpress, the HAlignment set on an appearance only takes effect when the
            ' matching UseTextOptions flag is True. That is why each alignment line is followed by
            ' its flag.
            .Columns("numPedidas").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            .Columns("numPedidas").AppearanceHeader.Options.UseTextOptions = True
            .Columns("numPedidas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .Columns("numPedidas").AppearanceCell.Options.UseTextOptions = True
            ' The WHERE clause gives every row the same reference and date, so these columns would
            ' repeat one value. sDispo is hidden rather than removed because the icon handler
            ' still reads it.
            .Columns("strReferencia").Visible = False
            .Columns("strDescripcion").Visible = False
            .Columns("fecFecha").Visible = False
            .Columns("sDispo").Visible = False

            ' Turns off the caption and filter panel; together with the navigator and horizontal
            ' scrollbar turned off below, the grid shows only headers, groups and rows.
            .OptionsView.ShowViewCaption = False
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End With
        GridPedidos.UseEmbeddedNavigator = False
        GridPedidosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Groups the rows by warehouse through objFunciones.CrearGrupoGRID. ExpandAllGroups then
        ' opens every group, so the order lines are visible straight away instead of only the
        ' group headers.
        objFunciones.CrearGrupoGRID(GridPedidos, GridPedidosView, "nIdAlmacen", False, 1)
        GridPedidosView.ExpandAllGroups()

        ' When the query returns nothing, only this page is hidden. TabPane itself is left as it
        ' is, so another builder that did find rows can still keep it visible.
        If GridPedidosView.RowCount = 0 Then
            TabPedidos.PageVisible = False
        Else
            ' Page index 1 belongs to this grid. If several builders run one after another, the
            ' page that ends up selected is the one from the last builder that found rows.
            TabPedidos.PageVisible = True
            TabPane.Visible = True
            TabPane.SelectedPageIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Does the same as Pedidos for customer delivery notes. It joins AlbClientes through
    ''' strNumAlbaran, keeps only rows where numAlquiladas is above zero, and uses TabAlbaranes at
    ''' page index 2.
    ''' </summary>
    Private Sub Albaranes(ByVal sDia As Date, ByVal sRef As String)

        Dim strSQL As String
        Dim objGrid As New Funciones.DiseñoGrid
        ' The date and the reference are embedded in the same way as in Pedidos. The AlbClientes
        ' and CRM_Eventos columns are null for any ControlDisponibles row whose note number has no
        ' match.
        strSQL = "SELECT " &
            "AlbClientes.fecFechaSolicitud, " &
            "AlbClientes.fecFechaEntrega, " &
            "ControlDisponibles.sDispo, " &
            "ControlDisponibles.nIdAlmacen, " &
            "ControlDisponibles.strReferencia, " &
            "ControlDisponibles.strDescripcion, " &
            "ControlDisponibles.strNumAlbaran, " &
            "ControlDisponibles.numAlquiladas, " &
            "ControlDisponibles.numDevoluciones, " &
            "ControlDisponibles.fecFecha, " &
            "CRM_Eventos.sLugar, " &
            "CRM_Eventos.strNombreCliente, " &
            " AlbClientes.strIdOperario, " &
            "AlbClientes.strNomCliente " &
            "FROM ControlDisponibles " &
            "LEFT OUTER JOIN AlbClientes ON ControlDisponibles.strNumAlbaran = AlbClientes.strNumAlbaran " &
            "LEFT OUTER JOIN CRM_Eventos ON AlbClientes.numIdEvento = CRM_Eventos.numID " &
            "WHERE ControlDisponibles.fecFecha = '" & sDia.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "' " &
            " AND ControlDisponibles.numAlquiladas > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " &
            "ORDER BY ControlDisponibles.fecFecha"

        ' This is the same 14-row layout as in Pedidos. Only row 2 (numAlquiladas as the quantity)
        ' and row 13 (strNumAlbaran) differ.
        ReDim objGrid.sDatosGridView(13, 3)
        objGrid.sDatosGridView(0, 0) = " " : objGrid.sDatosGridView(0, 1) = "imgNoDisponibles" : objGrid.sDatosGridView(0, 2) = "25" : objGrid.sDatosGridView(0, 3) = "Object"
        objGrid.sDatosGridView(1, 0) = "Disponibles" : objGrid.sDatosGridView(1, 1) = "sDispo" : objGrid.sDatosGridView(1, 2) = "80" : objGrid.sDatosGridView(1, 3) = "Texto"
        objGrid.sDatosGridView(2, 0) = "Cantidad" : objGrid.sDatosGridView(2, 1) = "numAlquiladas" : objGrid.sDatosGridView(2, 2) = "90" : objGrid.sDatosGridView(2, 3) = "Entero"
        objGrid.sDatosGridView(3, 0) = "Evento" : objGrid.sDatosGridView(3, 1) = "strNombreCliente" : objGrid.sDatosGridView(3, 2) = "250" : objGrid.sDatosGridView(3, 3) = "Texto"
        objGrid.sDatosGridView(4, 0) = "Lugar" : objGrid.sDatosGridView(4, 1) = "sLugar" : objGrid.sDatosGridView(4, 2) = "200" : objGrid.sDatosGridView(4, 3) = "Texto"
        objGrid.sDatosGridView(5, 0) = "Almacen" : objGrid.sDatosGridView(5, 1) = "nIdAlmacen" : objGrid.sDatosGridView(5, 2) = "120" : objGrid.sDatosGridView(5, 3) = "Entero"
        objGrid.sDatosGridView(6, 0) = "Referencia" : objGrid.sDatosGridView(6, 1) = "strReferencia" : objGrid.sDatosGridView(6, 2) = "100" : objGrid.sDatosGridView(6, 3) = "Texto"
        objGrid.sDatosGridView(7, 0) = "Descripción" : objGrid.sDatosGridView(7, 1) = "strDescripcion" : objGrid.sDatosGridView(7, 2) = "90" : objGrid.sDatosGridView(7, 3) = "Texto"
        objGrid.sDatosGridView(8, 0) = "Fecha" : objGrid.sDatosGridView(8, 1) = "fecFecha" : objGrid.sDatosGridView(8, 2) = "90" : objGrid.sDatosGridView(8, 3) = "Fecha"
        objGrid.sDatosGridView(9, 0) = "Cliente" : objGrid.sDatosGridView(9, 1) = "strNomCliente" : objGrid.sDatosGridView(9, 2) = "250" : objGrid.sDatosGridView(9, 3) = "Texto"
        objGrid.sDatosGridView(10, 0) = "F. Inicio" : objGrid.sDatosGridView(10, 1) = "fecFechaSolicitud" : objGrid.sDatosGridView(10, 2) = "90" : objGrid.sDatosGridView(10, 3) = "Fecha"
        objGrid.sDatosGridView(11, 0) = "F. Fin" : objGrid.sDatosGridView(11, 1) = "fecFechaEntrega" : objGrid.sDatosGridView(11, 2) = "74" : objGrid.sDatosGridView(11, 3) = "Fecha"
        objGrid.sDatosGridView(12, 0) = "Usuario" : objGrid.sDatosGridView(12, 1) = "strIdOperario" : objGrid.sDatosGridView(12, 2) = "80" : objGrid.sDatosGridView(12, 3) = "Texto"
        objGrid.sDatosGridView(13, 0) = "Nº Albarán" : objGrid.sDatosGridView(13, 1) = "strNumAlbaran" : objGrid.sDatosGridView(13, 2) = "120" : objGrid.sDatosGridView(13, 3) = "Texto"

        ' This call passes its own flag, bPrimeraAlb, and "ConAlbClientes" where Pedidos passes
        ' "ConPedClientes". The read-then-set order of the flag works the same way as in Pedidos.
        GridAlbaranes.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlbaranes, GridAlbaranesView, "Albaranes", objGrid.sDatosGridView, "Albaranes", "ConAlbClientes", strSQL, False, bPrimeraAlb, False, False, False, Nothing)
        bPrimeraAlb = True

        'Sobre el Grid se Asignan los Campos Slue

        strSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Attaches the same user lookup from ConfiguracionUsuarios that Pedidos attaches to its
        ' view.
        objDesignerGridBand.LlenarSlueEnGridView(strSQL, GridAlbaranesView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, 0, 0)

        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, GridAlbaranesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        With GridAlbaranesView
            ' The quantity column's name differs in each builder, so these alignment lines must
            ' name the same field as row 2 of this builder's layout.
            .Columns("numAlquiladas").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            .Columns("numAlquiladas").AppearanceHeader.Options.UseTextOptions = True
            .Columns("numAlquiladas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .Columns("numAlquiladas").AppearanceCell.Options.UseTextOptions = True
            ' Reference and date are constant under the filter, so these columns are hidden.
            ' sDispo stays in the view for the GridAlbaranesView icon handler.
            .Columns("strReferencia").Visible = False
            .Columns("strDescripcion").Visible = False
            .Columns("fecFecha").Visible = False
            .Columns("sDispo").Visible = False

            .OptionsView.ShowViewCaption = False
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End With
        GridAlbaranes.UseEmbeddedNavigator = False
        GridAlbaranesView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Groups by warehouse and opens all groups, exactly as in Pedidos.
        objFunciones.CrearGrupoGRID(GridAlbaranes, GridAlbaranesView, "nIdAlmacen", False, 1)
        GridAlbaranesView.ExpandAllGroups()

        ' The page is hidden when there are no rows, and TabPane's own visibility is left
        ' unchanged.
        If GridAlbaranesView.RowCount = 0 Then
            TabAlbaranes.PageVisible = False
        Else
            TabAlbaranes.PageVisible = True
            TabPane.Visible = True
            ' Page index 2 is the customer delivery-note page. This builder selects it only when
            ' it found rows.
            TabPane.SelectedPageIndex = 2
        End If
    End Sub

    ''' <summary>
    ''' Builds the supplier-order grid for sDia and sRef. Rows are kept only where numPedidasProve
    ''' is above zero, and TabPedidosP at page index 3 is shown only when rows exist.
    ''' </summary>
    Private Sub PedidosProve(ByVal sDia As Date, ByVal sRef As String)

        Dim strSQL As String
        Dim objGrid As New Funciones.DiseñoGrid
        ' The join keys have different names on the two sides:
        ' ControlDisponibles.strNumPedidoProve is matched to PedProveedores.strNumPedido. The
        ' event still comes from CRM_Eventos through PedProveedores.numIdEvento, so Evento and
        ' Lugar can be filled for supplier orders too.
        strSQL = "SELECT " &
            "PedProveedores.fecFechaSolicitud, " &
            "PedProveedores.fecFechaEntrega, " &
            "ControlDisponibles.sDispo, " &
            "ControlDisponibles.nIdAlmacen, " &
            "ControlDisponibles.strReferencia, " &
            "ControlDisponibles.strDescripcion, " &
            "ControlDisponibles.strNumPedidoProve, " &
            "ControlDisponibles.numPedidasProve, " &
            "ControlDisponibles.fecFecha, " &
            "CRM_Eventos.sLugar, " &
            "CRM_Eventos.strNombreCliente, " &
            " PedProveedores.strIdOperario, " &
            "PedProveedores.strNomProve " &
            "FROM ControlDisponibles " &
            "LEFT OUTER JOIN PedProveedores ON ControlDisponibles.strNumPedidoProve = PedProveedores.strNumPedido " &
            "LEFT OUTER JOIN CRM_Eventos ON PedProveedores.numIdEvento = CRM_Eventos.numID " &
            "WHERE ControlDisponibles.fecFecha = '" & sDia.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "' " &
            " AND ControlDisponibles.numPedidasProve > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " &
            "ORDER BY ControlDisponibles.fecFecha"

        ReDim objGrid.sDatosGridView(13, 3)
        objGrid.sDatosGridView(0, 0) = " " : objGrid.sDatosGridView(0, 1) = "imgNoDisponibles" : objGrid.sDatosGridView(0, 2) = "25" : objGrid.sDatosGridView(0, 3) = "Object"
        objGrid.sDatosGridView(1, 0) = "Disponibles" : objGrid.sDatosGridView(1, 1) = "sDispo" : objGrid.sDatosGridView(1, 2) = "80" : objGrid.sDatosGridView(1, 3) = "Texto"
        ' The quantity comes from numPedidasProve, the field the WHERE clause requires to be above
        ' zero.
        objGrid.sDatosGridView(2, 0) = "Cantidad" : objGrid.sDatosGridView(2, 1) = "numPedidasProve" : objGrid.sDatosGridView(2, 2) = "90" : objGrid.sDatosGridView(2, 3) = "Entero"
        objGrid.sDatosGridView(3, 0) = "Evento" : objGrid.sDatosGridView(3, 1) = "strNombreCliente" : objGrid.sDatosGridView(3, 2) = "250" : objGrid.sDatosGridView(3, 3) = "Texto"
        objGrid.sDatosGridView(4, 0) = "Lugar" : objGrid.sDatosGridView(4, 1) = "sLugar" : objGrid.sDatosGridView(4, 2) = "200" : objGrid.sDatosGridView(4, 3) = "Texto"
        objGrid.sDatosGridView(5, 0) = "Almacen" : objGrid.sDatosGridView(5, 1) = "nIdAlmacen" : objGrid.sDatosGridView(5, 2) = "120" : objGrid.sDatosGridView(5, 3) = "Entero"
        objGrid.sDatosGridView(6, 0) = "Referencia" : objGrid.sDatosGridView(6, 1) = "strReferencia" : objGrid.sDatosGridView(6, 2) = "100" : objGrid.sDatosGridView(6, 3) = "Texto"
        objGrid.sDatosGridView(7, 0) = "Descripción" : objGrid.sDatosGridView(7, 1) = "strDescripcion" : objGrid.sDatosGridView(7, 2) = "90" : objGrid.sDatosGridView(7, 3) = "Texto"
        objGrid.sDatosGridView(8, 0) = "Fecha" : objGrid.sDatosGridView(8, 1) = "fecFecha" : objGrid.sDatosGridView(8, 2) = "90" : objGrid.sDatosGridView(8, 3) = "Fecha"
        ' Row 9 shows the supplier name, strNomProve, where the customer builders show
        ' strNomCliente.
        objGrid.sDatosGridView(9, 0) = "Proveedor" : objGrid.sDatosGridView(9, 1) = "strNomProve" : objGrid.sDatosGridView(9, 2) = "250" : objGrid.sDatosGridView(9, 3) = "Texto"
        objGrid.sDatosGridView(10, 0) = "F. Inicio" : objGrid.sDatosGridView(10, 1) = "fecFechaSolicitud" : objGrid.sDatosGridView(10, 2) = "90" : objGrid.sDatosGridView(10, 3) = "Fecha"
        objGrid.sDatosGridView(11, 0) = "F. Fin" : objGrid.sDatosGridView(11, 1) = "fecFechaEntrega" : objGrid.sDatosGridView(11, 2) = "74" : objGrid.sDatosGridView(11, 3) = "Fecha"
        objGrid.sDatosGridView(12, 0) = "Usuario" : objGrid.sDatosGridView(12, 1) = "strIdOperario" : objGrid.sDatosGridView(12, 2) = "80" : objGrid.sDatosGridView(12, 3) = "Texto"
        objGrid.sDatosGridView(13, 0) = "Nº Pedido" : objGrid.sDatosGridView(13, 1) = "strNumPedidoProve" : objGrid.sDatosGridView(13, 2) = "120" : objGrid.sDatosGridView(13, 3) = "Texto"

        ' This call passes "PedProveedores" where the customer builders pass a Con… name, and it
        ' uses its own flag, bPrimeraPedProve, which is read before being set to True.
        GridPedidosProve.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPedidosProve, GridPedidosProveView, "Pedidos", objGrid.sDatosGridView, "Pedidos", "PedProveedores", strSQL, False, bPrimeraPedProve, False, False, False, Nothing)
        bPrimeraPedProve = True

        'Sobre el Grid se Asignan los Campos Slue

        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Only the warehouse lookup is attached to this view. The ConfiguracionUsuarios lookup
        ' that the customer grids get is not added here.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, GridPedidosProveView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        With GridPedidosProveView
            ' Centres the quantity header and cells. Each alignment only applies once its
            ' UseTextOptions flag is set.
            .Columns("numPedidasProve").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            .Columns("numPedidasProve").AppearanceHeader.Options.UseTextOptions = True
            .Columns("numPedidasProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .Columns("numPedidasProve").AppearanceCell.Options.UseTextOptions = True
            .Columns("strReferencia").Visible = False
            .Columns("strDescripcion").Visible = False
            .Columns("fecFecha").Visible = False
            .Columns("sDispo").Visible = False

            .OptionsView.ShowViewCaption = False
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End With
        GridPedidosProve.UseEmbeddedNavigator = False
        GridPedidosProveView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Groups by warehouse and expands every group, so the rows show without opening each
        ' group.
        objFunciones.CrearGrupoGRID(GridPedidosProve, GridPedidosProveView, "nIdAlmacen", False, 1)
        GridPedidosProveView.ExpandAllGroups()

        ' The page is hidden when the query returns nothing, and TabPane itself is not touched.
        If GridPedidosProveView.RowCount = 0 Then
            TabPedidosP.PageVisible = False
        Else
            TabPedidosP.PageVisible = True
            TabPane.Visible = True
            ' Page index 3 is the supplier-order page.
            TabPane.SelectedPageIndex = 3
        End If
    End Sub

    ''' <summary>
    ''' Builds the supplier delivery-note grid for sDia and sRef. Rows are kept only where
    ''' numAlquiladasProve is above zero, and TabAlbaranesP at page index 4 is shown when rows
    ''' exist.
    ''' </summary>
    Private Sub AlbaranesProve(ByVal sDia As Date, ByVal sRef As String)

        Dim strSQL As String
        Dim objGrid As New Funciones.DiseñoGrid
        ' ControlDisponibles.strNumAlbaranProve is matched to AlbProveedores.strNumAlbaran. Any
        ' row without a matching note keeps null supplier, operator and event columns.
        strSQL = "SELECT " &
            "AlbProveedores.fecFechaSolicitud, " &
            "AlbProveedores.fecFechaEntrega, " &
            "ControlDisponibles.sDispo, " &
            "ControlDisponibles.nIdAlmacen, " &
            "ControlDisponibles.strReferencia, " &
            "ControlDisponibles.strDescripcion, " &
            "ControlDisponibles.strNumAlbaranProve, " &
            "ControlDisponibles.numAlquiladasProve, " &
            "ControlDisponibles.fecFecha, " &
            "CRM_Eventos.sLugar, " &
            "CRM_Eventos.strNombreCliente, " &
            " AlbProveedores.strIdOperario, " &
            "AlbProveedores.strNomProve " &
            "FROM ControlDisponibles " &
            "LEFT OUTER JOIN AlbProveedores ON ControlDisponibles.strNumAlbaranProve = AlbProveedores.strNumAlbaran " &
            "LEFT OUTER JOIN CRM_Eventos ON AlbProveedores.numIdEvento = CRM_Eventos.numID " &
            "WHERE ControlDisponibles.fecFecha = '" & sDia.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "' " &
            " AND ControlDisponibles.numAlquiladasProve > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' " &
            "ORDER BY ControlDisponibles.fecFecha"

        ReDim objGrid.sDatosGridView(13, 3)
        objGrid.sDatosGridView(0, 0) = " " : objGrid.sDatosGridView(0, 1) = "imgNoDisponibles" : objGrid.sDatosGridView(0, 2) = "25" : objGrid.sDatosGridView(0, 3) = "Object"
        objGrid.sDatosGridView(1, 0) = "Disponibles" : objGrid.sDatosGridView(1, 1) = "sDispo" : objGrid.sDatosGridView(1, 2) = "80" : objGrid.sDatosGridView(1, 3) = "Texto"
        ' The quantity comes from numAlquiladasProve, the same field the WHERE clause filters on.
        objGrid.sDatosGridView(2, 0) = "Cantidad" : objGrid.sDatosGridView(2, 1) = "numAlquiladasProve" : objGrid.sDatosGridView(2, 2) = "90" : objGrid.sDatosGridView(2, 3) = "Entero"
        objGrid.sDatosGridView(3, 0) = "Evento" : objGrid.sDatosGridView(3, 1) = "strNombreCliente" : objGrid.sDatosGridView(3, 2) = "250" : objGrid.sDatosGridView(3, 3) = "Texto"
        objGrid.sDatosGridView(4, 0) = "Lugar" : objGrid.sDatosGridView(4, 1) = "sLugar" : objGrid.sDatosGridView(4, 2) = "200" : objGrid.sDatosGridView(4, 3) = "Texto"
        objGrid.sDatosGridView(5, 0) = "Almacen" : objGrid.sDatosGridView(5, 1) = "nIdAlmacen" : objGrid.sDatosGridView(5, 2) = "120" : objGrid.sDatosGridView(5, 3) = "Entero"
        objGrid.sDatosGridView(6, 0) = "Referencia" : objGrid.sDatosGridView(6, 1) = "strReferencia" : objGrid.sDatosGridView(6, 2) = "100" : objGrid.sDatosGridView(6, 3) = "Texto"
        objGrid.sDatosGridView(7, 0) = "Descripción" : objGrid.sDatosGridView(7, 1) = "strDescripcion" : objGrid.sDatosGridView(7, 2) = "90" : objGrid.sDatosGridView(7, 3) = "Texto"
        objGrid.sDatosGridView(8, 0) = "Fecha" : objGrid.sDatosGridView(8, 1) = "fecFecha" : objGrid.sDatosGridView(8, 2) = "90" : objGrid.sDatosGridView(8, 3) = "Fecha"
        objGrid.sDatosGridView(9, 0) = "Proveedor" : objGrid.sDatosGridView(9, 1) = "strNomProve" : objGrid.sDatosGridView(9, 2) = "250" : objGrid.sDatosGridView(9, 3) = "Texto"
        objGrid.sDatosGridView(10, 0) = "F. Inicio" : objGrid.sDatosGridView(10, 1) = "fecFechaSolicitud" : objGrid.sDatosGridView(10, 2) = "90" : objGrid.sDatosGridView(10, 3) = "Fecha"
        objGrid.sDatosGridView(11, 0) = "F. Fin" : objGrid.sDatosGridView(11, 1) = "fecFechaEntrega" : objGrid.sDatosGridView(11, 2) = "74" : objGrid.sDatosGridView(11, 3) = "Fecha"
        objGrid.sDatosGridView(12, 0) = "Usuario" : objGrid.sDatosGridView(12, 1) = "strIdOperario" : objGrid.sDatosGridView(12, 2) = "80" : objGrid.sDatosGridView(12, 3) = "Texto"
        objGrid.sDatosGridView(13, 0) = "Nº Albarán" : objGrid.sDatosGridView(13, 1) = "strNumAlbaranProve" : objGrid.sDatosGridView(13, 2) = "120" : objGrid.sDatosGridView(13, 3) = "Texto"

        ' This call uses its own flag, bPrimeraAlbProve, which is read before being set to True,
        ' and passes "AlbProveedores" as the source name.
        GridAlbaranesProve.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlbaranesProve, GridAlbaranesProveView, "Albaranes", objGrid.sDatosGridView, "Albaranes", "AlbProveedores", strSQL, False, bPrimeraAlbProve, False, False, False, Nothing)
        bPrimeraAlbProve = True

        'Sobre el Grid se Asignan los Campos Slue

        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' As with supplier orders, only the warehouse lookup bound to nIdAlmacen is attached.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, GridAlbaranesProveView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        With GridAlbaranesProveView
            ' The alignment lines name numAlquiladasProve to match row 2 of this layout.
            .Columns("numAlquiladasProve").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            .Columns("numAlquiladasProve").AppearanceHeader.Options.UseTextOptions = True
            .Columns("numAlquiladasProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .Columns("numAlquiladasProve").AppearanceCell.Options.UseTextOptions = True
            .Columns("strReferencia").Visible = False
            .Columns("strDescripcion").Visible = False
            .Columns("fecFecha").Visible = False
            .Columns("sDispo").Visible = False

            .OptionsView.ShowViewCaption = False
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End With
        GridAlbaranesProve.UseEmbeddedNavigator = False
        GridAlbaranesProveView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Groups by warehouse and opens every group.
        objFunciones.CrearGrupoGRID(GridAlbaranesProve, GridAlbaranesProveView, "nIdAlmacen", False, 1)
        GridAlbaranesProveView.ExpandAllGroups()

        ' With no rows, only this page is hidden.
        If GridAlbaranesProveView.RowCount = 0 Then
            TabAlbaranesP.PageVisible = False
        Else
            TabAlbaranesP.PageVisible = True
            TabPane.Visible = True
            ' Page index 4 is the supplier delivery-note page.
            TabPane.SelectedPageIndex = 4
        End If
    End Sub

    ''' <summary>
    ''' Supplies the icon for the imgNoDisponibles column of GridPresupuestosView. DevExpress raises
    ''' this event both to get and to set unbound values, and only the get side is handled here, so
    ''' any value written to the column is ignored.
    ''' </summary>
    Private Sub GridPresupuestosView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridPresupuestosView.CustomUnboundColumnData

        ' TryCast yields Nothing if the sender is not a GridView. Any exception that follows
        ' inside the Try leaves e.Value unset, and the cell just stays empty.
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.IsGetData Then

            Try
                ' Only the icon column is filled. Any other unbound column passed to this event is
                ' left untouched.
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' e.ListSourceRowIndex indexes the data source rather than the visible row, so
                    ' the value read stays correct after grouping or sorting reorders the rows.
                    ' For example, sDispo "NO" gives the MarcaNoDisponible() image, "SI" gives
                    ' My.Resources.Completado, and any other value leaves the cell blank.
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        e.Value = MarcaNoDisponible()
                    End If
                    ' These are two separate If blocks rather than ElseIf. Because "NO" and "SI"
                    ' cannot both match, at most one of them assigns e.Value.
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Fills the icon column of the customer-order grid that Pedidos builds, whose layout declares
    ''' imgNoDisponibles in row 0 with type Object.
    ''' </summary>
    Private Sub GridPedidosView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridPedidosView.CustomUnboundColumnData

        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.IsGetData Then

            Try
                ' Only the imgNoDisponibles column is filled, from the hidden sDispo column of the
                ' same data-source row.
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' "NO" shows the not-available mark. "SI" (tested next) shows the completed
                    ' image, and anything else, including an empty value, shows nothing.
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        e.Value = MarcaNoDisponible()
                    End If
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Fills the icon column of the customer delivery-note grid that Albaranes builds, using the
    ''' same rule as the other two handlers.
    ''' </summary>
    Private Sub GridAlbaranesView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridAlbaranesView.CustomUnboundColumnData

        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.IsGetData Then

            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' The same row lookup by ListSourceRowIndex is used, so grouping by warehouse
                    ' does not shift the icons.
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        e.Value = MarcaNoDisponible()
                    End If
                    ' A row whose sDispo is neither "NO" nor "SI" keeps an empty icon cell.
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

End Class
