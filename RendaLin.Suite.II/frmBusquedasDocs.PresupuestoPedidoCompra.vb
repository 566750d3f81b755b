' Loads supplier quotations (PresupuestoC) or supplier orders (PedidoC) into the form's banded
' master grid. Each method fills a column-layout array and creates the columns from it. It then
' builds a SELECT from the header table joined to its line table, adds filter fragments from
' sFiltro, the archive and pending checkboxes and the per-user setting, then an ORDER BY from user
' configuration, and binds the loaded DataTable. When chkVinculos is checked, the lines go into a
' second table, related to the headers by document number, and further levels are added through
' PresupuestosVinculados or PedidosVinculados. The caller sets sFiltro and
' sFiltroArchivadoDetalles beforehand; sFiltroArchivado and sFiltroArchivadoDetalles are emptied
' before each method returns.
Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows supplier quotations in BandedGridView1, optionally with their lines and linked
    ''' documents as deeper levels; reads sFiltro, sFiltroArchivadoDetalles and the chkArchivados,
    ''' chkPendientes and chkVinculos checkboxes.
    ''' </summary>
    Sub PresupuestoC()
        Dim sSelect, sOrderBy, sVista As String
        Dim sGrupoFiltro As String
        Dim oDSGrid As New DataSet
        Dim oDatosGridView As Funciones.DiseñoGrid

        sOrderBy = ""
        ' These form fields record which document kind the grid now holds ("Compras" plus
        ' "Presupuestos"); they are set before any query runs.
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Presupuestos"

        ' Upper bounds 23 and 3 give 24 rows of 4 entries each: caption, field name, width as
        ' text, and a type word (Texto, CheckBox, Fecha, Memo, Importe, Entero). To add a column,
        ' raise the first bound and fill all four entries of the new row; an entry left unset
        ' stays Nothing.
        ReDim oDatosGridView.sDatosGridView(23, 3)

        ' Row order here is the order in which the column descriptions reach
        ' CrearColumnasBandedGridView.
        oDatosGridView.sDatosGridView(0, 0) = "Nº Presupuesto"
        oDatosGridView.sDatosGridView(0, 1) = "strNumPresupuesto"
        oDatosGridView.sDatosGridView(0, 2) = "130"
        oDatosGridView.sDatosGridView(0, 3) = "Texto"
        oDatosGridView.sDatosGridView(1, 0) = "Alquiler"
        oDatosGridView.sDatosGridView(1, 1) = "bolAlquiler"
        oDatosGridView.sDatosGridView(1, 2) = "80"
        oDatosGridView.sDatosGridView(1, 3) = "CheckBox"
        oDatosGridView.sDatosGridView(2, 0) = "Fecha"
        oDatosGridView.sDatosGridView(2, 1) = "fecFecha"
        oDatosGridView.sDatosGridView(2, 2) = "90"
        oDatosGridView.sDatosGridView(2, 3) = "Fecha"
        oDatosGridView.sDatosGridView(3, 0) = "F. Inicio"
        oDatosGridView.sDatosGridView(3, 1) = "fecFechaSolicitud"
        oDatosGridView.sDatosGridView(3, 2) = "80"
        oDatosGridView.sDatosGridView(3, 3) = "Fecha"
        oDatosGridView.sDatosGridView(4, 0) = "F. Fin"
        oDatosGridView.sDatosGridView(4, 1) = "fecFechaEntrega"
        oDatosGridView.sDatosGridView(4, 2) = "80"
        oDatosGridView.sDatosGridView(4, 3) = "Fecha"
        oDatosGridView.sDatosGridView(5, 0) = "Estado"
        oDatosGridView.sDatosGridView(5, 1) = "strEstado"
        oDatosGridView.sDatosGridView(5, 2) = "80"
        oDatosGridView.sDatosGridView(5, 3) = "Memo"
        oDatosGridView.sDatosGridView(6, 0) = "Evento"
        oDatosGridView.sDatosGridView(6, 1) = "strObserva"
        oDatosGridView.sDatosGridView(6, 2) = "300"
        oDatosGridView.sDatosGridView(6, 3) = "Memo"
        oDatosGridView.sDatosGridView(7, 0) = "Información"
        oDatosGridView.sDatosGridView(7, 1) = "strInfo"
        oDatosGridView.sDatosGridView(7, 2) = "300"
        oDatosGridView.sDatosGridView(7, 3) = "Memo"
        oDatosGridView.sDatosGridView(8, 0) = "Proveedor"
        oDatosGridView.sDatosGridView(8, 1) = "strNomProve"
        oDatosGridView.sDatosGridView(8, 2) = "150"
        oDatosGridView.sDatosGridView(8, 3) = "Texto"
        oDatosGridView.sDatosGridView(9, 0) = "Base Imponible"
        oDatosGridView.sDatosGridView(9, 1) = "numTotalImporte"
        oDatosGridView.sDatosGridView(9, 2) = "100"
        oDatosGridView.sDatosGridView(9, 3) = "Importe"
        oDatosGridView.sDatosGridView(10, 0) = "Total I.V.A."
        oDatosGridView.sDatosGridView(10, 1) = "numTotalIva"
        oDatosGridView.sDatosGridView(10, 2) = "95"
        oDatosGridView.sDatosGridView(10, 3) = "Importe"
        oDatosGridView.sDatosGridView(11, 0) = "Importe Total"
        oDatosGridView.sDatosGridView(11, 1) = "numTotalPresupuesto"
        oDatosGridView.sDatosGridView(11, 2) = "120"
        oDatosGridView.sDatosGridView(11, 3) = "Importe"
        oDatosGridView.sDatosGridView(12, 0) = "P. Esp. B.Imp."
        oDatosGridView.sDatosGridView(12, 1) = "numBIesp"
        oDatosGridView.sDatosGridView(12, 2) = "100"
        oDatosGridView.sDatosGridView(12, 3) = "Importe"
        oDatosGridView.sDatosGridView(13, 0) = "Notas"
        oDatosGridView.sDatosGridView(13, 1) = "memNotas"
        oDatosGridView.sDatosGridView(13, 2) = "300"
        oDatosGridView.sDatosGridView(13, 3) = "Memo"
        oDatosGridView.sDatosGridView(14, 0) = "Archivado"
        oDatosGridView.sDatosGridView(14, 1) = "bolArchivado"
        oDatosGridView.sDatosGridView(14, 2) = "90"
        oDatosGridView.sDatosGridView(14, 3) = "CheckBox"
        oDatosGridView.sDatosGridView(15, 0) = "Enviado E-mail"
        oDatosGridView.sDatosGridView(15, 1) = "bolEnviado"
        oDatosGridView.sDatosGridView(15, 2) = "100"
        oDatosGridView.sDatosGridView(15, 3) = "CheckBox"
        oDatosGridView.sDatosGridView(16, 0) = "Contrato"
        oDatosGridView.sDatosGridView(16, 1) = "strEstadoContrato"
        oDatosGridView.sDatosGridView(16, 2) = "120"
        oDatosGridView.sDatosGridView(16, 3) = "Memo"
        oDatosGridView.sDatosGridView(17, 0) = "Serie"
        oDatosGridView.sDatosGridView(17, 1) = "strSerie"
        oDatosGridView.sDatosGridView(17, 2) = "70"
        oDatosGridView.sDatosGridView(17, 3) = "Texto"
        oDatosGridView.sDatosGridView(18, 0) = "Año"
        oDatosGridView.sDatosGridView(18, 1) = "nAño"
        oDatosGridView.sDatosGridView(18, 2) = "70"
        oDatosGridView.sDatosGridView(18, 3) = "Texto"
        oDatosGridView.sDatosGridView(19, 0) = "Su Documento"
        oDatosGridView.sDatosGridView(19, 1) = "strSuDocumento"
        oDatosGridView.sDatosGridView(19, 2) = "120"
        oDatosGridView.sDatosGridView(19, 3) = "Texto"
        oDatosGridView.sDatosGridView(20, 0) = "Forma Pago"
        oDatosGridView.sDatosGridView(20, 1) = "numCdFormaPago"
        oDatosGridView.sDatosGridView(20, 2) = "150"
        oDatosGridView.sDatosGridView(20, 3) = "Entero"
        oDatosGridView.sDatosGridView(21, 0) = "Usuario"
        oDatosGridView.sDatosGridView(21, 1) = "strIdOperario"
        oDatosGridView.sDatosGridView(21, 2) = "150"
        oDatosGridView.sDatosGridView(21, 3) = "Texto"
        oDatosGridView.sDatosGridView(22, 0) = "Imp. Pendiente"
        oDatosGridView.sDatosGridView(22, 1) = "ImpPend"
        oDatosGridView.sDatosGridView(22, 2) = "100"
        oDatosGridView.sDatosGridView(22, 3) = "Importe"
        oDatosGridView.sDatosGridView(23, 0) = "Domicilio"
        oDatosGridView.sDatosGridView(23, 1) = "numIdDomReco"
        oDatosGridView.sDatosGridView(23, 2) = "120"
        oDatosGridView.sDatosGridView(23, 3) = "Entero"

        ' Columns are created from the layout array before any data is loaded; ViewCaption is
        ' overwritten below once the archive and pending checkboxes are read.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Mostrando Presupuestos (Proveedores)", oDatosGridView.sDatosGridView, "Mostrando Presupuestos (Proveedores)", Tablas.PreProveedores)

        ' DISTINCT is needed because the join returns one row per quotation line, and rows with
        ' identical header columns collapse back to one. For example, a quotation with three lines
        ' gives three joined rows and one result row. nAño is the 4 characters starting at
        ' character 2 of the number, so "X1234-7" gives "1234".
        sSelect = "SELECT DISTINCT " + Tablas.PreProveedores + "." + Campos.strEstadoContrato + ", " + Tablas.PreProveedores + "." + Campos.strInfo + ", " + Tablas.PreProveedores + "." + Campos.numIdDomReco + ", " + Tablas.PreProveedores + "." + Campos.bolArchivado + ", " + Tablas.PreProveedores + "." + Campos.strNumPresupuesto + ", " + Tablas.PreProveedores + "." + Campos.strSuDocumento + ", " + Tablas.PreProveedores + "." + Campos.strSerie + ", " + Tablas.PreProveedores + "." + Campos.bolEnviado + ", " + Tablas.PreProveedores + "." + Campos.strNomSolicita + ", " + Tablas.PreProveedores + "." + Campos.numCdProvedor + ", " + Tablas.PreProveedores + "." + Campos.fecFecha + ", " + Tablas.PreProveedores + "." + Campos.fecFechaSolicitud + ", " + Tablas.PreProveedores + "." + Campos.fecFechaEntrega + ", " + Tablas.PreProveedores + "." + Campos.numImpBruto + ", " + Tablas.PreProveedores + "." + Campos.numDtoTotal + ", " + Tablas.PreProveedores + "." + Campos.numPorDtoPP + ", " + Tablas.PreProveedores + "." + Campos.numDescuentoPP + ", " + Tablas.PreProveedores + "." + Campos.numBIesp + ", " + Tablas.PreProveedores + "." + Campos.numTotalImporte + ", " + Tablas.PreProveedores + "." + Campos.numTotalIva + ", " + Tablas.PreProveedores + "." + Campos.numTotalRE + ", " + Tablas.PreProveedores + "." + Campos.numTotalPresupuesto + ", " + Tablas.PreProveedores + "." + Campos.strNomProve + ", " + Tablas.PreProveedores + "." + Campos.numPortes + ", " + Tablas.PreProveedores + "." + Campos.numCdFormaPago + ", " + Tablas.PreProveedores + "." + Campos.numCdRepresentante + ", " + Tablas.PreProveedores + "." + Campos.strObserva + ", " + Tablas.PreProveedores + "." + Campos.strEstado + ", " + Tablas.PreProveedores + "." + Campos.memNotas + ", " + Tablas.PreProveedores + "." + Campos.Hora + ", " + Tablas.PreProveedores + "." + Campos.bolAlquiler + ", " + Tablas.PreProveedores + "." + Campos.strGrupoMat + ", " + Tablas.PreProveedores + "." + Campos.strIdOperario + ", " + "SUBSTRING(" + Tablas.PreProveedores + "." + Campos.strNumPresupuesto + ", 2, 4) AS " + Campos.nAño + " "
        ' With an INNER JOIN, a quotation that has no rows in ConPreProveedores is left out. The
        ' line table is joined so the pending filter below can compare line quantities.
        sSelect = sSelect + "FROM " + Tablas.PreProveedores + " INNER JOIN " + Tablas.ConPreProveedores + " ON " + Tablas.PreProveedores + "." + Campos.strNumPresupuesto + " = " + Tablas.ConPreProveedores + "." + Campos.strNumPresupuesto

        ' One of the two archive fragments is always built, so sFiltroArchivado is never empty
        ' after this block. It starts with WHERE only when the caller's sFiltro is empty;
        ' otherwise it extends that filter with AND.
        If chkArchivados.Checked = True Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE " + Tablas.PreProveedores + "." + Campos.bolArchivado + " = 1"
            Else
                sFiltroArchivado = " AND " + Tablas.PreProveedores + "." + Campos.bolArchivado + " = 1"
            End If
            Me.BandedGridView1.ViewCaption = "Mostrando Presupuestos Archivados (Proveedores)"
        Else

            If sFiltro = "" Then
                sFiltroArchivado = " WHERE " + Tablas.PreProveedores + "." + Campos.bolArchivado + " = 0"
            Else
                sFiltroArchivado = " AND " + Tablas.PreProveedores + "." + Campos.bolArchivado + " = 0"
            End If
            Me.BandedGridView1.ViewCaption = "Mostrando Presupuestos SIN Archivar (Proveedores)"
        End If

        ' A quotation is pending when any of its lines has numCantidad different from numServidas.
        ' One such line among several is enough, and DISTINCT still keeps one row. When the box is
        ' unchecked, sGrupoFiltro stays Nothing, which VB compares equal to "" and concatenates as
        ' nothing.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sGrupoFiltro = " WHERE " + Tablas.ConPreProveedores + "." + Campos.numCantidad + "<>" + Tablas.ConPreProveedores + "." + Campos.numServidas + " "
            Else
                sGrupoFiltro = " AND " + Tablas.ConPreProveedores + "." + Campos.numCantidad + "<>" + Tablas.ConPreProveedores + "." + Campos.numServidas + " "
            End If

            Me.BandedGridView1.ViewCaption = "Mostrando Presupuestos Pendientes de Realizar Pedido (Proveedores)"
            ' When both checkboxes are on, this overrides the caption set on the line above.
            If chkArchivados.Checked = True Then Me.BandedGridView1.ViewCaption = "Mostrando Presupuestos Archivados Pendientes de Realizar Pedido (Proveedores)"
        End If

        'Solo los presupuestos del usuario logeado
        Dim sFiltroUsuarios As String = ""
        ' The per-user restriction applies only when SoloDocusUsu is set in the user
        ' configuration; otherwise sFiltroUsuarios stays "" and adds nothing to the query.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            If sFiltro = "" And sFiltroArchivado = "" And sGrupoFiltro = "" Then
                ' The user name is placed between quotes in the SQL text. Replace doubles each
                ' apostrophe, so a name like ab'c is sent as 'ab''c' and stays one string literal.
                sFiltroUsuarios = " WHERE " + Tablas.PreProveedores + "." + Campos.strIdOperario + "='" + Replace(objFunciones.Usuario, "'", "''") + "' "
            Else
                sFiltroUsuarios = " AND " + Tablas.PreProveedores + "." + Campos.strIdOperario + "='" + Replace(objFunciones.Usuario, "'", "''") + "' "
            End If
        End If

        'Ordenación del grid, con prioridad al usuario...
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            ' Each date ordering is descending, with the document number descending as the
            ' tie-breaker for rows on the same date. A value of OrdenDocuRejilla not listed here
            ' leaves sOrderBy as "", and the query then carries no ORDER BY.
            Case "Fecha Documento"
                sOrderBy = " ORDER BY " + Tablas.PreProveedores + "." + Campos.fecFecha + " DESC, " + Tablas.PreProveedores + "." + Campos.strNumPresupuesto + " DESC "
            Case "Fecha Inicio"
                sOrderBy = " ORDER BY " + Tablas.PreProveedores + "." + Campos.fecFechaSolicitud + " DESC, " + Tablas.PreProveedores + "." + Campos.strNumPresupuesto + " DESC "
            Case "Fecha Devolución"
                sOrderBy = " ORDER BY " + Tablas.PreProveedores + "." + Campos.fecFechaEntrega + " DESC, " + Tablas.PreProveedores + "." + Campos.strNumPresupuesto + " DESC "
            Case "Número Documento"
                sOrderBy = " ORDER BY " + Tablas.PreProveedores + "." + Campos.strNumPresupuesto + " DESC "
        End Select

        ' Fragments are appended in the order caller filter, pending, archive, user, ordering;
        ' ORDER BY must stay last for the statement to end correctly.
        sSelect = sSelect & sFiltro & sGrupoFiltro & sFiltroArchivado & sFiltroUsuarios & sOrderBy

        ' sFiltroArchivado is a form field and is emptied here so the next search does not inherit
        ' this archive fragment; sFiltro is left untouched.
        sFiltroArchivado = ""
        sVista = Tablas.PreProveedores

        ' LlenarTablaGrid runs the composed statement; the returned header table is what the grid
        ' is bound to at the end.
        Dim odtTablaProveedores = objDesignerGridBand.LlenarTablaGrid(sVista, sSelect)
        ' The header table must be in oDSGrid before any relation is added, because a DataRelation
        ' needs both of its tables in the same DataSet.
        oDSGrid.Tables.Add(odtTablaProveedores)

        Dim sQuery As String = "SELECT " + Campos.numCdFormaPago + ", " + Campos.strNombre
        sQuery = sQuery + " FROM " + Tablas.FormasPago

        ' Passes codes and names from FormasPago so numCdFormaPago in BandedGridView1 can be
        ' matched to a payment-method name; the next call does the same for numIdDomReco with
        ' DomRecoProv.
        objDesignerGridBand.LlenarSlueEnGrid(sQuery, BandedGridView1, Campos.numCdFormaPago, "Código", 80, Campos.strNombre, "Forma Pago", 150, Campos.numCdFormaPago, False, False, False, "", "", 0, False, Nothing)

        sQuery = "SELECT " + Campos.numIdDomReco + ", " + Campos.strNombre
        sQuery = sQuery + " FROM " + Tablas.DomRecoProv

        objDesignerGridBand.LlenarSlueEnGrid(sQuery, BandedGridView1, Campos.numIdDomReco, "Código", 80, Campos.strNombre, "Domicilio", 150, Campos.numIdDomReco, False, False, False, "", "", 0, False, Nothing)

        ' Lines and linked documents are loaded only when chkVinculos is checked; otherwise
        ' oDSGrid holds just the header table and no relation is added.
        If chkVinculos.Checked = True Then
            ' oDatosGridView is reused here: its layout array is replaced by the one
            ' MovimientosGrid returns for the line view.
            oDatosGridView = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdProveedor", "strNomProveedor", "numPrecio")

            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", oDatosGridView.sDatosGridView, "Articulos del Presupuesto", Tablas.ConPreProveedores)

            ' The RIGHT OUTER JOIN keeps every quotation header, so a header without lines gives a
            ' row whose ConPreProveedores columns are null. The caller's sFiltroArchivadoDetalles
            ' is the only filter on this query; if it is empty, every line of every quotation is
            ' loaded.
            sQuery = "SELECT PreProveedores.strNomProve, ConPreProveedores.strNumPresupuesto, ConPreProveedores.strReferencia, ConPreProveedores.strDescripcion, ConPreProveedores.numCdAlmacen, ConPreProveedores.numDto, ConPreProveedores.numCantidad, " +
                "ConPreProveedores.numServidas, ConPreProveedores.numImporte, ConPreProveedores.numCoste, ConPreProveedores.nIdConPreProve, PreProveedores.fecFecha, " +
                "PreProveedores.numCdProvedor, ConPreProveedores.numDiasAlq, ConPreProveedores.numCoeficiente, ConPreProveedores.fecFechaInicio, ConPreProveedores.fecFechaFin, ConPreProveedores.strGrupoRef, " +
                "ConPreProveedores.strSubGrupoRef FROM ConPreProveedores RIGHT OUTER JOIN PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto " + sFiltroArchivadoDetalles
            BandedGridView2.DetailHeight = 500

            ' Unlike the header query, this detail query ignores sFiltro and the checkboxes, so
            ' the lines table can hold lines of quotations absent from the master grid.
            Dim dtDetalles = objDesignerGridBand.LlenarTablaGrid(Tablas.ConPreProveedores, sQuery)

            sQuery = "SELECT " + Campos.numCdAlmacen + ", " + Campos.strNomAlmacen
            sQuery = sQuery + " FROM " + Tablas.Almacenes
            ' The Almacen lookup for numCdAlmacen is registered on BandedGridView2, the line view,
            ' not on the header view.
            objDesignerGridBand.LlenarSlueEnGrid(sQuery, BandedGridView2, Campos.numCdAlmacen, "Almacen", 80, Campos.strNomAlmacen, "Almacen", 150, Campos.numCdAlmacen, False, False, False, "", "", 0, False, Nothing)

            ' Adds a footer sum of numImporte to the line view, formatted as currency with two
            ' decimals in the current culture. The lookup by field name expects a numImporte
            ' column among those just created from the MovimientosGrid layout.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True
            ' The lines table must be in oDSGrid before the next line, which looks it up through
            ' oDSGrid.Tables.
            oDSGrid.Tables.Add(dtDetalles)

            ' Links each header to its lines through strNumPresupuesto under the name Level2. The
            ' final False skips creating unique and foreign-key constraints, so duplicate header
            ' numbers, or lines with a null number such as those from the outer join, do not raise
            ' an error when the relation is built.
            oDSGrid.Relations.Add("Level2", oDSGrid.Tables(odtTablaProveedores.TableName).Columns("strNumPresupuesto"), oDSGrid.Tables(dtDetalles.TableName).Columns("strNumPresupuesto"), False)

            ' CargarConfiVinculosProveedores runs before PresupuestosVinculados, which receives
            ' the lines table, the DataSet and three view and relation-name pairs for levels 3 to
            ' 5.
            CargarConfiVinculosProveedores()
            PresupuestosVinculados(dtDetalles, oDSGrid, Me.BandedGridView3, "Level3", Me.BandedGridView4, "Level4", Me.BandedGridView5, "Level5")

            ' This is appended after every checkbox caption has been chosen, so it extends
            ' whichever caption is in effect.
            Me.BandedGridView1.ViewCaption = Me.BandedGridView1.ViewCaption + " (Documentos Vinculados Incluídos)"
        End If

        ' Binding comes only after every table and relation is in oDSGrid. The DataSource is the
        ' header table itself, and the other tables are reached through the relations of the
        ' DataSet it belongs to.
        GridControl.DataSource = odtTablaProveedores

        ' Only the archive and e-mail flags are opened for editing in the master view.
        Me.BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.OptionsView.ShowViewCaption = True

        ' RowCount is read after binding, so it reflects the filtered result. With zero rows, both
        ' the grid and scBuscar are hidden instead of showing an empty grid.
        If Me.BandedGridView1.RowCount = 0 Then
            Me.GridControl.Visible = False
            Me.scBuscar.Visible = False
        Else
            Me.GridControl.Visible = True
            Me.scBuscar.Visible = True
        End If

        ' Clears the caller-supplied detail filter so it applies only to this one load.
        sFiltroArchivadoDetalles = ""

    End Sub
    ''' <summary>
    ''' Follows the same sequence as PresupuestoC for supplier orders: PedProveedores headers joined
    ''' to ConPedProveedores lines, a layout without the Estado and Contrato columns, a total from
    ''' numTotalPedido, and PedidosVinculados for the deeper levels.
    ''' </summary>
    Sub PedidoC()


        Dim sSelect, sOrderBy, sVista As String
        Dim sGrupoFiltro As String
        Dim oDSGrid As New DataSet
        Dim oDatosGridView As Funciones.DiseñoGrid

        sOrderBy = ""
        ' Marks the grid as holding purchase orders ("Compras" plus "Pedidos").
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Pedidos"


        ' Upper bounds 21 and 3 give 22 rows of caption, field name, width and type; the first
        ' bound must equal the highest row index filled below.
        ReDim oDatosGridView.sDatosGridView(21, 3)

        oDatosGridView.sDatosGridView(0, 0) = "Nº Pedido"
        oDatosGridView.sDatosGridView(0, 1) = "strNumPedido"
        oDatosGridView.sDatosGridView(0, 2) = "110"
        oDatosGridView.sDatosGridView(0, 3) = "Texto"
        oDatosGridView.sDatosGridView(1, 0) = "Alquiler"
        oDatosGridView.sDatosGridView(1, 1) = "bolAlquiler"
        oDatosGridView.sDatosGridView(1, 2) = "80"
        oDatosGridView.sDatosGridView(1, 3) = "CheckBox"
        oDatosGridView.sDatosGridView(2, 0) = "Fecha"
        oDatosGridView.sDatosGridView(2, 1) = "fecFecha"
        oDatosGridView.sDatosGridView(2, 2) = "90"
        oDatosGridView.sDatosGridView(2, 3) = "Fecha"
        oDatosGridView.sDatosGridView(3, 0) = "F. Inicio"
        oDatosGridView.sDatosGridView(3, 1) = "fecFechaSolicitud"
        oDatosGridView.sDatosGridView(3, 2) = "80"
        oDatosGridView.sDatosGridView(3, 3) = "Fecha"
        oDatosGridView.sDatosGridView(4, 0) = "F. Fin"
        oDatosGridView.sDatosGridView(4, 1) = "fecFechaEntrega"
        oDatosGridView.sDatosGridView(4, 2) = "80"
        oDatosGridView.sDatosGridView(4, 3) = "Fecha"
        oDatosGridView.sDatosGridView(5, 0) = "Evento"
        oDatosGridView.sDatosGridView(5, 1) = "strObserva"
        oDatosGridView.sDatosGridView(5, 2) = "300"
        oDatosGridView.sDatosGridView(5, 3) = "Memo"
        oDatosGridView.sDatosGridView(6, 0) = "Información"
        oDatosGridView.sDatosGridView(6, 1) = "strInfo"
        oDatosGridView.sDatosGridView(6, 2) = "300"
        oDatosGridView.sDatosGridView(6, 3) = "Memo"
        oDatosGridView.sDatosGridView(7, 0) = "Proveedor"
        oDatosGridView.sDatosGridView(7, 1) = "strNomProve"
        oDatosGridView.sDatosGridView(7, 2) = "150"
        oDatosGridView.sDatosGridView(7, 3) = "Texto"
        oDatosGridView.sDatosGridView(8, 0) = "Base Imponible"
        oDatosGridView.sDatosGridView(8, 1) = "numTotalImporte"
        oDatosGridView.sDatosGridView(8, 2) = "100"
        oDatosGridView.sDatosGridView(8, 3) = "Importe"
        oDatosGridView.sDatosGridView(9, 0) = "Total I.V.A."
        oDatosGridView.sDatosGridView(9, 1) = "numTotalIva"
        oDatosGridView.sDatosGridView(9, 2) = "95"
        oDatosGridView.sDatosGridView(9, 3) = "Importe"
        oDatosGridView.sDatosGridView(10, 0) = "Importe Total"
        oDatosGridView.sDatosGridView(10, 1) = "numTotalPedido"
        oDatosGridView.sDatosGridView(10, 2) = "120"
        oDatosGridView.sDatosGridView(10, 3) = "Importe"
        oDatosGridView.sDatosGridView(11, 0) = "P. Esp. B.Imp."
        oDatosGridView.sDatosGridView(11, 1) = "numBIesp"
        oDatosGridView.sDatosGridView(11, 2) = "100"
        oDatosGridView.sDatosGridView(11, 3) = "Importe"
        oDatosGridView.sDatosGridView(12, 0) = "Notas"
        oDatosGridView.sDatosGridView(12, 1) = "memNotas"
        oDatosGridView.sDatosGridView(12, 2) = "300"
        oDatosGridView.sDatosGridView(12, 3) = "Memo"
        oDatosGridView.sDatosGridView(13, 0) = "Archivado"
        oDatosGridView.sDatosGridView(13, 1) = "bolArchivado"
        oDatosGridView.sDatosGridView(13, 2) = "90"
        oDatosGridView.sDatosGridView(13, 3) = "CheckBox"
        oDatosGridView.sDatosGridView(14, 0) = "Enviado E-mail"
        oDatosGridView.sDatosGridView(14, 1) = "bolEnviado"
        oDatosGridView.sDatosGridView(14, 2) = "100"
        oDatosGridView.sDatosGridView(14, 3) = "CheckBox"
        oDatosGridView.sDatosGridView(15, 0) = "Serie"
        oDatosGridView.sDatosGridView(15, 1) = "strSerie"
        oDatosGridView.sDatosGridView(15, 2) = "70"
        oDatosGridView.sDatosGridView(15, 3) = "Texto"
        oDatosGridView.sDatosGridView(16, 0) = "Año"
        oDatosGridView.sDatosGridView(16, 1) = "nAño"
        oDatosGridView.sDatosGridView(16, 2) = "70"
        oDatosGridView.sDatosGridView(16, 3) = "Texto"
        oDatosGridView.sDatosGridView(17, 0) = "Su Documento"
        oDatosGridView.sDatosGridView(17, 1) = "strSuDocumento"
        oDatosGridView.sDatosGridView(17, 2) = "120"
        oDatosGridView.sDatosGridView(17, 3) = "Texto"
        oDatosGridView.sDatosGridView(18, 0) = "Forma Pago"
        oDatosGridView.sDatosGridView(18, 1) = "numCdFormaPago"
        oDatosGridView.sDatosGridView(18, 2) = "150"
        oDatosGridView.sDatosGridView(18, 3) = "Entero"
        oDatosGridView.sDatosGridView(19, 0) = "Usuario"
        oDatosGridView.sDatosGridView(19, 1) = "strIdOperario"
        oDatosGridView.sDatosGridView(19, 2) = "150"
        oDatosGridView.sDatosGridView(19, 3) = "Texto"
        oDatosGridView.sDatosGridView(20, 0) = "Imp. Pendiente"
        oDatosGridView.sDatosGridView(20, 1) = "ImpPend"
        oDatosGridView.sDatosGridView(20, 2) = "100"
        oDatosGridView.sDatosGridView(20, 3) = "Importe"
        oDatosGridView.sDatosGridView(21, 0) = "Domicilio"
        oDatosGridView.sDatosGridView(21, 1) = "numIdDomReco"
        oDatosGridView.sDatosGridView(21, 2) = "120"
        oDatosGridView.sDatosGridView(21, 3) = "Entero"

        ' Columns come from the 22-row layout before any data is loaded; the caption is replaced
        ' once the checkboxes are read.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Mostrando Pedidos (Proveedores)", oDatosGridView.sDatosGridView, "Mostrando Pedidos (Proveedores)", Tablas.PedProveedores)

        ' As with quotations, DISTINCT turns the one-row-per-line join back into one row per
        ' order, and nAño is the 4 characters of strNumPedido starting at character 2.
        sSelect = "SELECT DISTINCT " + Tablas.PedProveedores + "." + Campos.strInfo + ", " + Tablas.PedProveedores + "." + Campos.numIdDomReco + ", " + Tablas.PedProveedores + "." + Campos.bolArchivado + ", " + Tablas.PedProveedores + "." + Campos.strNumPedido + ", " + Tablas.PedProveedores + "." + Campos.strSuDocumento + ", " + Tablas.PedProveedores + "." + Campos.strSerie + ", " + Tablas.PedProveedores + "." + Campos.bolEnviado + ", " + Tablas.PedProveedores + "." + Campos.strNomSolicita + ", " + Tablas.PedProveedores + "." + Campos.numCdProvedor + ", " + Tablas.PedProveedores + "." + Campos.fecFecha + ", " + Tablas.PedProveedores + "." + Campos.fecFechaSolicitud + ", " + Tablas.PedProveedores + "." + Campos.fecFechaEntrega + ", " + Tablas.PedProveedores + "." + Campos.numImpBruto + ", " + Tablas.PedProveedores + "." + Campos.numDtoTotal + ", " + Tablas.PedProveedores + "." + Campos.numPorDtoPP + ", " + Tablas.PedProveedores + "." + Campos.numDescuentoPP + ", " + Tablas.PedProveedores + "." + Campos.numBIesp + ", " + Tablas.PedProveedores + "." + Campos.numTotalImporte + ", " + Tablas.PedProveedores + "." + Campos.numTotalIva + ", " + Tablas.PedProveedores + "." + Campos.numTotalRE + ", " + Tablas.PedProveedores + "." + Campos.numTotalPedido + ", " + Tablas.PedProveedores + "." + Campos.strNomProve + ", " + Tablas.PedProveedores + "." + Campos.numPortes + ", " + Tablas.PedProveedores + "." + Campos.numCdFormaPago + ", " + Tablas.PedProveedores + "." + Campos.numCdRepresentante + ", " + Tablas.PedProveedores + "." + Campos.strObserva + ", " + Tablas.PedProveedores + "." + Campos.memNotas + ", " + Tablas.PedProveedores + "." + Campos.Hora + ", " + Tablas.PedProveedores + "." + Campos.bolAlquiler + ", " + Tablas.PedProveedores + "." + Campos.strGrupoMat + ", " + Tablas.PedProveedores + "." + Campos.strIdOperario + ", " + "SUBSTRING(" + Tablas.PedProveedores + "." + Campos.strNumPedido + ", 2, 4) AS " + Campos.nAño + " "
        ' The INNER JOIN leaves out orders that have no rows in ConPedProveedores, and it exposes
        ' line quantities to the pending filter.
        sSelect = sSelect & "FROM " + Tablas.PedProveedores + " INNER JOIN " + Tablas.ConPedProveedores + " ON " + Tablas.PedProveedores + "." + Campos.strNumPedido + " = " + Tablas.ConPedProveedores + "." + Campos.strNumPedido

        ' sFiltroArchivado is always set here, with WHERE only when sFiltro is empty and AND
        ' otherwise.
        If chkArchivados.Checked = True Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE " + Tablas.PedProveedores + "." + Campos.bolArchivado + " = 1"
            Else
                sFiltroArchivado = " AND " + Tablas.PedProveedores + "." + Campos.bolArchivado + " = 1"
            End If
            Me.BandedGridView1.ViewCaption = "Mostrando Pedidos Archivados (Proveedores)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE " + Tablas.PedProveedores + "." + Campos.bolArchivado + " = 0"
            Else
                sFiltroArchivado = " AND " + Tablas.PedProveedores + "." + Campos.bolArchivado + " = 0"
            End If
            Me.BandedGridView1.ViewCaption = "Mostrando Pedidos SIN Archivar (Proveedores)"
        End If


        ' An order is pending when any line has numCantidad different from numServidas. DISTINCT
        ' keeps an order with several such lines to one row, and an unchecked box leaves
        ' sGrupoFiltro as Nothing.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sGrupoFiltro = " WHERE " + Tablas.ConPedProveedores + "." + Campos.numCantidad + "<>" + Tablas.ConPedProveedores + "." + Campos.numServidas + " "
            Else
                sGrupoFiltro = " AND " + Tablas.ConPedProveedores + "." + Campos.numCantidad + "<>" + Tablas.ConPedProveedores + "." + Campos.numServidas + " "
            End If

            Me.BandedGridView1.ViewCaption = "Mostrando Pedidos Pendientes de Realizar Albarán (Proveedores)"
            ' When both checkboxes are on, the archived wording overrides the pending caption just
            ' set.
            If chkArchivados.Checked = True Then Me.BandedGridView1.ViewCaption = "Mostrando Pedidos Archivados Pendientes de Realizar Albarán (Proveedores)"
        End If


        'Solo los pedidos del usuario logeado
        Dim sFiltroUsuarios As String = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            If sFiltro = "" And sFiltroArchivado = "" And sGrupoFiltro = "" Then
                ' Apostrophes in the user name are doubled so the name stays within the quoted SQL
                ' literal.
                sFiltroUsuarios = " WHERE " + Tablas.PedProveedores + "." + Campos.strIdOperario + "='" + Replace(objFunciones.Usuario, "'", "''") + "' "
            Else
                sFiltroUsuarios = " AND " + Tablas.PedProveedores + "." + Campos.strIdOperario + "='" + Replace(objFunciones.Usuario, "'", "''") + "' "
            End If
        End If


        'Ordenación del grid, con prioridad al usuario...
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            ' Date orderings are descending, with the order number descending as the tie-breaker.
            ' Values not listed leave sOrderBy as "" and no ORDER BY is sent.
            Case "Fecha Documento"
                sOrderBy = " ORDER BY " + Tablas.PedProveedores + "." + Campos.fecFecha + " DESC, " + Tablas.PedProveedores + "." + Campos.strNumPedido + " DESC "
            Case "Fecha Inicio"
                sOrderBy = " ORDER BY " + Tablas.PedProveedores + "." + Campos.fecFechaSolicitud + " DESC, " + Tablas.PedProveedores + "." + Campos.strNumPedido + " DESC "
            Case "Fecha Devolución"
                sOrderBy = " ORDER BY " + Tablas.PedProveedores + "." + Campos.fecFechaEntrega + " DESC, " + Tablas.PedProveedores + "." + Campos.strNumPedido + " DESC "
            Case "Número Documento"
                sOrderBy = " ORDER BY " + Tablas.PedProveedores + "." + Campos.strNumPedido + " DESC "
        End Select

        ' Same append order as for quotations, with the ordering fragment last.
        sSelect = sSelect & sFiltro & sGrupoFiltro & sFiltroArchivado & sFiltroUsuarios & sOrderBy


        ' Empties the form-level archive fragment so the next search starts without it; sFiltro is
        ' kept.
        sFiltroArchivado = ""
        sVista = Tablas.PedProveedores

        Dim odtTablaProveedores = objDesignerGridBand.LlenarTablaGrid(sVista, sSelect)
        ' The header table enters oDSGrid first, so the Level2 relation below can refer to it.
        oDSGrid.Tables.Add(odtTablaProveedores)


        Dim sQuery As String = "SELECT " + Campos.numCdFormaPago + ", " + Campos.strNombre
        sQuery = sQuery + " FROM " + Tablas.FormasPago
        ' Codes and names from FormasPago and DomRecoProv are handed over for the numCdFormaPago
        ' and numIdDomReco columns of the master view.
        objDesignerGridBand.LlenarSlueEnGrid(sQuery, BandedGridView1, Campos.numCdFormaPago, "Código", 80, Campos.strNombre, "Forma Pago", 150, Campos.numCdFormaPago, False, False, False, "", "", 0, False, Nothing)
        sQuery = "SELECT " + Campos.numIdDomReco + ", " + Campos.strNombre
        sQuery = sQuery + " FROM " + Tablas.DomRecoProv
        objDesignerGridBand.LlenarSlueEnGrid(sQuery, BandedGridView1, Campos.numIdDomReco, "Código", 80, Campos.strNombre, "Domicilio", 150, Campos.numIdDomReco, False, False, False, "", "", 0, False, Nothing)

        ' Without chkVinculos, only the header table is loaded and the grid has no detail levels.
        If chkVinculos.Checked = True Then

            ' The layout array is replaced by the line-view layout MovimientosGrid builds for
            ' orders.
            oDatosGridView = MovimientosGrid("Pedido", "strNumPedido", "numCdProveedor", "strNomProveedor", "numPrecio")

            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", oDatosGridView.sDatosGridView, "Articulos del Pedido", Tablas.ConPedProveedores)


            ' The RIGHT OUTER JOIN keeps headers without lines, with null line columns. Only the
            ' caller's sFiltroArchivadoDetalles filters these lines, so sFiltro and the checkboxes
            ' do not narrow them.
            sQuery = "SELECT PedProveedores.strNomProve, ConPedProveedores.strNumPedido, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, ConPedProveedores.numCdAlmacen, ConPedProveedores.numDto, ConPedProveedores.numCantidad, " +
                     "ConPedProveedores.numServidas, ConPedProveedores.numImporte, ConPedProveedores.numCoste, ConPedProveedores.nIdConPreProve, PedProveedores.fecFecha, " +
                     "PedProveedores.numCdProvedor, ConPedProveedores.numDiasAlq, ConPedProveedores.numCoeficiente, ConPedProveedores.fecFechaInicio, ConPedProveedores.fecFechaFin, " +
                     "ConPedProveedores.strGrupoRef, ConPedProveedores.strSubGrupoRef, ConPedProveedores.nIdConPedProve FROM ConPedProveedores RIGHT OUTER JOIN PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido " + sFiltroArchivadoDetalles
            BandedGridView2.DetailHeight = 500

            Dim dtDetalles = objDesignerGridBand.LlenarTablaGrid(Tablas.ConPedProveedores, sQuery)

            sQuery = "SELECT " + Campos.numCdAlmacen + ", " + Campos.strNomAlmacen
            sQuery = sQuery + " FROM " + Tablas.Almacenes

            ' Registers the warehouse lookup for numCdAlmacen on the line view.
            objDesignerGridBand.LlenarSlueEnGrid(sQuery, BandedGridView2, Campos.numCdAlmacen, "Almacen", 80, Campos.strNomAlmacen, "Almacen", 150, Campos.numCdAlmacen, False, False, False, "", "", 0, False, Nothing)

            ' Footer sum of numImporte as two-decimal currency; it relies on a numImporte column
            ' created from the MovimientosGrid layout.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True
            ' The lines table must be in oDSGrid before the relation that refers to it.
            oDSGrid.Tables.Add(dtDetalles)

            ' Relates headers and lines by strNumPedido as Level2. With False, no constraints are
            ' created, so null or repeated numbers do not stop the relation from being added.
            oDSGrid.Relations.Add("Level2", oDSGrid.Tables(odtTablaProveedores.TableName).Columns("strNumPedido"), oDSGrid.Tables(dtDetalles.TableName).Columns("strNumPedido"), False)

            CargarConfiVinculosProveedores()
            ' Unlike quotations, the first linked level here is BandedGridView6 with the name
            ' Level6, followed by BandedGridView3 and BandedGridView4 with Level3 and Level4.
            PedidosVinculados(dtDetalles, oDSGrid, Me.BandedGridView6, "Level6", Me.BandedGridView3, "Level3", Me.BandedGridView4, "Level4")

            ' Appended last so it extends whichever caption the checkboxes selected.
            Me.BandedGridView1.ViewCaption = Me.BandedGridView1.ViewCaption + " (Documentos Vinculados Incluídos)"
        End If


        ' The header table is bound only after all tables and relations are in place, so the
        ' detail levels can be reached through oDSGrid.
        GridControl.DataSource = odtTablaProveedores

        ' Only the archive and e-mail checkbox columns are editable in the order master view.
        Me.BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.OptionsView.ShowViewCaption = True

        ' With zero rows after binding, the grid and scBuscar are hidden; otherwise both are shown
        ' again.
        If Me.BandedGridView1.RowCount = 0 Then
            Me.GridControl.Visible = False
            Me.scBuscar.Visible = False
        Else
            Me.GridControl.Visible = True
            Me.scBuscar.Visible = True
        End If

        ' Clears the caller-supplied detail filter so the next load does not reuse it.
        sFiltroArchivadoDetalles = ""

    End Sub

End Class
