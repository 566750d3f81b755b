' Fills the events grid of the CRM form with one master table of CRM events and, optionally, eight
' detail tables of document lines linked to each event. The master query is built from the user
' scope, the archived checkbox and a caller-supplied SQL fragment. Each table comes back from
' objDesignerGridBand.CrearColumnasGrid, which receives the query and a column-layout array. All
' tables are collected in one DataSet, related to the events by numID = numIdEvento, and the event
' table is bound to grdGrupos last. Form-level flags control one-time work: bPrimeraVez gates the
' master lookups and the saved layout, bPrimeraVezDocu does the same for the detail views, and
' bUsaCkeckList is re-read on every fill to show or hide the progress column.
#Region "Imports"
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.Data
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing

#End Region

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"


#End Region




    ''' <summary>
    ''' Rebuilds grdGrupos on every call. strFiltro is joined verbatim after the archived condition
    ''' and before ORDER BY, so it must be empty or a fragment that continues the WHERE. For
    ''' example, " AND CRM_Eventos.IdEtapa=3" gives "... bolArchivado=0  AND CRM_Eventos.IdEtapa=3
    ''' ORDER BY CRM_Eventos.fFechaEvento". The default "" lists every event the user scope and
    ''' archive state allow.
    ''' </summary>
    Private Sub LlenaGridGrupos(Optional ByVal strFiltro As String = "")

        ' A new DataSet is made per call. Every DataTable produced below is added to it, and the
        ' relations that link documents to events live in it.
        Dim tblGrupos As New DataSet
        ' A single holder whose sDatosGridView array is overwritten before each CrearColumnasGrid
        ' call, so the array has to be set right before the call that uses it. Each row is
        ' caption, field name, width and a type keyword such as Texto, Entero, CheckBox or
        ' FechaLetras.
        Dim datosCol As New Funciones.DiseñoGrid
        Dim sSQL As String

        ' Unbinding first keeps the grid from pointing at the previous call's table while the new
        ' tables and columns are being built.
        grdGrupos.DataSource = Nothing

        Dim sSQLV As String
        Dim sWHERE As String
        Dim sMuestraArchi As String
        Dim strTitulo As String
        ' In multi-user mode every event with a non-zero owner is listed; otherwise only events
        ' whose numIdUsuario equals the current user's number are listed. Either branch opens the
        ' WHERE clause, so every fragment appended after it has to begin with AND.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            sSQLV = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            sSQLV = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        ' The archive checkbox selects exactly one archived state and the matching title, so
        ' archived and active events never appear in the same fill.
        If bcArchivados.Checked = True Then
            sMuestraArchi = " AND CRM_Eventos.bolArchivado=1 "
            strTitulo = "EVENTOS ARCHIVADOS"
        Else
            sMuestraArchi = " AND CRM_Eventos.bolArchivado=0 "
            strTitulo = "EVENTOS"
        End If

        ' The filter is also kept in the form field ssFiltro, so the text last used to fill the
        ' grid is retained after this call returns.
        ssFiltro = strFiltro

        ' The query starts from the CRM stage table and left-joins events, event types and
        ' clients. The WHERE tests CRM_Eventos columns, so a stage with no events yields null
        ' event columns and fails both numIdUsuario<>0 and numIdUsuario=n. As a result, every
        ' returned row carries an event. Rows are sorted by event start date, with the filter
        ' placed just before ORDER BY.
        sSQL = "SELECT CRM_Eventos.fFechaCreado, CRM_Eventos.strCodServicio, CRM_Eventos.bolCeremonia, CRM_Eventos.memAnotaciones, CRM.nColor1, " &
        "CRM.nColorTexto, CRM_Eventos.HoraCalendario, CRM_Eventos.nProgresoCL, CRM_Eventos.HoraCalendarioFin,CRM_Eventos.strObserva, " &
        "CRM_Eventos.strFotografo, CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.bCobrado , " &
        "CRM_Eventos.bFacturado, CRM_Eventos.numIdEspacio, CRM_Eventos.bolAdjuntos, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, " &
        "CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, " &
        "CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, " &
        "CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, " &
        "Clientes.strNombre, Eventos.nCdEvento, CRM_Eventos.fUltContacto, CRM_Eventos.fProxContacto, Eventos.nColorEvento, Eventos.nColorTextoEvento," &
        "CRM_Eventos.numImportePropuesto FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
        "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
        "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " & sSQLV & sMuestraArchi & strFiltro & " ORDER BY CRM_Eventos.fFechaEvento"

        ' Master layout. The field names here are the keys later used by
        ' grdGruposView.Columns(...) for alignment, hiding and the lookup editors, so renaming one
        ' means changing those references too. Width and type keyword are passed through to
        ' CrearColumnasGrid as text.
        datosCol.sDatosGridView = {{"Evento Nº", "numID", "90", "Entero"},
                                   {"A", "bolAdjuntos", "25", "CheckBox"},
                                   {" ", "imgClip", "25", "Object"},
                                   {" ", "strTienePedido", "20", "Texto"},
                                   {"Color Etapa", "nColor1", "150", "Entero"},
                                   {"Color Texto Etapa", "nColorTexto", "150", "Entero"},
                                   {"Color Evento", "nColorEvento", "150", "Entero"},
                                   {"Color Texto Evento", "nColorTextoEvento", "150", "Entero"},
                                   {"Evento", "strNombreCliente", "250", "Texto"},
                                   {"Progreso", "nProgresoCL", "90", "Entero"},
                                   {"Tipo Evento", "nCdEvento", "100", "Texto"},
                                   {"Fecha Inicio", "fFechaEvento", "95", "FechaLetras"},
                                   {"Fecha Fin", "fFechaEventoFin", "95", "FechaLetras"},
                                   {"F. Último Contacto", "fUltContacto", "95", "FechaLetras"},
                                   {"F. Próximo Contacto", "fProxContacto", "95", "FechaLetras"},
                                   {"Comercial / Usuario Encargado", "numIdUsuario", "150", "Entero"},
                                   {"Lugar", "sLugar", "200", "Texto"},
                                   {"Nombre Espacio", "numIdEspacio", "150", "Entero"},
                                   {"Etapa", "IdEtapa", "120", "Entero"},
                                   {"DJ Asig.", "strDJ", "90", "Texto"},
                                   {"DJ Prov.", "strFotografo", "90", "Texto"},
                                   {"Teléfono", "sTelefono1", "90", "Texto"},
                                   {"Teléfono", "sTelefono2", "90", "Texto"},
                                   {"Día", "bolDia", "60", "CheckBox"},
                                   {"Noche", "bolNoche", "70", "CheckBox"},
                                   {"Cliente", "nCdCliente", "30", "Entero"},
                                   {"Solicitado por", "sContacto", "130", "Texto"},
                                   {"Cliente", "strNombre", "210", "Texto"},
                                   {"E-mail", "sEmail", "200", "Texto"},
                                   {"Cobrado", "bCobrado", "80", "CheckBox"},
                                   {"Facturado", "bFacturado", "90", "CheckBox"},
                                   {"Observaciones", "strObserva", "200", "Texto"},
                                   {"Anotaciones", "memAnotaciones", "200", "Texto"},
                                   {"Código Servicio", "strCodServicio", "90", "Texto"},
                                   {"Ceremonia", "bolCeremonia", "70", "CheckBox"},
                                   {"Importe Propuesto", "numImportePropuesto", "95", "Importe"},
                                   {"Fecha Creación", "fFechaCreado", "95", "FechaLetras"},
                                   {"Archivar...", "bolArchivado", "90", "CheckBox"}}

        Dim dtEventos As DataTable
        ' CrearColumnasGrid gets the grid, its main view, the title, the layout, the table name
        ' and the SQL, and returns the DataTable that becomes the master table. bPrimeraVez is
        ' also passed in, so the helper can tell the first fill from later ones.
        dtEventos = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, strTitulo, datosCol.sDatosGridView, strTitulo, "CRM_Eventos", sSQL, False, bPrimeraVez, False, False, False, Nothing)
        ' The event table has to be in tblGrupos before any Relations.Add below, because a
        ' DataRelation can only link columns of tables that belong to the same DataSet.
        tblGrupos.Tables.Add(dtEventos)
        ' This centres the header of the first phone column. Setting UseTextOptions is what makes
        ' DevExpress apply the TextOptions; without it the alignment is ignored. The lookup by
        ' field name needs CrearColumnasGrid to have created a column named sTelefono1.
        grdGruposView.Columns("sTelefono1").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        grdGruposView.Columns("sTelefono1").AppearanceHeader.Options.UseTextOptions = True

        ' Cell text in the same column is right-aligned (Far). It also needs its own
        ' UseTextOptions flag, separate from the header's.
        grdGruposView.Columns("sTelefono1").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        grdGruposView.Columns("sTelefono1").AppearanceCell.Options.UseTextOptions = True


        ' Linked documents are loaded only when chkVinculos is True. The same steps repeat for
        ' customer quotes, orders, delivery notes and invoices, then for the supplier equivalents.
        ' Each pass sets a line query and layout, gets the detail table from CrearColumnasGrid,
        ' adds it to tblGrupos, relates it to the events, and attaches the store lookup.
        If chkVinculos = True Then

            '-------------------------------3 hay que crear las relaciones con las tablas
            ''----> Bandas y columnas hijas
            sSQL = "SELECT PreClientes.strNomCliente, PreClientes.bolAlquiler, PreClientes.strNumPresupuesto, PreClientes.numIdEvento, PreClientes.fecFecha, " &
        "ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numCantidad, " &
        "ConPreClientes.numPrecio, ConPreClientes.numServidas, ConPreClientes.numDto, ConPreClientes.numImporte FROM ConPreClientes " &
        "INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto ORDER BY PreClientes.fecFecha DESC "

            ' Customer-quote line layout. Here numServidas is captioned Pedidas; the order and
            ' delivery-note layouts caption the same field Albaranadas and Facturadas.
            datosCol.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
                        {"Fecha", "fecFecha", "100", "Fecha"},
                               {" ", "imgImagenes", "25", "Object"},
                               {" ", "imgEvolRef", "25", "Object"},
                               {"Referencia", "strReferencia", "120", "Texto"},
                               {"Descripción", "strDescripcion", "350", "Texto"},
                               {"Cantidad", "numCantidad", "80", "Cantidad"},
                               {" ", "imgImagen", "25", "Object"},
                        {"Pedidas", "numServidas", "80", "Cantidad"},
                               {"P. Venta", "numPrecio", "85", "Precio"},
                               {"% Dto.", "numDto", "80", "Cantidad"},
                        {"Importe", "numImporte", "95", "Importe"},
                        {"Almacen", "numCdAlmacen", "100", "Entero"},
                        {"Cliente", "strNomCliente", "200", "Entero"},
                        {"A", "bolAlquiler", "30", "CheckBox"}}

            ' The quote query has no WHERE, so lines for every event are loaded. Only those whose
            ' numIdEvento matches a numID in the event table end up under an event. All eight
            ' detail views use bPrimeraVezDocu, not bPrimeraVez, as their first-time flag.
            Dim dtPreV As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdPreV, "Referencias Incluídas", datosCol.sDatosGridView, "Presupuestos Cliente", "ConPreClientes", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)
            ' Added before its relation is created, for the same DataSet reason as the event
            ' table.
            tblGrupos.Tables.Add(dtPreV)

            ' The relation goes from parent numID to child numIdEvento with createConstraints
            ' False, so no unique or foreign-key constraint is added. Lines that point at an event
            ' that is archived, filtered out or owned by another user therefore do not throw; they
            ' simply have no parent row. The relation name must be unique within tblGrupos,
            ' otherwise DataSet raises a duplicate-name error.
            tblGrupos.Relations.Add("PresupuestoV", tblGrupos.Tables(dtEventos.TableName).Columns("numID"), tblGrupos.Tables(dtPreV.TableName).Columns("numIdEvento"), False)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' Attaches a lookup to the numCdAlmacen column of the quote detail view, filled from
            ' Almacenes and pairing numCdAlmacen with strNomAlmacen.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdPreV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '------------------------------- crear las relaciones con las tablas
            ''----> Bandas y columnas hijas
            sSQL = "SELECT PedClientes.bolAlquiler, PedClientes.strNomCliente, PedClientes.strNumPedido, PedClientes.numIdEvento , PedClientes.fecFecha, " &
        "ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, " &
        "ConPedClientes.numPrecio, ConPedClientes.numServidas, ConPedClientes.numDto, ConPedClientes.numImporte FROM ConPedClientes " &
        "INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido ORDER BY PedClientes.fecFecha DESC "

            ' Customer-order layout. It has the same shape as the quote layout, with numServidas
            ' captioned Albaranadas and widened to 100.
            datosCol.sDatosGridView = {{"Nº Pedido", "strNumPedido", "120", "Texto"},
                        {"Fecha", "fecFecha", "100", "Fecha"},
                               {" ", "imgImagenes", "25", "Object"},
                               {" ", "imgEvolRef", "25", "Object"},
                               {"Referencia", "strReferencia", "120", "Texto"},
                               {"Descripción", "strDescripcion", "350", "Texto"},
                               {"Cantidad", "numCantidad", "80", "Cantidad"},
                               {" ", "imgImagen", "25", "Object"},
                        {"Albaranadas", "numServidas", "100", "Cantidad"},
                               {"P. Venta", "numPrecio", "85", "Precio"},
                               {"% Dto.", "numDto", "80", "Cantidad"},
                        {"Importe", "numImporte", "95", "Importe"},
                        {"Almacen", "numCdAlmacen", "100", "Entero"},
                        {"Cliente", "strNomCliente", "200", "Entero"},
                        {"A", "bolAlquiler", "30", "CheckBox"}}

            ' Orders are joined to their lines on strNumPedido and sorted newest first, as every
            ' detail query here is.
            Dim dtPedV As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdPedV, "Referencias Incluídas", datosCol.sDatosGridView, "Pedidos Cliente", "ConPedClientes", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)
            tblGrupos.Tables.Add(dtPedV)

            ' This is a second child relation from the same parent column. A DataTable can carry
            ' several child relations, one for each document type.
            tblGrupos.Relations.Add("PedidoV", tblGrupos.Tables(dtEventos.TableName).Columns("numID"), tblGrupos.Tables(dtPedV.TableName).Columns("numIdEvento"), False)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' Store lookup for the customer-order lines, built with the same arguments as for
            ' quotes.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdPedV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '------------------------------- crear las relaciones con las tablas
            ''----> Bandas y columnas hijas
            sSQL = "SELECT AlbClientes.bolAlquiler, AlbClientes.strNomCliente, AlbClientes.strNumAlbaran, AlbClientes.numIdEvento , AlbClientes.fecFecha, " &
        "ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, ConAlbClientes.numCdAlmacen, ConAlbClientes.numCantidad, " &
        "ConAlbClientes.numPrecio, ConAlbClientes.numServidas, ConAlbClientes.numDto, ConAlbClientes.numImporte FROM ConAlbClientes " &
        "INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran ORDER BY AlbClientes.fecFecha DESC "

            ' Customer delivery-note layout, where numServidas is captioned Facturadas.
            datosCol.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "120", "Texto"},
                        {"Fecha", "fecFecha", "100", "Fecha"},
                               {" ", "imgImagenes", "25", "Object"},
                               {" ", "imgEvolRef", "25", "Object"},
                               {"Referencia", "strReferencia", "120", "Texto"},
                               {"Descripción", "strDescripcion", "350", "Texto"},
                               {"Cantidad", "numCantidad", "80", "Cantidad"},
                               {" ", "imgImagen", "25", "Object"},
                        {"Facturadas", "numServidas", "90", "Cantidad"},
                               {"P. Venta", "numPrecio", "85", "Precio"},
                               {"% Dto.", "numDto", "80", "Cantidad"},
                        {"Importe", "numImporte", "95", "Importe"},
                        {"Almacen", "numCdAlmacen", "100", "Entero"},
                        {"Cliente", "strNomCliente", "200", "Entero"},
                        {"A", "bolAlquiler", "30", "CheckBox"}}

            ' The delivery-note lines are joined on strNumAlbaran and share the detail title
            ' "Referencias Incluídas" with the other views.
            Dim dtAlbV As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdAlbV, "Referencias Incluídas", datosCol.sDatosGridView, "Albaranes Cliente", "ConAlbClientes", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)
            tblGrupos.Tables.Add(dtAlbV)

            ' Relation for customer delivery notes, keyed the same way as the other document
            ' relations.
            tblGrupos.Relations.Add("AlbaranV", tblGrupos.Tables(dtEventos.TableName).Columns("numID"), tblGrupos.Tables(dtAlbV.TableName).Columns("numIdEvento"), False)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' Store lookup for customer delivery-note lines.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdAlbV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '------------------------------- crear las relaciones con las tablas
            ''----> Bandas y columnas hijas
            sSQL = "SELECT FacClientes.bolAlquiler, FacClientes.strNomCliente, FacClientes.strNumFactura, FacClientes.numIdEvento , FacClientes.fecFecha, " &
        "ConFacClientes.strReferencia, ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen, ConFacClientes.numCantidad, " &
        "ConFacClientes.numPrecio, ConFacClientes.numDto, ConFacClientes.numImporte FROM ConFacClientes " &
        "INNER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura ORDER BY FacClientes.fecFecha DESC "

            ' The invoice-line query selects no numServidas, and this layout likewise has no
            ' served-quantity row; it keeps the other columns of the earlier layouts.
            datosCol.sDatosGridView = {{"Nº Factura", "strNumFactura", "120", "Texto"},
                        {"Fecha", "fecFecha", "100", "Fecha"},
                               {" ", "imgImagenes", "25", "Object"},
                               {" ", "imgEvolRef", "25", "Object"},
                               {"Referencia", "strReferencia", "120", "Texto"},
                               {"Descripción", "strDescripcion", "350", "Texto"},
                               {"Cantidad", "numCantidad", "80", "Cantidad"},
                               {" ", "imgImagen", "25", "Object"},
                               {"P. Venta", "numPrecio", "85", "Precio"},
                               {"% Dto.", "numDto", "80", "Cantidad"},
                        {"Importe", "numImporte", "95", "Importe"},
                        {"Almacen", "numCdAlmacen", "100", "Entero"},
                        {"Cliente", "strNomCliente", "200", "Entero"},
                        {"A", "bolAlquiler", "30", "CheckBox"}}

            ' Customer invoices are joined on strNumFactura.
            Dim dtFacV As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdFacV, "Referencias Incluídas", datosCol.sDatosGridView, "Facturas Cliente", "ConFacClientes", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)
            tblGrupos.Tables.Add(dtFacV)

            ' Relation for customer invoices; the same createConstraints False rule applies.
            tblGrupos.Relations.Add("FacturaV", tblGrupos.Tables(dtEventos.TableName).Columns("numID"), tblGrupos.Tables(dtFacV.TableName).Columns("numIdEvento"), False)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' Store lookup for customer invoice lines.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdFacV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '-------------------------------3 hay que crear las relaciones con las tablas
            ''----> Bandas y columnas hijas
            sSQL = "SELECT PreProveedores.strNomProve, PreProveedores.bolAlquiler, PreProveedores.strNumPresupuesto, PreProveedores.numIdEvento, PreProveedores.fecFecha, " &
        "ConPreProveedores.strReferencia, ConPreProveedores.strDescripcion, ConPreProveedores.numCdAlmacen, ConPreProveedores.numCantidad, " &
        "ConPreProveedores.numCoste, ConPreProveedores.numServidas, ConPreProveedores.numDto, ConPreProveedores.numImporte FROM ConPreProveedores " &
        "INNER JOIN PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto ORDER BY PreProveedores.fecFecha DESC "

            ' Supplier documents mirror the customer ones but read strNomProve and numCoste,
            ' captioned Proveedor and P. Coste, in place of the customer name and numPrecio.
            datosCol.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
                        {"Fecha", "fecFecha", "100", "Fecha"},
                               {" ", "imgImagenes", "25", "Object"},
                               {" ", "imgEvolRef", "25", "Object"},
                               {"Referencia", "strReferencia", "120", "Texto"},
                               {"Descripción", "strDescripcion", "350", "Texto"},
                               {"Cantidad", "numCantidad", "80", "Cantidad"},
                               {" ", "imgImagen", "25", "Object"},
                        {"Pedidas", "numServidas", "80", "Cantidad"},
                               {"P. Coste", "numCoste", "85", "Precio"},
                               {"% Dto.", "numDto", "80", "Cantidad"},
                        {"Importe", "numImporte", "95", "Importe"},
                        {"Almacen", "numCdAlmacen", "100", "Entero"},
                        {"Proveedor", "strNomProve", "200", "Entero"},
                        {"A", "bolAlquiler", "30", "CheckBox"}}

            ' Supplier quotes are joined on strNumPresupuesto, the same key used for customer
            ' quotes but in the supplier tables.
            Dim dtPreC As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdPreC, "Referencias Incluídas", datosCol.sDatosGridView, "Presupuestos Proveedores", "ConPreProveedores", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)
            tblGrupos.Tables.Add(dtPreC)

            ' PresupuestoC links supplier quotes to events; its name differs from PresupuestoV so
            ' both can live in tblGrupos.
            tblGrupos.Relations.Add("PresupuestoC", tblGrupos.Tables(dtEventos.TableName).Columns("numID"), tblGrupos.Tables(dtPreC.TableName).Columns("numIdEvento"), False)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' Store lookup for supplier quote lines.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdPreC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '------------------------------- crear las relaciones con las tablas
            ''----> Bandas y columnas hijas
            sSQL = "SELECT PedProveedores.bolAlquiler, PedProveedores.strNomProve, PedProveedores.strNumPedido, PedProveedores.numIdEvento , PedProveedores.fecFecha, " &
        "ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, ConPedProveedores.numCdAlmacen, ConPedProveedores.numCantidad, " &
        "ConPedProveedores.numCoste, ConPedProveedores.numServidas, ConPedProveedores.numDto, ConPedProveedores.numImporte FROM ConPedProveedores " &
        "INNER JOIN PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido ORDER BY PedProveedores.fecFecha DESC "

            ' Supplier-order layout, with numServidas captioned Albaranadas as in the
            ' customer-order layout.
            datosCol.sDatosGridView = {{"Nº Pedido", "strNumPedido", "120", "Texto"},
                        {"Fecha", "fecFecha", "100", "Fecha"},
                               {" ", "imgImagenes", "25", "Object"},
                               {" ", "imgEvolRef", "25", "Object"},
                               {"Referencia", "strReferencia", "120", "Texto"},
                               {"Descripción", "strDescripcion", "350", "Texto"},
                               {"Cantidad", "numCantidad", "80", "Cantidad"},
                               {" ", "imgImagen", "25", "Object"},
                        {"Albaranadas", "numServidas", "100", "Cantidad"},
                               {"P. Coste", "numCoste", "85", "Precio"},
                               {"% Dto.", "numDto", "80", "Cantidad"},
                        {"Importe", "numImporte", "95", "Importe"},
                        {"Almacen", "numCdAlmacen", "100", "Entero"},
                        {"Proveedor", "strNomProve", "200", "Entero"},
                        {"A", "bolAlquiler", "30", "CheckBox"}}

            ' Supplier orders are joined on strNumPedido and sorted newest first.
            Dim dtPedC As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdPedC, "Referencias Incluídas", datosCol.sDatosGridView, "Pedidos Proveedores", "ConPedProveedores", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)
            tblGrupos.Tables.Add(dtPedC)

            ' Relation for supplier orders.
            tblGrupos.Relations.Add("PedidoC", tblGrupos.Tables(dtEventos.TableName).Columns("numID"), tblGrupos.Tables(dtPedC.TableName).Columns("numIdEvento"), False)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' Store lookup for supplier order lines.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdPedC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '------------------------------- crear las relaciones con las tablas
            ''----> Bandas y columnas hijas
            sSQL = "SELECT AlbProveedores.bolAlquiler, AlbProveedores.strNomProve, AlbProveedores.strNumAlbaran, AlbProveedores.numIdEvento , AlbProveedores.fecFecha, " &
        "ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen, ConAlbProveedores.numCantidad, " &
        "ConAlbProveedores.numCoste, ConAlbProveedores.numServidas, ConAlbProveedores.numDto, ConAlbProveedores.numImporte FROM ConAlbProveedores " &
        "INNER JOIN AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran ORDER BY AlbProveedores.fecFecha DESC "

            ' Supplier delivery-note layout, with numServidas captioned Facturadas.
            datosCol.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "120", "Texto"},
                                       {"Fecha", "fecFecha", "100", "Fecha"},
                               {" ", "imgImagenes", "25", "Object"},
                               {" ", "imgEvolRef", "25", "Object"},
                                       {"Referencia", "strReferencia", "120", "Texto"},
                                       {"Descripción", "strDescripcion", "350", "Texto"},
                                       {"Cantidad", "numCantidad", "80", "Cantidad"},
                                       {" ", "imgImagen", "25", "Object"},
                                       {"Facturadas", "numServidas", "90", "Cantidad"},
                                       {"P. Coste", "numCoste", "85", "Precio"},
                                       {"% Dto.", "numDto", "80", "Cantidad"},
                        {"Importe", "numImporte", "95", "Importe"},
                        {"Almacen", "numCdAlmacen", "100", "Entero"},
                                       {"Proveedor", "strNomProve", "200", "Entero"},
                                       {"A", "bolAlquiler", "30", "CheckBox"}}

            ' Supplier delivery notes are joined on strNumAlbaran.
            Dim dtAlbC As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdAlbC, "Referencias Incluídas", datosCol.sDatosGridView, "Albaranes Proveedores", "ConAlbProveedores", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)
            tblGrupos.Tables.Add(dtAlbC)

            ' Relation for supplier delivery notes.
            tblGrupos.Relations.Add("AlbaranC", tblGrupos.Tables(dtEventos.TableName).Columns("numID"), tblGrupos.Tables(dtAlbC.TableName).Columns("numIdEvento"), False)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' Store lookup for supplier delivery-note lines.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdAlbC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '------------------------------- crear las relaciones con las tablas
            ''----> Bandas y columnas hijas
            sSQL = "SELECT FacProveedores.bolAlquiler, FacProveedores.strNomProve, FacProveedores.strNumFactura, FacProveedores.numIdEvento , FacProveedores.fecFecha, " &
        "ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, ConFacProveedores.numCdAlmacen, ConFacProveedores.numCantidad, " &
        "ConFacProveedores.numCoste, ConFacProveedores.numDto, ConFacProveedores.numImporte FROM ConFacProveedores " &
        "INNER JOIN FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura ORDER BY FacProveedores.fecFecha DESC "

            ' As with customer invoices, the supplier invoice query and layout carry no
            ' numServidas.
            datosCol.sDatosGridView = {{"Nº Factura", "strNumFactura", "120", "Texto"},
                                       {"Fecha", "fecFecha", "100", "Fecha"},
                               {" ", "imgImagenes", "25", "Object"},
                               {" ", "imgEvolRef", "25", "Object"},
                                       {"Referencia", "strReferencia", "120", "Texto"},
                                       {"Descripción", "strDescripcion", "350", "Texto"},
                                       {"Cantidad", "numCantidad", "80", "Cantidad"},
                                       {" ", "imgImagen", "25", "Object"},
                                       {"P. Coste", "numCoste", "85", "Precio"},
                                       {"% Dto.", "numDto", "80", "Cantidad"},
                        {"Importe", "numImporte", "95", "Importe"},
                        {"Almacen", "numCdAlmacen", "100", "Entero"},
                                       {"Proveedor", "strNomProve", "200", "Entero"},
                                       {"A", "bolAlquiler", "30", "CheckBox"}}

            ' Last detail table. It is joined on strNumFactura and added to tblGrupos right before
            ' its relation.
            Dim dtFacC As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdFacC, "Referencias Incluídas", datosCol.sDatosGridView, "Facturas Proveedores", "ConFacProveedores", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)
            tblGrupos.Tables.Add(dtFacC)
            ' FacturaC completes the eight relations from the events' numID.
            tblGrupos.Relations.Add("FacturaC", tblGrupos.Tables(dtEventos.TableName).Columns("numID"), tblGrupos.Tables(dtFacC.TableName).Columns("numIdEvento"), False)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Store lookup for supplier invoice lines.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdFacC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Set only after all eight detail views have been created, so the first linked fill is
            ' the one that runs with bPrimeraVezDocu False. When chkVinculos is off, the flag
            ' keeps whatever value it had.
            bPrimeraVezDocu = True
        End If

        ' Binding happens after every table and relation is in place. dtEventos belongs to
        ' tblGrupos, so its child relations are already attached when the grid reads it.
        grdGrupos.DataSource = dtEventos

        'Ocultar las columnas de color y las internas
        grdGruposView.Columns("nColorTexto").Visible = False
        ' Hidden columns stay in dtEventos and in the view, so each row's values can still be read
        ' even though the user does not see them.
        grdGruposView.Columns("nColor1").Visible = False
        grdGruposView.Columns("nColorEvento").Visible = False
        grdGruposView.Columns("nColorTextoEvento").Visible = False
        ' These four are hidden again on every fill, after binding, so a rebuilt view never shows
        ' them.
        grdGruposView.Columns("bolAdjuntos").Visible = False
        grdGruposView.Columns("strTienePedido").Visible = False
        grdGruposView.Columns("memAnotaciones").Visible = False
        grdGruposView.Columns("bolCeremonia").Visible = False


        ' The stage, event-type, user and space lookups and the saved column layout are set up
        ' only on the first fill. bPrimeraVez is set True just after this block whether or not
        ' linked documents were loaded.
        If bPrimeraVez = False Then

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna

            sSQL = "SELECT IdEtapa, sNombreEtapa FROM CRM"

            ' IdEtapa values are paired with sNombreEtapa from the CRM stage table.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa", False, False, False, "", "", 0, False, Nothing)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT nCdEvento, sNombreEvento FROM Eventos"

            ' nCdEvento values are paired with sNombreEvento from Eventos.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)

            '-------------------------------2 Aquí debemos crear los slueGrid en cada columna
            sSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"

            ' numIdUsuario values are paired with strUsuario from ConfiguracionUsuarios.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

            sSQL = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"

            ' numIdEspacio values are paired with strEspacio from CRM_Espacios. Saved positions
            ' are loaded only after this lookup is created.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio", False, False, False, "", "", 0, False, Nothing)

            'Una vez que he creado las relaciones con el slueGrid, ya puedo cargar la configuración inicial
            objBuscarGrid.CargaConfiguracionPosicionColGrid(grdGrupos, grdGruposView)

        End If

        ' Turns the view caption bar on at every fill.
        grdGruposView.OptionsView.ShowViewCaption = True

        ' Marks the master setup as done, so later calls skip the lookup and layout block above.
        bPrimeraVez = True


        ' Reads bUsaCkeckListCrm from the ConfiguracionGeneral row with Id 1 into the form field
        ' bUsaCkeckList. Because it is read on every fill, a change to that setting takes effect
        ' the next time the grid is filled.
        bUsaCkeckList = objFunciones.Vinculo("ConfiguracionGeneral", "bUsaCkeckListCrm", "Id", 1, Funciones.NumTipoDato.Entero, Funciones.NumTipoDato.Booleano, "")
        ' nProgresoCL is shown only when checklists are in use. Setting Visible in both branches
        ' means a refill after the setting changes restores or hides the column.
        If bUsaCkeckList = False Then
            grdGruposView.Columns("nProgresoCL").Visible = False
        Else
            grdGruposView.Columns("nProgresoCL").Visible = True
        End If

    End Sub

End Class
