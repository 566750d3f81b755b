' Shows punch-clock records for a chosen date range in a DevExpress banded grid grouped by
' operator, with an optional map panel beside it. Before each load, CalcularHoras reads the
' ControlHorario rows in the range, works out the morning, lunch, afternoon and night spans and
' the day total, and writes them back. Cargar must run after it so the grid shows the fresh
' figures; the load handler, the Accept button and the punch dialog all call the two in that
' order. The three check boxes toggle the fingerprint columns, the photos and the map panel, and
' clicking a time cell while the map shows centres the map on that punch's stored coordinates.
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

Public Class frmControlHorario
    ''' <summary>
    ''' False until the first Cargar has built the grid, then True for every later load; it is
    ''' passed to CrearColumnasGrid so that call can tell the first build from a rebuild.
    ''' </summary>
    Dim bPrimeraVez As Boolean


    Private Sub frmControlHorario_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Both ends of the range start at today, so the first view holds only today's records.
        objFunciones.InicializaForm(Me, "")
        '-------------------------------------------------
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name, ctlBuscar, True)
        '-------------------------------------------------
        dtDeFecha.EditValue = Now
        dtAFecha.EditValue = Now
        ' Hours are recalculated and stored before Cargar reads them; swapping these two calls
        ' would show the totals as they were before this load.
        CalcularHoras()
        Cargar(" WHERE ControlHorario.fDia>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND ControlHorario.fDia<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' ")
        ' Setting this after Cargar fires chkFoto_CheckedChanged when the box was ticked in the
        ' designer, which hides the photo column again.
        chkFoto.Checked = False
        CtlMapaNEW1.AccordionControl1.Visible = False
    End Sub

    ''' <summary>
    ''' sFiltro is appended straight after the join, so a caller must pass it with its own leading
    ''' space and WHERE keyword, as the load handler and btnAceptar_Click do; with an empty filter
    ''' every record is read.
    ''' </summary>
    Private Sub Cargar(Optional sFiltro As String = "")
        Dim sConsulta As String
        ' The design table below lists one row per grid column, and the second entry of each row
        ' names a field selected by the query.
        Dim objDisenoGrid As New Funciones.DiseñoGrid
        '---------------------------------------------------- 
        Dim dSPrueba As New DataSet
        '----------------------------------------------------
        sConsulta = "SELECT Operarios.imgFoto, ControlHorario.numID, ControlHorario.numCdOperario, ControlHorario.strNombre, ControlHorario.fDia, ControlHorario.sHoraEntradaMa, " &
                    " ControlHorario.sLatitudHoraEntradaMa, ControlHorario.sLongitudHoraEntradaMa," &
                    " ControlHorario.sHoraSalidaMa," &
                    " ControlHorario.sLatitudHoraSalidaMa, ControlHorario.sLongitudHoraSalidaMa," &
                    " ControlHorario.sHoraEntradaAl," &
                    " ControlHorario.sLatitudHoraEntradaAl, ControlHorario.sLongitudHoraEntradaAl," &
                    " ControlHorario.sHoraSalidaAl," &
                    " ControlHorario.sLatitudHoraSalidaAl, ControlHorario.sLongitudHoraSalidaAl," &
                    " ControlHorario.fHorasAlmuerzo," &
                    " ControlHorario.sHoraEntradaTa," &
                    " ControlHorario.sLatitudHoraEntradaTa, ControlHorario.sLongitudHoraEntradaTa," &
                    " ControlHorario.sHoraSalidaTa," &
                    " ControlHorario.sLatitudHoraSalidaTa, ControlHorario.sLongitudHoraSalidaTa," &
                    " ControlHorario.sHoraEntradaNo," &
                    " ControlHorario.sLatitudHoraEntradaNo, ControlHorario.sLongitudHoraEntradaNo," &
                    " ControlHorario.sHoraSalidaNo," &
                    "  ControlHorario.sLatitudHoraSalidaNo, ControlHorario.sLongitudHoraSalidaNo," &
                    " ControlHorario.fHorasMañana," &
                    " ControlHorario.fHorasTarde," &
                    " ControlHorario.fHorasNoche," &
                    " ControlHorario.nHorasTotalDia," &
                    " ControlHorario.sHuellaEntradaMa," &
                    " ControlHorario.sHuellaSalidaMa," &
                    " ControlHorario.sHuellaEntradaAl," &
                    " ControlHorario.sHuellaSalidaAl," &
                    " ControlHorario.sHuellaEntradaTa," &
                    " ControlHorario.sHuellaSalidaTa," &
                    " ControlHorario.sHuellaEntradaNo," &
                    " ControlHorario.sHuellaSalidaNo " &
                    " FROM ControlHorario" &
                    " INNER JOIN Operarios ON ControlHorario.numCdOperario = Operarios.numCodigo" & sFiltro
        '----------------------------------------------------------- 
        objDisenoGrid.sDatosGridView = New String(,) {
                             {"Imagen", "imgFoto", "100", "Imagen"},
                             {"numID", "numID", "70", "Entero"},
                             {"numCdOperario", "numCdOperario", "150", "Entero"},
                             {"Operario", "strNombre", "100", "Texto"},
                             {"Día", "fDia", "75", "Fecha"},
                             {"H. Entrada Mañana", "sHoraEntradaMa", "130", "Hora"},
                             {"Huella EM", "sHuellaEntradaMa", "100", "Texto"},
                             {"Latitud Entrada Mañana", "sLatitudHoraEntradaMa", "70", "Texto"},
                             {"Longitud Entrada Mañana", "sLongitudHoraEntradaMa", "70", "Texto"},
                             {"H. Salida Mañana", "sHoraSalidaMa", "130", "Hora"},
                             {"Huella SM", "sHuellaSalidaMa", "100", "Texto"},
                             {"Latitud Salida Mañana", "sLatitudHoraSalidaMa", "70", "Texto"},
                             {"Longitud Salida Mañana", "sLongitudHoraSalidaMa", "70", "Texto"},
                             {"MAÑANA   Horas : Minutos", "fHorasMañana", "120", "Hora"},
                             {"H. Inicio Almuerzo", "sHoraEntradaAl", "130", "Hora"},
                             {"Huella IA", "sHuellaEntradaAl", "100", "Texto"},
                             {"Latitud Inicio Almuerzo", "sLatitudHoraEntradaAl", "70", "Texto"},
                             {"Longitud Inicio Almuerzo", "sLongitudHoraEntradaAl", "70", "Texto"},
                             {"H. Fin Almuerzo", "sHoraSalidaAl", "130", "Hora"},
                             {"Huella FA", "sHuellaSalidaAl", "100", "Texto"},
                             {"Latitud Fin Almuerzo", "sLatitudHoraSalidaAl", "70", "Texto"},
                             {"Longitud Fin Almuerzo", "sLongitudHoraSalidaAl", "70", "Texto"},
                             {"ALMUERZO   Horas : Minutos", "fHorasAlmuerzo", "120", "Hora"},
                             {"H. Entrada Tarde", "sHoraEntradaTa", "130", "Hora"},
                             {"Huella ET", "sHuellaEntradaTa", "100", "Texto"},
                             {"Latitud Entrada Tarde", "sLatitudHoraEntradaTa", "70", "Texto"},
                             {"Longitud Entrada Tarde", "sLongitudHoraEntradaTa", "70", "Texto"},
                             {"H. Salida Tarde", "sHoraSalidaTa", "130", "Hora"},
                             {"Huella ST", "sHuellaSalidaTa", "100", "Texto"},
                             {"Latitud Salida Tarde", "sLatitudHoraSalidaTa", "70", "Texto"},
                             {"Longitud Salida Tarde", "sLongitudHoraSalidaTa", "70", "Texto"},
                             {"TARDE       Horas : Minutos", "fHorasTarde", "120", "Hora"},
                             {"H. Entrada Noche", "sHoraEntradaNo", "130", "Hora"},
                             {"Huella EN", "sHuellaEntradaNo", "100", "Texto"},
                             {"Latitud Entrada Noche", "sLatitudHoraEntradaNo", "70", "Texto"},
                             {"Longitud Entrada Noche", "sLongitudHoraEntradaNo", "70", "Texto"},
                             {"H. Salida Noche", "sHoraSalidaNo", "130", "Hora"},
                             {"Huella SN", "sHuellaSalidaNo", "100", "Texto"},
                             {"Latitud Salida Noche", "sLatitudHoraSalidaNo", "70", "Texto"},
                             {"Longitud Salida Noche", "sLongitudHoraSalidaNo", "70", "Texto"},
                             {"NOCHE     Horas : Minutos", "fHorasNoche", "120", "Hora"},
                             {"TOTAL DIA Horas : Minutos", "nHorasTotalDia", "120", "Cantidad"}
                             }
        ' bPrimeraVez is False only on the very first call; it becomes True right after, so later
        ' reloads pass True.
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", objDisenoGrid.sDatosGridView, "", "ControlHorario", sConsulta, bPrimeraVez, False, False, False, False, Nothing)
        bPrimeraVez = True
        ' The key, operator code and name columns are hidden; the name still drives the grouping
        ' set up below. All coordinate and fingerprint columns start hidden too.
        GridDetallesView.Columns("numID").Visible = False
        GridDetallesView.Columns("numCdOperario").Visible = False
        GridDetallesView.Columns("strNombre").Visible = False
        GridDetallesView.Columns("sLatitudHoraEntradaMa").Visible = False
        GridDetallesView.Columns("sLongitudHoraEntradaMa").Visible = False
        GridDetallesView.Columns("sLatitudHoraSalidaMa").Visible = False
        GridDetallesView.Columns("sLongitudHoraSalidaMa").Visible = False
        GridDetallesView.Columns("sLatitudHoraEntradaAl").Visible = False
        GridDetallesView.Columns("sLongitudHoraEntradaAl").Visible = False
        GridDetallesView.Columns("sLatitudHoraSalidaAl").Visible = False
        GridDetallesView.Columns("sLongitudHoraSalidaAl").Visible = False
        GridDetallesView.Columns("sLatitudHoraEntradaTa").Visible = False
        GridDetallesView.Columns("sLongitudHoraEntradaTa").Visible = False
        GridDetallesView.Columns("sLatitudHoraSalidaTa").Visible = False
        GridDetallesView.Columns("sLongitudHoraSalidaTa").Visible = False
        GridDetallesView.Columns("sLatitudHoraEntradaNo").Visible = False
        GridDetallesView.Columns("sLongitudHoraEntradaNo").Visible = False
        GridDetallesView.Columns("sLatitudHoraSalidaNo").Visible = False
        GridDetallesView.Columns("sLongitudHoraSalidaNo").Visible = False
        GridDetallesView.Columns("sHuellaSalidaMa").Visible = False
        GridDetallesView.Columns("sHuellaEntradaMa").Visible = False
        GridDetallesView.Columns("sHuellaSalidaAl").Visible = False
        GridDetallesView.Columns("sHuellaEntradaAl").Visible = False
        GridDetallesView.Columns("sHuellaSalidaTa").Visible = False
        GridDetallesView.Columns("sHuellaEntradaTa").Visible = False
        GridDetallesView.Columns("sHuellaSalidaNo").Visible = False
        GridDetallesView.Columns("sHuellaEntradaNo").Visible = False
        ' The fingerprint columns were all hidden just above, so the check box handler is run by
        ' hand to show them again when chkHuella is ticked.
        chkHuella_CheckedChanged(chkHuella, EventArgs.Empty)
        ' The photo column follows chkFoto on each reload, because the grid is rebuilt.
        GridDetallesView.Columns("imgFoto").Visible = chkFoto.Checked
        GridDetallesView.OptionsView.ShowFooter = True
        ' Clearing first keeps repeated loads from stacking a second and third footer summary on
        ' the total column.
        GridDetallesView.Columns("nHorasTotalDia").Summary.Clear()
        ' Rows are grouped by the hidden operator name, so each operator gets a group row with its
        ' own sum of day totals.
        objFunciones.CrearGrupoGRID(GridDetalles, GridDetallesView, "strNombre", True, 1)
        '----------------------------------------------------------- 
        ' Both totals are Custom, added up in hours and minutes by GridDetallesView_CustomSummaryCalculate.
        objFunciones.CrearSumatorioGrupoGRID(GridDetalles, GridDetallesView, "nHorasTotalDia", "{0:n2}", SummaryItemType.Custom)
        GridDetallesView.Columns("nHorasTotalDia").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
          New DevExpress.XtraGrid.GridColumnSummaryItem(SummaryItemType.Custom, "nHorasTotalDia", "{0:n2}")})
        ' Groups are expanded so every day row is visible straight after a load.
        GridDetallesView.ExpandAllGroups()
        '----------------------------------------------------------- 
    End Sub

    ''' <summary>
    ''' Each day total is hours plus minutes/100, so the minutes are added apart and every 60 of
    ''' them carried into the hours: two days of 8.45 give 17.30, not 16.90.
    ''' </summary>
    Private Sub GridDetallesView_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridDetallesView.CustomSummaryCalculate
        Dim dH As Single
        ' Start fires once for each summary, the footer and every group, so each sum begins again
        ' from 0 minutes.
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then e.TotalValue = 0
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
            ' A null total counts as 0 through QuitarNuloN, so days with no complete pair add
            ' nothing.
            dH = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(e.RowHandle, "nHorasTotalDia"))
            ' The value is turned into whole minutes: 7.30 gives 7*60 + 30 = 450 and 2.50 gives
            ' 120 + 50 = 170, so the running total becomes 620.
            e.TotalValue += Fix(dH) * 60 + Math.Round((dH - Fix(dH)) * 100)
        End If
        ' The minutes go back to the hours.minutes form: 620 \ 60 = 10 and 620 Mod 60 = 20, giving
        ' 10.20.
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then e.TotalValue = e.TotalValue \ 60 + (e.TotalValue Mod 60) / 100
    End Sub

    Private Sub chkHuella_CheckedChanged(sender As Object, e As EventArgs) Handles chkHuella.CheckedChanged
        ' Only the fingerprint columns change. Cargar applies the toggle again on each reload.
        If chkHuella.Checked = False Then
            GridDetallesView.Columns("sHuellaSalidaMa").Visible = False
            GridDetallesView.Columns("sHuellaEntradaMa").Visible = False
            GridDetallesView.Columns("sHuellaSalidaAl").Visible = False
            GridDetallesView.Columns("sHuellaEntradaAl").Visible = False
            GridDetallesView.Columns("sHuellaSalidaTa").Visible = False
            GridDetallesView.Columns("sHuellaEntradaTa").Visible = False
            GridDetallesView.Columns("sHuellaSalidaNo").Visible = False
            GridDetallesView.Columns("sHuellaEntradaNo").Visible = False
        Else
            GridDetallesView.Columns("sHuellaSalidaMa").Visible = True
            GridDetallesView.Columns("sHuellaEntradaMa").Visible = True
            GridDetallesView.Columns("sHuellaSalidaAl").Visible = True
            GridDetallesView.Columns("sHuellaEntradaAl").Visible = True
            GridDetallesView.Columns("sHuellaSalidaTa").Visible = True
            GridDetallesView.Columns("sHuellaEntradaTa").Visible = True
            GridDetallesView.Columns("sHuellaSalidaNo").Visible = True
            GridDetallesView.Columns("sHuellaEntradaNo").Visible = True
        End If
    End Sub

    Private Sub chkFoto_CheckedChanged(sender As Object, e As EventArgs) Handles chkFoto.CheckedChanged
        ' Only the photo column changes; the rest of the grid is left as it is.
        GridDetallesView.Columns("imgFoto").Visible = chkFoto.Checked
    End Sub

    Private Sub chkMapa_CheckedChanged(sender As Object, e As EventArgs) Handles chkMapa.CheckedChanged
        ' Both shows the map panel beside the grid, while Panel1 alone hides it;
        ' GridDetallesView_RowCellClick only moves the map while both panels are shown.
        If chkMapa.Checked = True Then
            SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        Else
            SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        End If
    End Sub
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' A missing start date stops the reload and opens the picker so the user can fill it in.
        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca Fecha de Inicio", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If
        '------------------------------------------------------------------------------- 
        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If
        '------------------------------------------------------------------------------- 
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            ' Each date is formatted to day/month/year and read back, so the time of day is
            ' dropped and two values on the same day never count as reversed.
            If CDate(Format(dtDeFecha.EditValue, "dd/MM/yyyy")) > CDate(Format(dtAFecha.EditValue, "dd/MM/yyyy")) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
                ' The end date is set equal to the start date and the method exits without
                ' reloading, so the user must press Accept again to load that single day.
                dtAFecha.EditValue = dtDeFecha.EditValue
                Exit Sub
            End If
        End If
        ' Same order as on load: the stored hours are recalculated for the range, then the grid
        ' reads them.
        CalcularHoras()
        Cargar(" WHERE ControlHorario.fDia>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND ControlHorario.fDia<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' ")
    End Sub

    Private Sub GridDetallesView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridDetallesView.CustomDrawCell
        '-------------------------------------------
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "sHoraEntradaMa" Then
            ' Only a cell holding a punch time gets the icon, which marks the cells that
            ' GridDetallesView_RowCellClick can show on the map.
            If e.CellValue.ToString() <> "" Then
                ' The cell is drawn normally first so the icon lands on top of the text, one pixel
                ' in from the cell's top-left corner.
                e.DefaultDraw()
                ' Draw additional images.
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        '-------------------------------------------
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "sHoraSalidaMa" Then
            If e.CellValue.ToString() <> "" Then
                e.DefaultDraw()
                ' Draw additional images.
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        '-------------------------------------------
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "sHoraEntradaAl" Then
            If e.CellValue.ToString() <> "" Then
                e.DefaultDraw()
                ' Draw additional images.
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        '-------------------------------------------
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "sHoraSalidaAl" Then
            If e.CellValue.ToString() <> "" Then
                e.DefaultDraw()
                ' Draw additional images.
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        '-------------------------------------------
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "sHoraEntradaTa" Then
            If e.CellValue.ToString() <> "" Then
                e.DefaultDraw()
                ' Draw additional images.
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        '-------------------------------------------
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "sHoraSalidaTa" Then
            If e.CellValue.ToString() <> "" Then
                e.DefaultDraw()
                ' Draw additional images.
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        '-------------------------------------------
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "sHoraEntradaNo" Then
            If e.CellValue.ToString() <> "" Then
                e.DefaultDraw()
                ' Draw additional images.
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        '-------------------------------------------
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "sHoraSalidaNo" Then
            If e.CellValue.ToString() <> "" Then
                e.DefaultDraw()
                ' Draw additional images.
                e.Cache.DrawImage(My.Resources.GeoPoint_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        '-------------------------------------------
    End Sub
    ''' <summary>
    ''' Each time column is paired with the latitude and longitude columns of the same punch, and
    ''' those values are read from the focused row.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridDetallesView.RowCellClick
        Dim sLatitud As String
        Dim sLongitud As String
        '-------------------------------------------
        If SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both Then
            ' For a click on any other column neither string is assigned and both stay Nothing; in
            ' Visual Basic Nothing compares equal to "", so the test below fails and the map does
            ' not move.
            Select Case e.Column.FieldName
                '----
                Case "sHoraEntradaMa"
                    sLatitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraEntradaMa"))
                    sLongitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraEntradaMa"))
                    '----
                Case "sHoraSalidaMa"
                    sLatitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraSalidaMa"))
                    sLongitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraSalidaMa"))
                    '----
                Case "sHoraEntradaAl"
                    sLatitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraEntradaAl"))
                    sLongitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraEntradaAl"))
                    '----
                Case "sHoraSalidaAl"
                    sLatitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraSalidaAl"))
                    sLongitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraSalidaAl"))
                    '----
                Case "sHoraEntradaTa"
                    sLatitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraEntradaTa"))
                    sLongitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraEntradaTa"))
                    '----
                Case "sHoraSalidaTa"
                    sLatitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraSalidaTa"))
                    sLongitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraSalidaTa"))
                    '----
                Case "sHoraEntradaNo"
                    sLatitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraEntradaNo"))
                    sLongitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraEntradaNo"))
                    '----
                Case "sHoraSalidaNo"
                    sLatitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLatitudHoraSalidaNo"))
                    sLongitud = objFunciones.QuitarNulo(GridDetallesView.GetFocusedRowCellValue("sLongitudHoraSalidaNo"))
                    '----
            End Select
            '----
            If sLatitud <> "" And sLongitud <> "" Then
                ' The same "latitude,longitude" text is passed as both arguments, so the route
                ' starts and ends at the punch's location.
                CtlMapaNEW1.CalcularDestino(sLatitud & "," & sLongitud, sLatitud & "," & sLongitud)
                ' Pending window messages are processed so the map can take in the new point
                ' before the zoom level is set.
                Application.DoEvents()
                CtlMapaNEW1.MapControl.ZoomLevel = 10
            End If
            '------------------------------------------- 
        End If
        '--------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' For each record in the chosen range, the span of every period whose entry and exit are both
    ''' dates is worked out and stored as text, and the day total is stored as hours plus minutes
    ''' over 100.
    ''' </summary>
    Private Sub CalcularHoras()
        Dim sConsulta As String = "SELECT numID, numCdOperario, strNombre, fDia, sHoraEntradaMa, sHoraSalidaMa, sHoraEntradaAl, sHoraSalidaAl, sHoraEntradaTa, " &
                            " sHoraSalidaTa, sHoraEntradaNo, sHoraSalidaNo" &
                            " FROM ControlHorario" &
                            " WHERE fDia>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fDia<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'" &
                            " ORDER BY numCdOperario"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sConsulta)
        Dim dr As DataRow
        Dim tHa As TimeSpan
        Dim tHb As TimeSpan
        Dim tHMa As TimeSpan
        Dim tHAl As TimeSpan
        Dim tHTa As TimeSpan
        Dim tHNo As TimeSpan
        Dim tH As TimeSpan
        Dim iH As Integer
        Dim iM As Single
        Dim dH As Single
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                ' A period missing its entry or its exit is skipped, so its span keeps the zero
                ' left by the reset at the end of the previous row.
                If IsDate(dr("sHoraEntradaMa")) And IsDate(dr("sHoraSalidaMa")) Then
                    ' Each TimeSpan is built from the value formatted to hours and to minutes,
                    ' with seconds set to 0.
                    tHa = New TimeSpan(Format(dr("sHoraEntradaMa"), "HH"), Format(dr("sHoraEntradaMa"), "mm"), 0)
                    tHb = New TimeSpan(Format(dr("sHoraSalidaMa"), "HH"), Format(dr("sHoraSalidaMa"), "mm"), 0)
                    tHMa = tHb - tHa
                    ' TimeSpan.ToString gives hh:mm:ss text, so 09:00 to 14:00 stores 05:00:00.
                    sConsulta = "UPDATE ControlHorario SET fHorasMañana='" & tHMa.ToString() & "' WHERE numID=" & dr("numID")
                    objFunciones.ExecuteSql(sConsulta)
                End If
                If IsDate(dr("sHoraEntradaAl")) And IsDate(dr("sHoraSalidaAl")) Then
                    tHa = New TimeSpan(Format(dr("sHoraEntradaAl"), "HH"), Format(dr("sHoraEntradaAl"), "mm"), 0)
                    tHb = New TimeSpan(Format(dr("sHoraSalidaAl"), "HH"), Format(dr("sHoraSalidaAl"), "mm"), 0)
                    ' The lunch span is computed the same way; it is later subtracted from the day
                    ' total rather than added to it.
                    tHAl = tHb - tHa
                    sConsulta = "UPDATE ControlHorario SET fHorasAlmuerzo='" & tHAl.ToString() & "' WHERE numID=" & dr("numID")
                    objFunciones.ExecuteSql(sConsulta)
                End If
                If IsDate(dr("sHoraEntradaTa")) And IsDate(dr("sHoraSalidaTa")) Then
                    tHa = New TimeSpan(Format(dr("sHoraEntradaTa"), "HH"), Format(dr("sHoraEntradaTa"), "mm"), 0)
                    tHb = New TimeSpan(Format(dr("sHoraSalidaTa"), "HH"), Format(dr("sHoraSalidaTa"), "mm"), 0)
                    tHTa = tHb - tHa
                    sConsulta = "UPDATE ControlHorario SET fHorasTarde='" & tHTa.ToString() & "' WHERE numID=" & dr("numID")
                    objFunciones.ExecuteSql(sConsulta)
                End If
                If IsDate(dr("sHoraEntradaNo")) And IsDate(dr("sHoraSalidaNo")) Then
                    tHa = New TimeSpan(Format(dr("sHoraEntradaNo"), "HH"), Format(dr("sHoraEntradaNo"), "mm"), 0)
                    tHb = New TimeSpan(Format(dr("sHoraSalidaNo"), "HH"), Format(dr("sHoraSalidaNo"), "mm"), 0)
                    tHNo = tHb - tHa
                    ' A night shift that runs past midnight comes out negative and gets a day
                    ' added: 22:00 to 06:00 gives -16 hours, plus 24 hours, so 8 hours.
                    If tHNo < TimeSpan.Zero Then tHNo = tHNo.Add(TimeSpan.FromDays(1))
                    sConsulta = "UPDATE ControlHorario SET fHorasNoche='" & tHNo.ToString() & "' WHERE numID=" & dr("numID")
                    objFunciones.ExecuteSql(sConsulta)
                End If
                ' The day total is morning minus lunch plus afternoon plus night. For example 5:00
                ' - 1:00 + 3:30 + 0 gives 7:30.
                tH = tHMa - tHAl + tHTa + tHNo
                ' The hours and minutes parts of the span are kept apart; 7:30 gives iH = 7 and iM
                ' = 30.
                iH = tH.Hours
                iM = tH.Minutes
                If iM >= 60 Then
                    iM -= 60
                    iH += 1
                End If
                ' The minutes become hundredths, so 30 minutes turns into 0.30 and the stored
                ' total is 7.30, the same form the custom summary reads back.
                iM /= 100
                dH = iH + iM
                ' The total is passed through PuntosXComas before it is joined into the SQL, where
                ' it goes in as a bare number rather than as quoted text.
                sConsulta = "UPDATE ControlHorario SET nHorasTotalDia=" & objFunciones.PuntosXComas(dH, False) & " WHERE numID=" & dr("numID")
                objFunciones.ExecuteSql(sConsulta)
                ' Every span and counter goes back to zero so a period skipped on the next row
                ' cannot carry this row's value into its total.
                tHa = New TimeSpan
                tHb = New TimeSpan
                tHMa = New TimeSpan
                tHAl = New TimeSpan
                tHTa = New TimeSpan
                tHNo = New TimeSpan
                tH = New TimeSpan
                iH = 0
                iM = 0
                dH = 0
            Next
        End If
    End Sub
    ''' <summary>
    ''' Each period hours cell turns green with white text once a value is stored for it, and the
    ''' day total cell turns red with white text when it is not zero.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle
        '-------------------------------------------
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(e.RowHandle, "fHorasMañana")) <> "" Then
            If e.Column.FieldName = "fHorasMañana" Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If
        '-------------------------------------------
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(e.RowHandle, "fHorasAlmuerzo")) <> "" Then
            If e.Column.FieldName = "fHorasAlmuerzo" Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If
        '-------------------------------------------
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(e.RowHandle, "fHorasTarde")) <> "" Then
            If e.Column.FieldName = "fHorasTarde" Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If
        '-------------------------------------------
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(e.RowHandle, "fHorasNoche")) <> "" Then
            If e.Column.FieldName = "fHorasNoche" Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If
        '-------------------------------------------
        If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(e.RowHandle, "nHorasTotalDia")) <> 0 Then
            If e.Column.FieldName = "nHorasTotalDia" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        '-------------------------------------------
    End Sub

    Private Sub cmdFichar_Click(sender As Object, e As EventArgs) Handles cmdFichar.Click
        Dim frmFichar As New frmFicharNew
        ' The punch dialog is modal, so the reload below only runs after it is closed.
        frmFichar.ShowDialog()
        ' Clicking Accept in code runs the same date checks, recalculation and reload, so a punch
        ' just recorded shows up in the grid.
        btnAceptar.PerformClick()
    End Sub
End Class
