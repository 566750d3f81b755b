' Draws a month-by-month bar chart comparing an objective against its achieved figure for the
' chosen year, and builds a banded grid of monthly billing and gross margin per representative.
' Tab clicks drive both: TabPane2 picks which pair of strTipo values CargarGrafico charts, and
' TabPane1 calls RefrescarRepre. On page index 1, RefrescarRepre may first rebuild
' EstrategiaComercial_Repres from PreClientes through CargarRepres, then lays out the grid over
' that table. Every query is filtered by the shared sAñoElegido year and runs through
' objFunciones.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl



    ''' <summary>
    ''' Plots one bar series per EstrategiaComercial_Anual row whose year is sAñoElegido and whose
    ''' strTipo matches either argument, each series holding twelve points named by Spanish month.
    ''' </summary>
    Private Sub CargarGrafico(sTipo As String, sTipo2 As String)
        ' Indexes 1 to 12 map to January through December; index 0 is never used.
        Dim numValores(12) As Single
        ChartComparativa.Series.Clear()
        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nSerie As Integer
        Dim chartSeries() As Series
        Dim Top As Integer = 0

        ChartComparativa.Series.Clear()

        ' In SQL, AND binds tighter than OR, so the filter reads as (year and sTipo2) or (year and
        ' sTipo), which limits both halves to the chosen year.
        sSql = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, strTipo, numAño FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='" & sTipo2 & "' OR numAño=" & sAñoElegido & " AND strTipo='" & sTipo & " '"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                ' Top is 0 for the first row and 1 for every later row, so the first row fills
                ' Series(0) and the second fills Series(1). ReDim without Preserve drops the
                ' array's earlier entries, but each series already added stays in the chart.
                ReDim chartSeries(Top)
                chartSeries(Top) = New Series(Top, ViewType.Bar)
                ChartComparativa.Series.Add(chartSeries(Top))

                ' The year is kept only to build the legend text below.
                nSerie = dr("numAño")

                numValores(1) = dr("numEne")
                numValores(2) = dr("numFeb")
                numValores(3) = dr("numMar")
                numValores(4) = dr("numAbr")
                numValores(5) = dr("numMay")
                numValores(6) = dr("numJun")
                numValores(7) = dr("numJul")
                numValores(8) = dr("numAgo")
                numValores(9) = dr("numSep")
                numValores(10) = dr("numOct")
                numValores(11) = dr("numNov")
                numValores(12) = dr("numDic")

                ' Each month's value is rounded to two decimals with RedondearDec before plotting.
                ' The month name is the point's argument, so the X axis shows month labels rather
                ' than numbers.
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Enero", objFunciones.RedondearDec(numValores(1), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Febrero", objFunciones.RedondearDec(numValores(2), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Marzo", objFunciones.RedondearDec(numValores(3), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Abril", objFunciones.RedondearDec(numValores(4), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Mayo", objFunciones.RedondearDec(numValores(5), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Junio", objFunciones.RedondearDec(numValores(6), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Julio", objFunciones.RedondearDec(numValores(7), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Agosto", objFunciones.RedondearDec(numValores(8), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Septiembre", objFunciones.RedondearDec(numValores(9), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Octubre", objFunciones.RedondearDec(numValores(10), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Noviembre", objFunciones.RedondearDec(numValores(11), 2)))
                ChartComparativa.Series(Top).Points.Add(New SeriesPoint("Diciembre", objFunciones.RedondearDec(numValores(12), 2)))


                ChartComparativa.Series(Top).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

                ' Produces text such as "Año: " followed by the year and the row's strTipo.
                ChartComparativa.Series(Top).LegendText = "Año: " & nSerie & " " & dr("strTipo")

                Top = 1
            Next
        End If

        ChartComparativa.CrosshairOptions.ShowArgumentLabels = True
        ChartComparativa.CrosshairOptions.ShowValueLabels = True
        ChartComparativa.CrosshairOptions.ShowValueLine = True
        ' The legend is hidden, so the LegendText set above does not appear in a legend.
        ChartComparativa.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False

        ' Setting OnLoad and then calling Animate replays the bar animation on every reload.
        ChartComparativa.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnLoad
        ChartComparativa.Animate()
    End Sub

    Private Sub TabPane2_Click(sender As Object, e As EventArgs) Handles TabPane2.Click
        ' Page index 0 charts the billing objective against billing achieved; any other index
        ' charts the gross margin pair.
        If TabPane2.SelectedPageIndex = 0 Then
            CargarGrafico("OBJETIVOS FACTURACIÓN", "FACTURACIÓN CONSEGUIDA")
        Else
            CargarGrafico("OBJETIVOS MARGEN BRUTO", "MARGEN BRUTO CONSEGUIDO")
        End If
    End Sub

    ''' <summary>
    ''' Every click refreshes, but RefrescarRepre only does work when page index 1 is selected.
    ''' </summary>
    Private Sub TabPane1_Click(sender As Object, e As EventArgs) Handles TabPane1.Click
        RefrescarRepre()
    End Sub

    ''' <summary>
    ''' Shows the wait form, rebuilds the representative data when grdEstrategiaView has rows, and
    ''' then rebuilds the grid's columns, lookup, bands and footer sums.
    ''' </summary>
    Public Sub RefrescarRepre()
        Dim Disegner As New Funciones.DiseñoGrid
        If TabPane1.SelectedPageIndex = 1 Then
            AbrirFrmEspere()
            ' CargarRepres empties EstrategiaComercial_Repres before refilling it. When
            ' grdEstrategiaView has no rows, the grid shows whatever the table already holds for
            ' the year.
            If grdEstrategiaView.RowCount > 0 Then
                CargarRepres()
            End If
            '*********************************************************************************
            'PESTAÑA 2
            '*********************************************************************************
            '1/ DEFINICION DE DATOS
            Dim strSql As String = "SELECT numID, numAño, numCdRepre, numFact1, numMargen1, numFact2, numMargen2, numFact3, numMargen3, numFact4, numMargen4, numFact5, numMargen5, numFact6, numMargen6, numFact7, numMargen7, numFact8, numMargen8, numFact9, numMargen9, numFact10, numMargen10, numFact11, numMargen11, numFact12, numMargen12 FROM EstrategiaComercial_Repres WHERE numAño=" & sAñoElegido
            ' Each entry gives the caption, field name, width and value kind for one column. The
            ' numFactN/numMargenN names must match those used for the bands and summaries below.
            Disegner.sDatosGridView = {{"Año ", "numAño", "70", "Entero"}, {"Representante", "numCdRepre", "200", "Entero"}, {"Facturación", "numFact1", "100", "Importe"}, {"Benef. (MB)", "numMargen1", "100", "Importe"},
                                       {"Facturación", "numFact2", "100", "Importe"}, {"Benef. (MB)", "numMargen2", "100", "Importe"}, {"Facturación", "numFact3", "100", "Importe"}, {"Benef. (MB)", "numMargen3", "100", "Importe"},
                                       {"Facturación", "numFact4", "100", "Importe"}, {"Benef. (MB)", "numMargen4", "100", "Importe"}, {"Facturación", "numFact5", "100", "Importe"}, {"Benef. (MB)", "numMargen5", "100", "Importe"},
                                       {"Facturación", "numFact6", "100", "Importe"}, {"Benef. (MB)", "numMargen6", "100", "Importe"}, {"Facturación", "numFact7", "100", "Importe"}, {"Benef. (MB)", "numMargen7", "100", "Importe"},
                                       {"Facturación", "numFact8", "100", "Importe"}, {"Benef. (MB)", "numMargen8", "100", "Importe"}, {"Facturación", "numFact9", "100", "Importe"}, {"Benef. (MB)", "numMargen9", "100", "Importe"},
                                       {"Facturación", "numFact10", "100", "Importe"}, {"Benef. (MB)", "numMargen10", "100", "Importe"}, {"Facturación", "numFact11", "100", "Importe"}, {"Benef. (MB)", "numMargen11", "100", "Importe"},
                                       {"Facturación", "numFact12", "100", "Importe"}, {"Benef. (MB)", "numMargen12", "100", "Importe"}}
            ' CrearColumnasGrid creates the view's columns from the entries above and returns the
            ' data source for strSql.
            grdRepres.DataSource = objDesignerGridBand.CrearColumnasGrid(grdRepres, grdRepresView, "OBJETIVO FACTURACIÓN POR REPRESENTANTES", Disegner.sDatosGridView, "OBJETIVO FACTURACIÓN POR REPRESENTANTES", "EstrategiaComercial_Repres", strSql,
                                                                         False, False, False, False, False)
            grdRepresView.OptionsView.ShowViewCaption = True
            '4/ CARGAR GRIDSLOOKUPEDIT
            strSql = "SELECT numCdRepresentante, strNombre FROM Representantes ORDER BY numCdRepresentante "
            ' Attaches a lookup on numCdRepre that draws on numCdRepresentante and strNombre from
            ' Representantes, so the representative column can show each code with its name.
            objDesignerGridBand.LlenarSlueEnGrid(strSql, grdRepresView, "numCdRepresentante", "Código", 80, "strNombre", "Representantes", 150, "numCdRepre", False, False, False)
            '******************************************************************
            '6. BANDAS Y AGRUPACIONES
            '******************************************************************
            grdRepresView.Bands.Clear()
            ' The bands were cleared just above, so repeated refreshes do not stack duplicate
            ' bands. Each band takes columns that CrearColumnasGrid must already have created.
            grdRepresView.OptionsView.ShowBands = True
            'BANDA PRINCIPAL, IDENTIFICADOR
            Dim gbx As New DevExpress.XtraGrid.Views.BandedGrid.GridBand
            gbx = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
            gbx.Name = "Representante"
            gbx.Columns.Add(grdRepresView.Columns("numCdRepre"))
            gbx.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            gbx.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            gbx.AppearanceHeader.Options.UseTextOptions = True
            grdRepresView.Bands.Add(gbx)
            ' Pinning this band to the left keeps the representative visible while the twelve
            ' month bands scroll sideways.
            grdRepresView.Bands("Representante").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

            'BANDAS POR MESES
            Dim gb(12) As DevExpress.XtraGrid.Views.BandedGrid.GridBand
            ' The loop counter i doubles as the column suffix, so the band for month i holds
            ' numFact i and numMargen i. MonthName follows the current culture and is upper-cased.
            For i As Integer = 1 To 12
                gb(i) = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
                gb(i).Name = UCase(MonthName(i))
                gb(i).Columns.Add(grdRepresView.Columns("numFact" & i))
                gb(i).Columns.Add(grdRepresView.Columns("numMargen" & i))
                gb(i).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                gb(i).AppearanceHeader.Options.UseTextOptions = True
                grdRepresView.Bands.Add(gb(i))
            Next
            'ACTIVAR PIE DE GRID
            For i As Integer = 1 To 12
                ' Clearing before AddRange means repeated refreshes leave exactly one Sum per
                ' column. "{0:c2}" shows the total as currency with two decimals.
                grdRepresView.Columns("numFact" & i).Summary.Clear()
                grdRepresView.Columns("numMargen" & i).Summary.Clear()
                grdRepresView.Columns("numFact" & i).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numFact" & i, "{0:c2}")})
                grdRepresView.Columns("numMargen" & i).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numMargen" & i, "{0:c2}")})
            Next
            grdRepresView.OptionsView.ShowFooter = True

            ' Closes the wait form opened at the start of the page-1 branch.
            CerrarFrmEspere()
        End If
    End Sub

    ''' <summary>
    ''' Deletes every row of EstrategiaComercial_Repres, for all years, then fills one row per
    ''' representative with billing and margin totals for the months of sAñoElegido.
    ''' </summary>
    Private Sub CargarRepres()
        Dim sCampo As String
        Dim sValor As String
        Dim lID As Long
        Dim strSql As String
        objFunciones.ExecuteSql("DELETE FROM EstrategiaComercial_Repres")
        Dim dt As DataTable
        Dim dr As DataRow
        Dim dt2 As DataTable

        'Cargar datos
        strSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total, SUM(numBenefMB) AS Margen, numCdRepresentante FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido &
            ") AND strEstado = 'Confirmado' OR " &
            "(DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' " &
            "GROUP BY DATEPART(mm, fecFechaConfirmado), numCdRepresentante ORDER BY numCdRepresentante"
        ' By AND/OR precedence, the filter keeps PreClientes rows confirmed in the chosen year
        ' with strEstado 'Confirmado' or 'Finalizado'. Grouping yields one row per representative
        ' per month, and DATEPART(mm) returns 1 to 12, matching the column suffixes.
        dt = objFunciones.LlenarDataTable(strSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                ' The first month found for a representative inserts the row, and later months
                ' update it. For example, representative 7 with results in months 3 and 5 first
                ' inserts numFact3/numMargen3, then sets numFact5/numMargen5 on that same row.
                strSql = "SELECT numCdRepre FROM EstrategiaComercial_Repres WHERE numAño=" & sAñoElegido & " AND numCdRepre=" & dr("numCdRepresentante")
                dt2 = objFunciones.LlenarDataTable(strSql)
                If dt2.Rows.Count > 0 Then
                    ' Int(dr("Mes")) picks the month's column pair. The amounts pass through
                    ' PuntosXComas before being concatenated into the SQL text.
                    strSql = "UPDATE EstrategiaComercial_Repres SET numFact" & Int(dr("Mes")) & "=" & objFunciones.PuntosXComas(dr("Total")) & ",numMargen" & Int(dr("Mes")) & "=" & objFunciones.PuntosXComas(dr("Margen")) &
                        " WHERE numAño=" & sAñoElegido & " AND numCdRepre=" & dr("numCdRepresentante")
                Else
                    sCampo = "numID"
                    ' Contador supplies the new row's numID.
                    lID = objFunciones.Contador("EstrategiaComercial_Repres", "A")
                    sValor = lID
                    sCampo += ",numAño"
                    sValor += "," & sAñoElegido
                    sCampo += ",numCdRepre"
                    sValor += "," & dr("numCdRepresentante")
                    sCampo += ",numFact" & Int(dr("Mes"))
                    sValor += "," & objFunciones.PuntosXComas(dr("Total"))
                    sCampo += ",numMargen" & Int(dr("Mes"))
                    sValor += "," & objFunciones.PuntosXComas(dr("Margen"))
                    ' Columns not named in the INSERT keep the table's defaults until later months
                    ' update them.
                    strSql = "INSERT INTO EstrategiaComercial_Repres (" & sCampo & ") VALUES (" & sValor & ")"
                End If
                ' Runs one INSERT or UPDATE for each grouped month/representative row.
                objFunciones.ExecuteSql(strSql)
            Next
        End If
    End Sub

End Class
