' Loads the CRM_Eventos rows linked to the record whose code is in txtCodigo into a master grid,
' then loads eight detail tables of document lines: the Pre, Ped, Alb and Fac tables on both the
' Clientes and Proveedores side. Each table is built by objDesignerGridBand.CrearColumnasGrid from
' a column spec array plus a SQL string, added to one DataSet, and tied to the master by a
' relation from numID to numIdEvento before the next table is built. After each table is built,
' lookup editors are attached so that integer codes show as names. The master table is bound only
' after all eight relations exist; the view is then grouped by stage name, sorted and collapsed.
' The shared form flag bPrimeraVezDocu is passed to every builder call and set to True once
' loading ends.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Office.Utils
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.XtraCharts.CrosshairOptionsAxisLabels
Imports DevExpress.XtraEditors.TextBlock
Imports DevExpress.Spreadsheet
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraEditors.Filtering.Templates
Imports Google.Apis.Drive.v3.Data.Comment
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraReports.Wizards3
Imports DevExpress.XtraEditors.NavigationButtonLayout
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars.Docking.Helpers
Imports DevExpress.XtraTab.Helpers
Imports DevExpress.Internal
Imports DevExpress.XtraScheduler.Commands
Imports DevExpress.XtraBars, Funciones
Imports DevExpress.XtraGrid.Views.BandedGrid, DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet.Formulas
Imports DevExpress.XtraRichEdit.API
Imports DevExpress.Export

