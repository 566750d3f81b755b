' Loads the supplier delivery-note list (AlbaranC) or supplier-invoice list (FacturaC) into the
' shared banded grid, then highlights the matching navigation button. Each builds a SELECT from
' the class-level filters sFiltro, sFiltroArchivado and sFiltroArchivadoDetalles plus user
' settings, and fills a header table. When the links button is on, it also adds a line table and
' deeper linked levels to one DataSet, joined by named relations. Both bind the header table, hide
' the grid and search box when it is empty, and call ControlBotones with 7 or 8. The two archive
' filters are cleared after use, so a load only carries them again when bArchivado is 0.
Imports Funciones

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Albaranes de Proveedores"
    Public Sub AlbaranC()

        Dim dtsModi As New DataSet
        Dim dtsModi1, dtsMovi As DataTable

        Dim DatosGrid, DatosGrid1 As New DiseñoGrid
        Dim sFiltroCantidades, sSql, sOrderBy, sTipoParametro, sFiltroAlquiler, sFiltroUsuario As String

        ' These class-level fields are overwritten on every load, so code that runs afterwards
        ' sees Albaranes and Compras.
        sTipoDoc = "Albaranes"
        ssTipoComprasVentas = "Compras"

        ' This is the tail of the SELECT. nAño takes characters 2 to 5 of the number, since
        ' SUBSTRING is 1-based: ABCDEFG gives BCDE. The INNER JOIN to the lines is what lets the
        ' pending-quantity filter test line columns. It also drops delivery notes that have no
        ' lines and repeats a header once per matching line.
        sSql = ", SUBSTRING(AlbProveedores.strNumAlbaran, 2, 4) AS nAño " & "FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran"

        ' Both archive filters are set only when bArchivado is 0; otherwise they keep whatever
        ' value they had on entry. The header filter is always written with AND, while the line
        ' filter opens its own WHERE because the line query has no other condition.
        If bArchivado = 0 Then sFiltroArchivado = " AND AlbProveedores.bolArchivado=0"
        If bArchivado = 0 Then sFiltroArchivadoDetalles = " WHERE AlbProveedores.bolArchivado=0"
        ' A LimeGreen back colour is this button's on state. The filter keeps lines where the
        ' ordered quantity differs from the served quantity, and it opens with WHERE only when
        ' sFiltro is empty. When the button is off, sFiltroCantidades stays Nothing, which VB
        ' treats as equal to "" in the check below.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then
            If sFiltro = "" Then
                sFiltroCantidades = " WHERE ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            Else
                sFiltroCantidades = " AND ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            End If
        End If

        ' OrdenDocuRejilla selects the sort, and each option breaks ties by document number
        ' descending. An unmatched value leaves sOrderBy as Nothing, which concatenates as empty,
        ' so the query then has no ORDER BY.
        Select Case modInicio.objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrderBy = " ORDER BY AlbProveedores.fecFecha DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Inicio"
                sOrderBy = " ORDER BY AlbProveedores.fecFechaSolicitud DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Devolución"
                sOrderBy = " ORDER BY AlbProveedores.fecFechaEntrega DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Número Documento"
                sOrderBy = " ORDER BY AlbProveedores.strNumAlbaran DESC "
        End Select

        sFiltroAlquiler = ""
        ' With SoloDocusUsu set, only documents whose strIdOperario equals the current user are
        ' listed. The filter opens with WHERE only if no earlier piece added one. Doubling single
        ' quotes keeps a user name that contains an apostrophe a valid SQL literal.
        If modInicio.objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            If sFiltro = "" And sFiltroCantidades = "" And sFiltroArchivado = "" Then
                sFiltroAlquiler = " WHERE AlbProveedores.strIdOperario='" & Replace(modInicio.objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroAlquiler = " AND AlbProveedores.strIdOperario='" & Replace(modInicio.objFunciones.Usuario, "'", "''") & "' "
            End If
        End If


        ' The pieces must join in this order: columns, then nAño and FROM/JOIN, then the filters
        ' in the order their WHERE-or-AND checks assumed, then ORDER BY. DISTINCT over all
        ' selected header columns collapses the rows repeated by the join into one per delivery
        ' note.
        sSql = "SELECT DISTINCT AlbProveedores.strInfo, AlbProveedores.numIdDomReco, AlbProveedores.bolArchivado, AlbProveedores.strNumAlbaran, AlbProveedores.strSuDocumento, AlbProveedores.strSerie, AlbProveedores.bolEnviado, AlbProveedores.strNomSolicita, AlbProveedores.numCdProvedor, AlbProveedores.fecFecha, AlbProveedores.fecFechaSolicitud, AlbProveedores.fecFechaEntrega, AlbProveedores.numImpBruto, AlbProveedores.numDtoTotal, AlbProveedores.numPorDtoPP, AlbProveedores.numDescuentoPP, AlbProveedores.numBIesp, AlbProveedores.numTotalImporte, AlbProveedores.numTotalIva, AlbProveedores.numTotalRE, AlbProveedores.numTotalAlbaran, AlbProveedores.strNomProve, AlbProveedores.numPortes, AlbProveedores.numCdFormaPago, AlbProveedores.numCdRepresentante, AlbProveedores.strObserva, AlbProveedores.memNotas, AlbProveedores.Hora, AlbProveedores.bolAlquiler, AlbProveedores.strGrupoMat, AlbProveedores.strIdOperario" & sSql & sFiltro & sFiltroCantidades & sFiltroArchivado & sFiltroAlquiler & sOrderBy
        ' Cleared right after use, so a later load with bArchivado not 0 does not inherit the
        ' archive filter.
        sFiltroArchivado = ""

        ' The same query runs twice: once straight into the grid, and once into dtsModi1, the
        ' table that joins the DataSet so the relations below can reference it.
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("AlbProveedores", sSql)
        dtsModi1 = objDesignerGridBand.LlenarTablaGrid("AlbProveedores", sSql)
        dtsModi.Tables.Add(dtsModi1)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Passes the FormasPago code/name query for the numCdFormaPago column of the main view.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        ' Same as above, for the numIdDomReco column with names from DomRecoProv.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)

        ' Same LimeGreen on-state test. The line level and the deeper linked levels are built and
        ' added to dtsModi only inside this block.
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            'MUESTRA vinculos
            'Añadimos El GridView Hijo
            '----------------------------------------------
            DatosGrid1 = MovimientosGrid("Albaran", "strNumAlbaran", "numCdProveedor", "strNomProveedor", "numPrecio")

            ' DatosGrid1 comes from MovimientosGrid, given the document kind, key, supplier and
            ' price field names. Its sDatosGridView defines the columns of BandedGridView2, the
            ' line level, over ConAlbProveedores.
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", DatosGrid1.sDatosGridView, "Articulos del Albarán", "ConAlbProveedores")
            'Llenamos el Grid Hijo con Datos
            '----------------------------------
            sSql = "SELECT AlbProveedores.strNomProve, ConAlbProveedores.strNumAlbaran, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen, ConAlbProveedores.numDto, ConAlbProveedores.numCantidad, ConAlbProveedores.numServidas, ConAlbProveedores.numImporte, ConAlbProveedores.numCoste, ConAlbProveedores.nIdConPedProve, AlbProveedores.fecFecha, AlbProveedores.numCdProvedor, ConAlbProveedores.numDiasAlq, ConAlbProveedores.numCoeficiente, ConAlbProveedores.fecFechaInicio, ConAlbProveedores.fecFechaFin, ConAlbProveedores.strGrupoRef, ConAlbProveedores.strSubGrupoRef, ConAlbProveedores.nIdConAlbProve FROM ConAlbProveedores RIGHT OUTER JOIN AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran " & sFiltroArchivadoDetalles
            BandedGridView2.DetailHeight = 500
            dtsMovi = objDesignerGridBand.LlenarTablaGrid("ConAlbProveedores", sSql)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Adds a footer sum of numImporte, formatted as currency with two decimals. It appears
            ' only because ShowFooter is turned on next.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dtsModi.Tables.Add(dtsMovi)
            ' Level2 links header to lines by strNumAlbaran. Passing False for createConstraints
            ' adds no unique or foreign-key constraint. That keeps line rows whose header is not
            ' in dtsModi1, which the broader line query can return, from raising an error when the
            ' relation is added.
            dtsModi.Relations.Add("Level2", dtsModi.Tables(dtsModi1.TableName).Columns("strNumAlbaran"),
                               dtsModi.Tables(dtsMovi.TableName).Columns("strNumAlbaran"), False)

            'hay que incluir los vinculo de otros documentos como Proveedor
            '----------------------------------
            CargarConfiVinculosProveedores()
            ' AlbaranesVinculados receives the line table, the DataSet, three more views and the
            ' relation names Level3, Level4 and Level6. It runs after both tables and Level2 are
            ' already in dtsModi.
            AlbaranesVinculados(dtsMovi, dtsModi, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView6, "Level6")

        End If

        ' Rebinding to dtsModi1, the table that belongs to dtsModi, is what lets the relations
        ' appear as detail levels. It replaces the table bound earlier.
        GridControl.DataSource = dtsModi1

        ' Delivery notes use both toggles, so both are shown; FacturaC hides cmdSoloPend.
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        ' RowCount is read after the rebinding. With no rows, the grid and scBuscar are hidden
        ' together and shown together otherwise.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' 7 selects nbAlbC in ControlBotones' numbering.
        ControlBotones(7)

        ' Cleared, so the next line query has no archive filter unless bArchivado is 0 again.
        sFiltroArchivadoDetalles = ""

    End Sub
#End Region

#Region "Facturas de Proveedores"
    Public Sub FacturaC()

        Dim dtsModi As New DataSet
        Dim dtsModi1, dtsMovi As DataTable

        Dim DatosGrid, DatosGrid1 As New DiseñoGrid
        Dim sSql, sOrderBy, sFiltroUsuario As String

        ' Same class-level fields as in AlbaranC, now set to Facturas and Compras. Each column
        ' definition that follows holds four strings: caption, field, width and kind. ImpPend and
        ' nAño are aliases produced by the query, not stored columns.
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Compras"

        'Creamos el GridView Principal
        DatosGrid.sDatosGridView = {
            {"Nº Factura", "strNumFactura", "110", "Texto"},
            {"Imp. Pago Pendiente", "ImpPend", "100", "Importe"},
            {"Alquiler", "bolAlquiler", "80", "CheckBox"},
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
            {"Evento", "strObserva", "300", "Memo"},
            {"Información", "strInfo", "300", "Memo"},
            {"Nombre", "strNomProve", "150", "Texto"},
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
            {"Usuario", "strIdOperario", "150", "Texto"}
        }

        'Crear GridView Principal
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Facturas (Proveedores)", DatosGrid.sDatosGridView, "Facturas (Proveedores)", "FacProveedores")

        'Llenamos el Grid Principal con Datos

        sSql = "SELECT DISTINCT FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.bolArchivado, FacProveedores.strNumFactura, FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, FacProveedores.fecFecha, FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario, SUBSTRING(FacProveedores.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosProveedores.numPendienteVto) AS ImpPend FROM FacProveedores LEFT OUTER JOIN VtosProveedores ON FacProveedores.strNumFactura = VtosProveedores.strNumFactura"
        ' The header query sums numPendienteVto over a LEFT OUTER JOIN to VtosProveedores. An
        ' invoice with vencimientos pending 100 and 50 gets ImpPend 150. An invoice with none
        ' keeps its row, with ImpPend null. Unlike AlbaranC, the archive filter here picks WHERE
        ' or AND based on sFiltro.
        If sFiltro = "" Then
            If bArchivado = 0 Then sFiltroArchivado = " WHERE FacProveedores.bolArchivado = 0"
        Else
            If bArchivado = 0 Then sFiltroArchivado = " AND FacProveedores.bolArchivado = 0"
        End If

        ' Filters go in before GROUP BY because WHERE must come first.
        sSql = sSql & sFiltro & sFiltroArchivado
        ' Same sort choice and same Nothing fallback as in AlbaranC.
        Select Case modInicio.objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrderBy = " ORDER BY FacProveedores.fecFecha DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrderBy = " ORDER BY FacProveedores.fecFechaSolicitud DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrderBy = " ORDER BY FacProveedores.fecFechaEntrega DESC, FacProveedores.strNumFactura DESC "
            Case "Número Documento"
                sOrderBy = " ORDER BY FacProveedores.strNumFactura DESC "
        End Select

        sFiltroUsuario = ""
        ' The WHERE-or-AND check looks only at sFiltro and sFiltroArchivado, because invoices have
        ' no pending-quantity filter.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sFiltroUsuario = " WHERE FacProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsuario = " AND FacProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' GROUP BY lists every selected header column except the SUM and nAño, which is derived
        ' from the grouped strNumFactura. A plain column added to the SELECT must be added here
        ' too, or the query fails. ORDER BY comes last.
        sSql = sSql & sFiltroUsuario & " GROUP BY FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.bolArchivado, FacProveedores.strNumFactura, FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, FacProveedores.fecFecha, FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario" & sOrderBy

        ' Cleared after use, as in AlbaranC.
        sFiltroArchivado = ""

        ' Run twice, as in AlbaranC: once for the grid and once for the DataSet table that carries
        ' the relations.
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("FacProveedores", sSql)
        dtsModi1 = objDesignerGridBand.LlenarTablaGrid("FacProveedores", sSql)
        dtsModi.Tables.Add(dtsModi1)

        ''Sluer GridView Principal
        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)

        ' Same links toggle as in AlbaranC.
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            'MUESTRA vinculos
            'Añadimos El GridView Hijo
            '-------------------------
            DatosGrid1 = MovimientosGrid("Factura", "strNumFactura", "numCdProveedor", "strNomProveedor", "numPrecio")

            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", DatosGrid1.sDatosGridView, "Articulos de la Factura", "ConFacProveedores")
            'Llenamos el Grid Hijo con Datos
            '----------------------------------
            sSql = "SELECT FacProveedores.strNomProve, ConFacProveedores.strNumFactura, ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, ConFacProveedores.numCdAlmacen, ConFacProveedores.numDto, ConFacProveedores.numCantidad, ConFacProveedores.numServidas, ConFacProveedores.numImporte, ConFacProveedores.numCoste, ConFacProveedores.nIdConAlbProve, FacProveedores.fecFecha, FacProveedores.numCdProvedor, ConFacProveedores.numDiasAlq, ConFacProveedores.numCoeficiente, ConFacProveedores.fecFechaInicio, ConFacProveedores.fecFechaFin, ConFacProveedores.strGrupoRef, ConFacProveedores.strSubGrupoRef, ConFacProveedores.nIdConFacProve FROM ConFacProveedores RIGHT OUTER JOIN FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura " & sFiltroArchivadoDetalles
            BandedGridView2.DetailHeight = 500
            dtsMovi = objDesignerGridBand.LlenarTablaGrid("ConFacProveedores", sSql)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dtsModi.Tables.Add(dtsMovi)
            ' Level2 links invoice to lines by strNumFactura, again without constraints.
            dtsModi.Relations.Add("Level2", dtsModi.Tables(dtsModi1.TableName).Columns("strNumFactura"),
                          dtsModi.Tables(dtsMovi.TableName).Columns("strNumFactura"), False)

            'hay que incluir los vinculo de otros documentos como Proveedor
            '----------------------------------
            CargarConfiVinculosProveedores()
            ' FacturasVinculados also receives dtsModi1, the header table, along with five views
            ' and the relations Level9, Level10, Level3, Level4 and Level5.
            FacturasVinculados(dtsMovi, dtsModi1, dtsModi, BandedGridView9, "Level9", BandedGridView10, "Level10", BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")

        End If

        GridControl.DataSource = dtsModi1
        cmdIncluirVinculos.Visible = True
        ' cmdSoloPend is hidden because no pending-quantity filter is built for invoices.
        cmdSoloPend.Visible = False
        chkArchivados.Visible = True

        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' 8 selects nbFacC.
        ControlBotones(8)

        ' Cleared so the next load starts without the line archive filter.
        sFiltroArchivadoDetalles = ""

    End Sub
#End Region

#Region "NavBar (Botones)"
    'Ventas
    'Presupuestos
    Private Sub nbPreV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreV.ElementClick

        ' Each NavBar handler only raises its event and returns focus to scBuscar. None of them
        ' calls AlbaranC, FacturaC or ControlBotones, so loading and highlighting depend on
        ' whatever handles the event.
        RaiseEvent ClickPreV()
        ' If scBuscar is hidden at this point, because the last list was empty, Focus has no
        ' effect.
        scBuscar.Focus()

    End Sub
    'Pedidos
    Private Sub nbPedV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedV.ElementClick

        RaiseEvent ClickPedV()
        scBuscar.Focus()

    End Sub
    'Albaranes
    Private Sub nbAlbV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbV.ElementClick

        RaiseEvent ClickAlbV()
        scBuscar.Focus()

    End Sub
    'Facturas
    Private Sub nbFacV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacV.ElementClick

        RaiseEvent ClickFacV()
        scBuscar.Focus()

    End Sub
    'Compras
    'Presupuestos
    Private Sub nbPreC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreC.ElementClick

        ' The purchase buttons follow the same pattern; nbAlbC and nbFacC match highlights 7 and
        ' 8, which AlbaranC and FacturaC set.
        RaiseEvent ClickPreC()
        scBuscar.Focus()

    End Sub
    'Pedidos
    Private Sub nbPedC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedC.ElementClick

        RaiseEvent ClickPedC()
        scBuscar.Focus()

    End Sub
    'Albaranes
    Private Sub nbAlbC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbC.ElementClick

        RaiseEvent ClickAlbC()
        scBuscar.Focus()

    End Sub
    'Facturas
    Private Sub nbFacC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacC.ElementClick

        RaiseEvent ClickFacC()
        scBuscar.Focus()

    End Sub
    ''' <summary>
    ''' Puts all eight buttons back to the colors of the active palette, then marks button n in
    ''' LimeGreen. Numbers 1 to 4 are sales and 5 to 8 purchases; any other number leaves none
    ''' marked. Under a palette other than these two the buttons go back to the skin's default colours.
    ''' </summary>
    Private Sub ControlBotones(n As Integer)

        ' Palette names are compared as exact strings, so a palette with any other name falls
        ' through to the default branch.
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
            ' The loop visits the buttons in the same order as highlight numbers 1 to 8.
            For Each nb In {nbPreV, nbPedV, nbAlbV, nbFacV, nbPreC, nbPedC, nbAlbC, nbFacC}
                nb.Appearance.BackColor = Color.Empty
                nb.Appearance.ForeColor = Color.Empty
            Next

        End If

        ' White text on LimeGreen is applied over whichever reset ran, so the highlighted button
        ' looks the same under every palette.
        Select Case n
            Case 1
                'Ventas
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
                'Compras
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
#End Region

End Class
