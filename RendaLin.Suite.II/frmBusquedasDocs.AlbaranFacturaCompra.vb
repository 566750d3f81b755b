' Builds the supplier-side document search grid for purchase delivery notes (AlbaranC) and
' purchase invoices (FacturaC). Each procedure defines the master columns of BandedGridView1 and
' builds one SQL SELECT. That SELECT is the form-level sFiltro plus an archived filter, optional
' pending and per-user filters, and an ordering taken from user configuration. The result is
' loaded into a DataTable that is bound to GridControl. When chkVinculos is checked, the document
' lines go into BandedGridView2 and are related to the master rows by document number inside a
' shared DataSet, and a helper then adds further linked levels. Both procedures read
' sFiltroArchivadoDetalles and clear it and sFiltroArchivado at the end, so those filters apply to
' a single load only.
Imports DevExpress.Data
Imports DevExpress.XtraGrid

Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads purchase delivery notes. Only header columns are selected, but the query joins the
    ''' line table so that the pending filter can test line quantities.
    ''' </summary>
    Sub AlbaranC()

        ' This stays Nothing when chkPendientes is unchecked. VB string comparison and
        ' concatenation treat Nothing as an empty string, so the test below and the final
        ' concatenation behave as if it were "".
        Dim sfechapendient As String
        Dim sqlDataSetA As New DataSet
        Dim struGrid As Funciones.DiseñoGrid
        Dim sOrden As String = ""
        ' These form-level fields record purchase delivery notes as the current document kind.
        ' FacturaC sets them to purchase invoices.
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Albaranes"
        ' Each row gives a caption, a data field, a width and a column kind. numCdFormaPago and
        ' numIdDomReco are listed as integers here, but the LlenarSlueEnGrid calls below turn them
        ' into name lookups.
        struGrid.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "110", "Texto"},
                                    {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                                    {"Fecha", "fecFecha", "90", "Fecha"},
                                    {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                    {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                    {"Evento", "strObserva", "300", "Memo"},
                                    {"Información", "strInfo", "300", "Memo"},
                                    {"Proveedor", "strNomProve", "150", "Texto"},
                                    {"Base Imponible", "numTotalImporte", "100", "Importe"},
                                    {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                                    {"Importe Total", "numTotalAlbaran", "120", "Importe"},
                                    {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
                                    {"Notas", "memNotas", "300", "Memo"},
                                    {"Archivado", "bolArchivado", "90", "CheckBox"},
                                    {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
                                    {"Serie", "strSerie", "70", "Texto"},
                                    {"Año", "nAño", "70", "Texto"},
                                    {"Su Documento", "strSuDocumento", "120", "Texto"},
                                    {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                    {"Usuario", "strIdOperario", "150", "Texto"},
                                    {"Imp. Pendiente", "ImpPend", "100", "Importe"},
                                    {"Domicilio", "numIdDomReco", "120", "Entero"}}

        ' Creates the master view's columns from the array above, with the view caption and the
        ' source table name.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Mostrando Albaranes (Proveedores)", struGrid.sDatosGridView, "Mostrando Albaranes (Proveedores)",
                                                        "AlbProveedores")

        Dim sSelectA, sSelectM, sSelectD As String

        ' The INNER JOIN returns one row per line, so DISTINCT collapses those rows back to one
        ' per note because only header columns are selected. Notes with no lines are left out.
        ' nAño takes the four characters after the first: for "S24005" it yields "2400".
        sSelectA = "SELECT DISTINCT AlbProveedores.strInfo, AlbProveedores.numIdDomReco, AlbProveedores.bolArchivado," _
                  & " AlbProveedores.strNumAlbaran, AlbProveedores.strSuDocumento," _
                  & " AlbProveedores.strSerie, AlbProveedores.bolEnviado," _
                  & " AlbProveedores.strNomSolicita, AlbProveedores.numCdProvedor," _
                  & " AlbProveedores.fecFecha, AlbProveedores.fecFechaSolicitud," _
                  & " AlbProveedores.fecFechaEntrega, AlbProveedores.numImpBruto, AlbProveedores.numDtoTotal," _
                  & " AlbProveedores.numPorDtoPP, AlbProveedores.numDescuentoPP, AlbProveedores.numBIesp," _
                  & " AlbProveedores.numTotalImporte, AlbProveedores.numTotalIva," _
                  & " AlbProveedores.numTotalRE, AlbProveedores.numTotalAlbaran," _
                  & " AlbProveedores.strNomProve, AlbProveedores.numPortes," _
                  & " AlbProveedores.numCdFormaPago, AlbProveedores.numCdRepresentante," _
                  & " AlbProveedores.strObserva, AlbProveedores.memNotas, AlbProveedores.Hora," _
                  & " AlbProveedores.bolAlquiler, AlbProveedores.strGrupoMat, AlbProveedores.strIdOperario," _
                  & " SUBSTRING(AlbProveedores.strNumAlbaran, 2, 4) AS nAño" _
                  & " FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran"
        ' A non-empty sFiltro is expected to already contain the WHERE keyword, so this filter
        ' opens the clause only when sFiltro is empty. Otherwise it is chained with AND. Both
        ' branches leave sFiltroArchivado non-empty.
        If chkArchivados.Checked Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE AlbProveedores.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND AlbProveedores.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Mostrando Albaranes Archivados (Proveedores)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE AlbProveedores.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND AlbProveedores.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Mostrando Albaranes SIN Archivar (Proveedores)"
        End If
        ' A note counts as pending when any of its lines has numCantidad different from
        ' numServidas. Because sFiltroArchivado was just set, the AND branch is the one that runs.
        If chkPendientes.Checked Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sfechapendient = " WHERE ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            Else
                sfechapendient = " AND ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            End If
            BandedGridView1.ViewCaption = "Mostrando Albaranes Pendientes de Realizar Factura (Proveedores)"
            ' This overrides the pending caption when both boxes are checked, so the most specific
            ' caption wins.
            If chkArchivados.Checked Then
                BandedGridView1.ViewCaption = "Mostrando Albaranes Archivados Pendientes de Realizar Factura (Proveedores)"
            End If
        End If

        ''Filtro para sólo documentos del usuario
        Dim sFiltroDocuUsuLocal As String = ""
        ' Single quotes in the user name are doubled so the value stays inside the SQL string
        ' literal. The filters before it are never all empty, so this is appended with AND.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            If sFiltro = "" And sFiltroArchivado = "" And sfechapendient = "" Then
                sFiltroDocuUsuLocal = " WHERE AlbProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroDocuUsuLocal = " AND AlbProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' Any other configuration value leaves sOrden empty, so no ORDER BY is added and rows come
        ' back in database order. The ORDER BY columns are in the select list, which SELECT
        ' DISTINCT requires.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY AlbProveedores.fecFecha DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY AlbProveedores.fecFechaSolicitud DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY AlbProveedores.fecFechaEntrega DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Número Documento"
                sOrden = " ORDER BY AlbProveedores.strNumAlbaran DESC "
        End Select

        ' Concatenation order matters: the filter pieces form one WHERE clause and the ORDER BY
        ' must come last.
        sSelectA = sSelectA & sFiltro & sFiltroArchivado & sfechapendient & sFiltroDocuUsuLocal & sOrden
        ' Clearing the field keeps a later load of a different document kind from inheriting this
        ' archived filter.
        sFiltroArchivado = ""
        Dim sqlDataTableA As DataTable
        ' The filled table is added to sqlDataSetA so that the line table can be related to it
        ' later.
        sqlDataTableA = objDesignerGridBand.LlenarTablaGrid("AlbProveedores", sSelectA)
        sqlDataSetA.Tables.Add(sqlDataTableA)

        ''asociar campo clave a contenido de otra tabla y traernos su contenido en formato lookup
        sSelectM = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Shows the payment-method code as its name from FormasPago, with the code as the key
        ' column.
        objDesignerGridBand.LlenarSlueEnGrid(sSelectM, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre",
                                             "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ' The same kind of lookup for numIdDomReco, resolved against DomRecoProv.
        sSelectM = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSelectM, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre",
                                             "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)


        ' Master-detail branch: loads note lines into BandedGridView2 and the further linked
        ' levels.
        If chkVinculos.Checked Then  ''se carga Pedidos, Albaranes y Finales - LEFT JOIN
            ''CREAR COLUMNAS PROPIETARIAS EN CHILD
            struGrid = MovimientosGrid("Albaran", "strNumAlbaran", "numCdProveedor", "strNomProveedor", "numPrecio")
            ' The line columns come from MovimientosGrid, which is given the delivery-note key
            ' field and the supplier field names.
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias",
                                                            struGrid.sDatosGridView, "Articulos del Albarán",
                                                            "ConAlbProveedores")


            ' The RIGHT OUTER JOIN keeps every header even when it has no lines. Only
            ' sFiltroArchivadoDetalles restricts it, so lines may load for notes that are not in
            ' the master table.
            sSelectD = "SELECT AlbProveedores.strNomProve," _
                 & " ConAlbProveedores.strNumAlbaran, ConAlbProveedores.strReferencia," _
                 & " ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen," _
                 & " ConAlbProveedores.numDto, ConAlbProveedores.numCantidad," _
                 & " ConAlbProveedores.numServidas," _
                 & " ConAlbProveedores.numImporte, ConAlbProveedores.numCoste," _
                 & " ConAlbProveedores.nIdConPedProve," _
                 & " AlbProveedores.fecFecha, AlbProveedores.numCdProvedor," _
                 & " ConAlbProveedores.numDiasAlq, ConAlbProveedores.numCoeficiente," _
                 & " ConAlbProveedores.fecFechaInicio, ConAlbProveedores.fecFechaFin," _
                 & " ConAlbProveedores.strGrupoRef, ConAlbProveedores.strSubGrupoRef," _
                 & " ConAlbProveedores.nIdConAlbProve" _
            & " FROM ConAlbProveedores RIGHT OUTER JOIN AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran " & sFiltroArchivadoDetalles

            ' Sets a fixed height for the expanded line detail.
            BandedGridView2.DetailHeight = 500
            Dim sqlDataTabledos As DataTable
            sqlDataTabledos = objDesignerGridBand.LlenarTablaGrid("ConAlbProveedores", sSelectD)

            sSelectM = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSelectM, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                                 "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Adds a footer total of the line amounts with currency format and two decimals.
            ' ShowFooter makes the total visible.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New GridSummaryItem() _
                                {New GridColumnSummaryItem(SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            ' The relation links master and lines on strNumAlbaran. Passing False creates no
            ' constraints, so lines whose note was filtered out of the master table raise no error
            ' and are never shown.
            sqlDataSetA.Tables.Add(sqlDataTabledos)
            sqlDataSetA.Relations.Add("Level2", sqlDataSetA.Tables(sqlDataTableA.TableName).Columns("strNumAlbaran"),
                                 sqlDataSetA.Tables(sqlDataTabledos.TableName).Columns("strNumAlbaran"), False)

            ''Cargar configuración vinculos
            CargarConfiVinculosProveedores()

            ''BandView vinculados
            AlbaranesVinculados(sqlDataTabledos, sqlDataSetA, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView6, "Level6")

            ' The suffix is appended after the filter caption is chosen, so it combines with any
            ' of them.
            BandedGridView1.ViewCaption += " (Documentos Vinculados Incluídos)"
        End If
        ' Only the master table is bound. Because it belongs to sqlDataSetA, its child relations
        ' stay reachable for the detail levels.
        GridControl.DataSource = sqlDataTableA

        ''PERMITIR CAMBIAR ARCHIVADO DESDE REJILLA
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        ' The e-mail sent flag is made editable in the grid alongside the archived flag.
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        ' Displays the caption built above.
        BandedGridView1.OptionsView.ShowViewCaption = True
        ' RowCount is read after binding. With no rows, both the grid and scBuscar are hidden.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        ' Clears the line filter so it applies to this load only.
        sFiltroArchivadoDetalles = ""
    End Sub

    ''' <summary>
    ''' Loads purchase invoices. This differs from AlbaranC in two ways: it joins due dates to
    ''' compute the outstanding amount, and it has no pending-lines filter.
    ''' </summary>
    Sub FacturaC()

        Dim sqlDataSetA As New DataSet
        Dim struGrid As Funciones.DiseñoGrid
        Dim sOrden As String = ""
        ' The GROUP BY is needed because the select list mixes header columns with the SUM
        ' aggregate.
        Dim groupBy As String = ""
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Compras"
        ' Same layout as the delivery-note array. It adds the ImpPend aggregate and the IRPF
        ' percentage and amount columns.
        struGrid.sDatosGridView = {{"Nº Factura", "strNumFactura", "110", "Texto"},
                                    {"Pendiente Pago", "ImpPend", "110", "Importe"},
                                    {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                                    {"Fecha", "fecFecha", "90", "Fecha"},
                                    {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                    {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                    {"Evento", "strObserva", "300", "Memo"},
                                    {"Información", "strInfo", "300", "Memo"},
                                    {"Proveedor", "strNomProve", "150", "Texto"},
                                    {"Base Imponible", "numTotalImporte", "100", "Importe"},
                                    {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                                    {"Importe Total", "numTotalFactura", "120", "Importe"},
                                    {"% IRPF", "numPorIrpf", "120", "Porcentaje"},
                                    {"Imp. IRPF", "numImporteIrpf", "120", "Importe"},
                                    {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
                                    {"Notas", "memNotas", "300", "Memo"},
                                    {"Archivado", "bolArchivado", "90", "CheckBox"},
                                    {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
                                    {"Serie", "strSerie", "70", "Texto"},
                                    {"Año", "nAño", "70", "Texto"},
                                    {"Su Documento", "strSuDocumento", "120", "Texto"},
                                    {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                    {"Domicilio", "numIdDomReco", "120", "Entero"},
                                    {"Usuario", "strIdOperario", "150", "Texto"}}

        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Mostrando Facturas (Proveedores)", struGrid.sDatosGridView, "Mostrando Facturas (Proveedores)",
                                                        "FacProveedores")

        Dim sSelectA, sSelectM, sSelectD As String

        ' The LEFT OUTER JOIN keeps invoices that have no due-date rows. For those, SUM sees no
        ' rows and ImpPend is NULL. An invoice with due rows pending 100 and 50 gets ImpPend 150.
        sSelectA = "SELECT DISTINCT FacProveedores.strAux, FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.bolArchivado," _
                  & " FacProveedores.strNumFactura, FacProveedores.strSuDocumento," _
                  & " FacProveedores.strSerie, FacProveedores.bolEnviado," _
                  & " FacProveedores.strNomSolicita, FacProveedores.numCdProvedor," _
                  & " FacProveedores.fecFecha, FacProveedores.fecFechaSolicitud," _
                  & " FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal," _
                  & " FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp," _
                  & " FacProveedores.numTotalImporte, FacProveedores.numTotalIva," _
                  & " FacProveedores.numTotalRE, FacProveedores.numTotalFactura," _
                  & " FacProveedores.strNomProve, FacProveedores.numPortes," _
                  & " FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante," _
                  & " FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora," _
                  & " FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario," _
                  & " SUBSTRING(FacProveedores.strNumFactura, 2, 4) AS nAño," _
                  & " SUM(dbo.VtosProveedores.numPendienteVto) AS ImpPend" _
                & " FROM FacProveedores LEFT OUTER JOIN VtosProveedores ON FacProveedores.strNumFactura = VtosProveedores.strNumFactura"

        ' Every non-aggregated selected column must appear here, including strAux. nAño needs no
        ' entry because it is computed from the grouped strNumFactura.
        groupBy = " GROUP BY FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.bolArchivado," _
                  & " FacProveedores.strNumFactura, FacProveedores.strSuDocumento," _
                  & " FacProveedores.strSerie, FacProveedores.bolEnviado," _
                  & " FacProveedores.strNomSolicita, FacProveedores.numCdProvedor," _
                  & " FacProveedores.fecFecha, FacProveedores.fecFechaSolicitud," _
                  & " FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal," _
                  & " FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp," _
                  & " FacProveedores.numTotalImporte, FacProveedores.numTotalIva," _
                  & " FacProveedores.numTotalRE, FacProveedores.numTotalFactura," _
                  & " FacProveedores.strNomProve, FacProveedores.numPortes," _
                  & " FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante," _
                  & " FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora," _
                  & " FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario, FacProveedores.strAux"

        ' Uses the same WHERE-or-AND rule as AlbaranC. sFiltroArchivado is always non-empty after
        ' this block.
        If chkArchivados.Checked Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE FacProveedores.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND FacProveedores.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Mostrando Facturas Archivados (Proveedores)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE FacProveedores.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND FacProveedores.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Mostrando Facturas SIN Archivar (Proveedores)"
        End If

        ' Only the position in the concatenation decides where ORDER BY ends up, so building it
        ' before the user filter is harmless.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY FacProveedores.fecFecha DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY FacProveedores.fecFechaSolicitud DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY FacProveedores.fecFechaEntrega DESC, FacProveedores.strNumFactura DESC "
            Case "Número Documento"
                sOrden = " ORDER BY FacProveedores.strNumFactura DESC "
        End Select

        ''Filtro para sólo documentos del usuario
        Dim sFiltroDocuUsuLocal As String = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            ' Only sFiltroArchivado is tested, and it is always set above, so this filter is
            ' appended with AND.
            If sFiltroArchivado = "" Then
                sFiltroDocuUsuLocal = " WHERE FacProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroDocuUsuLocal = " AND FacProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' SQL requires WHERE, then GROUP BY, then ORDER BY, and this concatenation follows that
        ' order.
        sSelectA = sSelectA & sFiltro & sFiltroArchivado & sFiltroDocuUsuLocal & groupBy & sOrden
        ' Clears the field so the next load starts without this archived filter.
        sFiltroArchivado = ""
        Dim sqlDataTableA As DataTable
        ' The table goes into sqlDataSetA so that the invoice lines can be related to it.
        sqlDataTableA = objDesignerGridBand.LlenarTablaGrid("FacProveedores", sSelectA)
        sqlDataSetA.Tables.Add(sqlDataTableA)

        ''asociar campo clave a contenido de otra tabla y traernos su contenido en formato lookup
        sSelectM = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Payment-method lookup, as in AlbaranC.
        objDesignerGridBand.LlenarSlueEnGrid(sSelectM, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre",
                                             "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSelectM = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        ' Collection-address lookup against DomRecoProv.
        objDesignerGridBand.LlenarSlueEnGrid(sSelectM, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre",
                                             "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)

        ' Master-detail branch for the invoice lines and the further linked levels.
        If chkVinculos.Checked Then  ''se carga Pedidos, Albaranes y Finales - LEFT JOIN
            ''CREAR COLUMNAS PROPIETARIAS EN CHILD
            struGrid = MovimientosGrid("Factura", "strNumFactura", "numCdProveedor", "strNomProveedor", "numPrecio")
            ' The line columns come from MovimientosGrid, which is given the invoice key field and
            ' the supplier field names.
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias",
                                                            struGrid.sDatosGridView, "Articulos de la Factura",
                                                            "ConFacProveedores")

            ' Every invoice header is kept even without lines. Apart from
            ' sFiltroArchivadoDetalles, this query is not limited to the invoices in the master
            ' table.
            sSelectD = "SELECT FacProveedores.strNomProve," _
                 & " ConFacProveedores.strNumFactura, ConFacProveedores.strReferencia," _
                 & " ConFacProveedores.strDescripcion, ConFacProveedores.numCdAlmacen," _
                 & " ConFacProveedores.numDto, ConFacProveedores.numCantidad," _
                 & " ConFacProveedores.numServidas," _
                 & " ConFacProveedores.numImporte, ConFacProveedores.numCoste," _
                 & " ConFacProveedores.nIdConAlbProve," _
                 & " FacProveedores.fecFecha, FacProveedores.numCdProvedor," _
                 & " ConFacProveedores.numDiasAlq, ConFacProveedores.numCoeficiente," _
                 & " ConFacProveedores.fecFechaInicio, ConFacProveedores.fecFechaFin," _
                 & " ConFacProveedores.strGrupoRef, ConFacProveedores.strSubGrupoRef," _
                 & " ConFacProveedores.nIdConFacProve" _
            & " FROM ConFacProveedores RIGHT OUTER JOIN FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura " & sFiltroArchivadoDetalles

            ' Fixed height for the expanded line detail.
            BandedGridView2.DetailHeight = 500
            Dim sqlDataTableDos As DataTable
            ' Loads the invoice lines into their own table.
            sqlDataTableDos = objDesignerGridBand.LlenarTablaGrid("ConFacProveedores", sSelectD)

            ' Shows the warehouse code in the lines as the warehouse name.
            sSelectM = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSelectM, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                                 "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Adds a currency footer total of numImporte in the line view.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New GridSummaryItem() _
                                {New GridColumnSummaryItem(SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            ' The line table must be in the same DataSet before the relation can reference it.
            sqlDataSetA.Tables.Add(sqlDataTableDos)

            ' Related on strNumFactura without constraints, so lines of invoices outside the
            ' master filter cause no error.
            sqlDataSetA.Relations.Add("Level2",
                                 sqlDataSetA.Tables(sqlDataTableA.TableName).Columns("strNumFactura"),
                                 sqlDataSetA.Tables(sqlDataTableDos.TableName).Columns("strNumFactura"),
                                 False)
            ''Cargar configuración vinculos
            CargarConfiVinculosProveedores()

            ''BandView vinculados
            FacturasVinculados(sqlDataTableDos, sqlDataTableA, sqlDataSetA, BandedGridView9, "Level9", BandedGridView10, "Level10", BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")

            ' The suffix is added after the archived caption has been chosen.
            BandedGridView1.ViewCaption += " (Documentos Vinculados Incluídos)"
        End If
        ' Only the master table is bound. Its relations in sqlDataSetA supply the detail levels.
        GridControl.DataSource = sqlDataTableA

        ''PERMITIR CAMBIAR ARCHIVADO DESDE REJILLA
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        ' The e-mail sent flag is made editable alongside the archived flag.
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        ' Displays the caption built above.
        BandedGridView1.OptionsView.ShowViewCaption = True
        ' An empty result hides both the grid and scBuscar.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        ' Clears the line filter so the next load does not reuse it.
        sFiltroArchivadoDetalles = ""
    End Sub
End Class
