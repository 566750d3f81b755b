' Keeps the yearly monthly-expense closing lines in CierreGastosMensuales for the year in seAño. A
' new concept is validated and inserted with its annual amount and a monthly share of one twelfth,
' and then the grid is rebuilt. Grid edits are written back cell by cell. An annual edit also
' rewrites the monthly share, both in the table and in the grid. The Delete key removes the
' focused line after confirmation. The grid is grouped by numCdGrupo with footer and per-group
' sums, and keyboard focus moves from group to concept to annual amount.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Spreadsheet
Imports DevExpress.Office.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the annual, monthly and twelve month amounts plus twelve note flags for the chosen
    ''' year, then sets up hidden columns, the group lookup, editing, footer sums and grouping.
    ''' </summary>
    Private Sub CargarRejillaCierreGastos()
        Dim dcDatosGrid As New Funciones.DiseñoGrid
        Dim sSql As String
        Dim dsDatos As New DataSet

        sSql = "SELECT numID, numAño, numCdGrupo, strConcepto, numAnual, numMensual, numEnero, numFebrero, numMarzo, numAbril, numMayo, numJunio, numJulio, numAgosto, numSeptiembre, numOctubre, numNoviembre, numDiciembre," &
        "bEneroNotas,bFebreroNotas,bMarzoNotas,bAbrilNotas,bMayoNotas,bJunioNotas,bJulioNotas,bAgostoNotas,bSeptiembreNotas,bOctubreNotas,bNoviembreNotas,bDiciembreNotas " &
        "FROM CierreGastosMensuales WHERE numAño=" & seAño.EditValue

        ' One row per grid column: caption, field, width and display kind. The note flags have
        ' empty captions because they are hidden below.
        dcDatosGrid.sDatosGridView = {{"numID", "numID", "95", "Entero"}, {"Año", "numAño", "70", "Entero"}, {"Grupo", "numCdGrupo", "70", "Entero"}, {"Concepto", "strConcepto", "400", "Memo"},
        {"ANUAL", "numAnual", "120", "Importe"}, {"MENSUAL", "numMensual", "100", "Importe"}, {"ENERO", "numEnero", "100", "Importe"}, {"FEBRERO", "numFebrero", "100", "Importe"},
        {"MARZO", "numMarzo", "100", "Importe"}, {"ABRIL", "numAbril", "120", "Importe"}, {"MAYO", "numMayo", "120", "Importe"}, {"JUNIO", "numJunio", "120", "Importe"},
        {"JULIO", "numJulio", "120", "Importe"}, {"AGOSTO", "numAgosto", "120", "Importe"}, {"SEPTIEMBRE", "numSeptiembre", "120", "Importe"}, {"OCTUBRE", "numOctubre", "120", "Importe"},
        {"NOVIEMBRE", "numNoviembre", "120", "Importe"}, {"DICIEMBRE", "numDiciembre", "120", "Importe"}, {"", "bEneroNotas", "50", "ChekBox"}, {"", "bFebreroNotas", "50", "ChekBox"},
        {"", "bMarzoNotas", "50", "ChekBox"}, {"", "bAbrilNotas", "50", "ChekBox"}, {"", "bMayoNotas", "50", "ChekBox"}, {"", "bJunioNotas", "50", "ChekBox"}, {"", "bJulioNotas", "50", "ChekBox"},
        {"", "bAgostoNotas", "50", "ChekBox"}, {"", "bSeptiembreNotas", "50", "ChekBox"}, {"", "bOctubreNotas", "50", "ChekBox"}, {"", "bNoviembreNotas", "50", "ChekBox"}, {"", "bDiciembreNotas", "50", "ChekBox"}}

        grdLineas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdLineas, grdLineasView, "Cierre Gastos Mensuales", dcDatosGrid.sDatosGridView, "Cierre Gastos Mensuales", "CierreGastosMensuales",
        sSql, False, bPrimeraVez, False, False, False, Nothing)
        ' On a year with no rows the method stops right after binding, so none of the column
        ' setup, lookup, summaries or grouping below is applied.
        If grdLineasView.RowCount = 0 Then Exit Sub

        ' The twelve note flags stay in the data source but are never shown in the grid.
        grdLineasView.Columns("numID").Visible = False
        grdLineasView.Columns("numCdGrupo").Visible = False
        grdLineasView.Columns("bEneroNotas").Visible = False
        grdLineasView.Columns("bFebreroNotas").Visible = False
        grdLineasView.Columns("bMarzoNotas").Visible = False
        grdLineasView.Columns("bAbrilNotas").Visible = False
        grdLineasView.Columns("bMayoNotas").Visible = False
        grdLineasView.Columns("bJunioNotas").Visible = False
        grdLineasView.Columns("bJulioNotas").Visible = False
        grdLineasView.Columns("bAgostoNotas").Visible = False
        grdLineasView.Columns("bSeptiembreNotas").Visible = False
        grdLineasView.Columns("bOctubreNotas").Visible = False
        grdLineasView.Columns("bNoviembreNotas").Visible = False
        grdLineasView.Columns("bDiciembreNotas").Visible = False

        sSql = "SELECT numCdGrupo, strDescripcion FROM CierreGastosMensuales_Grupos"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdLineasView, "numCdGrupo", "Grupo", 60, "strDescripcion", "Descripción", 150, "numCdGrupo", False, False, False, "", "", 0, False, Nothing)

        ' numMensual is left out of the editable list because it is derived. The cell-change
        ' handler rewrites it whenever numAnual changes.
        grdLineasView.Columns("numCdGrupo").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("strConcepto").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numAnual").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numEnero").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numFebrero").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numMarzo").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numAbril").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numMayo").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numJunio").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numJulio").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numAgosto").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numSeptiembre").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numOctubre").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numNoviembre").OptionsColumn.AllowEdit = True
        grdLineasView.Columns("numDiciembre").OptionsColumn.AllowEdit = True

        ' Clearing first leaves exactly one Sum item per amount column, whatever the column
        ' already held from an earlier load.
        grdLineasView.Columns("numAnual").Summary.Clear()
        grdLineasView.Columns("numMensual").Summary.Clear()
        grdLineasView.Columns("numEnero").Summary.Clear()
        grdLineasView.Columns("numFebrero").Summary.Clear()
        grdLineasView.Columns("numMarzo").Summary.Clear()
        grdLineasView.Columns("numAbril").Summary.Clear()
        grdLineasView.Columns("numMayo").Summary.Clear()
        grdLineasView.Columns("numJunio").Summary.Clear()
        grdLineasView.Columns("numJulio").Summary.Clear()
        grdLineasView.Columns("numAgosto").Summary.Clear()
        grdLineasView.Columns("numSeptiembre").Summary.Clear()
        grdLineasView.Columns("numOctubre").Summary.Clear()
        grdLineasView.Columns("numNoviembre").Summary.Clear()
        grdLineasView.Columns("numDiciembre").Summary.Clear()

        ' Each footer item sums its column with format {0:c2}, which is currency with two decimals
        ' in the current culture. ShowFooter below is needed for them to appear.
        grdLineasView.Columns("numAnual").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numAnual", "{0:c2}")})
        grdLineasView.Columns("numMensual").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numMensual", "{0:c2}")})
        grdLineasView.Columns("numEnero").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numEnero", "{0:c2}")})
        grdLineasView.Columns("numFebrero").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numFebrero", "{0:c2}")})
        grdLineasView.Columns("numMarzo").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numMarzo", "{0:c2}")})
        grdLineasView.Columns("numAbril").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numAbril", "{0:c2}")})
        grdLineasView.Columns("numMayo").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numMayo", "{0:c2}")})
        grdLineasView.Columns("numJunio").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numJunio", "{0:c2}")})
        grdLineasView.Columns("numJulio").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numJulio", "{0:c2}")})
        grdLineasView.Columns("numAgosto").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numAgosto", "{0:c2}")})
        grdLineasView.Columns("numSeptiembre").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numSeptiembre", "{0:c2}")})
        grdLineasView.Columns("numOctubre").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numOctubre", "{0:c2}")})
        grdLineasView.Columns("numNoviembre").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numNoviembre", "{0:c2}")})
        grdLineasView.Columns("numDiciembre").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDiciembre", "{0:c2}")})
        grdLineasView.OptionsView.ShowFooter = True

        ' After grouping by numCdGrupo, each amount column is passed to CrearSumatorioGrupoGRID
        ' with Sum and the same currency format as the footer.
        objFunciones.CrearGrupoGRID(grdLineas, grdLineasView, "numCdGrupo", True, 1)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numAnual", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numMensual", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numEnero", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numFebrero", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numMarzo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numAbril", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numMayo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numJunio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numJulio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numAgosto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numSeptiembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numOctubre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numNoviembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdLineas, grdLineasView, "numDiciembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' Editing is switched on for the view only after the per-column AllowEdit flags are set.
        grdLineasView.OptionsBehavior.Editable = True
        grdLineasView.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Each check exits on failure, so only the first problem is shown and focused. The concept
    ''' text is not checked and may be empty.
    ''' </summary>
    Private Sub cmdOKConcepto_Click(sender As Object, e As System.EventArgs) Handles cmdOKConcepto.Click
        Dim sSql As String

        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Año", False, False, False, "", "")
            seAño.Focus()
            Exit Sub
        End If

        If slueGrupos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Grupo", False, False, False, "", "")
            slueGrupos.ShowPopup()
            Exit Sub
        End If

        If txtAnual.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe Anual", False, False, False, "", "")
            txtAnual.Focus()
            Exit Sub
        End If

        Dim sCampos As String = "numID"
        Dim sValores As String
        ' The value Contador returns for CierreGastosMensuales becomes the new line's numID, the
        ' key used by later updates and deletes.
        Dim vNumID As Long = objFunciones.Contador("CierreGastosMensuales", "A")

        sValores = vNumID
        sCampos &= ",numAño"
        sValores = sValores & "," & seAño.EditValue
        sCampos &= ",numCdGrupo"
        sValores = sValores & "," & slueGrupos.EditValue
        sCampos &= ",strConcepto"
        sValores &= ",'" & objFunciones.CaracterNoValido(txtConcepto.Text) & "'"
        sCampos &= ",numAnual"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtAnual.EditValue, False)
        sCampos &= ",numMensual"
        ' numMensual is stored as a twelfth of the annual amount. For example, 1200 gives 100, and
        ' 1000 gives about 83.33 before PuntosXComas formats it.
        sValores &= "," & objFunciones.PuntosXComas(txtAnual.EditValue / 12, False)

        sSql = "INSERT INTO CierreGastosMensuales (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        ' Rebuilding the grid shows the new line under its group, with totals recomputed.
        CargarRejillaCierreGastos()

        ' Only amount and concept are cleared. Year and group stay, so the next concept of the
        ' same group needs no reselection.
        txtAnual.EditValue = 0.0#
        txtConcepto.Text = ""
        txtConcepto.Focus()

    End Sub

    Private Sub cmdCancelConcepto_Click(sender As Object, e As System.EventArgs) Handles cmdCancelConcepto.Click
        txtAnual.EditValue = 0.0#
        txtConcepto.Text = ""
        txtConcepto.Focus()

    End Sub

    ''' <summary>
    ''' The modal group editor must close before the lookup is reloaded, so new or changed groups
    ''' appear in slueGrupos.
    ''' </summary>
    Private Sub cmdBuscarGrupo_Click(sender As System.Object, e As System.EventArgs) Handles cmdBuscarGrupo.Click
        Dim frmAuxiliar As New Auxiliares.frmAuxiliar

        frmAuxiliar.sTabla = "CierreGastosMensuales_Grupos"
        frmAuxiliar.ShowDialog()

        objSlueGrid.CargarGruposCierreGastosMensuales(slueGruposView, slueGrupos)

    End Sub

    ''' <summary>
    ''' Closing the group popup moves focus to the concept. Enter there moves on to the annual
    ''' amount, giving a keyboard path through the entry panel.
    ''' </summary>
    Private Sub slueGrupos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueGrupos.Closed
        txtConcepto.Focus()

    End Sub

    Private Sub txtConcepto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtConcepto.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtAnual.Focus()
        End If

    End Sub

    Private Sub txtCoste_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            cmdOKConcepto.Focus()
        End If

    End Sub

    ''' <summary>
    ''' First writes the edited cell as a single-column UPDATE by numID. The SQL shape depends on
    ''' the column type: text and dates quoted, numbers through QuitarNuloN and PuntosXComas, and
    ''' booleans via CLng, where True becomes -1.
    ''' </summary>
    Private Sub grdLineasView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdLineasView.CellValueChanged
        Dim sSql As String

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE CierreGastosMensuales Set " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdLineasView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                sSql = "UPDATE CierreGastosMensuales SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE numID =" & grdLineasView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Boolean")
                sSql = "UPDATE CierreGastosMensuales SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdLineasView.GetRowCellValue(e.RowHandle, "numID")
        End Select
        objFunciones.ExecuteSql(sSql)

        ' Matches on the column's Name, not its FieldName, so it relies on the name
        ' CrearColumnasGrid gives the column. For example, an annual edit of 2400 writes 200 to
        ' numMensual.
        Select Case e.Column.Name
            Case "colnumAnual"
                ' QuitarNuloN is applied before dividing, so a cleared annual cell is handled by
                ' that helper rather than reaching the division as a null.
                sSql = "UPDATE CierreGastosMensuales SET " & "numMensual" & "=" & objFunciones.PuntosXComas((objFunciones.QuitarNuloN(e.Value) / 12), False) & " WHERE numID =" & grdLineasView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
                ' Setting the grid cell keeps the shown monthly share and its sums in step with
                ' the table without a reload. The change this raises re-enters the handler for
                ' numMensual, which does not match colnumAnual, so it stops there.
                grdLineasView.SetRowCellValue(e.RowHandle, "numMensual", objFunciones.QuitarNuloN(e.Value) / 12)
        End Select

    End Sub

    ''' <summary>
    ''' Delete removes the focused line. Group rows are skipped because they carry no numID, and the
    ''' user must confirm. The table row is deleted by numID before the grid row is removed, so the
    ''' key is read while the row still exists.
    ''' </summary>
    Private Sub grdLineasView_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdLineasView.KeyDown
        Dim sSql As String
        Dim Boton As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            If grdLineasView.IsGroupRow(grdLineasView.FocusedRowHandle) Then Exit Sub

            Boton = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If Boton = vbNo Then Exit Sub

            sSql = "DELETE FROM CierreGastosMensuales  WHERE numID=" & grdLineasView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql)

            grdLineasView.DeleteSelectedRows()
            ' UpdateCurrentRow runs after the removal so the view settles on the row that now has
            ' focus.
            grdLineasView.UpdateCurrentRow()

        End If

    End Sub
End Class
