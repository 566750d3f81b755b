' Loads customer sales document headers into the form's banded grid: orders from PedClientes,
' delivery notes from AlbClientes and invoices from FacClientes. Each of the three routines takes
' the same path. It records the document kind in ssTipoComprasVentas and sTipoDoc, lays out the
' grid columns, and builds a SELECT from the form-level sFiltro plus clauses for archived,
' pending, per-user and sort order. It then runs that query on the main database or on cnOtraBD,
' as bOtraBD decides, attaches lookups for payment method and delivery address, and shows or hides
' the grid by row count. The form fields sFiltroArchivado and sFiltroArchivadoDetalles are emptied
' during every load, so their clauses do not carry into the next one.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class frmImportarLineas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the grid with order headers. The inner join to ConPedClientes drops orders that have
    ''' no lines, and DISTINCT folds the one-row-per-line join result back to one row per order,
    ''' because only header columns are selected.
    ''' </summary>
    Public Sub PedidoV()
        Dim ssOderBy As String = ""
        Dim ssPedidosPdtes As String
        Dim dsLineas As New DataSet
        Dim dgvLineas As New Funciones.DiseñoGrid

        'COMPROBACION DE filtro TODOS LOS Pedidos QUE ESTÁN COMPLETOS Y ARCHIVADDOS
        Dim strFiltroGrupo As String

        'INSTRUCION A EJECUTAR
        Dim sSQL As String

        ' Marks the grid as holding sales orders; AlbaranV and FacturaV set the same pair of
        ' fields to their own document kinds.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Pedidos"

        'CARGO el DISEÑO DEL BANDES GRID VIEW DE FAC PROV
        dgvLineas.sDatosGridView =
            New String(,) {{"Nº Pedido", "strNumPedido", "110", "Texto"},
                        {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                        {"Fecha", "fecFecha", "90", "Fecha"},
                        {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                        {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                        {"Estado", "strEstado", "80", "Memo"},
                        {"Observaciones", "strObserva", "300", "Memo"},
                        {"Información", "strInfo", "300", "Memo"},
                        {"Nombre", "strNomCliente", "150", "Texto"},
                        {"Base Imponible", "numTotalImporte", "100", "Importe"},
                        {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                        {"Importe Total", "numTotalPedido", "120", "Importe"},
                        {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
                        {"Notas", "memNotas", "300", "Memo"},
                        {"Archivado", "bolArchivado", "90", "CheckBox"},
                        {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
                        {"Serie", "strSerie", "70", "Texto"},
                        {"Año", "nAño", "70", "Texto"},
                        {"Su Documento", "strSuDocumento", "120", "Texto"},
                        {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                        {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"},
                        {"Usuario", "strIdOperario", "150", "Texto"},
                        {"Imp. Pendiente", "ImpPend", "100", "Importe"},
                        {"Domicilio", "numIdDomEnvio", "120", "Entero"}}
        ' Passes the layout array above to build the grid columns. Each row holds a caption, the
        ' bound field name, a width and an editor kind such as Texto, Fecha or Importe, and the
        ' field name has to match a column the query returns for values to appear.
        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, BandedGridView1, "Pedidos (Clientes)", dgvLineas.sDatosGridView, "Pedidos (Clientes)", "PedClientes")

        'CONFIGURACION DE LA SELECT
        sSQL = "SELECT DISTINCT PedClientes.strInfo, PedClientes.numIdDomEnvio, PedClientes.bolArchivado, PedClientes.strSuDocumento, PedClientes.strNumPedido, PedClientes.strSerie, " _
              & "PedClientes.bolEnviado, PedClientes.strNomSolicita, PedClientes.numCdCliente, PedClientes.fecFecha, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, " _
              & "PedClientes.numImpBruto, PedClientes.numDtoTotal, PedClientes.numPorDtoPP, PedClientes.numDescuentoPP, PedClientes.numBIesp, PedClientes.numTotalImporte, " _
              & "PedClientes.numTotalIva, PedClientes.numTotalRE, PedClientes.numTotalPedido, PedClientes.strNomCliente, PedClientes.numPortes, PedClientes.numCdFormaPago, " _
              & "PedClientes.numCdRepresentante, PedClientes.strObserva, PedClientes.memNotas, PedClientes.Hora, PedClientes.bolAlquiler, PedClientes.strGrupoMat, " _
              & "PedClientes.numOrdenAvisosAlq, PedClientes.strIdOperario, SUBSTRING(PedClientes.strNumPedido, 2, 4) AS nAño " _
              & "FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido"

        ' The clauses that follow must produce exactly one WHERE. A non-empty sFiltro is treated
        ' as already holding it, so each later clause checks whether anything before it is
        ' non-empty and starts with AND if so. The archived clause is only added when sFiltro is
        ' empty, so with an external filter the Archivados box has no effect.
        If sFiltro = "" Then
            'if solo sin archivados
            If chkArchivados.Checked = True Then
                sFiltroArchivado = " WHERE PedClientes.bolArchivado = 0"
            End If
        End If


        ' When Pendientes is unchecked, strFiltroGrupo stays Nothing. VB compares Nothing equal to
        ' "" and concatenates it as empty text, so the per-user check and the final join still
        ' behave. When checked, a header is kept if any line has numCantidad different from
        ' numServidas: 10 ordered and 4 served qualifies, 10 and 10 does not.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                strFiltroGrupo = " WHERE ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            Else
                strFiltroGrupo = " AND ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            End If
        End If


        ssPedidosPdtes = ""
        ' ssPedidosPdtes is reset first so the result never depends on a previous value. In the
        ' clause below, doubling single quotes keeps the user name inside the SQL literal, so ab'c
        ' is sent as 'ab''c'.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            'si solo pedidos del usaurio en la consulta
            If sFiltro = "" And sFiltroArchivado = "" And strFiltroGrupo = "" Then
                ssPedidosPdtes = " WHERE PedClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                ssPedidosPdtes = " AND PedClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' There is no Case Else, so an unrecognised or empty setting leaves ssOderBy empty and the
        ' query has no ORDER BY. Every date ordering breaks ties by document number, newest first.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                ssOderBy = " ORDER BY PedClientes.fecFecha DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Inicio"
                ssOderBy = " ORDER BY PedClientes.fecFechaSolicitud DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Devolución"
                ssOderBy = " ORDER BY PedClientes.fecFechaEntrega DESC, PedClientes.strNumPedido DESC "
            Case "Número Documento"
                ssOderBy = " ORDER BY PedClientes.strNumPedido DESC "
        End Select

        'STRNG DE FILTRO A APLICAR A LA CONSULTA
        sSQL = sSQL & sFiltro & sFiltroArchivado & strFiltroGrupo & ssPedidosPdtes & ssOderBy
        ' Worked case with sFiltro empty, both boxes checked and per-user on: the tail becomes "
        ' WHERE PedClientes.bolArchivado = 0 AND
        ' ConPedClientes.numCantidad<>ConPedClientes.numServidas AND
        ' PedClientes.strIdOperario='...'", followed by the ORDER BY. sFiltroArchivado is a form
        ' field, so it is emptied here once used.
        sFiltroArchivado = ""


        'SELECCION SOLO PEDIDOS DEL USURIO

        If Not bOtraBD Then
            ' The same query runs here and again below into dsLineas. bOtraBD picks the source:
            ' LlenarTablaGrid for the main database, or LlenarTablaGridOtraBD with the connection
            ' in cnOtraBD.
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PedClientes", sSQL)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("PedClientes", sSQL, Me.cnOtraBD)
        End If

        'Añadido 05/02/2016 para que se carge correctamente los Dataset de los botones de Imprimir y Enviar E-mail
        If Not bOtraBD Then
            dsLineas.Tables.Add(objDesignerGridBand.LlenarTablaGrid("PedClientes", sSQL))
        Else
            dsLineas.Tables.Add(objDesignerGridBand.LlenarTablaGridOtraBD("PedClientes", sSQL, Me.cnOtraBD))
        End If

        'CARGO LA FORMA DE PAGO EN EL GRID
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Attaches a lookup on numCdFormaPago built from FormasPago code and name. bOtraBD and
        ' cnOtraBD are passed through so the lookup reads from the same database as the main
        ' query.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, Me.bOtraBD, Me.cnOtraBD)

        'CARGO EL DOMICILIO DE ENVIO EN EL GRID
        sSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        ' Same lookup pattern for the delivery address column, read from DomEnvioClien.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, Me.bOtraBD, Me.cnOtraBD)

        'CARGO la tabla propia en la grid 
        GridControl.DataSource = dsLineas.Tables(0)

        'PERMITIR ESCRIBIR EN LA COLUMNA archivado
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True

        ' Besides the archived flag, the e-mailed flag and the rental notice order are opened for
        ' editing in the order view.
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True

        ' Estado is part of the order layout but is kept out of view.
        BandedGridView1.Columns("strEstado").Visible = False

        'COMPRUEBO que hay lineas en el grid
        If BandedGridView1.RowCount = 0 Then
            ' The grid and scBuscar are hidden together when there are no rows and shown together
            ' otherwise, so a load that returns rows after an empty one makes both visible again.
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' Reset at the end of every load in this file, as sFiltroArchivado is reset after the
        ' query is built.
        sFiltroArchivadoDetalles = ""

    End Sub

    ''' <summary>
    ''' Same flow as PedidoV for delivery-note headers in AlbClientes joined to their lines in
    ''' ConAlbClientes. The query here also returns bolSelAgrupar.
    ''' </summary>
    Public Sub AlbaranV()
        Dim ssOderBy As String = ""
        Dim ssAlbaranesPdtes As String
        Dim dsLineas As New DataSet
        Dim dgvLineas As New Funciones.DiseñoGrid

        'COMPROBACION DE filtro TODOS LOS Albaranes QUE ESTÁN COMPLETOS Y ARCHIVADDOS
        Dim strFiltroGrupo As String

        'INSTRUCION A EJECUTAR
        Dim sSQL As String

        ' Marks the grid as holding sales delivery notes, which other methods of this form can
        ' tell apart from orders and invoices.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Albaranes"


        'CARGO EL DISEÑO DEL BANDES GRID VIEW DE Albaranes
        dgvLineas.sDatosGridView =
            New String(,) {{"Nº Albarán", "strNumAlbaran", "110", "Texto"},
                        {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                        {"Fecha", "fecFecha", "90", "Fecha"},
                        {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                        {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                        {"Estado", "strEstado", "80", "Memo"},
                        {"Observaciones", "strObserva", "300", "Memo"},
                        {"Información", "strInfo", "300", "Memo"},
                        {"Nombre", "strNomCliente", "150", "Texto"},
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
                        {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"},
                        {"Usuario", "strIdOperario", "150", "Texto"},
                        {"Imp. Pendiente", "ImpPend", "100", "Importe"},
                        {"Domicilio", "numIdDomEnvio", "120", "Entero"}}
        ' The layout matches the order layout except for the number field and numTotalAlbaran in
        ' place of numTotalPedido.
        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, BandedGridView1, "Albaranes (Clientes)", dgvLineas.sDatosGridView, "Albaranes (Clientes)", "AlbClientes")

        'CONFIGURACION DE LA SELECT
        sSQL = "SELECT DISTINCT AlbClientes.strInfo, AlbClientes.numIdDomEnvio, AlbClientes.bolArchivado, AlbClientes.bolSelAgrupar, AlbClientes.strSuDocumento, AlbClientes.strNumAlbaran, AlbClientes.strSerie, " _
              & "AlbClientes.bolEnviado, AlbClientes.strNomSolicita, AlbClientes.numCdCliente, AlbClientes.fecFecha, AlbClientes.fecFechaSolicitud, AlbClientes.fecFechaEntrega, " _
              & "AlbClientes.numImpBruto, AlbClientes.numDtoTotal, AlbClientes.numPorDtoPP, AlbClientes.numDescuentoPP, " _
              & "AlbClientes.numBIesp, AlbClientes.numTotalImporte, AlbClientes.numTotalIva, AlbClientes.numTotalRE, AlbClientes.numTotalAlbaran, AlbClientes.strNomCliente, AlbClientes.numPortes, " _
              & "AlbClientes.numCdFormaPago, AlbClientes.numCdRepresentante, AlbClientes.strObserva, AlbClientes.memNotas, AlbClientes.Hora, " _
              & "AlbClientes.bolAlquiler, AlbClientes.strGrupoMat, AlbClientes.numOrdenAvisosAlq, AlbClientes.strIdOperario, SUBSTRING(AlbClientes.strNumAlbaran, 2, 4) AS nAño " _
              & "FROM AlbClientes INNER JOIN ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran"

        ' nAño in the select is four characters taken from position 2 of the document number, so
        ' ABCDEF gives BCDE. The WHERE/AND chain follows the same rule as in PedidoV: the archived
        ' clause is skipped whenever sFiltro is set.
        If sFiltro = "" Then
            'if solo sin archivados
            If chkArchivados.Checked = True Then
                sFiltroArchivado = " WHERE AlbClientes.bolArchivado = 0"
            End If
        End If

        ' The join already repeats each header once per line, and DISTINCT keeps a note with
        ' several pending lines from showing up more than once.
        If chkPendientes.Checked = True Then
            'si sin filtro y sin archivados
            If sFiltro = "" And sFiltroArchivado = "" Then
                strFiltroGrupo = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            Else
                strFiltroGrupo = " AND ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            End If
        End If


        ssAlbaranesPdtes = ""
        ' The user name has its single quotes doubled so it stays a single SQL literal. It uses
        ' WHERE only when no filter, archived clause or pending clause came before it.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            'si solo Albaranes del usaurio en la consulta
            If sFiltro = "" And sFiltroArchivado = "" And strFiltroGrupo = "" Then
                ssAlbaranesPdtes = " WHERE AlbClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                ssAlbaranesPdtes = " AND AlbClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' An unmatched OrdenDocuRejilla value leaves the list without an ORDER BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                ssOderBy = " ORDER BY AlbClientes.fecFecha DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Inicio"
                ssOderBy = " ORDER BY AlbClientes.fecFechaSolicitud DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Devolución"
                ssOderBy = " ORDER BY AlbClientes.fecFechaEntrega DESC, AlbClientes.strNumAlbaran DESC "
            Case "Número Documento"
                ssOderBy = " ORDER BY AlbClientes.strNumAlbaran DESC "
        End Select

        'STRNG DE FILTRO A APLICAR A LA CONSULTA
        sSQL = sSQL & sFiltro & sFiltroArchivado & strFiltroGrupo & ssAlbaranesPdtes & ssOderBy
        ' Emptied once used, so a later call without the Archivados box does not inherit this
        ' clause.
        sFiltroArchivado = ""


        'SELECCION SOLO Albaranes DEL USURIO

        If Not bOtraBD Then
            ' bOtraBD chooses between the main database and cnOtraBD for both runs of the query.
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("AlbClientes", sSQL)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("AlbClientes", sSQL, Me.cnOtraBD)
        End If

        'Añadido 05/02/2016 para que se carge correctamente los Dataset de los botones de Imprimir y Enviar E-mail
        If Not bOtraBD Then
            dsLineas.Tables.Add(objDesignerGridBand.LlenarTablaGrid("AlbClientes", sSQL))
        Else
            dsLineas.Tables.Add(objDesignerGridBand.LlenarTablaGridOtraBD("AlbClientes", sSQL, Me.cnOtraBD))
        End If

        'CARGO LA FORMA DE PAGO EN EL GRID
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' The payment-method lookup reads from the same database as the document query.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, Me.bOtraBD, Me.cnOtraBD)

        'CARGO EL DOMICILIO DE ENVIO EN EL GRID
        sSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        ' The delivery-address lookup reads from DomEnvioClien on the same database.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, Me.bOtraBD, Me.cnOtraBD)


        'CARGO la tablia propia en la grid 
        GridControl.DataSource = dsLineas.Tables(0)


        'PERMITIR ESCRIBIR EN LA COLUMNA archivado
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True

        ' Unlike the order view, numOrdenAvisosAlq is not opened for editing here and Estado is
        ' not hidden.
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        'COMPRUEBO que hay lineas en el grid
        If BandedGridView1.RowCount = 0 Then
            ' An empty result hides both the grid and scBuscar.
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' Cleared at the end of the load, as in the other two routines.
        sFiltroArchivadoDetalles = ""

    End Sub

    ''' <summary>
    ''' Loads invoice headers together with the amount still pending collection. The LEFT OUTER JOIN
    ''' to VtosClientes keeps invoices with no due entries. SUM of numPendienteVto, with every other
    ''' selected column in GROUP BY, yields one row per invoice: due entries pending 100 and 50 give
    ''' ImpPend 150, and with no entries ImpPend is NULL.
    ''' </summary>
    Public Sub FacturaV()
        Dim dsLineas As New DataSet
        Dim dgvLineas As New Funciones.DiseñoGrid

        Dim ssOderBy As String = ""
        ' This clause must list every non-aggregated column of the select, or SQL Server rejects
        ' the query. Adding a column to the select therefore means adding it here too. nAño needs
        ' no entry because it is an expression over the grouped strNumFactura.
        Dim sFiltroGroupBy As String = ""

        'COMPROBACION DE filtro DE SOLO Facturas DEL USUARIO
        Dim ssFacturasPdtes As String

        Dim sSQL As String

        ' Marks the grid as holding sales invoices.
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Ventas"


        ' The invoice layout adds the retention percentage and amount, and places the pending
        ' collection amount second.
        dgvLineas.sDatosGridView =
            New String(,) {{"Nº Factura", "strNumFactura", "110", "Texto"},
                        {"Imp. Cobro Pendiente", "ImpPend", "100", "Importe"},
                        {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                        {"Fecha", "fecFecha", "90", "Fecha"},
                        {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                        {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                        {"Observaciones", "strObserva", "300", "Memo"},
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
                        {"Usuario", "strIdOperario", "150", "Texto"}}
        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, BandedGridView1, "Facturas (Clientes)", dgvLineas.sDatosGridView, "Facturas (Clientes)", "FacClientes")

        'CONFIGURACION DE LA SELECT
        sSQL = "SELECT DISTINCT FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, FacClientes.strSuDocumento, FacClientes.strSerie, " _
             & "FacClientes.bolEnviado, FacClientes.strNomSolicita, FacClientes.numCdCliente, FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, " _
             & "FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, " _
             & "FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, " _
             & "FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, " _
             & "FacClientes.bolAlquiler, FacClientes.strGrupoMat, FacClientes.strIdOperario, SUBSTRING(FacClientes.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosClientes.numPendienteVto) AS ImpPend " _
             & "FROM FacClientes LEFT OUTER JOIN VtosClientes ON FacClientes.strNumFactura = VtosClientes.strNumFactura"

        sFiltroGroupBy = " GROUP BY FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, FacClientes.strSuDocumento, FacClientes.strSerie, " _
        & "FacClientes.bolEnviado, FacClientes.strNomSolicita, FacClientes.numCdCliente, FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, " _
        & "FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, " _
        & "FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, " _
        & "FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, " _
        & "FacClientes.bolAlquiler, FacClientes.strGrupoMat, FacClientes.strIdOperario"

        ' Invoices get only the archived clause and the per-user restriction; there is no
        ' pending-lines clause. The archived clause is again skipped whenever sFiltro is set.
        If sFiltro = "" Then
            'if solo sin archivados
            If chkArchivados.Checked = True Then
                sFiltroArchivado = " WHERE FacClientes.bolArchivado = 0"
            End If
        End If


        ' The sort clause is computed before the per-user clause here, but only the concatenation
        ' order below decides where it lands in the SQL.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                ssOderBy = " ORDER BY FacClientes.fecFecha DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Inicio"
                ssOderBy = " ORDER BY FacClientes.fecFechaSolicitud DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Devolución"
                ssOderBy = " ORDER BY FacClientes.fecFechaEntrega DESC, FacClientes.strNumFactura DESC "
            Case "Número Documento"
                ssOderBy = " ORDER BY FacClientes.strNumFactura DESC "
        End Select


        ' The per-user check looks only at sFiltro and sFiltroArchivado, since invoices have no
        ' pending clause.
        ssFacturasPdtes = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                ' Doubling single quotes keeps the name inside the literal, so ab'c is sent as
                ' 'ab''c'.
                ssFacturasPdtes = " WHERE FacClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                ssFacturasPdtes = " AND FacClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If

        End If

        'STRNG DE FILTRO A APLICAR A LA CONSULTA
        sSQL = sSQL & sFiltro & sFiltroArchivado & ssFacturasPdtes & sFiltroGroupBy & ssOderBy
        ' GROUP BY must follow every WHERE/AND clause and precede ORDER BY, which is why
        ' sFiltroGroupBy sits between them in the concatenation. It also means sFiltro has to be
        ' plain row-filter syntax, since it lands before the grouping. sFiltroArchivado is then
        ' emptied once used.
        sFiltroArchivado = ""

        'SELECCION SOLO Facturas DEL USURIO
        If Not bOtraBD Then
            ' As in the other routines, the query runs twice, here and into dsLineas below,
            ' against the database bOtraBD selects.
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("FacClientes", sSQL)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("FacClientes", sSQL, Me.cnOtraBD)
        End If

        'Añadido 05/02/2016 para que se carge correctamente los Dataset de los botones de Imprimir y Enviar E-mail
        If Not bOtraBD Then
            dsLineas.Tables.Add(objDesignerGridBand.LlenarTablaGrid("FacClientes", sSQL))
        Else
            dsLineas.Tables.Add(objDesignerGridBand.LlenarTablaGridOtraBD("FacClientes", sSQL, Me.cnOtraBD))
        End If

        'CARGO LA FORMA DE PAGO EN EL GRID
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' The payment-method lookup for invoices, from FormasPago on the same database as the
        ' query.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, Me.bOtraBD, Me.cnOtraBD)

        'CARGO EL DOMICILIO DE ENVIO EN EL GRID
        sSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        ' The delivery-address lookup for invoices, from DomEnvioClien.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, Me.bOtraBD, Me.cnOtraBD)

        'CARGO la tablia propia en la grid 
        GridControl.DataSource = dsLineas.Tables(0)

        'PERMITIR ESCRIBIR EN LA COLUMNA archivado
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True

        'PERMITIR ESCRIBIR EN LA COLUMNA enviado
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        'PERMITIR ESCRIBIR EN LA COLUMNA informacion
        BandedGridView1.Columns("strInfo").OptionsColumn.AllowEdit = True


        'COMPRUEBO que hay lineas en el grid
        If BandedGridView1.RowCount = 0 Then
            ' No rows hides the grid and scBuscar. Any rows shows both again.
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' Reset at the end of the load, matching PedidoV and AlbaranV.
        sFiltroArchivadoDetalles = ""

    End Sub

End Class
