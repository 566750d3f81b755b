' Shows the user's CRM work in two views on one form. A tile view lists the route sheets of one
' Monday-to-Sunday week, grouped by day. A grid lists CRM events for the chosen stage, or for
' every stage. Load sets the week, fills the tiles and fills the grid. Each activation re-creates
' a SQL query notification on CRM_Eventos and reloads the tiles. When that notification fires,
' RefrescaGrid reloads the grid on the UI thread and subscribes again. Double clicking in either
' view opens frmCRM_II on the chosen event, and the nIdEvento field carries that choice between
' the focus handlers and the double-click handlers.
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.ExpressApp.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraScheduler
Imports Funciones
Imports Google.Apis.Drive.v3.Data
Imports System.Data.SqlClient
Imports System.Security.Principal
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Public Class frmSelectorEventos
    ''' <summary>
    ''' Event id of the current selection. Tile focus and press events write it, LlenaGridGrupos
    ''' resets it to 0, and the grid double click overwrites it. The tile double click does nothing
    ''' while it is 0.
    ''' </summary>
    Private nIdEvento As Long
    Public nIdProyecto As Integer
    Private sNombreEvento As String
    Private fFechaDia As Date
    ''' <summary>
    ''' Tile row handle of the last pressed tile; ItemPress is the only code here that writes it.
    ''' </summary>
    Dim RowEventoHandler As Long
    Public FechaIni As Date
    Public FechaFin As Date
    Dim strNumHojaRuta As String
    Dim bUsaCkeckList As Boolean
    Dim bSoloUnaVez As Boolean
    ''' <summary>
    ''' Backing list for the tile grid. CargaEventos clears and refills this same instance on every
    ''' reload.
    ''' </summary>
    Dim Eventos As New List(Of cEventos)

    ''' <summary>
    ''' False until LlenaGridGrupos has run once. While it is False, the lookup editors and saved
    ''' column layout are applied. After the first fill they are not applied again.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    Private bNoRefrescarGrid As Boolean
    ''' <summary>
    ''' Event table loaded by RefrescaGrid. CargaEventos declares a local of the same name, so it
    ''' never touches this field.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' Current query-notification subscription. CrearDependencia replaces it, and
    ''' EventoRecibeDependenciaSQL sets it to Nothing after it fires.
    ''' </summary>
    Dim dep As SqlDependency = Nothing

    Public Sub New()
        MyBase.New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Attached by hand rather than with Handles, so every tile passes through
        ' OnTileViewItemCustomize as it is laid out.
        AddHandler TileEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize
    End Sub

    Private Sub frmSelectorEventos_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The stage is preselected here because Inicializar, called below, fills the grid from
        ' slueGrupos.EditValue. A value of 0 or less leaves the editor empty.
        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)
        If objConfiguracion.struConfiUsuarios.nEtpaInicioCRM > 0 Then
            slueGrupos.EditValue = objConfiguracion.struConfiUsuarios.nEtpaInicioCRM
        End If
        'Crear controlBuscar para el grid de eventos
        objBuscarGrid.InicializaControlBuscar(grdGrupos, grdGruposView, Me.Name, ctlBuscar, True)
        ' Must run after the stage lookup is loaded, because LlenaGridGrupos reads the selected
        ' stage and its colour.
        Inicializar()

        Dim screens() As Screen
        screens = Screen.AllScreens

        ' With two or more monitors, the form is moved to AllScreens(1), keeping its offset from
        ' that screen's corner. It is then maximized there.
        If screens.Length > 1 Then
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = New Point(screens(1).Bounds.X + Me.Location.X, screens(1).Bounds.Y + Me.Location.Y)
        End If
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub frmSelectorEventos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so the subscription is renewed and the
        ' week's tiles are reloaded every time.
        CrearDependencia()
        CargaEventos()
    End Sub
    ''' <summary>
    ''' Closing the stage dropdown reloads the grid for the picked stage. nbTodos below drops the
    ''' stage filter but keeps the user filter.
    ''' </summary>
    Private Sub slueGrupos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueGrupos.Closed
        LlenaGridGrupos(False)
    End Sub
    Private Sub nbTodos_Click(sender As Object, e As EventArgs) Handles nbTodos.Click
        LlenaGridGrupos(True)
    End Sub
    Private Sub Inicializar()
        ' Steps back to the Monday of the current week; a Thursday, for example, goes back 3 days.
        ' The match uses the current culture's day name, so a case is taken only when that name is
        ' Spanish. Otherwise FechaIni keeps its previous value. The time of day from Now is kept.
        Select Case Now.ToString("dddd")
            Case "lunes"
                FechaIni = Now
            Case "martes"
                FechaIni = Now.AddDays(-1)
            Case "miércoles"
                FechaIni = Now.AddDays(-2)
            Case "jueves"
                FechaIni = Now.AddDays(-3)
            Case "viernes"
                FechaIni = Now.AddDays(-4)
            Case "sábado"
                FechaIni = Now.AddDays(-5)
            Case "domingo"
                FechaIni = Now.AddDays(-6)
        End Select

        ' Six days after Monday gives Sunday, so the range covers exactly one week with both ends
        ' included.
        FechaFin = FechaIni.AddDays(6)
        txtInfoFecha.Text = Format(FechaIni, "dd/MM/yyyy") & " - " & Format(FechaFin, "dd/MM/yyyy")

        scBuscarEventos.Visible = True
        ' Tiles load first and the grid second; both depend on settings made above.
        CargaEventos()

        LlenaGridGrupos(False)
    End Sub
    ''' <summary>
    ''' Shared reload path, wrapped in the wait form. The week buttons reach it through
    ''' PerformClick.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        AbrirFrmEspere()
        scBuscarEventos.Visible = True
        CargaEventos()
        LlenaGridGrupos(False)
        CerrarFrmEspere()
    End Sub
    Private Sub cmdSemanaSiguiente_Click(sender As Object, e As EventArgs) Handles cmdSemanaSiguiente.Click
        ' The button stays disabled until the synchronous reload started by PerformClick returns.
        cmdSemanaSiguiente.Enabled = False

        ' Only FechaIni moves by 7 days. FechaFin is recomputed from it, so the range stays Monday
        ' to Sunday.
        FechaIni = FechaIni.AddDays(7)
        FechaFin = FechaIni.AddDays(6)
        txtInfoFecha.Text = Format(FechaIni, "dd/MM/yyyy") & " - " & Format(FechaFin, "dd/MM/yyyy")

        btnFiltrar.PerformClick()

        cmdSemanaSiguiente.Enabled = True
    End Sub
    Private Sub cmdSemanaAnterior_Click(sender As Object, e As EventArgs) Handles cmdSemanaAnterior.Click
        cmdSemanaAnterior.Enabled = False

        ' Mirror of the next-week handler: back 7 days, then Sunday is recomputed as Monday plus
        ' 6.
        FechaIni = FechaIni.AddDays(-7)
        FechaFin = FechaIni.AddDays(6)
        txtInfoFecha.Text = Format(FechaIni, "dd/MM/yyyy") & " - " & Format(FechaFin, "dd/MM/yyyy")

        btnFiltrar.PerformClick()

        cmdSemanaAnterior.Enabled = True
    End Sub
    Private Sub TileEventosView_ItemPress(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles TileEventosView.ItemPress
        ' Copies the pressed tile's values into the form's fields. The tile double click later
        ' acts on nIdEvento.
        nIdEvento = TileEventosView.GetFocusedRowCellValue("numID")
        sNombreEvento = TileEventosView.GetFocusedRowCellValue("strNombreCliente")
        fFechaDia = TileEventosView.GetFocusedRowCellValue("fecDiaEvento")
        strNumHojaRuta = TileEventosView.GetFocusedRowCellValue("strNumHojaRuta")
        RowEventoHandler = e.Item.RowHandle
    End Sub
#Region "Gestión de Eventos"
    ''' <summary>
    ''' Rebuilds the tile list from CRM_HojasRuta for FechaIni..FechaFin. Each route sheet row
    ''' becomes one cEventos. The DataSource is detached before the list is cleared and bound again
    ''' at the end.
    ''' </summary>
    Public Sub CargaEventos()
        TileEventos.DataSource = Nothing
        Eventos.Clear()

        Dim SSQL As String
        Dim dt As DataTable
        Dim row As DataRow
        Dim strFiltro As String
        Dim nNumeroRegistros As Integer

        ' Both bounds are written as dd/MM/yyyy text, which drops the time part, and both ends are
        ' inclusive.
        strFiltro = " CRM_HojasRuta.fecDiaEvento>='" & Format(FechaIni, "dd/MM/yyyy") & "' AND CRM_HojasRuta.fecDiaEvento<='" & Format(FechaFin, "dd/MM/yyyy") & "' "
        ' Without multi-user CRM, only route sheets whose event belongs to the logged-in user are
        ' loaded.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = False Then
            strFiltro = strFiltro & " AND CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If
        ' The join is LEFT OUTER, so a sheet without a matching event still appears. Its client
        ' name comes back null and QuitarNulo converts it.
        SSQL = " SELECT CRM_Eventos.strNombreCliente, CRM_HojasRuta.strNumHojaRuta, CRM_HojasRuta.fecDiaEvento, " &
            "CRM_HojasRuta.memObservaciones, CRM_HojasRuta.nIdEvento " &
            "FROM CRM_HojasRuta LEFT OUTER JOIN CRM_Eventos ON CRM_HojasRuta.nIdEvento = CRM_Eventos.numID " &
            "WHERE " & strFiltro


        dt = objFunciones.LlenarDataTable(SSQL)
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)
            nNumeroRegistros = 0
            For Each row In dt.Rows
                ' numID takes the sheet's nIdEvento, not an id from CRM_Eventos. The double click
                ' and OnEvento use it as the event id.
                Eventos.Add(New cEventos With {.strNombreCliente = objFunciones.QuitarNulo(row("strNombreCliente")),
                                               .numID = objFunciones.QuitarNulo(row("nIdEvento")),
                                               .fecDiaEvento = objFunciones.QuitarNulo(row("fecDiaEvento")),
                                               .strNumHojaRuta = objFunciones.QuitarNulo(row("strNumHojaRuta"))})
            Next
        End If
        ' Tiles are grouped by day, and the group header uses the mask "dddd d MMM" to show the
        ' weekday and day.
        TileEventosView.ColumnSet.GroupColumn = TileEventosView.Columns("fecDiaEvento")
        Dim rgtFecha As New RepositoryItemDateEdit
        rgtFecha.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        rgtFecha.Mask.EditMask = "dddd d MMM"
        rgtFecha.Mask.UseMaskAsDisplayFormat = True
        TileEventosView.Columns("fecDiaEvento").ColumnEdit = rgtFecha
        TileEventosView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Horizontal

        TileEventos.DataSource = Eventos
        TileEventos.Visible = True
    End Sub
    ''' <summary>
    ''' Opens the appointment form modally for the clicked tile's event. A tile with event id 0
    ''' opens nothing. The tiles reload only when the form reports bCargar.
    ''' </summary>
    Private Sub OnEvento(sender As Object, e As TileViewHtmlElementMouseEventArgs)
        Dim Evento As cEventos
        Evento = TryCast(e.Row, cEventos)
        If objFunciones.QuitarNuloN(Evento.numID) = 0 Then Return
        Dim AppointmentForm1 As New CustomAppointmentForm

        AppointmentForm1.bNoVieneDeCalen = True

        AppointmentForm1.CargarEvento(Evento.numID)

        AppointmentForm1.ShowDialog()

        If AppointmentForm1.bCargar Then
            CargaEventos()
        End If
    End Sub


    Private Sub TileEventosView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles TileEventosView.FocusedRowChanged
        ' Keeps nIdEvento in step with keyboard focus as well as mouse presses.
        nIdEvento = TileEventosView.GetFocusedRowCellValue("numID")
    End Sub
    ''' <summary>
    ''' Styles one tile's HTML template from database state. Each call runs two queries: one for the
    ''' day-completed flag and one for the sheet's operators.
    ''' </summary>
    Private Sub OnTileViewItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs)
        Dim vistaTile As DevExpress.XtraGrid.Views.Tile.TileView
        Dim Evento As cEventos
        Dim fecDiaEvento As Date
        Dim bAvisado As Boolean
        Dim HasOperario As Boolean
        Dim HasSinConfirmar As Boolean

        vistaTile = TryCast(sender, DevExpress.XtraGrid.Views.Tile.TileView)
        Evento = TryCast(vistaTile.GetRow(e.RowHandle), cEventos)
        ' The tile template must contain elements with the ids Completado, stripe and
        ' stripeAvisados. The three elements are used below without a null check.
        Dim element As DevExpress.Utils.Html.DxHtmlElement = CType(e.HtmlElement, DevExpress.Utils.Html.DxHtmlElement)?.FindElementById("Completado")
        Dim element2 As DevExpress.Utils.Html.DxHtmlElement = CType(e.HtmlElement, DevExpress.Utils.Html.DxHtmlElement)?.FindElementById("stripe")
        Dim element3 As DevExpress.Utils.Html.DxHtmlElement = CType(e.HtmlElement, DevExpress.Utils.Html.DxHtmlElement)?.FindElementById("stripeAvisados")

        fecDiaEvento = objFunciones.QuitarNuloFecha(Evento.fecDiaEvento)
        ' Reads bDiaCompletado of the route sheet with this strNumHojaRuta. True shows the
        ' Completado element and False hides it.
        bAvisado = objFunciones.Vinculo("CRM_HojasRuta", "bDiaCompletado", "strNumHojaRuta", Evento.strNumHojaRuta, NumTipoDato.Texto, NumTipoDato.Logico, "")
        If bAvisado Then
            element.Style.SetVisibility(DevExpress.Utils.Html.Internal.CssVisibility.Visible)
        Else
            element.Style.SetVisibility(DevExpress.Utils.Html.Internal.CssVisibility.Hidden)
        End If

        'Control del semáforo de grupos sin Operario Confirmado
        Dim dtOperarios As DataTable
        Dim dr As DataRow
        Dim strSQL As String
        HasOperario = False : HasSinConfirmar = False
        ' Quotes in the sheet number are doubled so it can sit inside the SQL string literal.
        strSQL = "SELECT numCdOperario, bConfirmado, numIdProyecto FROM CRM_HojasRuta_Operarios " &
            "WHERE strNumHojaRuta='" & Replace(Evento.strNumHojaRuta, "'", "''") & "' "
        dtOperarios = objFunciones.LlenarDataTable(strSQL)
        If dtOperarios.Rows.Count > 0 Then
            dr = dtOperarios.Rows(0)
            For Each dr In dtOperarios.Rows
                ' A row with numCdOperario 0 is a slot with no worker, which turns the
                ' stripeAvisados bar red. Any unconfirmed row turns the stripe bar yellow. A sheet
                ' with no operator rows changes neither bar.
                If dr("numCdOperario") = 0 Then HasOperario = True
                If dr("bConfirmado") = False Then HasSinConfirmar = True
            Next
            ' Colours are set but never reset here, so a tile with no flagged rows keeps the
            ' template's own stripe styling.
            If HasOperario Then
                element3.Style.SetBackgroundColor("@Red")
            End If
            If HasSinConfirmar Then
                element2.Style.SetBackgroundColor("@Yellow")
            End If
        End If


    End Sub
    ''' <summary>
    ''' Opens, or brings forward, the MDI form frmCRM_II on the selected tile's event.
    ''' </summary>
    Private Sub TileEventosView_DoubleClick(sender As Object, e As EventArgs) Handles TileEventosView.DoubleClick
        Dim nIdSwFrm As Integer
        Dim bYaAbierto As Boolean
        Dim nEvento As Integer
        Dim bNoGenearHojaRuta As Boolean

        ' nIdEvento is a Long, so comparing it with Nothing tests for 0. This is the value
        ' LlenaGridGrupos leaves until a tile gets focus.
        If nIdEvento = Nothing Then Return

        ' When frmCRM_II is already open, the blocking wait form is skipped, because Show only
        ' brings it forward.
        bYaAbierto = (GetOpenFormTitles("Eventos C.R.M."))
        ' These values are set before Show, so frmCRM_II has them while it loads.
        frmCRM_II.bCargaDesdeFuera = True
        frmCRM_II.nIdEvento = TileEventosView.GetFocusedRowCellValue("numID")


        ' Looks up the event's type code, then that type's bNoGenerarHR flag. The flag decides
        ' which page is shown below.
        nEvento = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", TileEventosView.GetFocusedRowCellValue("numID"), NumTipoDato.Entero, NumTipoDato.Entero, "")
        bNoGenearHojaRuta = objFunciones.Vinculo("Eventos", "bNoGenerarHR", "nCdEvento", nEvento, NumTipoDato.Entero, NumTipoDato.Logico, "")


        If bYaAbierto = False Then AbrirFrmEspereConBloqueo()
        frmCRM_II.MdiParent = frmPrincipal
        frmCRM_II.Show()
        If bYaAbierto = False Then CerrarFrmEspereConBloqueo()

        frmCRM_II.bMoverFrame = True
        frmCRM_II.nIdEvento = nIdEvento
        ' Keeps the page the user was on; page 0 is turned into 1. For example, page 3 stays 3,
        ' and page 0 becomes 1.
        nIdSwFrm = frmCRM_II.NavigationMAIN.SelectedPageIndex
        If nIdSwFrm = 0 Then nIdSwFrm = 1
        ' The event is loaded before the page is chosen. CargarEventoDesdeFuera then runs with the
        ' final page selected.
        frmCRM_II.CargaEvento(True, False)

        ' Types flagged bNoGenerarHR always land on page 1, whatever page was open before.
        If bNoGenearHojaRuta Then
            frmCRM_II.NavigationMAIN.SelectedPageIndex = 1
        Else
            frmCRM_II.NavigationMAIN.SelectedPageIndex = nIdSwFrm
        End If

        frmCRM_II.CargarEventoDesdeFuera()
        frmCRM_II.Focus()
        frmPrincipal.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub cmdVistaRejilla_Click(sender As Object, e As EventArgs) Handles cmdVistaRejilla.Click
        ' The button caption holds the current mode, so these literals must match the captions
        ' exactly. "Vista Rejilla" means the tiles are showing; clicking switches to the grid page
        ' with stage and search controls and hides the week navigation.
        If cmdVistaRejilla.Text = "Vista Rejilla" Then
            cmdVistaRejilla.Text = "Vista Cuadrícula"
            NavigationFrame1.SelectedPageIndex = 1
            ctlBuscar.Visible = True
            scBuscarEventos.Visible = False
            cmdSemanaAnterior.Visible = False
            txtInfoFecha.Visible = False
            cmdSemanaSiguiente.Visible = False
            slueGrupos.Visible = True
            lblColorEtapa.Visible = True
            nbTodos.Visible = True
        Else
            cmdVistaRejilla.Text = "Vista Rejilla"
            NavigationFrame1.SelectedPageIndex = 0
            ctlBuscar.Visible = False
            scBuscarEventos.Visible = True
            cmdSemanaAnterior.Visible = True
            txtInfoFecha.Visible = True
            cmdSemanaSiguiente.Visible = True
            slueGrupos.Visible = False
            lblColorEtapa.Visible = False
            nbTodos.Visible = False
        End If
    End Sub
#End Region
#Region "Rejilla"
    ''' <summary>
    ''' Loads the events grid. With bTodos False, only the stage picked in slueGrupos is shown; with
    ''' True, every stage is shown. It also resets nIdEvento, so the tile double click waits for a
    ''' new tile selection.
    ''' </summary>
    Private Sub LlenaGridGrupos(bTodos As Boolean)
        Dim sSQL As String
        Dim Sds As New DataSet
        Dim gridDiseño As New DiseñoGrid
        Dim table As DataTable
        Dim strTitulo As String
        Dim strWhere As String
        Dim nColor As Integer


        gridDiseño = New DiseñoGrid
        nIdEvento = 0

        grdGrupos.DataSource = Nothing

        If bTodos = False Then
            ' Multi-user mode accepts any event with a user other than 0; single-user mode accepts
            ' only the logged-in user's events.
            If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
                strWhere = " WHERE CRM_Eventos.numIdUsuario<>0 AND CRM_Eventos.IdEtapa=" & objFunciones.QuitarNuloN(slueGrupos.EditValue)
            Else
                strWhere = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum & " AND CRM_Eventos.IdEtapa=" & objFunciones.QuitarNuloN(slueGrupos.EditValue)
            End If
        Else
            If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
                strWhere = " WHERE CRM_Eventos.numIdUsuario<>0 "
            Else
                strWhere = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
            End If
        End If
        Dim strCodigoFilt As String
        strCodigoFilt = ""

        ' The label shows the stage colour. Color.FromArgb treats the stored integer as ARGB, so a
        ' stored 0 gives a fully transparent colour.
        nColor = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", slueGrupos.EditValue, NumTipoDato.Entero, NumTipoDato.Entero, "")
        lblColorEtapa.BackColor = Color.FromArgb(nColor)

        strTitulo = "EVENTOS"
        ' Stages are the left side of the outer join, but the WHERE tests CRM_Eventos columns.
        ' Stage rows without events therefore drop out, and every row is an event.
        sSQL = "SELECT CRM_Eventos.strCodServicio, CRM_Eventos.bolCeremonia, CRM_Eventos.memAnotaciones, " &
                "CRM.nColor1, CRM.nColorTexto, CRM_Eventos.HoraCalendario, " &
                "CRM_Eventos.nProgresoCL, CRM_Eventos.HoraCalendarioFin,CRM_Eventos.strObserva, " &
                "CRM_Eventos.strFotografo, CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, " &
                "CRM_Eventos.bCobrado , CRM_Eventos.bFacturado, CRM_Eventos.numIdEspacio, CRM_Eventos.bolAdjuntos, " &
                "CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, " &
                "CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, " &
                "CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, " &
                "CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, " &
                "CRM_Eventos.sLugar, Clientes.strNombre, Eventos.nCdEvento, CRM_Eventos.fUltContacto, " &
                "CRM_Eventos.fProxContacto, Eventos.nColorEvento, Eventos.nColorTextoEvento " &
                "FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
                "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
                "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
                strWhere & strCodigoFilt & " ORDER BY CRM_Eventos.fFechaEvento"


        ' Each row gives a caption, field name, width and kind for one grid column. Columns hidden
        ' below are still bound so that RowCellStyle can read them.
        gridDiseño.sDatosGridView = {
              {"Evento Nº", "numID", "90", "Entero"},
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
                {"Archivar...", "bolArchivado", "90", "CheckBox"}
            }

        ' Builds the columns and returns the filled table. bPrimeraVez is passed so that the
        ' first-time setup happens only once.
        table = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, strTitulo, gridDiseño.sDatosGridView, strTitulo, "CRM_Eventos", sSQL, False, bPrimeraVez, False, False, False, Nothing)
        Sds.Tables.Add(table)
        grdGrupos.DataSource = table

        ' The grid is hidden when the query returns no events.
        If grdGruposView.RowCount > 0 Then
            grdGrupos.Visible = True
        Else
            grdGrupos.Visible = False
        End If

        ' The colour columns stay in the data but are hidden, because RowCellStyle reads them to
        ' paint the stage and type cells.
        grdGruposView.Columns("nColorTexto").Visible = False
        grdGruposView.Columns("nColor1").Visible = False

        grdGruposView.Columns("nColorEvento").Visible = False
        grdGruposView.Columns("nColorTextoEvento").Visible = False


        grdGruposView.Columns("bolAdjuntos").Visible = False
        grdGruposView.Columns("strTienePedido").Visible = False
        grdGruposView.Columns("memAnotaciones").Visible = False
        grdGruposView.Columns("bolCeremonia").Visible = False


        ' Lookup editors that turn ids into stage, event type, user and space names are attached
        ' only on the first fill. The saved column positions are restored at the same time.
        If bPrimeraVez = False Then

            sSQL = "SELECT IdEtapa, sNombreEtapa FROM CRM"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa", False, False, False, "", "", 0, False, Nothing)

            sSQL = "SELECT nCdEvento, sNombreEvento FROM Eventos"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)

            sSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

            sSQL = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio", False, False, False, "", "", 0, False, Nothing)
            objBuscarGrid.CargaConfiguracionPosicionColGrid(grdGrupos, grdGruposView)
        End If
        grdGruposView.OptionsView.ShowViewCaption = True
        bPrimeraVez = True

        'Columna de progreso del checklist
        bUsaCkeckList = objFunciones.Vinculo("ConfiguracionGeneral", "bUsaCkeckListCrm", "Id", 1, NumTipoDato.Entero, NumTipoDato.Logico, "")
        If bUsaCkeckList = False Then grdGruposView.Columns("nProgresoCL").Visible = False Else grdGruposView.Columns("nProgresoCL").Visible = True

    End Sub

    ''' <summary>
    ''' Same opening sequence as the tile double click, but the event id comes from the grid's
    ''' focused row. It has no guard for 0.
    ''' </summary>
    Private Sub grdGruposView_DoubleClick(sender As Object, e As EventArgs) Handles grdGruposView.DoubleClick
        Dim nIdSwFrm As Integer
        Dim bYaAbierto As Boolean

        nIdEvento = objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("numID"))

        Dim bNoGenearHojaRuta As Boolean
        Dim nEvento As Integer
        bYaAbierto = (GetOpenFormTitles("Eventos C.R.M."))
        frmCRM_II.bCargaDesdeFuera = True
        frmCRM_II.nIdEvento = nIdEvento
        nEvento = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", nIdEvento, NumTipoDato.Entero, NumTipoDato.Entero, "")
        bNoGenearHojaRuta = objFunciones.Vinculo("Eventos", "bNoGenerarHR", "nCdEvento", nEvento, NumTipoDato.Entero, NumTipoDato.Logico, "")

        If bYaAbierto = False Then AbrirFrmEspereConBloqueo()
        frmCRM_II.MdiParent = frmPrincipal
        frmCRM_II.Show()
        If bYaAbierto = False Then CerrarFrmEspereConBloqueo()

        frmCRM_II.bMoverFrame = True
        frmCRM_II.nIdEvento = nIdEvento
        nIdSwFrm = frmCRM_II.NavigationMAIN.SelectedPageIndex
        ' Same page rule as the tile view: page 0 becomes 1, and any other page is kept.
        If nIdSwFrm = 0 Then nIdSwFrm = 1
        frmCRM_II.CargaEvento(True, False)

        If bNoGenearHojaRuta Then
            frmCRM_II.NavigationMAIN.SelectedPageIndex = 1
        Else
            frmCRM_II.NavigationMAIN.SelectedPageIndex = nIdSwFrm
        End If

        frmCRM_II.CargarEventoDesdeFuera()
        frmCRM_II.Focus()
        frmPrincipal.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Per-cell colouring. Each branch affects only its own column, so several rules can apply to
    ''' one row.
    ''' </summary>
    Private Sub grdGruposView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdGruposView.RowCellStyle
        Dim gv As GridView = TryCast(sender, GridView)

        ' A client name turns pale green when the event's strTienePedido is exactly "SI".
        If e.Column.FieldName = "strNombreCliente" Then
            If objFunciones.QuitarNulo(gv.GetRowCellValue(e.RowHandle, "strTienePedido")) = "SI" Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = "fFechaEventoFin" Then
            ' Only for stage 4: a non-null end date earlier than today makes the cell red with
            ' white text.
            If objFunciones.QuitarNuloN(gv.GetRowCellValue(e.RowHandle, "IdEtapa")) = 4 Then
                If Not IsDBNull(gv.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                    If gv.GetRowCellValue(e.RowHandle, "fFechaEventoFin") < Format(Now, "dd/MM/yyyy") Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If
        End If

        ' The stage cell uses the stage's own background and text colours from CRM. Nulls become
        ' 0.
        If e.Column.FieldName = "IdEtapa" Then
            Dim nColor1 As Integer = objFunciones.QuitarNuloN(gv.GetRowCellValue(e.RowHandle, "nColor1"))
            Dim nColorTexto As Integer = objFunciones.QuitarNuloN(gv.GetRowCellValue(e.RowHandle, "nColorTexto"))
            e.Appearance.BackColor = Color.FromArgb(nColor1)
            e.Appearance.ForeColor = Color.FromArgb(nColorTexto)
        End If
        If e.Column.FieldName = "nCdEvento" Then
            Dim nColorEvento As Integer = objFunciones.QuitarNuloN(gv.GetRowCellValue(e.RowHandle, "nColorEvento"))
            Dim nColorTextoEvento As Integer = objFunciones.QuitarNuloN(gv.GetRowCellValue(e.RowHandle, "nColorTextoEvento"))
            ' When no colours are configured for the type (both 0), the background is left alone.
            ' Only the text is made readable for the Calmness and Sharpness palettes; other
            ' palettes keep the default.
            If nColorEvento = 0 And nColorTextoEvento = 0 Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Appearance.ForeColor = Color.Black
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Appearance.ForeColor = Color.White
            Else
                e.Appearance.BackColor = Color.FromArgb(nColorEvento)
                e.Appearance.ForeColor = Color.FromArgb(nColorTextoEvento)
            End If
        End If


        ' Next contact date: before today is red, today is orange, and later is lime green. A null
        ' date keeps the default look.
        If e.Column.FieldName = "fProxContacto" Then
            If Not IsDBNull(gv.GetRowCellValue(e.RowHandle, "fProxContacto")) Then
                If gv.GetRowCellValue(e.RowHandle, "fProxContacto") < Format(Now, "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
                If gv.GetRowCellValue(e.RowHandle, "fProxContacto") = Format(Now, "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.White
                End If
                If gv.GetRowCellValue(e.RowHandle, "fProxContacto") > Format(Now, "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If
    End Sub
    Private Sub grdGruposView_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles grdGruposView.CustomRowCellEdit
        ' A new progress-bar editor is created on every call, but it is used only for nProgresoCL.
        ' It shows 0 to 100 as a percentage.
        Dim rip As New RepositoryItemProgressBar()

        If e.Column.FieldName = "nProgresoCL" Then
            rip.PercentView = True
            rip.Minimum = 0
            rip.Maximum = 100
            e.RepositoryItem = rip
        End If
    End Sub
    ''' <summary>
    ''' Reloads the grid after a database change notification. The scroll position and focused row
    ''' handle are saved and restored, so focus returns to the same position, not necessarily the
    ''' same event.
    ''' </summary>
    Private Sub RefrescaGrid()
        ProgressPanel1.Visible = True
        ' DoEvents lets the progress panel paint before the blocking query runs.
        Application.DoEvents()

        Dim sSQL As String
        Dim FocusedRowHandle0 As Integer = grdGruposView.TopRowIndex
        Dim FocusedRowHandle As Integer = grdGruposView.FocusedRowHandle

        grdGrupos.BeginUpdate()
        bNoRefrescarGrid = True

        Dim strWhere As String

        ' This reload applies only the user filter, not the stage filter. It sorts newest first.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            strWhere = " WHERE CRM_Eventos.numIdUsuario<>0 "
        Else
            strWhere = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If
        sSQL = "SELECT CRM_Eventos.bolCeremonia, CRM_Eventos.memAnotaciones, " &
               "CRM.nColor1, CRM.nColorTexto, CRM_Eventos.HoraCalendario, " &
               "CRM_Eventos.HoraCalendarioFin, CRM_Eventos.nProgresoCL , CRM_Eventos.strObserva, " &
               "CRM_Eventos.strFotografo, CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, " &
               "CRM_Eventos.bCobrado , CRM_Eventos.bFacturado, CRM_Eventos.numIdEspacio, CRM_Eventos.bolAdjuntos, " &
               "CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, " &
               "CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " &
               "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, " &
               "CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, " &
               "CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, " &
               "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, " &
               "CRM_Eventos.sLugar, CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento, CRM_Eventos.fUltContacto, " &
               "CRM_Eventos.fProxContacto, Eventos.nColorEvento, Eventos.nColorTextoEvento " &
               "FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
               "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
               "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
               strWhere & " ORDER BY CRM_Eventos.fFechaEvento DESC"


        dt = objFunciones.LlenarDataTable(sSQL)
        grdGrupos.DataSource = dt
        ' A notification fires only once, so the subscription has to be renewed after every reload
        ' to catch the next change.
        CrearDependencia()

        grdGruposView.FocusedRowHandle = FocusedRowHandle
        grdGruposView.TopRowIndex = FocusedRowHandle0
        grdGrupos.EndUpdate()
        ProgressPanel1.Visible = False
    End Sub
    ''' <summary>
    ''' Subscribes to changes in CRM_Eventos. Query notifications need two-part table names and an
    ''' explicit column list, which is why the query names dbo.[CRM_Eventos] and each column.
    ''' </summary>
    Sub CrearDependencia()
        Dim query As String
        query = "SELECT  dbo.[CRM_Eventos].nProgresoCL, dbo.[CRM_Eventos].strTienePedido, dbo.[CRM_Eventos].strNombreCliente, " &
                "dbo.[CRM_Eventos].sEmail,dbo.[CRM_Eventos].strDJ, dbo.[CRM_Eventos].bolDia, dbo.[CRM_Eventos].bolNoche, dbo.[CRM_Eventos].sTelefono1, dbo.[CRM_Eventos].sContacto, " &
                "dbo.[CRM_Eventos].fFechaEvento, dbo.[CRM_Eventos].nCdCliente, dbo.[CRM_Eventos].IdEtapa, " &
                "dbo.[CRM_Eventos].numIdUsuario,  dbo.[CRM_Eventos].numIdEspacio, dbo.[CRM_Eventos].nCdEvento, dbo.[CRM_Eventos].sLugar, dbo.[CRM_Eventos].fecFechaAviso, " &
                "dbo.[CRM_Eventos].fUltContacto, dbo.[CRM_Eventos].fProxContacto " &
                "FROM dbo.[CRM_Eventos]"

        ' The handler is detached from the old dependency before dep is replaced. Only the newest
        ' subscription can then trigger a refresh, even though Activated calls this repeatedly.
        If dep IsNot Nothing Then RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        dep = ExecuteSqlConSqlDependency(query)

        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
    End Sub

    ''' <summary>
    ''' Query notifications arrive on a thread-pool thread, so the refresh is marshalled to the UI
    ''' thread with BeginInvoke. A SqlDependency fires only once, so the handler is then detached
    ''' from the one that fired, and dep is cleared when it is that one. Any later call with dep
    ''' already Nothing is ignored.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(ByVal sender As Object, ByVal e As System.Data.SqlClient.SqlNotificationEventArgs)
        ' Si el form se ha cerrado no hacer nada
        If dep Is Nothing Then
            ' dep being Nothing means this handler has already processed the subscription that dep
            ' last held.
            Exit Sub
        End If

        RemoveHandler DirectCast(sender, SqlDependency).OnChange, AddressOf EventoRecibeDependenciaSQL

        If dep Is sender Then dep = Nothing

        ' Si es en otro hilo hay que usar Invoke
        If Me.InvokeRequired Then
            grdGrupos.BeginInvoke(New MethodInvoker(AddressOf Me.RefrescaGrid))
        End If
    End Sub

    ''' <summary>
    ''' With checklists enabled, clicking a row loads that event's checklist by type and event id.
    ''' The panel is shown only when the checklist has at least one item.
    ''' </summary>
    Private Sub grdGruposView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdGruposView.RowClick
        If bUsaCkeckList = True Then
            CtlCheckList1.nCdTipoEvento = objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("nCdEvento"))
            CtlCheckList1.nCdEvento = objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("numID"))
            CtlCheckList1.CrearHtmlControl()

            CtlCheckList1.CalcularPorcentaje(False)
            If CtlCheckList1.nCantidadCheck > 0 Then
                CtlCheckList1.Visible = True
            Else
                CtlCheckList1.Visible = False
            End If
            CtlCheckList1.Colorear()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Row model for the tiles, with one instance per route sheet. fecDiaEvento is text, so tile
    ''' grouping works on that text. CargaEventos does not fill numIdProyecto.
    ''' </summary>
    Public Class cEventos
        Property strNombreCliente As String
        Property strNumHojaRuta As String
        Property fecDiaEvento As String
        Property numID As Long
        Property numIdProyecto As Integer
    End Class
End Class
