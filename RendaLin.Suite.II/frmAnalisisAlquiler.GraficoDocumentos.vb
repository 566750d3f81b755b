' Builds the item-analysis views on the rental analysis form. The chart comparison works in two
' steps: CargarGrafico runs one query that lists the year, warehouse and document-type groups for
' an item reference. It then runs a second query per group to get twelve monthly totals, and turns
' each group into one bar series. The two grid-view handlers empty the chart and call
' CargarGrafico with the strReferencia of the focused row. Presupuestos, Pedidos, Albaranes and
' Facturas each fill one customer-document grid from a caller-supplied query, using the same
' seven-column layout and an Importe sum. The remaining handlers draw an icon on non-zero
' comparison cells and switch between navigation pages.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing

Imports DevExpress.XtraBars.Navigation

Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Graficos"

    ''' <summary>
    ''' Clears the chart and adds one bar series per distinct year, warehouse and document type of Analisis_Alquiler for the item, newest
    ''' year first. Each series has twelve monthly points.
    ''' </summary>
    Private Sub CargarGrafico(ByVal sReferencia As String)
        Dim lSql As String
        Dim nIndice As Integer = 0
        Dim nMeses(12) As Single
        Dim series() As Series
        Dim dt As DataTable
        Dim dr As DataRow
        Dim drMeses As DataRow
        Dim nAño As Integer
        Dim nAlmacen As Integer
        Dim sTipoDoc As String

        ' Clearing first keeps the chart's series indexes aligned with nIndice, which starts at 0.
        ' Later lines address each new series as ChartComparativa.Series(nIndice).
        ChartComparativa.Series.Clear()
        ' Single quotes in the reference are doubled so the value stays inside the SQL string
        ' literal. The newest year comes first, so series are added from the latest year down.
        lSql = "SELECT DISTINCT numAño, numCdAlmacen, sTipoDoc FROM Analisis_Alquiler WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' ORDER BY  numAño DESC"
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' Only the first returned row is checked. If its document type is null or empty, the
            ' method leaves with the chart already cleared and no series drawn.
            If objFunciones.QuitarNulo(dr("sTipoDoc")) = "" Then
                Exit Sub
            End If
            For Each dr In dt.Rows
                nAño = dr("numAño")
                nAlmacen = dr("numCdAlmacen")
                sTipoDoc = objFunciones.QuitarNulo(dr("sTipoDoc"))
                ' Each group gets a fresh bar series named after its position ("0", "1", …) and is
                ' appended to the chart. It is then reached through the chart's collection rather
                ' than through the local array.
                ReDim series(nIndice)
                series(nIndice) = New Series(CStr(nIndice), ViewType.Bar)
                ChartComparativa.Series.Add(series(nIndice))
                ' Resets the monthly accumulators before each group. nMeses has slots 0 to 12, and
                ' only 1 to 12 are used, one per month.
                nMeses(1) = 0
                nMeses(1) = 0
                nMeses(2) = 0
                nMeses(3) = 0
                nMeses(4) = 0
                nMeses(5) = 0
                nMeses(6) = 0
                nMeses(7) = 0
                nMeses(8) = 0
                nMeses(9) = 0
                nMeses(10) = 0
                nMeses(11) = 0
                nMeses(12) = 0
                ' Each month column is summed for this exact year, warehouse and document type.
                ' Because the month columns are also in GROUP BY, several rows may come back. The
                ' loop below adds them all, so the result is still the full total. For example,
                ' stored rows with numMes1 of 10, 5 and 5 give groups 10 and 10, which add up to
                ' 15… more exactly, two groups of 10 and 10 for rows 10, 5+5, so nMeses(1) = 20.
                lSql = "SELECT sTipoDoc, numAño, numCdAlmacen, strReferencia, " &
                    "SUM(numMes1) AS nEne, SUM(numMes2) AS nFeb, " &
                    "SUM(numMes3) AS nMar, " &
                    "SUM(numMes4) AS nAbr, SUM(numMes5) AS nMay, SUM(numMes6) AS nJun, SUM(numMes7) AS nJul, SUM(numMes8) AS nAgo, SUM(numMes9) AS nSep, " &
                    "SUM(numMes10) AS nOct, SUM(numMes11) AS nNov, SUM(numMes12) AS nDic " &
                    "FROM Analisis_Alquiler " &
                    "WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND numAño=" & nAño & " AND numCdAlmacen=" & nAlmacen & " AND sTipoDoc='" & Replace(sTipoDoc, "'", "''") & "' " &
                    "GROUP BY  sTipoDoc, numAño, numCdAlmacen, strReferencia, numMes1, numMes2, numMes3, numMes4, numMes5, numMes6, numMes7, numMes8, numMes9, numMes10, numMes11, numMes12"
                Dim dtMeses As DataTable = objFunciones.LlenarDataTable(lSql)
                ' Adds every returned row into the Single accumulators. If the query returns no
                ' rows, all twelve months stay 0.
                For Each drMeses In dtMeses.Rows
                    nMeses(1) += drMeses("nEne") : nMeses(2) += drMeses("nFeb") : nMeses(3) += drMeses("nMar")
                    nMeses(4) += drMeses("nAbr") : nMeses(5) += drMeses("nMay") : nMeses(6) += drMeses("nJun") : nMeses(7) += drMeses("nJul") : nMeses(8) += drMeses("nAgo") : nMeses(9) += drMeses("nSep")
                    nMeses(10) += drMeses("nOct") : nMeses(11) += drMeses("nNov") : nMeses(12) += drMeses("nDic")
                Next
                ' Always adds twelve points in a fixed order from Ene to Dic, each rounded to two
                ' decimals by RedondearDec. The chart index nIndice matches the series just added
                ' because the collection was cleared at the start.
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Ene", objFunciones.RedondearDec(CDbl(nMeses(1)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Feb", objFunciones.RedondearDec(CDbl(nMeses(2)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Mar", objFunciones.RedondearDec(CDbl(nMeses(3)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Abr", objFunciones.RedondearDec(CDbl(nMeses(4)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("May", objFunciones.RedondearDec(CDbl(nMeses(5)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Jun", objFunciones.RedondearDec(CDbl(nMeses(6)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Jul", objFunciones.RedondearDec(CDbl(nMeses(7)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Ago", objFunciones.RedondearDec(CDbl(nMeses(8)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Sep", objFunciones.RedondearDec(CDbl(nMeses(9)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Oct", objFunciones.RedondearDec(CDbl(nMeses(10)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Nov", objFunciones.RedondearDec(CDbl(nMeses(11)), 2)))
                ChartComparativa.Series(nIndice).Points.Add(New SeriesPoint("Dic", objFunciones.RedondearDec(CDbl(nMeses(12)), 2)))
                ChartComparativa.Series(nIndice).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                ' The legend text starts with "Año: " and the year, which the loop at the end
                ' reads back. It then holds the warehouse name looked up in Almacenes by
                ' numCdAlmacen, followed by the document type.
                ChartComparativa.Series(nIndice).LegendText = "Año: " & nAño & " " & objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", nAlmacen, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Entero, "") & " " & sTipoDoc
                nIndice += 1
            Next
        Else
            ' No rows for the reference: the chart stays empty and the crosshair and animation
            ' settings below are not applied.
            Exit Sub
        End If

        ChartComparativa.CrosshairOptions.ShowArgumentLabels = True
        ChartComparativa.CrosshairOptions.ShowValueLabels = True
        ChartComparativa.CrosshairOptions.ShowValueLine = True

        ' The legend is hidden, although each series' legend text is still used below to pick
        ' which series to uncheck.
        ChartComparativa.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False
        ChartComparativa.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataLoad

        ChartComparativa.Animate()

        ' The first 9 characters of the legend, such as "Año: " plus a four-digit year, are
        ' compared as text with the previous year. With the current year Y, series for Y and Y-1
        ' stay checked, while Y-2 and earlier become unchecked in the legend.
        For j As Integer = 0 To ChartComparativa.Series.Count - 1
            If Strings.Left(ChartComparativa.Series(j).LegendText, 9) < "Año: " & Year(Now) - 1 Then
                ChartComparativa.Series(j).CheckedInLegend = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' On a focus change the chart is rebuilt for the newly focused item, and the detail document
    ''' pane is closed. The sender must be a BandedGridView, because its focused row supplies the
    ''' reference.
    ''' </summary>
    Private Sub grdAuxiliarView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdAuxiliarView.FocusedRowChanged
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim viewPuntos As New List(Of SeriesPoint)
        Dim n As Integer = 0
        Dim point As SeriesPoint
        ' Points are first copied into a list and then removed. Removing them while enumerating
        ' the Points collection directly would break that enumeration.
        For n = 0 To ChartComparativa.Series.Count - 1
            For Each point In ChartComparativa.Series(n).Points
                viewPuntos.Add(point)
            Next
            For Each dr As SeriesPoint In viewPuntos
                ChartComparativa.Series(n).Points.Remove(dr)
            Next
        Next

        CargarGrafico(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"))
        ' Hides the detail pane and its close button, the same as cmdSalirDetalles_Click, so
        ' documents from the previously focused item do not stay on screen.
        cmdSalirDetalles.Visible = False
        TabPane.Visible = False


    End Sub

    ''' <summary>
    ''' Rebuilds the chart for the focused row when a row is clicked, using the same point removal
    ''' as the focus handler. Unlike that handler, it leaves the detail pane's visibility unchanged.
    ''' </summary>
    Private Sub grdAuxiliarView_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdAuxiliarView.RowClick
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim viewPuntos As New List(Of SeriesPoint)
        Dim n As Integer = 0
        Dim point As SeriesPoint
        For n = 0 To ChartComparativa.Series.Count - 1
            For Each point In ChartComparativa.Series(n).Points
                viewPuntos.Add(point)
            Next
            For Each dr As SeriesPoint In viewPuntos
                ChartComparativa.Series(n).Points.Remove(dr)
            Next
        Next


        CargarGrafico(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"))
    End Sub

#End Region

#Region "Presupuestos a cliente"

    Private Sub Presupuestos(ByVal lSql As String)
        Dim tDatosGridView As Funciones.DiseñoGrid

        ' The layout array has 7 rows (0–6) and 4 columns. Each row holds a caption, a field name,
        ' a width in pixels and a data-type word, and that row order becomes the column order.
        ReDim tDatosGridView.sDatosGridView(6, 3)

        tDatosGridView.sDatosGridView(0, 0) = "Nº Presupuesto" : tDatosGridView.sDatosGridView(0, 1) = "strNumPresupuesto" : tDatosGridView.sDatosGridView(0, 2) = "120" : tDatosGridView.sDatosGridView(0, 3) = "Texto"
        tDatosGridView.sDatosGridView(1, 0) = "Importe" : tDatosGridView.sDatosGridView(1, 1) = "nImporte" : tDatosGridView.sDatosGridView(1, 2) = "90" : tDatosGridView.sDatosGridView(1, 3) = "Importe"
        tDatosGridView.sDatosGridView(2, 0) = "Evento" : tDatosGridView.sDatosGridView(2, 1) = "strObserva" : tDatosGridView.sDatosGridView(2, 2) = "450" : tDatosGridView.sDatosGridView(2, 3) = "Texto"
        tDatosGridView.sDatosGridView(3, 0) = "Cliente" : tDatosGridView.sDatosGridView(3, 1) = "strNomCliente" : tDatosGridView.sDatosGridView(3, 2) = "350" : tDatosGridView.sDatosGridView(3, 3) = "Texto"
        tDatosGridView.sDatosGridView(4, 0) = "Almacen" : tDatosGridView.sDatosGridView(4, 1) = "numCdAlmacen" : tDatosGridView.sDatosGridView(4, 2) = "120" : tDatosGridView.sDatosGridView(4, 3) = "Entero"
        tDatosGridView.sDatosGridView(5, 0) = "Documento" : tDatosGridView.sDatosGridView(5, 1) = "sTipoDoc" : tDatosGridView.sDatosGridView(5, 2) = "120" : tDatosGridView.sDatosGridView(5, 3) = "Texto"
        tDatosGridView.sDatosGridView(6, 0) = "Notas" : tDatosGridView.sDatosGridView(6, 1) = "memNotas" : tDatosGridView.sDatosGridView(6, 2) = "600" : tDatosGridView.sDatosGridView(6, 3) = "Texto"

        ' CrearColumnasGrid receives the caller's lSql and the layout, and its return value
        ' becomes the grid's data source. bPrimeraPre is passed before being set to True, so every
        ' call after the first passes True.
        GridPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPresupuestos, GridPresupuestosView, "Presupuestos", tDatosGridView.sDatosGridView, "Presupuestos", "ConPreClientes", lSql, False, bPrimeraPre, False, False, False, Nothing)
        bPrimeraPre = True

        ' lSql is reused here for the warehouse list. It feeds LlenarSlueEnGrid for the
        ' numCdAlmacen column, with strNomAlmacen as the second field and widths of 80 and 150.
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridPresupuestosView, "numCdAlmacen", "Almacen", 80,
        "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        GridPresupuestos.UseEmbeddedNavigator = False
        GridPresupuestosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' The summary is cleared before it is added, so calling Presupuestos again does not stack
        ' duplicate footer totals. The footer shows the sum of nImporte in currency format with
        ' two decimals.
        GridPresupuestosView.Columns("nImporte").Summary.Clear()
        GridPresupuestosView.Columns("nImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporte", "{0:c2}")})
        GridPresupuestosView.OptionsView.ShowFooter = True

        ' Adds the same currency sum of nImporte at group level through CrearSumatorioGrupoGRID.
        objFunciones.CrearSumatorioGrupoGRID(GridPresupuestos, GridPresupuestosView, "nImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)


    End Sub


#End Region

#Region "Pedidos a cliente"

    Private Sub Pedidos(ByVal lSql As String)
        Dim tDatosGridView As Funciones.DiseñoGrid

        ' Uses the same seven-row layout as Presupuestos, except that the first column is
        ' strNumPedido at width 90. The data comes through the name "ConPedClientes".
        ReDim tDatosGridView.sDatosGridView(6, 3)

        tDatosGridView.sDatosGridView(0, 0) = "Nº Pedido" : tDatosGridView.sDatosGridView(0, 1) = "strNumPedido" : tDatosGridView.sDatosGridView(0, 2) = "90" : tDatosGridView.sDatosGridView(0, 3) = "Texto"
        tDatosGridView.sDatosGridView(1, 0) = "Importe" : tDatosGridView.sDatosGridView(1, 1) = "nImporte" : tDatosGridView.sDatosGridView(1, 2) = "90" : tDatosGridView.sDatosGridView(1, 3) = "Importe"
        tDatosGridView.sDatosGridView(2, 0) = "Evento" : tDatosGridView.sDatosGridView(2, 1) = "strObserva" : tDatosGridView.sDatosGridView(2, 2) = "450" : tDatosGridView.sDatosGridView(2, 3) = "Texto"
        tDatosGridView.sDatosGridView(3, 0) = "Cliente" : tDatosGridView.sDatosGridView(3, 1) = "strNomCliente" : tDatosGridView.sDatosGridView(3, 2) = "350" : tDatosGridView.sDatosGridView(3, 3) = "Texto"
        tDatosGridView.sDatosGridView(4, 0) = "Almacen" : tDatosGridView.sDatosGridView(4, 1) = "numCdAlmacen" : tDatosGridView.sDatosGridView(4, 2) = "120" : tDatosGridView.sDatosGridView(4, 3) = "Entero"
        tDatosGridView.sDatosGridView(5, 0) = "Documento" : tDatosGridView.sDatosGridView(5, 1) = "sTipoDoc" : tDatosGridView.sDatosGridView(5, 2) = "120" : tDatosGridView.sDatosGridView(5, 3) = "Texto"
        tDatosGridView.sDatosGridView(6, 0) = "Notas" : tDatosGridView.sDatosGridView(6, 1) = "memNotas" : tDatosGridView.sDatosGridView(6, 2) = "600" : tDatosGridView.sDatosGridView(6, 3) = "Texto"

        GridPedidos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPedidos, GridPedidosView, "Pedidos", tDatosGridView.sDatosGridView, "Pedidos", "ConPedClientes", lSql, False, bPrimeraPed, False, False, False, Nothing)
        ' Set after the first build, so later calls pass True to CrearColumnasGrid, as with
        ' bPrimeraPre.
        bPrimeraPed = True

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridPedidosView, "numCdAlmacen", "Almacen", 80,
         "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        GridPedidos.UseEmbeddedNavigator = False
        GridPedidosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        ' Clears and re-adds the nImporte footer sum so that repeated calls keep a single total.
        GridPedidosView.Columns("nImporte").Summary.Clear()
        GridPedidosView.Columns("nImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporte", "{0:c2}")})
        GridPedidosView.OptionsView.ShowFooter = True

        objFunciones.CrearSumatorioGrupoGRID(GridPedidos, GridPedidosView, "nImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

    End Sub

#End Region

#Region "Albaranes a cliente"

    Private Sub Albaranes(ByVal lSql As String)
        Dim tDatosGridView As Funciones.DiseñoGrid

        ' Uses the same layout as the other document grids, with strNumAlbaran first at width 100
        ' and the name "ConAlbClientes".
        ReDim tDatosGridView.sDatosGridView(6, 3)

        tDatosGridView.sDatosGridView(0, 0) = "Nº Albarán" : tDatosGridView.sDatosGridView(0, 1) = "strNumAlbaran" : tDatosGridView.sDatosGridView(0, 2) = "100" : tDatosGridView.sDatosGridView(0, 3) = "Texto"
        tDatosGridView.sDatosGridView(1, 0) = "Importe" : tDatosGridView.sDatosGridView(1, 1) = "nImporte" : tDatosGridView.sDatosGridView(1, 2) = "90" : tDatosGridView.sDatosGridView(1, 3) = "Importe"
        tDatosGridView.sDatosGridView(2, 0) = "Evento" : tDatosGridView.sDatosGridView(2, 1) = "strObserva" : tDatosGridView.sDatosGridView(2, 2) = "450" : tDatosGridView.sDatosGridView(2, 3) = "Texto"
        tDatosGridView.sDatosGridView(3, 0) = "Cliente" : tDatosGridView.sDatosGridView(3, 1) = "strNomCliente" : tDatosGridView.sDatosGridView(3, 2) = "350" : tDatosGridView.sDatosGridView(3, 3) = "Texto"
        tDatosGridView.sDatosGridView(4, 0) = "Almacen" : tDatosGridView.sDatosGridView(4, 1) = "numCdAlmacen" : tDatosGridView.sDatosGridView(4, 2) = "120" : tDatosGridView.sDatosGridView(4, 3) = "Entero"
        tDatosGridView.sDatosGridView(5, 0) = "Documento" : tDatosGridView.sDatosGridView(5, 1) = "sTipoDoc" : tDatosGridView.sDatosGridView(5, 2) = "120" : tDatosGridView.sDatosGridView(5, 3) = "Texto"
        tDatosGridView.sDatosGridView(6, 0) = "Notas" : tDatosGridView.sDatosGridView(6, 1) = "memNotas" : tDatosGridView.sDatosGridView(6, 2) = "600" : tDatosGridView.sDatosGridView(6, 3) = "Texto"

        GridAlbaranes.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlbaranes, GridAlbaranesView, "Albaranes", tDatosGridView.sDatosGridView, "Albaranes", "ConAlbClientes", lSql, False, bPrimeraAlb, False, False, False, Nothing)
        bPrimeraAlb = True

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridAlbaranesView, "numCdAlmacen", "Almacen", 80,
         "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        GridAlbaranes.UseEmbeddedNavigator = False
        GridAlbaranesView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        ' Replaces any existing nImporte footer summary with a single currency sum.
        GridAlbaranesView.Columns("nImporte").Summary.Clear()
        GridAlbaranesView.Columns("nImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporte", "{0:c2}")})
        GridAlbaranesView.OptionsView.ShowFooter = True

        objFunciones.CrearSumatorioGrupoGRID(GridAlbaranes, GridAlbaranesView, "nImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

    End Sub

#End Region

#Region "Facturas a cliente"

    Private Sub Facturas(ByVal lSql As String)
        Dim tDatosGridView As Funciones.DiseñoGrid

        ' Uses the same layout as the other document grids, with strNumFactura first at width 100
        ' and the name "ConFacClientes".
        ReDim tDatosGridView.sDatosGridView(6, 3)

        tDatosGridView.sDatosGridView(0, 0) = "Nº Factura" : tDatosGridView.sDatosGridView(0, 1) = "strNumFactura" : tDatosGridView.sDatosGridView(0, 2) = "100" : tDatosGridView.sDatosGridView(0, 3) = "Texto"
        tDatosGridView.sDatosGridView(1, 0) = "Importe" : tDatosGridView.sDatosGridView(1, 1) = "nImporte" : tDatosGridView.sDatosGridView(1, 2) = "90" : tDatosGridView.sDatosGridView(1, 3) = "Importe"
        tDatosGridView.sDatosGridView(2, 0) = "Evento" : tDatosGridView.sDatosGridView(2, 1) = "strObserva" : tDatosGridView.sDatosGridView(2, 2) = "450" : tDatosGridView.sDatosGridView(2, 3) = "Texto"
        tDatosGridView.sDatosGridView(3, 0) = "Cliente" : tDatosGridView.sDatosGridView(3, 1) = "strNomCliente" : tDatosGridView.sDatosGridView(3, 2) = "350" : tDatosGridView.sDatosGridView(3, 3) = "Texto"
        tDatosGridView.sDatosGridView(4, 0) = "Almacen" : tDatosGridView.sDatosGridView(4, 1) = "numCdAlmacen" : tDatosGridView.sDatosGridView(4, 2) = "120" : tDatosGridView.sDatosGridView(4, 3) = "Entero"
        tDatosGridView.sDatosGridView(5, 0) = "Documento" : tDatosGridView.sDatosGridView(5, 1) = "sTipoDoc" : tDatosGridView.sDatosGridView(5, 2) = "120" : tDatosGridView.sDatosGridView(5, 3) = "Texto"
        tDatosGridView.sDatosGridView(6, 0) = "Notas" : tDatosGridView.sDatosGridView(6, 1) = "memNotas" : tDatosGridView.sDatosGridView(6, 2) = "600" : tDatosGridView.sDatosGridView(6, 3) = "Texto"

        GridFacturas.DataSource = objDesignerGridBand.CrearColumnasGrid(GridFacturas, GridFacturasView, "Facturas", tDatosGridView.sDatosGridView, "Facturas", "ConFacClientes", lSql, False, bPrimeraFac, False, False, False, Nothing)
        bPrimeraFac = True

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridFacturasView, "numCdAlmacen", "Almacen", 80,
         "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        GridFacturas.UseEmbeddedNavigator = False
        GridFacturasView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        ' Replaces any existing nImporte footer summary with a single currency sum.
        GridFacturasView.Columns("nImporte").Summary.Clear()
        GridFacturasView.Columns("nImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporte", "{0:c2}")})
        GridFacturasView.OptionsView.ShowFooter = True

        objFunciones.CrearSumatorioGrupoGRID(GridFacturas, GridFacturasView, "nImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

    End Sub

#End Region

    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click
        ' Closes the detail view by hiding both the tab pane and this button.
        cmdSalirDetalles.Visible = False
        TabPane.Visible = False
    End Sub

    ''' <summary>
    ''' Draws a marker icon on month, annual-amount and total cells whose value is not zero. The
    ''' new-item row is skipped.
    ''' </summary>
    Private Sub BandedGridViewComparativa_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles BandedGridViewComparativa.CustomDrawCell
        Dim x As Integer = 1
        ' Checks fields numMes1 through numMes12. At most one of them can match the cell's column.
        Do While x <= 12
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numMes" & x Then
                    ' The cell text is compared numerically with 0, so "0" draws nothing extra and
                    ' "3" gets the icon. DefaultDraw paints the normal cell first, and the icon is
                    ' then drawn 1 pixel inside its top-left corner.
                    If e.CellValue.ToString <> 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                    End If
                End If
            End If
            x += 1
        Loop
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            ' Applies the same non-zero marker rule to the numImporteAnual column.
            If e.Column.FieldName = "numImporteAnual" Then
                If e.CellValue.ToString <> 0 Then
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            ' Applies the same non-zero marker rule to the numTotal column.
            If e.Column.FieldName = "numTotal" Then
                If e.CellValue.ToString <> 0 Then
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If

    End Sub

    Private Sub cmdSeleccion_Click(sender As Object, e As EventArgs) Handles cmdSeleccion.Click
        ' Page 0 of NavigationFrame1 is shown without reloading anything.
        NavigationFrame1.SelectedPageIndex = 0
    End Sub

    Private Sub cmdResumen_Click(sender As Object, e As EventArgs) Handles cmdResumen.Click
        ' CargarResumen runs before the switch, so page 1 is filled when it appears.
        CargarResumen()
        NavigationFrame1.SelectedPageIndex = 1
    End Sub


End Class
