' Builds the search grids for customer quotes and customer orders on the document-search form.
' Each search method records the document kind in shared fields and defines the header columns. It
' then composes a SELECT from a base query plus the externally set sFiltro, an archived or
' unarchived clause, an optional pending-lines clause, an optional current-user clause and a
' configured ORDER BY, and binds the result to BandedGridView1. When linked documents are
' requested, it loads a line-level table, relates it to the header table in a DataSet and passes
' both on to build deeper levels. Both methods consume and then clear the shared sFiltroArchivado
' and sFiltroArchivadoDetalles fields.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Hosts the header view and the nested detail views; each search sets its DataSource to the
    ''' header table.
    ''' </summary>
    Public WithEvents GridControl As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Top-level view whose caption is rewritten by each search to describe the filters in force.
    ''' </summary>
    Public WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    ''' <summary>
    ''' Checked shows only archived documents and unchecked only unarchived ones, because both
    ''' branches always add a bolArchivado clause.
    ''' </summary>
    Public WithEvents chkArchivados As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Hidden together with the grid whenever a search returns no header rows.
    ''' </summary>
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    ''' <summary>
    ''' When checked, the searches also load line-level detail and the linked-document levels.
    ''' </summary>
    Public WithEvents chkVinculos As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' When checked, the searches keep only documents with at least one line whose quantity differs
    ''' from its served quantity.
    ''' </summary>
    Public WithEvents chkPendientes As DevExpress.XtraEditors.CheckEdit

#Region " DECLARACIONES "

#Region "MÓDULO"
#End Region

#Region "Objetos"
#End Region

#End Region

#Region " FUNCIONES LOCALES "


    ''' <summary>
    ''' Loads supplier-side names into IniCtlDoc. For each of the stages Pre, Ped, Alb and Fac it
    ''' sets a header table, its lines table and the line-id column, then the party name and code
    ''' fields, the price field and the due-dates table.
    ''' </summary>
    Private Sub CargarConfiVinculosProveedores()
        IniCtlDoc.sTablaPre = "PreProveedores"
        IniCtlDoc.sTablaConPre = "ConPreProveedores"
        IniCtlDoc.sIdLineaPre = "nIdConPreProve"

        IniCtlDoc.sTablaPed = "PedProveedores"
        IniCtlDoc.sTablaConPed = "ConPedProveedores"
        IniCtlDoc.sIdLineaPed = "nIdConPedProve"

        IniCtlDoc.sTablaAlb = "AlbProveedores"
        IniCtlDoc.sTablaConAlb = "ConAlbProveedores"
        IniCtlDoc.sIdLineaAlb = "nIdConAlbProve"

        IniCtlDoc.sTablaFac = "FacProveedores"
        IniCtlDoc.sTablaConFac = "ConFacProveedores"
        IniCtlDoc.sIdLineaFac = "nIdConFacProve"


        IniCtlDoc.sNombreCampoCliPro = "strNomProve"
        IniCtlDoc.sNombreCampoCdCliPro = "numCdProvedor"
        ' On this side the price field is numCoste, whereas the customer detail queries in this
        ' file read numPrecio.
        IniCtlDoc.sNombrePrecio = "numCoste"
        IniCtlDoc.sTablaVtos = "VtosProveedores"
    End Sub

    ''' <summary>
    ''' Runs the quote search from start to finish: column spec, composed SQL, header table,
    ''' optional detail and linked levels, then binding and visibility. It reads sFiltro and
    ''' sFiltroArchivadoDetalles as set elsewhere, and it writes the shared ssTipoComprasVentas and
    ''' sTipoDoc.
    ''' </summary>
    Public Sub PresupuestoV()
        '--------------------------------------------------------------------------------------
        'REALIZA LAS BUSQUEDAS DE LOS PRESUPUESTOS GRABADOS EN LA TABLA DE CABECERA DE PRESUPUESTOS DE VENTAS
        '--------------------------------------------------------------------------------------
        Dim DS As New DataSet
        Dim DGV As New Funciones.DiseñoGrid
        Dim sOrden As String = ""
        Dim sSql As String
        Dim sln As String
        Dim sqlln As String
        Dim sFiltroUsu As String

        '************************************************************************************
        'COLUMNAS DE LA CABECERA
        '************************************************************************************

        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Presupuestos"

        ' Each row holds the caption, the result field name, the width as text and an editor kind
        ' keyword. nAño is not a stored column; it comes from the SUBSTRING alias in the query
        ' below.
        DGV.sDatosGridView = New String(,) {{"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"},
                                            {"Fecha", "fecFecha", "90", "Fecha"},
                                            {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                            {"Estado", "strEstado", "80", "Memo"},
                                            {"Evento", "strObserva", "300", "Memo"},
                                            {"Cliente", "strNomCliente", "150", "Texto"},
                                            {"Base Imponible", "numTotalImporte", "100", "Importe"},
                                            {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                                            {"Importe Total", "numTotalPresupuesto", "120", "Importe"},
                                            {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
                                            {"Notas", "memNotas", "300", "Memo"},
                                            {"Información", "strInfo", "300", "Memo"},
                                            {"Archivado", "bolArchivado", "100", "CheckBox"},
                                            {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
                                            {"Contrato", "strEstadoContrato", "120", "Memo"},
                                            {"Serie", "strSerie", "70", "Texto"},
                                            {"Nº Factura", "strNumFactura", "110", "Texto"},
                                            {"Año", "nAño", "70", "Texto"},
                                            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                            {"Orden Avisos", "numOrdenAvisosAlq", "120", "Entero"},
                                            {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                                            {"Usuario", "strIdOperario", "150", "Texto"},
                                            {"Domicilio", "numIdDomEnvio", "120", "Entero"}}

        '************************************************************************************
        'FORMACION DE LAS SELECCIONES SQL
        '************************************************************************************

        'Columnas de la cabecera del presupuesto
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Mostrando Presupuestos (Clientes)", DGV.sDatosGridView, "Mostrando Presupuestos (Clientes)", "PreClientes")

        ' Lineas de la Cabecera(Banda1)
        sln = "SELECT DISTINCT PreClientes.strNumFactura, PreClientes.strEstadoContrato, PreClientes.strInfo, PreClientes.numIdDomEnvio, PreClientes.bolArchivado, PreClientes.bolSelAgrupar, PreClientes.strSuDocumento, PreClientes.strNumPresupuesto, " &
              "PreClientes.strSerie, PreClientes.bolEnviado, PreClientes.strNomSolicita, PreClientes.numCdCliente, PreClientes.fecFecha, PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, " &
              "PreClientes.numImpBruto, PreClientes.numDtoTotal, PreClientes.numPorDtoPP, PreClientes.numDescuentoPP, PreClientes.numBIesp, PreClientes.numTotalImporte, PreClientes.numTotalIva, " &
              "PreClientes.numTotalRE, PreClientes.numTotalPresupuesto, PreClientes.strNomCliente, PreClientes.numPortes, PreClientes.numCdFormaPago, PreClientes.numCdRepresentante, " &
              "PreClientes.strObserva, PreClientes.strEstado, PreClientes.memNotas, PreClientes.Hora, PreClientes.bolAlquiler, PreClientes.strGrupoMat, PreClientes.numOrdenAvisosAlq, PreClientes.strIdOperario" &
              ", SUBSTRING(PreClientes.strNumPresupuesto, 2, 4) AS nAño " &
              "FROM PreClientes INNER JOIN ConPreClientes ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto"
        ' The base query joins each header to its lines with an INNER JOIN, so a quote with no
        ' lines never appears. DISTINCT folds the one-row-per-line join back to one row per quote,
        ' since only header columns are selected. nAño takes characters 2 to 5 of the number, so
        ' "X1234-9" gives "1234". A non-empty sFiltro gets this clause appended with AND, so
        ' sFiltro must be empty or already start with its own WHERE.
        If chkArchivados.Checked Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE PreClientes.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND PreClientes.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Mostrando Presupuestos Archivados (Clientes)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE PreClientes.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND PreClientes.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Mostrando Presupuestos SIN Archivar (Clientes)"
        End If

        ' Each optional clause opens with WHERE only when every clause before it is empty, and
        ' with AND otherwise.
        If chkPendientes.Checked Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                ' Because of DISTINCT over the join, a quote stays when any one of its lines has
                ' numCantidad different from numServidas; a quote whose lines all match drops out.
                sqlln = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            Else
                sqlln = " AND ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            End If
            BandedGridView1.ViewCaption = "Mostrando Presupuestos Pendientes de Realizar Pedido (Clientes)"
            ' Overrides the pending caption when the archived filter is also on.
            If chkArchivados.Checked Then
                BandedGridView1.ViewCaption = "Mostrando Presupuestos Archivados Pendientes de Realizar Pedido (Clientes)"
            End If
        End If

        sFiltroUsu = ""
        ' Restricts the result to documents whose strIdOperario equals the current user. Single
        ' quotes are doubled so the name stays one SQL literal: a'b becomes 'a''b'.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            ' sqlln is still Nothing when chkPendientes is unchecked; VB compares Nothing as equal
            ' to "" and concatenates it as empty, so it adds nothing.
            If sFiltro = "" And sFiltroArchivado = "" And sqlln = "" Then
                sFiltroUsu = " WHERE PreClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsu = " AND PreClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If


        ' Each ordered case breaks ties on the document number, descending. Any other
        ' OrdenDocuRejilla value, including empty, leaves sOrden empty, so no ORDER BY is sent and
        ' rows come in whatever order the database returns.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento" : sOrden = " ORDER BY PreClientes.fecFecha DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Inicio" : sOrden = " ORDER BY PreClientes.fecFechaSolicitud DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Devolución" : sOrden = " ORDER BY PreClientes.fecFechaEntrega DESC, PreClientes.strNumPresupuesto DESC "
            Case "Número Documento" : sOrden = " ORDER BY PreClientes.strNumPresupuesto DESC "
            Case Else
        End Select

        ' Clause order is fixed by this concatenation. Example: sFiltro empty, archived unchecked,
        ' pending checked, user filter on, order "Número Documento" gives "… WHERE
        ' PreClientes.bolArchivado = 0 AND ConPreClientes.numCantidad<>… AND
        ' PreClientes.strIdOperario='u' ORDER BY PreClientes.strNumPresupuesto DESC".
        sSql = sln & sFiltro & sFiltroArchivado & sqlln & sFiltroUsu & sOrden

        ' Cleared once consumed so the shared field keeps no clause from this search; each search
        ' assigns it afresh before use.
        sFiltroArchivado = ""
        ' LlenarTablaGrid runs the composed query and returns the header table. Adding it to DS
        ' lets the detail relation below refer to it by name.
        Dim T As DataTable = objDesignerGridBand.LlenarTablaGrid("PreClientes", sSql)
        DS.Tables.Add(T)

        'Llenar combo forma de pago
        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Hands the FormasPago code and name query to LlenarSlueEnGrid for the numCdFormaPago
        ' column; the header rows carry only the code.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        'Llenar combo dom envio
        sSql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        ' Same for numIdDomEnvio, fed from DomEnvioClien.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        ' Detail and linked levels are built only on request; without them T is bound alone.
        If chkVinculos.Checked Then
            ' MovimientosGrid returns the line-level column spec keyed on strNumPresupuesto, with
            ' the customer code, name and numPrecio fields.
            DGV = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdCliente", "strNomCliente", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", DGV.sDatosGridView, "Articulos del Presupuesto", "ConPreClientes")
            sln = "SELECT PreClientes.strNomCliente, ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numDto, " &
                                  "ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.numImporte, ConPreClientes.numPrecio, ConPreClientes.nIdConPreCliente, PreClientes.fecFecha, " &
                                  "PreClientes.numCdCliente, ConPreClientes.numDiasAlq, ConPreClientes.numCoeficiente, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, " &
                                  "ConPreClientes.strGrupoRef, ConPreClientes.strSubGrupoRef " &
                                  "FROM ConPreClientes RIGHT OUTER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto "
            ' The RIGHT OUTER JOIN keeps every quote, so a quote without lines yields one row with
            ' null line fields. Only sFiltroArchivadoDetalles is appended, not sFiltro or the
            ' archived, pending or user clauses, so T2 can hold lines of quotes that are absent
            ' from T.
            sSql = sln & sFiltroArchivadoDetalles

            'Tamaño de la tabla desplegada en la grilla de la banda 1 de BandedGridView2
            BandedGridView2.DetailHeight = 500

            ' Loads the line table under the name ConPreClientes, which the relation below looks
            ' up through T2.TableName.
            Dim T2 As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPreClientes", sSql)

            'Llenar combo almacenes
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Hands the Almacenes code and name query to LlenarSlueEnGrid for the numCdAlmacen
            ' column of the detail view.
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Adds a footer sum of numImporte to each detail view, formatted by "{0:c2}" as
            ' currency with two decimals in the current culture.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                                     {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            ' After this add, relation Level2 joins header to lines on strNumPresupuesto with
            ' createConstraints False. No unique or foreign-key constraints are made, so T2 lines
            ' whose quote is not in T raise no constraint error.
            DS.Tables.Add(T2)

            'Relacionar tablas de cabecera y detalles
            DS.Relations.Add("Level2", DS.Tables(T.TableName).Columns("strNumPresupuesto"), DS.Tables(T2.TableName).Columns("strNumPresupuesto"), False)

            ' The IniCtlDoc configuration is loaded immediately before the deeper levels are
            ' built.
            CargarConfiVinculosClientes()

            ' Passes the detail table and the DataSet on with three more views, paired with
            ' relation names Level3, Level4 and Level5 for the next levels.
            PresupuestosVinculados(T2, DS, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")

            ' Appended after every other caption choice, so it extends whichever filter caption
            ' was chosen above.
            BandedGridView1.ViewCaption = BandedGridView1.ViewCaption & " (Documentos Vinculados Incluídos)"

        End If

        'Cargar datos en el Grid
        GridControl.DataSource = T

        ' The grid is now bound to T. Since T belongs to DS, the relations added above are
        ' reachable from it as its child relations.
        bPrimeraVez = True
        'Poder editar Archivado y Enviado

        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        ' These lookups by field name depend on bolArchivado, bolEnviado and numOrdenAvisosAlq
        ' staying in the column spec above.
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True

        ' Makes visible the caption built from the filters.
        BandedGridView1.OptionsView.ShowViewCaption = True

        ' Ocultar la barra si no hay nada
        If BandedGridView1.RowCount = 0 Then
            ' RowCount is read after binding, so an empty result hides both the grid and the
            ' search box until a later search finds rows.
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        ' Cleared so a detail filter applies to one search only.
        sFiltroArchivadoDetalles = ""

    End Sub

    ''' <summary>
    ''' Runs the same pipeline as PresupuestoV over PedClientes and ConPedClientes. It records the
    ''' kind "Pedidos", and its column spec adds strSuDocumento and ImpPend. The pending test runs
    ''' on order lines, and the linked levels come from PedidosVinculados.
    ''' </summary>
    Public Sub PedidoV()
        '--------------------------------------------------------------------------------------
        'REALIZA LAS BUSQUEDAS DE LOS PEDIDOS GRABADOS EN LA TABLA DE CABECERA DE PEDIDOS DE VENTAS (CLIENTES)
        '--------------------------------------------------------------------------------------
        Dim DS As New DataSet
        Dim DGV As New Funciones.DiseñoGrid
        Dim sOrden As String = ""
        Dim s As String
        Dim sln As String
        Dim sqlln As String
        Dim sFiltroUsu As String

        '************************************************************************************
        'COLUMNAS DE LA CABECERA
        '************************************************************************************

        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Pedidos"

        ' Same row layout as the quote spec: caption, field name, width as text, editor kind.
        DGV.sDatosGridView = New String(,) {{"Nº Pedido", "strNumPedido", "110", "Texto"},
                                            {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                                            {"Fecha", "fecFecha", "90", "Fecha"},
                                            {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                            {"Evento", "strObserva", "300", "Memo"},
                                            {"Información", "strInfo", "300", "Memo"},
                                            {"Cliente", "strNomCliente", "150", "Texto"},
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
                                            {"Orden Avisos", "numOrdenAvisosAlq", "120", "Entero"},
                                            {"Usuario", "strIdOperario", "150", "Texto"},
                                            {"Imp. Pendiente", "ImpPend", "100", "Importe"},
                                            {"Domicilio", "numIdDomEnvio", "120", "Entero"}}
        '************************************************************************************
        'FORMACION DE LAS SELECCIONES SQL
        '************************************************************************************

        'Columnas de la cabecera del pedido
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Mostrando Pedidos (Clientes)", DGV.sDatosGridView, "Mostrando Pedidos (Clientes)", "PedClientes")

        ' Lineas de la Cabecera(Banda1)
        sln = "SELECT DISTINCT PedClientes.strInfo, PedClientes.numIdDomEnvio, PedClientes.bolArchivado, PedClientes.strSuDocumento, PedClientes.strNumPedido, PedClientes.strSerie, PedClientes.bolEnviado, " &
              "PedClientes.strNomSolicita, PedClientes.numCdCliente, PedClientes.fecFecha, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, PedClientes.numImpBruto, " &
              "PedClientes.numDtoTotal, PedClientes.numPorDtoPP, PedClientes.numDescuentoPP, PedClientes.numBIesp, PedClientes.numTotalImporte, PedClientes.numTotalIva, PedClientes.numTotalRE, " &
              "PedClientes.numTotalPedido, PedClientes.strNomCliente, PedClientes.numPortes, PedClientes.numCdFormaPago, PedClientes.numCdRepresentante, " &
              "PedClientes.strObserva, PedClientes.memNotas, PedClientes.Hora, PedClientes.bolAlquiler, PedClientes.strGrupoMat, PedClientes.numOrdenAvisosAlq, PedClientes.strIdOperario" &
              ", SUBSTRING(PedClientes.strNumPedido, 2, 4) AS nAño " &
              "FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido"
        ' As for quotes, the INNER JOIN with DISTINCT gives one row per order that has lines, and
        ' nAño is characters 2 to 5 of strNumPedido. A non-empty sFiltro must already start with
        ' its own WHERE.
        If chkArchivados.Checked Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE PedClientes.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND PedClientes.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Mostrando Pedidos Archivados (Clientes)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE PedClientes.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND PedClientes.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Mostrando Pedidos SIN Archivar (Clientes)"
        End If

        If chkPendientes.Checked Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sqlln = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            Else
                sqlln = " AND ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            End If
            BandedGridView1.ViewCaption = "Mostrando Presupuestos Pendientes de Realizar Pedido (Clientes)"
            If chkArchivados.Checked Then
                BandedGridView1.ViewCaption = "Mostrando Presupuestos Archivados Pendientes de Realizar Pedido (Clientes)"
            End If

        End If

        ' Keeps orders with at least one line whose numCantidad differs from numServidas, and sets
        ' the caption to match; with archived also checked the caption says so.
        If chkPendientes.Checked Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sqlln = " WHERE ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            Else
                sqlln = " AND ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            End If
            BandedGridView1.ViewCaption = "Mostrando Pedidos Pendientes de Realizar Albarán (Clientes)"
            If chkArchivados.Checked Then
                BandedGridView1.ViewCaption = "Mostrando Pedidos Archivados Pendientes de Realizar Albarán (Clientes)"
            End If

        End If

        sFiltroUsu = ""
        ' The current-user restriction mirrors the quote search, doubling single quotes inside the
        ' literal.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            If sFiltro = "" And sFiltroArchivado = "" And sqlln = "" Then
                sFiltroUsu = " WHERE PedClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltroUsu = " AND PedClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If


        ' Each ordered case breaks ties on strNumPedido, descending; an unmatched OrdenDocuRejilla
        ' sends no ORDER BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento" : sOrden = " ORDER BY PedClientes.fecFecha DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Inicio" : sOrden = " ORDER BY PedClientes.fecFechaSolicitud DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Devolución" : sOrden = " ORDER BY PedClientes.fecFechaEntrega DESC, PedClientes.strNumPedido DESC "
            Case "Número Documento" : sOrden = " ORDER BY PedClientes.strNumPedido DESC "
            Case Else
        End Select

        ' Clauses join in the order filter, archived, pending, user, then ordering; each one after
        ' the first non-empty clause opens with AND.
        s = sln & sFiltro & sFiltroArchivado & sqlln & sFiltroUsu & sOrden

        ' Cleared once consumed, as in the quote search.
        sFiltroArchivado = ""
        ' The header table is loaded and placed in DS so the detail relation can refer to it.
        Dim T As DataTable = objDesignerGridBand.LlenarTablaGrid("PedClientes", s)
        DS.Tables.Add(T)

        'Llenar combo forma de pago
        s = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Hands the FormasPago query to LlenarSlueEnGrid for numCdFormaPago, then the
        ' DomEnvioClien query for numIdDomEnvio.
        objDesignerGridBand.LlenarSlueEnGrid(s, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        'Llenar combo dom envio
        s = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(s, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)


        ' Detail and linked levels are loaded only when chkVinculos is checked.
        If chkVinculos.Checked Then
            ' MovimientosGrid builds the line-level spec keyed on strNumPedido with the customer
            ' code, name and numPrecio.
            DGV = MovimientosGrid("Pedido", "strNumPedido", "numCdCliente", "strNomCliente", "numPrecio")

            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", DGV.sDatosGridView, "Articulos del Pedido", "ConPedClientes")
            s = "SELECT PedClientes.strNomCliente, ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, " &
                "ConPedClientes.numDto, ConPedClientes.numCantidad, ConPedClientes.numServidas, ConPedClientes.numImporte, ConPedClientes.numPrecio, ConPedClientes.nIdConPedCliente, ConPedClientes.nIdConPreCliente, " &
                "PedClientes.fecFecha, PedClientes.numCdCliente, ConPedClientes.numDiasAlq, ConPedClientes.numCoeficiente, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, " &
                "ConPedClientes.strGrupoRef, ConPedClientes.strSubGrupoRef " &
                "FROM ConPedClientes RIGHT OUTER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido "
            ' The RIGHT OUTER JOIN keeps every order, giving one null-filled row where an order
            ' has no lines. Only sFiltroArchivadoDetalles narrows it, so lines of orders outside T
            ' may load; the query also selects nIdConPreCliente.
            s = s & sFiltroArchivadoDetalles

            'Tamaño de la tabla desplegada en la grilla de la banda 1 de BandedGridView2
            BandedGridView2.DetailHeight = 500

            ' Loads the line table under the name ConPedClientes for the relation lookup below.
            Dim T2 As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPedClientes", s)

            'Llenar combo almacenes
            s = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Hands the Almacenes query to LlenarSlueEnGrid for numCdAlmacen, then adds the
            ' currency footer sum on numImporte.
            objDesignerGridBand.LlenarSlueEnGrid(s, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            ' After this add, Level2 relates the tables on strNumPedido without constraints, so
            ' order lines whose order is missing from T cause no error.
            DS.Tables.Add(T2)

            'Relacionar tablas de cabecera y detalles
            DS.Relations.Add("Level2", DS.Tables(T.TableName).Columns("strNumPedido"), DS.Tables(T2.TableName).Columns("strNumPedido"), False)

            ' The IniCtlDoc configuration is loaded right before the linked order levels are
            ' built.
            CargarConfiVinculosClientes()


            ' The views and relation names are paired in the order given: BandedGridView6 with
            ' Level6, then BandedGridView3 with Level3, then BandedGridView4 with Level4.
            PedidosVinculados(T2, DS, BandedGridView6, "Level6", BandedGridView3, "Level3", BandedGridView4, "Level4")

            ' Added last, so it extends whichever filter caption was chosen above.
            BandedGridView1.ViewCaption = BandedGridView1.ViewCaption & " (Documentos Vinculados Incluídos)"
        End If

        'Cargar datos en el Grid
        GridControl.DataSource = T

        'Poder editar Archivado y Enviado

        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        ' The editable columns are found by field name, so these names must stay in the column
        ' spec.
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True

        ' Makes visible the caption built from the filters.
        BandedGridView1.OptionsView.ShowViewCaption = True

        ' Ocultar la barra si no hay nada
        If BandedGridView1.RowCount = 0 Then
            ' An empty header result hides both the grid and the search box.
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        ' Cleared so the detail filter does not carry into the next search.
        sFiltroArchivadoDetalles = ""

    End Sub

#End Region

End Class
