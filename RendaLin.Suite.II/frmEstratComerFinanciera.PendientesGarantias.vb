' Loads the form's pending-invoice and guarantee grids for the year in seAño, and writes guarantee
' edits straight to the database. FacturaV and FacturaC each build a grouped query of invoices
' with outstanding due amounts and pass it to CrearColumnasGrid together with a column layout.
' They then add a payment-method lookup, group the rows by series, and add group and footer sums.
' Guarantees move through cmdOkGarantia (insert), CargarGarantias (reload), CellValueChanged
' (per-cell UPDATE) and KeyDown (DELETE), all keyed by numID in Estrategia_Garantias. seAño and
' the bPrimeFac and bPrimeFacPro flags are shared state that these loads read or set.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.ExpressApp.Filtering
Imports DevExpress.XtraBars

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    'Variables para el grid

    Public Sub FacturaV()
        'Declaración de Variables
        Dim strSQL As String
        Dim sTexto As String
        Dim objDiseño As Funciones.DiseñoGrid

        'Inicialización de Variables
        objDiseño = New Funciones.DiseñoGrid

        'Me traigo las facturas de clientes pendientes de cobro
        strSQL = "SELECT DISTINCT FacClientes.strSerie, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.strNumFactura, FacClientes.fecFecha, FacClientes.numImpBruto," _
            & " FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva," _
            & " FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva," _
            & " FacClientes.memNotas, SUM(VtosClientes.numPendienteVto) AS ImpPend FROM FacClientes LEFT OUTER JOIN VtosClientes ON FacClientes.strNumFactura = VtosClientes.strNumFactura WHERE SUBSTRING(FacClientes.strNumFactura, 2, 4) = '" & seAño.EditValue & "'" _
            & " GROUP BY FacClientes.strSerie, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.strNumFactura, FacClientes.fecFecha, FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE," _
            & " FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas HAVING SUM(VtosClientes.numPendienteVto) > 0"
        ' The query above keeps invoices whose characters 2 to 5 of strNumFactura equal the year
        ' in seAño; for example, year 2024 matches any number with "2024" in those positions. The
        ' LEFT JOIN sums the pending due amounts per invoice. An invoice with no VtosClientes rows
        ' gets a NULL sum, and HAVING > 0 drops it, as it does invoices whose sum is zero or
        ' negative. A user setting chooses the sort. A value that matches no case leaves sTexto as
        ' Nothing, which concatenates as an empty string, so no ORDER BY is added.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sTexto = " ORDER BY FacClientes.fecFecha DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Inicio"
                ' The query is grouped and DISTINCT, so the sort date must appear in both the
                ' SELECT list and the GROUP BY. The Replace calls splice it in just before FROM
                ' and HAVING, each of which occurs once in the text. If those fragments are
                ' reworded, the ORDER BY would name a column the query neither selects nor groups.
                strSQL = strSQL.Replace(" FROM FacClientes ", ", FacClientes.fecFechaSolicitud FROM FacClientes ").Replace(" HAVING ", ", FacClientes.fecFechaSolicitud HAVING ")
                sTexto = " ORDER BY FacClientes.fecFechaSolicitud DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Devolución"
                strSQL = strSQL.Replace(" FROM FacClientes ", ", FacClientes.fecFechaEntrega FROM FacClientes ").Replace(" HAVING ", ", FacClientes.fecFechaEntrega HAVING ")
                sTexto = " ORDER BY FacClientes.fecFechaEntrega DESC, FacClientes.strNumFactura DESC "
            Case "Número Documento"
                sTexto = " ORDER BY FacClientes.strNumFactura DESC "
        End Select
        ' The ORDER BY goes after HAVING, which is the last clause of the base query.
        strSQL = strSQL & sTexto

        'Declaración y dimensionado de Array para el diseño del grid
        '{ CAPTION, NOMBRE COLUMNA, ANCHO, TIPO}
        objDiseño.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "110", "Texto"}, {"Serie", "strSerie", "70", "Texto"}, {"Pendiente Cobro", "ImpPend", "110", "Importe"},
                                                  {"Fecha", "fecFecha", "90", "Fecha"}, {"Evento", "strObserva", "300", "Memo"}, {"Cliente", "strNomCliente", "300", "Texto"},
                                                  {"Base Imponible", "numTotalImporte", "100", "Importe"}, {"Total I.V.A.", "numTotalIva", "95", "Importe"}, {"Importe Total", "numTotalFactura", "120", "Importe"},
                                                  {"% Retención", "numPorRetencion", "120", "Porcentaje"}, {"Imp. Retención", "numImpRectencion", "120", "Importe"},
                                                  {"Notas", "memNotas", "300", "Memo"}, {"Serie", "strSerie", "70", "Texto"}, {"Año", "nAño", "70", "Texto"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"}}

        ' Each layout row is {caption, field, width, type}, in display order, and each field
        ' should match a result column of the query. bPrimeFac is passed in before it is set to
        ' True below, so the first load runs with its earlier value and every later load runs with
        ' True.
        grdCliPend.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCliPend, grdCliPendView, "Facturas Pendientes de Cobro", objDiseño.sDatosGridView, "Facturas Pendientes de Cobro",
                                                                      "FacClientes", strSQL, False, bPrimeFac, False, False, False, Nothing)

        'Vamos a añadir un Lookup al GRID
        strSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Shows numCdFormaPago through a lookup against FormasPago, with the code column 80 wide
        ' and the name column 150 wide.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, grdCliPendView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        'Recargo la Primera para que no de fallo el grupo
        grdCliPendView.OptionsView.ShowViewCaption = True
        ' This is set only after the first CrearColumnasGrid and lookup calls, so each later
        ' reload passes True.
        bPrimeFac = True

        ' Groups the rows by series, which makes the sums added next per-group totals.
        objFunciones.CrearGrupoGRID(grdCliPend, grdCliPendView, "strSerie", True, 1)

        'Creo el sumatorio en el Grid
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "ImpPend", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "numImpRectencion", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' The per-column Summary collection holds the footer items. Clearing it before AddRange
        ' keeps exactly one Sum per column when FacturaV runs again for another year.
        grdCliPendView.Columns("ImpPend").Summary.Clear()
        grdCliPendView.Columns("numTotalImporte").Summary.Clear()
        grdCliPendView.Columns("numTotalIva").Summary.Clear()
        grdCliPendView.Columns("numTotalFactura").Summary.Clear()
        grdCliPendView.Columns("numImpRectencion").Summary.Clear()

        grdCliPendView.Columns("ImpPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ImpPend", "{0:c2}")})
        grdCliPendView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdCliPendView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        grdCliPendView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdCliPendView.Columns("numImpRectencion").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpRectencion", "{0:c2}")})
        ' The footer sums stay hidden until ShowFooter is on.
        grdCliPendView.OptionsView.ShowFooter = True
    End Sub

    ''' <summary>
    ''' Paints the pending-amount cell red with white text whenever its value is nonzero, negative
    ''' values included. Other columns keep the default look.
    ''' </summary>
    Private Sub grdCliPendView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdCliPendView.RowCellStyle
        If e.Column.FieldName = "ImpPend" Then
            If objFunciones.QuitarNuloN(grdCliPendView.GetRowCellValue(e.RowHandle, "ImpPend")) <> 0 Then e.Appearance.BackColor = Color.Red : e.Appearance.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Checks the year, then the text, then the amount, and stops at the first empty one with a
    ''' message and focus on that editor. The row is built as parallel column and value lists, so
    ''' every added column needs its value appended at the same position.
    ''' </summary>
    Private Sub cmdOkGarantia_Click(sender As Object, e As EventArgs) Handles cmdOkGarantia.Click
        'Declaracion de variables
        Dim strSQL As String
        Dim strCampos As String, strValores As String

        'Inicializacion de variables

        'Comprobaciones
        If seAño.EditValue = 0 Then objMsgBoxVoz.Show("Introduzca el Año", False, False, False, "", "") : seAño.Focus() : Exit Sub
        If txtGarantia.Text = "" Then objMsgBoxVoz.Show("Introduzca una garantía", False, False, False, "", "") : txtGarantia.Focus() : Exit Sub
        If txtImporteGarantia.EditValue = 0 Then objMsgBoxVoz.Show("Introduzca un Importe", False, False, False, "", "") : txtImporteGarantia.Focus() : Exit Sub

        'Proceso

        'Me creo la consulta
        'Campos
        strCampos = "numID"
        ' Contador supplies the new numID, and the grid's edit and delete handlers later find the
        ' row by this value.
        strValores = CLng(objFunciones.Contador("Estrategia_Garantias", "A"))

        strCampos = strCampos & ",numAño"
        strValores = strValores & "," & seAño.EditValue

        strCampos = strCampos & ",strGarantia"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtGarantia.Text) & "'"

        strCampos = strCampos & ",numImpGarantia"
        ' The amount passes through PuntosXComas and goes into VALUES unquoted, while the two text
        ' fields are quoted after CaracterNoValido.
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImporteGarantia.EditValue, False)
        strCampos = strCampos & ",strAnotaciones"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtAnotacionesGarantia.Text) & "'"

        strSQL = "INSERT INTO Estrategia_Garantias (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSQL)

        ' This runs only after the INSERT has read the editors, because the cancel handler empties
        ' them and moves focus back to the guarantee text.
        cmdCancelGarantia.PerformClick()

        ' Reloads the grid so the new row appears with its numID.
        CargarGarantias()
    End Sub

    ''' <summary>
    ''' Sets the guarantee text and amount back to the blank and 0 that the OK handler rejects, and
    ''' clears the notes.
    ''' </summary>
    Private Sub cmdCancelGarantia_Click(sender As Object, e As EventArgs) Handles cmdCancelGarantia.Click
        txtGarantia.Text = ""
        txtImporteGarantia.EditValue = 0
        txtAnotacionesGarantia.Text = ""
        txtGarantia.Focus()
    End Sub

    Public Sub CargarGarantias()
        'Declaración de Variables
        Dim strSQL As String
        Dim objDiseño As Funciones.DiseñoGrid

        'Inicialización de Variables
        objDiseño = New Funciones.DiseñoGrid

        'Me traigo las garantías
        strSQL = "SELECT numID, strGarantia, numImpGarantia, strAnotaciones, numAño FROM Estrategia_Garantias WHERE numAño=" & seAño.EditValue
        ' Only the current year's guarantees are listed. numID is selected so the edit and delete
        ' handlers can read it from each row.
        objDiseño.sDatosGridView = New String(,) {{"ID", "numID", "70", "Entero"}, {"Año", "numAño", "70", "Entero"}, {"Garantía", "strGarantia", "500", "Texto"}, {"Importe", "numImpGarantia", "80", "Importe"}, {"Anotaciones", "strAnotaciones", "1000", "Texto"}}
        ' The layout uses the same {caption, field, width, type} rows as the invoice grids.
        grdGarantias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdGarantias, grdGarantiasView, "Garantías", objDiseño.sDatosGridView, "Garantías",
                                                  "Estrategia_Garantias", strSQL, False, bPrimGarantia, False, False, False, Nothing)

        'Hacemos editables los registros del cuerpo
        grdGarantiasView.Columns("strGarantia").OptionsColumn.AllowEdit = True
        ' Together with strGarantia above, only three columns accept edits. Each committed change
        ' fires grdGarantiasView_CellValueChanged, which writes it under the same field name, so
        ' these field names must equal the table's column names.
        grdGarantiasView.Columns("numImpGarantia").OptionsColumn.AllowEdit = True
        grdGarantiasView.Columns("strAnotaciones").OptionsColumn.AllowEdit = True

        ' The column is hidden rather than removed, so GetRowCellValue can still read numID.
        grdGarantiasView.Columns("numID").Visible = False

        'Creo el sumatorio en el Grid
        grdGarantiasView.Columns("numImpGarantia").Summary.Clear()
        ' Clearing before AddRange keeps a single footer Sum of the amounts, because the grid
        ' reloads after each insert.
        grdGarantiasView.Columns("numImpGarantia").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpGarantia", "{0:c2}")})

        grdGarantiasView.OptionsView.ShowFooter = True
    End Sub

    ''' <summary>
    ''' Writes each committed cell edit straight back to Estrategia_Garantias. The column's
    ''' FieldName is used as the SQL column and the row's hidden numID as the key. The .NET type of
    ''' the column decides how the value is formatted in the SQL.
    ''' </summary>
    Private Sub grdGarantiasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdGarantiasView.CellValueChanged
        'Declaración de Variables
        Dim strSQL As String

        'Proceso

        Select Case e.Column.ColumnType
            ' Text and date values are quoted after CaracterNoValido.
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strSQL = "UPDATE Estrategia_Garantias Set " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdGarantiasView.GetRowCellValue(e.RowHandle, "numID")
            ' Numeric values go in unquoted after QuitarNuloN and PuntosXComas.
            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                strSQL = "UPDATE Estrategia_Garantias SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE numID =" & grdGarantiasView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Boolean")
                ' CLng on a Boolean gives -1 for True and 0 for False, so True is stored as -1.
                strSQL = "UPDATE Estrategia_Garantias SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdGarantiasView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(strSQL)
    End Sub

    ''' <summary>
    ''' The Delete key removes the focused guarantee after confirmation. Answering No leaves both
    ''' the database and the grid untouched.
    ''' </summary>
    Private Sub grdGarantiasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdGarantiasView.KeyDown
        'Declaración de Variables
        Dim intPulsado As MsgBoxResult
        Dim strSQL As String

        If e.KeyCode = Keys.Delete Then
            intPulsado = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If intPulsado = MsgBoxResult.No Then Exit Sub
            ' numID is read from the focused row while that row still exists, so the DELETE has to
            ' run before the grid row is removed.
            strSQL = "DELETE FROM Estrategia_Garantias WHERE numID =" & grdGarantiasView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(strSQL)

            ' Removes the row from the view only, without rereading the table.
            grdGarantiasView.DeleteSelectedRows()
            grdGarantiasView.UpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors FacturaV for supplier invoices. It reads FacProveedores with VtosProveedores and
    ''' shows IRPF columns instead of the retention columns.
    ''' </summary>
    Public Sub FacturaC()
        'Declaración de Variables
        Dim strSQL As String
        Dim sTexto As String
        Dim objDiseño As Funciones.DiseñoGrid

        'Inicialización de Variables
        objDiseño = New Funciones.DiseñoGrid

        'Me traigo las facturas de proveedores pendientes de pago
        strSQL = "SELECT DISTINCT FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.strSerie, FacProveedores.strNumFactura, FacProveedores.fecFecha, FacProveedores.numImpBruto," _
            & " FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva," _
            & " FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva," _
            & " FacProveedores.memNotas, SUM(VtosProveedores.numPendienteVto) AS ImpPend FROM FacProveedores LEFT OUTER JOIN VtosProveedores ON FacProveedores.strNumFactura = VtosProveedores.strNumFactura WHERE SUBSTRING(FacProveedores.strNumFactura, 2, 4) = '" & seAño.EditValue & "'" _
            & " GROUP BY FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.strSerie, FacProveedores.strNumFactura, FacProveedores.fecFecha, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE," _
            & " FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, FacProveedores.memNotas HAVING SUM(VtosProveedores.numPendienteVto) <> 0"
        ' Unlike the client query, HAVING here uses <> 0, so invoices with a negative pending
        ' total are kept as well. An invoice with no due rows still gets a NULL sum and is
        ' dropped.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sTexto = " ORDER BY FacProveedores.fecFecha DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Inicio"
                ' Uses the same splice as FacturaV, adding the sort date to both the SELECT list
                ' and the GROUP BY so the ORDER BY can use it.
                strSQL = strSQL.Replace(" FROM FacProveedores ", ", FacProveedores.fecFechaSolicitud FROM FacProveedores ").Replace(" HAVING ", ", FacProveedores.fecFechaSolicitud HAVING ")
                sTexto = " ORDER BY FacProveedores.fecFechaSolicitud DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Devolución"
                strSQL = strSQL.Replace(" FROM FacProveedores ", ", FacProveedores.fecFechaEntrega FROM FacProveedores ").Replace(" HAVING ", ", FacProveedores.fecFechaEntrega HAVING ")
                sTexto = " ORDER BY FacProveedores.fecFechaEntrega DESC, FacProveedores.strNumFactura DESC "
            Case "Número Documento"
                sTexto = " ORDER BY FacProveedores.strNumFactura DESC "
        End Select
        ' With no matching sort setting, sTexto is Nothing and the query runs unsorted.
        strSQL = strSQL & sTexto

        'Declaración y dimensionado de Array para el diseño del grid
        '{ CAPTION, NOMBRE COLUMNA, ANCHO, TIPO}
        objDiseño.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "110", "Texto"}, {"Serie", "strSerie", "70", "Texto"}, {"Pendiente Cobro", "ImpPend", "110", "Importe"},
                                                  {"Fecha", "fecFecha", "90", "Fecha"}, {"Evento", "strObserva", "300", "Memo"}, {"Proveedor", "strNomProve", "300", "Texto"},
                                                  {"Base Imponible", "numTotalImporte", "100", "Importe"}, {"Total I.V.A.", "numTotalIva", "95", "Importe"}, {"Importe Total", "numTotalFactura", "120", "Importe"},
                                                  {"% IRPF", "numPorIrpf", "120", "Porcentaje"}, {"Imp. IRPF", "numImporteIrpf", "120", "Importe"},
                                                  {"Notas", "memNotas", "300", "Memo"}, {"Serie", "strSerie", "70", "Texto"}, {"Año", "nAño", "70", "Texto"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"}}
        ' Uses the same layout format as FacturaV, with numPorIrpf and numImporteIrpf in place of
        ' the retention fields.
        grdProPend.DataSource = objDesignerGridBand.CrearColumnasGrid(grdProPend, grdProPendView, "Facturas Pendientes de Cobro", objDiseño.sDatosGridView, "Facturas Pendientes de Pago",
                                                                  "FacProveedores", strSQL, False, bPrimeFacPro, False, False, False, Nothing)

        'Vamos a añadir un Lookup al GRID
        strSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, grdProPendView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        'Recargo la Primera para que no de fallo el grupo
        grdProPendView.OptionsView.ShowViewCaption = True
        ' Set after the first load, as bPrimeFac is in FacturaV, so later reloads pass True.
        bPrimeFacPro = True

        objFunciones.CrearGrupoGRID(grdProPend, grdProPendView, "strSerie", True, 1)

        'Creo el sumatorio en el Grid
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "ImpPend", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "numImporteIrpf", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' Clearing first keeps one footer Sum per column across reloads.
        grdProPendView.Columns("ImpPend").Summary.Clear()
        grdProPendView.Columns("numTotalImporte").Summary.Clear()
        grdProPendView.Columns("numTotalIva").Summary.Clear()
        grdProPendView.Columns("numTotalFactura").Summary.Clear()
        grdProPendView.Columns("numImporteIrpf").Summary.Clear()

        grdProPendView.Columns("ImpPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ImpPend", "{0:c2}")})
        grdProPendView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdProPendView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        grdProPendView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdProPendView.Columns("numImporteIrpf").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteIrpf", "{0:c2}")})
        grdProPendView.OptionsView.ShowFooter = True
    End Sub

    ''' <summary>
    ''' Applies the same red highlight as the client grid to any nonzero pending amount.
    ''' </summary>
    Private Sub grdProPendView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdProPendView.RowCellStyle
        If e.Column.FieldName = "ImpPend" Then
            If objFunciones.QuitarNuloN(grdProPendView.GetRowCellValue(e.RowHandle, "ImpPend")) <> 0 Then e.Appearance.BackColor = Color.Red : e.Appearance.ForeColor = Color.White
        End If
    End Sub
End Class
