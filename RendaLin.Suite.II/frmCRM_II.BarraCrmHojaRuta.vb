' Handlers for the CRM event screen: editing and styling its grids, opening related dialogs
' (calendar, client addresses, route sheets, spaces, new clients, payments), and filtering the
' groups grid by stage from the stage bar or the recent-event tiles. The handlers share the form
' fields nIdEvento, the current event id passed to child dialogs and used in SQL updates, and
' nIdEtapa, the stage last chosen on the bar or tiles. Most dialogs open modally, and the handler
' reloads the affected data once they close (CargarControlGastos, CargarEspaciosCustom,
' CargarDocumentosEvento, RefrescaGrid). The stage handlers always reload grdGruposView through
' LlenaGridGrupos before they locate or select a row in it.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.Utils.Html
Imports Funciones

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the cell's display text before the edit is committed. When the auto-filter row is
    ''' hidden, it also sends Enter for combo-box columns so the chosen item is committed straight
    ''' away.
    ''' </summary>
    Private Sub GridViewPreC_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridViewPreC.CellValueChanging
        Try
            ' Any failure here is swallowed, and sAntiguoValor keeps its previous value.
            sAntiguoValor = CType(GridViewPreC, GridView).GetFocusedDisplayText()
        Catch ex As Exception

        End Try

        If GridViewPreC.OptionsView.ShowAutoFilterRow = False Then

            Try
                ' A column without a repository editor has ColumnEdit = Nothing. The exception is
                ' then caught and no key is sent.
                If GridViewPreC.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ComboBoxEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Runs after the form has closed: it sends a message to its own window handle and then
    ''' disposes the form.
    ''' </summary>
    Private Sub frmCRM_II_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Dim hWnd As New HandleRef(Me, Me.Handle)
        SendMessage(hWnd, &H10, 0, 0)
        Me.Dispose()


    End Sub

    Public Shared Function SendMessage(ByVal hWnd As HandleRef, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As IntPtr
    End Function

    Private Sub grdGruposView_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles grdGruposView.CustomRowCellEdit
        ' A new progress-bar item is built on every callback, but only the nProgresoCL column
        ' receives it.
        Dim ProgressBarEdit As New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        If e.Column.FieldName = "nProgresoCL" Then

            ' Shows the cell value as a percentage over 0 to 100, so a value of 45 draws a bar 45%
            ' full labelled 45%.
            ProgressBarEdit.PercentView = True
            ProgressBarEdit.Minimum = 0
            ProgressBarEdit.Maximum = 100

            e.RepositoryItem = ProgressBarEdit

        End If

    End Sub

    Private Sub cmdCalcuComi_Click(sender As Object, e As EventArgs) Handles cmdCalcuComi.Click
        ' Reloads the cost data for the current event. The False argument is passed exactly as the
        ' other buttons in this file pass it.
        CargarControlGastos(False)
    End Sub

    Private Sub bbCalendario_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbCalendario.ItemClick

        ' The blocking wait form covers the time it takes to show the calendar as an MDI child of
        ' frmPrincipal.
        AbrirFrmEspereConBloqueo()
        frmCalendarioCRM.MdiParent = frmPrincipal
        frmCalendarioCRM.Show()
        frmCalendarioCRM.Focus()
        CerrarFrmEspereConBloqueo()

    End Sub
    Private Sub btnDomicilios_Click(sender As Object, e As EventArgs) Handles btnDomicilios.Click

        ' A client is required; without one the user gets a message and the client lookup popup
        ' opens.
        If slueCliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueCliente.ShowPopup()
            Exit Sub
        End If

        Dim sTitulo As String
        sTitulo = "DOMICILIOS CLIENTES"

        ' Opens the address maintenance filtered to the focused client's numCdCliente. The lookup
        ' is then reloaded so any address added there appears.
        CargarDomicilios("DomEnvioClien", "numIdDomEnvio", slueDomiEnvio.EditValue, sTitulo, "Domicilio del Cliente", "El", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), slueViewNombre.GetFocusedRowCellValue("strNombre"), " WHERE numIdCliente=" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"), "numIdCliente", Me)
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, slueViewNombre.GetFocusedRowCellValue("numCdCliente"), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

        ' Resolves the current EditValue back to its row; if no address matches, the summary text
        ' is cleared.
        Dim ro As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)

        If ro Is Nothing Then
            txtInfoDomicilio.Text = ""
            Exit Sub
        End If

        ' Builds a summary from columns 1, 3, 4, 5 and 6 of the address row, each separated by
        ' three spaces. Only column 1 passes through QuitarNulo.
        txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(ro, DataRowView).Row.ItemArray(1))
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(ro, DataRowView).Row.ItemArray(3)
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(ro, DataRowView).Row.ItemArray(4)
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(ro, DataRowView).Row.ItemArray(5)
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(ro, DataRowView).Row.ItemArray(6)
    End Sub

    Private Sub GridViewFacV_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridViewFacV.RowCellStyle

        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        ' Rows flagged bNoCambiaCliDesdeCRM are painted silver.
        If view.GetRowCellValue(e.RowHandle, "bNoCambiaCliDesdeCRM") = True Then
            e.Appearance.BackColor = Color.Silver
        End If

    End Sub
    Private Sub rgAvisos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgAvisos.SelectedIndexChanged
        CalcularFechaProxContacto()
    End Sub

    ''' <summary>
    ''' Sets the next-contact date from the option group. Index 0 adds 7 days, 1 adds 15, 2 adds 30,
    ''' and any other index, including -1 for no selection, adds 7. Picking index 1 at 10:00 gives
    ''' 10:00 fifteen days later, because the time of day is kept.
    ''' </summary>
    Private Sub CalcularFechaProxContacto()
        Dim dtFecha As Date = Now

        Select Case rgAvisos.SelectedIndex

            Case 0
                dtFecha = dtFecha.AddDays(7)
            Case 1
                dtFecha = dtFecha.AddDays(15)
            Case 2
                dtFecha = dtFecha.AddDays(30)
            Case Else
                dtFecha = dtFecha.AddDays(7)
        End Select

        dtFechaProxAviso.EditValue = dtFecha

    End Sub

    Private Sub cmdActu_Click(sender As Object, e As EventArgs) Handles cmdActu.Click
        ' Writes today as the last-contact date and the chosen date as the next contact for
        ' nIdEvento. Both are sent as dd/MM/yyyy text, so the database must read them day-first;
        ' the grid refresh runs afterwards.
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fUltContacto='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID=" & nIdEvento)
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fProxContacto='" & Format(dtFechaProxAviso.EditValue, "dd/MM/yyyy") & "' WHERE numID=" & nIdEvento)
        RefrescaGrid()
    End Sub

    Private Sub grdAuxiliarView_MouseDown(sender As Object, e As MouseEventArgs) Handles grdAuxiliarView.MouseDown

        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        ' A right-click offers to create a purchase budget or contract for the focused article. On
        ' Yes, the child form receives the article reference plus the event id, dates, name and
        ' type.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Dim result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Crear un Presupuesto/Contrato de Compras de este Artículo?", False, True, False, "", "")
            If result = MsgBoxResult.Yes Then
                Dim sRef As String

                sRef = grdAuxiliarView.GetFocusedRowCellValue("strReferencia")

                Dim frmProveVincu As New frmProveVincuArti


                frmProveVincu.sRef = sRef
                frmProveVincu.nIdEvento = nIdEvento
                frmProveVincu.fInicio = dtFecha.EditValue
                frmProveVincu.fFin = dtFechaFin.EditValue
                frmProveVincu.sNombreEvento = txtNombre.Text

                frmProveVincu.nTipoEvento = slueEvento.EditValue

                frmProveVincu.ShowDialog()
                ' After the dialog closes, the event's documents are reloaded and chkDetalles is
                ' unchecked.
                CargarDocumentosEvento()
                chkDetalles.Checked = False

            End If
        End If

    End Sub

    Private Sub grdGruposView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdGruposView.FocusedRowChanged

    End Sub

    Private Sub slueUsuario_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueUsuario.Closed
        ' Skips an empty choice; otherwise loads numPorComision from the Representantes row whose
        ' numCdUsuario equals the selected user.
        If slueUsuario.Text = "" Then Exit Sub
        txtPorComision.EditValue = objFunciones.Vinculo("Representantes", "numPorComision", "numCdUsuario", slueUsuario.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
    End Sub
    ''' <summary>
    ''' Rebuilds the recent-event tiles: up to 50 events, newest numID first, each joined to its CRM
    ''' stage row for the colour.
    ''' </summary>
    Public Sub CargarUltimoEvento()
        Dim sSql As String
        Dim sFiltro, sFiltroArchivado As String
        Dim dr As DataRow

        Dim DisGrid As New DiseñoGrid
        ' The grid is unbound before UltimosEventos is cleared and refilled, then bound again at
        ' the end so it shows the rebuilt list.
        grdEventos.DataSource = Nothing

        UltimosEventos.Clear()

        ' In multi-user CRM mode, events of every user id other than 0 are included; otherwise
        ' only the current user's events are.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then 'Aqui tiene que ser multiusuario
            sFiltro = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            sFiltro = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        ' The archived toggle shows either only archived events or only non-archived ones, never
        ' both.
        If bcArchivados.Checked = True Then
            sFiltroArchivado = " AND CRM_Eventos.bolArchivado=1 "
        Else
            sFiltroArchivado = " AND CRM_Eventos.bolArchivado=0 "
        End If

        sSql = "SELECT Top(50) CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.strNombreCliente, CRM.nColor1, CRM.nColorTexto FROM CRM_Eventos INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa " & sFiltro & sFiltroArchivado & " ORDER BY CRM_Eventos.numID DESC"

        Dim tb As DataTable
        tb = objFunciones.LlenarDataTable(sSql)

        If tb.Rows.Count > 0 Then
            dr = tb.Rows(0)

            For Each dr In tb.Rows
                ' Every field goes through QuitarNulo before it is copied into the tile item.
                UltimosEventos.Add(New cUltimosEventos With {.strNombreCliente = objFunciones.QuitarNulo(dr("strNombreCliente")), .nColor1 = objFunciones.QuitarNulo(dr("nColor1")), .numID = objFunciones.QuitarNulo(dr("numID")), .IdEtapa = objFunciones.QuitarNulo(dr("IdEtapa"))})

            Next

        End If


        grdEventosView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Horizontal

        grdEventos.DataSource = UltimosEventos

    End Sub
    Private Sub OnTileViewItemCustomize(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)
        ' Colours the "stripe" element of each tile's HTML template with the row's nColor1.
        Dim stripe As DxHtmlElement = CType(e.HtmlElement, DxHtmlElement)?.FindElementById("stripe")

        Dim view As TileView

        view = TryCast(sender, TileView)

        ' nColor1 is read as a packed ARGB integer, so the alpha byte must be stored too: a value
        ' of 255 gives a fully transparent blue.
        stripe.Style.SetBackgroundColor(Color.FromArgb(CInt(view.GetRowCellValue(e.RowHandle, "nColor1"))))

    End Sub
    Private Sub grdEventosView_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemClick

        Dim nIdEventoTile As Integer
        Dim nIdEtapaTile As Integer

        nIdEventoTile = grdEventosView.GetFocusedRowCellValue("numID")
        nIdEtapaTile = grdEventosView.GetFocusedRowCellValue("IdEtapa")

        ' The groups grid is reloaded for the tile's stage first, because the row lookup below
        ' searches that reloaded data.
        LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & nIdEtapaTile)

        nIdEtapa = nIdEtapaTile

        nbTodos.Visible = True

        CtlBarraCrm1.SeleccionarTile(nIdEtapaTile)

        ' If the event is not among the reloaded rows, LocateByValue returns an invalid handle and
        ' no row gets focus.
        grdGruposView.FocusedRowHandle = grdGruposView.LocateByValue("numID", nIdEventoTile)
        grdGruposView.SelectRow(grdGruposView.FocusedRowHandle)
        grdGrupos.Focus()

    End Sub

    Private Sub CtlCheckList1_EventoItemClick() Handles CtlCheckList1.EventoItemClick

        RefrescaGrid()

    End Sub

    Private Sub CtlBarraCrm1_ClickBotonBarraAbajo(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs) Handles CtlBarraCrm1.ClickBotonBarraAbajo

        CtlBarraCrm1.ApagaBarra()

        ' sender is an Object, so FindElementById and tag are resolved late, at run time. Every
        ' bar is switched off first, and then only the clicked element's "Barra" is shown.
        Dim ele = sender.FindElementById("Barra")
        ele.Hidden = False

        AbrirFrmEspere()
        LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & sender.tag)

        nIdEtapa = sender.tag
        nIdEtapa = sender.tag
        nbTodos.Visible = True

        NotificacionesBarra()
        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Creates a new event in the clicked stage, except in the stage configured as nEtapaDiaTrabajo
    ''' in ConfiguracionGeneral row Id 1. The user is told to create events in that stage from the
    ''' route sheets instead.
    ''' </summary>
    Private Sub CtlBarraCrm1_ClickBotonBarraArriba(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs) Handles CtlBarraCrm1.ClickBotonBarraArriba

        Dim nIdEtapaDiaTrabajo As Integer


        nIdEtapaDiaTrabajo = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaDiaTrabajo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")


        If nIdEtapaDiaTrabajo = sender.tag Then
            'Estamos en dia de Trabajo asi que no tiene sentido que edite desde aqui
            objMsgBoxVoz.Show("Para Crear Eventos en esta Etapa debe de hacerlo desde las Hojas de Ruta, añadiendo un día de Trabajo", False, False, False, "", "")
            Exit Sub
        End If

        ' The license check runs before any grid or bar state is changed, so a failed check leaves
        ' the screen untouched.
        Dim bOKLicencia As Boolean = ControlLicencia()
        If Not bOKLicencia Then Exit Sub

        CtlBarraCrm1.ApagaBarra()

        Dim ele = sender.FindElementById("Barra")
        ele.Hidden = False

        LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & sender.tag)

        nIdEtapa = sender.tag
        nbTodos.Visible = True

        NotificacionesBarra()

        ' Presets the appointment dialog for a new event: both dates are set to now, the stage is
        ' the clicked tile's tag, and the continue-editing and new-client buttons are visible.
        Dim frmEditar As New CustomAppointmentForm

        frmEditar.bNoVieneDeCalen = True
        frmEditar.CargarSlues()
        frmEditar.dtFecha.EditValue = Now
        frmEditar.dtFechaFin.EditValue = Now
        frmEditar.bDesdeCRM = True

        frmEditar.slueGrupos.EditValue = sender.tag

        frmEditar.cmdGuardarEditar.Visible = True

        frmEditar.Text = "*** Alta Evento ***"
        frmEditar.cmdNuevoCliente.Visible = True

        frmEditar.ShowDialog()
        objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)

        ' After the dialog the bar is rebuilt, then the selected tile and the groups grid follow
        ' the stage held in the dialog's slueGrupos. That stage can differ from the clicked one if
        ' it was changed in the dialog.
        CtlBarraCrm1.EliminarBarra()

        CtlBarraCrm1.CrearHtmlControl()

        CtlBarraCrm1.SeleccionarTile(frmEditar.slueGrupos.EditValue)

        LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & frmEditar.slueGrupos.EditValue)

        RefrescaGrid()

        ' Without an event id from the dialog, the current event is left as it was.
        If frmEditar.nIdEvento <> Nothing Then

            If frmEditar.bGuardarEditar = False Then 'si estoy en 'Seguir Editando y no le doy a continuar

                grdGruposView.FocusedRowHandle = grdGruposView.LocateByValue("numID", CInt(frmEditar.nIdEvento))
                grdGruposView.SelectRow(grdGruposView.FocusedRowHandle)
                ' Lets pending messages run so the grid applies the new focus and selection before
                ' it receives keyboard focus.
                Application.DoEvents()
                grdGrupos.Focus()

                nIdEvento = frmEditar.nIdEvento

                NotificacionesBarra()

                cmdAdjuntos.Visible = True
                cmdConversaciones.Visible = True

                bbDuplicar.Visibility = BarItemVisibility.Always


            Else


                ' Otherwise the new event is loaded into the editor, followed by its notifications
                ' and CrearDependencia.
                nIdEvento = frmEditar.nIdEvento

                CargaEvento(True, False)
                NotificacionesBarra()
                CrearDependencia()

            End If

        End If

    End Sub

    Private Sub cmdIrpfTc1_Click(sender As Object, e As EventArgs) Handles cmdIrpfTc1.Click
        Dim frmHo As New frmIrpfTc1

        ' Opens the dialog for the current event, then reloads the costs it may have changed.
        frmHo.nIdEvento = nIdEvento
        frmHo.ShowDialog()
        CargarControlGastos(False)
    End Sub
    Private Sub cmdNuevoCliente_Click(sender As Object, e As EventArgs) Handles cmdNuevoCliente.Click

        Dim frmClientes As New frmDarAltaCliente


        frmClientes.ShowDialog()

        ' The client lookup is reloaded and its popup reopened so a client just added can be
        ' picked.
        objSlueGrid.CargarCliPro(slueViewNombre, slueCliente, "Clientes", "numCdCliente", True)

        slueCliente.ShowPopup()

    End Sub
    Private Sub cmdVerOtrosPagosOper_Click(sender As Object, e As EventArgs) Handles cmdVerOtrosPagosOper.Click

        Dim frmGruPages As New frmGruposPagosOperHR_Visor


        frmGruPages.txtIdEvento.EditValue = nIdEvento
        frmGruPages.txtEvento.Text = txtNombre.Text

        frmGruPages.ShowDialog()

    End Sub
    Private Sub cmdAltaEspacio_Click(sender As Object, e As EventArgs) Handles cmdAltaEspacio.Click
        Dim frmGesEspa As New frmEspaciosCRM

        ' The spaces form is opened in add mode at a fixed 1240x360 size, without a control box
        ' and with reports hidden. The space lookup is reloaded afterwards.
        frmGesEspa.Altas()

        frmGesEspa.bLlamaDesdeFuera = True

        frmGesEspa.Height = 360
        frmGesEspa.Width = 1240

        frmGesEspa.ControlBox = False
        frmGesEspa.CtlBarraMto.aceInformes.Visible = False

        frmGesEspa.ShowDialog()

        objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)

    End Sub
    Private Sub slueEspacio_Closed(sender As Object, e As ClosedEventArgs) Handles slueEspacio.Closed
        ' The chosen space's text becomes the location field.
        txtLugar.Text = slueEspacio.Text
    End Sub

    Private Sub cmdHojaRuta_Click(sender As Object, e As EventArgs) Handles cmdHojaRuta.Click
        Dim frmHojRu As New frmHojaRutaCRM

        ' Route sheets need a current event, a start date and a return date; each missing item
        ' stops here with a message.
        If nIdEvento = Nothing Then
            objMsgBoxVoz.Show("Seleccione un Evento", False, False, False, "", "")
        Else

            If dtFecha.EditValue Is Nothing Then
                objMsgBoxVoz.Show("No se Pueden crear Hojas de Ruta SIN la Fecha de Inicio", False, False, False, "", "")
                dtFecha.Focus()
                Exit Sub
            End If

            If dtFechaFin.EditValue Is Nothing Then
                objMsgBoxVoz.Show("No se Pueden crear Hojas de Ruta SIN la Fecha de Devolución", False, False, False, "", "")
                dtFechaFin.Focus()
                Exit Sub
            End If

            ' The route-sheet control is cleared before the event data is copied in, then the
            ' sheets are loaded for nIdEvento and the two initialisation calls run before it is
            ' shown.
            frmHojRu.CtlHojaRutaConResumen1.Borrar()
            frmHojRu.CtlHojaRutaConResumen1.txtIdEvento.EditValue = nIdEvento
            frmHojRu.CtlHojaRutaConResumen1.txtNombre.Text = slueCliente.Text
            frmHojRu.CtlHojaRutaConResumen1.txtEvento.Text = txtNombre.Text
            ' The description and address come from the selected space, or from the free-text
            ' location when no space is chosen.
            If slueEspacio.Text = "" Then
                frmHojRu.CtlHojaRutaConResumen1.txtDescriEvento.Text = txtLugar.Text
                frmHojRu.CtlHojaRutaConResumen1.txtDomicilio.Text = txtLugar.Text
            Else
                frmHojRu.CtlHojaRutaConResumen1.txtDescriEvento.Text = slueEspacio.Text
                frmHojRu.CtlHojaRutaConResumen1.txtDomicilio.Text = slueEspacio.Text
            End If

            frmHojRu.CtlHojaRutaConResumen1.txtTel1.Text = txtTelfono1.Text
            frmHojRu.CtlHojaRutaConResumen1.txtTel2.Text = txtTelfono2.Text
            frmHojRu.CtlHojaRutaConResumen1.txtContacto1.Text = txtSolicitadoPor.Text
            frmHojRu.CtlHojaRutaConResumen1.txtObservacionesEvento.Text = memObservaciones.Text
            frmHojRu.CtlHojaRutaConResumen1.fecFechaInicio = dtFecha.EditValue

            ' A return value that is not a date falls back to the start date.
            If IsDate(dtFechaFin.EditValue) Then
                frmHojRu.CtlHojaRutaConResumen1.fecFechaDovol = dtFechaFin.EditValue
            Else
                frmHojRu.CtlHojaRutaConResumen1.fecFechaDovol = dtFecha.EditValue
            End If


            frmHojRu.CtlHojaRutaConResumen1.CargaHojas(nIdEvento)

            frmHojRu.CtlHojaRutaConResumen1.InicializaCarga()
            frmHojRu.CtlHojaRutaConResumen1.ConsultarDosOmasPedidos()

            frmHojRu.ShowDialog()

            CargarControlGastos(False)

            ' When the route-sheet form asks to go to operators, the flag is reset and
            ' frmOperarios receives focus.
            If frmHojRu.CtlHojaRutaConResumen1.bIrAOperario Then


                frmHojRu.CtlHojaRutaConResumen1.bIrAOperario = False
                frmOperarios.Focus()

            End If

        End If
    End Sub


End Class
