' Shows CRM events in a DevExpress scheduler, coloured by their CRM stage, and lets the user
' filter them by stage, by event type and by assigned user. Loading fills two checkbox grids, one
' for stages and one for event types, before the calendar query runs. Filtrar then turns the
' ticked rows of both grids into a storage filter over the Grupo and Evento custom fields.
' Appointments are bound to a DataSet that is refilled from CRM_Eventos joined to CRM when the
' user lookup changes or an edit dialog closes. Context menus replace the scheduler's own commands
' with actions that open the linked budget, open the CRM record, or create a customer budget
' pre-filled from the selected event.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Imaging
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports Funciones

Public Class frmCalendarioCRM
    ''' <summary>
    ''' False until the end of the Load handler. CargarCalendario checks it so that the custom field
    ''' mappings are added and the view is positioned only on the first fill.
    ''' </summary>
    Dim bLoad As Boolean
    Dim nIdEvento As Long
    ''' <summary>
    ''' Recreated on every CargarCalendario call and bound as the appointment data source. Its
    ''' CRM_Eventos table holds one row per event.
    ''' </summary>
    Dim dsCalendario As DataSet
    Dim dataAdapter As SqlDataAdapter
    ''' <summary>
    ''' Start date of the appointment last opened for editing, kept as text. When CargarCalendario
    ''' positions the view, it uses this value if it is not empty and then clears it.
    ''' </summary>
    Dim fFecha As String = String.Empty
    Dim fFechaFin As String = String.Empty
    ''' <summary>
    ''' Checkbox column of the event-type grid. It is taken from the clicked view before DoCheck
    ''' reads and writes it.
    ''' </summary>
    Dim bCol As New GridColumn()
    ''' <summary>
    ''' Checkbox column of the stage grid, set in the same way for DoCheckEtapa.
    ''' </summary>
    Dim bColEtapa As New GridColumn()
    Dim nCdEtapa As Integer
#Region "Load"
    ''' <summary>
    ''' Stages and event types are loaded before the calendar and the filter because Filtrar reads
    ''' their bMostrar checkboxes. bLoad is set only after the first CargarCalendario, so that call
    ''' is the one that registers the custom field mappings.
    ''' </summary>
    Private Sub frmCalendarioCRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdTiposEventosView, True)
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        CargarEtapas()
        CargarTiposEventos()
        CargarCalendario()
        bLoad = True
        Filtrar(True)
    End Sub

#End Region

