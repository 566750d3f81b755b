' Drives the event load-order screen of this form: picking an event template pre-fills the
' new-event fields, HTML tile clicks switch modes, and a filtered query lists event orders.
' Clicking an order row loads its load-order lines into GridDetalles, where checked lines can be
' voided in bulk. lblInfo.Text doubles as the current mode key that cmdFiltrar_Click reads back.
' The flags bPrimeraVez and bPrimeraVezDetail start False and are set True after the first grid
' build, so every later call to CrearColumnasGrid gets True.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Html
Imports DevExpress.XtraPrinting
Imports Funciones


Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Pre-fills only while nIdEvento is 0. Each field comes from its own Vinculo lookup on
    ''' Eventos, keyed by the nCdEvento of the focused popup row. Focus moves to txtLugar whether or
    ''' not anything was filled.
    ''' </summary>
    Private Sub slueEvento_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueEvento.QueryCloseUp
        If nIdEvento = 0 Then
            Dim sUsuario As String = objFunciones.Vinculo("Eventos", "sUsuario", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), CType(0, NumTipoDato), CType(1, NumTipoDato), "")
            ' Eventos stores a user name, so a second lookup in ConfiguracionUsuarios turns it
            ' into the numIdUsuario that becomes slueUsuario's edit value.
            Dim numIdUsuario As String = objFunciones.Vinculo("ConfiguracionUsuarios", "numIdUsuario", "strUsuario", sUsuario, CType(1, NumTipoDato), CType(0, NumTipoDato), "")
            Dim sNombre As String = objFunciones.Vinculo("Eventos", "sNombre", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), CType(0, NumTipoDato), CType(1, NumTipoDato), "")
            Dim Lugar As String = objFunciones.Vinculo("Eventos", "sLugar", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), CType(0, NumTipoDato), CType(1, NumTipoDato), "")
            Dim IdEtapa As Integer = objFunciones.Vinculo("Eventos", "IdEtapa", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), CType(0, NumTipoDato), CType(0, NumTipoDato), "")
            Dim nCdCliente As Long = objFunciones.Vinculo("Eventos", "nCdCliente", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), CType(0, NumTipoDato), CType(0, NumTipoDato), "")

            ' Empty strings and zero ids from the template are skipped, so those controls keep
            ' whatever they already hold.
            If numIdUsuario <> "" Then
                slueUsuario.EditValue = numIdUsuario
            End If
            If sNombre <> "" Then txtNombre.Text = sNombre
            If Lugar <> "" Then txtLugar.Text = Lugar
            If IdEtapa <> 0 Then slueGrupos.EditValue = IdEtapa

            If nCdCliente <> 0 Then
                ' Both EditValue and Text are set; the Text comes from a separate Clientes lookup
                ' on the same client code.
                slueNombre.EditValue = nCdCliente
                slueNombre.Text = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCdCliente, CType(0, NumTipoDato), CType(1, NumTipoDato), "")
            End If
        End If
        txtLugar.Focus()
    End Sub

    ''' <summary>
    ''' OnClick1 to OnClick5 each call one loader with an empty string and then show Panel;
    ''' cmdFiltrar_Click calls the same loaders again, chosen by the header text.
    ''' </summary>
    Private Sub OnClick1(sender As Object, args As DxHtmlElementMouseEventArgs)
        Salidas("")
        Panel.Visible = True
    End Sub
    Private Sub OnClick2(sender As Object, args As DxHtmlElementMouseEventArgs)
        Entradas("")
        Panel.Visible = True
    End Sub
    Private Sub OnClick3(sender As Object, args As DxHtmlElementMouseEventArgs)
        Completados("")
        Panel.Visible = True
    End Sub
    Private Sub OnClick4(sender As Object, args As DxHtmlElementMouseEventArgs)
        Envios("")
        Panel.Visible = True
    End Sub
    Private Sub OnClick5(sender As Object, args As DxHtmlElementMouseEventArgs)
        SinOrdenCarga("")
        Panel.Visible = True
    End Sub
    ''' <summary>
    ''' Opens page 1 with a blue header and footer, hides Panel and opens the client popup at once
    ''' so the first choice is the client.
    ''' </summary>
    Private Sub OnClick6(sender As Object, args As DxHtmlElementMouseEventArgs)
        NavigationFrameMAIN.SelectedPageIndex = 1
        lblInfo.Text = "NUEVO EVENTO"
        lblInfo.BackColor = Color.DeepSkyBlue
        lblpie.BackColor = Color.DeepSkyBlue
        Panel.Visible = False
        slueNombre.ShowPopup()
    End Sub
    Private Sub OnClick8(sender As Object, args As DxHtmlElementMouseEventArgs)
        ' Sets the column's sort order and also adds a sort entry, so the stage list is ordered by
        ' sNombreEtapa ascending.
        slueGruposView.Columns("sNombreEtapa").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        slueGruposView.SortInfo.Add(New DevExpress.XtraGrid.Columns.GridColumnSortInfo(slueGruposView.Columns("sNombreEtapa"), DevExpress.Data.ColumnSortOrder.Ascending))
        NavigationFrameMAIN.SelectedPageIndex = 3
        lblInfo.Text = "ANULAR MATERIAL PENDIENTE DE SALIR"
        lblInfo.BackColor = Color.DarkGray
        lblpie.BackColor = Color.DarkGray
        Panel.Visible = False
    End Sub

    ''' <summary>
    ''' The Case strings must match the headers exactly, accents included. Any other header, such as
    ''' "NUEVO EVENTO", matches no Case and reloads nothing.
    ''' </summary>
    Private Sub cmdFiltrar_Click(sender As Object, e As EventArgs) Handles cmdFiltrar.Click
        Select Case lblInfo.Text
            Case "SALIDA DE MATERIAL"
                Salidas("")
            Case "DEVOLUCIÓN DE MATERIAL"
                Entradas("")
            Case "AÑADIR MATERIAL A EVENTO ACTIVO"
                Completados("")
            Case "ENVIAR MATERIAL DE UN EVENTO A OTRO"
                Envios("")
            Case "EVENTOS SIN ORDEN DE CARGA"
                SinOrdenCarga("")
        End Select

    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click

        Dim dsDatos As New DataSet

        Dim strSQL As String
        Dim strCondicion As String

        ' The date range is applied only when both pickers hold dates. Having only one of them
        ' means no date filter at all.
        If IsDate(dtFecha.EditValue) And IsDate(dtFechaFin.EditValue) Then
            ' A start date later than the end date shows a message and leaves the grid as it was.
            If CDate(dtFecha.EditValue) > CDate(dtFechaFin.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                Exit Sub
            End If
            ' The end date is made inclusive by adding one day and using a strict less-than. An
            ' end on the 15th becomes < the 16th, which keeps events at any time on the 15th.
            ' Dates are written as yyyyMMdd literals.
            strCondicion = " AND CRM_Eventos.fFechaEvento>='" & Format(dtFecha.EditValue, "yyyyMMdd") & "' AND CRM_Eventos.fFechaEvento<'" & Format(CDate(dtFechaFin.EditValue).AddDays(1), "yyyyMMdd") & "' "
        End If

        ' The stage filter is added only when the lookup shows text, and its EditValue is
        ' concatenated as a bare number.
        If slueEtapaH.Text <> "" Then
            strCondicion = strCondicion & " AND CRM_Eventos.IdEtapa=" & slueEtapaH.EditValue
        End If

        ' The RIGHT OUTER JOIN chain starts from OrdenesCargaEAN lines with a positive quantity,
        ' so orders with no linked event can appear with null event columns. A date or stage
        ' condition on CRM_Eventos drops those rows again. DISTINCT folds the many lines of one
        ' order into a single row.
        strSQL = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.nCdEvento, CRM_Eventos.numIdEspacio, CRM_Eventos.sLugar,  CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, CRM_Eventos.numID" &
            " FROM CRM_Eventos RIGHT OUTER JOIN" &
            " PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN" &
            " OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido" &
            " WHERE OrdenesCargaEAN.numCantidad > 0 " & strCondicion & " ORDER BY CRM_Eventos.fFechaEvento DESC"

        ' Each row gives caption, field name, width and editor type, in that order.
        Dim sDatosGridView(,) As String = {{"ID", "numID", "30", "Entero"},
                                           {"Fecha Evento", "fFechaEvento", "110", "FechaLetras"},
                                           {"Fecha Fin", "fFechaEventoFin", "110", "FechaLetras"},
                                           {"Evento", "strNombreCliente", "500", "Memo"},
                                           {"Tipo Evento", "nCdEvento", "190", "Texto"},
                                           {"Lugar", "sLugar", "250", "Memo"},
                                           {"Nombre Espacio", "numIdEspacio", "200", "Entero"},
                                           {"Cliente", "strNomCliente", "300", "Texto"},
                                           {"Nº Pedido", "strNumPedido", "90", "Texto"}}

        Dim sDatosGridViewBand As New DiseñoGrid
        sDatosGridViewBand.sDatosGridView = sDatosGridView

        ' bPrimeraVez is False only on the first call. It is set True further down, so every later
        ' call passes True.
        Dim dsTablaPadre As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, "Eventos", sDatosGridViewBand.sDatosGridView, "Listado de Eventos", "CRM_Eventos", strSQL, False, bPrimeraVez, False, False, False, Nothing)
        dsDatos.Tables.Add(dsTablaPadre)
        grdGrupos.DataSource = dsTablaPadre

        If grdGruposView.RowCount > 0 Then
            grdGrupos.Visible = True
        Else
            grdGrupos.Visible = False
        End If

        ' numID is hidden but stays in the bound table.
        grdGruposView.Columns("numID").Visible = False

        Dim svSQL As String
        svSQL = "SELECT nCdEvento, sNombreEvento FROM Eventos"
        ' The nCdEvento and numIdEspacio columns get lookups fed by Eventos and CRM_Espacios, each
        ' keyed by the code that the column holds.
        objDesignerGridBand.LlenarSlueEnGrid(svSQL, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)

        svSQL = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
        objDesignerGridBand.LlenarSlueEnGrid(svSQL, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio", False, False, False, "", "", 0, False, Nothing)

        bPrimeraVez = True
        ctlBuscar.Visible = True
        grdGrupos.Visible = grdGruposView.RowCount > 0
        grdGrupos.BringToFront()
    End Sub
    ''' <summary>
    ''' Loads the lines of one order with a positive numCantidad into GridDetalles. Single quotes in
    ''' the order number are doubled so the literal stays valid: O'1 becomes 'O''1'.
    ''' </summary>
    Private Sub CargarOrden(sNumPedido As String)
        Dim dsDatos As New DataSet
        Dim sDatosGridViewDetail As New DiseñoGrid

        Dim strSQL As String

        strSQL = "SELECT numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, numCantidad, strEan, strLote, bolConfirCantLaser, numLeidos, bAñadido, numSalidas, strAgrupacion, bolSubAlquiler, bolRevision" &
                " FROM OrdenesCargaEAN" &
                " WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND numCantidad>0"

        Dim sDatosGridView(,) As String = {{"Nº Pedido", "strNumPedido", "90", "Texto"},
                                           {"Referencia", "strReferencia", "110", "Texto"},
                                           {"Descripción", "strDescripcion", "500", "Texto"},
                                           {"Cantidad", "numCantidad", "90", "Entero"},
                                           {"Código de Barras", "strEan", "90", "Memo"},
                                           {"Leídos", "numLeidos", "80", "Entero"},
                                           {"Alquiladas", "numSalidas", "95", "Entero"},
                                           {"Articulo Añadido", "bAñadido", "90", "CheckBox"},
                                           {"Confirmar Cantidad", "bolConfirCantLaser", "95", "CheckBox"},
                                           {"Agrupación", "strAgrupacion", "100", "Memo"},
                                           {"Almacen", "numCdAlmacen", "90", "Entero"},
                                           {"Revisión", "bolRevision", "90", "CheckBox"},
                                           {"ID", "numID", "80", "Entero"}}

        sDatosGridViewDetail.sDatosGridView = sDatosGridView

        ' The detail grid's build uses its own flag, bPrimeraVezDetail, separate from the event
        ' list's flag.
        Dim dsTablahija1 As DataTable = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", sDatosGridViewDetail.sDatosGridView, "", "OrdenesCargaEAN", strSQL, True, bPrimeraVezDetail, False, False, False, Nothing)
        GridDetalles.DataSource = dsTablahija1

        ' The check-mark selection is attached only on the first load, because bPrimeraVezDetail
        ' stays True after it. This keeps reloads from attaching another one.
        If Not bPrimeraVezDetail Then
            Dim check As New GridCheckMarksSelection(GridDetallesView)
        End If

        bPrimeraVezDetail = True
        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, GridDetallesView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Both columns are only hidden, so AnularTodasLasPendientesdeSalir can still read numID
        ' and strNumPedido from each row.
        GridDetallesView.Columns("numID").Visible = False
        GridDetallesView.Columns("strNumPedido").Visible = False

        ' When the order has no remaining lines, the panel is hidden rather than shown empty.
        If GridDetallesView.RowCount > 0 Then
            PanelDetalles.Visible = True
            PanelDetalles.BringToFront()
        Else
            PanelDetalles.Visible = False
        End If
    End Sub
    Private Sub grdGruposView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdGruposView.RowClick
        ' Rows from the outer join may have no order number; clicking them does nothing.
        If objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("strNumPedido")) = "" Then
            Exit Sub
        End If

        CargarOrden(grdGruposView.GetFocusedRowCellValue("strNumPedido"))
    End Sub

    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' A strEan of "FALTA" is hidden by painting its text in the cell's background colour. The
        ' checkbox cells for added articles and for quantity confirmation are tinted gold and
        ' turquoise.
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEan")) = "FALTA" Then
            If e.Column.FieldName = "strEan" Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If

        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "bAñadido")) Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.BackColor2 = Color.Gold
            End If
        End If
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
                e.Appearance.BackColor2 = Color.Turquoise
            End If
        End If
    End Sub

    Private Sub cmdAnularDetalles_Click(sender As Object, e As EventArgs) Handles cmdAnularDetalles.Click
        AnularTodasLasPendientesdeSalir()
    End Sub
    ''' <summary>
    ''' Needs two confirmations, and answering No to either one stops before anything changes. The
    ''' grid is then disabled and DoEvents runs so the wait form can paint before the loop starts.
    ''' </summary>
    Private Sub AnularTodasLasPendientesdeSalir()
        Dim result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular TODAS las Referencias Pendientes de Salir de la Orden de Carga y el Pedido?", False, True, False, "", "")
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        result = objMsgBoxVoz.Show("!!!ATENCION!!!" & vbCrLf & "Este proceso es Irreversible," & vbCrLf & "¿Desea Continuar?" & vbCrLf & vbCrLf &
                                           "NOTA" & vbCrLf & "Si hay cantidades Leídas deberá volver a Anular las Referencias", False, True, False, "", "")
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        AbrirFrmEspere()
        GridDetalles.Enabled = False
        Application.DoEvents()

        ' Reassigned for each line from the article's bolConfirCantLaser flag in Articulos, looked
        ' up by strReferencia.
        Dim bolTieneAMSV As Boolean

        ' Walks the view rows by index, from 0 to RowCount - 1. Only rows marked bolSelected that
        ' have a non-empty reference are voided, each passed to EliminarLinea with its own id,
        ' quantities, warehouse and order.
        For i As Integer = 0 To GridDetallesView.RowCount - 1
            If GridDetallesView.GetRowCellValue(i, "bolSelected") = True Then
                If GridDetallesView.GetRowCellValue(i, "strReferencia") <> "" Then
                    Dim nId As Long = GridDetallesView.GetRowCellValue(i, "numID")
                    Dim numCantidad As Single = GridDetallesView.GetRowCellValue(i, "numCantidad")
                    Dim numLeidos As Single = GridDetallesView.GetRowCellValue(i, "numLeidos")
                    Dim strReferencia As String = GridDetallesView.GetRowCellValue(i, "strReferencia")
                    bolTieneAMSV = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", strReferencia, CType(1, NumTipoDato), CType(3, NumTipoDato), "")
                    EliminarLinea(bolTieneAMSV, nId, numCantidad, numLeidos, strReferencia, GridDetallesView.GetRowCellValue(i, "numCdAlmacen"), GridDetallesView.GetRowCellValue(i, "strNumPedido"))
                End If
            End If
        Next

        ' Every line came from one order, so the focused row's strNumPedido reloads that same
        ' order and shows what is left.
        CargarOrden(GridDetallesView.GetFocusedRowCellValue("strNumPedido"))

        GridDetalles.Enabled = True

        ' Once no lines remain, the event filter is run again so the order list is refreshed as
        ' well.
        If GridDetallesView.RowCount = 0 Then
            btnFiltrar.PerformClick()
        End If
        ' The wait form closes only after the grid is re-enabled and the reloads have finished.
        CerrarFrmEspere()
    End Sub
End Class
