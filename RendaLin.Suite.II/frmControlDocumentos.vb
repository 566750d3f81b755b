''' <summary>
''' Shows lists of documents that still have pending work: lines not fully served, rentals not yet
''' returned or returned but not invoiced, PreClientes without strNumFactura, and PreClientes past
''' their validity days. Each action click first stores in the private fields which header table,
''' line table and column names to use, then calls one of five list builders. The builders combine
''' those fields with the date range, chkTodos and the chosen warehouse to write SQL text, which
''' they pass with a column layout array to objDesignerGridBand.CrearColumnasGrid. Where a list has
''' lines, the returned header and line tables go into a DataSet related by the document number
''' column, so grdDetallesView nests lines under each header in grdAuxiliar. The fields must be set
''' before a builder runs, and aceDejarPresuFact acts only on the focused row of the
''' quotes-without-invoice list.
''' </summary>
Public Class frmControlDocumentos
    ''' <summary>
    ''' Header table the list builders query, for example PreClientes or AlbProveedores; set by
    ''' every click handler except the two quote-only ones, and in ControlPendientes it also picks
    ''' the total column.
    ''' </summary>
    Private sTabla As String
    ''' <summary>
    ''' Line table joined to sTabla, such as ConPedClientes; the detail queries filter it by
    ''' numCdAlmacen and compare its numCantidad with numServidas.
    ''' </summary>
    Private sTablaCon As String
    ''' <summary>
    ''' Name column of the customer or provider in the header table, strNomCliente or strNomProve;
    ''' ControlPendientesAlq also groups its grid by this column.
    ''' </summary>
    Private sCampoNombreCliPro As String
    ''' <summary>
    ''' Code column of the customer or provider, numCdCliente or numCdProvedor, shown under the
    ''' caption Código in every list.
    ''' </summary>
    Private sCampoCdCliPro As String
    ''' <summary>
    ''' Document number column shared by header and line tables; the SQL joins on it and the DataSet
    ''' relation named Detalles links the two grid levels through it.
    ''' </summary>
    Private sNomCampo As String
    ''' <summary>
    ''' Document description placed in the grid caption, giving for example Listado Pedidos de
    ''' Ventas Pendientes.
    ''' </summary>
    Private sTipoDoc As String
    ''' <summary>
    ''' Holds the name of the line identifier column in sTablaCon, not a number; the detail queries
    ''' select that column and the detail view then hides it.
    ''' </summary>
    Private nIdlinea As String

    ''' <summary>
    ''' Prepares the form once: the warehouse picker is filled, the search control is tied to
    ''' grdAuxiliar, both dates start at the current moment, and each banded view in the grid's view
    ''' collection gets a clsEventosBANDEDGRID.
    ''' </summary>
    Private Sub frmControlPendientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call objFunciones.InicializaForm(Me, "")

        ' Fills slueAlmacen; ControlPendientes and ControlAlquilerDevSinFac read the chosen row
        ' from this control and stop with a message when none is found.
        Call objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        Call objBuscarGrid.InicializaControlBuscar(grdAuxiliar, grdAuxiliarView, MyBase.Name, ctlBuscar, True)

        ' Both pickers start at Now, so the date checks in the builders pass until the user clears
        ' a picker, and with chkTodos unchecked the first list covers fecFecha between these two
        ' bounds formatted as dd/MM/yyyy.
        dtpFechaDe.EditValue = Now()
        dtpFechaA.EditValue = Now()

        For Each Vista As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(Vista, False)  'Al cargar el Formulario Coloreare el GRID
        Next

        ' Without a clear button the user cannot blank the warehouse, which would make
        ' GetRowByKeyValue return Nothing and stop the two warehouse-filtered builders with a
        ' message.
        slueAlmacen.Properties.ShowClearButton = False
        slueAlmacen.Properties.ShowFooter = False

        ' When UtilEan is on, the four rental actions and the overdue checkbox are hidden, so none
        ' of the rental lists can be opened from this form.
        If objConfiguracion.struConfiGeneral.UtilEan = True Then
            Me.aceAlqDevSinFacCli.Visible = False
            Me.aceAlqPendDevCli.Visible = False
            Me.aceAlqDevSinFacPro.Visible = False
            Me.aceAlqPendDevPro.Visible = False
            chkExcedidas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the master-detail list: headers of sTabla having at least one sTablaCon line at the
    ''' chosen warehouse where numCantidad differs from numServidas, and under each header those
    ''' lines with pending count and stock. All seven fields must be set by the click handler first.
    ''' </summary>
    Private Sub ControlPendientes()
        Dim sCampoPrecio As String
        Dim sConsulta, sConsulta2, sAlmacen, sConAlmacen As String
        Dim oDatasetPrincipal As New DataSet
        Dim RegistroAlmacen As Object
        ' Both dates are checked even when chkTodos makes the query ignore them; since the pickers
        ' start at Now this only fails if the user cleared one.
        If IsDate(dtpFechaDe.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Exit Sub
        End If
        If IsDate(dtpFechaA.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Exit Sub
        End If

        ' The wait form opens only after the date checks, so the early Exit Sub paths have nothing
        ' to close; both later paths call CerrarFrmEspere.
        Call AbrirFrmEspere()
        ' The overdue checkbox only affects ControlPendientesAlq, so it is hidden whenever this
        ' list is shown.
        chkExcedidas.Visible = False
        ' The date clause ends in AND because it sits straight after WHERE and before the quantity
        ' condition; when chkTodos is checked it is empty and the WHERE starts directly with the
        ' sTablaCon quantity test.
        If chkTodos.Checked = True Then
            sConAlmacen = ""
        Else
            sConAlmacen = sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & _
                          sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "' AND "
        End If
        ' Looks up the row behind the selected warehouse key; its first column is the warehouse
        ' code used both in the numCdAlmacen filter and in the name of the stock table.
        RegistroAlmacen = slueAlmacen.Properties.GetRowByKeyValue(slueAlmacen.EditValue)
        If RegistroAlmacen Is Nothing Then
            Call objMsgBoxVoz.Show("No se ha Encontrado ningún Almacen, Imposible continuar", False, False, False, "", "")
            Call CerrarFrmEspere()
        Else
            ' Starts with And so it can follow the quantity condition; for warehouse code 2 on
            ' ConAlbClientes it reads And ConAlbClientes.numCdAlmacen = 2.
            sAlmacen = " And " & sTablaCon & ".numCdAlmacen = " & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0)

            ' Picks the header total column by table; only the six table names set by the six
            ' document click handlers are handled, and each of those handlers sets one of them.
            Select Case sTabla
                Case "PreClientes", "PreProveedores"
                    sCampoPrecio = "numTotalPresupuesto"
                Case "PedClientes", "PedProveedores"
                    sCampoPrecio = "numTotalPedido"
                Case "AlbClientes", "AlbProveedores"
                    sCampoPrecio = "numTotalAlbaran"
            End Select

            ' DISTINCT is needed because the join yields one row per pending line, so a header
            ' with three pending lines would otherwise appear three times; no line column is
            ' selected, the line table only filters.
            sConsulta = "Select DISTINCT " & sTabla & "." & sCampoPrecio & ", " & sTabla & ".fecFecha, " & sTabla & _
                        ".fecFechaSolicitud, " & sTabla & ".fecFechaEntrega, " & _
                        sTabla & "." & sNomCampo & ", " & sTabla & "." & sCampoCdCliPro & ", " & sTabla & "." & sCampoNombreCliPro & ", " & _
                        sTabla & ".numTotalImporte, " & sTabla & ".strObserva, " & sTabla & _
                        ".memNotas FROM " & sTabla & " INNER JOIN " & sTablaCon & _
                        " On " & sTabla & "." & sNomCampo & " = " & sTablaCon & "." & sNomCampo & _
                        " WHERE " & sConAlmacen & sTablaCon & ".numCantidad<>" & sTablaCon & ".numServidas " & _
                        sAlmacen

            ' Rental companies sort the headers by fecFechaSolicitud, others by fecFecha; the same
            ' flag later hides the two rental date columns.
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
                sConsulta = sConsulta & " ORDER BY " & sTabla & ".fecFecha "
            Else
                sConsulta = sConsulta & " ORDER BY " & sTabla & ".fecFechaSolicitud "
            End If

            ' Turns the number column into a caption word: strNumPedido becomes Pedido, giving the
            ' header caption Nº Pedido.
            Dim sNumDocCaption As String = Replace(sNomCampo, "strNum", "")
            Dim struDisGridView As New Funciones.DiseñoGrid
            'CAPTION de las Cabeceras ----> AlbClientes
            With struDisGridView
                ' Each row holds caption, field name, width and a kind such as Fecha or Importe;
                ' the field names must match the columns selected by sConsulta, with sCampoPrecio,
                ' sNomCampo and the customer or provider fields filled in per table.
                .sDatosGridView = {{"Fecha", "fecFecha", "95", "Fecha"}, _
                                   {"F. Inicio", "fecFechaSolicitud", "95", "Fecha"}, _
                                   {"F. Devolución", "fecFechaEntrega", "110", "Fecha"}, _
                                   {"Nº " & sNumDocCaption, sNomCampo, "120", "Texto"}, _
                                   {"B. Imponible", "numTotalImporte", "100", "Importe"}, _
                                   {"Importe Total", sCampoPrecio, "100", "Importe"}, _
                                   {"Código", sCampoCdCliPro, "95", "Entero"}, _
                                   {"Evento", "strObserva", "400", "Memo"}, _
                                   {"Nombre", sCampoNombreCliPro, "300", "Memo"}, _
                                   {"Anotaciones", "memNotas", "380", "Memo"}}
            End With
            ' The returned table is the header level; it is added to a DataSet so the line table
            ' can later be related to it.
            Dim dtCabecera As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sTipoDoc & " Pendientes", struDisGridView.sDatosGridView, "Listado", sTabla, sConsulta, False, False, False, False, False, Nothing)
            oDatasetPrincipal.Tables.Add(dtCabecera)
            ' For non-rental companies the request and delivery date columns are hidden while
            ' still selected, so the query and the layout array keep the same columns.
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
                grdAuxiliarView.Columns.Item("fecFechaSolicitud").Visible = False
                grdAuxiliarView.Columns.Item("fecFechaEntrega").Visible = False
            End If
            grdAuxiliarView.OptionsView.ShowViewCaption = False

            ' Detail query: pending lines of the chosen warehouse joined to the per-warehouse
            ' table named Almacen plus the warehouse code, matching strReferencia to IdArticulo
            ' and numCdAlmacen to numIdAlmacen to bring numStock. nPend is numCantidad minus
            ' numServidas, so 10 ordered with 4 served shows 6. The inner join drops lines whose
            ' article has no row in that stock table.
            sConsulta2 = "SELECT " & sTablaCon & "." & sNomCampo & ", " & sTablaCon & ".nNumLineaDocumento, " & sTablaCon & ".strReferencia, " & _
                        sTablaCon & ".strDescripcion, " & sTablaCon & ".numCantidad, " & sTablaCon & ".numCdAlmacen, " & sTablaCon & ".numServidas, " & _
                        sTablaCon & "." & nIdlinea & ", " & sTablaCon & ".numCantidad - " & sTablaCon & ".numServidas AS nPend, " & _
                        sTablaCon & ".strLote, Almacen" & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0) & ".numStock" & _
                        " FROM " & sTablaCon & " INNER JOIN Almacen" & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0) & " ON " & _
                        sTablaCon & ".strReferencia = Almacen" & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0) & ".IdArticulo AND " & _
                        sTablaCon & ".numCdAlmacen = Almacen" & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0) & ".numIdAlmacen" & _
                        " WHERE " & sTablaCon & ".numCantidad <> " & sTablaCon & ".numServidas " & sAlmacen & "  ORDER BY " & sTablaCon & ".strReferencia"

            With struDisGridView
                ' imgEvolRefe and imgToolTip are not selected by sConsulta2; they exist only as
                ' Object columns in this layout.
                .sDatosGridView = {{" ", "imgEvolRefe", "25", "Object"}, _
                                   {" ", "imgToolTip", "25", "Object"}, _
                                   {"Referencia", "strReferencia", "100", "Texto"}, _
                                   {"Descripción", "strDescripcion", "300", "Memo"}, _
                                   {"Cantidad", "numCantidad", "90", "Cantidad"}, _
                                   {"Servidas", "numServidas", "95", "Precio"}, _
                                   {"Pendientes", "nPend", "95", "Precio"}, _
                                   {"Stock Real", "numStock", "95", "Cantidad"}, _
                                   {"nNumLineaDocumento", "nNumLineaDocumento", "95", "Entero"}, _
                                   {"Almacen", "numCdAlmacen", "150", "Entero"}, _
                                   {"Lote", "strLote", "95", "Texto"}, _
                                   {"ID Línea", nIdlinea, "85", "Entero"}}
            End With
            ' Built against grdDetallesView with the level name Detalles, the same name later
            ' given to the DataSet relation.
            Dim dtLinea As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Listado Articulos Pendientes", struDisGridView.sDatosGridView, "Detalles", sTablaCon, sConsulta2, False, False, False, False, False, Nothing)

            oDatasetPrincipal.Tables.Add(dtLinea)
            ' The relation and the warehouse lookup are only set up when some line came back; with
            ' no lines the grid shows headers alone. The last argument False means no unique or
            ' foreign key constraints are added to either table.
            If dtLinea.Rows.Count > 0 Then     'Rellenas ambos grids con los datos
                oDatasetPrincipal.Relations.Add("Detalles", oDatasetPrincipal.Tables(dtCabecera.TableName).Columns(sNomCampo), oDatasetPrincipal.Tables(dtLinea.TableName).Columns(sNomCampo), False)
                ' Reuses sConsulta2 for the warehouse code and name list handed to
                ' LlenarSlueEnGrid for the numCdAlmacen column of the detail view.
                sConsulta2 = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                Call objDesignerGridBand.LlenarSlueEnGrid(sConsulta2, grdDetallesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
                ' The line number and line id stay in the data but are hidden from the detail
                ' view.
                grdDetallesView.Columns.Item("nNumLineaDocumento").Visible = False
                grdDetallesView.Columns.Item(nIdlinea).Visible = False
                grdDetallesView.OptionsView.ShowViewCaption = False
            End If

            ' Binding happens after the relation is added, so the header table already belongs to
            ' a DataSet carrying the Detalles relation when the grid reads it.
            grdAuxiliar.DataSource = dtCabecera
            ' memNotas is used as the row preview; grdAuxiliarView_CalcPreviewText builds the
            ' preview text from the same field.
            grdAuxiliarView.PreviewFieldName = "memNotas"
            Call CerrarFrmEspere()

        End If
    End Sub

    ''' <summary>
    ''' Builds the master-detail list of rental lines with some returned units (numDevAlq not zero)
    ''' whose numCantidad still differs from numServidas, at the chosen warehouse. Same shape as
    ''' ControlPendientes but with no total column, no wait form, and headers always sorted by
    ''' fecFechaSolicitud.
    ''' </summary>
    Private Sub ControlAlquilerDevSinFac()
        Dim sConsulta, sAlmacen, sConAlmacen As String
        Dim oDatasetPrincipal As New DataSet
        Dim RegistroAlmacen As Object

        If IsDate(dtpFechaDe.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Exit Sub
        End If
        If IsDate(dtpFechaA.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Exit Sub
        End If

        ' Same trailing AND as in ControlPendientes: the date clause sits between WHERE and the
        ' numDevAlq condition.
        If chkTodos.Checked = True Then
            sConAlmacen = ""
        Else
            sConAlmacen = sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & _
                          sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "' AND "
        End If

        chkExcedidas.Visible = False

        ' On a missing warehouse only the message is shown; this builder opened no wait form, so
        ' nothing needs closing.
        RegistroAlmacen = slueAlmacen.Properties.GetRowByKeyValue(slueAlmacen.EditValue)
        If RegistroAlmacen Is Nothing Then
            Call objMsgBoxVoz.Show("No se ha Encontrado ningún Almacen, Imposible continuar", False, False, False, "", "")
        Else
            sAlmacen = " And " & sTablaCon & ".numCdAlmacen = " & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0)

            ' DISTINCT collapses the one-row-per-line join output to one row per document; a
            ' header appears only if at least one of its lines matches both line conditions and
            ' the warehouse.
            sConsulta = "SELECT DISTINCT " & sTabla & ".fecFecha, " & sTabla & ".fecFechaSolicitud, " & sTabla & _
                        ".fecFechaEntrega, " & sTabla & "." & sNomCampo & ", " & sTabla & "." & sCampoCdCliPro & ", " & _
                        sTabla & "." & sCampoNombreCliPro & ", " & sTabla & ".numTotalImporte, " & sTabla & _
                        ".strObserva, " & sTabla & ".memNotas FROM " & sTabla & " INNER JOIN " & sTablaCon & _
                        " ON " & sTabla & "." & sNomCampo & " = " & sTablaCon & "." & sNomCampo & _
                        " WHERE " & sConAlmacen & sTablaCon & ".numDevAlq<>0 AND " & _
                        sTablaCon & ".numCantidad <> " & sTablaCon & ".numServidas " & sAlmacen & _
                        "  ORDER BY " & sTabla & ".fecFechaSolicitud "

            Dim sNumDocCaption As String = Replace(sNomCampo, "strNum", "")
            Dim struDisGridView As New Funciones.DiseñoGrid
            'CAPTION de las Cabeceras ----> AlbClientes
            With struDisGridView
                ' Layout for the header level; the rows must keep naming the columns selected
                ' above, with sNomCampo and the customer or provider fields set by the click
                ' handler.
                .sDatosGridView = {{"Fecha", "fecFecha", "95", "Fecha"}, _
                                   {"F. Inicio", "fecFechaSolicitud", "95", "Fecha"}, _
                                   {"F. Devolución", "fecFechaEntrega", "95", "Fecha"}, _
                                   {"Nº " & sNumDocCaption, sNomCampo, "100", "Texto"}, _
                                   {"B. Imponible", "numTotalImporte", "95", "Importe"}, _
                                   {"Código", sCampoCdCliPro, "95", "Entero"}, _
                                   {"Evento", "strObserva", "500", "Memo"}, _
                                   {"Nombre", sCampoNombreCliPro, "300", "Memo"}, _
                                   {"Anotaciones", "memNotas", "445", "Memo"}}

                ' Despite its name dtLinea is the header table here; it is bound to grdAuxiliar
                ' and is the parent of the relation.
                Dim dtLinea As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sTipoDoc & " Pendientes", struDisGridView.sDatosGridView, "Listado", sTabla, sConsulta, False, False, False, False, False, Nothing)
                oDatasetPrincipal.Tables.Add(dtLinea)

                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
                    grdAuxiliarView.Columns.Item("fecFechaSolicitud").Visible = False
                    grdAuxiliarView.Columns.Item("fecFechaEntrega").Visible = False
                End If
                ' Notes are hidden as a column in this list.
                grdAuxiliarView.Columns.Item("memNotas").Visible = False
                grdAuxiliarView.OptionsView.ShowViewCaption = False

                ' Detail query with the same numDevAlq and quantity conditions as the header
                ' query, also returning numDevAlq so each line shows how many units came back; the
                ' Almacen table is chosen by warehouse code as in ControlPendientes, and the inner
                ' join drops lines with no stock row.
                sConsulta = "SELECT " & sTablaCon & "." & sNomCampo & ", " & _
                            sTablaCon & ".nNumLineaDocumento, " & sTablaCon & ".strReferencia, " & _
                            sTablaCon & ".strDescripcion, " & sTablaCon & ".numCantidad, " & _
                            sTablaCon & ".numDevAlq, " & sTablaCon & ".numCdAlmacen, " & sTablaCon & ".numServidas, " & _
                            sTablaCon & "." & nIdlinea & ", " & sTablaCon & ".numCantidad - " & sTablaCon & ".numServidas As nPend, " & _
                            sTablaCon & ".strLote, Almacen" & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0) & ".numStock" & _
                            " FROM " & sTablaCon & " INNER JOIN Almacen" & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0) & " ON " & _
                            sTablaCon & ".strReferencia = Almacen" & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0) & ".IdArticulo AND " & _
                            sTablaCon & ".numCdAlmacen = Almacen" & CType(RegistroAlmacen, DataRowView).Row.ItemArray(0) & ".numIdAlmacen" & _
                            " WHERE " & sTablaCon & ".numDevAlq <>0 AND " & _
                            sTablaCon & ".numCantidad <> " & sTablaCon & ".numServidas " & sAlmacen & _
                            "  ORDER BY " & sTablaCon & ".strReferencia"

                With struDisGridView
                    ' imgDevAlq, like the other image columns, has no matching column in the query
                    ' above.
                    .sDatosGridView = {{" ", "imgEvolRefe", "25", "Object"}, _
                                       {" ", "imgToolTip", "25", "Object"}, _
                                       {"Referencia", "strReferencia", "100", "Texto"}, _
                                       {"Descripción", "strDescripcion", "200", "Memo"}, _
                                       {"Cantidad", "numCantidad", "80", "Cantidad"}, _
                                       {"Servidas", "numServidas", "80", "Precio"}, _
                                       {"Pendientes", "nPend", "80", "Precio"}, _
                                       {"Devueltas", "numDevAlq", "80", "Precio"}, _
                                       {" ", "imgDevAlq", "25", "Object"}, _
                                       {"Stock Real", "numStock", "80", "Cantidad"}, _
                                       {"nNumLineaDocumento", "nNumLineaDocumento", "95", "Entero"}, _
                                       {"Almacen", "numCdAlmacen", "150", "Entero"}, _
                                       {"Lote", "strLote", "95", "Texto"}, _
                                       {"ID Línea", nIdlinea, "85", "Entero"}}
                End With
                ' Line table of this list, built on grdDetallesView under the level name Detalles.
                Dim dtLinea2 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Listado Articulos Devueltos Pendientes de Facturar", struDisGridView.sDatosGridView, "Detalles", sTablaCon, sConsulta, False, False, False, False, False, Nothing)
                oDatasetPrincipal.Tables.Add(dtLinea2)

                ' As in ControlPendientes, the relation, warehouse lookup and hidden columns are
                ' only set up when lines came back.
                If dtLinea2.Rows.Count > 0 Then
                    oDatasetPrincipal.Relations.Add("Detalles", oDatasetPrincipal.Tables(dtLinea.TableName).Columns(sNomCampo), oDatasetPrincipal.Tables(dtLinea2.TableName).Columns(sNomCampo), False)
                    sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                    Call objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdDetallesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
                    grdDetallesView.Columns.Item("nNumLineaDocumento").Visible = False
                    grdDetallesView.Columns.Item(nIdlinea).Visible = False
                    grdDetallesView.OptionsView.ShowViewCaption = False
                End If
                grdAuxiliar.DataSource = dtLinea
                ' Here the preview field is set on the detail view, not on grdAuxiliarView.
                grdDetallesView.PreviewFieldName = "memNotas"
            End With
        End If
    End Sub

    ''' <summary>
    ''' Builds a flat list, grouped by customer or provider name, of rental lines (bolAlquiler = 1)
    ''' with fewer units returned than rented, joined on strNumAlbaran. Unlike the other builders it
    ''' checks no dates and filters no warehouse, and it shows chkExcedidas so a later run can limit
    ''' the list to overdue lines.
    ''' </summary>
    Private Sub ControlPendientesAlq()
        Dim sConsulta, sConAlmacen, sExcedido As String
        ' Here the date clause starts with AND because it is appended after the other WHERE
        ' conditions.
        If chkTodos.Checked = True Then
            sConAlmacen = ""
        Else
            sConAlmacen = " AND " & sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & _
                          sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'  "
        End If

        ' Overdue means fecFecha plus numDiasAlq falls before today, written as yyyyMMdd; a
        ' document ten days old with 7 rental days is three days past and is kept. When unchecked,
        ' sExcedido stays Nothing, which VB string concatenation treats as an empty string.
        If chkExcedidas.Checked = True Then
            sExcedido = " AND " & sTabla & ".fecFecha + " & sTablaCon & ".numDiasAlq <'" & Format(Now(), "yyyyMMdd") & "'"
        End If
        ' Shown from here on; every other builder or action that shows a list hides it again, so
        ' it only affects this list.
        chkExcedidas.Visible = True

        ' No DISTINCT, so one row per line. FecFechaMax is the same fecFecha plus numDiasAlq used
        ' by the overdue filter, and ordering by the name column matches the grouping applied
        ' below.
        sConsulta = "SELECT " & sTabla & "." & sCampoCdCliPro & ", " & sTabla & "." & sCampoNombreCliPro & ", " & _
                    sTabla & ".strNumAlbaran, " & sTabla & ".fecFecha, " & sTabla & ".fecFechaSolicitud, " & _
                    sTabla & ".fecFechaEntrega, " & sTablaCon & ".strDescripcion, " & sTablaCon & ".numCdAlmacen, " & _
                    sTablaCon & ".strLote, " & sTablaCon & ".strReferencia, " & sTablaCon & ".numCantidad, " & _
                    sTablaCon & ".numDiasAlq, " & sTablaCon & ".fecFechaInicio, " & sTablaCon & ".fecFechaFin, " & _
                    sTablaCon & ".numDevAlq, " & sTabla & ".fecFecha + " & sTablaCon & ".numDiasAlq AS FecFechaMax, " & _
                    sTabla & ".strSerie, " & sTabla & ".memNotas, " & sTabla & ".strObserva FROM " & _
                    sTabla & " INNER JOIN " & sTablaCon & _
                    " ON " & sTabla & ".strNumAlbaran = " & sTablaCon & ".strNumAlbaran" & _
                    " WHERE " & sTablaCon & ".numDevAlq<" & sTablaCon & ".numCantidad AND " & _
                    sTabla & ".bolAlquiler = 1 " & sExcedido & sConAlmacen & _
                    " ORDER BY " & sTabla & "." & sCampoNombreCliPro

        Dim UltimosEventosDisGridView As New Funciones.DiseñoGrid
        'CAPTION de las Cabeceras ----> AlbClientes
        With UltimosEventosDisGridView
            ' Single-level layout mixing header and line columns; apart from the two image
            ' columns, the field names match the select list above.
            .sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "110", "Texto"}, _
                               {"F. Albarán", "fecFecha", "80", "Fecha"}, _
                               {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                               {"F. Devolución", "fecFechaEntrega", "80", "Fecha"}, _
                               {"F. Máxima", "FecFechaMax", "80", "Fecha"}, _
                               {" ", "imgToolTip", "25", "Object"}, _
                               {"Referencia", "strReferencia", "100", "Texto"}, _
                               {"Descripción", "strDescripcion", "200", "Texto"}, _
                               {"Cantidad", "numCantidad", "90", "Cantidad"}, _
                               {"Devueltas", "numDevAlq", "90", "Cantidad"}, _
                               {" ", "imgDevAlq", "25", "Object"}, _
                               {"Días Alquiler", "numDiasAlq", "75", "Cantidad"}, _
                               {"F. Inicio", "fecFechaInicio", "80", "Fecha"}, _
                               {"F. Fin", "fecFechaFin", "80", "Fecha"}, _
                               {"Anotaciones", "memNotas", "200", "Texto"}, _
                               {"Almacen", "numCdAlmacen", "100", "Entero"}, _
                               {"Lote", "strLote", "85", "Texto"}, _
                               {"Código", sCampoCdCliPro, "85", "Entero"}, _
                               {"Nombre", sCampoNombreCliPro, "150", "Texto"}, _
                               {"Observaciones", "strObserva", "500", "Texto"}}
            ' Bound straight to grdAuxiliar with no DataSet, as this list has no detail level.
            Dim dt As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Devoluciones Pendientes", .sDatosGridView, "Listado de Devoluciones Pendientes", sTabla, sConsulta, False, False, False, False, False, Nothing)
            grdAuxiliar.DataSource = dt

            ' Groups the rows by the customer or provider name column, which is then hidden as a
            ' column.
            Call objFunciones.CrearGrupoGRID(grdAuxiliar, grdAuxiliarView, sCampoNombreCliPro, True, 1)
            grdAuxiliarView.Columns.Item(sCampoNombreCliPro).Visible = False
            grdAuxiliarView.Columns.Item("memNotas").Visible = False
            ' Group footers are hidden and all groups expanded so every line is visible without
            ' clicking.
            grdAuxiliarView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
            grdAuxiliarView.OptionsView.ShowViewCaption = False
            sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            Call objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdAuxiliarView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            grdAuxiliarView.ExpandAllGroups()
            ' The form title is set only by this builder.
            Me.Text = "ARTÍCULOS PENDIENTES DE DEVOLUCIÓN"
        End With
    End Sub

    ''' <summary>
    ''' Lists PreClientes with no strNumFactura, with their ConPreClientes lines below. The table
    ''' names are written into the SQL, so the caller only sets the customer code and name fields
    ''' used in the layout.
    ''' </summary>
    Private Sub ControlPresuPendFactu()
        Dim sConsulta As String
        Dim oDatasetPrincipal As New DataSet

        If IsDate(dtpFechaDe.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Exit Sub
        End If
        If IsDate(dtpFechaA.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Exit Sub
        End If

        ' The date limits follow strNumFactura IS NULL, and rows are always ordered by
        ' fecFechaSolicitud.
        If chkTodos.Checked = True Then
            sConsulta = "SELECT DISTINCT strNumFactura, fecFecha, fecFechaSolicitud, fecFechaEntrega, strNumPresupuesto, numCdCliente, strNomCliente, numTotalImporte, strObserva, memNotas FROM PreClientes WHERE strNumFactura IS NULL ORDER BY fecFechaSolicitud"
        Else
            sConsulta = "SELECT DISTINCT strNumFactura, fecFecha, fecFechaSolicitud, fecFechaEntrega, strNumPresupuesto, numCdCliente, strNomCliente, numTotalImporte, strObserva, memNotas FROM PreClientes WHERE strNumFactura IS NULL AND fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'  ORDER BY fecFechaSolicitud"
        End If

        Dim struDisGridView As New Funciones.DiseñoGrid
        'CAPTION de las Cabeceras ----> AlbClientes
        With struDisGridView
            .sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"}, _
                               {"Nº Factura", "strNumFactura", "100", "Texto"}, _
                               {"Fecha", "fecFecha", "95", "Fecha"}, _
                               {"F. Inicio", "fecFechaSolicitud", "95", "Fecha"}, _
                               {"F. Devolución", "fecFechaEntrega", "110", "Fecha"}, _
                               {"B. Imponible", "numTotalImporte", "100", "Importe"}, _
                               {"Código", sCampoCdCliPro, "95", "Entero"}, _
                               {"Evento", "strObserva", "500", "Memo"}, _
                               {"Nombre", sCampoNombreCliPro, "300", "Memo"}, _
                               {"Anotaciones", "memNotas", "445", "Memo"}}
            Dim dtLinea As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sTipoDoc & " Pendientes", .sDatosGridView, "Listado", sTabla, sConsulta, False, False, False, False, False, Nothing)
            oDatasetPrincipal.Tables.Add(dtLinea)
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
                grdAuxiliarView.Columns.Item("fecFechaSolicitud").Visible = False
                grdAuxiliarView.Columns.Item("fecFechaEntrega").Visible = False
            End If
            grdAuxiliarView.Columns.Item("memNotas").Visible = False
            grdAuxiliarView.OptionsView.ShowViewCaption = False
            ' The header view is tagged PreClientes.
            grdAuxiliarView.Tag = "PreClientes"

            ' Reads every ConPreClientes line of warehouse 1, not only those of the listed quotes;
            ' the strNumPresupuesto relation below is what places each line under its quote.
            sConsulta = "SELECT * FROM ConPreClientes WHERE ConPreClientes.numCdAlmacen = 1  ORDER BY ConPreClientes.strReferencia"
            With struDisGridView
                .sDatosGridView = {{" ", "imgEvolRefe", "25", "Object"}, _
                                   {" ", "imgToolTip", "25", "Object"}, _
                                   {"Referencia", "strReferencia", "100", "Texto"}, _
                                   {"Descripción", "strDescripcion", "200", "Memo"}, _
                                   {"Cantidad", "numCantidad", "100", "Cantidad"}, _
                                   {" ", "imgNoDisponibles", "25", "Object"}, _
                                   {"Descripción", "strDescripcion", "200", "Memo"}, _
                                   {"Cantidad", "numCantidad", "70", "Cantidad"}, _
                                   {" ", "imgImagen", "25", "Object"}, _
                                   {"Pedidas", "numServidas", "90", "Cantidad"}, _
                                   {"Precio", "numPrecio", "70", "Precio"}, _
                                   {"% Dto.", "numDto", "80", "Porcentaje"}, _
                                   {"Importe", "numImporte", "75", "Importe"}, _
                                   {"Días", "numDiasAlq", "60", "Entero"}, _
                                   {"Coef.", "numCoeficiente", "60", "Cantidad"}, _
                                   {"F. Inicio", "fecFechaInicio", "80", "Fecha"}, _
                                   {"F. Fin", "fecFechaFin", "80", "Fecha"}, _
                                   {"Grupo Referencia", "strGrupoRef", "150", "Memo"}, _
                                   {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"}, _
                                   {"Almacen", "numCdAlmacen", "120", "Entero"}, _
                                   {"Suministrado por...", "strSuministrado", "150", "Memo"}}
                ' Line table, built on grdDetallesView under the level name Detalles.
                Dim dtLinea2 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Listado Articulos Pendientes", .sDatosGridView, "Detalles", sTablaCon, sConsulta, False, False, False, False, False, Nothing)
                oDatasetPrincipal.Tables.Add(dtLinea2)

                ' Links quotes to lines by strNumPresupuesto only when lines came back; with
                ' constraints off, lines whose quote is not in the list raise no error.
                If dtLinea2.Rows.Count > 0 Then
                    oDatasetPrincipal.Relations.Add("Detalles", oDatasetPrincipal.Tables(dtLinea.TableName).Columns("strNumPresupuesto"), oDatasetPrincipal.Tables(dtLinea2.TableName).Columns("strNumPresupuesto"), False)
                    sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                    Call objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdDetallesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
                    grdDetallesView.OptionsView.ShowViewCaption = False
                End If

            End With
            ' The header table is bound after the relation is added.
            grdAuxiliar.DataSource = dtLinea

            grdAuxiliar.Visible = True
            ' Preview rows are turned off, so memNotas appears neither as preview nor as column
            ' here.
            grdAuxiliarView.OptionsView.ShowPreview = False
        End With
    End Sub

    ''' <summary>
    ''' Lists PreClientes still in strEstado Pendiente whose age in days exceeds numDiasValidez,
    ''' with their ConPreClientes lines below, in the same master-detail shape as
    ''' ControlPresuPendFactu.
    ''' </summary>
    Private Sub ControlPresuDiasValidez()
        Dim sConsulta As String
        Dim oDatasetPrincipal As New DataSet

        If IsDate(dtpFechaDe.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Exit Sub
        End If
        If IsDate(dtpFechaA.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Exit Sub
        End If

        ' DATEDIFF(DAY, fecFecha, SYSDATETIME()) counts days since the quote date on the SQL
        ' Server side; a quote 20 days old with numDiasValidez 15 gives 20 > 15 and is listed,
        ' while a validity of 0 is excluded by the <> 0 test. The same count comes back as fff.
        If chkTodos.Checked = True Then
            sConsulta = "SELECT DISTINCT strNumFactura, fecFecha, numDiasValidez, fecFechaSolicitud, fecFechaEntrega, strNumPresupuesto, numCdCliente, strNomCliente, numTotalImporte, strObserva, memNotas, numDiasValidez, DATEDIFF(DAY, fecFecha, SYSDATETIME()) AS fff FROM PreClientes WHERE strEstado = 'Pendiente' AND numDiasValidez <> 0 AND DATEDIFF(DAY, fecFecha, SYSDATETIME()) > numDiasValidez ORDER BY fecFecha"
        Else
            sConsulta = "SELECT DISTINCT strNumFactura, fecFecha, numDiasValidez, fecFechaSolicitud, fecFechaEntrega, strNumPresupuesto, numCdCliente, strNomCliente, numTotalImporte, strObserva, memNotas, numDiasValidez, DATEDIFF(DAY, fecFecha, SYSDATETIME()) AS fff FROM PreClientes WHERE strEstado = 'Pendiente' AND numDiasValidez <> 0 AND DATEDIFF(DAY, fecFecha, SYSDATETIME()) > numDiasValidez AND fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "' ORDER BY fecFecha"
        End If

        Dim struDisGridView As New Funciones.DiseñoGrid
        'CAPTION de las Cabeceras ----> AlbClientes
        With struDisGridView
            .sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"}, _
                               {"Nº Factura", "strNumFactura", "100", "Texto"}, _
                               {"Fecha", "fecFecha", "95", "Fecha"}, _
                               {"F. Inicio", "fecFechaSolicitud", "95", "Fecha"}, _
                               {"F. Devolución", "fecFechaEntrega", "110", "Fecha"}, _
                               {"B. Imponible", "numTotalImporte", "110", "Importe"}, _
                               {"Código", sCampoCdCliPro, "95", "Entero"}, _
                               {"Evento", "strObserva", "500", "Memo"}, _
                               {"Nombre", sCampoNombreCliPro, "300", "Memo"}, _
                               {"Anotaciones", "memNotas", "445", "Memo"}}
            ' Header table for this query; the layout above configures the columns shown.
            Dim dtLinea As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sTipoDoc & " Pendientes", .sDatosGridView, "Listado", sTabla, sConsulta, False, False, False, False, False, Nothing)
            oDatasetPrincipal.Tables.Add(dtLinea)
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
                grdAuxiliarView.Columns.Item("fecFechaSolicitud").Visible = False
                grdAuxiliarView.Columns.Item("fecFechaEntrega").Visible = False
            End If
            grdAuxiliarView.Columns.Item("memNotas").Visible = False
            grdAuxiliarView.OptionsView.ShowViewCaption = False
            grdAuxiliarView.Tag = "PreClientes"

            ' Same warehouse-1 line query as the quotes-without-invoice list; the
            ' strNumPresupuesto relation places lines under their quote.
            sConsulta = "SELECT * FROM ConPreClientes WHERE ConPreClientes.numCdAlmacen = 1  ORDER BY ConPreClientes.strReferencia"
            With struDisGridView
                .sDatosGridView = {{" ", "imgEvolRefe", "25", "Object"}, _
                                   {" ", "imgToolTip", "25", "Object"}, _
                                   {"Referencia", "strReferencia", "100", "Texto"}, _
                                   {"Descripción", "strDescripcion", "200", "Memo"}, _
                                   {"Cantidad", "numCantidad", "90", "Cantidad"}, _
                                   {" ", "imgNoDisponibles", "25", "Object"}, _
                                   {"Descripción", "strDescripcion", "200", "Memo"}, _
                                   {"Cantidad", "numCantidad", "70", "Cantidad"}, _
                                   {" ", "imgImagen", "25", "Object"}, _
                                   {"Pedidas", "numServidas", "70", "Cantidad"}, _
                                   {"Precio", "numPrecio", "70", "Precio"}, _
                                   {"% Dto.", "numDto", "60", "Porcentaje"}, _
                                   {"Importe", "numImporte", "75", "Importe"}, _
                                   {"Días Alquiler", "numDiasAlq", "60", "Entero"}, _
                                   {"Coef.", "numCoeficiente", "50", "Cantidad"}, _
                                   {"F. Inicio", "fecFechaInicio", "80", "Fecha"}, _
                                   {"F. Fin", "fecFechaFin", "80", "Fecha"}, _
                                   {"Grupo Referencia", "strGrupoRef", "150", "Memo"}, _
                                   {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"}, _
                                   {"Almacen", "numCdAlmacen", "120", "Entero"}, _
                                   {"Suministrado por...", "strSuministrado", "150", "Memo"}}
                Dim dtLinea2 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Listado Articulos Pendientes", .sDatosGridView, "Detalles", sTablaCon, sConsulta, False, False, False, False, False, Nothing)
                oDatasetPrincipal.Tables.Add(dtLinea2)

                ' Relation and warehouse lookup are only set up when some line came back.
                If dtLinea2.Rows.Count > 0 Then
                    oDatasetPrincipal.Relations.Add("Detalles", oDatasetPrincipal.Tables(dtLinea.TableName).Columns("strNumPresupuesto"), oDatasetPrincipal.Tables(dtLinea2.TableName).Columns("strNumPresupuesto"), False)
                    sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                    Call objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdDetallesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
                    grdDetallesView.OptionsView.ShowViewCaption = False
                End If

            End With
            grdAuxiliar.DataSource = dtLinea

            grdAuxiliar.Visible = True
            grdAuxiliarView.OptionsView.ShowPreview = False
        End With
    End Sub

    ''' <summary>
    ''' Preview text is the row's memNotas followed by a space and a line break, the other two
    ''' placeholders being empty strings. It runs for the header view, whose PreviewFieldName
    ''' ControlPendientes sets to memNotas.
    ''' </summary>
    Private Sub grdAuxiliarView_CalcPreviewText(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CalcPreviewTextEventArgs) Handles grdAuxiliarView.CalcPreviewText
        Dim rowData As System.Data.DataRow = grdAuxiliarView.GetDataRow(e.RowHandle)
        e.PreviewText = String.Format("{0} {1}" & vbCr & vbLf & "{2}",
        rowData("memNotas"),
        "", "")
    End Sub

    ''' <summary>
    ''' Paints every preview row of the header view light goldenrod yellow.
    ''' </summary>
    Private Sub grdAuxiliarView_CustomDrawRowPreview(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles grdAuxiliarView.CustomDrawRowPreview
        e.Appearance.BackColor = Color.LightGoldenrodYellow
    End Sub
    ''' <summary>
    ''' Popup handling of the warehouse picker is passed to objFunciones.sluePopupIntro.
    ''' </summary>
    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' While chkTodos is checked both date pickers are disabled and the builders omit the fecFecha
    ''' range, though ControlPendientes, ControlAlquilerDevSinFac and the two quote builders still
    ''' check that both pickers hold dates.
    ''' </summary>
    Private Sub chkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkTodos.CheckedChanged
        If chkTodos.Checked = True Then
            dtpFechaA.Enabled = False
            dtpFechaDe.Enabled = False
        Else
            dtpFechaA.Enabled = True
            dtpFechaDe.Enabled = True
        End If
    End Sub

#Region "Click en Eventos Ultimos"

    ''' <summary>
    ''' Each action handler sets the shared fields before calling its builder, because the builder
    ''' reads only those fields to know which tables and columns to query; lblInfoDoc is updated
    ''' after the list is built. This one lists PreClientes with lines not fully served.
    ''' </summary>
    Private Sub acePreCli_Click(sender As Object, e As EventArgs) Handles acePreCli.Click
        ' aceDejarPresuFact only applies to the quotes-without-invoice list, so it is hidden here.
        Me.aceDejarPresuFact.Visible = False

        sNomCampo = "strNumPresupuesto"
        sTabla = "PreClientes"
        sTablaCon = "ConPreClientes"
        sTipoDoc = "Presupuestos de Ventas"
        nIdlinea = "nIdConPreCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        ControlPendientes()
        lblInfoDoc.Text = "PRESUPUESTOS PENDIENTES DE CREAR PEDIDO     (CLIENTES)"
    End Sub

    ''' <summary>
    ''' Same field setup for PedClientes and its lines; ControlPendientes then uses numTotalPedido
    ''' as the total column.
    ''' </summary>
    Private Sub acePedCli_Click(sender As Object, e As EventArgs) Handles acePedCli.Click
        Me.aceDejarPresuFact.Visible = False
        sNomCampo = "strNumPedido"
        sTabla = "PedClientes"
        sTablaCon = "ConPedClientes"
        sTipoDoc = "Pedidos de Ventas"
        nIdlinea = "nIdConPedCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        ControlPendientes()
        lblInfoDoc.Text = "PEDIDOS PENDIENTES DE CREAR ALBARÁN     (CLIENTES)"
    End Sub

    ''' <summary>
    ''' AlbClientes setup; ControlPendientes will use numTotalAlbaran as the total.
    ''' </summary>
    Private Sub aceAlbCli_Click(sender As Object, e As EventArgs) Handles aceAlbCli.Click
        Me.aceDejarPresuFact.Visible = False
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbClientes"
        sTablaCon = "ConAlbClientes"
        sTipoDoc = "Albaranes de Ventas"
        nIdlinea = "nIdConAlbCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        ControlPendientes()
        lblInfoDoc.Text = "ALBARANES PENDIENTES DE FACTURAR     (CLIENTES)"
    End Sub

    ''' <summary>
    ''' Provider variant: the name and code columns switch to strNomProve and numCdProvedor.
    ''' </summary>
    Private Sub acePrePro_Click(sender As Object, e As EventArgs) Handles acePrePro.Click
        Me.aceDejarPresuFact.Visible = False
        sNomCampo = "strNumPresupuesto"
        sTabla = "PreProveedores"
        sTablaCon = "ConPreProveedores"
        sTipoDoc = "Presupuestos de Compras"
        nIdlinea = "nIdConPreProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"
        ControlPendientes()
        lblInfoDoc.Text = "PRESUPUESTOS PENDIENTES DE CREAR PEDIDO     (PROVEEDORES)"
    End Sub

    ''' <summary>
    ''' PedProveedores setup for ControlPendientes.
    ''' </summary>
    Private Sub acePedPro_Click(sender As Object, e As EventArgs) Handles acePedPro.Click
        Me.aceDejarPresuFact.Visible = False
        sNomCampo = "strNumPedido"
        sTabla = "PedProveedores"
        sTablaCon = "ConPedProveedores"
        sTipoDoc = "Pedidos de Compras"
        nIdlinea = "nIdConPedProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"
        ControlPendientes()
        lblInfoDoc.Text = "PEDIDOS PENDIENTES DE CREAR ALBARÁN     (PROVEEDORES)"
    End Sub

    ''' <summary>
    ''' AlbProveedores setup for ControlPendientes.
    ''' </summary>
    Private Sub aceAlbPro_Click(sender As Object, e As EventArgs) Handles aceAlbPro.Click
        Me.aceDejarPresuFact.Visible = False
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbProveedores"
        sTablaCon = "ConAlbProveedores"
        sTipoDoc = "Albaranes de Compras"
        nIdlinea = "nIdConAlbProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"
        ControlPendientes()
        lblInfoDoc.Text = "ALBARANES PENDIENTES DE FACTURAR     (PROVEEDORES)"
    End Sub

    ''' <summary>
    ''' Customer rental lines with returned units, built by ControlAlquilerDevSinFac from
    ''' AlbClientes and ConAlbClientes.
    ''' </summary>
    Private Sub aceAlqDevSinFacCli_Click(sender As Object, e As EventArgs) Handles aceAlqDevSinFacCli.Click
        Me.aceDejarPresuFact.Visible = False
        sTipoDoc = "Alquileres Devueltos sin Facturar"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbClientes"
        sTablaCon = "ConAlbClientes"
        nIdlinea = "nIdConAlbCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        ControlAlquilerDevSinFac()
        lblInfoDoc.Text = "ALQUILERES PENDIENTES DE FACTURAR     (CLIENTES)"
    End Sub

    ''' <summary>
    ''' Provider version of the returned-rental list over AlbProveedores and ConAlbProveedores.
    ''' </summary>
    Private Sub aceAlqDevSinFacPro_Click(sender As Object, e As EventArgs) Handles aceAlqDevSinFacPro.Click
        Me.aceDejarPresuFact.Visible = False
        Me.aceDejarPresuFact.Visible = False
        sTipoDoc = "Alquileres Devueltos sin Facturar"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbProveedores"
        sTablaCon = "ConAlbProveedores"
        nIdlinea = "nIdConAlbProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"
        ControlAlquilerDevSinFac()
        lblInfoDoc.Text = "ALQUILERES PENDIENTES DE FACTURAR     (PROVEEDORES)"
    End Sub

    ''' <summary>
    ''' Customer rentals still out; ControlPendientesAlq joins on strNumAlbaran itself, so it reads
    ''' neither sNomCampo nor nIdlinea.
    ''' </summary>
    Private Sub aceAlqPendDevCli_Click(sender As Object, e As EventArgs) Handles aceAlqPendDevCli.Click
        Me.aceDejarPresuFact.Visible = False
        sTipoDoc = "Alquileres Pendientes de Devolución"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbClientes"
        sTablaCon = "ConAlbClientes"
        nIdlinea = "nIdConAlbCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        ControlPendientesAlq()
        lblInfoDoc.Text = "ALQUILERES PENDIENTES DE DEVOLUCIÓN     (CLIENTES)"
    End Sub

    ''' <summary>
    ''' Provider rentals still out, built by ControlPendientesAlq; sTipoDoc is not read by that
    ''' builder.
    ''' </summary>
    Private Sub aceAlqPendDevPro_Click(sender As Object, e As EventArgs) Handles aceAlqPendDevPro.Click
        Me.aceDejarPresuFact.Visible = False
        sTipoDoc = "Alquileres Devueltos sin Facturar"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbProveedores"
        sTablaCon = "ConAlbProveedores"
        nIdlinea = "nIdConAlbProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"
        ControlPendientesAlq()
        lblInfoDoc.Text = "ALQUILERES DEVUELTOS PENDIENTES DE FACTURAR     (PROVEEDORES)"
    End Sub

    ''' <summary>
    ''' The only list where aceDejarPresuFact is shown. The wait form is opened and closed around
    ''' the builder here, as ControlPresuPendFactu does not do it itself.
    ''' </summary>
    Private Sub acePresuSinFactura_Click(sender As Object, e As EventArgs) Handles acePresuSinFactura.Click
        Me.aceDejarPresuFact.Visible = True

        sCampoCdCliPro = "numCdCliente"
        sCampoNombreCliPro = "strNomCliente"
        Call AbrirFrmEspere()
        ControlPresuPendFactu()
        Call CerrarFrmEspere()

        lblInfoDoc.Text = "PRESUPUESTOS SIN FACTURA DIRECTA"
        chkExcedidas.Visible = False

    End Sub

    ''' <summary>
    ''' Quotes past their validity; the wait form is handled here around the builder and the remove
    ''' action is hidden.
    ''' </summary>
    Private Sub acePresuDiasValidez_Click(sender As Object, e As EventArgs) Handles acePresuDiasValidez.Click
        Me.aceDejarPresuFact.Visible = False
        sCampoCdCliPro = "numCdCliente"
        sCampoNombreCliPro = "strNomCliente"
        Call AbrirFrmEspere()
        ControlPresuDiasValidez()
        Call CerrarFrmEspere()

        lblInfoDoc.Text = "PRESUPUESTOS CON LOS DIAS DE VALLIDEZ VENCIDOS"
        chkExcedidas.Visible = False

    End Sub

#End Region

    ''' <summary>
    ''' Takes the focused quote out of the quotes-without-invoice list by writing a value into
    ''' strNumFactura, so strNumFactura IS NULL no longer matches it, then removes the row from the
    ''' view without re-running the query.
    ''' </summary>
    Private Sub aceDejarPresuFact_Click(sender As Object, e As EventArgs) Handles aceDejarPresuFact.Click
        Dim DeseaSalir As MsgBoxResult
        DeseaSalir = objMsgBoxVoz.Show("¿Desea Quitar este Presupuesto de esta Lista?", False, True, False, "", "")
        ' Only a No answer cancels; any other result goes on to the update.
        If DeseaSalir = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The quote number comes from the focused row, with any single quote doubled so the value
        ' stays one SQL string literal; every PreClientes row with that number is updated.
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNumFactura='000000' WHERE strNumPresupuesto='" & Convert.ToString(grdAuxiliarView.GetFocusedRowCellValue("strNumPresupuesto")).Replace("'", "''") & "'")
        ' Removes the view's selected rows, while the update above used the focused row.
        grdAuxiliarView.DeleteSelectedRows()
        grdAuxiliarView.UpdateCurrentRow()
    End Sub
End Class
