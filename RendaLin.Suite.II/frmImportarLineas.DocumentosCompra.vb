' Loads the supplier purchase documents of one kind (quotes, orders or delivery notes) into the
' form's banded grid, so the user can pick a document whose lines are to be imported. The three
' methods follow the same steps: declare the grid columns, build a SELECT that joins the document
' header table to its line table, add WHERE or AND clauses from form-level filter state and user
' settings, and add an ORDER BY from user settings. Each then runs the query against the default
' database or cnOtraBD, attaches the payment-method and address lookups, and shows the grid only
' when it has rows. Each call sets ssTipoComprasVentas and sTipoDoc, and clears sFiltroArchivado
' and sFiltroArchivadoDetalles once it has used them, so one call's archived filter is not carried
' into the next. sFiltro is only read here.
Imports System.Data.SqlClient

Partial Public Class frmImportarLineas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones y propiedades"
#End Region
    ''' <summary>
    ''' Loads supplier quotes (PreProveedores with their lines in ConPreProveedores). It sets
    ''' ssTipoComprasVentas and sTipoDoc first, so the rest of the form sees
    ''' "Compras"/"Presupuestos" while this grid is shown.
    ''' </summary>
    Public Sub PresupuestoC()

        ' Left as Nothing when the pending checkbox is off. In VB, Nothing compares equal to ""
        ' and concatenates as empty, so the later tests and the final concatenation treat it as no
        ' clause.
        Dim mysOrden As String
        Dim Datos As New DataSet
        Dim objDiseñoGrid As New Funciones.DiseñoGrid
        Dim mysOrden2 As String = ""
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Presupuestos"
        ' Each row gives the column caption, the bound field, the width in pixels as text, and the
        ' editor kind that CrearColumnasBandedGridView uses to build the banded columns.
        objDiseñoGrid.sDatosGridView = { _
        {"Nº Presupuesto", "strNumPresupuesto", "110", "Texto"}, _
        {"Alquiler", "bolAlquiler", "80", "CheckBox"}, _
        {"Fecha", "fecFecha", "90", "Fecha"}, _
        {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
        {"F. Fin", "fecFechaEntrega", "80", "Fecha"}, _
        {"Estado", "strEstado", "80", "Memo"}, _
        {"Observaciones", "strObserva", "300", "Memo"}, _
        {"Información", "strInfo", "300", "Memo"}, _
        {"Nombre", "strNomProve", "150", "Texto"}, _
        {"Base Imponible", "numTotalImporte", "100", "Importe"}, _
        {"Total I.V.A.", "numTotalIva", "95", "Importe"}, _
        {"Importe Total", "numTotalPresupuesto", "120", "Importe"}, _
        {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"}, _
        {"Notas", "memNotas", "300", "Memo"}, _
        {"Archivado", "bolArchivado", "90", "CheckBox"}, _
        {"Enviado E-mail", "bolEnviado", "100", "CheckBox"}, _
        {"Serie", "strSerie", "70", "Texto"}, _
        {"Año", "nAño", "70", "Texto"}, _
        {"Su Documento", "strSuDocumento", "120", "Texto"}, _
        {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
        {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"}, _
        {"Usuario", "strIdOperario", "150", "Texto"}, _
        {"Imp. Pendiente", "ImpPend", "100", "Importe"}, _
        {"Domicilio", "numIdDomReco", "120", "Entero"}}

        ' The columns must exist before data is bound and before LlenarSlueEnGrid attaches lookup
        ' editors to numCdFormaPago and numIdDomReco.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Presupuestos (Proveedores)", objDiseñoGrid.sDatosGridView, "Presupuestos (Proveedores)", "PreProveedores")
        ' The INNER JOIN gives one row per detail line, and DISTINCT folds rows with identical
        ' selected header values back into a single document row. A quote with no lines in
        ' ConPreProveedores never appears. nAño is characters 2 to 5 of the quote number, so a
        ' number such as "X2024-15" gives "2024".
        Dim mySOrdenBuscar As String = "SELECT DISTINCT PreProveedores.strInfo, PreProveedores.numIdDomReco, PreProveedores.bolArchivado, PreProveedores.strNumPresupuesto, " &
        "PreProveedores.strSuDocumento, PreProveedores.strSerie, PreProveedores.bolEnviado, PreProveedores.strNomSolicita, PreProveedores.numCdProvedor, PreProveedores.fecFecha, " &
        "PreProveedores.fecFechaSolicitud, PreProveedores.fecFechaEntrega, PreProveedores.numImpBruto, PreProveedores.numDtoTotal, PreProveedores.numPorDtoPP, " &
        "PreProveedores.numDescuentoPP, PreProveedores.numBIesp, PreProveedores.numTotalImporte, PreProveedores.numTotalIva, PreProveedores.numTotalRE, PreProveedores.numTotalPresupuesto, " &
        "PreProveedores.strNomProve, PreProveedores.numPortes, PreProveedores.numCdFormaPago, PreProveedores.numCdRepresentante, PreProveedores.strObserva, " &
        "PreProveedores.strEstado, PreProveedores.memNotas, PreProveedores.Hora, PreProveedores.bolAlquiler, PreProveedores.strGrupoMat, PreProveedores.strIdOperario, " &
        "SUBSTRING(PreProveedores.strNumPresupuesto, 2, 4) AS nAño " &
        "FROM PreProveedores INNER JOIN ConPreProveedores ON PreProveedores.strNumPresupuesto = ConPreProveedores.strNumPresupuesto"
        ' The archived filter applies only when there is no outside filter in sFiltro. In that
        ' case it is the first clause and starts with WHERE.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then
                ' A checked chkArchivados keeps only rows whose bolArchivado is 0.
                sFiltroArchivado = " WHERE PreProveedores.bolArchivado = 0"
            End If
        End If
        ' Keeps documents where at least one line has numCantidad different from numServidas. The
        ' clause starts with WHERE only when neither sFiltro nor the archived filter has already
        ' opened a WHERE.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                mysOrden = " WHERE ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            Else
                mysOrden = " AND ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            End If
        End If
        Dim sFiltroUsuario As String = ""
        ' When SoloDocusUsu is set, only documents whose strIdOperario matches the current user
        ' are shown. WHERE is used only if none of the earlier clauses is present.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            If sFiltro = "" And sFiltroArchivado = "" And mysOrden = "" Then
                ' Doubling single quotes keeps the user name inside the SQL string literal, so a
                ' name such as a'b becomes 'a''b'.
                sFiltroUsuario = " WHERE PreProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsuario = " AND PreProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If
        ' Any OrdenDocuRejilla value other than these four leaves mysOrden2 empty, so the query
        ' has no ORDER BY and row order is left to the server. Every listed order ends with the
        ' document number descending, to break ties between equal dates.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                mysOrden2 = " ORDER BY PreProveedores.fecFecha DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                mysOrden2 = " ORDER BY PreProveedores.fecFechaSolicitud DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                mysOrden2 = " ORDER BY PreProveedores.fecFechaEntrega DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Número Documento"
                mysOrden2 = " ORDER BY PreProveedores.strNumPresupuesto DESC "
        End Select
        ' The pieces are appended in this order: outside filter, pending clause, archived clause,
        ' user clause, ORDER BY.
        mySOrdenBuscar = mySOrdenBuscar & sFiltro & mysOrden & sFiltroArchivado & sFiltroUsuario & mysOrden2
        ' sFiltroArchivado is form-level state. Clearing it here keeps a later call from seeing a
        ' stale value when it decides between WHERE and AND.
        sFiltroArchivado = ""
        ' bOtraBD decides whether the query runs on the default connection or on cnOtraBD. The
        ' same flag and connection are passed to the lookups below, so all data comes from one
        ' database.
        If bOtraBD = False Then

            ' The query runs twice: once to bind the grid directly, and once to fill Datos, whose
            ' table is rebound at the end after the lookup editors are in place.
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PreProveedores", mySOrdenBuscar)
            Datos.Tables.Add(objDesignerGridBand.LlenarTablaGrid("PreProveedores", mySOrdenBuscar))
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("PreProveedores", mySOrdenBuscar, cnOtraBD)
            Datos.Tables.Add(objDesignerGridBand.LlenarTablaGridOtraBD("PreProveedores", mySOrdenBuscar, cnOtraBD))
        End If

        mySOrdenBuscar = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Attaches a lookup to the numCdFormaPago column, showing code and name from FormasPago,
        ' so the grid shows a payment-method name rather than the bare code.
        objDesignerGridBand.LlenarSlueEnGrid(mySOrdenBuscar, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, bOtraBD, cnOtraBD)

        mySOrdenBuscar = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        ' Same lookup pattern for numIdDomReco, using code and name from DomRecoProv.
        objDesignerGridBand.LlenarSlueEnGrid(mySOrdenBuscar, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, bOtraBD, cnOtraBD)
        ' Binds the table held in Datos, so the grid ends up showing the rows loaded into the
        ' DataSet.
        GridControl.DataSource = Datos.Tables(0)
        ' Only the archived and e-mail-sent checkbox columns are made editable here.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        ' With no rows, both the grid and the scBuscar panel are hidden, which leaves nothing to
        ' search or pick. Otherwise both are shown again, because an earlier call may have hidden
        ' them.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        ' Clears the line-level archived filter so that it does not carry over to the next load.
        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Loads supplier orders (PedProveedores joined to ConPedProveedores) in the same steps as
    ''' PresupuestoC, with the order number and order total in place of the quote fields.
    ''' </summary>
    Public Sub PedidoC()

        ' Like the quote loader, this stays Nothing unless the pending checkbox is on, and it
        ' counts as empty in the tests and the concatenation below.
        Dim mysOrden As String
        Dim Datos As New DataSet
        Dim objDiseñoGrid As New Funciones.DiseñoGrid
        Dim mysOrden2 As String = ""
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Pedidos"
        objDiseñoGrid.sDatosGridView = { _
        {"Nº Pedido", "strNumPedido", "110", "Texto"}, _
        {"Alquiler", "bolAlquiler", "80", "CheckBox"}, _
        {"Fecha", "fecFecha", "90", "Fecha"}, _
        {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
        {"F. Fin", "fecFechaEntrega", "80", "Fecha"}, _
        {"Estado", "strEstado", "80", "Memo"}, _
        {"Observaciones", "strObserva", "300", "Memo"}, _
        {"Información", "strInfo", "300", "Memo"}, _
        {"Nombre", "strNomProve", "150", "Texto"}, _
        {"Base Imponible", "numTotalImporte", "100", "Importe"}, _
        {"Total I.V.A.", "numTotalIva", "95", "Importe"}, _
        {"Importe Total", "numTotalPedido", "120", "Importe"}, _
        {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"}, _
        {"Notas", "memNotas", "300", "Memo"}, _
        {"Archivado", "bolArchivado", "90", "CheckBox"}, _
        {"Enviado E-mail", "bolEnviado", "100", "CheckBox"}, _
        {"Serie", "strSerie", "70", "Texto"}, _
        {"Año", "nAño", "70", "Texto"}, _
        {"Su Documento", "strSuDocumento", "120", "Texto"}, _
        {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
        {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"}, _
        {"Usuario", "strIdOperario", "150", "Texto"}, _
        {"Imp. Pendiente", "ImpPend", "100", "Importe"}, _
        {"Domicilio", "numIdDomReco", "120", "Entero"}}

        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Pedidos (Proveedores)", objDiseñoGrid.sDatosGridView, "Pedidos (Proveedores)", "PedProveedores")
        ' DISTINCT over the header columns collapses the one-row-per-line output of the join.
        ' Unlike the quote query, this SELECT has no strEstado field. nAño is again characters 2
        ' to 5 of the document number.
        Dim mySOrdenBuscar As String = "SELECT DISTINCT PedProveedores.strInfo, PedProveedores.numIdDomReco, PedProveedores.bolArchivado, PedProveedores.strNumPedido, " &
        "PedProveedores.strSuDocumento, PedProveedores.strSerie, PedProveedores.bolEnviado, PedProveedores.strNomSolicita, PedProveedores.numCdProvedor, PedProveedores.fecFecha, " &
        "PedProveedores.fecFechaSolicitud, PedProveedores.fecFechaEntrega, PedProveedores.numImpBruto, PedProveedores.numDtoTotal, PedProveedores.numPorDtoPP, " &
        "PedProveedores.numDescuentoPP, PedProveedores.numBIesp, PedProveedores.numTotalImporte, PedProveedores.numTotalIva, PedProveedores.numTotalRE, PedProveedores.numTotalPedido, " &
        "PedProveedores.strNomProve, PedProveedores.numPortes, PedProveedores.numCdFormaPago, PedProveedores.numCdRepresentante, PedProveedores.strObserva, " &
        "PedProveedores.memNotas, PedProveedores.Hora, PedProveedores.bolAlquiler, PedProveedores.strGrupoMat, PedProveedores.strIdOperario, " &
        "SUBSTRING(PedProveedores.strNumPedido, 2, 4) AS nAño " &
        "FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido"
        ' The archived clause is the first WHERE, and only when sFiltro is empty.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then
                sFiltroArchivado = " WHERE PedProveedores.bolArchivado = 0"
            End If
        End If
        ' With DISTINCT, an order is listed if any of its lines has numCantidad different from
        ' numServidas.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                mysOrden = " WHERE ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            Else
                mysOrden = " AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            End If
        End If
        Dim sFiltroUsuario As String = ""
        ' The per-user restriction follows the same WHERE/AND choice as in the quote loader.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            If sFiltro = "" And sFiltroArchivado = "" And mysOrden = "" Then
                sFiltroUsuario = " WHERE PedProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsuario = " AND PedProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If
        ' An unrecognised setting leaves no ORDER BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                mysOrden2 = " ORDER BY PedProveedores.fecFecha DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Inicio"
                mysOrden2 = " ORDER BY PedProveedores.fecFechaSolicitud DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Devolución"
                mysOrden2 = " ORDER BY PedProveedores.fecFechaEntrega DESC, PedProveedores.strNumPedido DESC "
            Case "Número Documento"
                mysOrden2 = " ORDER BY PedProveedores.strNumPedido DESC "
        End Select
        mySOrdenBuscar = mySOrdenBuscar & sFiltro & mysOrden & sFiltroArchivado & sFiltroUsuario & mysOrden2
        ' Reset so the next load starts without an archived clause.
        sFiltroArchivado = ""
        ' The grid is bound directly and a second copy goes into Datos, which is bound again after
        ' the lookups.
        If bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PedProveedores", mySOrdenBuscar)
            Datos.Tables.Add(objDesignerGridBand.LlenarTablaGrid("PedProveedores", mySOrdenBuscar))
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("PedProveedores", mySOrdenBuscar, cnOtraBD)
            Datos.Tables.Add(objDesignerGridBand.LlenarTablaGridOtraBD("PedProveedores", mySOrdenBuscar, cnOtraBD))
        End If

        mySOrdenBuscar = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(mySOrdenBuscar, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, bOtraBD, cnOtraBD)

        mySOrdenBuscar = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(mySOrdenBuscar, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, bOtraBD, cnOtraBD)
        ' Final binding to the DataSet table once the lookup editors are attached.
        GridControl.DataSource = Datos.Tables(0)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        ' The order query selects no strEstado, and the Estado column is hidden only for orders.
        BandedGridView1.Columns("strEstado").Visible = False
        ' An empty result hides both the grid and the search panel.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        ' The line-level archived filter is cleared after each load.
        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Loads supplier delivery notes (AlbProveedores joined to ConAlbProveedores), with the same
    ''' filter, ordering, lookup and visibility steps as the other two loaders.
    ''' </summary>
    Public Sub AlbaranC()

        ' Nothing unless chkPendientes is checked, and treated as empty by the comparisons and the
        ' concatenation.
        Dim mysOrden As String
        Dim Datos As New DataSet
        Dim objDiseñoGrid As New Funciones.DiseñoGrid
        Dim mysOrden2 As String = ""
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Albaranes"
        objDiseñoGrid.sDatosGridView = { _
        {"Nº Albarán", "strNumAlbaran", "110", "Texto"}, _
        {"Alquiler", "bolAlquiler", "80", "CheckBox"}, _
        {"Fecha", "fecFecha", "90", "Fecha"}, _
        {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
        {"F. Fin", "fecFechaEntrega", "80", "Fecha"}, _
        {"Estado", "strEstado", "80", "Memo"}, _
        {"Observaciones", "strObserva", "300", "Memo"}, _
        {"Información", "strInfo", "300", "Memo"}, _
        {"Nombre", "strNomProve", "150", "Texto"}, _
        {"Base Imponible", "numTotalImporte", "100", "Importe"}, _
        {"Total I.V.A.", "numTotalIva", "95", "Importe"}, _
        {"Importe Total", "numTotalAlbaran", "120", "Importe"}, _
        {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"}, _
        {"Notas", "memNotas", "300", "Memo"}, _
        {"Archivado", "bolArchivado", "90", "CheckBox"}, _
        {"Enviado E-mail", "bolEnviado", "100", "CheckBox"}, _
        {"Serie", "strSerie", "70", "Texto"}, _
        {"Año", "nAño", "70", "Texto"}, _
        {"Su Documento", "strSuDocumento", "120", "Texto"}, _
        {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
        {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"}, _
        {"Usuario", "strIdOperario", "150", "Texto"}, _
        {"Imp. Pendiente", "ImpPend", "100", "Importe"}, _
        {"Domicilio", "numIdDomReco", "120", "Entero"}}

        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Albaranes (Proveedores)", objDiseñoGrid.sDatosGridView, "Albaranes (Proveedores)", "AlbProveedores")
        ' Like the order query, it has no strEstado field, but the Estado column stays visible
        ' here. A delivery note with no lines in ConAlbProveedores is left out by the inner join.
        Dim mySOrdenBuscar As String = "SELECT DISTINCT AlbProveedores.strInfo, AlbProveedores.numIdDomReco, AlbProveedores.bolArchivado, AlbProveedores.strNumAlbaran, " &
        "AlbProveedores.strSuDocumento, AlbProveedores.strSerie, AlbProveedores.bolEnviado, AlbProveedores.strNomSolicita, AlbProveedores.numCdProvedor, AlbProveedores.fecFecha, " &
        "AlbProveedores.fecFechaSolicitud, AlbProveedores.fecFechaEntrega, AlbProveedores.numImpBruto, AlbProveedores.numDtoTotal, AlbProveedores.numPorDtoPP, " &
        "AlbProveedores.numDescuentoPP, AlbProveedores.numBIesp, AlbProveedores.numTotalImporte, AlbProveedores.numTotalIva, AlbProveedores.numTotalRE, AlbProveedores.numTotalAlbaran, " &
        "AlbProveedores.strNomProve, AlbProveedores.numPortes, AlbProveedores.numCdFormaPago, AlbProveedores.numCdRepresentante, AlbProveedores.strObserva, " &
        "AlbProveedores.memNotas, AlbProveedores.Hora, AlbProveedores.bolAlquiler, AlbProveedores.strGrupoMat, AlbProveedores.strIdOperario, " &
        "SUBSTRING(AlbProveedores.strNumAlbaran, 2, 4) AS nAño " &
        "FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran"
        ' When there is no outside filter, a checked chkArchivados gives the first WHERE, keeping
        ' bolArchivado = 0.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then
                sFiltroArchivado = " WHERE AlbProveedores.bolArchivado = 0"
            End If
        End If
        ' Line-level test: a delivery note is listed when any of its lines has numCantidad
        ' different from numServidas.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                mysOrden = " WHERE ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            Else
                mysOrden = " AND ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            End If
        End If
        Dim sFiltroUsuario As String = ""
        ' Restricts the list to the current user's documents, with the name's quotes doubled for
        ' the SQL literal.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            If sFiltro = "" And sFiltroArchivado = "" And mysOrden = "" Then
                sFiltroUsuario = " WHERE AlbProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsuario = " AND AlbProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If
        ' The chosen order always ends on strNumAlbaran descending, except when the setting
        ' matches none of the four cases.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                mysOrden2 = " ORDER BY AlbProveedores.fecFecha DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Inicio"
                mysOrden2 = " ORDER BY AlbProveedores.fecFechaSolicitud DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Devolución"
                mysOrden2 = " ORDER BY AlbProveedores.fecFechaEntrega DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Número Documento"
                mysOrden2 = " ORDER BY AlbProveedores.strNumAlbaran DESC "
        End Select
        ' Same append order as the other loaders.
        mySOrdenBuscar = mySOrdenBuscar & sFiltro & mysOrden & sFiltroArchivado & sFiltroUsuario & mysOrden2
        ' Cleared so the archived clause is built afresh on the next call.
        sFiltroArchivado = ""
        ' Same default-versus-cnOtraBD choice, with the query run once for direct binding and once
        ' for the DataSet.
        If bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("AlbProveedores", mySOrdenBuscar)
            Datos.Tables.Add(objDesignerGridBand.LlenarTablaGrid("AlbProveedores", mySOrdenBuscar))
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("AlbProveedores", mySOrdenBuscar, cnOtraBD)
            Datos.Tables.Add(objDesignerGridBand.LlenarTablaGridOtraBD("AlbProveedores", mySOrdenBuscar, cnOtraBD))
        End If

        mySOrdenBuscar = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Payment-method and address lookups come from the same database choice as the main query.
        objDesignerGridBand.LlenarSlueEnGrid(mySOrdenBuscar, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, bOtraBD, cnOtraBD)

        mySOrdenBuscar = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(mySOrdenBuscar, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, bOtraBD, cnOtraBD)
        ' Final binding to Datos.Tables(0).
        GridControl.DataSource = Datos.Tables(0)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        ' Grid and search panel are shown only when the delivery-note query returned rows.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        ' Clears the line-level archived filter state for the next load.
        sFiltroArchivadoDetalles = ""
    End Sub

End Class
