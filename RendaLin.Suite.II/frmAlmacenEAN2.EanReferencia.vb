' Loads the warehouse stock screen as a nested grid. Articles for the selected warehouse sit at
' the top, their EAN codes below them, and under each EAN optional tables of history, current
' rentals, lost-material agenda entries and repair orders. CargarEanReferencia builds each level's
' SQL and column layout, gathers the resulting tables into one DataSet, links them with named
' relations on strReferencia and strEan, and binds the article table to grdEan. Which detail
' levels exist depends on bSoloCompraVenta and the chkHistorial, chkAlquilados, chkPerdidas and
' chkSat check boxes, while chkSoloRefConfirmCant changes both the article filter and which EAN
' columns are visible or editable. It reads form state such as slueAlmacen, slueEventoView,
' sTablaAlma and bTagsRfid, and sets bPrimeraVez to True once it finishes.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Export
Imports Funciones
Imports System.Data.SqlClient


Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Variables y Objetos "
#End Region

    ''' <summary>
    ''' Rebuilds every level from the database on each call. With bSoloCompraVenta True only
    ''' articles with bolCompraVenta=1 load and no EAN or detail levels are built. With False only
    ''' bolCompraVenta=0 articles load, and the EAN level plus any checked detail levels are added.
    ''' </summary>
    Public Sub CargarEanReferencia(Optional ByVal bSoloCompraVenta As Boolean = False)


        Dim sSQL As String
        ' Every level's table goes into this one DataSet because a DataRelation can only link
        ' tables that belong to the same DataSet.
        Dim rResultados As New DataSet

        ' sDatosGridView is reassigned for each level. Each row is {caption, field name, width,
        ' editor type}.
        Dim struDisenoGrid As DiseñoGrid
        Dim sFiltro As String = ""
        Dim sFiltroArticulosVenta As String

        ' The two branches are exclusive, so one call never mixes buy-and-sell articles with the
        ' others.
        If bSoloCompraVenta = True Then
            sFiltroArticulosVenta = " AND Articulos.bolCompraVenta=1 "
        Else

            sFiltroArticulosVenta = " AND Articulos.bolCompraVenta=0 "

        End If

        ' When the focused event code is 0, sFiltroTipo stays Nothing, which & concatenates as
        ' empty text, so no event-type condition is added.
        Dim sFiltroTipo As String

        If slueEventoView.GetFocusedRowCellValue("nCdEvento") <> 0 Then
            sFiltroTipo = " AND Articulos.nCdTipoEvento= " & slueEventoView.GetFocusedRowCellValue("nCdEvento")
        End If

        ' Generic and inactive articles are always excluded. The check box only chooses between
        ' bolConfirCantLaser=1 and bolConfirCantLaser=0.
        If Me.chkSoloRefConfirmCant.Checked = False Then

            sFiltro = " WHERE Articulos.bolConfirCantLaser=0 AND Articulos.bolGenerico=0 AND Articulos.bolInactivo=0 " & sFiltroArticulosVenta & sFiltroTipo
        Else

            sFiltro = " WHERE Articulos.bolConfirCantLaser=1 AND Articulos.bolGenerico=0 AND Articulos.bolInactivo=0 " & sFiltroArticulosVenta & sFiltroTipo
        End If

        ' sFiltro always begins with WHERE, which is why the warehouse condition can be appended
        ' with a plain AND. The LEFT OUTER JOIN keeps articles that have no EAN rows, and for
        ' those SUM returns NULL. Every non-aggregated column is repeated in GROUP BY. Example:
        ' EAN rows with coste 12.50 × stock 4 and coste 20 × stock 1 give numValorInven 50 + 20 =
        ' 70.
        sSQL = "SELECT DISTINCT Articulos.bolConfirCantLaser, " &
                                        "Articulos.strReferencia, " &
                                        "Articulos.strDescripcion, " &
                                        "Articulos.strCodFamilia, " &
                                        "Articulos.strCodSubFamilia, " &
                                        sTablaAlma & ".nReparaciones, " &
                                        sTablaAlma & ".numIdAlmacen, " &
                                        sTablaAlma & ".numStock, " &
                                        sTablaAlma & ".numAlquiladasVen, " &
                                        sTablaAlma & ".nDisponibleEans, " &
                                        sTablaAlma & ".nAgendaPend, " &
                                        sTablaAlma & ".numEnRevision, " & "SUM(Articulos_Ean.numCoste*Articulos_Ean.numStock) AS numValorInven, " &
                                        "Articulos.nCdTipoEvento " &
                                        "FROM Articulos INNER JOIN " & sTablaAlma & " ON Articulos.strReferencia = " & sTablaAlma & ".IdArticulo LEFT OUTER JOIN " &
                                        "Articulos_Ean ON Articulos.strReferencia = Articulos_Ean.strReferencia " & sFiltro & " AND " & sTablaAlma & ".numIdAlmacen=" & slueAlmacen.EditValue &
         " GROUP BY Articulos.bolConfirCantLaser, Articulos.strReferencia, Articulos.strDescripcion, Articulos.strCodFamilia, Articulos.strCodSubFamilia, " &
                sTablaAlma & ".nReparaciones, " & sTablaAlma & ".numIdAlmacen, " & sTablaAlma & ".numStock, " & sTablaAlma & ".numAlquiladasVen, " & sTablaAlma & ".nDisponibleEans, " & sTablaAlma & ".nAgendaPend, " &
                sTablaAlma & ".numEnRevision, Articulos.nCdTipoEvento ORDER BY Articulos.strReferencia"


        ' Field names in this layout are looked up again later through Columns("..."), so renaming
        ' one means changing those lookups as well.
        struDisenoGrid.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"}, {" ", "imgImpresionRec", "25", "Object"}, {"Descripción", "strDescripcion", "400", "Memo"},
                                        {"Stock", "numStock", "80", "Entero"}, {"Alquilados", "numAlquiladasVen", "100", "Entero"}, {"Disponibles", "nDisponibleEans", "105", "Entero"},
                                        {"Perdidas", "nAgendaPend", "90", "Entero"}, {"S.A.T.", "nReparaciones", "80", "Entero"}, {"En Revisión", "numEnRevision", "100", "Entero"},
                                        {"Familia", "strCodFamilia", "200", "Texto"}, {"Sub Familia", "strCodSubFamilia", "210", "Texto"}, {"Valor Inventario", "numValorInven", "130", "Importe"},
                                        {"Tipo Evento", "nCdTipoEvento", "140", "Entero"}}


        ' The returned table is the master level. It is later added to rResultados and becomes the
        ' grid's DataSource.
        Dim dtArti As DataTable = objDesignerGridBand.CrearColumnasGrid(grdEan, grdArtiView, "LISTADO ARTÍCULOS", struDisenoGrid.sDatosGridView, "LISTADO ARTÍCULOS", "Articulos", sSQL, False, bPrimeraVez, False, False, False)
        rResultados.Tables.Add(dtArti)


        ' Sumas imporetes....
        grdArtiView.Columns("numValorInven").Summary.Clear()
        ' Clearing the summary first stops repeated calls from stacking duplicate footer totals.
        ' "{0:c2}" formats the total as currency with two decimals.
        grdArtiView.Columns("numValorInven").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numValorInven", "{0:c2}")})
        ' Column summaries only display when the footer is shown.
        grdArtiView.OptionsView.ShowFooter = True

        ' Suma Grupo
        objFunciones.CrearSumatorioGrupoGRIDView(grdEan, grdArtiView, "numValorInven", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)


        ' HAlignment only takes effect when UseTextOptions is True. Near puts the header and cell
        ' text of these long text columns at the start edge.
        grdArtiView.Columns("strDescripcion").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdArtiView.Columns("strDescripcion").AppearanceHeader.Options.UseTextOptions = True
        grdArtiView.Columns("strDescripcion").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdArtiView.Columns("strDescripcion").AppearanceCell.Options.UseTextOptions = True

        grdArtiView.Columns("strCodFamilia").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdArtiView.Columns("strCodFamilia").AppearanceHeader.Options.UseTextOptions = True
        grdArtiView.Columns("strCodFamilia").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdArtiView.Columns("strCodFamilia").AppearanceCell.Options.UseTextOptions = True

        grdArtiView.Columns("strCodSubFamilia").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdArtiView.Columns("strCodSubFamilia").AppearanceHeader.Options.UseTextOptions = True
        grdArtiView.Columns("strCodSubFamilia").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        grdArtiView.Columns("strCodSubFamilia").AppearanceCell.Options.UseTextOptions = True
        sSQL = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' Attaches a lookup to strCodFamilia, keyed by strCdFamilia and displaying strDescripcion,
        ' with the given captions and widths.
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdArtiView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")

        sSQL = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        ' Attaches a lookup to strCodSubFamilia in the same way, using the SubFamilias codes.
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdArtiView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")

        sSQL = "SELECT nCdEvento, sNombreEvento FROM  Eventos ORDER BY sNombreEvento "
        ' The event-type column gets a lookup keyed by nCdEvento, with names sorted
        ' alphabetically.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdArtiView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdTipoEvento")

        '   CARGAMOS EANS DE ARTICULOS

        If bSoloCompraVenta = False Then


            ' The EAN level and everything under it are only built for articles that are not
            ' buy-and-sell.
            struDisenoGrid.sDatosGridView = {{"id", "numID", "50", "Entero"}, {"EAN", "strEan", "120", "Texto"}, {"TAG RFID", "sTagRfid", "200", "Texto"}, {"Referencia", "strReferencia", "110", "Texto"},
                                            {"Confirmar Cantidad", "bolConfirCantLaser", "140", "CheckBox"}, {"Stock", "numStock", "80", "Entero"},
                                            {"Nº de Serie Interno", "strNumSerie", "150", "Texto"}, {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"},
                                            {"Próxima Revisión", "fecFechaRevision", "130", "Fecha"}, {"Coste", "numCoste", "100", "Importe"},
                                            {"Fecha Compra", "fecFechaCompra", "120", "Fecha"}, {"Alquilados", "numSalidas", "100", "Entero"}, {"Perdidas", "nAgendaPend", "100", "Entero"},
                                            {"S.A.T.", "nReparaciones", "100", "Entero"}, {"En Revisión", "numEnRevision", "110", "Entero"},
                                            {"Observaciones", "strObservaciones", "200", "Memo"},
                                            {"Evento (Pendiente)", "strObserva", "300", "Memo"}, {"Descripción", "strDescripcion", "200", "Memo"}, {"Almacen", "numCdAlmacen", "100", "Entero"}, {"Venta", "bEanVenta", "80", "CheckBox"},
                                            {"F. Creación", "fFechaAlta", "100", "Fecha"}}

            dtEans = objDesignerGridBand.CrearColumnasGridView(grdEan, grdEanView, struDisenoGrid.sDatosGridView, "Códigos de Barras", "Articulos_Ean", True, True, False)

            ' EANS() supplies the rows that become the EAN level in the DataSet.
            dtEans = EANS()
            rResultados.Tables.Add(dtEans)

            ' Links each article to its EANs by strReferencia. The False argument creates no
            ' constraints, so EAN rows whose reference is not among the loaded articles raise no
            ' error; they just have no parent.
            rResultados.Relations.Add("Eans", rResultados.Tables(dtArti.TableName).Columns("strReferencia"), rResultados.Tables(dtEans.TableName).Columns("strReferencia"), False)

            ' numID stays in the table but is hidden from the user.
            grdEanView.Columns("numID").Visible = False

            ' The RFID tag column is shown only when bTagsRfid is set.
            If bTagsRfid = False Then
                grdEanView.Columns("sTagRfid").Visible = False
            End If


            ' strReferencia must stay in the table because the relation uses it. It is hidden
            ' because the parent article row already shows it.
            grdEanView.Columns("strReferencia").Visible = False
            grdEanView.Columns("bEanVenta").OptionsColumn.AllowEdit = True
            ' Sets the height, in pixels, that a detail view gets when expanded.
            grdEanView.DetailHeight = 750

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Gives numCdAlmacen a lookup listing the warehouse names. The same lookup is repeated
            ' for each detail level below.
            objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdEanView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")


            ' TABLA ESPECIAL PARA HISTÓRICOS -------
            If chkHistorial.Checked = True Then


                struDisenoGrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "110", "Texto"}, {"Cliente", "strNomCliente", "200", "Texto"}, {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                                {"Código Barras", "strEan", "200", "Texto"}, {"Cant.", "numDevueltas", "85", "Entero"}, {"Añadido", "bAñadido", "90", "CheckBox"},
                                                {"Usuario", "strIdOperario", "90", "Texto"}, {"F. Carga", "fecFechaCarga", "90", "Fecha"}, {"Hora", "Hora", "70", "Hora"},
                                                {"Usuario Descarga", "strIdOperarioDev", "120", "Texto"}, {"F. Descarga", "fecFechaDev", "100", "Fecha"}, {"Hora Descarga", "HoraDev", "90", "Hora"},
                                                {"Evento", "strObserva", "350", "Memo"}, {"Notas", "memNotas", "460", "Memo"}, {"Almacen", "numCdAlmacen", "100", "Entero"}}

                dtHisto = objDesignerGridBand.CrearColumnasGridView(grdEan, grdHistoricoView, struDisenoGrid.sDatosGridView, "Histórico", "OrdenesCargaEAN", False, False, False)
                ' EANShistorico() supplies the history rows shown under each EAN.
                dtHisto = EANShistorico()
                rResultados.Tables.Add(dtHisto)

                ' Links history to EANs by strEan. With no constraints, one EAN can have many
                ' history rows, and history rows with no loaded EAN are simply not reached.
                rResultados.Relations.Add("Historico", rResultados.Tables(dtEans.TableName).Columns("strEan"), rResultados.Tables(dtHisto.TableName).Columns("strEan"), False)

                grdHistoricoView.Columns("strEan").Visible = False
                sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdHistoricoView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            End If

            ' TABLAS ESPECIALES PARA ALQUILADOS -------
            If chkAlquilados.Checked = True Then

                ' Only loads with numSalidas greater than 0 in the selected warehouse are read.
                ' The INNER JOIN drops loads whose order number has no PedClientes row, and it
                ' supplies customer, dates and notes.
                sSQL = "SELECT OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strNumPedido, PedClientes.strNomCliente, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, " &
                        "PedClientes.strObserva, PedClientes.memNotas, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, OrdenesCargaEAN.bAñadido, " &
                        "OrdenesCargaEAN.strEan, OrdenesCargaEAN.numSalidas FROM OrdenesCargaEAN INNER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " &
                "WHERE OrdenesCargaEAN.numSalidas > 0 AND OrdenesCargaEAN.numCdAlmacen=" & slueAlmacen.EditValue

                struDisenoGrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "110", "Texto"}, {"Cliente", "strNomCliente", "200", "Texto"}, {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                                {"Código Barras", "strEan", "200", "Texto"}, {"Cant.", "numSalidas", "85", "Entero"}, {"Añadido", "bAñadido", "90", "CheckBox"}, {"F. Carga", "fecFechaCarga", "90", "Fecha"},
                                                {"Hora", "Hora", "70", "Hora"}, {"Usuario", "strIdOperario", "90", "Texto"},
                                                {"Evento", "strObserva", "350", "Memo"}, {"Notas", "memNotas", "460", "Memo"}, {"Almacen", "numCdAlmacen", "100", "Entero"}}

                ' These rows come straight from the SQL above rather than from a helper method.
                Dim dtAlquilados As DataTable = objDesignerGridBand.CrearColumnasGrid(grdEan, grdAlquiladosView, "Alquilados", struDisenoGrid.sDatosGridView, "Alquilados", "OrdenesCargaEAN_Histo", sSQL, False, bPrimeraVez, False, False, False)
                rResultados.Tables.Add(dtAlquilados)

                ' Links rentals to EANs by strEan, in the same way as the history level.
                rResultados.Relations.Add("Alquilados", rResultados.Tables(dtEans.TableName).Columns("strEan"), rResultados.Tables(dtAlquilados.TableName).Columns("strEan"), False)

                ' Band headers are hidden, and strEan is hidden because the parent EAN row already
                ' shows it.
                grdAlquiladosView.OptionsView.ShowBands = False
                grdAlquiladosView.Columns("strEan").Visible = False
                sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdAlquiladosView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            End If


            ' TABLAS ESPECIALES PENDIENTES DE DEVOLVER
            If chkPerdidas.Checked = True Then

                ' Rows with an empty strEan are excluded, and so are rows with a NULL one, because
                ' NULL <> '' is not true in SQL. Neither kind could match an EAN through the
                ' relation.
                sSQL = "SELECT * FROM AgendaPendienteDev WHERE strEan<>''  AND numCdAlmacen=" & slueAlmacen.EditValue

                struDisenoGrid.sDatosGridView = {{"Id", "ID", "8", "Entero"}, {"F. Devolución ", "fecPrevistaDevo", "105", "Fecha"}, {"Albarán Nº", "strNumAlbaran", "95", "Texto"},
                                                {"Código", "numCdCliente", "100", "Entero"}, {"Cliente", "strNombre", "200", "Memo"}, {"Referencia", "strReferencia", "100", "Texto"},
                                                {"Descripción", "strDescripcion", "200", "Memo"}, {"EAN", "strEan", "100", "Texto"}, {"Cantidad", "numCantidad", "90", "Entero"},
                                                {"Id Evento", "IdEvento", "100", "Entero"}, {"Evento", "strNombreEvento", "180", "Texto"}, {"Lugar", "strLugar", "150", "Memo"},
                                                {"Espacio", "strNombreEspacio", "150", "Memo"}, {"Almacen", "numCdAlmacen", "100", "Entero"}}
                ' Lost-material agenda rows, filtered to the selected warehouse.
                Dim dtAgenda As DataTable = objDesignerGridBand.CrearColumnasGrid(grdEan, grdAgendaView, "Agenda de Material Perdido", struDisenoGrid.sDatosGridView, "Agenda de Material Perdido", "AgendaPendienteDev", sSQL, False, bPrimeraVez, False, False, False)
                rResultados.Tables.Add(dtAgenda)

                ' Links agenda entries to EANs by strEan.
                rResultados.Relations.Add("Agenda", rResultados.Tables(dtEans.TableName).Columns("strEan"), rResultados.Tables(dtAgenda.TableName).Columns("strEan"), False)

                sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdAgendaView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

                ' The internal ID, event id and customer code columns stay in the table but are
                ' hidden.
                grdAgendaView.Columns("ID").Visible = False

                grdAgendaView.Columns("IdEvento").Visible = False
                grdAgendaView.Columns("numCdCliente").Visible = False

            End If


            ' TABLAS ESPECIALES REPARACIONES -------
            If chkSat.Checked = True Then
                ' Unlike the other detail queries, this one has no warehouse filter. Every repair
                ' order is read, and only those whose strEan matches a loaded EAN appear under it.
                sSQL = "SELECT * FROM OrdenReparacion ORDER BY strEstado"

                struDisenoGrid.sDatosGridView = {{"Nº Reparación", "strNumOrden", "120", "Texto"}, {"Estado", "strEstado", "100", "Texto"}, {"F. Recepción", "fecFecha", "105", "Fecha"},
                                                {"F. Entrega", "fecFechaEntrega", "95", "Fecha"}, {"Articulo", "strReferencia", "110", "Texto"}, {"Descripción", "strDescripcion", "200", "Texto"},
                                                {"EAN", "strEan", "100", "Texto"}, {"Nº Serie", "strNumSerie", "120", "Texto"}, {"Descripción de la Avería", "strDiagnostico", "200", "Memo"},
                                                {"Trabajo a Realizar", "strTrabajo", "200", "Memo"}, {"Observaciones", "strObservaciones", "200", "Memo"}, {"Almacen", "numCdAlmacen", "100", "Entero"}}
                Dim dtRepar As DataTable = objDesignerGridBand.CrearColumnasGrid(grdEan, grdReparView, "Ordenes de Reparación", struDisenoGrid.sDatosGridView, "Ordenes de Reparación", "OrdenReparacion", sSQL, False, bPrimeraVez, False, False, False)
                rResultados.Tables.Add(dtRepar)

                ' Links repair orders to EANs by strEan.
                rResultados.Relations.Add("Repar", rResultados.Tables(dtEans.TableName).Columns("strEan"), rResultados.Tables(dtRepar.TableName).Columns("strEan"), False)

                sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdReparView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

            End If


        End If


        ' The grid reaches the detail levels through the relations of dtArti's DataSet, so binding
        ' happens only after every relation has been added.
        grdEan.DataSource = dtArti
        grdEanView.OptionsView.ShowViewCaption = False
        ' The view is editable, but only the columns given AllowEdit here, and bEanVenta above,
        ' accept input.
        grdEanView.OptionsBehavior.Editable = True
        grdEanView.Columns("strNumSerie").OptionsColumn.AllowEdit = True
        grdEanView.Columns("fecFechaRevision").OptionsColumn.AllowEdit = True
        grdEanView.Columns("fecFechaCompra").OptionsColumn.AllowEdit = True
        grdEanView.Columns("numCoste").OptionsColumn.AllowEdit = True
        grdEanView.Columns("strObservaciones").OptionsColumn.AllowEdit = True
        grdEanView.Columns("strNumSerieFabrica").OptionsColumn.AllowEdit = True


        ' Regular articles show serial numbers, dates and movement counters, with stock and the
        ' confirm flag hidden and locked. Confirm-quantity articles get the reverse: stock and the
        ' flag become visible and editable, and the per-unit columns are hidden.
        If Me.chkSoloRefConfirmCant.Checked = False Then

            grdEanView.Columns("strNumSerieFabrica").Visible = True
            grdEanView.Columns("strNumSerie").Visible = True
            grdEanView.Columns("fecFechaCompra").Visible = True
            grdEanView.Columns("fecFechaRevision").Visible = True
            grdEanView.Columns("numSalidas").Visible = True
            grdEanView.Columns("nAgendaPend").Visible = True
            grdEanView.Columns("nReparaciones").Visible = True
            grdEanView.Columns("numEnRevision").Visible = True
            grdEanView.Columns("bolConfirCantLaser").Visible = False
            grdEanView.Columns("numStock").Visible = False

            grdEanView.Columns("bolConfirCantLaser").OptionsColumn.AllowEdit = False
            grdEanView.Columns("numStock").OptionsColumn.AllowEdit = False
        Else

            grdEanView.Columns("bolConfirCantLaser").Visible = True
            grdEanView.Columns("numStock").Visible = True

            grdEanView.Columns("bolConfirCantLaser").OptionsColumn.AllowEdit = True
            grdEanView.Columns("numStock").OptionsColumn.AllowEdit = True

            grdEanView.Columns("fecFechaCompra").Visible = False
            grdEanView.Columns("fecFechaRevision").Visible = False
            grdEanView.Columns("strNumSerieFabrica").Visible = False
            grdEanView.Columns("strNumSerie").Visible = False
            grdEanView.Columns("numSalidas").Visible = False
            grdEanView.Columns("nAgendaPend").Visible = False
            grdEanView.Columns("nReparaciones").Visible = False
            grdEanView.Columns("numEnRevision").Visible = False

        End If


        ' Ocultar columna PRECIO
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            ' A user who is not allowed to see prices loses both the per-EAN cost column and the
            ' article inventory value column below.
            grdEanView.Columns("numCoste").Visible = False

        End If

        If txtPatron.Text = "" Then
            ' Fills in a default only when the field is empty, so a value the user has typed is
            ' kept.
            txtPatron.EditValue = 8400000000000

        End If

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            grdArtiView.Columns("numValorInven").Visible = False
        End If

        ' The filter panel is never shown under the article view.
        grdArtiView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never

        ' Ocultamos los eans si no hay eans cargados...
        If grdArtiView.RowCount = 0 Then
            ' The whole grid is hidden when no article matches the filters.
            grdEan.Visible = False
        Else

            grdEan.Visible = True
        End If

        ' After the first full load, later calls pass True as bPrimeraVez into CrearColumnasGrid.
        bPrimeraVez = True

        If grdArtiView.RowCount = 1 Then
            ' Relation index 0 of the article table is "Eans", the only relation it is parent of.
            ' So when the filters leave exactly one article, its EAN list opens automatically.
            grdArtiView.ExpandMasterRow(0, 0)
        End If

    End Sub
End Class