#Region "Menu Contextual"
    Private Sub schedulerControl1_PreparePopupMenu(ByVal sender As Object, ByVal e As PreparePopupMenuEventArgs) Handles SchedulerControl1.PreparePopupMenu
        ' For the More Commands submenu, every built-in item is hidden and three custom entries
        ' are appended. Each handler acts on the first selected appointment.
        If e.Menu.Id = SchedulerMenuItemId.MoreCommands Then
            For i As Integer = 0 To e.Menu.Items.Count - 1
                e.Menu.Items(i).Visible = False
            Next
            Dim miIrAlPresu As New DevExpress.Utils.Menu.DXMenuItem("&Ir al Presupuesto Vinculado", AddressOf IrAlPresu_Click, My.Resources.Presupuesto)
            e.Menu.Items.Add(miIrAlPresu)
            Dim miCRM As New DevExpress.Utils.Menu.DXMenuItem("&Mostrar Evento en el C.R.M.", AddressOf CRM_Click, My.Resources.crm)
            e.Menu.Items.Add(miCRM)
            Dim miIrCrearPresu As New DevExpress.Utils.Menu.DXMenuItem("&Crear Presupuesto", AddressOf IrCrearPresu_Click, My.Resources.Add_16x16)
            e.Menu.Items.Add(miIrCrearPresu)
        End If
    End Sub

    Private Sub IrAlPresu_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Looks up strNumPresupuesto in PreClientes where numIdEvento equals the appointment Id.
        ' An empty result means no budget is linked to the event.
        Dim sNumPresu As String = objFunciones.Vinculo("PreClientes", "strNumPresupuesto", "numIdEvento", SchedulerControl1.SelectedAppointments(0).Id, NumTipoDato.Numero, NumTipoDato.Texto, "")
        If sNumPresu = "" Then objMsgBoxVoz.Show("Este Evento no tiene ningún Presupuesto Vinculado", False, False, False, "", "")
        ' The number is handed to the budget form through the shared sItemBuscarKeyDown value
        ' before that form opens. The wait form is shown around the open.
        clsFunciones.sItemBuscarKeyDown = sNumPresu
        AbrirFrmEspere()
        AbrirPresupuestoVenta(frmPresupuestosClientes, True)
        CerrarFrmEspere()
    End Sub

    Private Sub CRM_Click(ByVal sender As Object, ByVal e As EventArgs)
        AbrirCRM(SchedulerControl1.SelectedAppointments(0).Id)
    End Sub

    Private Sub IrCrearPresu_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' An Id of 0 or an empty customer code ends the command, since the budget is created for
        ' that customer.
        If SchedulerControl1.SelectedAppointments(0).Id = 0 Then Exit Sub
        If SchedulerControl1.SelectedAppointments(0).CustomFields("CdCliente").ToString = "" Then
            objMsgBoxVoz.Show("Antes debe Seleccionar un Cliente", False, False, False, "", "")
            Exit Sub
        End If
        ' If the budget form is already open in any mode other than CONSULTAS, it is focused
        ' instead of being loaded with a new budget.
        Dim bPresupuestoAbierto As Boolean = GetOpenFormTitles("PRESUPUESTOS CLIENTES")
        If bPresupuestoAbierto Then
            If frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede Crear el Presupuesto del Cliente", False, False, False, "Hay una en MODO " & frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra, "")
                frmPresupuestosClientes.Focus()
                Exit Sub
            End If
        End If
        Dim fFechaEvento As Date
        ' Yes copies the event's start and end into the budget's start and return dates. Any other
        ' answer puts the current time in both.
        Dim res As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Utilizar las Fecha de Inicio y Fecha de Devolución del Evento?", False, True, False, "NOTA:", "Si Pulsa No Utilizará la Fecha actual")
        Dim bFechasEvento As Boolean
        If res = MsgBoxResult.Yes Then
            bFechasEvento = True
        End If
        frmPresupuestosClientes.MdiParent = frmPrincipal
        frmPresupuestosClientes.Show()
        ' The customer name is read from Clientes by code and passed with the code to AutoAltas.
        ' The event fields are written to the form only after that call.
        Dim sNombre As String = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", SchedulerControl1.SelectedAppointments(0).CustomFields("CdCliente").ToString, NumTipoDato.Numero, NumTipoDato.Texto, "")
        frmPresupuestosClientes.AutoAltas(sNombre, CLng(SchedulerControl1.SelectedAppointments(0).CustomFields("CdCliente").ToString))
        fFechaEvento = SchedulerControl1.SelectedAppointments(0).Start
        frmPresupuestosClientes.dtFecha.EditValue = Now
        If bFechasEvento = True Then
            frmPresupuestosClientes.dtFechaInicio.EditValue = SchedulerControl1.SelectedAppointments(0).Start
            frmPresupuestosClientes.dtFechaDevol.EditValue = SchedulerControl1.SelectedAppointments(0).End
        Else
            frmPresupuestosClientes.dtFechaInicio.EditValue = Now
            frmPresupuestosClientes.dtFechaDevol.EditValue = Now
        End If
        frmPresupuestosClientes.txtIdEvento.EditValue = SchedulerControl1.SelectedAppointments(0).Id
        ' Subject and Location are mapped to strNombreCliente and sLugar, so the observations get
        ' the customer name and the place on two lines. Description is mapped to strObserva.
        frmPresupuestosClientes.memObservaciones.Text = SchedulerControl1.SelectedAppointments(0).Subject & vbNewLine & SchedulerControl1.SelectedAppointments(0).Location
        frmPresupuestosClientes.memNotas.Text = SchedulerControl1.SelectedAppointments(0).Description
        frmPresupuestosClientes.txtSolicitadoPor.Text = SchedulerControl1.SelectedAppointments(0).CustomFields("Contacto").ToString
        frmPresupuestosClientes.slueEvento.EditValue = SchedulerControl1.SelectedAppointments(0).CustomFields("Evento").ToString
        frmPresupuestosClientes.slueDomiEnvio.EditValue = SchedulerControl1.SelectedAppointments(0).CustomFields("IdDomEnvio").ToString
        frmPresupuestosClientes.txtInfoDomicilio.Text = SchedulerControl1.SelectedAppointments(0).CustomFields("Domicilio").ToString
        ' The budget series comes from the event type's sSeriePreTipoEvento. It is applied in
        ' upper case, and only when the event type defines one.
        Dim sSerie As String = objFunciones.Vinculo("Eventos", "sSeriePreTipoEvento", "nCdEvento", SchedulerControl1.SelectedAppointments(0).CustomFields("Evento").ToString, NumTipoDato.Numero, NumTipoDato.Texto, "")
        If sSerie <> "" Then frmPresupuestosClientes.slueSerie.Text = UCase(sSerie)
    End Sub

    Private Sub SchedulerControl1_PopupMenuShowing(sender As Object, e As DevExpress.XtraScheduler.PopupMenuShowingEventArgs) Handles SchedulerControl1.PopupMenuShowing
        ' In the default menu, the status submenu is hidden and the copy, new-event and go-to-date
        ' commands are removed. As a result, appointments cannot be created from this menu.
        If e.Menu.Id = SchedulerMenuItemId.DefaultMenu Then
            Dim propiedades As SchedulerPopupMenu
            propiedades = e.Menu.GetPopupMenuById(SchedulerMenuItemId.CustomizeStatus)
            propiedades.Visible = False
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.CopyAppointment)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewAllDayEvent)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewEvent)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringEvent)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.GotoDate)
        End If
    End Sub
