' Fills two DevExpress charts on the company-status form with monthly figures read from the
' SituacionEmp table. Four kinds of rows are loaded one after another: strTipo 'Ventas',
' 'Compras', 'Gastos' and 'Entradas'. For each kind the code zeroes a form-level twelve-slot
' array, adds up the month columns from the query result, and appends twelve points to the
' matching series of ChartComVen. The four arrays stay filled after loading, and the final block
' reads all of them to plot each month's balance on ChartEstado. That block must therefore run
' after all four loads, since it only reads values the loads leave behind.
Imports DevExpress.XtraCharts
Imports Informes

Partial Public Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the four kinds of figures in a fixed order, then derives the balance chart from them.
    ''' TotMesV, TotMesC, TotMesG and TotMesE are shared with the rest of the form, and their values
    ''' stay in place after this method returns.
    ''' </summary>
    Private Sub CargarGraficos()

        ' The totals are built with +=, so every slot must start at zero or figures left from an
        ' earlier call would be counted again. Slots 1 to 12 stand for January to December; slot 0
        ' is never read or written here.
        TotMesV(1) = 0
        TotMesV(1) = 0
        TotMesV(2) = 0
        TotMesV(3) = 0
        TotMesV(4) = 0
        TotMesV(5) = 0
        TotMesV(6) = 0
        TotMesV(7) = 0
        TotMesV(8) = 0
        TotMesV(9) = 0
        TotMesV(10) = 0
        TotMesV(11) = 0
        TotMesV(12) = 0

        ' Grouping by every month column returns one row for each distinct combination of monthly
        ' values, and each row's sums add up the identical rows in that group. The loop below adds
        ' all returned rows together, so the result is the overall total. For example, three
        ' Ventas rows whose January values are 100, 100 and 50, with equal other months, come back
        ' as 200 and 50 and add up to 250.
        Dim strSQL As String = "SELECT  SUM(numEnero) AS nEne, SUM(numFebrero) AS nFeb, SUM(numMarzo) AS nMar, SUM(numAbril) AS nAbr, SUM(numMayo) AS nMay, SUM(numJunio) AS nJun, SUM(numJulio) AS nJul, SUM(numAgosto) AS nAgo, SUM(numSeptiembre) AS nSep, SUM(numOctubre) AS nOct, SUM(numNoviembre) AS nNov, SUM(numDiciembre) AS nDic " & _
                                "FROM SituacionEmp " & _
                                "WHERE strTipo='Ventas' " & _
                                "GROUP BY numEnero, numFebrero, numMarzo, numAbril, numMayo, numJunio, numJulio, numAgosto, numSeptiembre, numOctubre, numNoviembre, numDiciembre"
        ' When no row has strTipo 'Ventas', the table has no rows, the loop does nothing and all
        ' twelve totals stay at 0.
        Dim dtGraficos As DataTable = objFunciones.LlenarDataTable(strSQL)
        For Each drSQL As DataRow In dtGraficos.Rows
            ' Each alias from nEne to nDic feeds the slot with the same month number, so the
            ' aliases and the indexes must change together.
            TotMesV(1) += drSQL("nEne")
            TotMesV(2) += drSQL("nFeb")
            TotMesV(3) += drSQL("nMar")
            TotMesV(4) += drSQL("nAbr")
            TotMesV(5) += drSQL("nMay")
            TotMesV(6) += drSQL("nJun")
            TotMesV(7) += drSQL("nJul")
            TotMesV(8) += drSQL("nAgo")
            TotMesV(9) += drSQL("nSep")
            TotMesV(10) += drSQL("nOct")
            TotMesV(11) += drSQL("nNov")
            TotMesV(12) += drSQL("nDic")
        Next

        '--- Ventas ---'
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Ene", {objFunciones.RedondearDec(TotMesV(1), 2)}))
        ' Series 0 of ChartComVen holds Ventas, series 1 Compras, series 2 Gastos and series 3
        ' Entradas. Every point is appended with an argument from Ene to Dic. Nothing here clears
        ' a series first, so a second call adds a second set of twelve points after the existing
        ' ones.
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Feb", {objFunciones.RedondearDec(TotMesV(2), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Mar", {objFunciones.RedondearDec(TotMesV(3), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Abr", {objFunciones.RedondearDec(TotMesV(4), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("May", {objFunciones.RedondearDec(TotMesV(5), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Jun", {objFunciones.RedondearDec(TotMesV(6), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Jul", {objFunciones.RedondearDec(TotMesV(7), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Ago", {objFunciones.RedondearDec(TotMesV(8), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Sep", {objFunciones.RedondearDec(TotMesV(9), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Oct", {objFunciones.RedondearDec(TotMesV(10), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Nov", {objFunciones.RedondearDec(TotMesV(11), 2)}))
        Me.ChartComVen.Series(0).Points.Add(New SeriesPoint("Dic", {objFunciones.RedondearDec(TotMesV(12), 2)}))

        ' The crosshair settings apply to the whole chart and are set again with the same values
        ' after each series. LabelsVisibility is set separately on each series.
        Me.ChartComVen.CrosshairOptions.ShowArgumentLabels = True
        Me.ChartComVen.CrosshairOptions.ShowValueLabels = True
        Me.ChartComVen.CrosshairOptions.ShowValueLine = True
        Me.ChartComVen.Series(0).LabelsVisibility = True

        ' The Compras totals are reset for the same reason as the Ventas ones, because they are
        ' also accumulated with +=.
        TotMesC(1) = 0
        TotMesC(2) = 0
        TotMesC(3) = 0
        TotMesC(4) = 0
        TotMesC(5) = 0
        TotMesC(6) = 0
        TotMesC(7) = 0
        TotMesC(8) = 0
        TotMesC(9) = 0
        TotMesC(10) = 0
        TotMesC(11) = 0
        TotMesC(12) = 0

        '--- Compras ---'
        strSQL = "SELECT  SUM(numEnero) AS nEne, SUM(numFebrero) AS nFeb, SUM(numMarzo) AS nMar, SUM(numAbril) AS nAbr, SUM(numMayo) AS nMay, SUM(numJunio) AS nJun, SUM(numJulio) AS nJul, SUM(numAgosto) AS nAgo, SUM(numSeptiembre) AS nSep, SUM(numOctubre) AS nOct, SUM(numNoviembre) AS nNov, SUM(numDiciembre) AS nDic " & _
           "FROM SituacionEmp " & _
           "WHERE strTipo='Compras' " & _
           "GROUP BY numEnero, numFebrero, numMarzo, numAbril, numMayo, numJunio, numJulio, numAgosto, numSeptiembre, numOctubre, numNoviembre, numDiciembre"
        ' The same grouped query and summing loop run as for Ventas, now filtered on 'Compras'.
        ' dtGraficos is reused, which replaces the Ventas result table after those totals were
        ' already taken.
        dtGraficos = objFunciones.LlenarDataTable(strSQL)
        For Each drSQL As DataRow In dtGraficos.Rows
            TotMesC(1) += drSQL("nEne")
            TotMesC(2) += drSQL("nFeb")
            TotMesC(3) += drSQL("nMar")
            TotMesC(4) += drSQL("nAbr")
            TotMesC(5) += drSQL("nMay")
            TotMesC(6) += drSQL("nJun")
            TotMesC(7) += drSQL("nJul")
            TotMesC(8) += drSQL("nAgo")
            TotMesC(9) += drSQL("nSep")
            TotMesC(10) += drSQL("nOct")
            TotMesC(11) += drSQL("nNov")
            TotMesC(12) += drSQL("nDic")
        Next

        ' The Compras points go to series 1, month by month in the same order as series 0. This
        ' keeps the arguments Ene to Dic in line across the series.
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Ene", {objFunciones.RedondearDec(TotMesC(1), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Feb", {objFunciones.RedondearDec(TotMesC(2), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Mar", {objFunciones.RedondearDec(TotMesC(3), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Abr", {objFunciones.RedondearDec(TotMesC(4), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("May", {objFunciones.RedondearDec(TotMesC(5), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Jun", {objFunciones.RedondearDec(TotMesC(6), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Jul", {objFunciones.RedondearDec(TotMesC(7), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Ago", {objFunciones.RedondearDec(TotMesC(8), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Sep", {objFunciones.RedondearDec(TotMesC(9), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Oct", {objFunciones.RedondearDec(TotMesC(10), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Nov", {objFunciones.RedondearDec(TotMesC(11), 2)}))
        Me.ChartComVen.Series(1).Points.Add(New SeriesPoint("Dic", {objFunciones.RedondearDec(TotMesC(12), 2)}))

        Me.ChartComVen.CrosshairOptions.ShowArgumentLabels = True
        Me.ChartComVen.CrosshairOptions.ShowValueLabels = True
        Me.ChartComVen.CrosshairOptions.ShowValueLine = True
        Me.ChartComVen.Series(1).LabelsVisibility = True

        ' The Gastos totals are zeroed before they are accumulated.
        TotMesG(1) = 0
        TotMesG(2) = 0
        TotMesG(3) = 0
        TotMesG(4) = 0
        TotMesG(5) = 0
        TotMesG(6) = 0
        TotMesG(7) = 0
        TotMesG(8) = 0
        TotMesG(9) = 0
        TotMesG(10) = 0
        TotMesG(11) = 0
        TotMesG(12) = 0

        '--- Gastos---'
        strSQL = "SELECT  SUM(numEnero) AS nEne, SUM(numFebrero) AS nFeb, SUM(numMarzo) AS nMar, SUM(numAbril) AS nAbr, SUM(numMayo) AS nMay, SUM(numJunio) AS nJun, SUM(numJulio) AS nJul, SUM(numAgosto) AS nAgo, SUM(numSeptiembre) AS nSep, SUM(numOctubre) AS nOct, SUM(numNoviembre) AS nNov, SUM(numDiciembre) AS nDic " & _
                                "FROM SituacionEmp " & _
                                "WHERE strTipo='Gastos' " & _
                                "GROUP BY numEnero, numFebrero, numMarzo, numAbril, numMayo, numJunio, numJulio, numAgosto, numSeptiembre, numOctubre, numNoviembre, numDiciembre"
        ' The Gastos rows are summed the same way, so the grouped rows again add up to the full
        ' monthly totals.
        dtGraficos = objFunciones.LlenarDataTable(strSQL)
        For Each drSQL As DataRow In dtGraficos.Rows
            TotMesG(1) += drSQL("nEne")
            TotMesG(2) += drSQL("nFeb")
            TotMesG(3) += drSQL("nMar")
            TotMesG(4) += drSQL("nAbr")
            TotMesG(5) += drSQL("nMay")
            TotMesG(6) += drSQL("nJun")
            TotMesG(7) += drSQL("nJul")
            TotMesG(8) += drSQL("nAgo")
            TotMesG(9) += drSQL("nSep")
            TotMesG(10) += drSQL("nOct")
            TotMesG(11) += drSQL("nNov")
            TotMesG(12) += drSQL("nDic")
        Next

        ' The Gastos points go to series 2 of ChartComVen.
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Ene", {objFunciones.RedondearDec(TotMesG(1), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Feb", {objFunciones.RedondearDec(TotMesG(2), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Mar", {objFunciones.RedondearDec(TotMesG(3), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Abr", {objFunciones.RedondearDec(TotMesG(4), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("May", {objFunciones.RedondearDec(TotMesG(5), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Jun", {objFunciones.RedondearDec(TotMesG(6), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Jul", {objFunciones.RedondearDec(TotMesG(7), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Ago", {objFunciones.RedondearDec(TotMesG(8), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Sep", {objFunciones.RedondearDec(TotMesG(9), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Oct", {objFunciones.RedondearDec(TotMesG(10), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Nov", {objFunciones.RedondearDec(TotMesG(11), 2)}))
        Me.ChartComVen.Series(2).Points.Add(New SeriesPoint("Dic", {objFunciones.RedondearDec(TotMesG(12), 2)}))

        Me.ChartComVen.CrosshairOptions.ShowArgumentLabels = True
        Me.ChartComVen.CrosshairOptions.ShowValueLabels = True
        Me.ChartComVen.CrosshairOptions.ShowValueLine = True
        Me.ChartComVen.Series(2).LabelsVisibility = True

        ' The Entradas totals are zeroed before they are accumulated.
        TotMesE(1) = 0
        TotMesE(2) = 0
        TotMesE(3) = 0
        TotMesE(4) = 0
        TotMesE(5) = 0
        TotMesE(6) = 0
        TotMesE(7) = 0
        TotMesE(8) = 0
        TotMesE(9) = 0
        TotMesE(10) = 0
        TotMesE(11) = 0
        TotMesE(12) = 0

        '--- Entradas ---' 
        strSQL = "SELECT  SUM(numEnero) AS nEne, SUM(numFebrero) AS nFeb, SUM(numMarzo) AS nMar, SUM(numAbril) AS nAbr, SUM(numMayo) AS nMay, SUM(numJunio) AS nJun, SUM(numJulio) AS nJul, SUM(numAgosto) AS nAgo, SUM(numSeptiembre) AS nSep, SUM(numOctubre) AS nOct, SUM(numNoviembre) AS nNov, SUM(numDiciembre) AS nDic " & _
                                "FROM SituacionEmp " & _
                                "WHERE strTipo='Entradas' " & _
                                "GROUP BY numEnero, numFebrero, numMarzo, numAbril, numMayo, numJunio, numJulio, numAgosto, numSeptiembre, numOctubre, numNoviembre, numDiciembre"
        ' The Entradas result goes into its own table variable, dtGraficosG, while the other three
        ' loads share dtGraficos. The summing is otherwise the same.
        Dim dtGraficosG As DataTable = objFunciones.LlenarDataTable(strSQL)

        For Each drSQL As DataRow In dtGraficosG.Rows
            TotMesE(1) += drSQL("nEne")
            TotMesE(2) += drSQL("nFeb")
            TotMesE(3) += drSQL("nMar")
            TotMesE(4) += drSQL("nAbr")
            TotMesE(5) += drSQL("nMay")
            TotMesE(6) += drSQL("nJun")
            TotMesE(7) += drSQL("nJul")
            TotMesE(8) += drSQL("nAgo")
            TotMesE(9) += drSQL("nSep")
            TotMesE(10) += drSQL("nOct")
            TotMesE(11) += drSQL("nNov")
            TotMesE(12) += drSQL("nDic")
        Next
        ' The Entradas points go to series 3, the last series that ChartComVen uses here.
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Ene", {objFunciones.RedondearDec(TotMesE(1), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Feb", {objFunciones.RedondearDec(TotMesE(2), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Mar", {objFunciones.RedondearDec(TotMesE(3), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Abr", {objFunciones.RedondearDec(TotMesE(4), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("May", {objFunciones.RedondearDec(TotMesE(5), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Jun", {objFunciones.RedondearDec(TotMesE(6), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Jul", {objFunciones.RedondearDec(TotMesE(7), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Ago", {objFunciones.RedondearDec(TotMesE(8), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Sep", {objFunciones.RedondearDec(TotMesE(9), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Oct", {objFunciones.RedondearDec(TotMesE(10), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Nov", {objFunciones.RedondearDec(TotMesE(11), 2)}))
        Me.ChartComVen.Series(3).Points.Add(New SeriesPoint("Dic", {objFunciones.RedondearDec(TotMesE(12), 2)}))

        Me.ChartComVen.CrosshairOptions.ShowArgumentLabels = True
        Me.ChartComVen.CrosshairOptions.ShowValueLabels = True
        Me.ChartComVen.CrosshairOptions.ShowValueLine = True
        Me.ChartComVen.Series(3).LabelsVisibility = True

        ' These four locals start at 0 and add up each type's twelve monthly totals for the chart
        ' title. Tot is Ventas, Tot1 is Compras, Tot2 is Gastos and Tot3 is Entradas.
        Dim Tot As Single
        Dim Tot1 As Single
        Dim Tot2 As Single
        Dim Tot3 As Single
        ' Only slots 1 to 12 are summed, which matches the slots filled by the loading loops.
        For i As Integer = 1 To 12
            Tot += TotMesV(i)
            Tot1 += TotMesC(i)
            Tot2 += TotMesG(i)
            Tot3 += TotMesE(i)
        Next

        ' The title shows the year from txtAño next to the four yearly totals. Each total is
        ' passed through objFunciones.RedondearDec with 2, the same call used for the plotted
        ' points.
        Me.ChartComVen.Titles(0).Text = "Año: " & txtAño.EditValue & "       " & "Ventas: " & objFunciones.RedondearDec(Tot, 2) & "       " & "Compras: " & objFunciones.RedondearDec(Tot1, 2) & "       " & "Gastos: " & objFunciones.RedondearDec(Tot2, 2) & "       " & "Entradas: " & objFunciones.RedondearDec(Tot3, 2)

        ' The chart is animated only after all four series and the title are in place. This way
        ' one animation covers the whole load.
        Me.ChartComVen.AnimationStartMode = ChartAnimationMode.OnDataChanged
        Me.ChartComVen.Animate()


        '==================================================================================
        '=== Estado de la Empresa =========================================================
        '==================================================================================
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Ene", {objFunciones.RedondearDec(TotMesV(1) - TotMesC(1) + TotMesE(1) - TotMesG(1), 2)}))
        ' Each month's balance is Ventas minus Compras plus Entradas minus Gastos. For example,
        ' 1000 in sales, 400 in purchases, 50 in income and 200 in expenses give 1000 - 400 + 50 -
        ' 200 = 450. Negative months are plotted as they come out. Ene is added on the line above
        ' with the same formula.
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Feb", {objFunciones.RedondearDec(TotMesV(2) - TotMesC(2) + TotMesE(2) - TotMesG(2), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Mar", {objFunciones.RedondearDec(TotMesV(3) - TotMesC(3) + TotMesE(3) - TotMesG(3), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Abr", {objFunciones.RedondearDec(TotMesV(4) - TotMesC(4) + TotMesE(4) - TotMesG(4), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("May", {objFunciones.RedondearDec(TotMesV(5) - TotMesC(5) + TotMesE(5) - TotMesG(5), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Jun", {objFunciones.RedondearDec(TotMesV(6) - TotMesC(6) + TotMesE(6) - TotMesG(6), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Jul", {objFunciones.RedondearDec(TotMesV(7) - TotMesC(7) + TotMesE(7) - TotMesG(7), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Ago", {objFunciones.RedondearDec(TotMesV(8) - TotMesC(8) + TotMesE(8) - TotMesG(8), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Sep", {objFunciones.RedondearDec(TotMesV(9) - TotMesC(9) + TotMesE(9) - TotMesG(9), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Oct", {objFunciones.RedondearDec(TotMesV(10) - TotMesC(10) + TotMesE(10) - TotMesG(10), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Nov", {objFunciones.RedondearDec(TotMesV(11) - TotMesC(11) + TotMesE(11) - TotMesG(11), 2)}))
        Me.ChartEstado.Series(0).Points.Add(New SeriesPoint("Dic", {objFunciones.RedondearDec(TotMesV(12) - TotMesC(12) + TotMesE(12) - TotMesG(12), 2)}))

        ' ChartEstado gets the same crosshair and label settings as ChartComVen, applied to its
        ' only series, series 0.
        Me.ChartEstado.CrosshairOptions.ShowArgumentLabels = True
        Me.ChartEstado.CrosshairOptions.ShowValueLabels = True
        Me.ChartEstado.CrosshairOptions.ShowValueLine = True
        Me.ChartEstado.Series(0).LabelsVisibility = True

        ' Total applies the monthly balance formula to all twelve months. It equals Tot - Tot1 +
        ' Tot3 - Tot2 apart from Single rounding, because the additions happen in a different
        ' order.
        Dim Total As Single
        For i As Integer = 1 To 12
            Total = Total + TotMesV(i) - TotMesC(i) + TotMesE(i) - TotMesG(i)
        Next
        ' The balance chart's title shows the same year as ChartComVen and the yearly balance,
        ' passed through RedondearDec with 2.
        Me.ChartEstado.Titles(0).Text = "Estado de la Empresa Año: " & txtAño.EditValue & " Total: " & objFunciones.RedondearDec(Total, 2)

        ' The balance chart is animated last, after its points and title are set. This makes it
        ' the final step of the method.
        Me.ChartEstado.AnimationStartMode = ChartAnimationMode.OnDataChanged
        Me.ChartEstado.Animate()

    End Sub

End Class
