' Shows CRM events as tiles in a DevExpress TileView, grouped by stage, from a SQL query whose
' rows are copied into a list of cEventos that is bound as the grid's data source. The field
' sTipoFechaStripe holds the chosen date column; it drives the query's filter and ordering and the
' tile stripe colour, so it must be set before any load. The tile click handlers open related
' screens such as follow-ups, attachments, linked documents, the event editor and the CRM route.
' After a dialog reports changes, the list is reloaded with the filter option taken from
' chkFfinPasada. Editing a tile's stage writes the new stage to the database and, when enabled,
' resyncs Google Calendar.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Tutorials
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Html
Imports System.Data
Imports Funciones

Public Class frmVistaEventos
    ''' <summary>
    ''' Backing list for the grid. CargaEventos clears and refills this same instance, then rebinds
    ''' it.
    ''' </summary>
    Dim Eventos As New List(Of cEventos)
    ''' <summary>
    ''' Id of the focused event, set by FocusedRowChanged and DoubleClick. CellValueChanged reads it
    ''' to know which CRM_Eventos row to update.
    ''' </summary>
    Dim nIdEvento As Long
    ''' <summary>
    ''' Name of a CRM_Eventos date column, concatenated directly into the SQL and compared in
    ''' OnTileViewItemCustomize. It only takes the three values assigned in Load and
    ''' cboOpciones_Closed.
    ''' </summary>
    Dim sTipoFechaStripe As String

    Public Sub New()
        InitializeComponent()

        ' Both handlers run for every tile. The first toggles photo or initials, and the second
        ' sets the date stripe and the document badges.
        AddHandler grdEventosView.ItemCustomize, AddressOf Me.grdEventosView_ItemCustomize
        AddHandler grdEventosView.ItemCustomize, AddressOf Me.OnTileViewItemCustomize

    End Sub

    ''' <summary>
    ''' Rebuilds the list from the database. Option 0 keeps non-archived events, and option 1 also
    ''' keeps only those whose chosen date is today or later.
    ''' </summary>
    Private Sub CargaEventos(ByVal nOpcionFiltro As Integer)
        Dim cSql As String
        Dim dtTablaTemporal As DataTable
        Dim drRegistro As DataRow
        Dim cFiltro As String

        grdEventos.DataSource = Nothing
        Eventos.Clear()
        Select Case nOpcionFiltro
            Case 0
                cFiltro = "WHERE CRM_Eventos.bolArchivado = 0 "
            Case 1
                ' Today is inserted as a dd/MM/yyyy text literal, so the SQL reads e.g. "... AND
                ' CRM_Eventos.fFechaEvento>='dd/MM/yyyy' " with the current day filled in.
                cFiltro = "WHERE CRM_Eventos.bolArchivado = 0 AND CRM_Eventos." & sTipoFechaStripe & ">='" & Format(Now, "dd/MM/yyyy") & "' "
        End Select

        ' In single-user CRM mode, the filter is extended with AND so that only the current user's
        ' events are listed.
        If Not objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            cFiltro = cFiltro & " AND CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        ' Caps the result at 160 rows ordered by the chosen date column. It joins users for photo
        ' and name, event types for the event name, stages for name and colours, and clients for
        ' the client name.
        cSql = "SELECT TOP 160 " &
                                "CRM.nColor1, " &
                                "CRM_Eventos.strNombreCliente, " &
                                "CRM_Eventos.strTienePedido, " &
                                "CRM_Eventos.strObserva, " &
                                "CRM_Eventos.numID, " &
                                "CRM_Eventos.numIdUsuario, " &
                                "CRM_Eventos.fFechaEvento, " &
                                "CRM_Eventos.fFechaEventoFin, " &
                                "CRM_Eventos.sLugar, " &
                                "CRM.sNombreEtapa, " &
                                "Clientes.strNombre, " &
                                "CRM_Eventos.fUltContacto, " &
                                "CRM_Eventos.fProxContacto, " &
                                "ConfiguracionUsuarios.imgFoto, " &
                                "CRM.nColorTexto, " &
                                "ConfiguracionUsuarios.strUsuario, " &
                                "CRM_Eventos.nCdEvento, " &
                                "Eventos.sNombreEvento " &
                                "FROM ConfiguracionUsuarios INNER JOIN CRM_Eventos " &
                                "ON ConfiguracionUsuarios.numIdUsuario = CRM_Eventos.numIdUsuario " &
                                "INNER JOIN Eventos " &
                                "ON CRM_Eventos.nCdEvento = Eventos.nCdEvento " &
                                "RIGHT OUTER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa " &
                                "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " & cFiltro &
                                " ORDER BY CRM_Eventos." & sTipoFechaStripe

        dtTablaTemporal = objFunciones.LlenarDataTable(cSql)

        If dtTablaTemporal.Rows.Count > 0 Then
            drRegistro = dtTablaTemporal.Rows(0)
            ' Each row becomes one cEventos. Nullable text and date columns pass through
            ' QuitarNulo, and the user photo bytes are decoded by ObtenerImagen.
            For Each drRegistro In dtTablaTemporal.Rows
                Eventos.Add(New cEventos With {
                                                    .strNombreCliente = objFunciones.QuitarNulo(drRegistro("strNombreCliente")),
                                                    .sLugar = drRegistro("sLugar"),
                                                    .strUsuario = drRegistro("strUsuario"),
                                                    .strNombre = objFunciones.QuitarNulo(drRegistro("strNombre")),
                                                    .sNombreEvento = objFunciones.QuitarNulo(drRegistro("sNombreEvento")),
                                                    .strObserva = objFunciones.QuitarNulo(drRegistro("strObserva")),
                                                    .sNombreEtapa = drRegistro("sNombreEtapa"),
                                                    .numID = objFunciones.QuitarNulo(drRegistro("numID")),
                                                    .fFechaEvento = objFunciones.QuitarNulo(drRegistro("fFechaEvento")),
                                                    .fFechaEventoFin = objFunciones.QuitarNulo(drRegistro("fFechaEventoFin")),
                                                    .fUltContacto = objFunciones.QuitarNulo(drRegistro("fUltContacto")),
                                                    .fProxContacto = objFunciones.QuitarNulo(drRegistro("fProxContacto")),
                                                    .strTienePedido = objFunciones.QuitarNulo(drRegistro("strTienePedido")),
                                                    .imgFoto = ObtenerImagen(drRegistro("imgFoto"))
                                                  })
            Next
        End If

        ' Grouping by the stage column makes tiles appear in one group per stage. It is set before
        ' the list is bound.
        grdEventosView.ColumnSet.GroupColumn = grdEventosView.Columns("sNombreEtapa")

        grdEventosView.OptionsTiles.Orientation = Orientation.Horizontal

        grdEventos.DataSource = Eventos

    End Sub

    ''' <summary>
    ''' Returns Nothing for DBNull, any non-byte value or an empty array, and otherwise decodes the
    ''' bytes. The MemoryStream is deliberately left open because GDI+ images built with
    ''' Image.FromStream need their stream for the image's lifetime.
    ''' </summary>
    Private Function ObtenerImagen(ByVal oValor As Object) As Image
        If Not TypeOf oValor Is Byte() OrElse CType(oValor, Byte()).Length = 0 Then
            Return Nothing
        End If
        Return Image.FromStream(New IO.MemoryStream(CType(oValor, Byte())))
    End Function

    ''' <summary>
    ''' The combo items are added in the order that cboOpciones_Closed maps by index: 0 for start
    ''' date, 1 for next contact and 2 for end date. The first load uses start date with option 1.
    ''' </summary>
    Private Sub frmVistaEventos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")

        cboOpciones.Properties.Items.Add("Control por Fecha Inicio Evento")
        cboOpciones.Properties.Items.Add("Control por Fecha Próximo Contacto")
        cboOpciones.Properties.Items.Add("Control por Fecha Fin Evento")
        cboOpciones.Text = "Control por Fecha Inicio Evento"

        sTipoFechaStripe = "fFechaEvento"
        CargaEventos(1)

    End Sub

    ''' <summary>
    ''' Relies on the tile HTML template having elements with ids "initials" and "photo". It hides
    ''' initials when the user has a photo, and hides the photo otherwise.
    ''' </summary>
    Private Sub grdEventosView_ItemCustomize(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)
        Dim objRow As cEventos = TryCast(grdEventosView.GetRow(e.RowHandle), cEventos)

        If objRow Is Nothing OrElse e.HtmlElement Is Nothing Then
            Return
        End If

        If objRow.imgFoto IsNot Nothing Then
            Dim element As DxHtmlElement = CType(e.HtmlElement, DxHtmlElement).FindElementById("initials")
            If element IsNot Nothing Then
                element.Hidden = True
            End If
        Else
            Dim element As DxHtmlElement = CType(e.HtmlElement, DxHtmlElement).FindElementById("photo")
            If element IsNot Nothing Then
                element.Hidden = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the follow-up dialog for the clicked event's id under the "CRM" key. Rows with id 0
    ''' are ignored, and the list reloads only when the dialog sets bRefrescar.
    ''' </summary>
    Private Sub OnConversaciones(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cEventos = TryCast(e.Row, cEventos)

        Dim frm As New frmSeguimiento

        If objFunciones.QuitarNuloN(row.numID) = 0 Then
            Return
        End If

        frm.lblNombreEvento.Text = "Evento: " & row.sNombreEvento & " - " & row.sLugar
        frm.MostrarSeguimiento(row.numID, "CRM")
        frm.ShowDialog()
        If frm.bRefrescar Then
            AbrirFrmEspere()
            ' A checked chkFfinPasada maps to option 1, the date filter, and unchecked maps to
            ' option 0.
            If chkFfinPasada.Checked Then
                CargaEventos(1)
            Else
                CargaEventos(0)
            End If
            CerrarFrmEspere()
        End If
    End Sub

    ''' <summary>
    ''' Opens attachment handling for the event under the "Eventos_CRM" key.
    ''' </summary>
    Private Sub OnAdjuntos(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cEventos = TryCast(e.Row, cEventos)
        objSuite.AdjuntarFicheros("Eventos_CRM", row.numID, False)
    End Sub

    ''' <summary>
    ''' Looks up the quote linked to this event through PreClientes.numIdEvento, warning when none
    ''' is found.
    ''' </summary>
    Private Sub OnPresu(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cEventos = TryCast(e.Row, cEventos)

        Dim cNumPresupuesto As String = objFunciones.Vinculo("PreClientes", "strNumPresupuesto", "numIdEvento", row.numID, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        If cNumPresupuesto = "" Then
            objMsgBoxVoz.Show("Este Evento no tiene ningún Presupuesto Vinculado", False, False, False, "", "")
        End If

        ' The looked-up number is placed in the shared clsFunciones.sItemBuscarKeyDown before the
        ' quote form opens, so it is already set when that form loads.
        clsFunciones.sItemBuscarKeyDown = cNumPresupuesto

        AbrirFrmEspereConBloqueo()
        AbrirPresupuestoVenta(frmPresupuestosClientes, True)
        CerrarFrmEspereConBloqueo()

        frmPresupuestosClientes.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as OnPresu for the sales order linked through PedClientes.numIdEvento, handing
    ''' the number over via sItemBuscarKeyDown.
    ''' </summary>
    Private Sub OnPedi(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cEventos = TryCast(e.Row, cEventos)

        Dim cNumPedido As String = objFunciones.Vinculo("PedClientes", "strNumPedido", "numIdEvento", row.numID, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        If cNumPedido = "" Then
            objMsgBoxVoz.Show("Este Evento no tiene ningún Pedido Vinculado", False, False, False, "", "")
        End If

        clsFunciones.sItemBuscarKeyDown = cNumPedido


        AbrirFrmEspereConBloqueo()
        AbrirPedidoVenta(frmPedidosClientes, True)
        CerrarFrmEspereConBloqueo()

        frmPedidosClientes.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as OnPresu for the invoice linked through FacClientes.numIdEvento.
    ''' </summary>
    Private Sub OnFactu(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cEventos = TryCast(e.Row, cEventos)

        Dim cNumFactura As String = objFunciones.Vinculo("FacClientes", "strNumFactura", "numIdEvento", row.numID, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        If cNumFactura = "" Then
            objMsgBoxVoz.Show("Este Evento no tiene ninguna Factura Vinculada", False, False, False, "", "")
        End If

        clsFunciones.sItemBuscarKeyDown = cNumFactura

        AbrirFrmEspereConBloqueo()
        AbrirFacturaVenta(frmFacturasClientes, True)
        CerrarFrmEspereConBloqueo()

        frmFacturasClientes.Focus()
    End Sub

    ''' <summary>
    ''' Opens the appointment editor on an existing event with its save-and-edit button hidden. If
    ''' the editor sets bCargar, the list reloads with the current checkbox filter.
    ''' </summary>
    Private Sub OnEvento(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cEventos = TryCast(e.Row, cEventos)

        If objFunciones.QuitarNuloN(row.numID) = 0 Then
            Return
        End If

        Dim frm As New CustomAppointmentForm

        frm.bNoVieneDeCalen = True
        frm.nIdEvento = row.numID
        frm.CargarEvento(row.numID)
        frm.cmdGuardarEditar.Visible = False
        frm.ShowDialog()

        If frm.bCargar Then
            CargaEventos(If(chkFfinPasada.Checked, 1, 0))
        End If
    End Sub

    ''' <summary>
    ''' Opens the CRM route screen for the event, skipping rows whose id is 0.
    ''' </summary>
    Private Sub OnHojaRuta(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cEventos = TryCast(e.Row, cEventos)

        If objFunciones.QuitarNuloN(row.numID) = 0 Then
            Return
        End If

        AbrirCRM(row.numID)
    End Sub

    ''' <summary>
    ''' Row model bound to the tiles. Dates are kept as strings and are turned into Date values only
    ''' in OnTileViewItemCustomize through QuitarNuloFecha.
    ''' </summary>
    Public Class cEventos
        Public Property sNombreEtapa As String
        Public Property strNombreCliente As String
        Public Property sLugar As String
        Public Property strNombre As String

        Public Property fFechaEvento As String
        Public Property fFechaEventoFin As String

        Public Property imgFoto As Image
        Public Property numID As Long
        Public Property strUsuario As String
        Public Property strObserva As String

        Public Property fProxContacto As String
        Public Property fUltContacto As String
        Public Property strTienePedido As String

        Public Property sNombreEvento As String
    End Class

    ''' <summary>
    ''' Keeps nIdEvento in step with the focused tile, which CellValueChanged depends on.
    ''' </summary>
    Private Sub grdEventosView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdEventosView.FocusedRowChanged

        nIdEvento = grdEventosView.GetFocusedRowCellValue("numID")

    End Sub

    ''' <summary>
    ''' Fires when a tile's stage cell is edited. e.Value is the new stage name, which is resolved
    ''' to its IdEtapa through CRM.sNombreEtapa before the event row is updated.
    ''' </summary>
    Private Sub grdEventosView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdEventosView.CellValueChanged
        Dim cSql As String
        Dim nIdEtapa As Integer
        Dim nIdEtapaEvento As Integer

        ' DoEvents lets lblPie paint before the database and calendar calls block the UI thread.
        lblPie.Visible = True
        Application.DoEvents()

        ' The old stage is read before the UPDATE runs, because the stage-based calendar branch
        ' needs it to find the calendar the event currently sits in.
        nIdEtapaEvento = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

        nIdEtapa = objFunciones.Vinculo("CRM", "IdEtapa", "sNombreEtapa", e.Value, NumTipoDato.Texto, NumTipoDato.Numerico, "")

        cSql = "UPDATE CRM_Eventos SET IdEtapa=" & nIdEtapa & " WHERE numID=" & nIdEvento
        objFunciones.ExecuteSql(cSql)

        If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
            Dim strIdEventoCalendario As String
            strIdEventoCalendario = objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "")

            ' Two calendar modes. Without CalGoogleTipoEvento, the event is removed from the old
            ' stage's associated calendar. With it, the event is removed from its event type's
            ' calendar, the calendar combo is set, and the event is created again.
            If Not objConfiguracion.struConfiGeneral.CalGoogleTipoEvento Then
                EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapaEvento, NumTipoDato.Numerico, NumTipoDato.Texto, ""), strIdEventoCalendario)
            Else
                Dim nCodigoOriginal As Integer

                nCodigoOriginal = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "")
                EliminarEventoGoogle(objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nCodigoOriginal, NumTipoDato.Numerico, NumTipoDato.Texto, ""), strIdEventoCalendario)
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", e.Value, NumTipoDato.Numerico, NumTipoDato.Texto, "")
                CrearEventoGoogle(nIdEvento)
            End If
        End If
        lblPie.Visible = False
    End Sub

    ''' <summary>
    ''' Maps the combo index to the date column name, where index -1 leaves it unchanged. It then
    ''' reloads so that the filter, ordering and stripe colours all use the new column.
    ''' </summary>
    Private Sub cboOpciones_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles cboOpciones.Closed
        AbrirFrmEspere()
        Select Case cboOpciones.SelectedIndex
            Case 0
                sTipoFechaStripe = "fFechaEvento"
            Case 1
                sTipoFechaStripe = "fProxContacto"
            Case 2
                sTipoFechaStripe = "fFechaEventoFin"
        End Select
        If chkFfinPasada.Checked Then
            CargaEventos(1)
        Else
            CargaEventos(0)
        End If
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Colours each tile's stripe by comparing the chosen date with today, and shows the Pre, Ped
    ''' and Fac badges. Each call runs two database lookups, one for the quote and one for the
    ''' invoice.
    ''' </summary>
    Private Sub OnTileViewItemCustomize(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)
        Dim view As TileView = TryCast(sender, TileView)
        Dim row As cEventos = TryCast(view.GetRow(e.RowHandle), cEventos)

        ' The null-conditional only guards the FindElementById calls. The template must contain
        ' "stripe", "Ped", "Pre" and "Fac" for the Style calls below to work.
        Dim stripe As DxHtmlElement = CType(e.HtmlElement, DxHtmlElement)?.FindElementById("stripe")
        Dim ped As DxHtmlElement = CType(e.HtmlElement, DxHtmlElement)?.FindElementById("Ped")
        Dim pre As DxHtmlElement = CType(e.HtmlElement, DxHtmlElement)?.FindElementById("Pre")
        Dim fac As DxHtmlElement = CType(e.HtmlElement, DxHtmlElement)?.FindElementById("Fac")
        Dim dFechaStripe As Date
        Dim cNumPresupuesto As String
        Dim cNumFactura As String
        Dim cFechaStripe As String

        Select Case sTipoFechaStripe
            Case "fProxContacto"
                dFechaStripe = objFunciones.QuitarNuloFecha(row.fProxContacto)
            Case "fFechaEvento"
                dFechaStripe = objFunciones.QuitarNuloFecha(row.fFechaEvento)
            Case "fFechaEventoFin"
                dFechaStripe = objFunciones.QuitarNuloFecha(row.fFechaEventoFin)
        End Select

        ' Despite its name, cFechaStripe holds strTienePedido, and the order badge is shown only
        ' when it equals "SI".
        cFechaStripe = objFunciones.QuitarNulo(row.strTienePedido)

        ' A Nothing Date is the default value returned for an empty field, and it leaves the
        ' stripe uncoloured.
        If dFechaStripe = Nothing Then

        Else
            ' Formatting Now as dd/MM/yyyy and converting back drops the time of day. A date one
            ' day before today is therefore red, a date on today is yellow, and a date one day
            ' after is lime green.
            If dFechaStripe < CDate(Format(Now, "dd/MM/yyyy")) Then
                stripe.Style.SetBackgroundColor(("@Red"))
            End If

            If dFechaStripe = CDate(Format(Now, "dd/MM/yyyy")) Then
                stripe.Style.SetBackgroundColor(("@Yellow"))
            End If

            If dFechaStripe > CDate(Format(Now, "dd/MM/yyyy")) Then
                stripe.Style.SetBackgroundColor(("@LimeGreen"))
            End If
        End If

        ' A non-empty quote number makes the hidden Pre badge visible. The badge visibility is
        ' never reset here, so the template's default governs tiles without links.
        cNumPresupuesto = objFunciones.Vinculo("PreClientes", "strNumPresupuesto", "numIdEvento", row.numID, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        If cNumPresupuesto <> "" Then
            pre.Style.SetVisibility(DevExpress.Utils.Html.Internal.CssVisibility.Visible)
        End If

        If cFechaStripe = "SI" Then
            ped.Style.SetVisibility(DevExpress.Utils.Html.Internal.CssVisibility.Visible)
        End If
        cNumFactura = objFunciones.Vinculo("FacClientes", "strNumFactura", "numIdEvento", row.numID, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        If cNumFactura <> "" Then
            fac.Style.SetVisibility(DevExpress.Utils.Html.Internal.CssVisibility.Visible)
        End If
    End Sub

    ''' <summary>
    ''' Reloads whenever the checkbox changes. Checked applies the "today or later" filter on the
    ''' chosen date column.
    ''' </summary>
    Private Sub chkFfinPasada_CheckedChanged(sender As Object, e As EventArgs) Handles chkFfinPasada.CheckedChanged
        If chkFfinPasada.Checked Then
            CargaEventos(1)
        Else
            CargaEventos(0)
        End If
    End Sub

    ''' <summary>
    ''' Opens the appointment editor for a new event. The list reloads only if the editor sets
    ''' bCargar, and the current checkbox filter is kept.
    ''' </summary>
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        Dim frm As New CustomAppointmentForm

        With frm
            .bNoVieneDeCalen = True
            .NuevoEvento()
            .ShowDialog()

            If .bCargar Then
                CargaEventos(If(chkFfinPasada.Checked, 1, 0))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reads the id of the tile under focus at double-click time and opens its CRM route screen.
    ''' </summary>
    Private Sub grdEventosView_DoubleClick(sender As Object, e As EventArgs) Handles grdEventosView.DoubleClick

        nIdEvento = grdEventosView.GetFocusedRowCellValue("numID")

        AbrirCRM(nIdEvento)

    End Sub

End Class
