' Builds a month view of per-day amounts for each operator from route-sheet records, with that
' operator's event expenses as detail rows, and lets the user mark expenses paid, annul payments,
' e-mail a monthly summary and see paid and pending totals. Load and refresh run one chain:
' CrearColumnas (at load only) defines both tables and their relation in ds, CargarRejilla fills
' them through LLenarRejilla and LLenarDetalles, and MarcarCeldasPagadas turns stored paid flags
' into per-day state strings that grdNominaView_RowCellStyle paints. Edits in either grid reach
' the database through the CellValueChanged handlers, which share the bCanceloCambio flag to skip
' changes the code makes itself. Most queries read the year editor and the month combo, so the
' loaded data belongs to the period selected at the last load or refresh. The embedded
' CtlNominaServAlqCRM1 control gets the same period, and its row count decides whether the split
' container shows its second panel.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports DevExpress.XtraEditors


Public Class frmNominaServAlqCRM
    ''' <summary>
    ''' Master table with one row per operator: hidden keys, name, month name, 31 day amounts each
    ''' followed by a day state string, and a total. LLenarRejilla adds rows by position, so it
    ''' depends on the column order declared in CrearColumnas, which also replaces this instance
    ''' with the table built there.
    ''' </summary>
    Dim dtNomina As DataTable = New DataTable()
    ''' <summary>
    ''' Detail table of expense rows, appended by LLenarDetalles and tied to dtNomina on
    ''' numCdOperario through the "Hojas" relation created in CrearColumnas.
    ''' </summary>
    Dim dtDetalles As DataTable = New DataTable()
    ''' <summary>
    ''' Holds both tables and their relation; reloads clear its rows but keep the tables and
    ''' relation created at load.
    ''' </summary>
    Dim ds As New DataSet()
    Dim dtDiasHojaRuta As DataTable = New DataTable
    Dim sAntiguoValor As String
    ''' <summary>
    ''' Set just before the code changes a cell itself, so the next CellValueChanged returns at once
    ''' and resets it; both views' handlers read this one field, so whichever handler runs next
    ''' consumes it.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False


    Private Sub frmNominaServAlq_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' Search control scBuscar is bound to the master grid and view only, so searching does not
        ' cover the detail expense grid.
        objBuscarGrid.InicializaControlBuscar(Me.grdNomina, Me.grdNominaView, Me.Name, Me.scBuscar, True)

        '---Rellenar COMBOBOX con los 12 meses del año
        Me.cboMes.Properties.Items.Add("Enero")
        ' Items go in calendar order because SelectedIndex + 1 serves as the month number in
        ' almost every query; reordering or inserting entries would shift each query by a month.
        Me.cboMes.Properties.Items.Add("Febrero")
        Me.cboMes.Properties.Items.Add("Marzo")
        Me.cboMes.Properties.Items.Add("Abril")
        Me.cboMes.Properties.Items.Add("Mayo")
        Me.cboMes.Properties.Items.Add("Junio")
        Me.cboMes.Properties.Items.Add("Julio")
        Me.cboMes.Properties.Items.Add("Agosto")
        Me.cboMes.Properties.Items.Add("Septiembre")
        Me.cboMes.Properties.Items.Add("Octubre")
        Me.cboMes.Properties.Items.Add("Noviembre")
        Me.cboMes.Properties.Items.Add("Diciembre")

        '---Al iniciar, el COMBOBOX se posiciona en el mes en curso
        seAño.EditValue = Year(Now)
        ' Year and month must be set before CargarRejilla, since LLenarRejilla,
        ' MarcarCeldasPagadas and InfoImportes read them; in month 3 the index becomes 2 and the
        ' queries use 2 + 1 = 3.
        cboMes.SelectedIndex = Month(Now) - 1

        clsColorearRejillaGrid = New clsEventosGRIDVIEW(Me.grdNominaView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(Me.grdHojasView, True)

        ' Order matters: CrearColumnas creates the columns and tables that CargarRejilla fills and
        ' configures by name, and MarcarCeldasPagadas can only locate operator rows once the grid
        ' is loaded.
        CrearColumnas()
        CargarRejilla()
        MarcarCeldasPagadas()

        'disparamos el control de dietas
        CtlNominaServAlqCRM1.seAño = Year(Now)
        ' The control gets the current date's year and month here, not the editors' values;
        ' nbActualizar_ElementClick later passes the editors' values instead.
        CtlNominaServAlqCRM1.nMes = Month(Now)


        clsColorearRejillaGrid = New clsEventosGRIDVIEW(CtlNominaServAlqCRM1.grdNominaView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(CtlNominaServAlqCRM1.grdHojasView, True)

        ' The control runs the same three-step chain as the form, in the same order, for its own
        ' grids.
        CtlNominaServAlqCRM1.CrearColumnas()
        CtlNominaServAlqCRM1.CargarRejilla()
        CtlNominaServAlqCRM1.MarcarCeldasPagadas()


        ' The second panel is shown only when the control has rows, and the nbDietas caption is
        ' set to match, so nbDietas_ElementClick toggles from a consistent state.
        If CtlNominaServAlqCRM1.grdNominaView.RowCount > 0 Then
            Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both
            nbDietas.Caption = "Ocultar Dietas"
        Else
            Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
            nbDietas.Caption = "Mostrar Dietas"
        End If

    End Sub
    ''' <summary>
    ''' Marks per-day payment states in the master grid: each paid expense of the period makes its
    ''' operator's bolPagadoN cell "pagado", or "parcial" when the same operator still has an unpaid
    ''' expense that day; cells never reached keep the "sinpa" set by LLenarRejilla. Then refreshes
    ''' the totals.
    ''' </summary>
    Private Sub MarcarCeldasPagadas()
        '--Primero obtenemos los días con pago ya marcado
        Dim sSql As String

        ' Fetches every expense of the period that has a route-sheet number, paid or not; the loop
        ' acts only on the paid ones.
        sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND DATEPART(mm, fDiaEvento) = " & cboMes.SelectedIndex + 1 & "  AND CRM_GastosEvento.strNumHojaRuta<>'' ORDER BY CRM_GastosEvento.numCdOperario"
        Dim dtDias As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim rowDias As DataRow
        If dtDias.Rows.Count > 0 Then
            rowDias = dtDias.Rows(0)
            For Each rowDias In dtDias.Rows
                If rowDias("bolPagado") = True Then
                    ' The day of the month picks the state column, e.g. an expense dated the 14th
                    ' updates "bolPagado14" next to "numDia14".
                    Dim nDia As Integer = CDate(rowDias("fDiaEvento")).Day
                    Dim sColName As String = "bolPagado" & nDia
                    ' Focusing the operator's row is how the target row is chosen; the focus
                    ' change also fires grdNominaView_FocusedRowObjectChanged, which collapses
                    ' open detail views.
                    Me.grdNominaView.FocusedRowHandle = Me.grdNominaView.LocateByValue("numCdOperario", CInt(rowDias("numCdOperario")))

                    ' Looks for any unpaid expense of the same operator on the same day; its
                    ' presence alone decides "parcial".
                    sSql = "SELECT * FROM  CRM_GastosEvento WHERE bolPagado=0 AND fDiaEvento = '" & rowDias("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & rowDias("numCdOperario")
                    Dim dtDiaPendiente As DataTable = objFunciones.LlenarDataTable(sSql)
                    Dim rowDiaPendiente As DataRow
                    If dtDiaPendiente.Rows.Count > 0 Then
                        rowDiaPendiente = dtDiaPendiente.Rows(0)
                        ' SetRowCellValue raises grdNominaView_CellValueChanged, which writes to
                        ' the database only for date, numeric or Boolean columns.
                        Me.grdNominaView.SetRowCellValue(Me.grdNominaView.FocusedRowHandle, sColName, "parcial")
                    Else
                        Me.grdNominaView.SetRowCellValue(Me.grdNominaView.FocusedRowHandle, sColName, "pagado")
                    End If

                End If
            Next
        End If
        '---Cargamos la info de los importes
        InfoImportes()
    End Sub

    ''' <summary>
    ''' Reloads the master and detail data for the selected period and reapplies grouping, sorting,
    ''' hidden columns and the footer sum.
    ''' </summary>
    Private Sub CargarRejilla()
        ' Both tables must be emptied first because LLenarRejilla and LLenarDetalles only append
        ' rows.
        ds.Clear()
        dtNomina.Clear()
        dtDetalles.Clear()
        ' LLenarRejilla fills dtNomina and returns that same object, so the table registered in ds
        ' stays the bound one.
        dtNomina = LLenarRejilla()
        Me.grdNomina.Visible = True
        grdNominaView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never


        '---Configuramos el Grupo
        grdNominaView.Columns("strNombreMes").GroupIndex = -1
        ' Month names are sorted by the hidden numMes through grdNominaView_CustomColumnSort, so
        ' groups follow calendar order instead of alphabetical order of the names.
        grdNominaView.Columns("strNombreMes").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        AddHandler grdNominaView.CustomColumnSort, AddressOf grdNominaView_CustomColumnSort
        grdNominaView.Columns("strNombreMes").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        grdNominaView.SortInfo.Add(New DevExpress.XtraGrid.Columns.GridColumnSortInfo(grdNominaView.Columns("strNombreMes"), DevExpress.Data.ColumnSortOrder.Ascending))
        objFunciones.CrearGrupoGRIDView(Me.grdNomina, Me.grdNominaView, "strNombreMes", True, 1)

        ' These columns are hidden but still needed: numCdOperario is the relation key and the
        ' value LocateByValue searches, and numMes feeds the custom sort.
        grdNominaView.Columns("numMes").Visible = False
        grdNominaView.Columns("numAño").Visible = False
        grdNominaView.Columns("numCdOperario").Visible = False

        '---Colocamos los sumatorios
        objFunciones.CrearSumatorioGrupoGRIDView(Me.grdNomina, Me.grdNominaView, "numTotal", "{0:c0}", DevExpress.Data.SummaryItemType.Sum)
        ' Replaces whatever summary the column had with a single footer sum; "{0:c0}" shows it as
        ' currency with no decimals, so 1234.6 appears rounded to 1,235 in the culture's currency
        ' format.
        grdNominaView.Columns("numTotal").Summary.Clear()
        grdNominaView.Columns("numTotal").Summary.AddRange(
        New DevExpress.XtraGrid.GridSummaryItem() _
        {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:c0}")})

        grdHojasView.OptionsView.ShowViewCaption = False
        grdHojasView.Columns("numID").Visible = False
        grdHojasView.Columns("numIdEvento").Visible = False
        grdHojasView.Columns("numCdOperario").Visible = False

        ' The 31 state columns stay hidden; they only carry the "sinpa", "parcial" or "pagado"
        ' text that grdNominaView_RowCellStyle reads to colour the matching day column.
        For i As Integer = 1 To 31
            grdNominaView.Columns("bolPagado" & i).Visible = False
        Next

        grdNominaView.OptionsView.ShowFooter = True
        grdNominaView.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Runs the given query and appends each expense with a non-zero numGastos to dtDetalles, by
    ''' position in the 15-column order set in CrearColumnas; the query must therefore select all of
    ''' those fields, strCategoria included, and expenses of zero never reach the detail grid.
    ''' </summary>
    Private Function LLenarDetalles(lSql As String) As DataTable
        Dim dtHojas As DataTable = objFunciones.LlenarDataTable(lSql)
        Dim rowHoja As DataRow
        If dtHojas.Rows.Count > 0 Then
            rowHoja = dtHojas.Rows(0)
            For Each rowHoja In dtHojas.Rows
                If rowHoja("numGastos") <> 0 Then
                    dtDetalles.Rows.Add(rowHoja("numID"), rowHoja("numIdEvento"), rowHoja("strNombreCliente"), rowHoja("fFechaEvento"), rowHoja("fFechaEventoFin"), rowHoja("sLugar"), rowHoja("numGastos"), rowHoja("strConcepto"), rowHoja("numCdOperario"), rowHoja("bolPagado"), rowHoja("fecFechaPago"), rowHoja("fDiaEvento"), rowHoja("strNotas"), rowHoja("strCategoria"), rowHoja("strNumHojaRuta"))
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Declares the master and detail grid columns, keeps the tables returned for them and links
    ''' the two in ds; run once at load, because it adds the tables and the "Hojas" relation to ds.
    ''' </summary>
    Private Sub CrearColumnas()
        '---Creamos la Rejilla con las opciones elegidas----------------------------------------------------------
        Dim oDiseñoGrid As New DiseñoGrid
        ' Each entry is caption, field name, width and type; six leading columns, then 31
        ' day/state pairs, then the total, 69 in all, which is the exact order LLenarRejilla
        ' passes values to Rows.Add.
        Dim sDatosGridView As String(,) = {{" ", "imgEmail", "25", "Object"}, {"mes", "numMes", "80", "Entero"}, {"Código", "numCdOperario", "75", "Entero"}, {"Operario", "strNomOperario", "160", "Texto"}, {"Año", "numAño", "80", "Entero"}, {"Mes", "strNombreMes", "100", "Texto"}, {"1", "numDia1", "46", "Entero"}, {"P", "bolPagado1", "80", "Texto"}, {"2", "numDia2", "46", "Entero"}, {"P", "bolPagado2", "80", "Texto"}, {"3", "numDia3", "46", "Entero"}, {"P", "bolPagado3", "80", "Texto"}, {"4", "numDia4", "46", "Entero"}, {"P", "bolPagado4", "80", "Texto"}, {"5", "numDia5", "46", "Entero"}, {"P", "bolPagado5", "80", "Texto"}, {"6", "numDia6", "46", "Entero"}, {"P", "bolPagado6", "80", "Texto"}, {"7", "numDia7", "46", "Entero"}, {"P", "bolPagado7", "80", "Texto"}, {"8", "numDia8", "46", "Entero"}, {"P", "bolPagado8", "80", "Texto"}, {"9", "numDia9", "46", "Entero"}, {"P", "bolPagado9", "80", "Texto"}, {"10", "numDia10", "52", "Entero"}, {"P", "bolPagado10", "80", "Texto"}, {"11", "numDia11", "52", "Entero"}, {"P", "bolPagado11", "80", "Texto"}, {"12", "numDia12", "52", "Entero"}, {"P", "bolPagado12", "80", "Texto"}, {"13", "numDia13", "52", "Entero"}, {"P", "bolPagado13", "80", "Texto"}, {"14", "numDia14", "52", "Entero"}, {"P", "bolPagado14", "80", "Texto"}, {"15", "numDia15", "52", "Entero"}, {"P", "bolPagado15", "80", "Texto"}, {"16", "numDia16", "52", "Entero"}, {"P", "bolPagado16", "80", "Texto"}, {"17", "numDia17", "52", "Entero"}, {"P", "bolPagado17", "80", "Texto"}, {"18", "numDia18", "52", "Entero"}, {"P", "bolPagado18", "80", "Texto"}, {"19", "numDia19", "52", "Entero"}, {"P", "bolPagado19", "80", "Texto"}, {"20", "numDia20", "52", "Entero"}, {"P", "bolPagado20", "80", "Texto"}, {"21", "numDia21", "52", "Entero"}, {"P", "bolPagado21", "80", "Texto"}, {"22", "numDia22", "52", "Entero"}, {"P", "bolPagado22", "80", "Texto"}, {"23", "numDia23", "52", "Entero"}, {"P", "bolPagado23", "80", "Texto"}, {"24", "numDia24", "52", "Entero"}, {"P", "bolPagado24", "80", "Texto"}, {"25", "numDia25", "52", "Entero"}, {"P", "bolPagado25", "80", "Texto"}, {"26", "numDia26", "52", "Entero"}, {"P", "bolPagado26", "80", "Texto"}, {"27", "numDia27", "52", "Entero"}, {"P", "bolPagado27", "80", "Texto"}, {"28", "numDia28", "52", "Entero"}, {"P", "bolPagado28", "80", "Texto"}, {"29", "numDia29", "52", "Entero"}, {"P", "bolPagado29", "80", "Texto"}, {"30", "numDia30", "52", "Entero"}, {"P", "bolPagado30", "80", "Texto"}, {"31", "numDia31", "52", "Entero"}, {"P", "bolPagado31", "80", "Texto"}, {"Total", "numTotal", "65", "Entero"}}
        oDiseñoGrid.sDatosGridView = sDatosGridView
        dtNomina = objDesignerGridBand.CrearColumnasGridView(grdNomina, grdNominaView, oDiseñoGrid.sDatosGridView, "Nómina", "CRM_HojasRuta_Operarios", False, False, False)

        ' These 15 fields define the detail column order that LLenarDetalles relies on when adding
        ' rows by position.
        Dim sDatosDetalles As String(,) = {{"id", "numID", "50", "Entero"}, {"id Evento", "numIdEvento", "50", "Entero"}, {"Evento", "strNombreCliente", "190", "Memo"}, {"F. Inicio", "fFechaEvento", "90", "Fecha"}, {"F. Fin", "fFechaEventoFin", "90", "Fecha"}, {"Lugar", "sLugar", "300", "Memo"}, {"Importe", "numGastos", "80", "Importe"}, {"En Calidad de...", "strConcepto", "150", "Memo"}, {"Operario", "numCdOperario", "100", "Entero"}, {"Pago Realizado", "bolPagado", "120", "CheckBox"}, {"F. Pago", "fecFechaPago", "90", "Fecha"}, {"Día Evento", "fDiaEvento", "90", "Fecha"}, {"Notas", "strNotas", "400", "Memo"}, {"Categoría", "strCategoria", "95", "Texto"}, {"Hoja Ruta", "strNumHojaRuta", "90", "Texto"}}
        oDiseñoGrid.sDatosGridView = sDatosDetalles
        dtDetalles = objDesignerGridBand.CrearColumnasGridView(grdNomina, grdHojasView, oDiseñoGrid.sDatosGridView, "Gastos", "CRM_GastosEvento", False, False, False)

        '---Cargamos el DataSet
        ds.Tables.Add(dtNomina)
        ds.Tables.Add(dtDetalles)
        ' The last argument False creates no constraints, so master numCdOperario need not be
        ' unique and a detail row needs no matching master row.
        ds.Relations.Add("Hojas", ds.Tables(dtNomina.TableName).Columns("numCdOperario"), ds.Tables(dtDetalles.TableName).Columns("numCdOperario"), False)

        Me.grdNominaView.OptionsBehavior.Editable = True

    End Sub

    ''' <summary>
    ''' For each operator with route-sheet rows in the selected year, sums the selected month's
    ''' amounts per day into one master row and loads that operator's expenses for the month;
    ''' operators whose month total is not positive get no row and no details.
    ''' </summary>
    Private Function LLenarRejilla() As DataTable
        ' The operator list is filtered by year only; an operator with no rows in the chosen month
        ' returns an empty day query below and is skipped.
        Dim sSql As String = "SELECT DISTINCT CRM_HojasRuta_Operarios.numCdOperario, Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombre FROM CRM_HojasRuta_Operarios INNER JOIN Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo WHERE DATEPART(yyyy, fecFechaDia) = '" & seAño.EditValue & "' AND numCdOperario<>0 ORDER BY CRM_HojasRuta_Operarios.numCdOperario"

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim row As DataRow

        '---Recorremos los días 1-31 para calcular el importe de cada día
        Dim nDia1, nDia2, nDia3, nDia4, nDia5, nDia6, nDia7, nDia8, nDia9, nDia10, nDia11, nDia12, nDia13, nDia14, nDia15, nDia16, nDia17, nDia18, nDia19, nDia20, nDia21, nDia22, nDia23, nDia24, nDia25, nDia26, nDia27, nDia28, nDia29, nDia30, nDia31, nDiaTOTAL As Single
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)
            For Each row In dt.Rows
                ' This loop runs once, for the selected month; i is the month number used in the
                ' queries and stored in numMes.
                For i As Integer = cboMes.SelectedIndex + 1 To cboMes.SelectedIndex + 1

                    ' The grouping includes the daily amount and date, so one day can come back as
                    ' several rows; the Select Case below adds them up per day.
                    sSql = "SELECT DISTINCT DATEPART(dd, CRM_HojasRuta_Operarios.fecFechaDia) AS Dia, SUM(CRM_HojasRuta_Operarios.numImporteDia) AS nTOTALDIA,  CRM_HojasRuta_Operarios.numCdOperario, CRM_HojasRuta_Operarios.strNomOperario, CRM_HojasRuta_Operarios.numImporteDia, CRM_HojasRuta_Operarios.fecFechaDia, DATENAME(month, CRM_HojasRuta_Operarios.fecFechaDia) AS NombreMes, Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombre FROM CRM_HojasRuta_Operarios INNER JOIN Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo WHERE DATEPART(yyyy, fecFechaDia) = '" & seAño.EditValue & "' AND DATEPART(mm, fecFechaDia) = " & i & " AND numCdOperario = " & row("numCdOperario") & " GROUP BY CRM_HojasRuta_Operarios.numCdOperario, CRM_HojasRuta_Operarios.strNomOperario, CRM_HojasRuta_Operarios.numImporteDia, CRM_HojasRuta_Operarios.fecFechaDia, Operarios.strApellidos, 
                         Operarios.strNombre ORDER BY numCdOperario"

                    Dim dtFila As DataTable = objFunciones.LlenarDataTable(sSql)
                    Dim rowFila As DataRow
                    If dtFila.Rows.Count > 0 Then
                        rowFila = dtFila.Rows(0)

                        For Each rowFila In dtFila.Rows
                            ' Worked example: rows (Dia 3, 40) and (Dia 3, 60) both land in nDia3,
                            ' giving 100 for day 3.
                            Select Case rowFila("Dia")
                                Case 1 : nDia1 += rowFila("nTOTALDIA")
                                Case 2 : nDia2 += rowFila("nTOTALDIA")
                                Case 3 : nDia3 += rowFila("nTOTALDIA")
                                Case 4 : nDia4 += rowFila("nTOTALDIA")
                                Case 5 : nDia5 += rowFila("nTOTALDIA")
                                Case 6 : nDia6 += rowFila("nTOTALDIA")
                                Case 7 : nDia7 += rowFila("nTOTALDIA")
                                Case 8 : nDia8 += rowFila("nTOTALDIA")
                                Case 9 : nDia9 += rowFila("nTOTALDIA")
                                Case 10 : nDia10 += rowFila("nTOTALDIA")
                                Case 11 : nDia11 += rowFila("nTOTALDIA")
                                Case 12 : nDia12 += rowFila("nTOTALDIA")
                                Case 13 : nDia13 += rowFila("nTOTALDIA")
                                Case 14 : nDia14 += rowFila("nTOTALDIA")
                                Case 15 : nDia15 += rowFila("nTOTALDIA")
                                Case 16 : nDia16 += rowFila("nTOTALDIA")
                                Case 17 : nDia17 += rowFila("nTOTALDIA")
                                Case 18 : nDia18 += rowFila("nTOTALDIA")
                                Case 19 : nDia19 += rowFila("nTOTALDIA")
                                Case 20 : nDia20 += rowFila("nTOTALDIA")
                                Case 21 : nDia21 += rowFila("nTOTALDIA")
                                Case 22 : nDia22 += rowFila("nTOTALDIA")
                                Case 23 : nDia23 += rowFila("nTOTALDIA")
                                Case 24 : nDia24 += rowFila("nTOTALDIA")
                                Case 25 : nDia25 += rowFila("nTOTALDIA")
                                Case 26 : nDia26 += rowFila("nTOTALDIA")
                                Case 27 : nDia27 += rowFila("nTOTALDIA")
                                Case 28 : nDia28 += rowFila("nTOTALDIA")
                                Case 29 : nDia29 += rowFila("nTOTALDIA")
                                Case 30 : nDia30 += rowFila("nTOTALDIA")
                                Case 31 : nDia31 += rowFila("nTOTALDIA")
                            End Select
                        Next

                        ' The month total is the sum of the 31 day accumulators.
                        nDiaTOTAL = nDia1 + nDia2 + nDia3 + nDia4 + nDia5 + nDia6 + nDia7 + nDia8 + nDia9 + nDia10 + nDia11 + nDia12 + nDia13 + nDia14 + nDia15 + nDia16 + nDia17 + nDia18 + nDia19 + nDia20 + nDia21 + nDia22 + nDia23 + nDia24 + nDia25 + nDia26 + nDia27 + nDia28 + nDia29 + nDia30 + nDia31
                        ' Values after the loop come from the last rowFila; operator, name and
                        ' month name are the same in every row because the query filters on one
                        ' operator and one month. Every day starts as "sinpa" until
                        ' MarcarCeldasPagadas runs.
                        If nDiaTOTAL > 0 Then dtNomina.Rows.Add(My.Resources.Mail_16x16, i, rowFila("numCdOperario"), rowFila("sNombre"), seAño.EditValue, rowFila("NombreMes"), nDia1, "sinpa", nDia2, "sinpa", nDia3, "sinpa", nDia4, "sinpa", nDia5, "sinpa", nDia6, "sinpa", nDia7, "sinpa", nDia8, "sinpa", nDia9, "sinpa", nDia10, "sinpa", nDia11, "sinpa", nDia12, "sinpa", nDia13, "sinpa", nDia14, "sinpa", nDia15, "sinpa", nDia16, "sinpa", nDia17, "sinpa", nDia18, "sinpa", nDia19, "sinpa", nDia20, "sinpa", nDia21, "sinpa", nDia22, "sinpa", nDia23, "sinpa", nDia24, "sinpa", nDia25, "sinpa", nDia26, "sinpa", nDia27, "sinpa", nDia28, "sinpa", nDia29, "sinpa", nDia30, "sinpa", nDia31, "sinpa", nDiaTOTAL)
                        ' The accumulators are declared outside the operator loop, so they must be
                        ' zeroed here or the next operator would inherit these amounts.
                        nDia1 = 0 : nDia2 = 0 : nDia3 = 0 : nDia4 = 0 : nDia5 = 0 : nDia6 = 0 : nDia7 = 0 : nDia8 = 0 : nDia9 = 0 : nDia10 = 0 : nDia11 = 0 : nDia12 = 0 : nDia13 = 0 : nDia14 = 0 : nDia15 = 0 : nDia16 = 0 : nDia17 = 0 : nDia18 = 0 : nDia19 = 0 : nDia20 = 0 : nDia21 = 0 : nDia22 = 0 : nDia23 = 0 : nDia24 = 0 : nDia25 = 0 : nDia26 = 0 : nDia27 = 0 : nDia28 = 0 : nDia29 = 0 : nDia30 = 0 : nDia31 = 0
                        ' The binding is reassigned for every operator that has rows, each time to
                        ' the same dtNomina.
                        grdNomina.DataSource = dtNomina

                        ' Expenses are loaded only for operators that received a master row, so
                        ' detail rows always have an operator in the grid.
                        If nDiaTOTAL > 0 Then
                            sSql = "SELECT DISTINCT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM_GastosEvento.strCategoria FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND DATEPART(mm, fDiaEvento) = " & i & " AND numCdOperario = " & row("numCdOperario") & " AND CRM_GastosEvento.strNumHojaRuta<>'' ORDER BY CRM_GastosEvento.fDiaEvento"

                            LLenarDetalles(sSql)

                        End If
                        ' nDiaTOTAL is reset separately because the test above still needs it
                        ' after the day accumulators are cleared.
                        nDiaTOTAL = 0
                    End If


                Next

            Next
        End If
        Return dtNomina

    End Function

    ''' <summary>
    ''' Reloads both the form's grids and the control for the editors' year and month, with a wait
    ''' form shown around the work.
    ''' </summary>
    Private Sub nbActualizar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbActualizar.ElementClick
        AbrirFrmEspere()
        ' CrearColumnas is not repeated: the tables and relation it adds to ds already exist and
        ' CargarRejilla only refills them.
        CargarRejilla()
        MarcarCeldasPagadas()

        CtlNominaServAlqCRM1.seAño = seAño.EditValue
        CtlNominaServAlqCRM1.nMes = cboMes.SelectedIndex + 1
        CtlNominaServAlqCRM1.CargarRejilla()
        CtlNominaServAlqCRM1.MarcarCeldasPagadas()

        If CtlNominaServAlqCRM1.grdNominaView.RowCount > 0 Then
            Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both
            nbDietas.Caption = "Ocultar Dietas"
        Else
            Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
            nbDietas.Caption = "Mostrar Dietas"
        End If

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Writes each edited expense cell to CRM_GastosEvento by numID, choosing the SQL form by the
    ''' column's data type, then updates the master day state for that expense if it is paid and
    ''' refreshes the totals.
    ''' </summary>
    Private Sub grdHojasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHojasView.CellValueChanged

        Dim view As GridView = TryCast(sender, GridView)
        Dim sSql As String = ""

        ' A change made by the code itself is skipped once, and the flag is cleared so the next
        ' real edit is saved.
        If bCanceloCambio = True Then
            bCanceloCambio = False
        Else

            ' Reads the stored value of the edited field for this expense before the update runs.
            Dim sSqlAntiguo As String = "SELECT " & e.Column.FieldName & " FROM CRM_GastosEvento WHERE numID=" & view.GetRowCellValue(e.RowHandle, "numID")
            Dim dtAntiguo As DataTable = objFunciones.LlenarDataTable(sSqlAntiguo)
            Dim rowAntiguo As DataRow
            Dim objAntiguoValor
            If dtAntiguo.Rows.Count = 1 Then
                rowAntiguo = dtAntiguo.Rows(0)
                objAntiguoValor = rowAntiguo(e.Column.FieldName)
            End If
            ' Dates become NULL when empty or a quoted literal otherwise; strings are quoted;
            ' Single, Decimal and Int32 are written unquoted; Booleans become 1 or 0.
            If e.Column.ColumnType = Type.GetType("System.DateTime") Then
                If objFunciones.QuitarNulo(e.Value) = "" Then
                    sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=NULL WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                Else
                    sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                End If
                objFunciones.ExecuteSql(sSql)
            ElseIf e.Column.ColumnType = Type.GetType("System.String") Then
                sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
            ElseIf e.Column.ColumnType = Type.GetType("System.Single") Or e.Column.ColumnType = Type.GetType("System.Decimal") Or e.Column.ColumnType = Type.GetType("System.Int32") Then
                ' Numbers go unquoted, passed through objFunciones.PuntosXComas first.
                sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)

            ElseIf e.Column.ColumnType = Type.GetType("System.Boolean") Then

                Dim vCheck As String = "0"
                If e.Value = True Then vCheck = "1"
                sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & vCheck & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)

                ' Checking a payment also stamps today as fecFechaPago in the database and the
                ' grid; unchecking only clears the grid cell, and that change comes back into this
                ' method through the DateTime branch.
                If CDbl(vCheck) = 1 Then
                    'Actualizamos la fecha de Pago
                    sSql = "UPDATE CRM_GastosEvento SET fecFechaPago='" & Format(Now(), "dd/MM/yyyy") & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(sSql)

                    ' The flag is set before the grid change so the CellValueChanged it raises for
                    ' fecFechaPago is skipped, since the database was already updated just above.
                    bCanceloCambio = True
                    view.SetFocusedRowCellValue("fecFechaPago", Format(Now(), "dd/MM/yyyy"))

                Else
                    'Como ahora el dia está pendiente borramos el campo fePago
                    view.SetFocusedRowCellValue("fecFechaPago", Nothing)
                End If

            End If


            '---Si bolPagado=false, hay que mirar si hay más días ya Pagados en la nómina con ese mismo numCodigo
            sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND DATEPART(mm, fDiaEvento) = " & cboMes.SelectedIndex + 1 & "  AND CRM_GastosEvento.strNumHojaRuta<>'' AND CRM_GastosEvento.numID=" & view.GetRowCellValue(e.RowHandle, "numID")
            ' Re-reads this one expense, limited to the selected period, so expenses dated outside
            ' the period leave the master grid unchanged.
            Dim dtHojas As DataTable = objFunciones.LlenarDataTable(sSql)
            Dim rowHoja As DataRow
            If dtHojas.Rows.Count > 0 Then
                rowHoja = dtHojas.Rows(0)
                For Each rowHoja In dtHojas.Rows
                    ' Only the paid case is handled here; reverting a day to unpaid happens in
                    ' grdHojasView_KeyDown.
                    If rowHoja("bolPagado") = True Then
                        Dim nDia As Integer = CDate(rowHoja("fDiaEvento")).Day
                        Dim sColName As String = "bolPagado" & nDia
                        Me.grdNominaView.FocusedRowHandle = Me.grdNominaView.LocateByValue("numCdOperario", CInt(rowHoja("numCdOperario")))

                        sSql = "SELECT * FROM  CRM_GastosEvento WHERE bolPagado=0 AND fDiaEvento = '" & rowHoja("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & rowHoja("numCdOperario")
                        Dim dtDiaPendiente As DataTable = objFunciones.LlenarDataTable(sSql)
                        Dim rowDiaPendiente As DataRow
                        If dtDiaPendiente.Rows.Count > 0 Then
                            rowDiaPendiente = dtDiaPendiente.Rows(0)
                            Me.grdNominaView.SetRowCellValue(Me.grdNominaView.FocusedRowHandle, sColName, "parcial")
                        Else
                            Me.grdNominaView.SetRowCellValue(Me.grdNominaView.FocusedRowHandle, sColName, "pagado")
                        End If

                    End If
                Next
            End If

            ' Totals are refreshed after every saved edit, whatever the column type.
            InfoImportes()
        End If
    End Sub

    ''' <summary>
    ''' For Boolean columns, sending Tab leaves the editor at once so the check is committed and
    ''' CellValueChanged saves it immediately; skipped while the auto-filter row is shown.
    ''' </summary>
    Private Sub grdHojasView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHojasView.CellValueChanging
        If grdHojasView.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case Type.GetType("System.Boolean") : Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Orders month-name groups by the hidden numMes of the two compared source rows, returning -1,
    ''' 0 or 1.
    ''' </summary>
    Private Sub grdNominaView_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles grdNominaView.CustomColumnSort
        Dim nRMes1, nRMes2 As Integer

        nRMes1 = Convert.ToInt32(grdNominaView.GetListSourceRowCellValue(e.ListSourceRowIndex1, grdNominaView.Columns("numMes")))
        nRMes2 = Convert.ToInt32(grdNominaView.GetListSourceRowCellValue(e.ListSourceRowIndex2, grdNominaView.Columns("numMes")))

        ' Example: numMes 2 against numMes 11 gives -1, so the earlier month sorts first.
        If nRMes1 < nRMes2 Then
            e.Result = -1
        Else
            If nRMes1 > nRMes2 Then
                e.Result = 1
            Else
                e.Result = 0
            End If
        End If

        ' Without Handled set to True the grid would ignore e.Result and sort by the column's own
        ' text.
        e.Handled = True
    End Sub
    ''' <summary>
    ''' "sinpa" paints red and "pagado" green, both with white text; "parcial" and any other value
    ''' keep the default appearance.
    ''' </summary>
    Private Sub colorearCelda(ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs, sEstado As String)
        Select Case sEstado
            Case "sinpa"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.Red

            Case "pagado"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen

        End Select
    End Sub

    ''' <summary>
    ''' Double-clicking the route-sheet number opens the CRM record of the expense's event.
    ''' </summary>
    Private Sub grdHojasView_DoubleClick(sender As Object, e As EventArgs) Handles grdHojasView.DoubleClick
        Dim view As GridView = TryCast(sender, GridView)

        If view.FocusedColumn.FieldName = "strNumHojaRuta" Then
            AbrirCRM(view.GetFocusedRowCellValue("numIdEvento"))
        End If
    End Sub
    ''' <summary>
    ''' Paid rows show their payment columns green; the later block then paints those columns gold
    ''' for any event dated before now, so past events show gold whether paid or not.
    ''' </summary>
    Private Sub grdHojasView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdHojasView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)

        If View.GetRowCellValue(e.RowHandle, "bolPagado") = True Then
            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen
            End If
        End If

        If View.GetRowCellValue(e.RowHandle, "fFechaEvento") < Now Then
            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the row's bolPagado as a Boolean; any conversion failure, such as a null value,
    ''' returns False so the cell stays editable.
    ''' </summary>
    Private Function BloquearCeldaKit(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, row As Integer) As Boolean
        Try
            Dim value As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, "bolPagado"))
            Return value

        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Prevents opening the editor on an already paid check box, so a payment cannot be unticked by
    ''' editing; the Delete key path in grdHojasView_KeyDown is used instead.
    ''' </summary>
    Private Sub grdHojasView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles grdHojasView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        If view.FocusedColumn.FieldName = "bolPagado" Then
            If BloquearCeldaKit(view, view.FocusedRowHandle) Then e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Delete annuls the focused expense's payment after confirmation, then recomputes that day's
    ''' state in the master grid and refreshes the totals.
    ''' </summary>
    Private Sub grdHojasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdHojasView.KeyDown
        Dim view As GridView = TryCast(sender, GridView)
        If e.KeyCode = Keys.Delete Then

            Dim vResp As MsgBoxResult
            vResp = objMsgBoxVoz.Show("¿Desea Anular el Pago?", False, True, False, "", "")
            If vResp = vbNo Then
                Exit Sub
            End If

            '---Actualizamos en la base de datos
            objFunciones.ExecuteSql("UPDATE CRM_GastosEvento SET bolPagado=0 WHERE numID =" & view.GetFocusedRowCellValue("numID"))

            ' Re-reads the expense after the update, limited to the selected period; if it lies
            ' outside the period nothing else changes.
            Dim sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND DATEPART(mm, fDiaEvento) = " & cboMes.SelectedIndex + 1 & "  AND CRM_GastosEvento.strNumHojaRuta<>'' AND CRM_GastosEvento.numID=" & view.GetFocusedRowCellValue("numID")
            Dim dtHojas As DataTable = objFunciones.LlenarDataTable(sSql)
            Dim rowHoja As DataRow
            Dim rowHojaOperario As DataRow
            If dtHojas.Rows.Count > 0 Then
                rowHoja = dtHojas.Rows(0)
                For Each rowHoja In dtHojas.Rows

                    If rowHoja("bolPagado") = False Then

                        Dim nDia As Integer = CDate(rowHoja("fDiaEvento")).Day
                        Dim sColName As String = "bolPagado" & nDia
                        Me.grdNominaView.FocusedRowHandle = Me.grdNominaView.LocateByValue("numCdOperario", CInt(rowHoja("numCdOperario")))

                        '---Ahora borramos el color de la celda del día anulado-------------------------------------------------------------
                        sSql = "SELECT * FROM  CRM_GastosEvento WHERE bolPagado=1 AND fDiaEvento = '" & rowHoja("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & rowHoja("numCdOperario")
                        ' Any other paid expense left for the same operator and day makes the day
                        ' "parcial"; none left makes it "sinpa".
                        Dim dtHojaOperario As DataTable = objFunciones.LlenarDataTable(sSql)
                        If dtHojaOperario.Rows.Count > 0 Then
                            rowHojaOperario = dtHojaOperario.Rows(0)

                            Me.grdNominaView.SetRowCellValue(Me.grdNominaView.FocusedRowHandle, sColName, "parcial")
                        Else
                            Me.grdNominaView.SetRowCellValue(Me.grdNominaView.FocusedRowHandle, sColName, "sinpa")
                        End If
                        ' This grid change raises grdHojasView_CellValueChanged, whose Boolean
                        ' branch writes 0 again and clears fecFechaPago in the grid.
                        view.SetFocusedRowCellValue("bolPagado", False)

                    End If
                Next
            End If

            ' Totals are recomputed after every confirmed Delete, even when the period query
            ' returns no row.
            InfoImportes()

        End If

    End Sub
    ''' <summary>
    ''' Only a double-click on the e-mail icon column acts: after confirmation it builds the
    ''' operator's expense summary for the row's month and sends it to the address stored for that
    ''' operator.
    ''' </summary>
    Private Sub grdNominaView_DoubleClick(sender As Object, e As EventArgs) Handles grdNominaView.DoubleClick

        Dim view As GridView = TryCast(sender, GridView)
        Dim vResp As Byte
        Dim sMensaje As String
        Dim sOperario As String
        Dim sSql As String
        Dim dt As DataTable
        Dim row As DataRow

        ' Clicks on these identity, amount and month columns do nothing.
        If view.FocusedColumn.Name = "colnumCdOperario" Then Exit Sub
        If view.FocusedColumn.Name = "colstrNomOperario" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpNomina" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImporteMes" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpPendiente" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpPagado" Then Exit Sub

        If view.FocusedColumn.Name = "colnumMes" Then Exit Sub
        If view.FocusedColumn.Name = "colnumAño" Then Exit Sub
        If view.FocusedColumn.Name = "colstrNombreMes" Then Exit Sub

        If view.FocusedColumn.Name = "colimgEmail" Then
            vResp = objMsgBoxVoz.Show("¿Desea Enviar el Resumen de Eventos?", False, True, False, "", "")
            If vResp = vbYes Then

                sOperario = ""
                ' An empty address stops the send and tells the user to add one to the operator's
                ' record.
                Dim sEmailO As String = objFunciones.Vinculo("Operarios", "strEmail", "numCodigo", view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario"), 0, 1, "")
                If sEmailO <> "" Then

                    ' The heading word for subject and body comes from the current user's
                    ' configuration record.
                    Dim sDato As String = CStr(objFunciones.Vinculo("ConfiguracionUsuarios", "strResumenEventos", "numIdUsuario", objFunciones.UsuarioNum, 0, 1, ""))
                    Dim nMesNum As Integer = view.GetRowCellValue(view.FocusedRowHandle, "numMes")
                    Dim numCdOperario As Integer = view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario")
                    Dim nTOTAL As Single
                    ' The query uses the row's numMes, while the body heading and subject show the
                    ' combo's current month text.
                    sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND DATEPART(mm, fDiaEvento) = " & nMesNum & " AND numCdOperario = " & numCdOperario & " AND CRM_GastosEvento.strNumHojaRuta<>'' ORDER BY CRM_GastosEvento.fDiaEvento"
                    dt = objFunciones.LlenarDataTable(sSql)
                    If dt.Rows.Count > 0 Then
                        row = dt.Rows(0)

                        Dim sFecha As String
                        Dim sNombreCliente As String
                        Dim nImporte As Single
                        Dim sEnCalidad As String

                        sMensaje = sOperario & vbCrLf
                        ' When the operator has no expenses, sMensaje is still Nothing and the
                        ' body ends up as only the total line, showing 0.
                        sMensaje = sMensaje & sDato & ": " & seAño.EditValue & "/" & cboMes.Text & vbCrLf & vbCrLf
                        sOperario = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario"), 0, 1, "")
                        For Each row In dt.Rows
                            sNombreCliente = row("strNombreCliente")
                            sFecha = row("fDiaEvento")
                            nImporte = row("numGastos")
                            sEnCalidad = row("strConcepto")

                            nTOTAL = nTOTAL + row("numGastos")

                            ' Left(sFecha, 10) keeps the first ten characters of the date's text
                            ' form, which is the date part under a day/month/year culture.
                            sMensaje = sMensaje & "     Día " & Strings.Left(sFecha, 10) & " · " & sNombreCliente & " · En calidad de " & sEnCalidad & " · " & "Importe " & nImporte & " €" & vbCrLf
                            sMensaje = sMensaje & vbCrLf

                        Next

                    End If

                    ' nTOTAL is the Single sum of numGastos over all listed expenses.
                    sMensaje = sMensaje & "     " & "TOTAL: " & nTOTAL & " €" & vbCrLf

                    ' The subject joins the heading, year and month text; a False result only
                    ' triggers an alert and nothing is retried.
                    Dim bOk As Boolean = objEnviarEmails.EnvioEmails(sEmailO, sDato + ":" & seAño.EditValue & "/" & cboMes.Text, sMensaje, Nothing, Nothing, False, False)

                    If Not bOk Then objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmailO, Nothing)
                Else
                    objMsgBoxVoz.Alerta("El operario no tiene cuenta de e-mail" & vbCrLf & "Vaya a la ficha y asignele una", Nothing)
                End If

            End If


            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Date and Boolean edits in the master grid leave the editor by sending Tab so
    ''' CellValueChanged saves them at once, unless the auto-filter row is shown.
    ''' </summary>
    Private Sub grdNominaView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNominaView.CellValueChanging
        Dim view As GridView = TryCast(sender, GridView)

        If view.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime") : Windows.Forms.SendKeys.Send("{TAB}")
                Case Type.GetType("System.Boolean") : Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Returns the given column's value as a Boolean, or False when it cannot be converted, so such
    ''' a cell stays editable.
    ''' </summary>
    Private Function BloquearCeldaPagado(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, row As Integer, sColName As String) As Boolean
        Try
            Dim value As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, sColName))
            Return value

        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The editor is refused for the "bPagadoMes" column when its value is already True.
    ''' </summary>
    Private Sub grdNominaView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles grdNominaView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        If view.FocusedColumn.FieldName = "bPagadoMes" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoMes") Then e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Delete clears the selected month's payment flag in CRM_Nomina_Operarios for the focused
    ''' operator after confirmation, then reloads the master grid and its day states.
    ''' </summary>
    Private Sub grdNominaView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdNominaView.KeyDown
        Dim view As GridView = TryCast(sender, GridView)
        If e.KeyCode = Keys.Delete Then

            Dim vResp As MsgBoxResult
            Dim sColName As String
            ' The month number picks one of twelve per-month flag columns, e.g. month 2 gives
            ' "bPagadoFeb".
            Select Case cboMes.SelectedIndex + 1
                Case 1 : sColName = "bPagadoEne"
                Case 2 : sColName = "bPagadoFeb"
                Case 3 : sColName = "bPagadoMar"
                Case 4 : sColName = "bPagadoAbr"
                Case 5 : sColName = "bPagadoMay"
                Case 6 : sColName = "bPagadoJun"
                Case 7 : sColName = "bPagadoJul"
                Case 8 : sColName = "bPagadoAgo"
                Case 9 : sColName = "bPagadoSep"
                Case 10 : sColName = "bPagadoOct"
                Case 11 : sColName = "bPagadoNov"
                Case 12 : sColName = "bPagadoDic"
            End Select
            vResp = objMsgBoxVoz.Show("¿Desea Anular el Pago de " & Me.cboMes.Text & "?", False, True, False, "", "")
            If vResp = vbNo Then Exit Sub
            objFunciones.ExecuteSql("UPDATE CRM_Nomina_Operarios SET " & sColName & "=0 WHERE numCdOperario =" & view.GetFocusedRowCellValue("numCdOperario"))
            ' A full reload follows because the change was made in the database, not in the grid
            ' row.
            CargarRejilla()
            MarcarCeldasPagadas()
        End If
    End Sub
    ''' <summary>
    ''' Saves an edited master cell to CRM_Nomina_Operarios for the focused operator, mapping the
    ''' column's type to the selected month's date, amount or flag column.
    ''' </summary>
    Private Sub grdNominaView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNominaView.CellValueChanged
        Dim view As GridView = TryCast(sender, GridView)
        Dim sSql As String = ""
        Dim sColName As String = ""
        ' Exits after clearing the flag, so a change the code made itself is not written.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If

        '---Actualizamos en la base de datos
        Dim sColEstado As String
        Dim sColfecPago As String
        Dim sColImporte As String
        ' Month 4, for example, maps to nAbril for amounts, bPagadoAbr for the flag and
        ' fFechaPagoAbr for the date.
        Select Case cboMes.SelectedIndex + 1
            Case 1 : sColImporte = "nEnero" : sColEstado = "bPagadoEne" : sColfecPago = "fFechaPagoEne"
            Case 2 : sColImporte = "nFebrero" : sColEstado = "bPagadoFeb" : sColfecPago = "fFechaPagoFeb"
            Case 3 : sColImporte = "nMarzo" : sColEstado = "bPagadoMar" : sColfecPago = "fFechaPagoMar"
            Case 4 : sColImporte = "nAbril" : sColEstado = "bPagadoAbr" : sColfecPago = "fFechaPagoAbr"
            Case 5 : sColImporte = "nMayo" : sColEstado = "bPagadoMay" : sColfecPago = "fFechaPagoMay"
            Case 6 : sColImporte = "nJunio" : sColEstado = "bPagadoJun" : sColfecPago = "fFechaPagoJun"
            Case 7 : sColImporte = "nJulio" : sColEstado = "bPagadoJul" : sColfecPago = "fFechaPagoJul"
            Case 8 : sColImporte = "nAgosto" : sColEstado = "bPagadoAgo" : sColfecPago = "fFechaPagoAgo"
            Case 9 : sColImporte = "nSeptiembre" : sColEstado = "bPagadoSep" : sColfecPago = "fFechaPagoSep"
            Case 10 : sColImporte = "nOctubre" : sColEstado = "bPagadoOct" : sColfecPago = "fFechaPagoOct"
            Case 11 : sColImporte = "nNoviembre" : sColEstado = "bPagadoNov" : sColfecPago = "fFechaPagoNov"
            Case 12 : sColImporte = "nDiciembre" : sColEstado = "bPagadoDic" : sColfecPago = "fFechaPagoDic"
        End Select
        ' Dates are written as quoted text from QuitarNulo; numbers go through PuntosXComas;
        ' Booleans become 1 or 0; any other type, such as the text state columns, writes nothing.
        If e.Column.ColumnType = Type.GetType("System.DateTime") Then
            sSql = "UPDATE CRM_Nomina_Operarios SET " & sColfecPago & "='" & objFunciones.QuitarNulo(e.Value) & "' WHERE numCdOperario =" & view.GetFocusedRowCellValue("numCdOperario")
        Else
            If e.Column.ColumnType = Type.GetType("System.Single") Or e.Column.ColumnType = Type.GetType("System.Decimal") Or e.Column.ColumnType = Type.GetType("System.Int32") Or e.Column.ColumnType = Type.GetType("System.Double") Then
                sSql = "UPDATE CRM_Nomina_Operarios SET " & sColImporte & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numCdOperario =" & view.GetFocusedRowCellValue("numCdOperario")
            Else
                If e.Column.ColumnType = Type.GetType("System.Boolean") Then
                    Dim vCheck As String = "0"
                    If e.Value = True Then vCheck = "1"
                    sSql = "UPDATE CRM_Nomina_Operarios SET " & sColEstado & "=" & vCheck & " WHERE numCdOperario =" & view.GetFocusedRowCellValue("numCdOperario")
                Else
                    Exit Sub
                End If
            End If
        End If
        ' Guards against running an empty statement if no branch built one.
        If sSql = "" Then
            Exit Sub
        End If

        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Shows the period's paid and pending expense totals on two nav buttons and hides a button
    ''' whose total is zero.
    ''' </summary>
    Private Sub InfoImportes()
        '---Sacamos el TOTAL de los días pagados del mes
        Dim sSql As String
        Dim dt As DataTable
        Dim row As DataRow
        Dim nPagado As Double
        ' Only expenses with a route-sheet number and bolPagado = 1 in the selected year and month
        ' are summed.
        sSql = "SELECT SUM(CRM_GastosEvento.numGastos) AS nPagado FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID
        WHERE (DATEPART(yyyy, CRM_GastosEvento.fDiaEvento) = '" & seAño.EditValue & "') AND (DATEPART(mm, CRM_GastosEvento.fDiaEvento) = " & cboMes.SelectedIndex + 1 & ") AND (CRM_GastosEvento.strNumHojaRuta <> '') AND (CRM_GastosEvento.bolPagado = 1)"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)

            ' SUM returns NULL when nothing matches, so QuitarNuloN is applied before comparing
            ' with zero.
            nPagado = objFunciones.QuitarNuloN(row("nPagado"))

            If nPagado <> 0 Then
                '---Marcamos lo PAGADO
                nbPagado.Visible = True
                ' The caption shows the amount rounded to two decimals, e.g. 30.5 plus 20 gives
                ' "Importe Pagado: 50.5 €".
                nbPagado.Caption = "Importe Pagado: " & objFunciones.Redondear(nPagado, 2) & " €"
            Else
                nbPagado.Visible = False
            End If
        End If

        sSql = "SELECT SUM(CRM_GastosEvento.numGastos) AS nPend FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID
        WHERE (DATEPART(yyyy, CRM_GastosEvento.fDiaEvento) = '" & seAño.EditValue & "') AND (DATEPART(mm, CRM_GastosEvento.fDiaEvento) = " & cboMes.SelectedIndex + 1 & ") AND (CRM_GastosEvento.strNumHojaRuta <> '') AND (CRM_GastosEvento.bolPagado = 0)"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)

            ' nPagado is reused here to hold the pending total for the bolPagado = 0 rows.
            nPagado = objFunciones.QuitarNuloN(row("nPend"))

            If nPagado <> 0 Then
                nbPendiente.Visible = True
                nbPendiente.Caption = "Importe Pendiente: " & objFunciones.Redondear(nPagado, 2) & " €"
            Else
                nbPendiente.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the focused operator collapses every open expense detail, including when the code
    ''' moves focus in MarcarCeldasPagadas and the KeyDown and CellValueChanged handlers.
    ''' </summary>
    Private Sub grdNominaView_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles grdNominaView.FocusedRowObjectChanged
        Me.grdHojasView.CollapseAllDetails()
    End Sub

    ''' <summary>
    ''' Toggles between showing only the first panel and both panels, keeping the caption in step
    ''' with the state.
    ''' </summary>
    Private Sub nbDietas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDietas.ElementClick
        If Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1 Then
            Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both
            nbDietas.Caption = "Ocultar Dietas"
        Else
            Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
            nbDietas.Caption = "Mostrar Dietas"

        End If
    End Sub

    ''' <summary>
    ''' After confirmation, copies each route-sheet row of the focused operator for that row's month
    ''' and year into CRM_GastosEvento as a new expense, one insert per row.
    ''' </summary>
    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        Dim vResp As MsgBoxResult = objMsgBoxVoz.Show("¿Eliminar Registro?", False, True, False, "", "")
        If vResp = vbNo Then Exit Sub

        '---Aqui vamos a actualizar a todos los HojasRuta del operario el código NUMID
        Dim sSql As String = "SELECT  * FROM  CRM_HojasRuta_Operarios WHERE numCdOperario = " & Me.grdNominaView.GetFocusedRowCellValue("numCdOperario") & " AND DATEPART(mm, fecFechaDia) =" & Me.grdNominaView.GetFocusedRowCellValue("numMes") & " AND DATEPART(yyyy, fecFechaDia) = '" & Me.grdNominaView.GetFocusedRowCellValue("numAño") & "'"
        ' The period comes from the focused master row's numMes and numAño, not from the editors.
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim row As DataRow
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)

            For Each row In dt.Rows

                Dim CamposEntrada As String
                Dim ValoresEntrada As String

                CamposEntrada = "numID"
                ' A new numID is requested for every row, after the previous row's insert has run.
                Dim nUltimoId As Long = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
                ValoresEntrada = nUltimoId

                CamposEntrada = CamposEntrada & ",numIdEvento"
                ValoresEntrada = ValoresEntrada & "," & row("numIdEvento")
                CamposEntrada = CamposEntrada & ",numGastos"
                ValoresEntrada = ValoresEntrada & "," & objFunciones.PuntosXComas(row("numImporteDia"), False)
                CamposEntrada = CamposEntrada & ",numDietas"
                ValoresEntrada = ValoresEntrada & "," & objFunciones.PuntosXComas(row("numDietas"), False)
                CamposEntrada = CamposEntrada & ",numCdOperario"
                ValoresEntrada = ValoresEntrada & "," & Me.grdNominaView.GetFocusedRowCellValue("numCdOperario")
                CamposEntrada = CamposEntrada & ",strConcepto"
                ' The concept text is the description found through the row's numCdCalidad; single
                ' quotes are doubled so the SQL literal stays intact.
                Dim sEnCalidad As String = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", row("numCdCalidad"), 0, 1, "")
                ValoresEntrada = ValoresEntrada & ",'" & Strings.Replace(sEnCalidad, "'", "''") & "'"
                CamposEntrada = CamposEntrada & ",strNotas"
                ValoresEntrada = ValoresEntrada & ",''"
                CamposEntrada = CamposEntrada & ", strNumHojaRuta"
                ValoresEntrada = ValoresEntrada & ",'" & Strings.Replace(Convert.ToString(row("strNumHojaRuta")), "'", "''") & "'"
                CamposEntrada = CamposEntrada & ",fDiaEvento"
                ValoresEntrada = ValoresEntrada & ",'" & row("fecFechaDia") & "'"
                CamposEntrada = CamposEntrada & ",numIdHROperario"
                ' numIdHROperario records which route-sheet row the expense came from, using 0
                ' when that id is null.
                ValoresEntrada = ValoresEntrada & "," & objFunciones.QuitarNuloN(row("numId"))

                ' The field and value lists are built in step, so each field lines up with its
                ' value by position.
                sSql = "INSERT INTO CRM_GastosEvento (" & CamposEntrada & ") VALUES (" & ValoresEntrada & ")"
                objFunciones.ExecuteSql(sSql)

            Next
        End If

    End Sub

    ''' <summary>
    ''' Colours each day cell from its paired state column, then hides zero numeric values in two
    ''' palettes and paints the monthly payment columns green.
    ''' </summary>
    Private Sub grdNominaView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdNominaView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        ' Only a column named "colnumDia" + N takes the colour of "bolPagado" + N; the loop stops
        ' at the first match.
        For i As Integer = 1 To 31
            If e.Column.Name = "colnumDia" & i Then
                colorearCelda(e, CStr(View.GetRowCellValue(e.RowHandle, "bolPagado" & i)))
                Exit For
            End If
        Next

        If e.Column.ColumnType = Type.GetType("System.Single") Or e.Column.ColumnType = Type.GetType("System.Decimal") Or e.Column.ColumnType = Type.GetType("System.Int32") Then
            If e.Column.ColumnType <> Type.GetType("System.String") Then
                If Not IsDBNull(e.CellValue) Then

                    ' A zero gets the same fore and back colour in the "Calmness" and "Sharpness"
                    ' palettes, so it disappears; because this runs after colorearCelda, a zero
                    ' day cell under those palettes loses its red or green.
                    If e.CellValue = 0 Then
                        '---Cambiamos el tipo de skin de 0
                        ' Get the active named (palette) Skin name.
                        Dim activePaletteName As String = DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName

                        ' Apply different colors, depending on the active palette skin. 


                        If activePaletteName = "Calmness" Then
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.White

                        End If
                        If activePaletteName = "Sharpness" Then
                            e.Appearance.ForeColor = Color.DimGray
                            e.Appearance.BackColor = Color.DimGray

                        End If

                    End If

                End If
            End If

        End If

        ' Both payment columns are always green, whatever their value.
        If e.Column.Name = "colbPagadoMes" Or e.Column.Name = "colfFechaPago" Then
            e.Appearance.ForeColor = Color.White
            e.Appearance.BackColor = Color.MediumSeaGreen
        Else
            If e.Column.Name = "colbPagadoMes" Or e.Column.Name = "colfFechaPago" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlocks notes, payment date and paid flag in the expense grid, then hides the button, so
    ''' editing stays enabled for the rest of the form's life.
    ''' </summary>
    Private Sub nbEditarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditarRejilla.ElementClick
        Me.grdHojasView.OptionsBehavior.Editable = True
        Me.grdHojasView.Columns("strNotas").OptionsColumn.AllowEdit = True
        Me.grdHojasView.Columns("fecFechaPago").OptionsColumn.AllowEdit = True
        Me.grdHojasView.Columns("bolPagado").OptionsColumn.AllowEdit = True

        Me.nbEditarRejilla.Visible = False

    End Sub
End Class
