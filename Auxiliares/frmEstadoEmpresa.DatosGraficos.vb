' Fills the SituacionEmp table with one row per customer, supplier or cash account for the year in
' txtAño, and handles clicks and drawing on the form's charts and grid footer. Each row holds
' twelve monthly totals and an annual total. DatosVentasCompras and DatosSalidasEntradas share one
' pattern: list the distinct codes, query that code's amounts for the year, fill a month-indexed
' array, build an INSERT from matched column and value strings, then reset the array before the
' next code. The chart click handlers point ChartBarController1 at the clicked chart and toggle
' its value labels. The footer handler rewrites each grid summary cell as currency text.
Partial Public Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes one SituacionEmp row per customer, tagged Ventas, and one per supplier, tagged
    ''' Compras, with that party's invoice totals per month of the chosen year.
    ''' </summary>
    Private Sub DatosVentasCompras()
        Dim strSql As String
        ' New Decimal(12) gives slots 0 to 12, so the month number 1 to 12 from DATEPART is used
        ' directly as the index and slot 0 stays unused.
        Dim strSuma() As Decimal = New Decimal(12) {}
        Dim SumaAnual As Decimal
        Dim cuenta As String
        Dim Descripcion As String
        Dim Mes As Integer
        Dim w As Integer
        Dim Indice As String
        Dim DatosInsert As String
        Dim strSerie As String
        Dim strTipo As String
        Dim strFiltroSerie As String

        'PASAR LOS DATOS DE LAS DIVERSAS VENTAS
        If txtAño.EditValue = 0 Then txtAño.EditValue = Year(Now)
        ' A year of zero is first replaced by the current year, so every query and the numYear
        ' column use the same value.
        Dim numAño As Integer = CInt(txtAño.EditValue)

        ' Pass 0 reads FacClientes and pass 1 reads FacProveedores. Each pass lists the distinct
        ' party codes that have invoices in any year.
        For w = 0 To 1
            If w = 0 Then
                strTipo = "FacClientes"
                strSerie = "Ventas"
                strSql = "SELECT DISTINCT numCdCliente FROM FacClientes"
            Else
                strTipo = "FacProveedores"
                strSerie = "Compras"
                strSql = "SELECT DISTINCT numCdProvedor FROM FacProveedores"
            End If
            Dim tb As DataTable = objFunciones.LlenarDataTable(strSql)
            Dim r As DataRow
            For Each r In tb.Rows
                If strSerie = "Ventas" Then
                    ' The series condition is added only when slueSerie holds a non-empty value.
                    ' Otherwise strFiltroSerie stays Nothing, which concatenates as empty text, so
                    ' the query has no series condition. Single quotes are doubled to keep the
                    ' value inside the SQL literal.
                    If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" Then
                        strFiltroSerie = " AND FacClientes.strSerie='" & Replace(CStr(slueSerie.EditValue), "'", "''") & "'"
                    End If
                    ' Grouping by month and party gives at most one row per month for this
                    ' customer, ordered by month.
                    strSql = "SELECT  DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(FacClientes.numTotalImporte) AS Suma, FacClientes.numCdCliente , Clientes.strNombre, Clientes.strCtaContable FROM FacClientes INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente WHERE (Year(FacClientes.fecFecha) = " & numAño & ") AND (FacClientes.numCdCliente = " & r("numCdCliente") & ") " & strFiltroSerie & " GROUP BY DATEPART(mm, FacClientes.fecFecha), FacClientes.numCdCliente, Clientes.strNombre, Clientes.strCtaContable ORDER BY mes"
                Else
                    If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" Then
                        strFiltroSerie = " AND FacProveedores.strSerie='" & Replace(CStr(slueSerie.EditValue), "'", "''") & "'"
                    End If
                    strSql = "SELECT  DATEPART(mm, FacProveedores.fecFecha) AS Mes, SUM(FacProveedores.numTotalImporte) AS Suma, FacProveedores.numCdProvedor , Proveedores.strNombre, Proveedores.strCtaContable FROM FacProveedores INNER JOIN Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor WHERE (Year(FacProveedores.fecFecha) = " & numAño & ") AND (FacProveedores.numCdProvedor = " & r("numCdProvedor") & ") " & strFiltroSerie & " GROUP BY DATEPART(mm, FacProveedores.fecFecha), FacProveedores.numCdProvedor, Proveedores.strNombre, Proveedores.strCtaContable ORDER BY mes"
                End If

                ' A party with no invoices in the year gives an empty table here, and a row is
                ' still inserted with all zeros and an empty account and title.
                Dim tb2 As DataTable = objFunciones.LlenarDataTable(strSql)
                Dim r2 As DataRow
                For Each r2 In tb2.Rows
                    Mes = r2("Mes")

                    ' A plain assignment is enough because the grouping gives one row per month,
                    ' while SumaAnual adds every row. For example, 200 in January and 300 in May
                    ' give strSuma(1)=200, strSuma(5)=300 and SumaAnual=500.
                    strSuma(Mes) = objFunciones.QuitarNuloN(r2("Suma"))
                    SumaAnual += objFunciones.QuitarNuloN(r2("Suma"))
                    ' The account and name come from the last row read; all rows here belong to
                    ' one party.
                    cuenta = objFunciones.QuitarNulo(r2("strCtaContable"))
                    Descripcion = objFunciones.QuitarNulo(r2("strNombre"))
                Next

                'Insertar
                'Codigo
                Indice = "numId"
                ' The id is requested before each insert, after the previous row's insert has
                ' already run.
                Dim numId As Long = objFunciones.ContadorPorMaximo("SituacionEmp", "numId")
                DatosInsert = numId

                ' Indice and DatosInsert grow in step: each column name appended must be matched
                ' by a value appended at the same position, or the INSERT pairs values with the
                ' wrong columns.
                Indice = Indice & ",numEnero"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(1), False)
                Indice = Indice & ",numFebrero"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(2), False)
                Indice = Indice & ",numMarzo"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(3), False)
                Indice = Indice & ",numAbril"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(4), False)
                Indice = Indice & ",numMayo"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(5), False)
                Indice = Indice & ",numJunio"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(6), False)
                Indice = Indice & ",numJulio"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(7), False)
                Indice = Indice & ",numAgosto"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(8), False)
                Indice = Indice & ",numSeptiembre"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(9), False)
                Indice = Indice & ",numOctubre"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(10), False)
                Indice = Indice & ",numNoviembre"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(11), False)
                Indice = Indice & ",numDiciembre"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(12), False)
                Indice = Indice & ",numImpAnual"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(SumaAnual, False)
                ' numCodigo takes the party code from the outer row, so it is set even when no
                ' invoices were found.
                Indice = Indice & ",numCodigo"
                If strSerie = "Ventas" Then
                    DatosInsert = DatosInsert & "," & r("numCdCliente")
                Else
                    DatosInsert = DatosInsert & "," & r("numCdProvedor")
                End If

                Indice = Indice & ",strCuenta"
                DatosInsert = DatosInsert & ",'" & Replace(objFunciones.QuitarNulo(cuenta), "'", "''") & "'"
                Indice = Indice & ",strTitulo"
                DatosInsert = DatosInsert & ",'" & Replace(objFunciones.QuitarNulo(Descripcion), "'", "''") & "'"
                Indice = Indice & ",strTipo"
                DatosInsert = DatosInsert & ",'" & objFunciones.QuitarNulo(strSerie) & "'"
                Indice = Indice & ",numYear"
                DatosInsert = DatosInsert & "," & numAño
                Indice = Indice & ",strSerieExcluida"
                ' strSerieExcluida stores the series value selected in slueSerie, or an empty
                ' string when none is selected.
                DatosInsert = DatosInsert & ",'" & Replace(objFunciones.QuitarNulo(slueSerie.EditValue), "'", "''") & "'"

                strSql = "INSERT INTO SituacionEmp (" & Indice & ") VALUES (" & DatosInsert & ")"

                objFunciones.ExecuteSql(strSql)

                ' The array is reused for every party. Without this reset, a month in which the
                ' next party has no invoices would keep the previous party's amount.
                For i = 1 To 12
                    strSuma(i) = 0
                Next

                SumaAnual = 0
                cuenta = ""
                Descripcion = ""

            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes SituacionEmp rows tagged Gastos and Entradas from cash movements with numCodigo 0,
    ''' one row per accounting account, summing each movement's amount into its month.
    ''' </summary>
    Private Sub DatosSalidasEntradas()
        Dim strSql As String
        Dim strSuma() As Decimal = New Decimal(12) {}
        Dim SumaAnual As Decimal
        Dim cuenta As String
        Dim Descripcion As String
        Dim Mes As Integer
        Dim w As Integer
        Dim Indice As String
        Dim DatosInsert As String
        Dim strSerie As String

        'PASAR LOS DATOS DE LAS DIVERSAS GASTOS/ENTRADAS
        If txtAño.EditValue = 0 Then txtAño.EditValue = Year(Now)
        Dim numAño As Integer = CInt(txtAño.EditValue)

        For w = 0 To 1
            If w = 0 Then strSerie = "Gastos" Else strSerie = "Entradas"
            ' The same account list is read on both passes. Whether a movement counts as Gastos or
            ' Entradas is decided only by bolPago in the per-account query.
            strSql = "SELECT DISTINCT strCuentaConta FROM CajaMovi WHERE numCodigo=0"
            Dim tb As DataTable = objFunciones.LlenarDataTable(strSql)
            Dim r As DataRow
            For Each r In tb.Rows
                ' Gastos takes movements with bolPago 1 and Entradas those with bolPago 0, both
                ' limited to the chosen year and this account.
                If strSerie = "Gastos" Then
                    strSql = "SELECT DATEPART(mm, fecFechaCaja) AS Mes, numImporte, strCuentaConta, strConcepto, strNombre FROM CajaMovi WHERE (numCodigo = 0) AND (YEAR(fecFechaCaja) = " & numAño & ") AND (strCuentaConta = '" & Replace(CStr(r("strCuentaConta")), "'", "''") & "') AND (bolPago =1) ORDER BY mes"
                Else
                    strSql = "SELECT DATEPART(mm, fecFechaCaja) AS Mes, numImporte, strCuentaConta, strConcepto, strNombre FROM CajaMovi WHERE (numCodigo = 0) AND (YEAR(fecFechaCaja) = " & numAño & ") AND (strCuentaConta = '" & Replace(CStr(r("strCuentaConta")), "'", "''") & "') AND (bolPago = 0) ORDER BY mes"
                End If

                Dim tb2 As DataTable = objFunciones.LlenarDataTable(strSql)
                Dim r2 As DataRow
                For Each r2 In tb2.Rows
                    Mes = r2("Mes")
                    ' The rows are individual movements, not grouped, so amounts are added. For
                    ' example, two March movements of 100 and 50 give strSuma(3)=150 and add 150
                    ' to SumaAnual.
                    strSuma(Mes) += objFunciones.QuitarNuloN(r2("numImporte"))
                    SumaAnual += objFunciones.QuitarNuloN(r2("numImporte"))
                    cuenta = objFunciones.QuitarNulo(r2("strCuentaConta"))
                    ' The title is the strNombre of the last movement read for the account.
                    Descripcion = objFunciones.QuitarNulo(r2("strNombre"))
                Next

                'Insertar
                'Codigo
                Indice = "numId"
                Dim numId As Long = objFunciones.ContadorPorMaximo("SituacionEmp", "numId")
                DatosInsert = numId

                Indice = Indice & ",numEnero"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(1), False)
                Indice = Indice & ",numFebrero"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(2), False)
                Indice = Indice & ",numMarzo"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(3), False)
                Indice = Indice & ",numAbril"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(4), False)
                Indice = Indice & ",numMayo"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(5), False)
                Indice = Indice & ",numJunio"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(6), False)
                Indice = Indice & ",numJulio"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(7), False)
                Indice = Indice & ",numAgosto"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(8), False)
                Indice = Indice & ",numSeptiembre"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(9), False)
                Indice = Indice & ",numOctubre"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(10), False)
                Indice = Indice & ",numNoviembre"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(11), False)
                Indice = Indice & ",numDiciembre"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(strSuma(12), False)
                Indice = Indice & ",numImpAnual"
                DatosInsert = DatosInsert & "," & objFunciones.PuntosXComas(SumaAnual, False)
                Indice = Indice & ",numCodigo"
                ' numCodigo is fixed at 0, matching the numCodigo=0 filter on the movements.
                DatosInsert = DatosInsert & ",0"
                Indice = Indice & ",strCuenta"
                DatosInsert = DatosInsert & ",'" & Replace(objFunciones.QuitarNulo(cuenta), "'", "''") & "'"
                Indice = Indice & ",strTitulo"
                DatosInsert = DatosInsert & ",'" & Replace(objFunciones.QuitarNulo(Descripcion), "'", "''") & "'"
                Indice = Indice & ",strTipo"
                DatosInsert = DatosInsert & ",'" & objFunciones.QuitarNulo(strSerie) & "'"
                Indice = Indice & ",numYear"
                DatosInsert = DatosInsert & "," & numAño
                Indice = Indice & ",strSerieExcluida"
                DatosInsert = DatosInsert & ",'" & Replace(objFunciones.QuitarNulo(slueSerie.EditValue), "'", "''") & "'"

                ' Only accounts whose code starts with 6 or 7 are inserted. An account with no
                ' movements for this pass leaves cuenta empty, so it is skipped, although an id
                ' was already requested for it.
                If Strings.Left(cuenta, 1) = "7" Or Strings.Left(cuenta, 1) = "6" Then

                    strSql = "INSERT INTO SituacionEmp (" & Indice & ") VALUES (" & DatosInsert & ")"

                    objFunciones.ExecuteSql(strSql)

                End If

                ' The reset must run whether or not the row was inserted, because += would
                ' otherwise carry one account's amounts into the next.
                For i = 1 To 12
                    strSuma(i) = 0
                Next

                SumaAnual = 0
                cuenta = ""
                Descripcion = ""

            Next
        Next
    End Sub

    ''' <summary>
    ''' Points ChartBarController1 at this chart so the controller acts on the chart last clicked,
    ''' then toggles its value labels.
    ''' </summary>
    Private Sub ChartEstado_Click(sender As Object, e As EventArgs) Handles ChartEstado.Click
        ChartBarController1.Control = Me.ChartEstado
        ' The new state is decided by series 0 alone.
        If ChartEstado.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False Then
            ChartEstado.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        Else
            ChartEstado.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
        End If
    End Sub

    Private Sub ChartComVen_Click(sender As Object, e As EventArgs) Handles ChartComVen.Click
        ChartBarController1.Control = Me.ChartComVen
        ' All four series take the state opposite to series 0's current one, so they end up in
        ' step even if they differed before.
        If ChartComVen.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False Then
            ChartComVen.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            ChartComVen.Series(1).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            ChartComVen.Series(2).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            ChartComVen.Series(3).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        Else
            ChartComVen.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
            ChartComVen.Series(1).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
            ChartComVen.Series(2).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
            ChartComVen.Series(3).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
        End If
    End Sub

    Private Sub ChartVtos_Click(sender As Object, e As EventArgs) Handles ChartVtos.Click
        ChartBarController1.Control = Me.ChartVtos
        ' Both series follow the state of series 0, as in the other chart handlers.
        If ChartVtos.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False Then
            ChartVtos.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            ChartVtos.Series(1).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        Else
            ChartVtos.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
            ChartVtos.Series(1).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
        End If
    End Sub

    Private Sub grdAuxiliarView_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles grdAuxiliarView.CustomDrawFooterCell
        Dim item As DevExpress.XtraGrid.GridSummaryItem = e.Info.SummaryItem
        ' The summary value is converted to Double so it can be formatted as a number whatever its
        ' stored type.
        Dim sum As Double = System.Convert.ToDouble(item.SummaryValue)
        ' The cell reads as summary type, column caption, then the value as currency with two
        ' decimals in the current culture. For example, a Sum on a column captioned Importe shows
        ' "Sum Importe = " followed by the formatted amount.
        e.Info.DisplayText = String.Format("{0} {1} = {2:c2}", item.SummaryType, e.Column.GetCaption(), sum)
    End Sub

End Class
