' Builds a company status view from accounting data: AsientosManual turns each account starting
' with 6 or 7 in Asientos_tmp into one SituacionEmp row holding twelve monthly totals and a yearly
' total. CargarRejilla then purges zero-total rows and loads the rest into a banded grid grouped
' by strTipo, with per-month sums. The grid also gets an unbound sparkline column whose values
' come from grdAuxiliarView_CustomUnboundColumnData, which reads the twelve month fields of each
' row. On load the form creates empty chart series, restores the year and excluded series from the
' stored table, and loads charts, grid and pending items. The Calcular button clears the charts
' and the whole SituacionEmp table, refills it and reloads the views in a fixed order.
Imports Funciones
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils

Partial Public Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Feeds the sparkline column built in CreaColumnsGridSituacion. On a read (IsGetData) it hands
    ''' the grid a List(Of Double) of the row's twelve month amounts in calendar order, January
    ''' first, which the sparkline editor draws as one line. The column is not checked, so every
    ''' unbound column of the view would get this list; only one is added. Each month field is
    ''' converted to Double implicitly, so those fields must hold numbers rather than DBNull.
    ''' </summary>
    Private Sub grdAuxiliarView_CustomUnboundColumnData(sender As Object, e As Base.CustomColumnDataEventArgs) Handles grdAuxiliarView.CustomUnboundColumnData
        Dim lstValores As List(Of Double)
        Dim dr As DataRowView

        If e.IsGetData Then
            lstValores = New List(Of Double)

            dr = CType(e.Row, DataRowView)
            lstValores.Add(dr("numEnero"))
            lstValores.Add(dr("numFebrero"))
            lstValores.Add(dr("numMarzo"))
            lstValores.Add(dr("numAbril"))
            lstValores.Add(dr("numMayo"))
            lstValores.Add(dr("numJunio"))
            lstValores.Add(dr("numJulio"))
            lstValores.Add(dr("numAgosto"))
            lstValores.Add(dr("numSeptiembre"))
            lstValores.Add(dr("numOctubre"))
            lstValores.Add(dr("numNoviembre"))
            lstValores.Add(dr("numDiciembre"))

            e.Value = lstValores
        End If

    End Sub

    ''' <summary>
    ''' Builds the grid over sTabla from lSql: column layout, grouping, footer sums and the
    ''' sparkline column, then binds the returned table. Each layout row is caption, field name,
    ''' width and a format kind, passed through to CrearColumnasGrid.
    ''' </summary>
    Private Sub CreaColumnsGridSituacion(ByVal sTabla As String, ByVal lSql As String)
        Dim objDatosGridView As New Funciones.DiseñoGrid
        Dim souceTmp As DataTable
        Dim dsDatos As New DataSet
        Dim k As Integer = 0
        ' With k at 0 this array has a single slot, so the loop below creates exactly one
        ' sparkline column.
        Dim campoSparkLines(k) As BandedGridColumn
        Dim repoSparkLines As DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit
        Dim viewSpark As DevExpress.Sparkline.SparklineViewBase
        Dim gcsi As DevExpress.XtraGrid.GridGroupSummaryItem

        ' The annual column caption embeds txtAño, so the year must be set before this runs, as
        ' both callers ensure.
        objDatosGridView.sDatosGridView = {{"Cuenta", "strCuenta", "90", "Texto"},
                         {"Título", "strTitulo", "200", "Texto"},
                         {"Importe Total Año " & CStr(txtAño.EditValue), "numImpAnual", "110", "Importe"},
                         {"Enero", "numEnero", "80", "Importe"},
                         {"Febrero", "numFebrero", "95", "Importe"},
                         {"Marzo", "numMarzo", "80", "Importe"},
                         {"Abril", "numAbril", "80", "Importe"},
                         {"Mayo", "numMayo", "95", "Importe"},
                         {"Junio", "numJunio", "95", "Importe"},
                         {"Julio", "numJulio", "95", "Importe"},
                         {"Agosto", "numAgosto", "95", "Importe"},
                         {"Septiembre", "numSeptiembre", "95", "Importe"},
                         {"Octubre", "numOctubre", "95", "Importe"},
                         {"Noviembre", "numNoviembre", "95", "Importe"},
                         {"Diciembre", "numDiciembre", "95", "Importe"},
                         {"Año", "numYear", "80", "Entero"},
                         {"Tipo", "strTipo", "100", "Texto"},
                         {"Código", "numCodigo", "100", "Entero"}}

        ' CrearColumnasGrid creates the columns from the layout and returns the DataTable that
        ' becomes the grid's data source.
        souceTmp = objDesignerGridBand.CrearColumnasGrid(Me.grdAuxiliar, Me.grdAuxiliarView, "Listado de Ventas, Compras, Gastos y Entradas del Año: " & txtAño.EditValue, objDatosGridView.sDatosGridView, "Estado Empresa", sTabla, lSql, False, False, False, False, False, Nothing)
        dsDatos.Tables.Add(souceTmp)

        grdAuxiliarView.OptionsView.ShowViewCaption = False
        grdAuxiliar.DataSource = souceTmp

        ' Rows are grouped by strTipo, such as the Gastos and Entradas rows written by
        ' AsientosManual, and the groups are expanded at the end of this method.
        objFunciones.CrearGrupoGRID(grdAuxiliar, grdAuxiliarView, "strTipo", True, 1)
        ' Each month and the annual total get a per-group Sum summary shown as currency with two
        ' decimals.
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numEnero", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numFebrero", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numMarzo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numAbril", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numMayo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numJunio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numJulio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numAgosto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numSeptiembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numOctubre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numNoviembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numDiciembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdAuxiliarView, "numImpAnual", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        For c As Integer = 0 To k

            campoSparkLines(c) = grdAuxiliarView.Columns.AddField("CampoSparkLine")
            campoSparkLines(c).Caption = "Gráfico"
            campoSparkLines(c).Width = 255

            ' An Object unbound type lets the cell carry the whole list supplied by
            ' CustomUnboundColumnData instead of a single scalar.
            campoSparkLines(c).UnboundType = DevExpress.Data.UnboundColumnType.Object

            campoSparkLines(c).OwnerBand = grdAuxiliarView.Bands(0)
            campoSparkLines(c).Visible = True
            campoSparkLines(c).OptionsColumn.ReadOnly = False
            ' ReadOnly is off, but AllowEdit False keeps the chart cells from opening an editor.
            campoSparkLines(c).OptionsColumn.AllowEdit = False
            campoSparkLines(c).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next

        repoSparkLines = New DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit()

        ' Start, end, highest and lowest months are marked on each row's line.
        viewSpark = repoSparkLines.View
        viewSpark.HighlightEndPoint = True
        viewSpark.HighlightMaxPoint = True
        viewSpark.HighlightMinPoint = True
        viewSpark.HighlightStartPoint = True

        gcsi = New DevExpress.XtraGrid.GridGroupSummaryItem()
        gcsi.FieldName = "CampoSparkLine"
        gcsi.SummaryType = DevExpress.Data.SummaryItemType.Count
        ' The format has no placeholder, so the group footer shows only this label and the counted
        ' value is never printed.
        gcsi.DisplayFormat = "Total Año:"
        ' Places the label under the sparkline column in each group footer rather than in the
        ' group row.
        gcsi.ShowInGroupColumnFooter = grdAuxiliarView.Columns("CampoSparkLine")
        grdAuxiliarView.GroupSummary.Add(gcsi)

        campoSparkLines(0).ColumnEdit = repoSparkLines
        ' Moves the sparkline to visible position 3, right after the first three visible columns
        ' and ahead of the month columns.
        grdAuxiliarView.Columns("CampoSparkLine").ColVIndex = 3
        grdAuxiliarView.ExpandAllGroups()
    End Sub

    Private Sub CargarRejilla()
        Dim lSql As String

        ' Zero-total rows are deleted from the table itself, not just hidden, so every account
        ' that AsientosManual inserted with no movement disappears here.
        lSql = "DELETE FROM SituacionEmp WHERE numImpAnual=0"
        objFunciones.ExecuteSql(lSql)

        ' Largest yearly totals come first within each strTipo group.
        lSql = "SELECT * FROM SituacionEmp ORDER BY numImpAnual DESC "
        CreaColumnsGridSituacion("SituacionEmp", lSql)
    End Sub

    ''' <summary>
    ''' Aggregates Asientos_tmp per account into monthly and yearly amounts and inserts one
    ''' SituacionEmp row per account, tagging it with the year and the selected series.
    ''' </summary>
    Private Sub AsientosManual()
        Dim lSql As String
        Dim impAnual As Decimal
        Dim dtAsen As DataTable
        Dim drAsen As DataRow
        Dim drTmp As DataRow
        Dim sInsertFields, sInsertValues As String
        Dim ultimoid As Long
        Dim Cuenta, Titulo As String
        Dim mes As Integer
        ' Indices run 0 to 12; the month number 1 to 12 is used directly as the index, so slot 0
        ' stays unused.
        Dim Importes(12) As Decimal

        ' A zero year falls back to the current year, which is also stored in numYear for every
        ' inserted row.
        If txtAño.EditValue = 0 Then txtAño.EditValue = Year(Now)

        lSql = "SELECT DISTINCT strCuenta FROM Asientos_tmp WHERE (LEFT(strCuenta, 1) = '6') OR (LEFT(strCuenta, 1) = '7')"
        dtAsen = objFunciones.LlenarDataTable(lSql)
        ' For Each captured the first table's Rows collection once, so reassigning dtAsen inside
        ' the loop does not change which accounts are visited.
        For Each drAsen In dtAsen.Rows
            ' Sums are grouped by month only, so entries of that account from any year in the same
            ' month add together; quotes in the account are doubled for the SQL literal.
            lSql = "SELECT DATEPART(mm, fecFecha) AS Mes, SUM(numDebe) AS Debe, SUM(numHaber) AS haber, strCuenta, strTitulo FROM Asientos_tmp WHERE strCuenta='" & Replace(objFunciones.QuitarNulo(drAsen("strCuenta")), "'", "''") & "' GROUP BY DATEPART(mm, fecFecha), strCuenta, strTitulo"
            dtAsen = objFunciones.LlenarDataTable(lSql)

            For Each drTmp In dtAsen.Rows
                Cuenta = objFunciones.QuitarNulo(drTmp("strCuenta"))
                Titulo = objFunciones.QuitarNulo(drTmp("strTitulo"))

                ' Accounts starting with 6 accumulate the Debe column and are stored as 'Gastos'.
                ' Every other account accumulates Haber and is stored as 'Entradas'.
                If Strings.Left(Cuenta, 1) = "6" Then
                    ' If one account appears under two titles, both rows land in the same month.
                    ' For example, Debe of 120 and 80 in March gives Importes(3) = 200 and adds
                    ' 200 to impAnual, while Titulo keeps whichever row came last.
                    Importes(CInt(drTmp("Mes"))) += objFunciones.QuitarNuloN(drTmp("Debe"))
                    impAnual = impAnual + objFunciones.QuitarNuloN(drTmp("Debe"))
                Else
                    Importes(CInt(drTmp("Mes"))) += objFunciones.QuitarNuloN(drTmp("Haber"))
                    impAnual = impAnual + objFunciones.QuitarNuloN(drTmp("Haber"))
                End If
            Next


            sInsertFields = "numId"
            ' numId is fetched per account after the previous insert, so each new row queries the
            ' table again.
            ultimoid = objFunciones.ContadorPorMaximo("SituacionEmp", "numId")
            sInsertValues = ultimoid

            sInsertFields = sInsertFields & ",numEnero"
            ' Each amount goes through PuntosXComas before it is appended to the SQL text; the
            ' twelve steps below follow the same pattern.
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(1), False)

            sInsertFields = sInsertFields & ",numFebrero"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(2), False)

            sInsertFields = sInsertFields & ",numMarzo"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(3), False)

            sInsertFields = sInsertFields & ",numAbril"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(4), False)

            sInsertFields = sInsertFields & ",numMayo"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(5), False)

            sInsertFields = sInsertFields & ",numJunio"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(6), False)

            sInsertFields = sInsertFields & ",numJulio"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(7), False)

            sInsertFields = sInsertFields & ",numAgosto"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(8), False)

            sInsertFields = sInsertFields & ",numSeptiembre"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(9), False)

            sInsertFields = sInsertFields & ",numOctubre"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(10), False)

            sInsertFields = sInsertFields & ",numNoviembre"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(11), False)

            sInsertFields = sInsertFields & ",numDiciembre"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(Importes(12), False)

            sInsertFields = sInsertFields & ",numImpAnual"
            sInsertValues = sInsertValues & "," & objFunciones.PuntosXComas(impAnual, False)

            sInsertFields = sInsertFields & ",numCodigo"
            ' numCodigo is fixed at 0 for every row built from entries.
            sInsertValues = sInsertValues & ",0"

            sInsertFields = sInsertFields & ",strCuenta"
            sInsertValues = sInsertValues & ",'" & Replace(objFunciones.QuitarNulo(Cuenta), "'", "''") & "'"

            sInsertFields = sInsertFields & ",strTitulo"
            sInsertValues = sInsertValues & ",'" & Replace(objFunciones.QuitarNulo(Titulo), "'", "''") & "'"

            sInsertFields = sInsertFields & ",strTipo"
            ' strTipo follows the same prefix rule as the accumulation above: a leading 6 gives
            ' Gastos and anything else Entradas.
            If Strings.Left(Cuenta, 1) = "6" Then
                sInsertValues = sInsertValues & ",'Gastos'"
            Else
                sInsertValues = sInsertValues & ",'Entradas'"
            End If

            sInsertFields = sInsertFields & ",numYear"
            sInsertValues = sInsertValues & "," & txtAño.EditValue

            sInsertFields = sInsertFields & ",strSerieExcluida"
            ' Stores the series picked in slueSerie, which the form's Load handler reads back to
            ' restore the selection.
            sInsertValues = sInsertValues & ",'" & Replace(objFunciones.QuitarNulo(slueSerie.EditValue), "'", "''") & "'"

            ' The insert runs only for prefixes 6 or 7, matching the filter of the first query.
            If Strings.Left(Cuenta, 1) = "7" Or Strings.Left(Cuenta, 1) = "6" Then
                lSql = "INSERT INTO SituacionEmp (" & sInsertFields & ") VALUES (" & sInsertValues & ")"
                objFunciones.ExecuteSql(lSql)
            End If

            ' Totals, account and title are reset so the next account starts from zero and does
            ' not inherit these amounts.
            For mes = 1 To 12
                Importes(mes) = 0
            Next
            impAnual = 0

            Cuenta = ""
            Titulo = ""
        Next

    End Sub
    ''' <summary>
    ''' Sets up search controls, the series lookup and empty chart series, restores year and series
    ''' from saved data, then loads charts, grid, pending items and sales.
    ''' </summary>
    Private Sub frmSituacionEmp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lSql As String
        Dim dtAño As DataTable
        Dim drAño As DataRow

        Dim objDatosGridView As New Funciones.DiseñoGrid

        objFunciones.InicializaForm(Me, "")

        ' Both grids get their own search control bound to the same form name.
        objBuscarGrid.InicializaControlBuscar(Me.grdAuxiliar, Me.grdAuxiliarView, Me.Name, ctlBuscar, False)
        objBuscarGrid.InicializaControlBuscar(Me.GridControl1, Me.BandedGridView1, Me.Name, CtlBuscarEvol, False)

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")

        'Grafico 1
        Dim lVentas, lCompras As Series
        ' Series are created empty and named here; nothing in this handler adds points to them.
        lVentas = New Series("Ventas", ViewType.Bar)
        lCompras = New Series("Compras", ViewType.Bar)

        'Cargamos los datos del grafico de Ventas y Compras
        ChartComVen.Series.Add(lVentas)
        ChartComVen.Series.Add(lCompras)

        Dim lGastos, lEntradas As Series
        lGastos = New Series("Gastos", ViewType.Bar)
        lEntradas = New Series("Entradas", ViewType.Bar)

        'Cargamos los datos del grafico de Gastos y Entradas
        ChartComVen.Series.Add(lGastos)
        ChartComVen.Series.Add(lEntradas)

        Dim lBeneficio, lCobros, lPagos As Series

        'Grafico 2
        lBeneficio = New Series("Estado", ViewType.Area)
        ChartEstado.Series.Add(lBeneficio)

        'Grafico 3
        lCobros = New Series("Cobros", ViewType.Line)
        lPagos = New Series("Pagos", ViewType.Line)
        ChartVtos.Series.Add(lCobros)
        ChartVtos.Series.Add(lPagos)

        ' Only one row is read, with no ORDER BY. Rows written by AsientosManual in one run all
        ' share the same year and series.
        lSql = "SELECT TOP 1 strSerieExcluida, numYear FROM SituacionEmp"
        dtAño = objFunciones.LlenarDataTable(lSql)
        If dtAño.Rows.Count = 1 Then
            drAño = dtAño.Rows(0)
            txtAño.EditValue = drAño("numYear")
            slueSerie.EditValue = drAño("strSerieExcluida")
        Else
            ' On an empty table the year defaults to the current one and slueSerie keeps its
            ' loaded value.
            txtAño.EditValue = Year(Now)
        End If

        CargarGraficos()
        ' CargarRejilla also deletes zero-total rows, so opening the form alters the stored table.
        CargarRejilla()
        VtosPendientes()
        Ventas()
    End Sub

    ''' <summary>
    ''' Recalculates everything: clears all chart points, empties SituacionEmp, refills it through
    ''' the three loaders and reloads charts, grid and pending items.
    ''' </summary>
    Private Sub nbCalcular_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCalcular.ElementClick
        Dim lstPuntos As List(Of SeriesPoint)
        Dim pointRow As SeriesPoint

        ' Years before 2011 end the handler silently, leaving charts and table untouched.
        If txtAño.EditValue < 2011 Then Exit Sub
        lstPuntos = New List(Of SeriesPoint)

        Dim i As Integer = 0
        For i = 0 To ChartComVen.Series.Count - 1
            ' Points are copied to a list first, because removing them from Points while For Each
            ' walks that same collection would break the enumeration.
            For Each pointRow In ChartComVen.Series(i).Points
                lstPuntos.Add(pointRow)
            Next
            For Each punto In lstPuntos
                ChartComVen.Series(i).Points.Remove(punto)
            Next
        Next

        For i = 0 To ChartEstado.Series.Count - 1
            For Each pointRow In ChartEstado.Series(i).Points
                lstPuntos.Add(pointRow)
            Next
            For Each punto In lstPuntos
                ChartEstado.Series(i).Points.Remove(punto)
            Next
        Next

        For i = 0 To ChartVtos.Series.Count - 1
            For Each pointRow In ChartVtos.Series(i).Points
                lstPuntos.Add(pointRow)
            Next
            For Each punto In lstPuntos
                ChartVtos.Series(i).Points.Remove(punto)
            Next
        Next

        ' The whole table is emptied, including rows of other years or series, because the loaders
        ' below only insert.
        objFunciones.ExecuteSql("DELETE FROM SituacionEmp")


        ' The loaders must run before CargarGraficos and CargarRejilla, which read the refilled
        ' table; Ventas is not rerun here.
        DatosVentasCompras()
        DatosSalidasEntradas()
        AsientosManual()
        CargarGraficos()
        CargarRejilla()
        VtosPendientes()

    End Sub

End Class
