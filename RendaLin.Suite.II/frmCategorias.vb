' Lets the user pick a client and maintain that client's rows in CategoriasAyto, and shows the
' client's CategoriasAyto_Hucha rows on a second page. Choosing a client in slueNombre reloads the
' categories grid and the cboCategoria list from CategoriasAyto_Detall, and reloads the Hucha grid
' when its page is showing. cmdOK checks the entry fields in a fixed order, builds one INSERT
' column by column and reloads the grid. Edits made in either grid are written to the database at
' once by an UPDATE keyed on the row's numId. cmdHucha and cmdCateg switch NavigationFrame1
' between page 0 (categories) and page 1 (Hucha).
Imports DevExpress.XtraGrid.Views.BandedGrid

Public Class frmCategorias
    ''' <summary>
    ''' Both flags are passed to CrearColumnasGrid on each grid load. bPrimeraHucha is set True
    ''' after the first Hucha load, so the saved column layout is applied only once.
    ''' </summary>
    Dim bPrimera, bPrimeraHucha As Boolean

    Private Sub frmCategorias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is initialised before any grid or lookup is set up, because the steps below
        ' work on its controls.
        objFunciones.InicializaForm(Me, "")
        'Rejilla Categorías
        clsColorearRejilla = New clsEventosBANDEDGRID(grdCategoriasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdHuchaView, False)
        ' Inicializa Control Buscar
        objBuscarGrid.InicializaControlBuscar(grdCategorias, grdCategoriasView, Me.Name, Me.ctlBuscar, True)
        objBuscarGrid.InicializaControlBuscar(grdHucha, grdHuchaView, Me.Name, Me.CtlBuscarGrid1, True)
        ' Inicializa GridLookUpEdit
        Dim tslueViewNombre = slueViewNombre, tslueNombre = slueNombre
        objSlueGrid.CargarCliPro(tslueViewNombre, tslueNombre, "Clientes", "numCdCliente", True)
        slueNombre = tslueNombre : slueViewNombre = tslueViewNombre
        Dim tsluRefView = slueRefView, tsluRef = slueRef
        objSlueGrid.CargarReferencias(tsluRefView, tsluRef, "")
        slueRef = tsluRef : slueRefView = tsluRefView

        ' These defaults let the nonzero % Gastos checks in cmdOK pass unless the user clears the
        ' fields.
        txtPorGastos1.EditValue = 13
        txtPorGastos2.EditValue = 6
    End Sub

    ''' <summary>
    ''' Each check runs in order. The first empty or zero field shows a message, moves focus or
    ''' opens the popup, and exits, so nothing is inserted until every field is filled.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If slueNombre.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If

        If slueRef.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
            slueRef.ShowPopup()
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción", False, False, False, "", "")
            txtDescripcion.Focus()
            Exit Sub
        End If

        ' Only zero is rejected here. Negative quantities and prices pass through to the INSERT.
        If txtCantidad.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca una Cantidad", False, False, False, "", "")
            txtCantidad.Focus()
            Exit Sub
        End If

        If txtPrecio.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Precio", False, False, False, "", "")
            txtPrecio.Focus()
            Exit Sub
        End If

        If txtPorGastos1.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca % Gastos 1", False, False, False, "", "")
            txtPorGastos1.Focus()
            Exit Sub
        End If

        If txtPorGastos2.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca % Gastos 2", False, False, False, "", "")
            txtPorGastos2.Focus()
            Exit Sub
        End If

        If cboCategoria.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Categoría", False, False, False, "", "")
            cboCategoria.ShowPopup()
            Exit Sub
        End If

        Dim Sql, ValoInser, StrCampos As String

        ' StrCampos and ValoInser grow in step. Every field name appended must be matched by
        ' exactly one value at the same position, or the INSERT columns and values fall out of
        ' line.
        StrCampos = "numId"
        ' The new numId comes from Contador for this table rather than from the database, so it is
        ' fixed before the INSERT runs.
        ValoInser = CLng(objFunciones.Contador("CategoriasAyto", "A"))

        StrCampos = StrCampos & ",numCdCliente"
        ValoInser = ValoInser & "," & objFunciones.PuntosXComas(slueNombre.EditValue, False)

        StrCampos = StrCampos & ",strCategoria"
        ' Text values are passed through CaracterNoValido and wrapped in single quotes. Numeric
        ' values go through PuntosXComas and are written unquoted.
        ValoInser = ValoInser & ",'" & objFunciones.CaracterNoValido(cboCategoria.Text) & "'"

        StrCampos = StrCampos & ",strReferencia"
        ValoInser = ValoInser & ",'" & objFunciones.CaracterNoValido(slueRef.Text) & "'"

        StrCampos = StrCampos & ",strDescripcion"
        ValoInser = ValoInser & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        StrCampos = StrCampos & ",numCantidad"
        ValoInser = ValoInser & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        StrCampos = StrCampos & ",nPorGastos1"
        ValoInser = ValoInser & "," & objFunciones.PuntosXComas(txtPorGastos1.EditValue, False)

        StrCampos = StrCampos & ",nPorGastos2"
        ValoInser = ValoInser & "," & objFunciones.PuntosXComas(txtPorGastos2.EditValue, False)

        StrCampos = StrCampos & ",numPrecio"
        ValoInser = ValoInser & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)

        StrCampos = StrCampos & ",numImporte"
        ' Importe is recalculated from price and quantity just before the insert, so the stored
        ' amount matches even if Enter was never pressed in those fields. The on-screen total is
        ' refreshed too.
        txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, 0)
        ValoInser = ValoInser & "," & objFunciones.PuntosXComas(txtImporte.EditValue, False)

        ' bMediosHumanos is added only when checked. Otherwise the column is left out of the
        ' INSERT entirely.
        If chkMediosHumanos.Checked Then
            StrCampos = StrCampos & ",bMediosHumanos"
            ValoInser = ValoInser & "," & "1"
        End If
        Sql = ("INSERT INTO CategoriasAyto (" & StrCampos & ") VALUES (" & ValoInser & ")")
        objFunciones.ExecuteSql(Sql)
        ' The grid is reloaded so the new row shows, grouped under its category.
        CargarCategorias()
    End Sub

    ''' <summary>
    ''' Loads the selected client's CategoriasAyto rows into the banded grid. Each row of the layout
    ''' array gives caption, field, width and format. The view is then grouped by strCategoria, with
    ''' a per-group sum of numImporte.
    ''' </summary>
    Private Sub CargarCategorias()
        Dim Sql As String

        Dim nIdCliente As Long

        Dim strEstilos As Funciones.DiseñoGrid : strEstilos = New Funciones.DiseñoGrid

        ' With no client chosen, the id falls back to 0, so the query stays valid SQL.
        If slueNombre.Text = "" Then
            nIdCliente = 0
        Else
            nIdCliente = slueNombre.EditValue
        End If

        Sql = "SELECT numId, numCdCliente, strCategoria, strReferencia, strDescripcion, numCantidad, " &
                "nPorGastos1, nPorGastos2, numPrecio, numImporte, bMediosHumanos" & vbCrLf &
                "                FROM CategoriasAyto WHERE numCdCliente=" & nIdCliente & " ORDER BY strCategoria "
        strEstilos.sDatosGridView = New String(,) {{"Cliente", "numCdCliente", "300", "Texto"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "300", "Texto"},
            {"Cantidad", "numCantidad", "90", "Cantidad"},
            {"Precio", "numPrecio", "90", "Precio"},
            {"Importe", "numImporte", "90", "Importe"},
            {"Medios Humanos", "bMediosHumanos", "90", "CheckBox"},
            {"Categoría", "strCategoria", "350", "Texto"},
            {"% Gastos 1", "nPorGastos1", "90", "Porcentaje"},
            {"% Gastos 2", "nPorGastos2", "90", "Porcentaje"},
            {"Id", "numId", "90", "Entero"}}

        grdCategorias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCategorias, grdCategoriasView, "Listado de Categorías",
                                    strEstilos.sDatosGridView, "", "CategoriasAyto", Sql, False, bPrimera, False, False, False, Nothing)
        ' When bPrimera is False, editing is switched on column by column. numImporte is not among
        ' them; it is recomputed from quantity and price in CellValueChanged.
        If Not bPrimera Then
            grdCategoriasView.OptionsView.ShowFooter = True
            grdCategoriasView.OptionsBehavior.Editable = True
            grdCategoriasView.Columns("strCategoria").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("numCantidad").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("numPrecio").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("nPorGastos1").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("nPorGastos2").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("bMediosHumanos").OptionsColumn.AllowEdit = True

            grdCategorias.Visible = True
        End If

        Sql = "SELECT numCdCliente, strNombre FROM Clientes"
        ' The numCdCliente column shows the client name from Clientes instead of the bare code.
        objDesignerGridBand.LlenarSlueEnGridView(Sql, grdCategoriasView, "numCdCliente", "Código", 80, "strNombre",
                                    "Cliente", 150, "numCdCliente", False, False, False, "", "", 0, 0, 0)
        ' The column summary on numImporte is cleared, so the only totals shown are the group sums
        ' added below.
        grdCategoriasView.Columns("numImporte").Summary.Clear()

        grdCategoriasView.Columns("numId").Visible = False

        ' Grouping must follow the column setup above, because it refers to strCategoria by field
        ' name.
        objFunciones.CrearGrupoGRID(grdCategorias, grdCategoriasView, "strCategoria", True, 1)
        objFunciones.CrearSumatorioGrupoGRID(grdCategorias, grdCategoriasView, "numImporte", "{0:c2}",
                                             DevExpress.Data.SummaryItemType.Sum)
        grdCategoriasView.ExpandAllGroups()
    End Sub

    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        ' Closing the popup without a focused client leaves everything as it was.
        If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then Exit Sub

        CargarCategorias()
        CargarConceptos()

        cmdHucha.Visible = True

        ' The Hucha grid is reloaded only when its page is the one showing. Otherwise cmdHucha
        ' loads it when the page is opened.
        If NavigationFrame1.SelectedPageIndex = 1 Then LlenarHucha()
    End Sub

    ''' <summary>
    ''' Fills the description from the chosen reference. Focus goes to quantity when a description
    ''' came back, or to the description field when it is empty.
    ''' </summary>
    Private Sub slueRef_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueRef.Closed
        If IsNothing(slueRefView.GetFocusedRowCellValue("strDescripcion")) Then Exit Sub

        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))

        If txtDescripcion.Text = "" Then
            txtDescripcion.Focus()
        Else
            txtCantidad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Writes one edited cell straight back to CategoriasAyto. The SQL form is chosen from the
    ''' column's CLR type, and the row is located by its numId.
    ''' </summary>
    Private Sub grdCategoriasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
                                                                    Handles grdCategoriasView.CellValueChanged

        Dim SVoucHd As String, BView As BandedGridView
        BView = TryCast(sender, BandedGridView)

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                ' Strings and dates are quoted, with embedded quotes doubled: d'or becomes
                ' 'd''or'.
                SVoucHd = "UPDATE CategoriasAyto SET " & e.Column.FieldName & "='" + Replace(objFunciones.QuitarNulo(e.Value), "'", "''") +
                        "' WHERE numId =" & grdCategoriasView.GetRowCellValue(e.RowHandle, "numId")
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")
                SVoucHd = "UPDATE CategoriasAyto SET " & e.Column.FieldName & "=" + objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) +
                        " WHERE numId =" & grdCategoriasView.GetRowCellValue(e.RowHandle, "numId")
            Case Type.GetType("System.Boolean")
                ' CLng(True) is -1 in Visual Basic, so a ticked box is stored as -1 and an
                ' unticked one as 0.
                SVoucHd = "UPDATE CategoriasAyto SET " & e.Column.FieldName & "=" & CLng(e.Value) &
                        " WHERE numId =" & grdCategoriasView.GetRowCellValue(e.RowHandle, "numId")
        End Select

        objFunciones.ExecuteSql(SVoucHd)

        ' A change to price or quantity makes the database recompute the amount. The result is
        ' read back with Vinculo and pushed into the grid. For example, quantity 3 and price 12.50
        ' give 37.50 in both places.
        If e.Column.FieldName = "numPrecio" Or e.Column.FieldName = "numCantidad" Then
            SVoucHd = " UPDATE CategoriasAyto SET numImporte = numCantidad * numPrecio WHERE numId =" & grdCategoriasView.GetRowCellValue(e.RowHandle, "numId")
            objFunciones.ExecuteSql(SVoucHd)

            Dim UltImporte As Decimal
            UltImporte = objFunciones.Vinculo("CategoriasAyto", "numImporte", "numId", grdCategoriasView.GetRowCellValue(e.RowHandle, "numId"), Nothing, Nothing, "")
            BView.SetRowCellValue(e.RowHandle, "numImporte", UltImporte)
        End If

        BView.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
    End Sub

    ''' <summary>
    ''' For check-box columns, Enter is sent so the toggle is committed at once and CellValueChanged
    ''' fires without leaving the cell.
    ''' </summary>
    Private Sub grdCategoriasView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
                                                                                Handles grdCategoriasView.CellValueChanging
        ' Columns with no ColumnEdit make the property access throw. The empty Catch turns that
        ' into doing nothing for those columns.
        Try
            If grdCategoriasView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "CheckEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On Enter, a zero quantity becomes 1 and an empty price becomes 0, then the amount is
    ''' recalculated. For example, price 20 with quantity 0 is computed as 20 by 1.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, 0)

        End If
    End Sub

    ''' <summary>
    ''' Same defaults and recalculation as the price field, so pressing Enter in either field
    ''' refreshes the total.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, 0)

        End If
    End Sub

    Private Sub grdCategoriasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCategoriasView.KeyDown

        ' Nothing to delete on an empty grid, and reading numId would have no focused row.
        If grdCategoriasView.RowCount = 0 Then Exit Sub

        Dim Sql As String

        ' The delete needs a confirmed Yes. The database row is removed first, by the focused
        ' numId, and then the selected rows are removed from the grid.
        If e.KeyCode = Keys.Delete Then

            Dim respuesta As Microsoft.VisualBasic.MsgBoxResult
            respuesta = objMsgBoxVoz.Show("¿Desea Eliminar la Línea?", False, True, False, "", "")
            If respuesta <> MsgBoxResult.Yes Then Exit Sub

            Sql = "DELETE FROM CategoriasAyto WHERE numId=" & grdCategoriasView.GetFocusedRowCellValue("numId")
            objFunciones.ExecuteSql(Sql)

            ' Elimina una Fila en la rejilla
            grdCategoriasView.DeleteSelectedRows()
            grdCategoriasView.UpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' The button that opens the category editor is shown only while a client is selected.
    ''' </summary>
    Private Sub slueNombre_TextChanged(sender As Object, e As EventArgs) Handles slueNombre.TextChanged
        If slueNombre.Text = "" Then
            cmdCrear.Visible = False
        Else
            cmdCrear.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The combo list and its text are cleared before loading, so categories from the previous
    ''' client do not linger. The list is then filled with that client's categories from
    ''' CategoriasAyto_Detall.
    ''' </summary>
    Private Sub CargarConceptos()
        Dim Sql As String
        cboCategoria.Properties.Items.Clear() : cboCategoria.Text = ""
        'Consulto los datos
        Sql = "SELECT numId, numCdCliente, strCategoria FROM CategoriasAyto_Detall WHERE numCdCliente=" & slueNombre.EditValue

        Dim Datos As DataTable = objFunciones.LlenarDataTable(Sql)

        If Datos.Rows.Count > 0 Then
            For Each Fila As DataRow In Datos.Rows
                cboCategoria.Properties.Items.Add(Fila("strCategoria"))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the auxiliary editor on CategoriasAyto_Detall for the current client. The typed
    ''' category is saved first, because CargarConceptos clears the combo, and it is restored after
    ''' the list is reloaded.
    ''' </summary>
    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click
        Dim Cadena As String
        Dim frm As New Auxiliares.frmAuxiliar
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
            Exit Sub
        End If

        frm.sTabla = "CategoriasAyto_Detall"
        frm.nCodigo = CInt(slueNombre.EditValue)
        Cadena = cboCategoria.Text
        frm.ShowDialog()
        CargarConceptos()
        cboCategoria.Text = Cadena
    End Sub

    ''' <summary>
    ''' The Hucha data is loaded before the page is shown. Only one of the two page buttons is
    ''' visible at a time.
    ''' </summary>
    Private Sub cmdHucha_Click(sender As Object, e As EventArgs) Handles cmdHucha.Click
        LlenarHucha()
        NavigationFrame1.SelectedPageIndex = 1
        cmdCateg.Visible = True ' Botón Tablero
        cmdHucha.Visible = False ' Botón Hucha
    End Sub

    ''' <summary>
    ''' Returns to the categories page without reloading it.
    ''' </summary>
    Private Sub cmdCateg_Click(sender As Object, e As EventArgs) Handles cmdCateg.Click
        NavigationFrame1.SelectedPageIndex = 0
        cmdCateg.Visible = False ' Botón Tablero
        cmdHucha.Visible = True ' Botón Hucha
    End Sub

    ''' <summary>
    ''' Loads the client's CategoriasAyto_Hucha rows, ordered by category and invoice date and
    ''' grouped by numCdDomi. Debe and Haber get footer and group sums, and only numHaber is
    ''' editable.
    ''' </summary>
    Private Sub LlenarHucha()
        ' Cargo el grid
        Dim Sql As String
        Dim nIdCliente As Long
        Dim strEstilos As Funciones.DiseñoGrid : strEstilos = New Funciones.DiseñoGrid

        ' With no client chosen, the id falls back to 0, the same as in CargarCategorias.
        If slueNombre.Text = "" Then
            nIdCliente = 0
        Else
            nIdCliente = slueNombre.EditValue
        End If

        Sql = "SELECT numId, numCdCliente, strNumPreOrigen, numBiOrigen, " &
            "strCategoria, strNotas, strEvento, strNumFactura, strNumPreDestino, numBiDestino, " &
            "numDiferencia, numDebe, numHaber, strUsuario, numCdDomi, fecFechaFactura " &
            "FROM CategoriasAyto_Hucha " &
            "WHERE numCdCliente=" & nIdCliente &
            " ORDER BY strCategoria, fecFechaFactura "
        strEstilos.sDatosGridView = New String(,) {{"Cliente", "numCdCliente", "300", "Texto"},
            {"Domicilio", "numCdDomi", "300", "Texto"},
            {"Evento", "strEvento", "170", "Texto"},
            {"Notas", "strNotas", "400", "Texto"},
            {"Nº Factura", "strNumFactura", "90", "Texto"},
            {"F. Factura", "fecFechaFactura", "90", "Fecha"},
            {"Usuario", "strUsuario", "80", "Texto"},
            {"Categoría", "strCategoria", "200", "Texto"},
            {"Nº Pres. Origen", "strNumPreOrigen", "120", "Texto"},
            {"Importe", "numBiOrigen", "90", "Importe"},
            {"Nº Pres. Destino", "strNumPreDestino", "120", "Texto"},
            {"Importe", "numBiDestino", "90", "Importe"},
            {"DEBE", "numDebe", "90", "Importe"},
            {"HABER", "numHaber", "90", "Importe"},
            {"Id", "numId", "90", "Entero"}}

        grdHucha.DataSource = objDesignerGridBand.CrearColumnasGrid(grdHucha, grdHuchaView, "HUCHA",
                                    strEstilos.sDatosGridView, "", "CategoriasAyto_Hucha", Sql, False, bPrimeraHucha, False, False, False, Nothing)
        ' The saved column positions are applied only on the first load. After that the flag stays
        ' True, so later reloads keep whatever layout the user has.
        If Not bPrimeraHucha Then ' Cargo la configuración de las columnas
            objBuscarGrid.CargaConfiguracionPosicionColGrid(grdHucha, grdHuchaView)
        End If
        bPrimeraHucha = True
        grdHuchaView.OptionsBehavior.Editable = True
        grdHuchaView.Columns("numHaber").OptionsColumn.AllowEdit = True

        Sql = "SELECT numCdCliente, strNombre FROM Clientes"
        objDesignerGridBand.LlenarSlueEnGridView(Sql, grdHuchaView, "numCdCliente", "Código", 80, "strNombre",
                                    "Cliente", 150, "numCdCliente", False, False, False, "", "", 0, 0, 0)
        ' The numCdDomi column shows the delivery address name from DomEnvioClien. It is hidden
        ' below but still used as the grouping field.
        Sql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGridView(Sql, grdHuchaView, "numIdDomEnvio", "Código", 80, "strNombre",
                                                 "Cliente", 150, "numCdDomi", False, False, False, "", "", 0, 0, 0)

        grdHuchaView.Columns("numId").Visible = False
        grdHuchaView.Columns("numCdDomi").Visible = False
        ' The footer sums are cleared before being added again, so repeated reloads do not stack
        ' duplicate summary items.
        grdHuchaView.Columns("numDebe").Summary.Clear()
        grdHuchaView.Columns("numHaber").Summary.Clear()
        grdHuchaView.Columns("numDebe").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                                                         New DevExpress.XtraGrid.GridColumnSummaryItem _
                                                         (DevExpress.Data.SummaryItemType.Sum, "numDebe", "{0:c2}")})
        grdHuchaView.Columns("numHaber").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                                                         New DevExpress.XtraGrid.GridColumnSummaryItem _
                                                         (DevExpress.Data.SummaryItemType.Sum, "numHaber", "{0:c2}")})

        ' Crea el sumtorio del grupo
        objFunciones.CrearSumatorioGrupoGRID(grdHucha, grdHuchaView, "numDebe", "{0:c2}",
                                             DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdHucha, grdHuchaView, "numHaber", "{0:c2}",
                                             DevExpress.Data.SummaryItemType.Sum)

        ' Grouping by numCdDomi is what gives the group sums above their per-address totals.
        objFunciones.CrearGrupoGRID(grdHucha, grdHuchaView, "numCdDomi", True, 1)
        grdHuchaView.ExpandAllGroups()

        grdHuchaView.OptionsView.ShowFooter = True
        grdHucha.Visible = True
    End Sub

    ''' <summary>
    ''' When the form is activated, the Hucha grid is reloaded if its page is showing, unless
    ''' bNoActivatedForm is set.
    ''' </summary>
    Private Sub frmCategorias_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm Then Exit Sub
        If NavigationFrame1.SelectedPageIndex = 1 Then LlenarHucha()
    End Sub

    ''' <summary>
    ''' Writes the edited cell back to CategoriasAyto_Hucha with the same type-based SQL as the
    ''' categories grid. The whole grid is then reloaded so group and footer sums reflect the
    ''' change.
    ''' </summary>
    Private Sub grdHuchaView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHuchaView.CellValueChanged
        Dim SVoucHd As String, BView As BandedGridView
        BView = TryCast(sender, BandedGridView)

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                SVoucHd = "UPDATE CategoriasAyto_Hucha SET " & e.Column.FieldName & "='" + Replace(objFunciones.QuitarNulo(e.Value), "'", "''") +
                    "' WHERE numId =" & grdHuchaView.GetRowCellValue(e.RowHandle, "numId")
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")
                SVoucHd = "UPDATE CategoriasAyto_Hucha SET " & e.Column.FieldName & "=" + objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) +
                    " WHERE numId =" & grdHuchaView.GetRowCellValue(e.RowHandle, "numId")
            Case Type.GetType("System.Boolean")
                SVoucHd = "UPDATE CategoriasAyto_Hucha SET " & e.Column.FieldName & "=" & CLng(e.Value) &
                    " WHERE numId =" & grdHuchaView.GetRowCellValue(e.RowHandle, "numId")
        End Select

        objFunciones.ExecuteSql(SVoucHd)
        LlenarHucha()
    End Sub

End Class
