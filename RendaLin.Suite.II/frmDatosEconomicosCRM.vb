' Shows economic totals of customer quotes, orders, delivery notes or invoices linked to CRM
' events, filtered by a date range and by the stages ticked in grdEtapas, as a grouped grid and a
' bar chart. On load, CrearColumnas builds dtTablas and the grid columns in one fixed order, and
' CargarEtapas fills the stage list. Clicking cmdCargar runs Filtrar, which turns the ticked
' stages into the WHERE text sFiltroEtapas, then crearDataSource, which fills dtTablas through
' LLenarGrid and draws the monthly, yearly or daily chart from the same filter and the table name
' in sTablaFac. Ticking result rows re-sums their amounts into txtImporteSelec, and
' CtlResumenGastosCRM1 rebuilds a per-user expense summary from the ticked document numbers.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.WXPaint
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraTab
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Public Class frmDatosEconomicosCRM
    ''' <summary>
    ''' Backs the result grid. Its columns are added once in CrearColumnas, each load clears only
    ''' its rows, and LLenarGrid returns this same instance as the grid's data source.
    ''' </summary>
    Dim dtTablas As New DataTable
    ''' <summary>
    ''' Column that DoCheckEtapa toggles. The stage grid's row click points it at bMostrar and the
    ''' result grid's row click points it at bolSelected, so it must be set before each DoCheckEtapa
    ''' call.
    ''' </summary>
    Dim bColEtapa As New DevExpress.XtraGrid.Columns.GridColumn
    Dim nCdEtapa As Integer
    ''' <summary>
    ''' WHERE clause text built by Filtrar and appended to every query in LLenarGrid and in the
    ''' three chart loaders. Those queries add their own AND or GROUP BY after it, so it must always
    ''' begin with WHERE.
    ''' </summary>
    Dim sFiltroEtapas As String
    ''' <summary>
    ''' Chart subtitle listing the ticked stage names, built by Filtrar and shown in Titles(1).
    ''' </summary>
    Dim sInfoEtapas As String
    ''' <summary>
    ''' Name of the document table used by the filter and chart queries. It is set to PreClientes on
    ''' load, changed by RadioGroup1 and set again by LLenarGrid after each query, so the charts
    ''' aggregate the same table the grid was filled from.
    ''' </summary>
    Dim sTablaFac As String
    Dim sDocumentoFac As String
    ''' <summary>
    ''' Builds the dtTablas columns and matching grid columns in one order. That order is a
    ''' contract: LLenarGrid adds rows with positional Rows.Add values (stage name, number, selected
    ''' flag, name, date, event text, amount, operator, time, notes, stage id, event type).
    ''' Inserting, moving or removing a column here means changing all four Rows.Add calls to match.
    ''' </summary>
    Private Sub CrearColumnas()

        ' RowAutoHeight lets rows grow to fit multi-line cell text. With ColumnAutoWidth off, the
        ' widths set below are kept instead of being squeezed to the grid width.
        GridPrevisionView.OptionsView.RowAutoHeight = True
        GridPrevisionView.OptionsView.ColumnAutoWidth = False
        GridPrevisionView.OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True
        ' The view is editable as a whole, but every column below sets AllowEdit False, so users
        ' cannot type in cells while code can still write bolSelected through SetRowCellValue.
        GridPrevisionView.OptionsBehavior.Editable = True


        'VISIBLE EN LA REJILLA

        'Etapa
        dtTablas.Columns.Add("strNombreEtapa", GetType(String))
        Dim ColEtapa As DevExpress.XtraGrid.Columns.GridColumn
        ColEtapa = GridPrevisionView.Columns.AddVisible("strNombreEtapa")  'strNombreEtapa
        ColEtapa.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridPrevisionView.Columns.Item("strNombreEtapa").Width = 110
        GridPrevisionView.Columns.Add(ColEtapa)
        GridPrevisionView.Columns.Item("strNombreEtapa").Caption = " "
        GridPrevisionView.Columns.Item("strNombreEtapa").OptionsColumn.AllowEdit = False

        'Numero
        dtTablas.Columns.Add("strNumero", GetType(String))
        Dim ColNum As DevExpress.XtraGrid.Columns.GridColumn
        ColNum = GridPrevisionView.Columns.AddVisible("strNumero")  'strNumero
        ColNum.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridPrevisionView.Columns.Item("strNumero").Width = 110
        GridPrevisionView.Columns.Add(ColNum)
        GridPrevisionView.Columns.Item("strNumero").Caption = "Número"
        GridPrevisionView.Columns.Item("strNumero").OptionsColumn.AllowEdit = False

        'Column Select
        dtTablas.Columns.Add("bolSelected", GetType(Boolean))
        Dim colBolSelected As DevExpress.XtraGrid.Columns.GridColumn
        colBolSelected = GridPrevisionView.Columns.AddVisible("bolSelected")
        colBolSelected.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        GridPrevisionView.Columns.Item("bolSelected").Width = 10
        GridPrevisionView.Columns.Add(colBolSelected)
        GridPrevisionView.Columns.Item("bolSelected").Caption = " "
        GridPrevisionView.Columns.Item("bolSelected").OptionsColumn.AllowEdit = False

        'Nombre
        dtTablas.Columns.Add("strNombre", GetType(String))
        Dim ColNombre As DevExpress.XtraGrid.Columns.GridColumn
        ColNombre = GridPrevisionView.Columns.AddVisible("strNombre")  'strNombre
        ColNombre.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridPrevisionView.Columns.Item("strNombre").Width = 150
        GridPrevisionView.Columns.Add(ColNombre)
        GridPrevisionView.Columns.Item("strNombre").Caption = "Nombre"
        GridPrevisionView.Columns.Item("strNombre").OptionsColumn.AllowEdit = False

        'Fecha
        dtTablas.Columns.Add("strFecha", GetType(Date))
        Dim ColFecha As DevExpress.XtraGrid.Columns.GridColumn
        ColFecha = GridPrevisionView.Columns.AddVisible("strFecha")  'strFecha
        ColFecha.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        GridPrevisionView.Columns.Item("strFecha").Width = 80
        GridPrevisionView.Columns.Add(ColFecha)
        GridPrevisionView.Columns.Item("strFecha").Caption = "F. Inicio (C.R.M.)"
        GridPrevisionView.Columns.Item("strFecha").OptionsColumn.AllowEdit = False

        'Evento
        dtTablas.Columns.Add("strEvento", GetType(String))
        Dim ColEvento As DevExpress.XtraGrid.Columns.GridColumn
        ColEvento = GridPrevisionView.Columns.AddVisible("strEvento")  'strEvento
        ColEvento.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridPrevisionView.Columns.Item("strEvento").Width = 150
        GridPrevisionView.Columns.Add(ColEvento)
        GridPrevisionView.Columns.Item("strEvento").Caption = "Evento"
        GridPrevisionView.Columns.Item("strEvento").OptionsColumn.AllowEdit = False

        'Importe
        dtTablas.Columns.Add("numBaseImpo", GetType(Single))
        Dim ColImporte As DevExpress.XtraGrid.Columns.GridColumn
        ColImporte = GridPrevisionView.Columns.AddVisible("numBaseImpo") 'numBaseImpo
        ColImporte.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        GridPrevisionView.Columns.Item("numBaseImpo").Width = 100
        GridPrevisionView.Columns.Add(ColImporte)
        GridPrevisionView.Columns.Item("numBaseImpo").Caption = "Base Imponible"
        GridPrevisionView.Columns.Item("numBaseImpo").OptionsColumn.AllowEdit = False
        'Moneda
        Dim ColImporteMask As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        ColImporteMask.Name = "RepositoryItemTextEdit"
        ColImporteMask.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric ' Indicamos el tipo de máscara utilizada
        ColImporteMask.Mask.UseMaskAsDisplayFormat = True ' Indicamos que se mantenga la máscara cuando el control no esté presente
        ' "c" & 2 concatenates to the standard currency mask c2, so 1234.5 shows with two decimals
        ' and the culture's currency symbol.
        ColImporteMask.Mask.EditMask = "c" & 2 ' Indicamos el formato numérico
        GridPrevisionView.Columns.Item("numBaseImpo").ColumnEdit = ColImporteMask


        'Operario
        dtTablas.Columns.Add("strOperario", GetType(String))
        Dim ColOperario As DevExpress.XtraGrid.Columns.GridColumn
        ColOperario = GridPrevisionView.Columns.AddVisible("strOperario") 'strOperario
        ColOperario.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridPrevisionView.Columns.Item("strOperario").Width = 90
        GridPrevisionView.Columns.Add(ColOperario)
        GridPrevisionView.Columns.Item("strOperario").Caption = "Operario"
        GridPrevisionView.Columns.Item("strOperario").OptionsColumn.AllowEdit = False

        'Hora
        dtTablas.Columns.Add("strHora", GetType(String))
        Dim ColHora As DevExpress.XtraGrid.Columns.GridColumn
        ColHora = GridPrevisionView.Columns.AddVisible("strHora")  'strHora
        ColHora.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridPrevisionView.Columns.Item("strHora").Width = 80
        GridPrevisionView.Columns.Add(ColHora)
        GridPrevisionView.Columns.Item("strHora").Caption = "Hora"
        GridPrevisionView.Columns.Item("strHora").OptionsColumn.AllowEdit = False

        'Notas
        dtTablas.Columns.Add("strNotas", GetType(String))
        Dim ColNotas As DevExpress.XtraGrid.Columns.GridColumn
        ColNotas = GridPrevisionView.Columns.AddVisible("strNotas")  'strNotas
        ColNotas.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridPrevisionView.Columns.Item("strNotas").Width = 300
        GridPrevisionView.Columns.Add(ColNotas)
        GridPrevisionView.Columns.Item("strNotas").Caption = "Notas"
        GridPrevisionView.Columns.Item("strNotas").OptionsColumn.AllowEdit = False

        'IdEtapa
        dtTablas.Columns.Add("IdEtapa", GetType(Integer))
        Dim ColIdEtapa As DevExpress.XtraGrid.Columns.GridColumn
        ColIdEtapa = GridPrevisionView.Columns.AddVisible("IdEtapa")  'IdEtapa
        ColIdEtapa.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        GridPrevisionView.Columns.Item("IdEtapa").Width = 150
        GridPrevisionView.Columns.Add(ColIdEtapa)
        GridPrevisionView.Columns.Item("IdEtapa").Caption = "IdEtapa"
        GridPrevisionView.Columns.Item("IdEtapa").OptionsColumn.AllowEdit = False

        'nCdEvento
        dtTablas.Columns.Add("nCdEvento", GetType(Integer))
        Dim ColnCdEvento As DevExpress.XtraGrid.Columns.GridColumn
        ColnCdEvento = GridPrevisionView.Columns.AddVisible("nCdEvento")
        ColnCdEvento.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        GridPrevisionView.Columns.Item("nCdEvento").Width = 150
        GridPrevisionView.Columns.Add(ColnCdEvento)
        GridPrevisionView.Columns.Item("nCdEvento").Caption = "Tipo Evento"
        GridPrevisionView.Columns.Item("nCdEvento").OptionsColumn.AllowEdit = False

    End Sub

    ''' <summary>
    ''' Column creation must come before any load, because LLenarGrid adds rows by position into
    ''' dtTablas. Both dates start at today, and sTablaFac starts at PreClientes, the table of the
    ''' quotes case.
    ''' </summary>
    Private Sub frmDatosEconomicosCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        objBuscarGrid.InicializaControlBuscar(GridPrevision, GridPrevisionView, Me.Name, ctlBuscar, False)
        dtDeFecha.EditValue = Now
        dtAFecha.EditValue = Now
        sTablaFac = "PreClientes"
        CrearColumnas()

        CargarEtapas()
    End Sub

    ''' <summary>
    ''' Fills grdEtapas with the CRM stages flagged bVisibleCalen=1. Each row of sDatosGridView
    ''' gives the caption, field, width and editor kind for one column. The id and colour columns
    ''' are hidden but stay in the data, because Filtrar reads IdEtapa and RowStyle reads the three
    ''' colours.
    ''' </summary>
    Private Sub CargarEtapas()
        Dim DiseñoGrid As New Funciones.DiseñoGrid
        Dim SQL As String = "SELECT bMostrar, IdEtapa, sNombreEtapa, nColor1, nColor2 ,nColorTexto " &
            " FROM CRM WHERE bVisibleCalen=1"

        DiseñoGrid.sDatosGridView = {{"S", "bMostrar", "25", "CheckBox"},
                                  {"Código", "IdEtapa", "100", "Entero"},
                                  {"Etapa", "sNombreEtapa", "130", "Texto"},
                                  {"Color1", "nColor1", "100", "Entero"},
                                  {"Color2", "nColor2", "100", "Entero"},
                                  {"ColorTexto", "nColorTexto", "100", "Entero"}}

        grdEtapas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEtapas, grdEtapasView, "Etapas", DiseñoGrid.sDatosGridView, "Listado de Etapas", "Eventos", SQL, False, False, False, False, False, Nothing)

        grdEtapasView.Columns("IdEtapa").Visible = False
        grdEtapasView.Columns("nColor1").Visible = False
        grdEtapasView.Columns("nColor2").Visible = False
        grdEtapasView.Columns("nColorTexto").Visible = False
        ' Odd-row shading is turned off so the alternating appearance does not mix with the
        ' per-stage colours set in RowStyle.
        grdEtapasView.OptionsView.EnableAppearanceOddRow = False
    End Sub

    ''' <summary>
    ''' Colours each stage row with its stored values. Each nColor field is a packed 32-bit ARGB
    ''' integer passed to Color.FromArgb; BackColor and BackColor2 are the two background colours,
    ''' and ForeColor is the text colour.
    ''' </summary>
    Private Sub grdEtapasView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles grdEtapasView.RowStyle
        Dim view As GridView = TryCast(sender, GridView)
        e.Appearance.BackColor = Color.FromArgb(view.GetRowCellValue(e.RowHandle, "nColor1"))
        e.Appearance.BackColor2 = Color.FromArgb(view.GetRowCellValue(e.RowHandle, "nColor2"))
        e.Appearance.ForeColor = Color.FromArgb(view.GetRowCellValue(e.RowHandle, "nColorTexto"))
    End Sub

    ''' <summary>
    ''' Toggles the bMostrar tick of the selected stage rows and rebuilds the filter strings. The
    ''' new filter is used only by the next load: the grid and chart keep their data until cmdCargar
    ''' is clicked.
    ''' </summary>
    Private Sub grdEtapasView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdEtapasView.RowClick
        Dim view As GridView = TryCast(sender, GridView)
        bColEtapa = view.Columns("bMostrar")
        nCdEtapa = e.RowHandle

        DoCheckEtapa(view, False)
    End Sub

    ''' <summary>
    ''' Sets bColEtapa on every selected row of view to one shared value. That value is True if any
    ''' selected row is unticked, and False only when all selected rows are ticked. For example,
    ''' rows True, False give cambiar = Not True = False, then Not False = True, so both rows end
    ''' ticked; rows True, True leave cambiar False, and both are unticked. With noFiltrar True, the
    ''' filter strings are left as they were.
    ''' </summary>
    Private Sub DoCheckEtapa(view As GridView, optional noFiltrar As Boolean = False)
        Dim lista As New System.Collections.Generic.List(Of Integer)
        Dim cambiar As Boolean = False

        Dim handle As Integer
        ' The handles are gathered first and written in a second pass, so the decision is based on
        ' the values as they were before any change.
        For handle = 0 To view.RowCount - 1
            If view.IsRowSelected(handle) Then
                lista.Add(handle)
                If Not cambiar Then
                    ' Once cambiar becomes True it stays True, and the remaining selected rows are
                    ' only collected, not read.
                    cambiar = Not CBool(view.GetRowCellValue(handle, bColEtapa))
                End If
            End If
        Next handle

        For Each handle In lista
            view.SetRowCellValue(handle, bColEtapa, cambiar)
        Next

        If noFiltrar Then Exit Sub
        Filtrar()
    End Sub

    ''' <summary>
    ''' Builds sFiltroEtapas and sInfoEtapas from the ticked stages and the date range. Each ticked
    ''' stage gives one condition (dates, a linked event, that stage). The conditions are joined by
    ''' OR and wrapped once, so stages 3 and 5 give " WHERE (c3 OR c5)". With none ticked, the
    ''' clause keeps only the dates and the linked-event test and, for quotes, requires
    ''' strEstado='Confirmado'; ticked stages for quotes exclude 'Rechazado' instead. Table names
    ''' come from sTablaFac at call time.
    ''' </summary>
    Private Sub Filtrar()
        Dim ArrayTodo As New List(Of String)
        Dim ArrayEtapas As New List(Of String)

        Dim sTodo As String
        Dim sDelimitador As String
        Dim sOperador As String

        sFiltroEtapas = ""
        sInfoEtapas = ""
        Dim bEtapa As Boolean
        Dim i As Integer


        For i = 0 To grdEtapasView.RowCount

            If grdEtapasView.GetRowCellValue(i, "bMostrar") = True Then

                If sTablaFac = "PreClientes" Then
                    ' Both dates enter the SQL as dd/MM/yyyy text literals, and both ends of the
                    ' range are inclusive.
                    ArrayEtapas.Add("CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTablaFac & ".numIdEvento<>0 AND CRM_Eventos.IdEtapa = " & grdEtapasView.GetRowCellValue(i, "IdEtapa") & " AND PreClientes.strEstado<>'Rechazado' ")
                Else
                    ArrayEtapas.Add("CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTablaFac & ".numIdEvento<>0 AND CRM_Eventos.IdEtapa = " & grdEtapasView.GetRowCellValue(i, "IdEtapa"))

                End If
                ' Ticked stage names are collected one per line for the chart subtitle.
                sInfoEtapas = sInfoEtapas & grdEtapasView.GetRowCellValue(i, "sNombreEtapa") & vbNewLine
                bEtapa = True
            End If
        Next

        ' An empty list means no stage was ticked, so the subtitle says all stages are shown.
        If sInfoEtapas = "" Then
            sInfoEtapas = "MOSTRANDO TODAS LAS ETAPAS"
        Else
            sInfoEtapas = "ETAPAS: " & vbNewLine & sInfoEtapas
        End If
        sDelimitador = ""
        ' sDelimitador is empty for the first condition and " OR " after it, so the joined text
        ' never starts with OR.
        For Each sOrBy In ArrayEtapas
            sTodo = sTodo & sDelimitador & sOrBy & sOperador
            sDelimitador = " OR "

        Next

        If sTodo <> "" Then
            sFiltroEtapas = " WHERE (" & sTodo & ")"
        Else
            sFiltroEtapas = " WHERE CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTablaFac & ".numIdEvento<>0"
            If sTablaFac = "PreClientes" Then
                sFiltroEtapas = sFiltroEtapas & " AND PreClientes.strEstado='Confirmado' "
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid and chart from the current sFiltroEtapas, so Filtrar must have run first.
    ''' The data source is detached before dtTablas is cleared and then reattached to the refilled
    ''' table. rgGrafico index 0, or no choice (-1), gives the monthly chart, 1 the yearly chart and
    ''' 2 the daily chart; each loader adds a fresh series, so the old series are cleared first.
    ''' </summary>
    Private Sub crearDataSource()
        ChartControl1.Series.Clear()
        GridPrevision.DataSource = Nothing
        dtTablas.Clear()
        GridPrevision.DataSource = LLenarGrid()

        Select Case rgGrafico.SelectedIndex
            Case -1, 0
                CargarGraficoMensual()
            Case 1
                CargarGraficoAnual()
            Case 2
                CargarGraficoDiario()
        End Select

        ' Lets the form repaint the new grid and chart before the row count decides which panels
        ' show.
        Application.DoEvents()

        ' With no rows, both panels hide and the window label is reset, overriding any total the
        ' chart loader has just written.
        If GridPrevisionView.RowCount = 0 Then
            PanelRejilla.Visible = False
            PanelGrafico.Visible = False
            lblNombreVentana.Text = "    DATOS ECONÓMICOS"
        Else
            PanelRejilla.Visible = True
            PanelGrafico.Visible = True
            PanelGrafico.BringToFront()
        End If

        'Nombre
        GridPrevisionView.Columns("strNombreEtapa").GroupIndex = -1
        ' Stage groups are ordered by IdEtapa rather than by name: the Custom sort mode sends the
        ' comparisons for this column to GridPrevisionView_CustomColumnSort.
        GridPrevisionView.Columns("strNombreEtapa").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        AddHandler GridPrevisionView.CustomColumnSort, AddressOf GridPrevisionView_CustomColumnSort
        GridPrevisionView.Columns("strNombreEtapa").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        GridPrevisionView.SortInfo.Add(New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridPrevisionView.Columns("strNombreEtapa"), DevExpress.Data.ColumnSortOrder.Ascending))
        '2 Evento
        objDesignerGridBand.LlenarSlueEnGridView("SELECT nCdEvento, sNombreEvento FROM Eventos", GridPrevisionView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Compares two data rows by their IdEtapa value and returns -1, 1 or 0. Ids 2 and 7 give -1,
    ''' so stage 2's group comes first whatever its name. Handled True makes the grid use this
    ''' result instead of its own comparison.
    ''' </summary>
    Private Sub GridPrevisionView_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs)
        Dim groupFirstID As Integer = System.Convert.ToInt32(GridPrevisionView.GetListSourceRowCellValue(e.ListSourceRowIndex1, GridPrevisionView.Columns("IdEtapa")))
        Dim groupSecondID As Integer = System.Convert.ToInt32(GridPrevisionView.GetListSourceRowCellValue(e.ListSourceRowIndex2, GridPrevisionView.Columns("IdEtapa")))

        If (groupFirstID < groupSecondID) Then
            e.Result = -1
        Else
            If (groupFirstID > groupSecondID) Then
                e.Result = 1
            Else
                e.Result = 0
            End If
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Ticks or unticks the selected result rows, then rebuilds the filter strings from the stage
    ''' grid. It also deletes this user's rows in ResumenGastosEventoTemp;
    ''' CtlResumenGastosCRM1_ClickActualizar deletes them again before reloading the summary.
    ''' </summary>
    Private Sub GridPrevisionView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridPrevisionView.RowClick
        Dim view As GridView = TryCast(sender, GridView)
        Try
            ' Goes on only when the focused row has a bolSelected value or reading it throws. A
            ' row without one, such as a group row, returns with nothing toggled.
            If view.GetFocusedRowCellValue("bolSelected") IsNot Nothing Then
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        ' Points DoCheckEtapa at this grid's selection column instead of the stage grid's
        ' bMostrar.
        bColEtapa = view.Columns("bolSelected")
        nCdEtapa = e.RowHandle
        DoCheckEtapa(view, False)

        Dim SQL As String = "DELETE FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(SQL)
    End Sub

    ''' <summary>
    ''' Fills dtTablas from the document table chosen by RadioGroup1 and returns it. Each case runs
    ''' the same join (document, its CRM event, the event's stage) with sFiltroEtapas appended. Hora
    ''' becomes HH:mm:ss text or is left empty, and each document adds one row in dtTablas column
    ''' order with 0 for the selection flag. If the start date is after the end date, it shows a
    ''' message and returns Nothing, which leaves the grid unbound.
    ''' </summary>
    Private Function LLenarGrid() As DataTable
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Function
            End If
        End If

        'CREAMOS EL SQL QUE NOS VA A LLENAR LA TABLA
        Dim sSQL As String
        Dim dtRsql As DataTable
        Dim drRow As DataRow
        Dim sHora As String

        Select Case RadioGroup1.SelectedIndex
            Case 0  'Presupuestos
                ' The quotes case appends its own strEstado<>'Rechazado' after the filter, so this
                ' test is ANDed with whatever condition Filtrar built.
                sSQL = "SELECT PreClientes.strNumPresupuesto, PreClientes.strNomCliente, CRM_Eventos.fFechaEvento, PreClientes.strObserva, PreClientes.strIdOperario, PreClientes.Hora, PreClientes.numTotalImporte, PreClientes.memNotas, CRM_Eventos.IdEtapa, CRM.sNombreEtapa, CRM_Eventos.nCdEvento " &
                    " FROM PreClientes INNER JOIN CRM_Eventos ON PreClientes.numIdEvento = CRM_Eventos.numID INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa " & sFiltroEtapas & " AND PreClientes.strEstado<>'Rechazado' "
                dtRsql = objFunciones.LlenarDataTable(sSQL)

                If dtRsql.Rows.Count > 0 Then
                    For Each drRow In dtRsql.Rows
                        ' A null or non-date Hora gives an empty time cell instead of being passed
                        ' to Format.
                        If IsDate(drRow("Hora")) Then
                            ' HH is the 24-hour clock, so 15:30:00 shows as 15:30:00.
                            sHora = Format(drRow("Hora"), "HH:mm:ss")
                        Else
                            sHora = ""
                        End If

                        ' Positional values must follow the CrearColumnas order: strObserva lands
                        ' in strEvento, and numTotalImporte lands in numBaseImpo.
                        dtTablas.Rows.Add(drRow("sNombreEtapa"), drRow("strNumPresupuesto"), 0, drRow("strNomCliente"), Format(drRow("fFechaEvento"), "dd/MM/yyyy"), drRow("strObserva"), drRow("numTotalImporte"), drRow("strIdOperario"), sHora, drRow("memNotas"), drRow("IdEtapa"), drRow("nCdEvento"))
                    Next

                End If
                ' Set after the query, so the chart loaders that crearDataSource calls next read
                ' the same table.
                sTablaFac = "PreClientes"
            Case 1  'Pedidos
                sSQL = "SELECT PedClientes.strNumPedido, PedClientes.strNomCliente, CRM_Eventos.fFechaEvento, PedClientes.strObserva, PedClientes.strIdOperario, PedClientes.Hora, PedClientes.numTotalImporte, PedClientes.memNotas, CRM_Eventos.IdEtapa, CRM.sNombreEtapa, CRM_Eventos.nCdEvento " &
                    "FROM PedClientes INNER JOIN CRM_Eventos ON PedClientes.numIdEvento = CRM_Eventos.numID INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa " & sFiltroEtapas
                dtRsql = objFunciones.LlenarDataTable(sSQL)

                If dtRsql.Rows.Count > 0 Then
                    For Each drRow In dtRsql.Rows
                        If IsDate(drRow("Hora")) Then
                            sHora = Format(drRow("Hora"), "HH:mm:ss")
                        Else
                            sHora = ""
                        End If

                        dtTablas.Rows.Add(drRow("sNombreEtapa"), drRow("strNumPedido"), 0, drRow("strNomCliente"), Format(drRow("fFechaEvento"), "dd/MM/yyyy"), drRow("strObserva"), drRow("numTotalImporte"), drRow("strIdOperario"), sHora, drRow("memNotas"), drRow("IdEtapa"), drRow("nCdEvento"))
                    Next
                End If
                sTablaFac = "PedClientes"
            Case 2  'Albaranes
                sSQL = "SELECT AlbClientes.strNumAlbaran, AlbClientes.strNomCliente, CRM_Eventos.fFechaEvento, AlbClientes.strObserva, AlbClientes.strIdOperario, AlbClientes.Hora, AlbClientes.numTotalImporte, AlbClientes.memNotas, CRM_Eventos.IdEtapa, CRM.sNombreEtapa, CRM_Eventos.nCdEvento " &
                    "FROM AlbClientes INNER JOIN CRM_Eventos ON AlbClientes.numIdEvento = CRM_Eventos.numID INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa " & sFiltroEtapas
                dtRsql = objFunciones.LlenarDataTable(sSQL)

                If dtRsql.Rows.Count > 0 Then
                    For Each drRow In dtRsql.Rows
                        If IsDate(drRow("Hora")) Then
                            sHora = Format(drRow("Hora"), "HH:mm:ss")
                        Else
                            sHora = ""
                        End If

                        dtTablas.Rows.Add(drRow("sNombreEtapa"), drRow("strNumAlbaran"), 0, drRow("strNomCliente"), Format(drRow("fFechaEvento"), "dd/MM/yyyy"), drRow("strObserva"), drRow("numTotalImporte"), drRow("strIdOperario"), sHora, drRow("memNotas"), drRow("IdEtapa"), drRow("nCdEvento"))
                    Next
                End If
                sTablaFac = "AlbClientes"
            Case 3 'Facturas
                sSQL = "SELECT FacClientes.strNumFactura, FacClientes.strNomCliente, CRM_Eventos.fFechaEvento, FacClientes.strObserva, FacClientes.strIdOperario, FacClientes.Hora, FacClientes.numTotalImporte, FacClientes.memNotas, CRM_Eventos.IdEtapa, CRM.sNombreEtapa, CRM_Eventos.nCdEvento " &
                    "FROM FacClientes INNER JOIN CRM_Eventos ON FacClientes.numIdEvento = CRM_Eventos.numID INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa " & sFiltroEtapas
                dtRsql = objFunciones.LlenarDataTable(sSQL)

                If dtRsql.Rows.Count > 0 Then
                    For Each drRow In dtRsql.Rows
                        If IsDate(drRow("Hora")) Then
                            sHora = Format(drRow("Hora"), "HH:mm:ss")
                        Else
                            sHora = ""
                        End If

                        dtTablas.Rows.Add(drRow("sNombreEtapa"), drRow("strNumFactura"), 0, drRow("strNomCliente"), Format(drRow("fFechaEvento"), "dd/MM/yyyy"), drRow("strObserva"), drRow("numTotalImporte"), drRow("strIdOperario"), sHora, drRow("memNotas"), drRow("IdEtapa"), drRow("nCdEvento"))

                    Next
                End If
                sTablaFac = "FacClientes"
        End Select


        ' Returns a reference to the field itself, so the grid and the later selection sums work
        ' on dtTablas directly.
        LLenarGrid = dtTablas
    End Function

    ''' <summary>
    ''' Validates the date range, rebuilds the filter and reloads the grid and chart. It then groups
    ''' the grid by stage name and event type, requests a group sum of numBaseImpo formatted {0:c2},
    ''' and shows the footer.
    ''' </summary>
    Private Sub cmdCargar_Click(sender As Object, e As EventArgs) Handles cmdCargar.Click

        ' When a date is missing, that editor's calendar is opened so the user can pick one.
        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If
        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If

        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            End If
        Else
            objMsgBoxVoz.Show("Introduzca el Rango de Fechas", False, False, False, "", "")
            Exit Sub
        End If

        ' Filtrar must run before crearDataSource, because all of its queries read sFiltroEtapas.
        Filtrar()

        crearDataSource()

        objFunciones.CrearDOSGruposGRIDview(GridPrevision, GridPrevisionView, "strNombreEtapa", "nCdEvento", True, 2, 2)
        objFunciones.CrearSumatorioGrupoGRIDView(GridPrevision, GridPrevisionView, "numBaseImpo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        GridPrevisionView.OptionsView.ShowFooter = True

        ' The stage name appears in the group rows, so its column is hidden. IdEtapa is hidden too
        ' but stays in the data for the custom sort.
        GridPrevisionView.Columns.Item("strNombreEtapa").Visible = False
        GridPrevisionView.Columns.Item("IdEtapa").Visible = False
        GridPrevisionView.Columns.Item("bolSelected").Caption = " "


    End Sub

    ''' <summary>
    ''' Double-clicking a Número cell opens that document: the number goes into
    ''' Funciones.clsFunciones.sItemBuscarKeyDown, and RadioGroup1's current index picks the quotes,
    ''' orders, delivery notes or invoices form. Double-clicks on other columns do nothing.
    ''' </summary>
    Private Sub GridPrevisionView_DoubleClick(sender As Object, e As EventArgs) Handles GridPrevisionView.DoubleClick
        Dim view As GridView = TryCast(sender, GridView)
        Dim View2 As DevExpress.XtraGrid.GridControl = view.GridControl

        If view.FocusedColumn.FieldName = "strNumero" Then
            Funciones.clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumero")
            Select Case RadioGroup1.SelectedIndex
                Case 0 'Presupuestos
                    AbrirPresupuestoVenta(frmPresupuestosClientes, True)
                Case 1 'Pedidos
                    AbrirPedidoVenta(frmPedidosClientes, True)
                Case 2 'Albaranes
                    AbrirAlbaranVenta(frmAlbaranesClientes, True)
                Case 3 'Facturas
                    AbrirFacturaVenta(frmFacturasClientes, True)
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Ticked selection cells get a green background. In numeric columns, a zero is hidden by
    ''' drawing its text in the background colour, and a negative value turns red; under the
    ''' Sharpness palette the cell background is also set to white. This applies to every numeric
    ''' column, including IdEtapa and nCdEvento, while null cells keep the default look.
    ''' </summary>
    Private Sub GridPrevisionView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridPrevisionView.RowCellStyle
        Dim sType = e.Column.ColumnType

        If sType = GetType(Boolean) Then
            If e.CellValue = True Then
                e.Appearance.BackColor = Color.MediumSeaGreen
            End If
            Exit Sub

        ElseIf sType = GetType(Single) OrElse sType = GetType(Decimal) OrElse sType = GetType(Integer) OrElse sType = GetType(Double) Then
            If e.Column.ColumnType <> GetType(String) Then
                If Not IsDBNull(e.CellValue) Then
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = e.Appearance.BackColor
                    End If

                    If e.CellValue < 0 Then
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Custom-paints only the Número header: a light green border, the header's own
    ''' BackColor-to-BackColor2 gradient filled inside it, the caption, and then the header's
    ''' visible inner elements. Handled True stops the grid's default header drawing for this
    ''' column.
    ''' </summary>
    Private Sub GridPrevisionView_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles GridPrevisionView.CustomDrawColumnHeader
        If e.Column Is Nothing Then
            Return
        End If

        Select Case e.Column.FieldName
            Case "strNumero"

            Case Else
                Exit Sub
        End Select

        e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Dim r As Rectangle = e.Bounds
        ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid)
        Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
        ' Shrinking the fill by one pixel on each side keeps the border just drawn visible around
        ' it.
        r.Inflate(-1, -1)
        e.Graphics.FillRectangle(b, r)
        e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

        For Each el As DrawElementInfo In e.Info.InnerElements
            If el.Visible Then
                ObjectPainter.DrawObject(e.Cache, el.ElementPainter, el.ElementInfo)
            End If
        Next
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Changes only sTablaFac. The grid and chart keep showing the previous document type until
    ''' cmdCargar is clicked, and Filtrar then builds its conditions against the new table.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        Select Case RadioGroup1.SelectedIndex
            Case 0
                sTablaFac = "PreClientes"
            Case 1
                sTablaFac = "PedClientes"
            Case 2
                sTablaFac = "AlbClientes"
            Case 3
                sTablaFac = "FacClientes"
        End Select
    End Sub

    ''' <summary>
    ''' Exports the chart to Grafico.pdf in the user's configured PDF folder and opens it, reusing
    ''' the same path on every export.
    ''' </summary>
    Private Sub cmdExportarGrafico_Click(sender As Object, e As EventArgs) Handles cmdExportarGrafico.Click
        Me.ChartControl1.ExportToPdf(objConfiguracion.struConfiUsuarios.RutaPDF & "\Grafico.pdf")
        objSuite.ArchivoVisorPDFGPS(objConfiguracion.struConfiUsuarios.RutaPDF & "\Grafico.pdf")
    End Sub

    ''' <summary>
    ''' Same as the PDF export, but writes Grafico.xlsx to the same folder and opens it as a
    ''' spreadsheet.
    ''' </summary>
    Private Sub cmdExportarGraficoxls_Click(sender As Object, e As EventArgs) Handles cmdExportarGraficoxls.Click
        Me.ChartControl1.ExportToXlsx(objConfiguracion.struConfiUsuarios.RutaPDF & "\Grafico.xlsx")
        objSuite.ArchivoHojaCalculoGPS(objConfiguracion.struConfiUsuarios.RutaPDF & "\Grafico.xlsx")
    End Sub

    ''' <summary>
    ''' Has no body: a new chart type takes effect only on the next load, when crearDataSource reads
    ''' rgGrafico.SelectedIndex.
    ''' </summary>
    Private Sub rgGrafico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgGrafico.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Draws one bar per month for every year from the first to the last event year in the filter,
    ''' adding a point even for months with no row. The running total goes into the chart title and
    ''' the window label. For example, events spanning two calendar years give two month-sum queries
    ''' and 24 bars. The chart must already have Titles(0) and Titles(1).
    ''' </summary>
    Private Sub CargarGraficoMensual()
        Dim series As New Series("Ventas", ViewType.Bar)
        ChartControl1.Series.Add(series)

        Dim sSql As String
        Dim dtTabla As DataTable
        Dim drTabla As DataRow
        Dim nImporteT As Decimal
        Dim aImportes() As String

        ' MIN and MAX without GROUP BY always return one row, even with no matches, so the DBNull
        ' test below is what detects an empty result. The start and end years both come from the
        ' event date.
        sSql = "SELECT MIN(CRM_Eventos.fFechaEvento) AS AñoMin, MAX(CRM_Eventos.fFechaEvento) AS AñoMax " &
        "FROM " & sTablaFac & " INNER JOIN CRM_Eventos ON " & sTablaFac & ".numIdEvento = CRM_Eventos.numID " & sFiltroEtapas

        Dim lAñoInicio, lAñoFinal As Long

        dtTabla = objFunciones.LlenarDataTable(sSql)
        If dtTabla.Rows.Count > 0 Then
            drTabla = dtTabla.Rows(0)
            If IsDBNull(drTabla("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            End If
            lAñoInicio = objFunciones.QuitarNuloN(Year(drTabla("AñoMin")))
            lAñoFinal = objFunciones.QuitarNuloN(Year(drTabla("AñoMax")))
        End If

        ' Runs one grouped query per year. i is the year number, used both in the SQL condition
        ' and in the bar labels.
        For i = lAñoInicio To lAñoFinal

            sSql = "SELECT DATEPART(mm, CRM_Eventos.fFechaEvento) AS Mes, SUM(" & sTablaFac & ".numTotalImporte) AS Suma " &
            "FROM " & sTablaFac & " INNER JOIN CRM_Eventos ON " & sTablaFac & ".numIdEvento = CRM_Eventos.numID " & sFiltroEtapas & " AND DATEPART(yyyy, CRM_Eventos.fFechaEvento) = " & i & " GROUP BY DATEPART(mm, CRM_Eventos.fFechaEvento) ORDER BY mes"


            dtTabla = objFunciones.LlenarDataTable(sSql)
            ' ReDim(12) gives slots 0 to 12, so months 1 to 12 index the array directly; slot 0 is
            ' unused, and the array is reset for each year.
            ReDim aImportes(12)
            For Each drTabla In dtTabla.Rows
                ' Mes is 1 to 12 from DATEPART, so each month's sum lands in its own slot; months
                ' with no row keep an unset slot.
                aImportes(drTabla("Mes")) = drTabla("Suma")
            Next

            For ii As Integer = 1 To 12
                aImportes(ii) = objFunciones.RedondearDec(aImportes(ii), 2)
                ' Each label puts a Spanish month abbreviation before the year, so month 3 of year
                ' i gives "(Mar) " followed by i.
                Select Case ii
                    Case 1
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ene) " & i, aImportes(ii)))
                    Case 2
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Feb) " & i, aImportes(ii)))
                    Case 3
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Mar) " & i, aImportes(ii)))
                    Case 4
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Abr) " & i, aImportes(ii)))
                    Case 5
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(May) " & i, aImportes(ii)))
                    Case 6
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jun) " & i, aImportes(ii)))
                    Case 7
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jul) " & i, aImportes(ii)))
                    Case 8
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ago) " & i, aImportes(ii)))
                    Case 9
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Sep) " & i, aImportes(ii)))
                    Case 10
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Oct) " & i, aImportes(ii)))
                    Case 11
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Nov) " & i, aImportes(ii)))
                    Case 12
                        ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Dic) " & i, aImportes(ii)))
                End Select
                ' The total is rounded to two decimals after each month is added.
                nImporteT = objFunciones.RedondearDec(nImporteT + aImportes(ii), 2)

            Next

        Next


        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True

        ' Titles(1) shows the left-aligned stage list from Filtrar, and Titles(0) shows the total.
        ChartControl1.Titles(1).Text = sInfoEtapas
        ChartControl1.Titles(1).Alignment = StringAlignment.Near
        'Pintamos el importe total
        ChartControl1.Series(0).LegendText = ""
        ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImporteT, 2) & " €"
        lblNombreVentana.Text = "    DATOS ECONÓMICOS                     IMPORTE TOTAL: " & FormatNumber(nImporteT, 2) & " €"
        ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

        '      aplicamos la animación de la gráfica
        ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Draws one bar per year present in the filtered data, labelled "Año " and the year, each
    ''' holding that year's sum of numTotalImporte. The title total adds all the bars. Unlike the
    ''' monthly chart, years with no rows get no bar, and an empty result simply gives a total of 0.
    ''' </summary>
    Private Sub CargarGraficoAnual()

        Dim series As New Series("Ventas", ViewType.Bar)
        ChartControl1.Series.Add(series)
        Dim nImporteT As Decimal
        Dim sSql As String
        Dim dtTabla As DataTable
        Dim drTabla As DataRow

        sSql = "SELECT DATEPART(yyyy, CRM_Eventos.fFechaEvento) AS Año, SUM(" & sTablaFac & ".numTotalImporte) AS Suma " &
            "FROM " & sTablaFac & " INNER JOIN CRM_Eventos ON " & sTablaFac & ".numIdEvento = CRM_Eventos.numID " & sFiltroEtapas & " GROUP BY DATEPART(yyyy, CRM_Eventos.fFechaEvento) ORDER BY Año"


        dtTabla = objFunciones.LlenarDataTable(sSql)

        For Each drTabla In dtTabla.Rows
            ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Año " & drTabla("Año"), drTabla("Suma")))
            nImporteT = nImporteT + drTabla("Suma")
        Next

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(1).Text = sInfoEtapas
        ChartControl1.Titles(1).Alignment = StringAlignment.Near
        'Pintamos el importe total
        ChartControl1.Series(0).LegendText = ""
        ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImporteT, 2) & " €"
        lblNombreVentana.Text = "    DATOS ECONÓMICOS                     IMPORTE TOTAL: " & FormatNumber(nImporteT, 2) & " €"
        ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

        'aplicamos la animación de la gráfica
        ChartControl1.Animate()


    End Sub
    ''' <summary>
    ''' Draws one bar per distinct stored fFechaEvento value in the filtered data, in date order and
    ''' labelled dd/MM/yyyy. The title and window label show the sum of all the bars.
    ''' </summary>
    Private Sub CargarGraficoDiario()
        Dim series As New Series("Ventas", ViewType.Bar)
        ChartControl1.Series.Add(series)
        Dim nImporteT As Decimal
        Dim sSql As String
        Dim dtTabla As DataTable
        Dim drTabla As DataRow

        sSql = "SELECT SUM(" & sTablaFac & ".numTotalImporte) AS Suma, CRM_Eventos.fFechaEvento " &
          "FROM " & sTablaFac & " INNER JOIN CRM_Eventos ON " & sTablaFac & ".numIdEvento = CRM_Eventos.numID " & sFiltroEtapas & " GROUP BY CRM_Eventos.fFechaEvento ORDER BY CRM_Eventos.fFechaEvento"

        dtTabla = objFunciones.LlenarDataTable(sSql)

        For Each drTabla In dtTabla.Rows
            ChartControl1.Series.Item(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(Format(drTabla("fFechaEvento"), "dd/MM/yyyy"), drTabla("Suma")))
            nImporteT = nImporteT + drTabla("Suma")
        Next

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True

        ChartControl1.Titles(1).Text = sInfoEtapas
        ChartControl1.Titles(1).Alignment = StringAlignment.Near
        'Pintamos el importe total
        ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImporteT, 2) & " €"
        lblNombreVentana.Text = "    DATOS ECONÓMICOS                     IMPORTE TOTAL: " & FormatNumber(nImporteT, 2) & " €"
        ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

        'aplicamos la animación de la gráfica
        ChartControl1.Animate()

    End Sub

    ''' <summary>
    ''' Re-enables the filter panel and shows the load button again.
    ''' </summary>
    Private Sub cmdNuevaconulta_Click(sender As Object, e As EventArgs)
        PanelControl.Enabled = True
        cmdCargar.Visible = True
    End Sub

    ''' <summary>
    ''' Rebuilds the expense summary in three steps: it deletes this user's ResumenGastosEventoTemp
    ''' rows, calls Cargar with the number of each ticked row, then calls CargarRejilla and shows
    ''' grdAuxiliar. The delete runs before any Cargar call, so each refresh starts with no stored
    ''' rows for this user.
    ''' </summary>
    Private Sub CtlResumenGastosCRM1_ClickActualizar() Handles CtlResumenGastosCRM1.ClickActualizar
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridPrevisionView
        Dim SQL As String = "DELETE FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(SQL)
        Application.DoEvents()

        For i = 0 To view.RowCount
            If view.GetRowCellValue(i, "bolSelected") = True Then
                CtlResumenGastosCRM1.Cargar(view.GetRowCellValue(i, "strNumero"))
            End If
        Next

        CtlResumenGastosCRM1.CargarRejilla()
        CtlResumenGastosCRM1.grdAuxiliar.Visible = True
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Any cell change, including the bolSelected writes made by DoCheckEtapa, re-sums numBaseImpo
    ''' over the ticked rows into txtImporteSelec; ticked rows of 100 and 250.5 give 350.5. It also
    ''' hides grdAuxiliar, so a summary built for an earlier selection is not left on screen until
    ''' ClickActualizar runs again.
    ''' </summary>
    Private Sub GridPrevisionView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridPrevisionView.CellValueChanged
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridPrevisionView
        ' Resetting to 0 makes the total a fresh recount on each change rather than a running
        ' accumulation.
        txtImporteSelec.EditValue = 0
        CtlResumenGastosCRM1.grdAuxiliar.Visible = False

        For i = 0 To view.RowCount
            If view.GetRowCellValue(i, "bolSelected") = True Then

                txtImporteSelec.EditValue = txtImporteSelec.EditValue + view.GetRowCellValue(i, "numBaseImpo")

            End If
        Next


    End Sub
End Class
