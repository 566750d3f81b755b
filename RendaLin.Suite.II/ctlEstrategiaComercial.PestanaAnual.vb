' Builds the annual tab of the commercial strategy control. When the second page of TabPane is
' selected, it empties EstrategiaComercial_Anual and, only if grdEstrategiaView has rows, runs a
' fixed sequence of loading and percentage calls. It then binds ten grids to that table, one per
' strTipo value, each filtered to the year in sAñoElegido. There are five grids for facturación
' and five for margen bruto: targets, achieved, percentage achieved, amount still missing and
' amount exceeded. TabPane_Click drives the whole refresh, and choosing the first page hides
' TabComerciales and TabPane1 instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Charts.Model
Imports DevExpress.XtraCharts


Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Rebuilds or hides the annual view depending on which TabPane page is selected when it is
    ''' called. Only indices 1 and 0 are handled; any other index leaves data and visibility
    ''' untouched. All ten grid blocks follow one pattern: build a query for one strTipo of the
    ''' chosen year, set the column layout on ClsDiseño, then pass both to CrearColumnasGrid and
    ''' bind the result.
    ''' </summary>
    Public Sub TabPanel()
        ' One layout holder is reused for every grid. Each block overwrites sDatosGridView just
        ' before its own CrearColumnasGrid call, so a layout must never be set after the call it
        ' belongs to.
        Dim ClsDiseño As New Funciones.DiseñoGrid
        ' Index 1 is the second page, because SelectedPageIndex counts from zero.
        If TabPane.SelectedPageIndex = 1 Then
            Dim sSql As String

            ' The wait form opened here is closed only by CerrarFrmEspere at the end of this
            ' branch, after all ten grids are bound.
            Call AbrirFrmEspere()
            ' The DELETE has no WHERE, so every year and every strTipo is removed, not just
            ' sAñoElegido. Any rows the grids below show must therefore be written after this
            ' point, which is why the calculation calls must stay between this DELETE and the grid
            ' queries.
            objFunciones.ExecuteSql("DELETE FROM EstrategiaComercial_Anual")

            ' With an empty strategy grid the calculation calls are skipped, so the table stays as
            ' the DELETE left it and the grids bind to empty result sets. CargarGrafico still runs
            ' in that case.
            If grdEstrategiaView.RowCount > 0 Then
                ' The calls run in a fixed order: targets for both measures first, then achieved
                ' amounts, then the two percentage passes. Each receives the strTipo string that
                ' the matching grid query filters on later, so the literals here and in the WHERE
                ' clauses must stay identical.
                CargarObjetivos("OBJETIVOS FACTURACIÓN")
                CargarObjetivos("OBJETIVOS MARGEN BRUTO")
                Ventas("FACTURACIÓN CONSEGUIDA")
                ObjetivoMargenBruto("MARGEN BRUTO CONSEGUIDO")
                ' Porcentajes and PorcentajesMB come after all four amount loads, so any
                ' percentages they produce are calculated once the targets and achieved amounts
                ' are in place.
                Porcentajes()
                PorcentajesMB()
            End If
            ' Sits outside the RowCount check, so the chart is reloaded on every refresh. It is
            ' given the target and achieved facturación types.
            CargarGrafico("OBJETIVOS FACTURACIÓN", "FACTURACIÓN CONSEGUIDA")



            'Mostenimiento Objetivos
            'Objetivos Facturacion
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN' " &
                   "OR numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS OBJETIVOS FACTURACIÓN' "
            ' Each row is {caption, field, width, format}. The field names match the SELECT list,
            ' minus numID and strTipo. The widths add up to 1310: 70 for the year, 95 for eleven
            ' months, 100 for Septiembre and 95 for Total.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Importe"},
                                                  {"Febrero", "numFeb", "95", "Importe"},
                                                  {"Marzo", "numMar", "95", "Importe"},
                                                  {"Abril", "numAbr", "95", "Importe"},
                                                  {"Mayo", "numMay", "95", "Importe"},
                                                  {"Junio", "numJun", "95", "Importe"},
                                                  {"Julio", "numJul", "95", "Importe"},
                                                  {"Agosto", "numAgo", "95", "Importe"},
                                                  {"Septiembre", "numSep", "100", "Importe"},
                                                  {"Octubre", "numOct", "95", "Importe"},
                                                  {"Noviembre", "numNov", "95", "Importe"},
                                                  {"Diciembre", "numDic", "95", "Importe"},
                                                  {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' sAñoElegido is spliced into these queries unquoted, so it must hold numeric text for
            ' the SQL to parse. In the query above, AND binds tighter than OR, so the WHERE reads
            ' as (year and first type) OR (year and second type) and returns rows of either
            ' strTipo for that year only.
            grdObjetivosFac.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjetivosFac, grdObjetivosFacView, "OBJETIVOS FACTURACIÓN", ClsDiseño.sDatosGridView, "OBJETIVOS FACTURACIÓN", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' ShowViewCaption shows the DevExpress view caption bar above the rows. It is set
            ' after binding, as in every block.
            Me.grdObjetivosFacView.OptionsView.ShowViewCaption = True

            'Facturacion Conseguida
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='FACTURACIÓN CONSEGUIDA' "
            ' Same fourteen-column layout as the targets grid, with amounts formatted as Importe.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Importe"},
                                                  {"Febrero", "numFeb", "95", "Importe"},
                                                  {"Marzo", "numMar", "95", "Importe"},
                                                  {"Abril", "numAbr", "95", "Importe"},
                                                  {"Mayo", "numMay", "95", "Importe"},
                                                  {"Junio", "numJun", "95", "Importe"},
                                                  {"Julio", "numJul", "95", "Importe"},
                                                  {"Agosto", "numAgo", "95", "Importe"},
                                                  {"Septiembre", "numSep", "100", "Importe"},
                                                  {"Octubre", "numOct", "95", "Importe"},
                                                  {"Noviembre", "numNov", "95", "Importe"},
                                                  {"Diciembre", "numDic", "95", "Importe"},
                                                  {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' The same column order and widths as the targets grid keep months lined up across the
            ' stacked grids.
            grdFacConseguida.DataSource = objDesignerGridBand.CrearColumnasGrid(grdFacConseguida, grdFacConseguidaView, "FACTURACIÓN CONSEGUIDA", ClsDiseño.sDatosGridView, "FACTURACIÓN CONSEGUIDA", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            Me.grdFacConseguidaView.OptionsView.ShowViewCaption = True


            'Objetivos Facturación Conseguidos
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN CONSEGUIDOS'"
            ' Unlike the amount grids, every month and the Total use the Porcentaje format,
            ' because this strTipo holds ratios rather than amounts. Only the year stays Entero.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Porcentaje"},
                                                  {"Febrero", "numFeb", "95", "Porcentaje"},
                                                  {"Marzo", "numMar", "95", "Porcentaje"},
                                                  {"Abril", "numAbr", "95", "Porcentaje"},
                                                  {"Mayo", "numMay", "95", "Porcentaje"},
                                                  {"Junio", "numJun", "95", "Porcentaje"},
                                                  {"Julio", "numJul", "95", "Porcentaje"},
                                                  {"Agosto", "numAgo", "95", "Porcentaje"},
                                                  {"Septiembre", "numSep", "100", "Porcentaje"},
                                                  {"Octubre", "numOct", "95", "Porcentaje"},
                                                  {"Noviembre", "numNov", "95", "Porcentaje"},
                                                  {"Diciembre", "numDic", "95", "Porcentaje"},
                                                  {"Total", "numTotalObjetivo", "95", "Porcentaje"}}
            ' The query here ends without the trailing space the other queries have. Nothing is
            ' appended after it, so the SQL text still parses the same.
            grdObjFacConseguidos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjFacConseguidos, grdObjFacConseguidosView, "OBJETIVOS FACTURACIÓN CONSEGUIDOS", ClsDiseño.sDatosGridView, "OBJETIVOS FACTURACIÓN CONSEGUIDOS", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            Me.grdObjFacConseguidosView.OptionsView.ShowViewCaption = True

            'Objetivos Facturacion Que faltan Conseguir
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR' "
            ' Back to Importe formatting for the missing-amount rows.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Importe"},
                                                  {"Febrero", "numFeb", "95", "Importe"},
                                                  {"Marzo", "numMar", "95", "Importe"},
                                                  {"Abril", "numAbr", "95", "Importe"},
                                                  {"Mayo", "numMay", "95", "Importe"},
                                                  {"Junio", "numJun", "95", "Importe"},
                                                  {"Julio", "numJul", "95", "Importe"},
                                                  {"Agosto", "numAgo", "95", "Importe"},
                                                  {"Septiembre", "numSep", "100", "Importe"},
                                                  {"Octubre", "numOct", "95", "Importe"},
                                                  {"Noviembre", "numNov", "95", "Importe"},
                                                  {"Diciembre", "numDic", "95", "Importe"},
                                                  {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' The third argument is an empty string here, where the other grids pass their
            ' strTipo. The type filter still comes from sSql and the fifth argument.
            grdFacFaltaConseguir.DataSource = objDesignerGridBand.CrearColumnasGrid(grdFacFaltaConseguir, grdFacFaltaConseguirView, "", ClsDiseño.sDatosGridView, "OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' ShowViewCaption is still switched on, even though this grid's caption argument was
            ' left empty.
            Me.grdFacFaltaConseguirView.OptionsView.ShowViewCaption = True

            'Objetivos Facturacion Superados
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN SUPERADOS' "
            ' The same layout is rebuilt literally for each grid; changing a column means editing
            ' every copy.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Importe"},
                                                  {"Febrero", "numFeb", "95", "Importe"},
                                                  {"Marzo", "numMar", "95", "Importe"},
                                                  {"Abril", "numAbr", "95", "Importe"},
                                                  {"Mayo", "numMay", "95", "Importe"},
                                                  {"Junio", "numJun", "95", "Importe"},
                                                  {"Julio", "numJul", "95", "Importe"},
                                                  {"Agosto", "numAgo", "95", "Importe"},
                                                  {"Septiembre", "numSep", "100", "Importe"},
                                                  {"Octubre", "numOct", "95", "Importe"},
                                                  {"Noviembre", "numNov", "95", "Importe"},
                                                  {"Diciembre", "numDic", "95", "Importe"},
                                                  {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' The last facturación grid. The margen bruto blocks that follow repeat the same
            ' five-step pattern with their own strTipo values.
            grdObjFacSuper.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjFacSuper, grdObjFacSuperView, "OBJETIVOS FACTURACIÓN SUPERADOS", ClsDiseño.sDatosGridView, "OBJETIVOS FACTURACIÓN SUPERADOS", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            Me.grdObjFacSuperView.OptionsView.ShowViewCaption = True

            'Mostenimiento Objetivos de Margen Bruto
            'Objetivos de Margen Bruto
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO' "
            ' Target rows for margen bruto come from the CargarObjetivos call given this same
            ' literal.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Importe"},
                                                  {"Febrero", "numFeb", "95", "Importe"},
                                                  {"Marzo", "numMar", "95", "Importe"},
                                                  {"Abril", "numAbr", "95", "Importe"},
                                                  {"Mayo", "numMay", "95", "Importe"},
                                                  {"Junio", "numJun", "95", "Importe"},
                                                  {"Julio", "numJul", "95", "Importe"},
                                                  {"Agosto", "numAgo", "95", "Importe"},
                                                  {"Septiembre", "numSep", "100", "Importe"},
                                                  {"Octubre", "numOct", "95", "Importe"},
                                                  {"Noviembre", "numNov", "95", "Importe"},
                                                  {"Diciembre", "numDic", "95", "Importe"},
                                                  {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' A single-type filter, unlike the facturación targets query, which also accepts a
            ' second strTipo through OR.
            grdObjetivosMB.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjetivosMB, grdObjetivosMBView, "OBJETIVOS MARGEN BRUTO", ClsDiseño.sDatosGridView, "OBJETIVOS MARGEN BRUTO", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            Me.grdObjetivosMBView.OptionsView.ShowViewCaption = True

            'Margen Bruto Conseguido
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='MARGEN BRUTO CONSEGUIDO' "
            ' The achieved-margin literal matches the one passed to ObjetivoMargenBruto above.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Importe"},
                                                  {"Febrero", "numFeb", "95", "Importe"},
                                                  {"Marzo", "numMar", "95", "Importe"},
                                                  {"Abril", "numAbr", "95", "Importe"},
                                                  {"Mayo", "numMay", "95", "Importe"},
                                                  {"Junio", "numJun", "95", "Importe"},
                                                  {"Julio", "numJul", "95", "Importe"},
                                                  {"Agosto", "numAgo", "95", "Importe"},
                                                  {"Septiembre", "numSep", "100", "Importe"},
                                                  {"Octubre", "numOct", "95", "Importe"},
                                                  {"Noviembre", "numNov", "95", "Importe"},
                                                  {"Diciembre", "numDic", "95", "Importe"},
                                                  {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' Bound after the targets grid, in the same relative order as the facturación section.
            grdMBConseguido.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMBConseguido, grdMBConseguidoView, "MARGEN BRUTO CONSEGUIDO", ClsDiseño.sDatosGridView, "MARGEN BRUTO CONSEGUIDO", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            Me.grdMBConseguidoView.OptionsView.ShowViewCaption = True

            'Objetivos Margen Bruto Conseguidos
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO CONSEGUIDOS'"
            ' Percentage layout again, matching the facturación conseguidos grid so both sections
            ' read the same way.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Porcentaje"},
                                                  {"Febrero", "numFeb", "95", "Porcentaje"},
                                                  {"Marzo", "numMar", "95", "Porcentaje"},
                                                  {"Abril", "numAbr", "95", "Porcentaje"},
                                                  {"Mayo", "numMay", "95", "Porcentaje"},
                                                  {"Junio", "numJun", "95", "Porcentaje"},
                                                  {"Julio", "numJul", "95", "Porcentaje"},
                                                  {"Agosto", "numAgo", "95", "Porcentaje"},
                                                  {"Septiembre", "numSep", "100", "Porcentaje"},
                                                  {"Octubre", "numOct", "95", "Porcentaje"},
                                                  {"Noviembre", "numNov", "95", "Porcentaje"},
                                                  {"Diciembre", "numDic", "95", "Porcentaje"},
                                                  {"Total", "numTotalObjetivo", "95", "Porcentaje"}}
            ' Like its facturación counterpart, this query has no trailing space after the closing
            ' quote.
            grdObjMBConseguidos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjMBConseguidos, grdObjMBConseguidosView, "OBJETIVOS MARGEN BRUTO CONSEGUIDOS", ClsDiseño.sDatosGridView, "OBJETIVOS MARGEN BRUTO CONSEGUIDOS", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            Me.grdObjMBConseguidosView.OptionsView.ShowViewCaption = True

            'Objetivos Margen Bruto Falta Conseeguir
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR' "
            ' Amount layout for the margin still missing.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Importe"},
                                                  {"Febrero", "numFeb", "95", "Importe"},
                                                  {"Marzo", "numMar", "95", "Importe"},
                                                  {"Abril", "numAbr", "95", "Importe"},
                                                  {"Mayo", "numMay", "95", "Importe"},
                                                  {"Junio", "numJun", "95", "Importe"},
                                                  {"Julio", "numJul", "95", "Importe"},
                                                  {"Agosto", "numAgo", "95", "Importe"},
                                                  {"Septiembre", "numSep", "100", "Importe"},
                                                  {"Octubre", "numOct", "95", "Importe"},
                                                  {"Noviembre", "numNov", "95", "Importe"},
                                                  {"Diciembre", "numDic", "95", "Importe"},
                                                  {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' Empty caption argument, as with the facturación missing-amount grid.
            grdMBFaltaConseguir.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMBFaltaConseguir, grdMBFaltaConseguirView, "", ClsDiseño.sDatosGridView, "OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            Me.grdMBFaltaConseguirView.OptionsView.ShowViewCaption = True

            'Objetivos Margen Bruto Superados
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo " &
                   "FROM EstrategiaComercial_Anual " &
                   "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO SUPERADOS' "
            ' The last layout of the method.
            ClsDiseño.sDatosGridView = New String(,) {{"Año ", "numAño", "70", "Entero"},
                                                  {"Enero", "numEne", "95", "Importe"},
                                                  {"Febrero", "numFeb", "95", "Importe"},
                                                  {"Marzo", "numMar", "95", "Importe"},
                                                  {"Abril", "numAbr", "95", "Importe"},
                                                  {"Mayo", "numMay", "95", "Importe"},
                                                  {"Junio", "numJun", "95", "Importe"},
                                                  {"Julio", "numJul", "95", "Importe"},
                                                  {"Agosto", "numAgo", "95", "Importe"},
                                                  {"Septiembre", "numSep", "100", "Importe"},
                                                  {"Octubre", "numOct", "95", "Importe"},
                                                  {"Noviembre", "numNov", "95", "Importe"},
                                                  {"Diciembre", "numDic", "95", "Importe"},
                                                  {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' The final grid bind; after it only visibility changes remain.
            grdObjMBSuper.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjMBSuper, grdObjMBSuperView, "OBJETIVOS MARGEN BRUTO SUPERADOS", ClsDiseño.sDatosGridView, "OBJETIVOS MARGEN BRUTO SUPERADOS", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            Me.grdObjMBSuperView.OptionsView.ShowViewCaption = True

            ' The annual page and TabPane1 are revealed only after every grid is bound, so they
            ' never appear half-loaded.
            Me.TabComerciales.PageVisible = True
            Me.TabPane1.Visible = True
            ' Closes the wait form opened at the start of this branch.
            Call CerrarFrmEspere()
        End If
        ' Index 0 is the first page. Leaving the annual view hides both containers, but the table
        ' and grids keep their last contents until the next refresh.
        If TabPane.SelectedPageIndex = 0 Then
            Me.TabComerciales.PageVisible = False
            Me.TabPane1.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Runs on each Click of TabPane and reads SelectedPageIndex at that moment. Every click while
    ''' the second page is selected repeats the full DELETE and reload.
    ''' </summary>
    Private Sub TabPane_Click(sender As Object, e As EventArgs) Handles TabPane.Click
        Call TabPanel()
    End Sub
End Class
