' Loads and saves the events-payments grid of the operator form and highlights the active
' navigation button. EventosCRM queries the operator's event expenses, builds the grid columns and
' footer sums, and opens the payment, amount and notes columns for editing.
' GridEventosView_CellValueChanged then writes each edit back to CRM_GastosEvento and mirrors
' amount changes into CRM_HojasRuta_Operarios. That edit path relies on sAntiguoValor, captured by
' the CellValueChanging handler, and on the shared bCanceloCambio flag, which lets it ignore the
' CellValueChanged events raised by its own grid writes. Each navigation click calls
' CambiarColorBoton with a numeric code for its page.
Imports DevExpress.LookAndFeel

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Resets every navigation button to the base colours of the active skin palette, then paints
    ''' the button chosen by n LimeGreen with white text. Only the Calmness and Sharpness palettes
    ''' get a reset; under any other palette the previous highlight stays and the new one is added
    ''' to it.
    ''' </summary>
    Private Sub CambiarColorBoton(ByVal n As Integer)
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCursos.Appearance.BackColor = Color.WhiteSmoke
            nbHistoLaboral.Appearance.BackColor = Color.WhiteSmoke
            nbReviMedica.Appearance.BackColor = Color.WhiteSmoke
            nbNominas.Appearance.BackColor = Color.WhiteSmoke
            nbLlamamientos.Appearance.BackColor = Color.WhiteSmoke
            nbPagosEventos.Appearance.BackColor = Color.WhiteSmoke
            nbMuestras.Appearance.BackColor = Color.WhiteSmoke
            nbMuestras.Appearance.ForeColor = Color.Black
            nbCursos.Appearance.ForeColor = Color.Black
            nbHistoLaboral.Appearance.ForeColor = Color.Black
            nbReviMedica.Appearance.ForeColor = Color.Black
            nbNominas.Appearance.ForeColor = Color.Black
            nbLlamamientos.Appearance.ForeColor = Color.Black
            nbPagosEventos.Appearance.ForeColor = Color.Black
            nbCitas.Appearance.ForeColor = Color.Black
            nbCitas.Appearance.BackColor = Color.WhiteSmoke
            nbPermisosApp.Appearance.ForeColor = Color.Black
            nbPermisosApp.Appearance.BackColor = Color.WhiteSmoke
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCursos.Appearance.BackColor = Color.Transparent
            nbHistoLaboral.Appearance.BackColor = Color.Transparent
            nbReviMedica.Appearance.BackColor = Color.Transparent
            nbNominas.Appearance.BackColor = Color.Transparent
            nbLlamamientos.Appearance.BackColor = Color.Transparent
            nbPagosEventos.Appearance.BackColor = Color.Transparent
            nbMuestras.Appearance.BackColor = Color.Transparent
            nbMuestras.Appearance.ForeColor = Color.White
            nbCursos.Appearance.ForeColor = Color.White
            nbHistoLaboral.Appearance.ForeColor = Color.White
            nbReviMedica.Appearance.ForeColor = Color.White
            nbNominas.Appearance.ForeColor = Color.White
            nbLlamamientos.Appearance.ForeColor = Color.White
            nbPagosEventos.Appearance.ForeColor = Color.White
            nbCitas.Appearance.ForeColor = Color.White
            nbCitas.Appearance.BackColor = Color.Transparent
            nbPermisosApp.Appearance.ForeColor = Color.White
            nbPermisosApp.Appearance.BackColor = Color.Transparent
        End If
        ' Codes: 0 nbPagosEventos, 3 nbMuestras, 4 nbCursos, 5 nbHistoLaboral, 6 nbReviMedica, 7
        ' nbNominas, 8 nbLlamamientos, 9 nbCitas, 10 nbPermisosApp. Any other value, such as 1 or
        ' 2, highlights nothing.
        Select Case n
            Case 0
                nbPagosEventos.Appearance.BackColor = Color.LimeGreen
                nbPagosEventos.Appearance.ForeColor = Color.White
            Case 3
                nbMuestras.Appearance.BackColor = Color.LimeGreen
                nbMuestras.Appearance.ForeColor = Color.White
            Case 4
                nbCursos.Appearance.BackColor = Color.LimeGreen
                nbCursos.Appearance.ForeColor = Color.White
            Case 5
                nbHistoLaboral.Appearance.BackColor = Color.LimeGreen
                nbHistoLaboral.Appearance.ForeColor = Color.White
            Case 6
                nbReviMedica.Appearance.BackColor = Color.LimeGreen
                nbReviMedica.Appearance.ForeColor = Color.White
            Case 7
                nbNominas.Appearance.BackColor = Color.LimeGreen
                nbNominas.Appearance.ForeColor = Color.White
            Case 8
                nbLlamamientos.Appearance.ForeColor = Color.White
                nbLlamamientos.Appearance.BackColor = Color.LimeGreen
            Case 9
                nbCitas.Appearance.ForeColor = Color.White
                nbCitas.Appearance.BackColor = Color.LimeGreen
            Case 10
                nbPermisosApp.Appearance.ForeColor = Color.White
                nbPermisosApp.Appearance.BackColor = Color.LimeGreen
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the events grid for the operator in txtCodigo. Columns and data come from
    ''' CrearColumnasGrid, using the query and column table built here. The column settings applied
    ''' afterwards depend on those columns having been created.
    ''' </summary>
    Private Sub EventosCRM()

        Dim strConsulta As String, objImpor As New Funciones.DiseñoGrid

        ' An empty code becomes 0 so the CLng in the WHERE clause below does not fail on empty
        ' text.
        If txtCodigo.Text = "" Then txtCodigo.EditValue = 0

        ' Clearing the previous footer sum is only done when the grid already holds rows from an
        ' earlier load.
        If GridEventosView.RowCount > 0 Then GridEventosView.Columns("numGastos").Summary.Clear()

        ' Both inner joins drop any expense row that lacks a matching event or
        ' CRM_HojasRuta_Operarios row. Results are ordered newest event first, then by day
        ' ascending within an event.
        strConsulta = "SELECT DISTINCT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.numDietas, 
               CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.bolPagado, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.strCategoria, CRM_GastosEvento.numIdHROperario " &
"FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " &
"INNER JOIN CRM_HojasRuta_Operarios ON CRM_GastosEvento.numIdHROperario = CRM_HojasRuta_Operarios.numId " &
"WHERE CRM_GastosEvento.numCdOperario=" & CLng(txtCodigo.EditValue) & " ORDER BY  CRM_Eventos.fFechaEvento DESC, CRM_GastosEvento.fDiaEvento ASC"

        ' Each row gives caption, field name, width and display kind, in the order the grid
        ' columns are built.
        objImpor.sDatosGridView = New String(,) {
            {"Nombre", "strNombreCliente", "200", "Memo"},
            {"F. Inicio", "fFechaEvento", "90", "FechaLetras"},
            {"F. Fin", "fFechaEventoFin", "90", "FechaLetras"},
            {"Lugar", "sLugar", "200", "Memo"},
            {"id", "numID", "50", "Entero"},
            {"id", "numIdHROperario", "50", "Entero"},
            {"id Evento", "numIdEvento", "50", "Entero"},
            {"Día Evento", "fDiaEvento", "100", "FechaLetras"},
            {"Concepto del Pago", "strConcepto", "150", "Memo"},
            {"Importe Día", "numGastos", "90", "Importe"},
            {"Día Pagado", "bolPagado", "90", "CheckBox"},
            {"F. Pago Día", "fecFechaPago", "90", "Fecha"},
            {"Dietas", "numDietas", "80", "Importe"},
            {"Dietas Pagadas", "bolPagadoDietas", "90", "CheckBox"},
            {"F. Pago Dietas", "fecFechaPagoDietas", "90", "Fecha"},
            {"Notas", "strNotas", "200", "Memo"},
            {"Evento del Usuario", "numIdUsuario", "150", "Entero"},
            {"Categoría", "strCategoria", "100", "Texto"},
            {"Día", "bolDia", "80", "CheckBox"},
            {"Noche", "bolNoche", "80", "CheckBox"},
            {"Nº Hoja Ruta", "strNumHojaRuta", "100", "Texto"}}
        ' bPrimeraVezEvento is passed as it stands; it is False only until the first load of this
        ' method finishes.
        GridEventos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridEventos, GridEventosView, "Eventos Operario: " & txtNombre.Text, objImpor.sDatosGridView, "Listado de Eventos", "CRM_GastosEvento", strConsulta, False, bPrimeraVezEvento, False, False, False, Nothing)
        GridEventosView.OptionsView.ShowViewCaption = False
        ' numID, numIdEvento and numIdHROperario are hidden but stay in the data, because the edit
        ' handlers read numID and numIdHROperario to key their UPDATE statements.
        GridEventosView.Columns("numID").Visible = False
        GridEventosView.Columns("numIdEvento").Visible = False

        strConsulta = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, GridEventosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        ' Footer sums for day amounts and dietas use two decimals; for example, 12.5 and 30 total
        ' 42.50, with separators following the current culture.
        GridEventosView.Columns("numGastos").Summary.Clear()
        GridEventosView.Columns("numGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})
        GridEventosView.Columns("numDietas").Summary.Clear()
        GridEventosView.Columns("numDietas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDietas", "{0:n2}")})
        GridEventosView.OptionsView.ShowFooter = True

        ' Editing is enabled on the view and explicitly allowed on the payment, amount and notes
        ' columns; ShowingEditor still blocks a paid flag that is already True.
        GridEventosView.OptionsBehavior.Editable = True
        GridEventosView.Columns("numIdHROperario").Visible = False
        GridEventosView.Columns("fecFechaPago").OptionsColumn.AllowEdit = True
        GridEventosView.Columns("bolPagado").OptionsColumn.AllowEdit = True
        GridEventosView.Columns("fecFechaPagoDietas").OptionsColumn.AllowEdit = True
        GridEventosView.Columns("bolPagadoDietas").OptionsColumn.AllowEdit = True
        GridEventosView.Columns("numGastos").OptionsColumn.AllowEdit = True
        GridEventosView.Columns("numDietas").OptionsColumn.AllowEdit = True
        GridEventosView.Columns("strNotas").OptionsColumn.AllowEdit = True

        ' The saved column layout is loaded only on the first build, before the flag is set True.
        If bPrimeraVezEvento = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(GridEventos, GridEventosView)
        End If
        bPrimeraVezEvento = True
    End Sub

    ''' <summary>
    ''' Writes an events-grid edit to CRM_GastosEvento. Changing an amount on an already paid row
    ''' needs confirmation, and declining writes the previous value back. Amount edits also
    ''' propagate to CRM_HojasRuta_Operarios, and numGastos recomputes numTotalNomina. Ticking a
    ''' paid flag stamps today's date as its payment date.
    ''' </summary>
    Private Sub GridEventosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridEventosView.CellValueChanged

        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim strSQL As String, strConsulta As String, strValor As String = ""

        ' Skips the extra CellValueChanged raised by this handler's own SetRowCellValue or
        ' SetFocusedRowCellValue calls, and clears the flag for the next real edit.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If

        If e.Column.FieldName = "numGastos" Then
            ' Asks only when the focused row's bolPagado is already set; unpaid rows save without
            ' a prompt.
            If GridEventosView.GetFocusedRowCellValue("bolPagado") Then
                Dim Result As MsgBoxResult = objMsgBoxVoz.Show("El Pago de este Evento ya ha sido REALIZADO" & vbCrLf & "NOTA:" & vbCrLf &
                                                               "Si Continúa Pasará el Nuevo Importe como PAGADO" & vbCrLf &
                                                               "¿Desea Continuar?", False, True, False, "", "")
                If Result <> vbYes Then
                    ' The flag is set before the old value is written back, so the resulting
                    ' CellValueChanged exits at the guard above instead of saving it.
                    bCanceloCambio = True
                    ' sAntiguoValor holds display text from CellValueChanging; removing " €"
                    ' leaves the bare amount, e.g. "25,00 €" becomes "25,00".
                    sAntiguoValor = Replace(sAntiguoValor, " €", "")
                    GridEventosView.SetRowCellValue(e.RowHandle, e.Column.FieldName, sAntiguoValor)
                    Exit Sub
                End If
            End If

        End If

        If e.Column.FieldName = "numDietas" Then
            If GridEventosView.GetFocusedRowCellValue("bolPagadoDietas") Then
                Dim Result As MsgBoxResult = objMsgBoxVoz.Show("El Pago de las dietas de este Evento ya ha sido REALIZADO" & vbCrLf & "NOTA:" & vbCrLf &
                                                               "Si Continúa Pasará el Nuevo Importe como PAGADO" & vbCrLf &
                                                               "¿Desea Continuar?", False, True, False, "", "")
                If Result <> vbYes Then
                    bCanceloCambio = True
                    sAntiguoValor = Replace(sAntiguoValor, " €", "")
                    GridEventosView.SetRowCellValue(e.RowHandle, e.Column.FieldName, sAntiguoValor)
                    Exit Sub
                End If
            End If

        End If

        Dim row As DataRow
        Dim objTable As DataTable, objValor As Object

        ' Reads the stored value of the edited column into objValor, taken only when exactly one
        ' row matches.
        strSQL = "SELECT " & e.Column.FieldName & " FROM CRM_GastosEvento WHERE numID=" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")

        objTable = objFunciones.LlenarDataTable(strSQL)

        If objTable.Rows.Count = 1 Then
            row = objTable.Rows(0)
            objValor = row(e.Column.FieldName)
        End If

        ' Column types are matched by name through System.Type.GetType; types other than String,
        ' DateTime, Single, Decimal, Int32 and Boolean write nothing.
        Select Case e.Column.ColumnType
            Case Is = System.Type.GetType("System.String")
                strConsulta = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strConsulta)

            Case Is = System.Type.GetType("System.DateTime")

                ' A date that QuitarNulo turns into empty text is stored as NULL instead of quoted
                ' empty text.
                If objFunciones.QuitarNulo(e.Value) = "" Then
                    strConsulta = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=NULL WHERE numID =" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                Else
                    strConsulta = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                End If

                objFunciones.ExecuteSql(strConsulta)

            Case Is = System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                ' Order matters: numGastos must be written before numTotalNomina is recomputed
                ' from it in SQL. For example, numImporteIRPF 10, numImporteTC1 5 and a new
                ' numGastos of 60 give 75.
                If e.Column.FieldName = "numGastos" Then
                    strConsulta = "UPDATE CRM_GastosEvento SET numGastos=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strConsulta)

                    strConsulta = "UPDATE CRM_GastosEvento SET numTotalNomina = numImporteIRPF + numImporteTC1 + numGastos WHERE numID=" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strConsulta)

                    ' The day amount is mirrored into the linked CRM_HojasRuta_Operarios row,
                    ' found through the hidden numIdHROperario column.
                    strConsulta = "UPDATE CRM_HojasRuta_Operarios SET numImporteDia=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId =" & GridEventosView.GetRowCellValue(e.RowHandle, "numIdHROperario")
                    objFunciones.ExecuteSql(strConsulta)

                End If
                ' Dietas are stored and mirrored the same way but no total is recomputed; other
                ' numeric columns are not written at all.
                If e.Column.FieldName = "numDietas" Then
                    strConsulta = "UPDATE CRM_GastosEvento SET numDietas=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strConsulta)

                    strConsulta = "UPDATE CRM_HojasRuta_Operarios SET numDietas=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId =" & GridEventosView.GetRowCellValue(e.RowHandle, "numIdHROperario")
                    objFunciones.ExecuteSql(strConsulta)
                End If

            Case Is = System.Type.GetType("System.Boolean")
                ' Ticking writes 1 and also stamps today's date, formatted dd/MM/yyyy, as
                ' fecFechaPago; writing 0 leaves the date unchanged.
                If e.Column.FieldName = "bolPagado" Then
                    strValor = "0"
                    If e.Value = True Then
                        strValor = "1"
                    End If
                    strConsulta = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & strValor & " WHERE numID =" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strConsulta)
                    If CDbl(strValor) = 1 Then
                        strConsulta = "UPDATE CRM_GastosEvento SET fecFechaPago='" & Format(Now(), "dd/MM/yyyy") & "' WHERE numID =" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(strConsulta)
                        ' The flag makes the CellValueChanged raised by the fecFechaPago grid
                        ' write exit early instead of saving the date a second time.
                        bCanceloCambio = True
                        GridEventosView.SetFocusedRowCellValue("fecFechaPago", Format(Now(), "dd/MM/yyyy"))
                    End If
                End If
                If e.Column.FieldName = "bolPagadoDietas" Then
                    ' Dietas can be marked paid only when numDietas is above zero. Otherwise
                    ' nothing is written and the cell is set back to 0; for example, a row with
                    ' numDietas 0 cannot keep the tick.
                    If GridEventosView.GetRowCellValue(e.RowHandle, "numDietas") > 0 Then
                        strValor = "0"
                        If e.Value = True Then
                            strValor = "1"
                        End If
                        strConsulta = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & strValor & " WHERE numID =" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(strConsulta)
                        If CDbl(strValor) = 1 Then
                            strConsulta = "UPDATE CRM_GastosEvento SET fecFechaPagoDietas='" & Format(Now(), "dd/MM/yyyy") & "' WHERE numID =" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(strConsulta)
                            bCanceloCambio = True
                            GridEventosView.SetFocusedRowCellValue("fecFechaPagoDietas", Format(Now(), "dd/MM/yyyy"))
                        End If
                    Else
                        ' The flag stops the CellValueChanged raised by this reset from running
                        ' the save path again.
                        bCanceloCambio = True
                        GridEventosView.SetFocusedRowCellValue("bolPagadoDietas", 0)
                    End If

                End If


        End Select

        ' After the type switch, a numGastos edit writes numImporteDia again, this time also
        ' requiring the row's strNumHojaRuta and numCdOperario to match alongside numIdHROperario.
        If e.Column.FieldName = "numGastos" Then
            strConsulta = "UPDATE CRM_HojasRuta_Operarios SET numImporteDia=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE strNumHojaRuta ='" & objFunciones.CaracterNoValido(GridEventosView.GetRowCellValue(e.RowHandle, "strNumHojaRuta")) & "' AND numCdOperario=" & GridEventosView.GetRowCellValue(e.RowHandle, "numCdOperario") & " AND numId=" & GridEventosView.GetRowCellValue(e.RowHandle, "numIdHROperario")
            objFunciones.ExecuteSql(strConsulta)
        End If

    End Sub

End Class