#End Region

#Region "Tipos Eventos y Etapas"
    Private Sub CargarTiposEventos()
        Dim datosGrid As New DiseñoGrid, sSql As String
        ' Every event type is listed. The bMostrar checkbox is what Filtrar reads to build the
        ' [Evento] part of the filter.
        sSql = "SELECT nCdEvento, sNombreEvento, bMostrar FROM Eventos "
        ' Each row gives the caption, field, width and editor kind for one grid column.
        datosGrid.sDatosGridView = New String(,) {{"S", "bMostrar", "25", "CheckBox"},
            {"Código", "nCdEvento", "100", "Entero"}, {"Evento", "sNombreEvento", "205", "Texto"}}
        grdTiposEventos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdTiposEventos, grdTiposEventosView, "Eventos", datosGrid.sDatosGridView, "Listado de Eventos", "Eventos", sSql, False, False, False, False, False, Nothing)
        grdTiposEventosView.Columns("nCdEvento").Visible = False
        grdTiposEventosView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        grdTiposEventosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
    End Sub

    Private Sub CargarEtapas()
        Dim datosGrid As New DiseñoGrid, sSql As String
        ' Only stages flagged bMostrarCalendario are offered. The colour columns are loaded so
        ' RowStyle can use them, but they are hidden from view.
        sSql = "SELECT bMostrar, IdEtapa, sNombreEtapa, nColor1 ,nColorTexto  FROM CRM WHERE bMostrarCalendario=1"
        datosGrid.sDatosGridView = New String(,) {{"S", "bMostrar", "25", "CheckBox"},
        {"Código", "IdEtapa", "100", "Entero"}, {"Etapa", "sNombreEtapa", "185", "Texto"}, {"Color1", "nColor1", "100", "Entero"}, {"ColorTexto", "nColorTexto", "100", "Entero"}}
        grdEtapas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEtapas, grdEtapasView, "Etapas", datosGrid.sDatosGridView, "Listado de Etapas", "Eventos", sSql, False, False, False, False, False, Nothing)
        grdEtapasView.Columns("IdEtapa").Visible = False
        grdEtapasView.Columns("nColorTexto").Visible = False
        grdEtapasView.Columns("nColor1").Visible = False
        ' Odd-row shading is turned off, which leaves row colours to grdEtapasView_RowStyle.
        grdEtapasView.OptionsView.EnableAppearanceOddRow = False
        ' Every stage starts ticked, so the first Filtrar shows events of all listed stages.
        For i As Integer = 0 To grdEtapasView.RowCount
            grdEtapasView.SetRowCellValue(i, "bMostrar", True)
        Next
    End Sub
#End Region

