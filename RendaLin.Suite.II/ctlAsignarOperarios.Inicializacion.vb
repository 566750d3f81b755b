' Sets up a DevExpress control for assigning operators to events within one Monday-to-Sunday week.
' The constructor wires the tile customization handlers. Inicializar fills the technician lookup
' and the type combo, works out the week range in FechaIni and FechaFin, then loads professions,
' events and operators in that order. The week buttons move FechaIni by seven days and reload
' events (through the filter button) and operators. Closing the project popup stores nIdProyecto
' and the project description, then rewrites the technicians grid.
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraPrinting
Imports DevExpress.Export.Xl
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraGrid.Repository
Imports DevExpress.XtraGrid.Columns

Partial Public Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents scBuscarEventos As DevExpress.XtraEditors.SearchControl
    Private WithEvents notificationMessageTemplate1 As DevExpress.Utils.Html.HtmlTemplate
    Private WithEvents confirmMessageTemplate2 As DevExpress.Utils.Html.HtmlTemplate
    Private WithEvents confirmMessageTemplate1 As DevExpress.Utils.Html.HtmlTemplate
    Private WithEvents htmlMessageTemplateCollection As DevExpress.Utils.Html.HtmlTemplateCollection
    Public WithEvents cmdSalir As DevExpress.XtraEditors.SimpleButton
    Public WithEvents scOperariosHR As DevExpress.XtraEditors.SearchControl
    Public WithEvents SearchControl2 As DevExpress.XtraEditors.SearchControl
    Public WithEvents slueProyectos As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueProyectosView As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' The lists are created empty rather than left as Nothing, so anything that reads them before
    ''' a load sees zero items.
    ''' </summary>
    Private Eventos As New List(Of cEventos)

    Private bCanceloCambio As Boolean = False

    Private Operarios As New List(Of cOperarios)
    Private UltimosEventos As New List(Of cUltimosEventos)

    ''' <summary>
    ''' The ItemCustomize handlers are attached after InitializeComponent because the tile views
    ''' only exist once it has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler TileEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize

        AddHandler TileViewOperarios.ItemCustomize, AddressOf OnTileViewOperariosItemCustomize
    End Sub

    Public Sub Inicializar(ByVal bDesdeFuera As Boolean)

        Call modInicio.objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)

        ' Items are appended rather than replaced, so each call to Inicializar adds another five
        ' entries to the combo.
        cboTipo.Properties.Items.Add("Activo")
        cboTipo.Properties.Items.Add("Autónomo")
        cboTipo.Properties.Items.Add("En Plantilla")
        cboTipo.Properties.Items.Add("Freelance")
        cboTipo.Properties.Items.Add("TODOS")

        ' Setting the text to an existing item makes "Activo" the starting type filter.
        cboTipo.Text = "Activo"

        ' Reads the bMostrarPreciosHR setting from ConfiguracionUsuarios, looked up by the current
        ' user's number.
        bMostrarPreciosHR = modInicio.objFunciones.Vinculo("ConfiguracionUsuarios", "bMostrarPreciosHR", "numIdUsuario", modInicio.objFunciones.UsuarioNum, CType(0, Funciones.NumTipoDato), CType(3, Funciones.NumTipoDato), "")

        clsColorearRejilla = New clsEventosBANDEDGRID(gridOperariosHRView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdTipoProfesionView, False)

        If bDesdeFuera = False Then
            ' The day name comes from the current culture and is compared with Spanish lowercase
            ' names, so under any other culture no case matches and FechaIni keeps its previous
            ' value. Now keeps its time of day. For example, on Thursday the 13th FechaIni becomes
            ' Monday the 10th and FechaFin Sunday the 16th.
            Dim strDia As String = Now.ToString("dddd")

            Select Case strDia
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

            FechaFin = FechaIni.AddDays(6)
        Else
            ' When called from outside, the caller has already set FechaIni, and it is moved back
            ' to the Monday of that week using the same day-name rule.
            Dim strDia As String = FechaIni.ToString("dddd")

            Select Case strDia
                Case "lunes"
                    FechaIni = FechaIni
                Case "martes"
                    FechaIni = FechaIni.AddDays(-1)
                Case "miércoles"
                    FechaIni = FechaIni.AddDays(-2)
                Case "jueves"
                    FechaIni = FechaIni.AddDays(-3)
                Case "viernes"
                    FechaIni = FechaIni.AddDays(-4)
                Case "sábado"
                    FechaIni = FechaIni.AddDays(-5)
                Case "domingo"
                    FechaIni = FechaIni.AddDays(-6)
            End Select

            FechaFin = FechaIni.AddDays(6)
        End If

        txtInfoFecha.Text = Format(FechaIni, "dd/MM/yyyy") & " - " & Format(FechaFin, "dd/MM/yyyy")

        ' Professions load first, then events for the range, then operators.
        CargarProfesiones()

        PanelBajo.Visible = False
        scBuscarEventos.Visible = True

        Call CargaEventos()

        Call CargarOperarios()
    End Sub

    ''' <summary>
    ''' Runs on every popup close. A cancelled close leaves the selection as it was; otherwise the
    ''' project is read from the view's focused row rather than from the edit value.
    ''' </summary>
    Private Sub slueProyectos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueProyectos.Closed
        If e.CloseMode = DevExpress.XtraEditors.Controls.PopupCloseMode.Cancel Then Return
        ' Hides the lower panel so it does not keep showing data from the previous project.
        PanelBajo.Visible = False
        nIdProyecto = slueProyectosView.GetFocusedRowCellValue("numIdProyecto")
        txtProyectoSeleccionado.Text = slueProyectosView.GetFocusedRowCellValue("sDescriProyecto")
        ' Runs only after nIdProyecto has been set, so the technicians grid is rewritten for the
        ' newly chosen project.
        Call EscribirTecnicosGrid()
    End Sub

    ''' <summary>
    ''' This is the single reload path for events; both week buttons call it through PerformClick.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        PanelBajo.Visible = False
        scBuscarEventos.Visible = True

        Call CargaEventos()
    End Sub

    Private Sub cmdSemanaSiguiente_Click(sender As Object, e As EventArgs) Handles cmdSemanaSiguiente.Click
        PanelBajo.Visible = False
        PanelListadoEventos.Visible = False
        chkDiaTrabajo.Visible = False
        dtFechaTrabajo.Visible = False
        cmdAceptarDiaTrabajo.Visible = False

        ' The button stays disabled while the reload runs and is enabled again at the end.
        cmdSemanaSiguiente.Enabled = False

        ' FechaIni is already a Monday, so adding seven keeps it a Monday. For example, Monday the
        ' 10th becomes the 17th, and FechaFin becomes the 23rd.
        FechaIni = FechaIni.AddDays(7)
        FechaFin = FechaIni.AddDays(6)

        txtInfoFecha.Text = Format(FechaIni, "dd/MM/yyyy") & " - " & Format(FechaFin, "dd/MM/yyyy")

        ' Runs btnFiltrar_Click, which hides PanelBajo and reloads events for the new range.
        btnFiltrar.PerformClick()

        Call CargarOperarios()

        ' The project lookup is hidden after every week change.
        slueProyectos.Visible = False

        cmdSemanaSiguiente.Enabled = True
    End Sub

    Private Sub cmdSemanaAnterior_Click(sender As Object, e As EventArgs) Handles cmdSemanaAnterior.Click
        PanelBajo.Visible = False
        PanelListadoEventos.Visible = False
        chkDiaTrabajo.Visible = False
        dtFechaTrabajo.Visible = False
        cmdAceptarDiaTrabajo.Visible = False

        cmdSemanaAnterior.Enabled = False

        ' Mirrors the next-week step: Monday the 17th becomes the 10th, and FechaFin becomes the
        ' 16th.
        FechaIni = FechaIni.AddDays(-7)
        FechaFin = FechaIni.AddDays(6)

        txtInfoFecha.Text = Format(FechaIni, "dd/MM/yyyy") & " - " & Format(FechaFin, "dd/MM/yyyy")

        btnFiltrar.PerformClick()

        Call CargarOperarios()

        slueProyectos.Visible = False

        cmdSemanaAnterior.Enabled = True
    End Sub

End Class
