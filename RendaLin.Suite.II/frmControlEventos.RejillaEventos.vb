' Shows event-linked customer orders as tiles in a grid and opens the matching dispatch, return or
' transfer screen for the tile the user picks. Each loader method (Completados, Envios,
' SinOrdenCarga) builds one SQL query over CRM_Eventos, PedClientes and OrdenesCargaEAN, binds the
' result to grdEventos, and sets the shared string sOpcion. The click, right-click and
' tile-styling handlers all branch on sOpcion, so a loader has to run before they act. After a
' dialog closes, the click handler reloads the list for the current mode, so the grid and its
' counter labels show any changes.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports Funciones.clsFunciones
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.Utils.Html
Imports DevExpress.LookAndFeel
Imports Funciones

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lists orders whose load order has at least one dispatch (numSalidas &lt;&gt; 0), narrowed by
    ''' the date pickers and event-type lookup. sFiltro is appended right after the date condition
    ''' inside the WHERE, so any value passed must begin with its own " AND ".
    ''' </summary>
    Private Sub Completados(Optional ByVal sFiltro As String = "")

        Dim objFormato As funciones.DiseñoGrid
        Dim sSQL As String
        Dim sFiltroFecha As String = ""

        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            ' The filter applies only when both pickers hold dates. The upper bound is the day
            ' after dtAFecha and is exclusive, so the whole last day is included: if both pickers
            ' show day D, rows match from D at midnight up to, but not including, D+1. Formatting
            ' as yyyyMMdd keeps the literal independent of regional date settings.
            sFiltroFecha = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "yyyyMMdd") & "' AND CRM_Eventos.fFechaEvento<'" & Format(CDate(dtAFecha.EditValue).AddDays(1), "yyyyMMdd") & "'"
        End If

        Dim sFiltroStado As String
        ' Applies only when the lookup shows text. EditValue is concatenated without quotes, so
        ' the key is treated as a number.
        If slueTipoEvento.Text <> "" Then sFiltroStado = " AND CRM_Eventos.nCdEvento=" & slueTipoEvento.EditValue

        ' The right outer joins keep load orders with no matching order or event, and their event
        ' columns come back null. That is why OnConversaciones and OnEvento test numID for DBNull
        ' and ItemCustomize tests the dates with IsDate. DISTINCT merges identical rows, and the
        ' newest order numbers sort first.
        sSQL = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar,  CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, CRM_Eventos.numID " & _
               "FROM CRM_Eventos RIGHT OUTER JOIN " & _
               "PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN " & _
               "OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE " & _
               " OrdenesCargaEAN.numSalidas <> 0 " & sFiltroFecha & sFiltro & sFiltroStado & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"

        ' This text must match the Case labels in the click, right-click and customize handlers
        ' exactly, or those handlers do nothing for this list.
        sOpcion = "AÑADIR MATERIAL A EVENTO ACTIVO"

        ' Page 0 of the navigation frame holds the tile grid.
        NavigationFrameMAIN.SelectedPageIndex = 0

        grdEventos.DataSource = objFunciones.LlenarDataTable(sSQL)

        ' Read after binding so the counter shows this query's row count.
        lbl3.Text = grdEventosView.RowCount

        lblInfo.Text = "AÑADIR MATERIAL A EVENTO ACTIVO"
        lblInfo.BackColor = Color.Green
        lblpie.BackColor = Color.Green

    End Sub

    ''' <summary>
    ''' Runs the same query as Completados. It differs only in the mode text, the counter it fills
    ''' (lbl4) and the banner colour. In this mode a tile click opens the transfer page instead of a
    ''' dialog.
    ''' </summary>
    Private Sub Envios(Optional ByVal sFiltro As String = "")

        Dim objFormato As funciones.DiseñoGrid
        Dim sSQL As String
        Dim sFiltroFecha As String = ""

        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            sFiltroFecha = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "yyyyMMdd") & "' AND CRM_Eventos.fFechaEvento<'" & Format(CDate(dtAFecha.EditValue).AddDays(1), "yyyyMMdd") & "'"
        End If

        Dim sFiltroStado As String
        If slueTipoEvento.Text <> "" Then sFiltroStado = " AND CRM_Eventos.nCdEvento=" & slueTipoEvento.EditValue

        sSQL = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, CRM_Eventos.numID " & _
               "FROM CRM_Eventos RIGHT OUTER JOIN " & _
               "PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN " & _
               "OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE " & _
               " OrdenesCargaEAN.numSalidas <> 0 " & sFiltroFecha & sFiltro & sFiltroStado & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"

        sOpcion = "ENVIAR MATERIAL DE UN EVENTO A OTRO"

        NavigationFrameMAIN.SelectedPageIndex = 0

        grdEventos.DataSource = objFunciones.LlenarDataTable(sSQL)

        lbl4.Text = grdEventosView.RowCount

        lblInfo.Text = "ENVIAR MATERIAL DE UN EVENTO A OTRO"
        lblInfo.BackColor = Color.DarkOrange
        lblpie.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Selects orders marked strTieneOrden='NO' in place of the dispatch-count test. Because that
    ''' condition is on PedClientes, load-order rows with no matching order drop out.
    ''' </summary>
    Private Sub SinOrdenCarga(Optional ByVal sFiltro As String = "")

        Dim objFormato As funciones.DiseñoGrid
        Dim sSQL As String
        Dim sFiltroFecha As String = ""

        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            sFiltroFecha = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "yyyyMMdd") & "' AND CRM_Eventos.fFechaEvento<'" & Format(CDate(dtAFecha.EditValue).AddDays(1), "yyyyMMdd") & "'"
        End If

        Dim sFiltroStado As String
        If slueTipoEvento.Text <> "" Then sFiltroStado = " AND CRM_Eventos.nCdEvento=" & slueTipoEvento.EditValue

        ' The column order differs from the other loaders, but the grid reads cells by field name,
        ' so order does not matter.
        sSQL = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.numID " & _
               "FROM CRM_Eventos RIGHT OUTER JOIN " & _
               "PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN " & _
               "OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE " & _
               "PedClientes.strTieneOrden='NO' " & sFiltroFecha & sFiltro & sFiltroStado & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"

        sOpcion = "EVENTOS SIN ORDEN DE CARGA"

        NavigationFrameMAIN.SelectedPageIndex = 0

        grdEventos.DataSource = objFunciones.LlenarDataTable(sSQL)

        lbl5.Text = grdEventosView.RowCount

        lblInfo.Text = "EVENTOS SIN ORDEN DE CARGA"
        lblInfo.BackColor = Color.Olive
        lblpie.BackColor = Color.Olive
    End Sub

    ''' <summary>
    ''' Acts on the focused row's strNumPedido according to the mode set by the last loader. Each
    ''' dialog branch waits for the modal form to close and then reloads its own list.
    ''' </summary>
    Private Sub grdEventosView_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemClick

        Select Case sOpcion
            Case "SALIDA DE MATERIAL"

                Dim NuevoPedido As New frmOrdenCargaEANSalida

                ' Called before the dialog opens, so the load order for this order exists when
                ' frmOrdenCargaEANSalida loads it.
                objOrdenCarga.CrearOrdenCargaEAN(grdEventosView.GetFocusedRowCellValue("strNumPedido"))

                ''Pedido Vinculado
                Dim sOrden As String
                ' Reads PedClientes.strOrdenCarga for this order number. Any value other than
                ' "Independiente" forces chkActuPedido on and hides it, so the user cannot turn it
                ' off.
                sOrden = objFunciones.Vinculo("PedClientes", "strOrdenCarga", "strNumPedido", grdEventosView.GetFocusedRowCellValue("strNumPedido"), Funciones.NumTipoDato.FINumerico, Funciones.NumTipoDato.FINumerico, "")

                If sOrden <> "Independiente" Then
                    NuevoPedido.chkActuPedido.Checked = True
                    NuevoPedido.chkActuPedido.Visible = False
                End If

                NuevoPedido.txtNumPedido.Text = grdEventosView.GetFocusedRowCellValue("strNumPedido")

                NuevoPedido.ShowDialog()

                ' Reloads the outgoing list with no extra filter; the date and type controls still
                ' apply.
                Salidas("")
                Return

            ' Follows the same steps as the outgoing case, but afterwards reloads the list of
            ' orders without a load order.
            Case "EVENTOS SIN ORDEN DE CARGA"

                Dim NuevoPedido As New frmOrdenCargaEANSalida

                objOrdenCarga.CrearOrdenCargaEAN(grdEventosView.GetFocusedRowCellValue("strNumPedido"))

                ''Pedido Vinculado
                Dim sOrden As String
                sOrden = objFunciones.Vinculo("PedClientes", "strOrdenCarga", "strNumPedido", grdEventosView.GetFocusedRowCellValue("strNumPedido"), Funciones.NumTipoDato.FINumerico, Funciones.NumTipoDato.FINumerico, "")

                If sOrden <> "Independiente" Then
                    NuevoPedido.chkActuPedido.Checked = True
                    NuevoPedido.chkActuPedido.Visible = False
                End If

                NuevoPedido.txtNumPedido.Text = grdEventosView.GetFocusedRowCellValue("strNumPedido")

                NuevoPedido.ShowDialog()

                SinOrdenCarga()
                Return

            ' Follows the same steps again. Calling Completados() afterwards drops any sFiltro
            ' passed to the earlier load.
            Case "AÑADIR MATERIAL A EVENTO ACTIVO"

                Dim NuevoPedido As New frmOrdenCargaEANSalida

                objOrdenCarga.CrearOrdenCargaEAN(grdEventosView.GetFocusedRowCellValue("strNumPedido"))
                ''Pedido Vinculado
                Dim sOrden As String
                sOrden = objFunciones.Vinculo("PedClientes", "strOrdenCarga", "strNumPedido", grdEventosView.GetFocusedRowCellValue("strNumPedido"), Funciones.NumTipoDato.FINumerico, Funciones.NumTipoDato.FINumerico, "")

                If sOrden <> "Independiente" Then
                    NuevoPedido.chkActuPedido.Checked = True
                    NuevoPedido.chkActuPedido.Visible = False
                End If

                NuevoPedido.txtNumPedido.Text = grdEventosView.GetFocusedRowCellValue("strNumPedido")

                NuevoPedido.ShowDialog()

                Completados()

                Return

            ' Returns open the entry form, which receives only the order number. No load order is
            ' created first.
            Case "DEVOLUCIÓN DE MATERIAL"

                Dim NuevoPedido As New frmOrdenCargaEANEntrada

                NuevoPedido.sNumPedido = grdEventosView.GetFocusedRowCellValue("strNumPedido")

                NuevoPedido.ShowDialog()

                Entradas("")
                Return

            ' Opens no dialog. It switches to page 2, labels the embedded control with the event
            ' name and place, and loads that order. Leaving goes through ClickSalir, which does
            ' not reload the grid.
            Case "ENVIAR MATERIAL DE UN EVENTO A OTRO"

                NavigationFrameMAIN.SelectedPageIndex = 2

                CtlEnviarMaterialAlquilado1.lblInfo.Text = "EVENTO: " & grdEventosView.GetFocusedRowCellValue("strNombreCliente") & " (" & grdEventosView.GetFocusedRowCellValue("sLugar") & ")"

                CtlEnviarMaterialAlquilado1.sNumPedido = grdEventosView.GetFocusedRowCellValue("strNumPedido")

                CtlEnviarMaterialAlquilado1.CargarOrdenAlquilada()

        End Select


    End Sub

    ''' <summary>
    ''' For outgoing modes, opens the sales order by placing its number in sItemBuscarKeyDown before
    ''' calling AbrirPedidoVenta. For returns, it looks up the delivery note in ConAlbClientes by
    ''' sNumPedido and opens it only when a number is found. The transfer mode has no right-click
    ''' action.
    ''' </summary>
    Private Sub grdEventosView_ItemRightClick(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemRightClick

        Select Case sOpcion
            Case "SALIDA DE MATERIAL", "AÑADIR MATERIAL A EVENTO ACTIVO", "EVENTOS SIN ORDEN DE CARGA"
                sItemBuscarKeyDown = grdEventosView.GetFocusedRowCellValue("strNumPedido")

                AbrirPedidoVenta(frmPedidosClientes, True)

            Case "DEVOLUCIÓN DE MATERIAL"

                Dim sRes As String
                sRes = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", grdEventosView.GetFocusedRowCellValue("strNumPedido"), Funciones.NumTipoDato.FINumerico, Funciones.NumTipoDato.FINumerico, "")

                If sRes <> "" Then

                    sItemBuscarKeyDown = sRes

                    AbrirAlbaranVenta(frmAlbaranesClientes, True)

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Opens the follow-up history of the focused row's event under the "CRM" category. Rows
    ''' without an event (null numID from the outer joins) are ignored.
    ''' </summary>
    Private Sub OnConversaciones(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)

        Dim numIdEvento As Long
        If IsDBNull(grdEventosView.GetFocusedRowCellValue("numID")) Then Return
        numIdEvento = grdEventosView.GetFocusedRowCellValue("numID")

        Dim frmSeg As New frmSeguimiento

        frmSeg.Text = "Evento: " & grdEventosView.GetFocusedRowCellValue("sLugar")

        frmSeg.MostrarSeguimiento(numIdEvento, "CRM")

        frmSeg.ShowDialog()

    End Sub

    Private Sub OnEvento(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)

        Dim numIdEvento As Long
        If IsDBNull(grdEventosView.GetFocusedRowCellValue("numID")) Then Return
        numIdEvento = grdEventosView.GetFocusedRowCellValue("numID")

        ' bNoVieneDeCalen is set before CargarEvento so the form is already configured when the
        ' event loads.
        Dim frmEvento As New CustomAppointmentForm

        frmEvento.bNoVieneDeCalen = True

        frmEvento.CargarEvento(numIdEvento)

        frmEvento.ShowDialog()

    End Sub

    ''' <summary>
    ''' Styles each tile as it is drawn. The card colour follows the skin, the left stripe follows
    ''' the current mode, and the "Barra" element follows the row's date compared with today.
    ''' </summary>
    Private Sub grdEventosView_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) Handles grdEventosView.ItemCustomize

        Dim oElementoBarra As DxHtmlElement = (e.HtmlElement)?.FindElementById("Barra")
        Dim oElementoCard As DxHtmlElement = (e.HtmlElement)?.FindElementById("card")

        ' With the Sharpness palette, the card is black with white text, or dim gray when the user
        ' setting bColorSkinGrisOscuro is on. Any other palette gives a white card with black
        ' text.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            If objConfiguracion.struConfiUsuarios.bColorSkinGrisOscuro = False Then
                oElementoCard.Style.SetBackgroundColor(Color.Black)
                oElementoCard.Style.SetForeColor(Color.White)
            Else
                oElementoCard.Style.SetBackgroundColor(Color.DimGray)
                oElementoCard.Style.SetForeColor(Color.White)
            End If
        Else
            oElementoCard.Style.SetBackgroundColor(Color.White)
            oElementoCard.Style.SetForeColor(Color.Black)
        End If

        Dim oElementoStripe As DxHtmlElement = (e.HtmlElement)?.FindElementById("stripe")

        ' Every mode uses the event start date except returns, which use the end date. When that
        ' cell is not a date, the handler returns after setting the stripe and leaves the bar's
        ' colour unchanged.
        Dim FechaEvento As Date

        Select Case sOpcion
            Case "SALIDA DE MATERIAL"
                oElementoStripe.Style.SetBackgroundColor(Color.LimeGreen)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then Return
                FechaEvento = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")
            Case "DEVOLUCIÓN DE MATERIAL"
                oElementoStripe.Style.SetBackgroundColor(Color.Red)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then Return
                FechaEvento = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEventoFin")
            Case "AÑADIR MATERIAL A EVENTO ACTIVO"
                oElementoStripe.Style.SetBackgroundColor(Color.DarkGreen)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then Return
                FechaEvento = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")
            Case "ENVIAR MATERIAL DE UN EVENTO A OTRO"
                oElementoStripe.Style.SetBackgroundColor(Color.DarkOrange)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then Return
                FechaEvento = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")
            Case "EVENTOS SIN ORDEN DE CARGA"
                oElementoStripe.Style.SetBackgroundColor(Color.Olive)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then Return
                FechaEvento = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")
        End Select

        ' Only the date part is compared: an event yesterday turns the bar red, today gold, and
        ' tomorrow light green. If sOpcion matches no Case, FechaEvento keeps its default value,
        ' which is earlier than today, so the bar turns red.
        If FechaEvento.Date < Today Then oElementoBarra.Style.SetBackgroundColor(Color.Red)
        If FechaEvento.Date = Today Then oElementoBarra.Style.SetBackgroundColor(Color.Gold)
        If FechaEvento.Date > Today Then oElementoBarra.Style.SetBackgroundColor(Color.LightGreen)

    End Sub

    ''' <summary>
    ''' Raised when the transfer control is closed. It shows page 1 rather than the grid page.
    ''' DoEvents processes pending window messages, such as the repaint of the page switch, before
    ''' the handler returns.
    ''' </summary>
    Private Sub CtlEnviarMaterialAlquilado1_ClickSalir() Handles CtlEnviarMaterialAlquilado1.ClickSalir

        NavigationFrameMAIN.SelectedPageIndex = 1

        Application.DoEvents()

    End Sub

End Class