#Region "Calendario"
    ''' <summary>
    ''' Rebuilds the appointment source on each call: a new DataSet is filled, and the standard
    ''' mappings and the DataSource are assigned again.
    ''' </summary>
    Private Sub CargarCalendario()
        Dim sWhere, sSql As String
        ' With no user picked, sWhere stays Nothing and the query returns every user's events.
        ' Otherwise the query is limited through @numIdUsuario, taken from the lookup's EditValue.
        If slueUsuario.Text <> "" Then sWhere = " WHERE CRM_Eventos.numIdUsuario=@numIdUsuario"
        ' fFechaFin adds one day to fFechaEventoFin and is mapped as the appointment end. For
        ' example, an event whose last day is day 10 gets an end on day 11, so day 10 is drawn as
        ' part of the event.
        sSql = " SELECT CRM_Eventos.fFechaEventoFin, CRM_Eventos.fecFechaAviso, CRM_Eventos.sContacto, " & _
        "DATEADD(day, 1, fFechaEventoFin) AS fFechaFin, CRM_Eventos.bolCeremonia,CRM_Eventos.strObserva,CRM_Eventos.bolDia,CRM_Eventos.bolNoche,CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.strDJ, CRM_Eventos.numPax, CRM_Eventos.bTodoDiaCalendario , CRM_Eventos.nCdCliente, CRM_Eventos.sEmail, CRM_Eventos.sLugar, CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.nCdEvento, CRM_Eventos.fFechaEvento, " & _
        "CRM_Eventos.numIdEspacio, CRM.nColor1, CRM.nColorTexto, CRM_Eventos.numIdUsuario, CRM_Eventos.strNombreCliente, CRM.sNombreEtapa, " & _
        "CRM_Eventos.numPerVideo, CRM_Eventos.numPerSonido, CRM_Eventos.numPerIlumina, CRM_Eventos.numPerAux, CRM_Eventos.numPerOtros, " & _
        "CRM_Eventos.numPax, CRM_Eventos.strFotografo, CRM_Eventos.bolCeremonia, CRM_Eventos.strProduccion, CRM_Eventos.HoraCalendario, " &
        "CRM_Eventos.HoraCalendarioFin, CRM_Eventos.numIdDomEnvio, CRM_Eventos.strDomicilio " & _
        "FROM CRM_Eventos INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa" & sWhere
        Dim cmd As SqlCommand = New SqlCommand(sSql, Conexion)
        If sWhere <> "" Then cmd.Parameters.AddWithValue("@numIdUsuario", slueUsuario.EditValue)
        dsCalendario = New DataSet()
        dataAdapter = New SqlDataAdapter(cmd)
        dataAdapter.Fill(dsCalendario, "CRM_Eventos")
        Dim storage As SchedulerStorage = SchedulerControl1.Storage
        ' Custom field mappings are registered only on the first call, so reloads do not add them
        ' a second time. Filtrar, the menus and the colouring read values through these custom
        ' names.
        If bLoad = False Then
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Color1", "nColor1"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("ColorTexto", "nColorTexto"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Contacto", "sContacto"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Email", "sEmail"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("CdCliente", "nCdCliente"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Evento", "nCdEvento"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Espacio", "numIdEspacio"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Usuario", "numIdUsuario"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Tel1", "sTelefono1"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Tel2", "sTelefono2"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("DJ", "strDJ"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Pax", "numPax"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Ceremonia", "bolCeremonia"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Grupo", "IdEtapa"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Dia", "bolDia"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Noche", "bolNoche"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Aviso", "fecFechaAviso"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("PerSonido", "numPerSonido"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("PerIlumina", "numPerIlumina"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("PerAux", "numPerAux"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("PerOtros", "numPerOtros"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("PerVideo", "numPerVideo"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Fotografo", "strFotografo"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Produccion", "strProduccion"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("HoraCal", "HoraCalendario"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("HoraCalFin", "HoraCalendarioFin"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("IdDomEnvio", "numIdDomEnvio"))
            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Domicilio", "strDomicilio"))
            ' A temporary appointment is passed to CreateCustomFields once the mappings are in
            ' place.
            Dim apt As Appointment = storage.CreateAppointment(AppointmentType.Normal, DateTime.Now, New TimeSpan(1, 0, 0), "Visible Appointment")
            storage.Appointments.CreateCustomFields(apt)
        End If
        With storage.Appointments.Mappings
            .AppointmentId = "numID"
            .Start = "fFechaEvento"
            .End = "fFechaFin"
            .Subject = "strNombreCliente"
            .Location = "sLugar"
            .Description = "strObserva"
        End With
        ' With CommitIdToDataSource off, numID from the query remains the appointment Id that the
        ' menu handlers use for lookups.
        storage.Appointments.CommitIdToDataSource = False
        storage.Appointments.DataSource = dsCalendario.Tables("CRM_Eventos")
        ' The view is positioned only on the first load, and only if at least one appointment was
        ' read. It moves to fFecha if that is set, otherwise to today, and it is grouped by date
        ' in month view.
        If storage.Appointments.Count > 0 And bLoad = False Then
            If fFecha = "" Then
                SchedulerControl1.Start = Now
            Else
                SchedulerControl1.Start = fFecha
                fFecha = ""
            End If
            SchedulerControl1.GroupType = SchedulerGroupType.[Date]
            SchedulerControl1.ActiveViewType = SchedulerViewType.Month
        End If
    End Sub

    Private Sub SchedulerControl1_AppointmentViewInfoCustomizing(sender As Object, e As AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing
        ' The background and text colours come from the stage's nColor1 and nColorTexto, which are
        ' stored as ARGB integers. Each event therefore shows its stage colour.
        e.ViewInfo.Appearance.BackColor = Color.FromArgb(CInt(e.ViewInfo.Appointment.CustomFields("Color1")))
        e.ViewInfo.Appearance.ForeColor = Color.FromArgb(CInt(e.ViewInfo.Appointment.CustomFields("ColorTexto")))
    End Sub
    Private Sub schedulerControl1_EditAppointmentFormShowing(sender As Object, e As AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing

        ' The bCalendarioNotas flag in the general configuration row with Id 1 decides which
        ' editor opens: False opens CustomAppointmentForm and True opens CustomAppointmentNota.
        Dim bComercial As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bCalendarioNotas", "Id", 1, NumTipoDato.Numero, NumTipoDato.Booleano, "") 'Pongo herramientas para controlar esto.
        Dim scheduler As SchedulerControl = DirectCast(sender, SchedulerControl)
        If Not bComercial Then
            Using frmCita As New CustomAppointmentForm(scheduler, e.Appointment, e.OpenRecurrenceForm)
                ' Handled stops the scheduler's own edit form from opening. When the dialog
                ' closes, the calendar is reloaded from the database so saved changes appear.
                fFecha = e.Appointment.Start
                frmCita.ShowDialog()
                e.Handled = True
                CargarCalendario()
            End Using
        Else 'Necesita distingo y elegimos uno u otro.
            Using frmNota As New CustomAppointmentNota(scheduler, e.Appointment, e.OpenRecurrenceForm)
                fFecha = e.Appointment.Start
                fFechaFin = e.Appointment.End
                frmNota.ShowDialog()
                e.Handled = True
                CargarCalendario()
            End Using
        End If


    End Sub
#End Region

#Region "Barra de Herramientas"
    ''' <summary>
    ''' Each view button switches the scheduler view and updates the caption in lblVista.
    ''' </summary>
    Private Sub cmdaño_Click(sender As Object, e As EventArgs) Handles cmdaño.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Year
        lblVista.Text = "   Vista Anual"
    End Sub

    Private Sub cmd31_Click(sender As Object, e As EventArgs) Handles cmd31.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Month
        lblVista.Text = "   Vista Mensual"
    End Sub

    Private Sub cmdUno_Click(sender As Object, e As EventArgs) Handles cmdUno.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Day
        lblVista.Text = "   Vista por Día"
    End Sub

    Private Sub cmdSiete_Click(sender As Object, e As EventArgs) Handles cmdSiete.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.FullWeek
        lblVista.Text = "   Vista Semanal"
    End Sub

    Private Sub cmdAgenda_Click(sender As Object, e As EventArgs) Handles cmdAgenda.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Agenda
        lblVista.Text = "   Vista Modo Agenda"
    End Sub
#End Region

#Region "Filtros"
    ''' <summary>
    ''' Clicking a row toggles the checkbox of every selected row and then applies the filter again.
    ''' </summary>
    Private Sub grdTiposEventosView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdTiposEventosView.RowClick
        Dim view As GridView = TryCast(sender, GridView)
        bCol = view.Columns("bMostrar")
        DoCheck(view)
    End Sub
    ''' <summary>
    ''' All selected rows get one common value: if any selected row is unticked they are all ticked,
    ''' otherwise they are all unticked. For example, selected values True then False give check
    ''' False after the first row and True after the second, so both rows end ticked.
    ''' </summary>
    Private Sub DoCheck(view As GridView)
        Dim selectedrows As New List(Of Integer)()
        Dim check As Boolean = False
        For i As Integer = 0 To view.RowCount - 1
            If view.IsRowSelected(i) Then
                selectedrows.Add(i)
                If check = False Then
                    check = Not CBool(view.GetRowCellValue(i, bCol))
                End If
            End If
        Next
        For Each rowHandle As Integer In selectedrows
            view.SetRowCellValue(rowHandle, bCol, check)
        Next
        Filtrar()
    End Sub

    ''' <summary>
    ''' Applies the same toggle as the event-type grid to the stage checkboxes. The clicked row
    ''' handle is kept in nCdEtapa.
    ''' </summary>
    Private Sub grdEtapasView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdEtapasView.RowClick
        Dim view As GridView = TryCast(sender, GridView)
        bColEtapa = view.Columns("bMostrar")
        nCdEtapa = e.RowHandle
        DoCheckEtapa(view)
    End Sub

    Private Sub DoCheckEtapa(view As GridView)
        Dim selectedrows As New List(Of Integer)()
        Dim check As Boolean = False
        For i As Integer = 0 To view.RowCount - 1
            If view.IsRowSelected(i) Then
                selectedrows.Add(i)
                If check = False Then
                    check = Not CBool(view.GetRowCellValue(i, bColEtapa))
                End If
            End If
        Next
        For Each rowHandle As Integer In selectedrows
            view.SetRowCellValue(rowHandle, bColEtapa, check)
        Next
        Filtrar()
    End Sub

    ''' <summary>
    ''' Builds the filter as each ticked stage ANDed with the OR list of ticked event types, with
    ''' the stage terms joined by OR. With stages 2 and 5 and events 1 and 3 ticked, the result is
    ''' [Grupo]=2 AND ([Evento]=1 OR [Evento]=3) OR [Grupo]=5 AND ([Evento]=1 OR [Evento]=3).
    ''' </summary>
    Private Sub Filtrar(Optional bVaciar As Boolean = False)
        Dim sFiltroGene As New List(Of String), sFiltroEtapas As New List(Of String)
        Dim sEtapasSql As String, sEventos As String, sFiltrar As String, fFiltro As String = ""
        Dim bPasa As Boolean = False
        For i As Integer = 0 To grdEtapasView.RowCount
            If grdEtapasView.GetRowCellValue(i, "bMostrar") = True Then
                sFiltroEtapas.Add("[Grupo]=" & grdEtapasView.GetRowCellValue(i, "IdEtapa") & " AND ")
                bPasa = True
            End If
        Next
        For i As Integer = 0 To grdTiposEventosView.RowCount
            If grdTiposEventosView.GetRowCellValue(i, "bMostrar") = True Then
                ' fFiltro is empty for the first ticked type and " OR " for the ones after it, so
                ' the ticked types form a single OR chain.
                sEventos &= fFiltro & "[Evento]=" & grdTiposEventosView.GetRowCellValue(i, "nCdEvento")
                fFiltro = " OR "
            End If
        Next
        sFiltroGene.Add(sEventos)
        fFiltro = ""
        For Each Filtro As String In sFiltroGene
            ' sFiltroGene holds one entry, so this wraps the event chain in parentheses once. When
            ' no type is ticked, the result is ().
            sEtapasSql = "(" & sEtapasSql & fFiltro & Filtro & ")"
            fFiltro = " OR "
        Next
        fFiltro = ""
        For Each FiltroEtapa As String In sFiltroEtapas
            sFiltrar &= fFiltro & FiltroEtapa & sEtapasSql
            fFiltro = " OR "
        Next
        ' When no event type or no stage is ticked, the fixed expression [Grupo]=0 AND [Evento]=0
        ' replaces the built one.
        If sEtapasSql = "()" Or sEtapasSql = Nothing Or bPasa = False Then sFiltrar = "[Grupo]=0 AND [Evento]=0"
        SchedulerStorage1.Appointments.Filter = sFiltrar
    End Sub

    Private Sub grdEtapasView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles grdEtapasView.RowStyle
        ' Stage rows are painted with their own ARGB colours, matching the colours of their
        ' appointments in the scheduler.
        e.Appearance.BackColor = Color.FromArgb(grdEtapasView.GetRowCellValue(e.RowHandle, "nColor1"))
        e.Appearance.ForeColor = Color.FromArgb(grdEtapasView.GetRowCellValue(e.RowHandle, "nColorTexto"))
    End Sub

    Private Sub SchedulerControl1_CustomizeAppointmentFlyout(sender As Object, e As CustomizeAppointmentFlyoutEventArgs) Handles SchedulerControl1.CustomizeAppointmentFlyout
        e.ShowSubject = True
        ' The flyout shows the observations in the location line when there are any, otherwise the
        ' mapped sLugar. The title shows the event type name looked up from Eventos.
        If e.Appointment.Description <> "" Then e.Location = e.Appointment.Description
        e.ShowReminder = False
        e.ShowLocation = True
        e.ShowEndDate = False
        e.ShowStartDate = False
        e.ShowStatus = True
        e.Subject = objFunciones.Vinculo("Eventos", "sNombreEvento", "nCdEvento", e.Appointment.CustomFields("Evento"), NumTipoDato.Numero, NumTipoDato.Texto, "")
    End Sub

    Private Sub cmdGant_Click(sender As Object, e As EventArgs) Handles cmdGant.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Gantt
        lblVista.Text = "   Vista Gantt"
    End Sub

    ''' <summary>
    ''' Gives direct access to the timeline view's appointment display options. cmdTiempo uses it.
    ''' </summary>
    Protected ReadOnly Property DisplayOptions() As AppointmentDisplayOptions
        Get
            Return SchedulerControl1.TimelineView.AppointmentDisplayOptions
        End Get
    End Property

    ''' <summary>
    ''' Switching to the timeline view also turns on animation, sets appointments to auto height and
    ''' sets the base time scale cells to 250 pixels wide.
    ''' </summary>
    Private Sub cmdTiempo_Click(sender As Object, e As EventArgs) Handles cmdTiempo.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
        SchedulerControl1.Width = 200
        SchedulerControl1.OptionsView.EnableAnimation = True
        Me.DisplayOptions.AppointmentAutoHeight = True
        SchedulerControl1.TimelineView.GetBaseTimeScale.Width = 250
        lblVista.Text = "   Vista Línea Tiempo"
    End Sub

    Private Sub cmdVistaPrevia_Click(sender As Object, e As EventArgs) Handles cmdVistaPrevia.Click
        ' Opens the scheduler's print options form, from which printing and preview are started.
        SchedulerControl1.ShowPrintOptionsForm()
    End Sub

    Private Sub grdTiposEventosView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles grdTiposEventosView.RowStyle
        Dim View As GridView = TryCast(sender, GridView)
        ' Only the Calmness and Sharpness palettes are handled: rows get a transparent background
        ' with black or white text. Other palettes keep the grid's default appearance.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            e.Appearance.BackColor = Color.Transparent ' Your color for light theme
            e.Appearance.BackColor2 = Color.Transparent ' Your color for light theme
            e.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            e.Appearance.BackColor = Color.Transparent ' Your color for dark theme
            e.Appearance.BackColor2 = Color.Transparent ' Your color for dark theme
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

    Private Sub slueUsuario_Closed(sender As Object, e As ClosedEventArgs) Handles slueUsuario.Closed
        ' Picking a user reloads the calendar with only that user's events.
        CargarCalendario()
    End Sub

    Private Sub slueUsuario_TextChanged(sender As Object, e As EventArgs) Handles slueUsuario.TextChanged
        ' Clearing the lookup text reloads the calendar without the user condition, so every
        ' user's events are shown.
        If slueUsuario.Text = "" Then CargarCalendario()
    End Sub
#End Region

End Class
