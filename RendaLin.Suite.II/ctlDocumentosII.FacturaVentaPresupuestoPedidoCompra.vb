' Builds the document list shown in the shared banded grid for three document types: client
' invoices, supplier quotes and supplier orders. Each method defines the master columns and
' assembles a SELECT from fixed text plus the class-level filter fields sFiltro, sFiltroArchivado
' and sFiltroArchivadoDetalles. It loads the result through objDesignerGridBand and binds it to
' GridControl. When the links toggle is on, it also loads the line table into the same DataSet,
' relates it to the master by document number, and passes the DataSet to a linked-documents
' routine that adds deeper levels. Each method clears sFiltroArchivado after composing its query
' and sFiltroArchivadoDetalles at its end, while sFiltro is only read.
Imports System.Data.SqlClient
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Skins
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "Facturas"

    ''' <summary>
    ''' Loads client invoices, each with its outstanding collection amount, into BandedGridView1.
    ''' When links are included, it also adds the invoice lines as a detail level keyed by
    ''' strNumFactura.
    ''' </summary>
    Public Sub FacturaV()
        Dim dsFacturas As New DataSet

        Dim sSql As String
        Dim sOrden As String
        Dim sFiltroUsuario As String
        Dim sGroupby As String
        Dim dtFacturas As DataTable

        Dim xDiseño As New DiseñoGrid
        sOrden = ""
        sGroupby = ""
        ' sTipoDoc and ssTipoComprasVentas are class fields, so the invoice and sales values stay
        ' set after this method returns.
        sTipoDoc = "Facturas"

        ssTipoComprasVentas = "Ventas"

        ' Each row gives caption, source field, width and editor kind. The field names must match
        ' the columns the query below returns, including the computed aliases ImpPend and nAño.
        xDiseño.sDatosGridView = {
                                                    {"Nº Factura", "strNumFactura", "110", "Texto"},
                                                    {"Imp. Cobro Pendiente", "ImpPend", "100", "Importe"},
                                                    {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                                                    {"Fecha", "fecFecha", "90", "Fecha"},
                                                    {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                                    {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                                    {"Evento", "strObserva", "300", "Memo"},
                                                    {"Información", "strInfo", "300", "Memo"},
                                                    {"Nombre", "strNomCliente", "150", "Texto"},
                                                    {"Base Imponible", "numTotalImporte", "100", "Importe"},
                                                    {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                                                    {"Importe Total", "numTotalFactura", "120", "Importe"},
                                                    {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
                                                    {"% Retención", "numPorRetencion", "120", "Porcentaje"},
                                                    {"Imp. Retención", "numImpRectencion", "120", "Importe"},
                                                    {"Notas", "memNotas", "300", "Memo"},
                                                    {"Archivado", "bolArchivado", "90", "CheckBox"},
                                                    {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
                                                    {"Serie", "strSerie", "70", "Texto"},
                                                    {"Año", "nAño", "70", "Texto"},
                                                    {"Su Documento", "strSuDocumento", "120", "Texto"},
                                                    {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                                    {"Domicilio", "numIdDomEnvio", "120", "Entero"},
                                                    {"Usuario", "strIdOperario", "150", "Texto"}
                                                    }

        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Facturas (Clientes)", xDiseño.sDatosGridView, "Facturas (Clientes)", "FacClientes")

        ' The LEFT OUTER JOIN keeps invoices that have no rows in VtosClientes, and for those SUM
        ' gives NULL in ImpPend. An invoice with two due rows pending 100 and 50 shows ImpPend
        ' 150. SUBSTRING takes four characters starting at the second, so 'A12345678' gives nAño
        ' '1234'.
        sSql = "SELECT DISTINCT FacClientes.strInfo, " & "FacClientes.numIdDomEnvio, " & "FacClientes.numPorRetencion, " & "FacClientes.numImpRectencion, " & "FacClientes.bolArchivado, " & "FacClientes.strNumFactura, " & "FacClientes.strSuDocumento, " & "FacClientes.strSerie, " & "FacClientes.bolEnviado, " & "FacClientes.strNomSolicita, " & "FacClientes.numCdCliente, " & "FacClientes.fecFecha, " & "FacClientes.fecFechaSolicitud, " & "FacClientes.fecFechaEntrega, " & "FacClientes.numImpBruto, " & "FacClientes.numDtoTotal, " & "FacClientes.numPorDtoPP, " & "FacClientes.numDescuentoPP, " & "FacClientes.numBIesp, " & "FacClientes.numTotalImporte, " & "FacClientes.numTotalIva, " & "FacClientes.numTotalRE, " & "FacClientes.numTotalFactura, " & "FacClientes.strNomCliente, " & "FacClientes.numPortes, " & "FacClientes.numCdFormaPago, " & "FacClientes.numCdRepresentante, " & "FacClientes.strObserva, " & "FacClientes.memNotas, " & "FacClientes.Hora, " & "FacClientes.bolAlquiler, " & "FacClientes.strGrupoMat, " & "FacClientes.strIdOperario, " & _
            "SUBSTRING(FacClientes.strNumFactura, 2, 4) AS nAño, " & _
            "SUM(dbo.VtosClientes.numPendienteVto) AS ImpPend " & _
            "FROM FacClientes " & _
            "LEFT OUTER JOIN VtosClientes ON FacClientes.strNumFactura = VtosClientes.strNumFactura"

        ' The SUM in the SELECT makes this necessary, because every non-aggregated column has to
        ' be listed here. A column added to the SELECT above must also be added here, or the
        ' server rejects the query.
        sGroupby = " GROUP BY FacClientes.strInfo, " & "FacClientes.numIdDomEnvio, " & "FacClientes.numPorRetencion, " & "FacClientes.numImpRectencion, " & "FacClientes.bolArchivado, " & "FacClientes.strNumFactura, " & "FacClientes.strSuDocumento, " & "FacClientes.strSerie, " & "FacClientes.bolEnviado, " & "FacClientes.strNomSolicita, " & "FacClientes.numCdCliente, " & "FacClientes.fecFecha, " & "FacClientes.fecFechaSolicitud, " & "FacClientes.fecFechaEntrega, " & "FacClientes.numImpBruto, " & "FacClientes.numDtoTotal, " & "FacClientes.numPorDtoPP, " & "FacClientes.numDescuentoPP, " & "FacClientes.numBIesp, " & "FacClientes.numTotalImporte, " & "FacClientes.numTotalIva, " & "FacClientes.numTotalRE, " & "FacClientes.numTotalFactura, " & "FacClientes.strNomCliente, " & "FacClientes.numPortes, " & "FacClientes.numCdFormaPago, " & "FacClientes.numCdRepresentante, " & "FacClientes.strObserva, " & "FacClientes.memNotas, " & "FacClientes.Hora, " & "FacClientes.bolAlquiler, " & "FacClientes.strGrupoMat, " & "FacClientes.strIdOperario"

        ' A non-empty sFiltro is expected to open the WHERE clause, so the archive condition joins
        ' it with AND. Otherwise the archive condition opens the clause itself. With an empty
        ' sFiltro the text becomes "... WHERE FacClientes.bolArchivado = " followed by bArchivado.
        If sFiltro = "" Then
            sFiltroArchivado = " WHERE FacClientes.bolArchivado = " & bArchivado
        Else
            sFiltroArchivado = " AND FacClientes.bolArchivado =" & bArchivado
        End If


        ' A setting that matches none of these cases leaves sOrden empty, and the list then comes
        ' back without ORDER BY. Each date ordering uses the document number, descending, as a
        ' tie-breaker.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY FacClientes.fecFecha DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY FacClientes.fecFechaSolicitud DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY FacClientes.fecFechaEntrega DESC, FacClientes.strNumFactura DESC "
            Case "Número Documento"
                sOrden = " ORDER BY FacClientes.strNumFactura DESC "
        End Select

        sFiltroUsuario = ""
        ' Both branches above set sFiltroArchivado, so it is never empty here and the user
        ' restriction is always appended with AND. Single quotes in the user name are doubled so
        ' the name stays inside the SQL string literal.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            If sFiltroArchivado = "" Then
                sFiltroUsuario = " WHERE FacClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsuario = " AND FacClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' The order of concatenation puts all WHERE conditions before GROUP BY, and ORDER BY ends
        ' the statement.
        sSql = sSql & sFiltro & sFiltroArchivado & sFiltroUsuario & sGroupby & sOrden

        ' sFiltroArchivado is shared with the other list methods, so it is cleared as soon as it
        ' has been used.
        sFiltroArchivado = ""

        ' The same query runs twice. This result is bound at once, while the second copy becomes
        ' the master table of dsFacturas and is bound to the grid again at the end, after the
        ' relations have been added.
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("FacClientes", sSql)
        dtFacturas = objDesignerGridBand.LlenarTablaGrid("FacClientes", sSql)
        dsFacturas.Tables.Add(dtFacturas)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Attaches a lookup, fed by this code/name query, to the numCdFormaPago column of the
        ' master view. The next call does the same for numIdDomEnvio from DomEnvioClien.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        ' The button's background colour acts as its on/off state, and LimeGreen means linked
        ' detail levels are wanted.
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then

            'creamos las columnas de las referencias de la factura
            xDiseño = MovimientosGrid("Factura", "strNumFactura", "numCdCliente", "strNomCliente", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", xDiseño.sDatosGridView, "Articulos de la Factura", "ConFacClientes")
            ' The RIGHT OUTER JOIN returns one row per line, plus one row with NULL line fields
            ' for each invoice that has no lines. No filter is applied, so the lines of every
            ' invoice are loaded, and the relation below attaches only those whose invoice is in
            ' the master table.
            sSql = "SELECT FacClientes.strNomCliente, " & "ConFacClientes.strNumFactura, " & "ConFacClientes.strReferencia, " & "ConFacClientes.strDescripcion, " & "ConFacClientes.numCdAlmacen, " & "ConFacClientes.numDto, " & "ConFacClientes.numCantidad, " & "ConFacClientes.numServidas, " & "ConFacClientes.numImporte, " & "ConFacClientes.numPrecio, " & "ConFacClientes.nIdConAlbCliente, " & "FacClientes.fecFecha, " & "FacClientes.numCdCliente, " & "ConFacClientes.numDiasAlq, " & "ConFacClientes.numCoeficiente, " & "ConFacClientes.fecFechaInicio, " & "ConFacClientes.fecFechaFin, " & "ConFacClientes.strGrupoRef, " & "ConFacClientes.strSubGrupoRef, " & "ConFacClientes.nIdConFacCliente, ConFacClientes.nIdConTicCliente " & "FROM ConFacClientes RIGHT OUTER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura "

            ' DevExpress caps the height of an expanded detail view at this many pixels.
            BandedGridView2.DetailHeight = 500

            Dim dtMovimientos As DataTable
            dtMovimientos = objDesignerGridBand.LlenarTablaGrid("ConFacClientes", sSql)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Adds a footer total of numImporte to each detail view, formatted as currency with
            ' two decimals.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True
            dsFacturas.Tables.Add(dtMovimientos)
            ' The DevExpress grid matches this child table to a detail view through the relation
            ' name. The final False creates no unique or foreign-key constraints, so repeated
            ' invoice numbers in the master and lines whose invoice is not listed raise no error.
            dsFacturas.Relations.Add("Level2", dsFacturas.Tables(dtFacturas.TableName).Columns("strNumFactura"), dsFacturas.Tables(dtMovimientos.TableName).Columns("strNumFactura"), False)

            ' The client link settings are loaded before FacturasVinculados. That routine receives
            ' the same DataSet along with the views and level names for levels 9, 10, 3, 4 and 5.
            CargarConfiVinculosClientes()
            FacturasVinculados(dtMovimientos, dtFacturas, dsFacturas, BandedGridView9, "Level9", BandedGridView10, "Level10", BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")
        End If

        ' Binding to dtFacturas, which belongs to dsFacturas, lets the grid follow the relations
        ' added above.
        GridControl.DataSource = dtFacturas

        ' These three master columns are the only ones this method opens for editing.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("strInfo").OptionsColumn.AllowEdit = True

        cmdIncluirVinculos.Visible = True
        ' The pending-only toggle is hidden for invoices. Only the supplier methods below read its
        ' state.
        cmdSoloPend.Visible = False
        chkArchivados.Visible = True


        ' When there are no rows, the grid and the search control are hidden rather than showing
        ' an empty list.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' Each list method passes its own code: 4 for invoices, 5 for supplier quotes and 6 for
        ' supplier orders.
        ControlBotones(4)
        ' Cleared even though the invoice query never reads it, so a value left by another method
        ' cannot reach the next list.
        sFiltroArchivadoDetalles = ""
    End Sub

#End Region


#Region "PresupuestosC"

    ''' <summary>
    ''' Loads supplier quotes into BandedGridView1 and, when links are included, adds their lines as
    ''' a detail level keyed by strNumPresupuesto. Unlike the invoice list, this method adds an
    ''' archive condition only when bArchivado is 0.
    ''' </summary>
    Public Sub PresupuestoC()
        Dim dsdocumento As New DataSet

        Dim sSql As String
        Dim sOrden As String
        Dim sFiltroUsuario As String
        Dim sFiltroSoloPendientes As String
        Dim dtDocumentos As DataTable

        Dim xDiseño As New DiseñoGrid
        sOrden = ""


        sFiltroSoloPendientes = ""
        ' The INNER JOIN lists only quotes that have at least one line, and DISTINCT collapses the
        ' one-row-per-line result back to one row per quote. The join is also what lets the
        ' pending filter below test line quantities.
        sSql = "SELECT DISTINCT PreProveedores.strInfo, " & "PreProveedores.numIdDomReco, " & "PreProveedores.bolArchivado, " & "PreProveedores.strNumPresupuesto, " & "PreProveedores.strSuDocumento, " & "PreProveedores.strSerie, " & "PreProveedores.bolEnviado, " & "PreProveedores.strNomSolicita, " & "PreProveedores.numCdProvedor, " & "PreProveedores.fecFecha, " & "PreProveedores.fecFechaSolicitud, " & "PreProveedores.fecFechaEntrega, " & "PreProveedores.numImpBruto, " & "PreProveedores.numDtoTotal, " & "PreProveedores.numPorDtoPP, " & "PreProveedores.numDescuentoPP, " & "PreProveedores.numBIesp, " & "PreProveedores.numTotalImporte, " & "PreProveedores.numTotalIva, " & "PreProveedores.numTotalRE, " & "PreProveedores.numTotalPresupuesto, " & "PreProveedores.strNomProve, " & "PreProveedores.numPortes, " & "PreProveedores.numCdFormaPago, " & "PreProveedores.numCdRepresentante, " & "PreProveedores.strObserva, " & "PreProveedores.strEstado, " & "PreProveedores.memNotas, " & "PreProveedores.Hora, " & "PreProveedores.bolAlquiler, " & "PreProveedores.strGrupoMat, " & "PreProveedores.strIdOperario, " & "SUBSTRING(PreProveedores.strNumPresupuesto, 2, 4) AS nAño FROM PreProveedores INNER JOIN ConPreProveedores ON PreProveedores.strNumPresupuesto = ConPreProveedores.strNumPresupuesto"

        ' When bArchivado is 0, both the header query and the detail query exclude archived
        ' quotes. For any other value, this method adds no archive condition.
        If bArchivado = 0 Then
            sFiltroArchivado = " AND PreProveedores.bolArchivado=0"
        End If
        If bArchivado = 0 Then
            sFiltroArchivadoDetalles = " WHERE PreProveedores.bolArchivado=0"
        End If

        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then 'Pulsado solopendiente
            If sFiltro = "" Then
                sFiltroSoloPendientes = " WHERE ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            Else
                sFiltroSoloPendientes = " AND ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            End If
        End If


        ' Offers the same ordering choices as the invoice list, with strNumPresupuesto as the
        ' tie-breaker. A setting that matches no case produces no ORDER BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY PreProveedores.fecFecha DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY PreProveedores.fecFechaSolicitud DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY PreProveedores.fecFechaEntrega DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Número Documento"
                sOrden = " ORDER BY PreProveedores.strNumPresupuesto DESC "
        End Select

        sFiltroUsuario = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            ' WHERE is used only when none of the three earlier fragments is present. With sFiltro
            ' empty, pending off and bArchivado 0, sFiltroArchivado is not empty, so the user
            ' condition starts with AND.
            If sFiltro = "" And sFiltroSoloPendientes = "" And sFiltroArchivado = "" Then
                sFiltroUsuario = " WHERE PreProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsuario = " AND PreProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' There are no aggregates here, so no GROUP BY is needed; DISTINCT removes the duplicate
        ' rows.
        sSql = sSql & sFiltro & sFiltroSoloPendientes & sFiltroArchivado & sFiltroUsuario & sOrden

        ' Only the header filter is cleared at this point. sFiltroArchivadoDetalles is kept until
        ' the end because the detail query still needs it.
        sFiltroArchivado = ""

        ' As with invoices, one result is bound now, and the second copy becomes the DataSet's
        ' master table, which is bound at the end.
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PreProveedores", sSql)
        dtDocumentos = objDesignerGridBand.LlenarTablaGrid("PreProveedores", sSql)
        dsdocumento.Tables.Add(dtDocumentos)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ' Quotes take their address code from numIdDomReco, resolved against DomRecoProv rather
        ' than the client delivery addresses.
        sSql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)

        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then 'Pulsado incluir vinculacion

            ' The detail columns come from MovimientosGrid with quote-specific key names, and
            ' these lines carry numCoste in the query.
            xDiseño = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdProveedor", "strNomProveedor", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", xDiseño.sDatosGridView, "Articulos del Presupuesto", "ConPreProveedores")

            ' sFiltroArchivadoDetalles is the only condition here, so when bArchivado is 0 the
            ' lines of archived quotes are not loaded. The pending and user filters are not
            ' applied to the lines.
            sSql = "SELECT PreProveedores.strNomProve, " & "ConPreProveedores.strNumPresupuesto, " & "ConPreProveedores.strReferencia, " & "ConPreProveedores.strDescripcion, " & "ConPreProveedores.numCdAlmacen, " & "ConPreProveedores.numDto, ConPreProveedores.numCantidad, " & "ConPreProveedores.numServidas, " & "ConPreProveedores.numImporte, " & "ConPreProveedores.numCoste, " & "ConPreProveedores.nIdConPreProve, " & "PreProveedores.fecFecha, " & "PreProveedores.numCdProvedor, " & "ConPreProveedores.numDiasAlq, " & "ConPreProveedores.numCoeficiente, " & "ConPreProveedores.fecFechaInicio, " & "ConPreProveedores.fecFechaFin, " & "ConPreProveedores.strGrupoRef, " & "ConPreProveedores.strSubGrupoRef " & "FROM ConPreProveedores RIGHT OUTER JOIN " & "PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto " & sFiltroArchivadoDetalles

            BandedGridView2.DetailHeight = 500

            Dim dtMovimientos As DataTable

            dtMovimientos = objDesignerGridBand.LlenarTablaGrid("ConPreProveedores", sSql)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            BandedGridView2.Columns("numImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsdocumento.Tables.Add(dtMovimientos)
            ' Relates quotes to their lines on strNumPresupuesto under the name Level2, without
            ' constraints. Lines whose quote is missing from the filtered master table have no
            ' parent row to appear under.
            dsdocumento.Relations.Add("Level2", dsdocumento.Tables(dtDocumentos.TableName).Columns("strNumPresupuesto"), dsdocumento.Tables(dtMovimientos.TableName).Columns("strNumPresupuesto"), False)

            ' The supplier link settings are loaded before PresupuestosVinculados adds levels 3 to
            ' 5 to the same DataSet.
            CargarConfiVinculosProveedores()
            PresupuestosVinculados(dtMovimientos, dsdocumento, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")
        End If
        ' Binding to the DataSet's master table lets the grid follow Level2 and any levels added
        ' by the linked-documents routine.
        GridControl.DataSource = dtDocumentos

        cmdIncluirVinculos.Visible = True
        ' Supplier quotes show the pending-only toggle, along with the links and archived
        ' controls.
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ControlBotones(5)
        ' Cleared so that the next list starts without the detail archive condition.
        sFiltroArchivadoDetalles = ""
    End Sub
#End Region


#Region "PedidosC"

    ''' <summary>
    ''' Loads supplier orders in the same way as quotes, keyed by strNumPedido, with
    ''' PedidosVinculados adding the linked levels.
    ''' </summary>
    Public Sub PedidoC()

        Dim dsdocumento As New DataSet

        Dim sSql As String
        Dim sOrden As String
        Dim sFiltroUsuario As String
        Dim sFiltroSoloPendientes As String
        Dim dtDocumentos As DataTable

        Dim xDiseño As New DiseñoGrid
        sOrden = ""


        sFiltroSoloPendientes = ""
        ' Has the same shape as the quote query: the INNER JOIN to ConPedProveedores plus DISTINCT
        ' gives one row for each order that has at least one line.
        sSql = "SELECT DISTINCT PedProveedores.strInfo, " & "PedProveedores.numIdDomReco, " & "PedProveedores.bolArchivado, " & "PedProveedores.strNumPedido, " & "PedProveedores.strSuDocumento, " & "PedProveedores.strSerie, " & "PedProveedores.bolEnviado, " & "PedProveedores.strNomSolicita, " & "PedProveedores.numCdProvedor, " & "PedProveedores.fecFecha, " & "PedProveedores.fecFechaSolicitud, " & "PedProveedores.fecFechaEntrega, " & "PedProveedores.numImpBruto, " & "PedProveedores.numDtoTotal, " & "PedProveedores.numPorDtoPP, " & "PedProveedores.numDescuentoPP, " & "PedProveedores.numBIesp, " & "PedProveedores.numTotalImporte, " & "PedProveedores.numTotalIva, " & "PedProveedores.numTotalRE, " & "PedProveedores.numTotalPedido, " & "PedProveedores.strNomProve, " & "PedProveedores.numPortes, " & "PedProveedores.numCdFormaPago, " & "PedProveedores.numCdRepresentante, " & "PedProveedores.strObserva, " & "PedProveedores.memNotas, " & "PedProveedores.Hora, " & "PedProveedores.bolAlquiler, " & "PedProveedores.strGrupoMat, " & "PedProveedores.strIdOperario, " & "SUBSTRING(PedProveedores.strNumPedido, 2, 4) AS nAño " & "FROM PedProveedores INNER JOIN " & "ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido"

        ' When bArchivado is 0, the header query and the detail query both exclude archived
        ' orders.
        If bArchivado = 0 Then
            sFiltroArchivado = " AND PedProveedores.bolArchivado=0"
        End If
        If bArchivado = 0 Then
            sFiltroArchivadoDetalles = " WHERE PedProveedores.bolArchivado=0"
        End If

        ' An order stays in the list when any of its lines still has numCantidad different from
        ' numServidas, for example 10 ordered and 4 served.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then 'Pulsado solopendiente
            If sFiltro = "" Then
                sFiltroSoloPendientes = " WHERE ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            Else
                sFiltroSoloPendientes = " AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            End If
        End If


        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY PedProveedores.fecFecha DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY PedProveedores.fecFechaSolicitud DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY PedProveedores.fecFechaEntrega DESC, PedProveedores.strNumPedido DESC "
            Case "Número Documento"
                sOrden = " ORDER BY PedProveedores.strNumPedido DESC "
        End Select

        sFiltroUsuario = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            ' The user condition opens the clause only when sFiltro, the pending filter and the
            ' archive filter are all empty. Otherwise it is joined with AND.
            If sFiltro = "" And sFiltroSoloPendientes = "" And sFiltroArchivado = "" Then
                sFiltroUsuario = " WHERE PedProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsuario = " AND PedProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' The fragments are joined in a fixed order: caller filter, pending filter, archive
        ' filter, user filter, ordering.
        sSql = sSql & sFiltro & sFiltroSoloPendientes & sFiltroArchivado & sFiltroUsuario & sOrden

        sFiltroArchivado = ""

        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PedProveedores", sSql)
        dtDocumentos = objDesignerGridBand.LlenarTablaGrid("PedProveedores", sSql)
        dsdocumento.Tables.Add(dtDocumentos)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)

        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then

            xDiseño = MovimientosGrid("Pedido", "strNumPedido", "numCdProveedor", "strNomProveedor", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", xDiseño.sDatosGridView, "Articulos del Pedido", "ConPedProveedores")

            ' Lines are joined to every order header, with the detail archive filter as the only
            ' condition. Each order without lines therefore gives one row with NULL line fields.
            sSql = "SELECT PedProveedores.strNomProve, " & "ConPedProveedores.strNumPedido, " & "ConPedProveedores.strReferencia, " & "ConPedProveedores.strDescripcion, " & "ConPedProveedores.numCdAlmacen, " & "ConPedProveedores.numDto, ConPedProveedores.numCantidad, " & "ConPedProveedores.numServidas, " & "ConPedProveedores.numImporte, " & "ConPedProveedores.numCoste, " & "ConPedProveedores.nIdConPreProve, " & "PedProveedores.fecFecha, " & "PedProveedores.numCdProvedor, " & "ConPedProveedores.numDiasAlq, " & "ConPedProveedores.numCoeficiente, " & "ConPedProveedores.fecFechaInicio, " & "ConPedProveedores.fecFechaFin, " & "ConPedProveedores.strGrupoRef, " & "ConPedProveedores.strSubGrupoRef, " & "ConPedProveedores.nIdConPedProve " & "FROM ConPedProveedores RIGHT OUTER JOIN " & "PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido " & sFiltroArchivadoDetalles

            BandedGridView2.DetailHeight = 500

            Dim dtMovimientos As DataTable
            ' This line table becomes the child of the order master through the relation added
            ' below.
            dtMovimientos = objDesignerGridBand.LlenarTablaGrid("ConPedProveedores", sSql)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            BandedGridView2.Columns("numImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsdocumento.Tables.Add(dtMovimientos)
            ' Relates orders to their lines on strNumPedido under the name Level2, without
            ' constraints, in the same way as the other two lists.
            dsdocumento.Relations.Add("Level2", dsdocumento.Tables(dtDocumentos.TableName).Columns("strNumPedido"), dsdocumento.Tables(dtMovimientos.TableName).Columns("strNumPedido"), False)

            CargarConfiVinculosProveedores()
            ' The supplier link settings are loaded first. Unlike the quote method, this one
            ' passes level 6 and then levels 3 and 4 to PedidosVinculados.
            PedidosVinculados(dtMovimientos, dsdocumento, BandedGridView6, "Level6", BandedGridView3, "Level3", BandedGridView4, "Level4")

        End If

        ' Binding to the DataSet's master table lets the grid follow the relations added above.
        GridControl.DataSource = dtDocumentos

        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' Passes code 6, which is reserved for the supplier order list.
        ControlBotones(6)

        ' Cleared so that the detail archive condition does not carry over to the next list.
        sFiltroArchivadoDetalles = ""
    End Sub

#End Region

End Class