Partial Public Class frmWeddingPlanner
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' bArchivado is concatenated as plain digits into both WHERE clauses as
    ''' CRM_Eventos.bolArchivado=&lt;value&gt;, so the caller picks which archive state the grid
    ''' lists; passing 0 yields bolArchivado=0.
    ''' </summary>
    Private Sub LlenaGridGrupos(ByVal bArchivado As Integer)
        ' A new DataSet is created on every call, so the relation names added below never meet
        ' those of an earlier load inside this set.
        Dim dsGruposSocio As New DataSet
        Dim sSql As String
        ' Column spec: each row describes one grid column, with the caption at index 0, the field
        ' name at 1, the width as text at 2 and the editor type at 3. It is re-dimensioned for
        ' every table.
        Dim sDatosGridView As String(,)
        Dim tbDatos, _TableGrids As DataTable
        Dim gridConsulta As New DiseñoGrid
        ' CLng turns Nothing into 0, so an empty code filters numIdWPlanner=0. A DBNull or
        ' non-numeric EditValue throws before any query runs, and a fractional value is rounded to
        ' the nearest even whole number.
        Dim nIdWPlanner As Long = CLng(txtCodigo.EditValue)

        ' The two queries differ only in the user filter. With MultiUsuarioCRM on, events of every
        ' user except 0 are listed; with it off, only events whose numIdUsuario equals
        ' objFunciones.UsuarioNum are listed.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            ' The query starts from CRM and left-joins the events, but the WHERE tests CRM_Eventos
            ' columns. A stage with no event brings NULLs that fail those tests, so only stages
            ' with matching events return rows. Rows are ordered by fFechaEvento.
            sSql = "SELECT CRM_Eventos.HoraCalendario, CRM_Eventos.HoraCalendarioFin,CRM_Eventos.strObserva, " &
                "CRM_Eventos.strFotografo, CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.bCobrado , " &
                "CRM_Eventos.bFacturado, CRM_Eventos.numIdEspacio, " &
                "CRM_Eventos.bolAdjuntos, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, CRM_Eventos.strDJ, " &
                 "CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, " &
                "CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento " &
                "FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
                "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
                "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
                "WHERE CRM_Eventos.numIdUsuario<>0 AND CRM_Eventos.bolArchivado=" & bArchivado & " AND CRM_Eventos.numIdWPlanner=" & nIdWPlanner &
                " ORDER BY CRM_Eventos.fFechaEvento"
        Else
            ' Same select list as the multi-user query, except that numIdUsuario and nCdCliente
            ' swap places. Example: with UsuarioNum 3, bArchivado 0 and code 12, the filter reads
            ' numIdUsuario=3 AND bolArchivado=0 AND numIdWPlanner=12.
            sSql = "SELECT CRM_Eventos.HoraCalendario, CRM_Eventos.HoraCalendarioFin,CRM_Eventos.strObserva, " &
                "CRM_Eventos.strFotografo, CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.bCobrado , " &
                "CRM_Eventos.bFacturado, CRM_Eventos.numIdEspacio, " &
                "CRM_Eventos.bolAdjuntos, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, CRM_Eventos.strDJ, " &
                "CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, " &
                "CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.numIdUsuario, CRM_Eventos.nCdCliente, " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento " &
                "FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
                "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
                "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
                "WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum & " AND CRM_Eventos.bolArchivado=" & bArchivado & " AND CRM_Eventos.numIdWPlanner=" & nIdWPlanner &
                " ORDER BY CRM_Eventos.fFechaEvento"
        End If

        ' Upper bounds are inclusive in VB, so (29, 3) gives 30 rows of 4 entries each. Every row
        ' from 0 to 29 is filled below, and adding a column means raising the 29 and appending a
        ' row.
        ReDim sDatosGridView(29, 3)
        ' numID is the parent column of all eight relations built below. It stays in the data but
        ' is hidden once the grid is bound.
        sDatosGridView(0, 0) = "ID" : sDatosGridView(0, 1) = "numID" : sDatosGridView(0, 2) = "30" : sDatosGridView(0, 3) = "Entero"
        ' bolAdjuntos and strTienePedido get columns here but are hidden after binding.
        sDatosGridView(1, 0) = "A" : sDatosGridView(1, 1) = "bolAdjuntos" : sDatosGridView(1, 2) = "25" : sDatosGridView(1, 3) = "CheckBox"
        ' imgClip and imgWhatsapp are not in the SELECT list. Their rows carry a blank caption and
        ' type "Object".
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgClip" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "strTienePedido" : sDatosGridView(3, 2) = "20" : sDatosGridView(3, 3) = "Texto"

        ' "Memo" is used for the longer free-text fields (names, place, contact); shorter text
        ' uses "Texto".
        sDatosGridView(4, 0) = "Nombre" : sDatosGridView(4, 1) = "strNombreCliente" : sDatosGridView(4, 2) = "250" : sDatosGridView(4, 3) = "Memo"
        ' nCdEvento holds a code. The Eventos lookup attached after binding shows sNombreEvento in
        ' its place.
        sDatosGridView(5, 0) = "Tipo Evento" : sDatosGridView(5, 1) = "nCdEvento" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Texto"
        ' Event start, end and notice dates use "FechaLetras", while every detail table dates its
        ' documents with "Fecha".
        sDatosGridView(6, 0) = "Fecha Inicio" : sDatosGridView(6, 1) = "fFechaEvento" : sDatosGridView(6, 2) = "95" : sDatosGridView(6, 3) = "FechaLetras"
        sDatosGridView(7, 0) = "Fecha Fin" : sDatosGridView(7, 1) = "fFechaEventoFin" : sDatosGridView(7, 2) = "95" : sDatosGridView(7, 3) = "FechaLetras"
        ' numIdUsuario is shown through the ConfiguracionUsuarios lookup attached after binding.
        sDatosGridView(8, 0) = "Usuario Encargado" : sDatosGridView(8, 1) = "numIdUsuario" : sDatosGridView(8, 2) = "150" : sDatosGridView(8, 3) = "Entero"
        sDatosGridView(9, 0) = "Lugar" : sDatosGridView(9, 1) = "sLugar" : sDatosGridView(9, 2) = "200" : sDatosGridView(9, 3) = "Memo"
        ' numIdEspacio is shown through the CRM_Espacios lookup attached after binding.
        sDatosGridView(10, 0) = "Nombre Espacio" : sDatosGridView(10, 1) = "numIdEspacio" : sDatosGridView(10, 2) = "150" : sDatosGridView(10, 3) = "Entero"

        ' IdEtapa is shown through the CRM lookup set right after the master table is built.
        ' Grouping, however, uses sNombreEtapa, not this column.
        sDatosGridView(11, 0) = "Etapa" : sDatosGridView(11, 1) = "IdEtapa" : sDatosGridView(11, 2) = "120" : sDatosGridView(11, 3) = "Entero"
        sDatosGridView(12, 0) = "DiscJockey" : sDatosGridView(12, 1) = "strDJ" : sDatosGridView(12, 2) = "90" : sDatosGridView(12, 3) = "Texto"
        sDatosGridView(13, 0) = "Fotógrafo" : sDatosGridView(13, 1) = "strFotografo" : sDatosGridView(13, 2) = "90" : sDatosGridView(13, 3) = "Texto"
        sDatosGridView(14, 0) = " " : sDatosGridView(14, 1) = "imgWhatsapp" : sDatosGridView(14, 2) = "25" : sDatosGridView(14, 3) = "Object"
        sDatosGridView(15, 0) = "Teléfono" : sDatosGridView(15, 1) = "sTelefono1" : sDatosGridView(15, 2) = "90" : sDatosGridView(15, 3) = "Texto"
        sDatosGridView(16, 0) = "Día" : sDatosGridView(16, 1) = "bolDia" : sDatosGridView(16, 2) = "60" : sDatosGridView(16, 3) = "CheckBox"
        sDatosGridView(17, 0) = "Noche" : sDatosGridView(17, 1) = "bolNoche" : sDatosGridView(17, 2) = "70" : sDatosGridView(17, 3) = "CheckBox"
        sDatosGridView(18, 0) = "Cliente" : sDatosGridView(18, 1) = "nCdCliente" : sDatosGridView(18, 2) = "30" : sDatosGridView(18, 3) = "Entero"
        ' sNombreEtapa comes from the CRM side of the join. It becomes the grouping column and is
        ' hidden as a cell column.
        sDatosGridView(19, 0) = " " : sDatosGridView(19, 1) = "sNombreEtapa" : sDatosGridView(19, 2) = "300" : sDatosGridView(19, 3) = "Texto"
        sDatosGridView(20, 0) = "Solicitado por" : sDatosGridView(20, 1) = "sContacto" : sDatosGridView(20, 2) = "130" : sDatosGridView(20, 3) = "Memo"
        ' strNombre comes from Clientes through nCdCliente and is NULL when no client row matches.
        ' It is separate from strNombreCliente, which is stored on the event itself.
        sDatosGridView(21, 0) = "Cliente" : sDatosGridView(21, 1) = "strNombre" : sDatosGridView(21, 2) = "210" : sDatosGridView(21, 3) = "Memo"
        sDatosGridView(22, 0) = "E-mail" : sDatosGridView(22, 1) = "sEmail" : sDatosGridView(22, 2) = "200" : sDatosGridView(22, 3) = "Texto"
        sDatosGridView(23, 0) = "Cobrado" : sDatosGridView(23, 1) = "bCobrado" : sDatosGridView(23, 2) = "80" : sDatosGridView(23, 3) = "CheckBox"
        sDatosGridView(24, 0) = "Facturado" : sDatosGridView(24, 1) = "bFacturado" : sDatosGridView(24, 2) = "90" : sDatosGridView(24, 3) = "CheckBox"

        sDatosGridView(25, 0) = "Fecha Aviso" : sDatosGridView(25, 1) = "fecFechaAviso" : sDatosGridView(25, 2) = "95" : sDatosGridView(25, 3) = "FechaLetras"
        sDatosGridView(26, 0) = "Observaciones" : sDatosGridView(26, 1) = "strObserva" : sDatosGridView(26, 2) = "200" : sDatosGridView(26, 3) = "Texto"

        ' Both time columns use the "Hora" editor type.
        sDatosGridView(27, 0) = "Hora Inicio" : sDatosGridView(27, 1) = "HoraCalendario" : sDatosGridView(27, 2) = "90" : sDatosGridView(27, 3) = "Hora"
        sDatosGridView(28, 0) = "Hora Fin" : sDatosGridView(28, 1) = "HoraCalendarioFin" : sDatosGridView(28, 2) = "80" : sDatosGridView(28, 3) = "Hora"

        ' bolArchivado is the last row and is made visible again after grouping. In every loaded
        ' row it equals the bArchivado value used to filter this load.
        sDatosGridView(29, 0) = "Archivar..." : sDatosGridView(29, 1) = "bolArchivado" : sDatosGridView(29, 2) = "90" : sDatosGridView(29, 3) = "CheckBox"

        ' The builder receives the grid, the view, the captions, the spec, the table name
        ' CRM_Eventos, the query and bPrimeraVezDocu, and returns the DataTable used as master.
        ' Every later call passes the same grdGrupos but a different detail view.
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, "Eventos", sDatosGridView, "Listado de Eventos", "CRM_Eventos", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)
        ' tbDatos keeps the master because _TableGrids is reused for each detail table. Every
        ' Relations.Add looks the master up by tbDatos.TableName.
        tbDatos = _TableGrids

        ' The master must be in the DataSet before any relation refers to it. DataSet.Tables.Add
        ' rejects a table that belongs to another DataSet or whose name is already in this one.
        dsGruposSocio.Tables.Add(tbDatos)


        sSql = "SELECT IdEtapa, sNombreEtapa FROM CRM"
        ' Arguments: the field to replace, the key caption and width, the display field, its
        ' caption and width, then the key field again; the later lookup calls use the same layout.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdGruposView, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa", False, False, False, "", "", 0, False, Nothing)

        'Consulto los datos para el Grid
        sSql = "SELECT PreClientes.strNomCliente, PreClientes.bolAlquiler, " & _
               "PreClientes.strNumPresupuesto, PreClientes.numIdEvento, PreClientes.fecFecha, " & _
               "ConPreClientes.strReferencia, ConPreClientes.strDescripcion, " & _
               "ConPreClientes.numCdAlmacen, ConPreClientes.numCantidad, ConPreClientes.numPrecio, " & _
               "ConPreClientes.numServidas, ConPreClientes.numDto, ConPreClientes.numImporte " & _
               "FROM ConPreClientes INNER JOIN PreClientes " & _
               "ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto " & _
               "ORDER BY PreClientes.fecFecha DESC "

        ' ReDim without Preserve discards the master spec and allocates 15 fresh rows for this
        ' table.
        ReDim sDatosGridView(14, 3)
        ' None of the detail queries filters by event. Each reads every line of every document,
        ' newest first, and the relation decides which lines appear under an event.
        sDatosGridView(0, 0) = "Nº Presupuesto" : sDatosGridView(0, 1) = "strNumPresupuesto" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
        sDatosGridView(1, 0) = "Fecha" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "imgEvolRef" : sDatosGridView(3, 2) = "25" : sDatosGridView(3, 3) = "Object"
        sDatosGridView(4, 0) = "Referencia" : sDatosGridView(4, 1) = "strReferencia" : sDatosGridView(4, 2) = "120" : sDatosGridView(4, 3) = "Texto"
        sDatosGridView(5, 0) = "Descripción" : sDatosGridView(5, 1) = "strDescripcion" : sDatosGridView(5, 2) = "350" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Cantidad" : sDatosGridView(6, 1) = "numCantidad" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Cantidad"
        sDatosGridView(7, 0) = " " : sDatosGridView(7, 1) = "imgImagen" : sDatosGridView(7, 2) = "25" : sDatosGridView(7, 3) = "Object"
        ' numServidas is captioned by table: "Pedidas" on the Pre tables, "Albaranadas" on the Ped
        ' tables and "Facturadas" on the Alb tables. The Fac queries do not select it.
        sDatosGridView(8, 0) = "Pedidas" : sDatosGridView(8, 1) = "numServidas" : sDatosGridView(8, 2) = "80" : sDatosGridView(8, 3) = "Cantidad"
        ' Clientes tables show numPrecio as "P. Venta"; the Proveedores tables show numCoste as
        ' "P. Coste" in the same slot.
        sDatosGridView(9, 0) = "P. Venta" : sDatosGridView(9, 1) = "numPrecio" : sDatosGridView(9, 2) = "85" : sDatosGridView(9, 3) = "Precio"
        sDatosGridView(10, 0) = "% Dto." : sDatosGridView(10, 1) = "numDto" : sDatosGridView(10, 2) = "80" : sDatosGridView(10, 3) = "Cantidad"
        sDatosGridView(11, 0) = "Importe" : sDatosGridView(11, 1) = "numImporte" : sDatosGridView(11, 2) = "95" : sDatosGridView(11, 3) = "Importe"
        sDatosGridView(12, 0) = "Almacen" : sDatosGridView(12, 1) = "numCdAlmacen" : sDatosGridView(12, 2) = "100" : sDatosGridView(12, 3) = "Entero"
        sDatosGridView(13, 0) = "Cliente" : sDatosGridView(13, 1) = "strNomCliente" : sDatosGridView(13, 2) = "200" : sDatosGridView(13, 3) = "Entero"
        ' bolAlquiler comes from the header table, not the line table, so it repeats on every line
        ' of one document.
        sDatosGridView(14, 0) = "A" : sDatosGridView(14, 1) = "bolAlquiler" : sDatosGridView(14, 2) = "30" : sDatosGridView(14, 3) = "CheckBox"
        ' This call builds the table shown in grdPreV, a detail view of the same grdGrupos
        ' control.
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdPreV, "Referencias Incluídas", sDatosGridView, "Presupuestos Cliente", "ConPreClientes", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        ' The table is added before its relation, since Relations.Add resolves both tables through
        ' the DataSet.
        dsGruposSocio.Tables.Add(_TableGrids)
        ' Parent is numID, child is numIdEvento, and the last argument False creates no
        ' constraints. Example: event 57 shows only lines with numIdEvento 57, while lines
        ' pointing at events this load filtered out stay in the child table without a parent. Both
        ' columns must share a data type or the call throws.
        dsGruposSocio.Relations.Add("PresupuestoV", dsGruposSocio.Tables(tbDatos.TableName).Columns("numID"), dsGruposSocio.Tables(_TableGrids.TableName).Columns("numIdEvento"), False)

        ' Each detail view has its own columns, so the Almacenes lookup is attached again for
        ' every view; the query text is identical each time.
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPreV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        'Consulto los datos para el Grid
        sSql = "SELECT PedClientes.bolAlquiler, PedClientes.strNomCliente, PedClientes.strNumPedido, PedClientes.numIdEvento , PedClientes.fecFecha, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, " & _
               "ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numPrecio, ConPedClientes.numServidas, ConPedClientes.numDto, ConPedClientes.numImporte " & _
               "FROM ConPedClientes INNER JOIN PedClientes " & _
               "ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " & _
               "ORDER BY PedClientes.fecFecha DESC "

        ' Same shape as the Pre block, with PedClientes joined to its lines on strNumPedido.
        ReDim sDatosGridView(14, 3)
        sDatosGridView(0, 0) = "Nº Pedido" : sDatosGridView(0, 1) = "strNumPedido" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
        sDatosGridView(1, 0) = "Fecha" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "imgEvolRef" : sDatosGridView(3, 2) = "25" : sDatosGridView(3, 3) = "Object"
        sDatosGridView(4, 0) = "Referencia" : sDatosGridView(4, 1) = "strReferencia" : sDatosGridView(4, 2) = "120" : sDatosGridView(4, 3) = "Texto"
        sDatosGridView(5, 0) = "Descripción" : sDatosGridView(5, 1) = "strDescripcion" : sDatosGridView(5, 2) = "350" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Cantidad" : sDatosGridView(6, 1) = "numCantidad" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Cantidad"
        sDatosGridView(7, 0) = " " : sDatosGridView(7, 1) = "imgImagen" : sDatosGridView(7, 2) = "25" : sDatosGridView(7, 3) = "Object"
        ' For Ped tables, numServidas is captioned "Albaranadas".
        sDatosGridView(8, 0) = "Albaranadas" : sDatosGridView(8, 1) = "numServidas" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Cantidad"
        sDatosGridView(9, 0) = "P. Venta" : sDatosGridView(9, 1) = "numPrecio" : sDatosGridView(9, 2) = "85" : sDatosGridView(9, 3) = "Precio"
        sDatosGridView(10, 0) = "% Dto." : sDatosGridView(10, 1) = "numDto" : sDatosGridView(10, 2) = "80" : sDatosGridView(10, 3) = "Cantidad"
        sDatosGridView(11, 0) = "Importe" : sDatosGridView(11, 1) = "numImporte" : sDatosGridView(11, 2) = "95" : sDatosGridView(11, 3) = "Importe"
        sDatosGridView(12, 0) = "Almacen" : sDatosGridView(12, 1) = "numCdAlmacen" : sDatosGridView(12, 2) = "100" : sDatosGridView(12, 3) = "Entero"
        sDatosGridView(13, 0) = "Cliente" : sDatosGridView(13, 1) = "strNomCliente" : sDatosGridView(13, 2) = "200" : sDatosGridView(13, 3) = "Entero"
        sDatosGridView(14, 0) = "A" : sDatosGridView(14, 1) = "bolAlquiler" : sDatosGridView(14, 2) = "30" : sDatosGridView(14, 3) = "CheckBox"
        ' This call builds the table shown in grdPedV, again under grdGrupos.
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdPedV, "Referencias Incluídas", sDatosGridView, "Pedidos Cliente", "ConPedClientes", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        dsGruposSocio.Tables.Add(_TableGrids)
        ' Relation names must be unique within the DataSet, since Relations.Add throws on a
        ' duplicate. Each block uses its own name, with V for the Clientes side and C for the
        ' Proveedores side.
        dsGruposSocio.Relations.Add("PedidoV", dsGruposSocio.Tables(tbDatos.TableName).Columns("numID"), dsGruposSocio.Tables(_TableGrids.TableName).Columns("numIdEvento"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPedV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Consulto los datos para el Grid
        sSql = "SELECT AlbClientes.bolAlquiler, AlbClientes.strNomCliente, AlbClientes.strNumAlbaran, AlbClientes.numIdEvento , AlbClientes.fecFecha, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, " & _
              "ConAlbClientes.numCdAlmacen, ConAlbClientes.numCantidad, ConAlbClientes.numPrecio, ConAlbClientes.numServidas, ConAlbClientes.numDto, ConAlbClientes.numImporte " & _
              "FROM ConAlbClientes INNER JOIN AlbClientes " & _
              "ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran " & _
              "ORDER BY AlbClientes.fecFecha DESC "

        ' Same shape again, with AlbClientes joined to its lines on strNumAlbaran.
        ReDim sDatosGridView(14, 3)
        sDatosGridView(0, 0) = "Nº Albarán" : sDatosGridView(0, 1) = "strNumAlbaran" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
        sDatosGridView(1, 0) = "Fecha" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "imgEvolRef" : sDatosGridView(3, 2) = "25" : sDatosGridView(3, 3) = "Object"
        sDatosGridView(4, 0) = "Referencia" : sDatosGridView(4, 1) = "strReferencia" : sDatosGridView(4, 2) = "120" : sDatosGridView(4, 3) = "Texto"
        sDatosGridView(5, 0) = "Descripción" : sDatosGridView(5, 1) = "strDescripcion" : sDatosGridView(5, 2) = "350" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Cantidad" : sDatosGridView(6, 1) = "numCantidad" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Cantidad"
        sDatosGridView(7, 0) = " " : sDatosGridView(7, 1) = "imgImagen" : sDatosGridView(7, 2) = "25" : sDatosGridView(7, 3) = "Object"
        ' For Alb tables, numServidas is captioned "Facturadas".
        sDatosGridView(8, 0) = "Facturadas" : sDatosGridView(8, 1) = "numServidas" : sDatosGridView(8, 2) = "90" : sDatosGridView(8, 3) = "Cantidad"
        sDatosGridView(9, 0) = "P. Venta" : sDatosGridView(9, 1) = "numPrecio" : sDatosGridView(9, 2) = "85" : sDatosGridView(9, 3) = "Precio"
        sDatosGridView(10, 0) = "% Dto." : sDatosGridView(10, 1) = "numDto" : sDatosGridView(10, 2) = "80" : sDatosGridView(10, 3) = "Cantidad"
        sDatosGridView(11, 0) = "Importe" : sDatosGridView(11, 1) = "numImporte" : sDatosGridView(11, 2) = "95" : sDatosGridView(11, 3) = "Importe"
        sDatosGridView(12, 0) = "Almacen" : sDatosGridView(12, 1) = "numCdAlmacen" : sDatosGridView(12, 2) = "100" : sDatosGridView(12, 3) = "Entero"
        sDatosGridView(13, 0) = "Cliente" : sDatosGridView(13, 1) = "strNomCliente" : sDatosGridView(13, 2) = "200" : sDatosGridView(13, 3) = "Entero"
        sDatosGridView(14, 0) = "A" : sDatosGridView(14, 1) = "bolAlquiler" : sDatosGridView(14, 2) = "30" : sDatosGridView(14, 3) = "CheckBox"
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdAlbV, "Referencias Incluídas", sDatosGridView, "Albaranes Cliente", "ConAlbClientes", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        dsGruposSocio.Tables.Add(_TableGrids)
        ' AlbaranV links the Alb customer lines to their events through numIdEvento.
        dsGruposSocio.Relations.Add("AlbaranV", dsGruposSocio.Tables(tbDatos.TableName).Columns("numID"), dsGruposSocio.Tables(_TableGrids.TableName).Columns("numIdEvento"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        'Consulto los datos para el Grid
        sSql = "SELECT FacClientes.bolAlquiler, FacClientes.strNomCliente, FacClientes.strNumFactura, FacClientes.numIdEvento , FacClientes.fecFecha, ConFacClientes.strReferencia, ConFacClientes.strDescripcion, " & _
               "ConFacClientes.numCdAlmacen, ConFacClientes.numCantidad, ConFacClientes.numPrecio, ConFacClientes.numDto, ConFacClientes.numImporte " & _
               "FROM ConFacClientes INNER JOIN FacClientes " & _
               "ON ConFacClientes.strNumFactura = FacClientes.strNumFactura " & _
               "ORDER BY FacClientes.fecFecha DESC "

        ' Only 14 rows here, because this query has no numServidas. Every later row moves up by
        ' one, so numPrecio sits at index 8 instead of 9.
        ReDim sDatosGridView(13, 3)
        sDatosGridView(0, 0) = "Nº Factura" : sDatosGridView(0, 1) = "strNumFactura" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
        sDatosGridView(1, 0) = "Fecha" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "imgEvolRef" : sDatosGridView(3, 2) = "25" : sDatosGridView(3, 3) = "Object"
        sDatosGridView(4, 0) = "Referencia" : sDatosGridView(4, 1) = "strReferencia" : sDatosGridView(4, 2) = "120" : sDatosGridView(4, 3) = "Texto"
        sDatosGridView(5, 0) = "Descripción" : sDatosGridView(5, 1) = "strDescripcion" : sDatosGridView(5, 2) = "350" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Cantidad" : sDatosGridView(6, 1) = "numCantidad" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Cantidad"
        sDatosGridView(7, 0) = " " : sDatosGridView(7, 1) = "imgImagen" : sDatosGridView(7, 2) = "25" : sDatosGridView(7, 3) = "Object"
        ' The shifted rows start here. Compare this spec with the Alb spec by field name, not by
        ' index.
        sDatosGridView(8, 0) = "P. Venta" : sDatosGridView(8, 1) = "numPrecio" : sDatosGridView(8, 2) = "85" : sDatosGridView(8, 3) = "Precio"
        sDatosGridView(9, 0) = "% Dto." : sDatosGridView(9, 1) = "numDto" : sDatosGridView(9, 2) = "80" : sDatosGridView(9, 3) = "Cantidad"
        sDatosGridView(10, 0) = "Importe" : sDatosGridView(10, 1) = "numImporte" : sDatosGridView(10, 2) = "95" : sDatosGridView(10, 3) = "Importe"
        sDatosGridView(11, 0) = "Almacen" : sDatosGridView(11, 1) = "numCdAlmacen" : sDatosGridView(11, 2) = "100" : sDatosGridView(11, 3) = "Entero"
        sDatosGridView(12, 0) = "Cliente" : sDatosGridView(12, 1) = "strNomCliente" : sDatosGridView(12, 2) = "200" : sDatosGridView(12, 3) = "Entero"
        sDatosGridView(13, 0) = "A" : sDatosGridView(13, 1) = "bolAlquiler" : sDatosGridView(13, 2) = "30" : sDatosGridView(13, 3) = "CheckBox"
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdFacV, "Referencias Incluídas", sDatosGridView, "Facturas Cliente", "ConFacClientes", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        dsGruposSocio.Tables.Add(_TableGrids)
        ' FacturaV is the last Clientes-side relation; the next four blocks repeat the pattern for
        ' Proveedores.
        dsGruposSocio.Relations.Add("FacturaV", dsGruposSocio.Tables(tbDatos.TableName).Columns("numID"), dsGruposSocio.Tables(_TableGrids.TableName).Columns("numIdEvento"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFacV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'PRESUPUESTOS PROVEEDOR 
        'Consulto los datos para el Grid
        sSql = "SELECT PreProveedores.strNomProve, PreProveedores.bolAlquiler, " &
               "PreProveedores.strNumPresupuesto, PreProveedores.numIdEvento, PreProveedores.fecFecha, " &
               "ConPreProveedores.strReferencia, ConPreProveedores.strDescripcion, " &
               "ConPreProveedores.numCdAlmacen, ConPreProveedores.numCantidad, ConPreProveedores.numCoste, " &
               "ConPreProveedores.numServidas, ConPreProveedores.numDto, ConPreProveedores.numImporte " &
               "FROM ConPreProveedores INNER JOIN PreProveedores " &
               "ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto " &
               "ORDER BY PreProveedores.fecFecha DESC "

        ' The Proveedores blocks select strNomProve and numCoste where the Clientes blocks select
        ' strNomCliente and numPrecio; the rest is the same.
        ReDim sDatosGridView(14, 3)
        sDatosGridView(0, 0) = "Nº Presupuesto" : sDatosGridView(0, 1) = "strNumPresupuesto" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
        sDatosGridView(1, 0) = "Fecha" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "imgEvolRef" : sDatosGridView(3, 2) = "25" : sDatosGridView(3, 3) = "Object"
        sDatosGridView(4, 0) = "Referencia" : sDatosGridView(4, 1) = "strReferencia" : sDatosGridView(4, 2) = "120" : sDatosGridView(4, 3) = "Texto"
        sDatosGridView(5, 0) = "Descripción" : sDatosGridView(5, 1) = "strDescripcion" : sDatosGridView(5, 2) = "350" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Cantidad" : sDatosGridView(6, 1) = "numCantidad" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Cantidad"
        sDatosGridView(7, 0) = " " : sDatosGridView(7, 1) = "imgImagen" : sDatosGridView(7, 2) = "25" : sDatosGridView(7, 3) = "Object"
        sDatosGridView(8, 0) = "Pedidas" : sDatosGridView(8, 1) = "numServidas" : sDatosGridView(8, 2) = "80" : sDatosGridView(8, 3) = "Cantidad"
        ' numCoste takes the slot that numPrecio uses in the Clientes specs, captioned "P. Coste".
        sDatosGridView(9, 0) = "P. Coste" : sDatosGridView(9, 1) = "numCoste" : sDatosGridView(9, 2) = "85" : sDatosGridView(9, 3) = "Precio"
        sDatosGridView(10, 0) = "% Dto." : sDatosGridView(10, 1) = "numDto" : sDatosGridView(10, 2) = "80" : sDatosGridView(10, 3) = "Cantidad"
        sDatosGridView(11, 0) = "Importe" : sDatosGridView(11, 1) = "numImporte" : sDatosGridView(11, 2) = "95" : sDatosGridView(11, 3) = "Importe"
        sDatosGridView(12, 0) = "Almacen" : sDatosGridView(12, 1) = "numCdAlmacen" : sDatosGridView(12, 2) = "100" : sDatosGridView(12, 3) = "Entero"
        sDatosGridView(13, 0) = "Proveedor" : sDatosGridView(13, 1) = "strNomProve" : sDatosGridView(13, 2) = "200" : sDatosGridView(13, 3) = "Entero"
        sDatosGridView(14, 0) = "A" : sDatosGridView(14, 1) = "bolAlquiler" : sDatosGridView(14, 2) = "30" : sDatosGridView(14, 3) = "CheckBox"
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdPreC, "Referencias Incluídas", sDatosGridView, "Presupuestos Proveedores", "ConPreProveedores", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        dsGruposSocio.Tables.Add(_TableGrids)
        ' PresupuestoC is the supplier counterpart of PresupuestoV and also hangs off numID.
        dsGruposSocio.Relations.Add("PresupuestoC", dsGruposSocio.Tables(tbDatos.TableName).Columns("numID"), dsGruposSocio.Tables(_TableGrids.TableName).Columns("numIdEvento"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPreC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        'Consulto los datos para el Grid
        sSql = "SELECT PedProveedores.bolAlquiler, PedProveedores.strNomProve, PedProveedores.strNumPedido, PedProveedores.numIdEvento , PedProveedores.fecFecha, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, " & _
               "ConPedProveedores.numCdAlmacen, ConPedProveedores.numCantidad, ConPedProveedores.numCoste, ConPedProveedores.numServidas, ConPedProveedores.numDto, ConPedProveedores.numImporte " & _
               "FROM ConPedProveedores INNER JOIN PedProveedores " & _
               "ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido " & _
               "ORDER BY PedProveedores.fecFecha DESC "

        ' PedProveedores is joined to its lines on strNumPedido, as on the customer side.
        ReDim sDatosGridView(14, 3)
        sDatosGridView(0, 0) = "Nº Pedido" : sDatosGridView(0, 1) = "strNumPedido" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
        sDatosGridView(1, 0) = "Fecha" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "imgEvolRef" : sDatosGridView(3, 2) = "25" : sDatosGridView(3, 3) = "Object"
        sDatosGridView(4, 0) = "Referencia" : sDatosGridView(4, 1) = "strReferencia" : sDatosGridView(4, 2) = "120" : sDatosGridView(4, 3) = "Texto"
        sDatosGridView(5, 0) = "Descripción" : sDatosGridView(5, 1) = "strDescripcion" : sDatosGridView(5, 2) = "350" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Cantidad" : sDatosGridView(6, 1) = "numCantidad" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Cantidad"
        sDatosGridView(7, 0) = " " : sDatosGridView(7, 1) = "imgImagen" : sDatosGridView(7, 2) = "25" : sDatosGridView(7, 3) = "Object"
        ' As for customer orders, numServidas is captioned "Albaranadas" here.
        sDatosGridView(8, 0) = "Albaranadas" : sDatosGridView(8, 1) = "numServidas" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Cantidad"
        sDatosGridView(9, 0) = "P. Coste" : sDatosGridView(9, 1) = "numCoste" : sDatosGridView(9, 2) = "85" : sDatosGridView(9, 3) = "Precio"
        sDatosGridView(10, 0) = "% Dto." : sDatosGridView(10, 1) = "numDto" : sDatosGridView(10, 2) = "80" : sDatosGridView(10, 3) = "Cantidad"
        sDatosGridView(11, 0) = "Importe" : sDatosGridView(11, 1) = "numImporte" : sDatosGridView(11, 2) = "95" : sDatosGridView(11, 3) = "Importe"
        sDatosGridView(12, 0) = "Almacen" : sDatosGridView(12, 1) = "numCdAlmacen" : sDatosGridView(12, 2) = "100" : sDatosGridView(12, 3) = "Entero"
        sDatosGridView(13, 0) = "Proveedor" : sDatosGridView(13, 1) = "strNomProve" : sDatosGridView(13, 2) = "200" : sDatosGridView(13, 3) = "Entero"
        sDatosGridView(14, 0) = "A" : sDatosGridView(14, 1) = "bolAlquiler" : sDatosGridView(14, 2) = "30" : sDatosGridView(14, 3) = "CheckBox"
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdPedC, "Referencias Incluídas", sDatosGridView, "Pedidos Proveedores", "ConPedProveedores", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        dsGruposSocio.Tables.Add(_TableGrids)
        ' PedidoC links the Ped supplier lines to their events through numIdEvento.
        dsGruposSocio.Relations.Add("PedidoC", dsGruposSocio.Tables(tbDatos.TableName).Columns("numID"), dsGruposSocio.Tables(_TableGrids.TableName).Columns("numIdEvento"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPedC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Consulto los datos para el Grid
        sSql = "SELECT AlbProveedores.bolAlquiler, AlbProveedores.strNomProve, AlbProveedores.strNumAlbaran, AlbProveedores.numIdEvento , AlbProveedores.fecFecha, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, " & _
              "ConAlbProveedores.numCdAlmacen, ConAlbProveedores.numCantidad, ConAlbProveedores.numCoste, ConAlbProveedores.numServidas, ConAlbProveedores.numDto, ConAlbProveedores.numImporte " & _
              "FROM ConAlbProveedores INNER JOIN AlbProveedores " & _
              "ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran " & _
              "ORDER BY AlbProveedores.fecFecha DESC "

        ' AlbProveedores is joined to its lines on strNumAlbaran.
        ReDim sDatosGridView(14, 3)
        sDatosGridView(0, 0) = "Nº Albarán" : sDatosGridView(0, 1) = "strNumAlbaran" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
        sDatosGridView(1, 0) = "Fecha" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "imgEvolRef" : sDatosGridView(3, 2) = "25" : sDatosGridView(3, 3) = "Object"
        sDatosGridView(4, 0) = "Referencia" : sDatosGridView(4, 1) = "strReferencia" : sDatosGridView(4, 2) = "120" : sDatosGridView(4, 3) = "Texto"
        sDatosGridView(5, 0) = "Descripción" : sDatosGridView(5, 1) = "strDescripcion" : sDatosGridView(5, 2) = "350" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Cantidad" : sDatosGridView(6, 1) = "numCantidad" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Cantidad"
        sDatosGridView(7, 0) = " " : sDatosGridView(7, 1) = "imgImagen" : sDatosGridView(7, 2) = "25" : sDatosGridView(7, 3) = "Object"
        ' As for customer delivery tables, numServidas is captioned "Facturadas" here.
        sDatosGridView(8, 0) = "Facturadas" : sDatosGridView(8, 1) = "numServidas" : sDatosGridView(8, 2) = "90" : sDatosGridView(8, 3) = "Cantidad"
        sDatosGridView(9, 0) = "P. Coste" : sDatosGridView(9, 1) = "numCoste" : sDatosGridView(9, 2) = "85" : sDatosGridView(9, 3) = "Precio"
        sDatosGridView(10, 0) = "% Dto." : sDatosGridView(10, 1) = "numDto" : sDatosGridView(10, 2) = "80" : sDatosGridView(10, 3) = "Cantidad"
        sDatosGridView(11, 0) = "Importe" : sDatosGridView(11, 1) = "numImporte" : sDatosGridView(11, 2) = "95" : sDatosGridView(11, 3) = "Importe"
        sDatosGridView(12, 0) = "Almacen" : sDatosGridView(12, 1) = "numCdAlmacen" : sDatosGridView(12, 2) = "100" : sDatosGridView(12, 3) = "Entero"
        sDatosGridView(13, 0) = "Proveedor" : sDatosGridView(13, 1) = "strNomProve" : sDatosGridView(13, 2) = "200" : sDatosGridView(13, 3) = "Entero"
        sDatosGridView(14, 0) = "A" : sDatosGridView(14, 1) = "bolAlquiler" : sDatosGridView(14, 2) = "30" : sDatosGridView(14, 3) = "CheckBox"
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdAlbC, "Referencias Incluídas", sDatosGridView, "Albaranes Proveedores", "ConAlbProveedores", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        dsGruposSocio.Tables.Add(_TableGrids)
        ' AlbaranC links the Alb supplier lines to their events through numIdEvento.
        dsGruposSocio.Relations.Add("AlbaranC", dsGruposSocio.Tables(tbDatos.TableName).Columns("numID"), dsGruposSocio.Tables(_TableGrids.TableName).Columns("numIdEvento"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        'Consulto los datos para el Grid
        sSql = "SELECT FacProveedores.bolAlquiler, FacProveedores.strNomProve, FacProveedores.strNumFactura, FacProveedores.numIdEvento , FacProveedores.fecFecha, ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, " & _
               "ConFacProveedores.numCdAlmacen, ConFacProveedores.numCantidad, ConFacProveedores.numCoste, ConFacProveedores.numDto, ConFacProveedores.numImporte " & _
               "FROM ConFacProveedores INNER JOIN FacProveedores " & _
               "ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura " & _
               "ORDER BY FacProveedores.fecFecha DESC "

        ' Sized to 14 rows like the customer Fac spec, since numServidas is absent from this query
        ' too.
        ReDim sDatosGridView(13, 3)
        sDatosGridView(0, 0) = "Nº Factura" : sDatosGridView(0, 1) = "strNumFactura" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
        sDatosGridView(1, 0) = "Fecha" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = " " : sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView(2, 2) = "25" : sDatosGridView(2, 3) = "Object"
        sDatosGridView(3, 0) = " " : sDatosGridView(3, 1) = "imgEvolRef" : sDatosGridView(3, 2) = "25" : sDatosGridView(3, 3) = "Object"
        sDatosGridView(4, 0) = "Referencia" : sDatosGridView(4, 1) = "strReferencia" : sDatosGridView(4, 2) = "120" : sDatosGridView(4, 3) = "Texto"
        sDatosGridView(5, 0) = "Descripción" : sDatosGridView(5, 1) = "strDescripcion" : sDatosGridView(5, 2) = "350" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Cantidad" : sDatosGridView(6, 1) = "numCantidad" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Cantidad"
        sDatosGridView(7, 0) = " " : sDatosGridView(7, 1) = "imgImagen" : sDatosGridView(7, 2) = "25" : sDatosGridView(7, 3) = "Object"
        ' From here the indexes are one lower than in the Alb supplier spec.
        sDatosGridView(8, 0) = "P. Coste" : sDatosGridView(8, 1) = "numCoste" : sDatosGridView(8, 2) = "85" : sDatosGridView(8, 3) = "Precio"
        sDatosGridView(9, 0) = "% Dto." : sDatosGridView(9, 1) = "numDto" : sDatosGridView(9, 2) = "80" : sDatosGridView(9, 3) = "Cantidad"
        sDatosGridView(10, 0) = "Importe" : sDatosGridView(10, 1) = "numImporte" : sDatosGridView(10, 2) = "95" : sDatosGridView(10, 3) = "Importe"
        sDatosGridView(11, 0) = "Almacen" : sDatosGridView(11, 1) = "numCdAlmacen" : sDatosGridView(11, 2) = "100" : sDatosGridView(11, 3) = "Entero"
        sDatosGridView(12, 0) = "Proveedor" : sDatosGridView(12, 1) = "strNomProve" : sDatosGridView(12, 2) = "200" : sDatosGridView(12, 3) = "Entero"
        sDatosGridView(13, 0) = "A" : sDatosGridView(13, 1) = "bolAlquiler" : sDatosGridView(13, 2) = "30" : sDatosGridView(13, 3) = "CheckBox"
        _TableGrids = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdFacC, "Referencias Incluídas", sDatosGridView, "Facturas Proveedores", "ConFacProveedores", sSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        dsGruposSocio.Tables.Add(_TableGrids)
        ' FacturaC is the eighth and last relation. The master is bound only after it exists.
        dsGruposSocio.Relations.Add("FacturaC", dsGruposSocio.Tables(tbDatos.TableName).Columns("numID"), dsGruposSocio.Tables(_TableGrids.TableName).Columns("numIdEvento"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFacC, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        ' Every builder call above received the flag's value from before this line. From here it
        ' stays True, and nothing in this method resets it.
        bPrimeraVezDocu = True

        ' The master table is bound, not the DataSet. Because tbDatos belongs to dsGruposSocio,
        ' its rows can still reach their child rows through the eight named relations.
        grdGrupos.DataSource = tbDatos

        ' RowCount is read after binding. With zero events the whole grid, details included, is
        ' hidden.
        If grdGruposView.RowCount > 0 Then
            grdGrupos.Visible = True
        Else
            grdGrupos.Visible = False
        End If

        ' Key and code columns are hidden only in the view. They stay in the data for the
        ' relations and the lookups.
        grdGruposView.Columns("numID").Visible = False
        grdGruposView.Columns("nCdCliente").Visible = False

        grdGruposView.Columns("sNombreEtapa").Visible = False
        grdGruposView.Columns("bolAdjuntos").Visible = False
        grdGruposView.Columns("strTienePedido").Visible = False
        ' Any grouping left on the stage columns, such as the group this method sets on
        ' sNombreEtapa in an earlier call, is cleared before sorting is configured.
        grdGruposView.Columns("IdEtapa").GroupIndex = -1
        grdGruposView.Columns("sNombreEtapa").GroupIndex = -1
        ' With SortMode Custom, the view raises its CustomColumnSort event for this column and
        ' takes the comparison from that handler. SortOrder only sets the direction.
        grdGruposView.Columns("sNombreEtapa").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        grdGruposView.Columns("sNombreEtapa").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        ' Registers an ascending sort on sNombreEtapa in the view's sort list, so the stage groups
        ' created below follow it.
        grdGruposView.SortInfo.Add(New DevExpress.XtraGrid.Columns.GridColumnSortInfo(grdGruposView.Columns("sNombreEtapa"), DevExpress.Data.ColumnSortOrder.Ascending))


        ' These three lookups are attached after binding, unlike the IdEtapa lookup, which was
        ' attached before the detail tables were built.
        sSql = "SELECT nCdEvento, sNombreEvento FROM Eventos"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)
        ' Shows the numIdUsuario column with strUsuario from ConfiguracionUsuarios.
        sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)
        ' Shows the numIdEspacio column with strEspacio from CRM_Espacios.
        sSql = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio", False, False, False, "", "", 0, False, Nothing)

        ' GroupIndex 0 makes the stage name the first group level. Being hidden, it appears only
        ' in the group rows.
        grdGruposView.Columns("sNombreEtapa").GroupIndex = 0
        ' Editing is turned on after all columns and lookups are in place, so the check box
        ' columns such as bolArchivado, bCobrado and bFacturado can be changed in the grid.
        grdGruposView.OptionsBehavior.Editable = True

        ' bolArchivado is forced visible after the other column changes.
        grdGruposView.Columns("bolArchivado").Visible = True

        ' Called after grouping is set, with the same sNombreEtapa field, grdGrupos and
        ' grdGruposView, plus the arguments False and 1.
        objFunciones.CrearGrupoGRID(grdGrupos, grdGruposView, "sNombreEtapa", False, 1)


        ' The flag is set to True a second time, after the grouping helper has run.
        bPrimeraVezDocu = True
        ' Collapsing comes last because it acts on the groups that exist at that moment. Each
        ' stage then shows as a single row until the user expands it.
        grdGruposView.CollapseAllGroups()

    End Sub

End Class
