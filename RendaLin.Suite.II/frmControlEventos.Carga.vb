' Builds an events screen: on load it prepares search boxes, lookup editors and default dates, and
' on each activation it reloads an events grid from queries that join CRM events, customer orders
' and load-order lines. Load binds each search control to its own grid, fills the lookups through
' shared helpers, and presets user, stage and dates. Activation runs five loaders in a fixed order
' unless a shared flag suppresses it. The loaders shown here build SQL from the date range, an
' optional event type and a caller filter, then bind the result to the same grid and recolour the
' same labels. Because of that, the loader called last decides what stays on screen.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports Funciones
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors.Controls
Imports Auxiliares
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting.Native
Imports System.Drawing.Text
Imports System.ComponentModel.Design

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents ctlBuscar2 As DevExpress.XtraEditors.SearchControl
    Public WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents slueEtapaH As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEtapaHView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueTipoEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueTipoEventoView As DevExpress.XtraGrid.Views.Grid.GridView

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmControlEventos_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        ' Each search control is bound to one grid: ctlBuscar filters the groups grid and
        ' ctlBuscar2 filters the details grid.
        objBuscarGrid.InicializaControlBuscar(grdGrupos, grdGruposView, Me.Name, ctlBuscar, False)
        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name, ctlBuscar2, False)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdGruposView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)

        objSlueGrid.CargarEventos(slueTipoEventoView, slueTipoEvento)
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        slueUsuario.EditValue = objFunciones.UsuarioNum

        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        ' AutoHeight has to be off for the fixed 40-pixel height to take effect, which gives room
        ' for the 20-point font; the three lookups below repeat this pattern.
        slueNombre.Properties.AutoHeight = False
        slueNombre.Height = 40
        slueNombre.Font = New Font("Tahoma", 20, FontStyle.Regular)

        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        slueEvento.Properties.AutoHeight = False
        slueEvento.Height = 40
        slueEvento.Font = New Font("Tahoma", 20, FontStyle.Regular)

        objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)
        slueEspacio.Properties.AutoHeight = False
        slueEspacio.Height = 40
        slueEspacio.Font = New Font("Tahoma", 20, FontStyle.Regular)

        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)
        ' The stage lookup is filled from the same CRM group list as slueGrupos.
        objSlueGrid.CargarGruposCRM(slueEtapaHView, slueEtapaH)
        slueGrupos.Properties.AutoHeight = False
        slueGrupos.Height = 40
        slueGrupos.Font = New Font("Tahoma", 20, FontStyle.Regular)
        ' The default group comes from the confirmed-stage value in the user configuration.
        slueGrupos.EditValue = objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM

        ' Formatting Now as dd/MM/yyyy drops the time of day, so both pickers start on today's
        ' date.
        dtFechaInicio.EditValue = Format(Now, "dd/MM/yyyy")
        dtFechaDevol.EditValue = Format(Now, "dd/MM/yyyy")

    End Sub

    Private Sub frmControlEventos_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated

        ' While this flag is set, activation leaves the grid and counters as they are.
        If bNoActivatedForm = True Then Exit Sub
        Entradas("")
        Completados("")
        Envios("")
        SinOrdenCarga("")
        Salidas("")
        ' This flag is only set after all five loaders have run.
        bInicio = True

    End Sub

    Private Sub Salidas(Optional sFiltro As String = "")
        Dim ClsDiseñoGrid As New Funciones.DiseñoGrid
        Dim sSQL As String
        Dim sFecha As String = ""
        ' A date clause is added only when both ends are valid dates; if either end is blank, no
        ' date limit applies.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            ' The upper bound is the day after the end date, compared with '<', so events at any
            ' time on the end date are still included.
            sFecha = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "yyyyMMdd") & "' AND CRM_Eventos.fFechaEvento<'" & Format(CDate(dtAFecha.EditValue).AddDays(1), "yyyyMMdd") & "'"
        End If

        Dim sEvento As String
        ' The event code is added without quotes, so it is treated as a numeric value in the SQL.
        If slueTipoEvento.Text <> "" Then sEvento = " AND CRM_Eventos.nCdEvento=" & slueTipoEvento.EditValue


        ' The RIGHT OUTER JOINs keep load-order lines even when they have no order or event.
        ' However, any date or event clause tests CRM_Eventos columns, and those are NULL for such
        ' rows, so these rows drop out when a clause is added. DISTINCT merges lines that repeat
        ' the same order data.
        sSQL = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, PedClientes.strObserva, " &
                "CRM_Eventos.sLugar,  CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, " &
                "CRM_Eventos.numID FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN OrdenesCargaEAN ON " &
                "PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE OrdenesCargaEAN.numCantidad > 0 " & sFecha & sFiltro & sEvento & " ORDER BY CRM_Eventos.fFechaEvento DESC"
        ' sOpcion is class-level and records which mode the grid is currently showing.
        sOpcion = "SALIDA DE MATERIAL"

        NavigationFrameMAIN.SelectedPageIndex = 0

        grdEventos.DataSource = objFunciones.LlenarDataTable(sSQL)
        ' This counter is read after binding, so it shows the rows returned by this query.
        lbl1.Text = grdEventosView.RowCount


        lblInfo.Text = "SALIDA DE MATERIAL"
        lblInfo.BackColor = Color.LimeGreen
        lblpie.BackColor = Color.LimeGreen
    End Sub


    Private Sub Entradas(Optional sFiltro As String = "")
        Dim ClsDiseñoGrid As New Funciones.DiseñoGrid
        Dim sSQL As String
        Dim sFecha As String = ""
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            sFecha = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "yyyyMMdd") & "' AND CRM_Eventos.fFechaEvento<'" & Format(CDate(dtAFecha.EditValue).AddDays(1), "yyyyMMdd") & "'"
        End If

        Dim sEvento As String
        If slueTipoEvento.Text <> "" Then sEvento = " AND CRM_Eventos.nCdEvento=" & slueTipoEvento.EditValue

        ' This query matches the one in Salidas except for three points: it keeps lines where
        ' numSalidas is non-zero, it omits strObserva, and it sorts by order number.
        sSQL = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, CRM_Eventos.numID FROM CRM_Eventos " &
                "RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN OrdenesCargaEAN ON " &
                "PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE  OrdenesCargaEAN.numSalidas <> 0 " & sFecha & sFiltro & sEvento & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"
        sOpcion = "DEVOLUCIÓN DE MATERIAL"

        NavigationFrameMAIN.SelectedPageIndex = 0

        grdEventos.DataSource = objFunciones.LlenarDataTable(sSQL)
        ' The count goes to lbl2, so each mode keeps its own counter even though both modes share
        ' the grid.
        lbl2.Text = grdEventosView.RowCount

        lblInfo.Text = "DEVOLUCIÓN DE MATERIAL"
        lblInfo.BackColor = Color.Red
        lblpie.BackColor = Color.Red


    End Sub
End Class
