' Loads the CRM events of the space whose code is in txtCodigo into a master grid, and under each
' event it attaches eight detail levels of lines linked by event ID: customer quotes, orders,
' delivery notes and invoices, and supplier quotes, orders, delivery notes and invoices. For each
' level, LlenaGridGrupos builds a SQL string and a column layout in mostrar.sDatosGridView. It
' passes both to objDesignerGridBand.CrearColumnasGrid, adds the DataTable that call returns to
' one DataSet, relates the event numID to the level's numIdEvento, and attaches a warehouse lookup
' with LlenarSlueEnGrid. Once every table and relation is in place, the master table is bound,
' helper columns are hidden, and the events are grouped by stage name in a custom sort order and
' collapsed. The bPrimeraVezDocu form field is shared state: it is passed to every
' CrearColumnasGrid call and set to True at the end, so later calls pass True.
Imports DevExpress.Charts.Designer
Imports DevExpress.Charts.Native
Imports DevExpress.Spreadsheet
Imports DevExpress.RichEdit.Export.Rtf
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Utils.Gesture
Imports DevExpress.XtraTabbedMdi

Partial Public Class frmEspaciosCRM
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimientos Generales"

    ''' <summary>
    ''' bArchivado is concatenated straight into the WHERE clause as the value of
    ''' CRM_Eventos.bolArchivado, so only events whose archive flag equals it are listed. The same
    ''' procedure serves both the archived and the non-archived list, and the caller chooses which.
    ''' </summary>
    Private Sub LlenaGridGrupos(ByVal bArchivado As Integer)

        ' Ds must hold the master table and all eight detail tables together, because DataSet
        ' relations can only join tables that belong to the same DataSet.
        Dim Ds As DataSet = New DataSet
        Dim sSQL As String
        ' The one mostrar instance is reused: its sDatosGridView is overwritten with a new layout
        ' before each CrearColumnasGrid call, so each call reads only the layout assigned just
        ' before it.
        Dim mostrar As Funciones.DiseñoGrid
        Dim Tabla1 As DataTable, Tabla3 As DataTable
        ' Tabla12F and Tabla12C are reassigned for several levels. Each earlier table has already
        ' been added to Ds before the reassignment, so Ds keeps every table and only the local
        ' variable moves on.
        Dim Tabla5 As DataTable, Tabla12F As DataTable, Tabla12C As DataTable

        mostrar = New Funciones.DiseñoGrid
        ' In multi-user CRM mode, events of every user with a non-zero numIdUsuario are listed.
        ' Otherwise the branch below keeps only the current user's events. Both branches also
        ' filter by archive flag and by space. Because the WHERE clause tests CRM_Eventos columns,
        ' CRM stages with no matching event yield no row, so only stages that actually have events
        ' appear as groups.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            sSQL = "SELECT CRM_Eventos.HoraCalendario, CRM_Eventos.HoraCalendarioFin," &
                "CRM_Eventos.strObserva, CRM_Eventos.strFotografo, " &
                "CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.bCobrado , CRM_Eventos.bFacturado, " &
                "CRM_Eventos.numIdEspacio, " &
                "CRM_Eventos.bolAdjuntos, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, " &
                "CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, " &
                "CRM_Eventos.IdEtapa, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, " &
                "CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento " &
                "FROM CRM " &
                "LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
                "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
                "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
                "WHERE CRM_Eventos.numIdUsuario<>0" &
                " AND CRM_Eventos.bolArchivado=" & bArchivado &
                " AND CRM_Eventos.numIdEspacio=" & CLng(Me.txtCodigo.EditValue) &
                " ORDER BY CRM_Eventos.fFechaEvento"
        Else
            ' Differs from the multi-user query only in the user filter, which is numIdUsuario
            ' equal to objFunciones.UsuarioNum, and in the order of two selected columns. CLng on
            ' the space code throws an InvalidCastException when EditValue cannot be converted,
            ' for example DBNull or non-numeric text.
            sSQL = "SELECT CRM_Eventos.HoraCalendario, CRM_Eventos.HoraCalendarioFin," &
                "CRM_Eventos.strObserva, CRM_Eventos.strFotografo, " &
                "CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.bCobrado , CRM_Eventos.bFacturado, " &
                "CRM_Eventos.numIdEspacio, " &
                "CRM_Eventos.bolAdjuntos, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, " &
                "CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, " &
                "CRM_Eventos.IdEtapa, CRM_Eventos.numIdUsuario, CRM_Eventos.nCdCliente, " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, " &
                "CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento " &
                "FROM CRM " &
                "LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
                "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
                "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
                "WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum &
                " AND CRM_Eventos.bolArchivado=" & bArchivado &
                " AND CRM_Eventos.numIdEspacio=" & CLng(Me.txtCodigo.EditValue) &
                " ORDER BY CRM_Eventos.fFechaEvento"
        End If
        ' Each row of the layout is caption, field name, width and editor type. The field names
        ' must match the SELECT columns for the data to show. Later code hides numID, nCdCliente,
        ' sNombreEtapa, bolAdjuntos and strTienePedido and groups by sNombreEtapa by name, so
        ' renaming those entries here breaks those steps.
        mostrar.sDatosGridView = New String(,) {{"ID", "numID", "30", "Entero"},
                                                {"A", "bolAdjuntos", "25", "CheckBox"},
                                                {" ", "imgClip", "25", "Object"},
                                                {" ", "strTienePedido", "20", "Texto"},
                                                {"Nombre", "strNombreCliente", "250", "Memo"},
                                                {"Tipo Evento", "nCdEvento", "100", "Texto"},
                                                {"Fecha Inicio", "fFechaEvento", "95", "FechaLetras"},
                                                {"Fecha Fin", "fFechaEventoFin", "95", "FechaLetras"},
                                                {"Usuario Encargado", "numIdUsuario", "150", "Entero"},
                                                {"Lugar", "sLugar", "200", "Memo"},
                                                {"Nombre Espacio", "numIdEspacio", "150", "Entero"},
                                                {"Etapa", "IdEtapa", "120", "Entero"},
                                                {"DiscJockey", "strDJ", "110", "Texto"},
                                                {"Fotógrafo", "strFotografo", "110", "Texto"},
                                                {" ", "imgWhatsapp", "25", "Object"},
                                                {"Teléfono", "sTelefono1", "90", "Texto"},
                                                {"Día", "bolDia", "60", "CheckBox"},
                                                {"Noche", "bolNoche", "80", "CheckBox"},
                                                {"Cliente", "nCdCliente", "30", "Entero"},
                                                {" ", "sNombreEtapa", "300", "Texto"},
                                                {"Solicitado por", "sContacto", "130", "Memo"},
                                                {"Cliente", "strNombre", "210", "Memo"},
                                                {"E-mail", "sEmail", "200", "Texto"},
                                                {"Cobrado", "bCobrado", "80", "CheckBox"},
                                                {"Facturado", "bFacturado", "100", "CheckBox"},
                                                {"Fecha Aviso", "fecFechaAviso", "95", "FechaLetras"},
                                                {"Observaciones", "strObserva", "200", "Texto"},
                                                {"Hora Inicio", "HoraCalendario", "90", "Hora"},
                                                {"Hora Fin", "HoraCalendarioFin", "80", "Hora"},
                                                {"Archivar...", "bolArchivado", "90", "CheckBox"}}
        ' Builds the master level from the events SQL and layout and returns its DataTable.
        ' Tabla1.TableName is then used by every relation below to locate the parent table, so
        ' Tabla1 must be the events table.
        Tabla1 = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdGruposView, "Eventos",
                             mostrar.sDatosGridView,
                             "Listado de Eventos",
                             "CRM_Eventos", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)


        ' The master table is added before any relation is created, because
        ' Ds.Tables(Tabla1.TableName) must already resolve when the relations look it up.
        Ds.Tables.Add(Tabla1)
        'DEFINICION DEL PRESUPUESTO VENTA
        sSQL = "SELECT IdEtapa, sNombreEtapa FROM CRM"
        ' Attaches a stage lookup to the IdEtapa column of the events view, so the stored stage ID
        ' can be shown with its name from CRM.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "IdEtapa", "ID", 80, "sNombreEtapa",
                                             "Etapa", 150, "IdEtapa", False, False, False, "", "", 0, False, Nothing)
        ' No event filter appears here: every customer quote line is loaded, and the PresupuestoV
        ' relation decides which lines show under which event. Ordering by date descending puts
        ' the newest documents first inside each event's detail.
        sSQL = "SELECT PreClientes.strNomCliente, PreClientes.bolAlquiler, PreClientes.strNumPresupuesto, PreClientes.numIdEvento, PreClientes.fecFecha, ConPreClientes.strReferencia, " &
        "ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numCantidad, ConPreClientes.numPrecio, " &
        "ConPreClientes.numServidas, ConPreClientes.numDto, ConPreClientes.numImporte " &
        "FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto " &
        "ORDER BY PreClientes.fecFecha DESC "
        ' All eight detail layouts share this shape. Only the document-number field, the price
        ' column (numPrecio for sales, numCoste for purchases), the party name column and the
        ' caption of numServidas change. The caption reads Pedidas for quotes, Albaranadas for
        ' orders and Facturadas for delivery notes, and the invoice layouts have no numServidas
        ' because their SQL selects none.
        mostrar.sDatosGridView = New String(,) {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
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
        ' Same builder as the master, but with grdPreV as the view, so the returned table feeds
        ' the customer-quote level under grdGrupos.
        Tabla3 = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdPreV, "Referencias Incluídas",
                             mostrar.sDatosGridView,
                             "Presupuestos Cliente",
                             "ConPreClientes", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)

        ' Added before its relation for the same reason as the master table: the relation resolves
        ' both tables by name through Ds.
        Ds.Tables.Add(Tabla3)

        ' Links each event's numID to the quote lines' numIdEvento. The final False creates no
        ' constraints, so lines whose numIdEvento matches no loaded event are still accepted.
        ' Those include lines from other spaces or users and lines with no event, and they simply
        ' appear under no event. For example, a line with numIdEvento 42 shows under the event
        ' with numID 42 only if that event passed the WHERE filter above. Both columns must have
        ' the same data type, or Relations.Add throws.
        Ds.Relations.Add("PresupuestoV",
                         Ds.Tables(Tabla1.TableName).Columns("numID"),
                         Ds.Tables(Tabla3.TableName).Columns("numIdEvento"),
                         False)
        ' Every detail level gets the same warehouse lookup from Almacenes on its own view, so
        ' numCdAlmacen shows the warehouse name. The SQL is reassigned each time only because sSQL
        ' was overwritten in between.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdPreV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                             "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'DEFINICION DE LA COMANDA VENTA
        sSQL = "SELECT PedClientes.bolAlquiler, PedClientes.strNomCliente, PedClientes.strNumPedido, PedClientes.numIdEvento , PedClientes.fecFecha, ConPedClientes.strReferencia, " &
        "ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numPrecio, " &
        "ConPedClientes.numServidas, ConPedClientes.numDto, ConPedClientes.numImporte " &
        "FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " &
        "ORDER BY PedClientes.fecFecha DESC "
        mostrar.sDatosGridView = New String(,) {{"Nº Pedido", "strNumPedido", "120", "Texto"},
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

        ' Tabla12F first holds the customer-order table. It is reused for customer invoices after
        ' this table is already in Ds.
        Tabla12F = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdPedV, "Referencias Incluídas",
                             mostrar.sDatosGridView,
                             "Pedidos Cliente",
                             "ConPedClientes", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)

        Ds.Tables.Add(Tabla12F)

        ' Same unconstrained numID to numIdEvento link as PresupuestoV. Each relation name in Ds
        ' must be unique, or Add throws, which is why every level uses its own name.
        Ds.Relations.Add("PedidoV",
                         Ds.Tables(Tabla1.TableName).Columns("numID"),
                         Ds.Tables(Tabla12F.TableName).Columns("numIdEvento"),
                         False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdPedV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                             "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'DEFINICION DEL ALBARAN
        sSQL = "SELECT AlbClientes.bolAlquiler, AlbClientes.strNomCliente, AlbClientes.strNumAlbaran, AlbClientes.numIdEvento , AlbClientes.fecFecha, ConAlbClientes.strReferencia, " &
        "ConAlbClientes.strDescripcion, ConAlbClientes.numCdAlmacen, ConAlbClientes.numCantidad, ConAlbClientes.numPrecio, " &
        "ConAlbClientes.numServidas, ConAlbClientes.numDto, ConAlbClientes.numImporte " &
        "FROM ConAlbClientes INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran " &
        "ORDER BY AlbClientes.fecFecha DESC "
        mostrar.sDatosGridView = New String(,) {{"Nº Albarán", "strNumAlbaran", "120", "Texto"},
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
        ' Tabla5 is used only for this level. The returned table joins Ds under the name
        ' CrearColumnasGrid gave it.
        Tabla5 = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdAlbV, "Referencias Incluídas",
                             mostrar.sDatosGridView,
                             "Albaranes Cliente",
                             "ConAlbClientes", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)

        Ds.Tables.Add(Tabla5)

        ' Same unconstrained event link, here for customer delivery notes.
        Ds.Relations.Add("AlbaranV",
                         Ds.Tables(Tabla1.TableName).Columns("numID"),
                         Ds.Tables(Tabla5.TableName).Columns("numIdEvento"),
                         False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdAlbV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                             "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'DEFINICION DE FACTURA CLIENTE
        sSQL = "SELECT FacClientes.bolAlquiler, FacClientes.strNomCliente, FacClientes.strNumFactura, FacClientes.numIdEvento , FacClientes.fecFecha, ConFacClientes.strReferencia, " &
        "ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen, ConFacClientes.numCantidad, ConFacClientes.numPrecio, ConFacClientes.numDto, ConFacClientes.numImporte " &
        "FROM ConFacClientes INNER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura " &
        "ORDER BY FacClientes.fecFecha DESC "
        mostrar.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "120", "Texto"},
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
        ' Reassigning Tabla12F here leaves the order table already stored in Ds untouched. The
        ' FacturaV relation below then reads the new table through Tabla12F.TableName.
        Tabla12F = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdFacV, "Referencias Incluídas",
                             mostrar.sDatosGridView,
                             "Facturas Cliente",
                             "ConFacClientes", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)

        Ds.Tables.Add(Tabla12F)

        ' Unconstrained event link for customer invoices. It must come after the Tables.Add above
        ' so the child table can be found by name.
        Ds.Relations.Add("FacturaV",
                         Ds.Tables(Tabla1.TableName).Columns("numID"),
                         Ds.Tables(Tabla12F.TableName).Columns("numIdEvento"),
                         False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdFacV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                             "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        'DEFINICION DEL PRESUPUESTO COMPRA
        sSQL = "SELECT PreProveedores.strNomProve, PreProveedores.bolAlquiler, PreProveedores.strNumPresupuesto, PreProveedores.numIdEvento, PreProveedores.fecFecha, ConPreProveedores.strReferencia, " &
        "ConPreProveedores.strDescripcion, ConPreProveedores.numCdAlmacen, ConPreProveedores.numCantidad, ConPreProveedores.numCoste, " &
        "ConPreProveedores.numServidas, ConPreProveedores.numDto, ConPreProveedores.numImporte " &
        "FROM ConPreProveedores INNER JOIN PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto " &
        "ORDER BY PreProveedores.fecFecha DESC "
        mostrar.sDatosGridView = New String(,) {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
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
        ' Tabla12C is reused for all four supplier levels. Each assignment is followed by its own
        ' Tables.Add and relation before the next reassignment, and that order must be kept.
        Tabla12C = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdPreC, "Referencias Incluídas",
                             mostrar.sDatosGridView,
                             "Presupuestos Proveedores",
                             "ConPreProveedores", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)

        Ds.Tables.Add(Tabla12C)

        ' Unconstrained link from events to supplier quote lines.
        Ds.Relations.Add("PresupuestoC",
                         Ds.Tables(Tabla1.TableName).Columns("numID"),
                         Ds.Tables(Tabla12C.TableName).Columns("numIdEvento"),
                         False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdPreC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                             "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        'DEFINICION DEL PEDIDO COMPRA
        sSQL = "SELECT PedProveedores.bolAlquiler, PedProveedores.strNomProve, PedProveedores.strNumPedido, PedProveedores.numIdEvento , PedProveedores.fecFecha, ConPedProveedores.strReferencia, " &
        "ConPedProveedores.strDescripcion, ConPedProveedores.numCdAlmacen, ConPedProveedores.numCantidad, ConPedProveedores.numCoste, " &
        "ConPedProveedores.numServidas, ConPedProveedores.numDto, ConPedProveedores.numImporte " &
        "FROM ConPedProveedores INNER JOIN PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido " &
        "ORDER BY PedProveedores.fecFecha DESC "
        mostrar.sDatosGridView = New String(,) {{"Nº Pedido", "strNumPedido", "120", "Texto"},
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

        ' The previous Tabla12C table, the supplier quotes, is already in Ds, so overwriting the
        ' variable here loses nothing.
        Tabla12C = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdPedC, "Referencias Incluídas",
                             mostrar.sDatosGridView,
                             "Pedidos Proveedores",
                             "ConPedProveedores", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)

        Ds.Tables.Add(Tabla12C)

        ' Unconstrained link from events to supplier order lines.
        Ds.Relations.Add("PedidoC",
                         Ds.Tables(Tabla1.TableName).Columns("numID"),
                         Ds.Tables(Tabla12C.TableName).Columns("numIdEvento"),
                         False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdPedC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        'DEFINICION DEL ALBARAN
        sSQL = "SELECT AlbProveedores.bolAlquiler, AlbProveedores.strNomProve, AlbProveedores.strNumAlbaran, AlbProveedores.numIdEvento , AlbProveedores.fecFecha, ConAlbProveedores.strReferencia, " &
        "ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen, ConAlbProveedores.numCantidad, ConAlbProveedores.numCoste, " &
        "ConAlbProveedores.numServidas, ConAlbProveedores.numDto, ConAlbProveedores.numImporte " &
        "FROM ConAlbProveedores INNER JOIN AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran " &
        "ORDER BY AlbProveedores.fecFecha DESC "
        mostrar.sDatosGridView = New String(,) {{"Nº Albarán", "strNumAlbaran", "120", "Texto"},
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

        ' Supplier delivery-note table, built with grdAlbC as its view.
        Tabla12C = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdAlbC, "Referencias Incluídas",
                             mostrar.sDatosGridView,
                             "Albaranes Proveedores",
                             "ConAlbProveedores", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)

        Ds.Tables.Add(Tabla12C)

        ' Unconstrained link from events to supplier delivery-note lines.
        Ds.Relations.Add("AlbaranC",
                         Ds.Tables(Tabla1.TableName).Columns("numID"),
                         Ds.Tables(Tabla12C.TableName).Columns("numIdEvento"),
                         False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdAlbC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                              "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        'DEFINICION DE FACTURA PROVEEDORES
        sSQL = "SELECT FacProveedores.bolAlquiler, FacProveedores.strNomProve, FacProveedores.strNumFactura, FacProveedores.numIdEvento , FacProveedores.fecFecha, ConFacProveedores.strReferencia, " &
        "ConFacProveedores.strDescripcion, ConFacProveedores.numCdAlmacen, ConFacProveedores.numCantidad, ConFacProveedores.numCoste, ConFacProveedores.numDto, ConFacProveedores.numImporte " &
        "FROM ConFacProveedores INNER JOIN FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura " &
        "ORDER BY FacProveedores.fecFecha DESC "
        mostrar.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "120", "Texto"},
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
        ' Last detail table. After this call, Ds holds one master table and eight children.
        Tabla12C = objDesignerGridBand.CrearColumnasGrid(Me.grdGrupos, grdFacC, "Referencias Incluídas",
                             mostrar.sDatosGridView,
                             "Facturas Proveedores",
                             "ConFacProveedores", sSQL, False, bPrimeraVezDocu, False, False, False, Nothing)

        Ds.Tables.Add(Tabla12C)

        ' Unconstrained link from events to supplier invoice lines, the last of the eight
        ' relations that all hang from Tabla1.numID.
        Ds.Relations.Add("FacturaC",
                         Ds.Tables(Tabla1.TableName).Columns("numID"),
                         Ds.Tables(Tabla12C.TableName).Columns("numIdEvento"),
                         False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdFacC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                              "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' Marks that the layout build has run, so later calls to CrearColumnasGrid receive True
        ' for this argument.
        bPrimeraVezDocu = True

        ' The master table is bound instead of the DataSet. Tabla1 still belongs to Ds, so the
        ' grid can reach its eight child relations to fill the detail levels.
        grdGrupos.DataSource = Tabla1
        ' RowCount is read after binding, so a space with no events for the chosen archive flag
        ' hides the whole grid rather than showing it empty.
        If grdGruposView.RowCount > 0 Then
            grdGrupos.Visible = True
        Else
            grdGrupos.Visible = False
        End If
        ' These columns stay in the data but are hidden from the user. numID is still needed as
        ' the relation key, and sNombreEtapa as the grouping column.
        grdGruposView.Columns("numID").Visible = False
        grdGruposView.Columns("nCdCliente").Visible = False
        grdGruposView.Columns("sNombreEtapa").Visible = False
        grdGruposView.Columns("bolAdjuntos").Visible = False
        grdGruposView.Columns("strTienePedido").Visible = False

        ' Clears any grouping on IdEtapa and sNombreEtapa that an earlier call may have left. Sort
        ' mode and sort order are then set before the stage grouping is applied again below.
        grdGruposView.Columns("IdEtapa").GroupIndex = -1
        grdGruposView.Columns("sNombreEtapa").GroupIndex = -1


        ' The stage groups are ordered by grdGruposView_CustomColumnSort rather than
        ' alphabetically, because this column's sort mode is Custom. The handler is attached by its
        ' Handles clause.
        grdGruposView.Columns("sNombreEtapa").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom

        ' With SortMode set to Custom, Ascending does not mean alphabetical. It sets the direction
        ' in which the custom comparison results are applied.
        grdGruposView.Columns("sNombreEtapa").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        ' Registers sNombreEtapa in the view's sort list as well, so rows and groups follow the
        ' custom order once grouping is applied.
        grdGruposView.SortInfo.Add(New DevExpress.XtraGrid.Columns.GridColumnSortInfo(grdGruposView.Columns("sNombreEtapa"), DevExpress.Data.ColumnSortOrder.Ascending))

        ' Lookup for nCdEvento, so the event type code shows its name from Eventos.
        sSQL = "SELECT nCdEvento, sNombreEvento FROM Eventos"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento",
                                             "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)
        ' Lookup for numIdUsuario, so the responsible user's code shows the user name from
        ' ConfiguracionUsuarios.
        sSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario",
                                             "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        ' Lookup for numIdEspacio, so the space code shows its name from CRM_Espacios.
        sSQL = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio",
                                             "Espacio", 150, "numIdEspacio", False, False, False, "", "", 0, False, Nothing)

        ' Grouping is applied only after the custom sort is configured, so the stage groups appear
        ' in the custom order rather than in name order.
        grdGruposView.Columns("sNombreEtapa").GroupIndex = 0
        ' The view is made editable so the Archivar... checkbox on bolArchivado, made visible
        ' below, can be changed from the grid.
        grdGruposView.OptionsBehavior.Editable = True
        grdGruposView.Columns("bolArchivado").Visible = True

        ' Called after the stage grouping exists, with sNombreEtapa as the grouping field.
        objFunciones.CrearGrupoGRID(grdGrupos, grdGruposView, "sNombreEtapa", False, 1)
        ' Sets the same flag already set after the detail levels were built, so its value stays
        ' True whichever assignment runs last.
        bPrimeraVezDocu = True
        ' Every stage group starts collapsed, so the user first sees only the stage headers and
        ' expands the one they need.
        grdGruposView.CollapseAllGroups()
    End Sub

#End Region
End Class
