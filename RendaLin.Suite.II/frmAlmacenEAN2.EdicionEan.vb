' Holds the grid event handlers for the article view (grdArtiView) and the barcode view
' (grdEanView) of the warehouse barcode form. The article grid colours its cells from each row's
' stock counters and closes expanded detail rows when focus moves. On the barcode grid, the
' changing event records the old display text and commits lookup, date and check editors at once;
' the changed event then writes each edited cell straight to Articulos_Ean by numID. It also
' pushes the derived stock and inventory value back to the focused article row. The Delete key
' runs checks on the barcode's counters and history, removes the barcode and lowers the counters
' in the warehouse table named by sTablaAlma. Throughout, chkSoloRefConfirmCant decides whether
' the inventory value is a sum of the per-barcode costs or cost times stock.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Colours the cell from the row's counters. The palette rules run first and the numeric-type
    ''' rules at the end run last, so the last ones win on the same cell.
    ''' </summary>
    Private Sub grdArtiView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdArtiView.RowCellStyle
        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        ' Every colour rule down to the end of this block applies only under the Calmness palette.
        ' Other palettes get only the centring and numeric-type rules below.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            ' A stock of exactly zero gets a red background. The later numStock block covers only
            ' negative and positive values, so it never touches a zero cell.
            If e.Column.FieldName = "numStock" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numStock")) = 0 Then
                    e.Appearance.BackColor = Color.Red
                End If
            End If
            ' Negative availability shows as red text. Positive availability shows as bold white
            ' on lime green. Zero keeps the default look here.
            If e.Column.FieldName = "nDisponibleEans" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDisponibleEans")) < 0 Then
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDisponibleEans")) > 0 Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If
            End If
            If e.Column.FieldName = "numAlquiladasVen" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numAlquiladasVen")) > 0 Then
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If
            ' Red text for negative stock and green text for positive stock.
            If e.Column.FieldName = "numStock" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numStock")) < 0 Then
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numStock")) > 0 Then
                    e.Appearance.ForeColor = Color.ForestGreen
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If
            ' Descriptive columns are greyed out when the row's stock is zero, whatever their own
            ' values are.
            Select Case e.Column.FieldName
                Case "strReferencia", "strDescripcion", "strCodFamilia", "strCodSubFamilia"
                    If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numStock")) = 0 Then
                        e.Appearance.ForeColor = Color.Silver
                        e.Appearance.FontStyleDelta = FontStyle.Regular
                    End If
            End Select
            If e.Column.FieldName = "nAgendaPend" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nAgendaPend")) > 0 Then
                    e.Appearance.ForeColor = Color.Blue
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If
            If e.Column.FieldName = "nReparaciones" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nReparaciones")) > 0 Then
                    e.Appearance.ForeColor = Color.DarkOrchid
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If
        End If

        'todas las columnas numericas, excepto las de color
        Select Case e.Column.Name
            ' These counter columns are centred in every palette.
            Case "colnumStock", "colnDisponibleEans", "colnumEnRevision", "colnReparaciones", "colnumSalidas", "colnumAlquiladasVen", "colnAgendaPend"
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Center
        End Select

        ' Worked case: numStock = 0 under Calmness first gets a red background, then its text is
        ' set to that same red, so the zero disappears. Zeros in any numeric column are hidden
        ' this way.
        Select Case e.Column.ColumnType
            Case GetType(System.Single), GetType(System.Decimal), GetType(System.Int32), GetType(System.Double)
                If e.Column.ColumnType IsNot GetType(System.String) Then
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue = 0 Then
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If
                        If e.CellValue < 0 Then
                            ' Under Sharpness a negative value also gets a white background, so
                            ' the red text stays readable on that palette.
                            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Collapses all expanded detail rows whenever focus moves to another article.
    ''' </summary>
    Private Sub grdArtiView_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles grdArtiView.FocusedRowObjectChanged
        grdArtiView.CollapseAllDetails()
    End Sub
    ''' <summary>
    ''' Persists one edited barcode cell to Articulos_Ean. It then refreshes the article row's stock
    ''' or inventory value when the edited column is numCoste or numStock.
    ''' </summary>
    Private Sub grdEanView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdEanView.CellValueChanged
        Dim View As GridView = TryCast(sender, GridView)
        Dim inOK As Single

        ' A barcode can only be marked for sale when it has a factory serial number.
        If e.Column.Name = "colbEanVenta" Then
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strNumSerieFabrica")) = "" And e.Value = True Then
                objMsgBoxVoz.Show("No se Puede convertir un Código de Barras en Venta si no tiene Número de Serie", False, False, False, "", "")
                ' The reset to False raises this handler again with False, and that pass then
                ' stores the False value.
                View.SetRowCellValue(e.RowHandle, "bEanVenta", False)
                Exit Sub
            End If
        End If

        ' Changes to sEstado are never written to the database by this handler.
        If e.Column.Name = "colsEstado" Then Exit Sub

        ' While bCanceloCambio is set, exactly one change is skipped and the flag is cleared, so
        ' the next edit is saved normally.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        Dim sSql As String
        ' Reads the stored value of the edited column for this numID. The value is kept only when
        ' exactly one row matches.
        sSql = "SELECT " & e.Column.FieldName & " FROM Articulos_Ean WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")
        Dim oAntiguoValor As Object
        Dim dtA As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drA As DataRow
        If dtA.Rows.Count = 1 Then
            drA = dtA.Rows(0)
            oAntiguoValor = drA.Item(e.Column.FieldName)
        End If
        ' The column type decides how the value is written. Strings and dates go in quotes after
        ' CaracterNoValido, numbers go unquoted after PuntosXComas, and booleans become 1 or 0.
        ' Any other type is not written.
        Select Case e.Column.ColumnType
            Case GetType(System.String), GetType(System.DateTime)
                sSql = "UPDATE Articulos_Ean SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
            Case GetType(System.Single), GetType(System.Decimal), GetType(System.Int32), GetType(System.Double)
                sSql = "UPDATE Articulos_Ean SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
            Case GetType(System.Boolean)
                Dim sBooleano As String = "0"
                If e.Value = True Then sBooleano = "1"
                sSql = "UPDATE Articulos_Ean SET " & e.Column.FieldName & "=" & sBooleano & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
        End Select

        ' A cost change recalculates the inventory value on the focused article row.
        If e.Column.FieldName = "numCoste" Then
            ' Without quantity confirmation, the value is the sum of numCoste over every barcode
            ' of the reference. With it, the value is this row's cost times its stock, e.g. 12.5 ×
            ' 4 = 50.
            If chkSoloRefConfirmCant.Checked = False Then
                sSql = "SELECT SUM(numCoste) AS nValorInven FROM Articulos_Ean WHERE strReferencia='" & Replace(View.GetRowCellValue(e.RowHandle, "strReferencia") & "", "'", "''") & "'"
                Dim dtValorInven As DataTable = objFunciones.LlenarDataTable(sSql)
                If dtValorInven.Rows.Count > 0 Then
                    Dim drValInven As DataRow = dtValorInven.Rows(0)
                    inOK = objFunciones.QuitarNuloN(drValInven("nValorInven"))
                    grdArtiView.SetFocusedRowCellValue("numValorInven", inOK)
                End If
            Else
                objFunciones.ExecuteSql(sSql)
                grdArtiView.SetFocusedRowCellValue("numValorInven", View.GetRowCellValue(e.RowHandle, "numCoste") * View.GetRowCellValue(e.RowHandle, "numStock"))
            End If
        End If

        ' Without quantity confirmation, the new stock is copied to the article row. With it, the
        ' stock is edited by hand, so a recalculation reminder is shown and the value is
        ' recomputed as cost × stock.
        If e.Column.FieldName = "numStock" Then
            If chkSoloRefConfirmCant.Checked = False Then
                grdArtiView.SetFocusedRowCellValue("numStock", e.Value)
            Else
                lblInfoRecalcular.Visible = True
                lblInfoRecalcular.Text = "   !!!   NO OLVIDE RECALCULAR CUANDO HAYA TERMINADO DE MODIFICAR LOS STOCKS DE LOS ARTÍCULOS DE 'CONFIRMAR CANTIDAD'   !!!   "
                grdArtiView.SetFocusedRowCellValue("numValorInven", View.GetRowCellValue(e.RowHandle, "numCoste") * View.GetRowCellValue(e.RowHandle, "numStock"))
                ' A stock of 0 clears bolConfirCantLaser on the barcode row. Any other value,
                ' including a negative one, sets it.
                If e.Value = 0 Then
                    View.SetFocusedRowCellValue("bolConfirCantLaser", False)
                Else
                    View.SetFocusedRowCellValue("bolConfirCantLaser", True)
                End If
                Dim sLog As String
                ' The change log records the reference with its old and new stock, for example "de
                ' 3 a 5".
                sLog = "Se Cambio el Stock de de la Referencia " & View.GetRowCellValue(e.RowHandle, "strReferencia") & " de " & e.OldValue & " a " & e.Value
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase("ALMACEN"), View.GetRowCellValue(e.RowHandle, "strReferencia"), sLog)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs before the value is committed. It stores the focused cell's display text in
    ''' sAntiguoValor as the old value.
    ''' </summary>
    Private Sub grdEanView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdEanView.CellValueChanging
        'grabo el antiguo valor
        sAntiguoValor = grdEanView.GetFocusedDisplayText

        ' While the auto-filter row is shown, no Enter is sent, so typing into filter cells does
        ' not commit anything.
        If grdEanView.OptionsView.ShowAutoFilterRow = False Then
            Dim ex As Exception
            Try
                ' Sending Enter makes lookup editors commit as soon as a value is picked, which
                ' raises CellValueChanged. The empty Catch absorbs the error from columns that
                ' have no ColumnEdit.
                If grdEanView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    ' Simula la pulsación de Tecla. Necesario para TODAS las celdas Combo.
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex
            End Try

            ' Date and check editors are committed the same way, on the first change.
            Select Case e.Column.ColumnType
                Case GetType(System.DateTime), GetType(System.Boolean)
                    SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' On Delete, removes the focused barcode. The barcode must not be rented out, in the service
    ''' workshop or on the pending-loss agenda.
    ''' </summary>
    Private Sub grdEanView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdEanView.KeyDown
        Dim View As GridView = TryCast(sender, GridView)
        Dim msgRes As MsgBoxResult
        Dim sSql As String

        If e.KeyCode = Keys.Delete Then
            ' Each block below stops at the first counter that is not zero, so only one message is
            ' ever shown.
            If View.RowCount = 0 Then Exit Sub
            'hago todas le comprovaciones
            If View.GetFocusedRowCellValue("numSalidas") <> 0 Then
                objMsgBoxVoz.Show("No se puede Eliminar el código de Barras " & View.GetFocusedRowCellValue("strEan") & vbCrLf & "Está Pendiente de Devolución.", False, False, False, "", "")
                Exit Sub
            End If
            'en ratreun
            If View.GetFocusedRowCellValue("nReparaciones") <> 0 Then
                objMsgBoxVoz.Show("No se puede Eliminar el código de Barras " & View.GetFocusedRowCellValue("strEan") & vbCrLf & "Está en el S.A.T.", False, False, False, "", "")
                Exit Sub
            End If
            'en la agenda de perdidas
            If View.GetFocusedRowCellValue("nAgendaPend") <> 0 Then
                objMsgBoxVoz.Show("No se puede Eliminar el código de Barras " & View.GetFocusedRowCellValue("strEan") & vbCrLf & "Está en la Agenda de Pérdidas", False, False, False, "", "")
                Exit Sub
            End If
            'tiene histórico

            sSql = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(View.GetFocusedRowCellValue("strEan") & "", "'", "''") & "'"
            ' A barcode with movement history needs two extra confirmations, so with history the
            ' user answers Yes three times in total.
            Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                msgRes = objMsgBoxVoz.Show("El Código de Barras " & View.GetFocusedRowCellValue("strEan") & vbCrLf & "Tiene Histórico de Movimmientos." & vbCrLf & "Si Continúa se Eliminarán" & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                If msgRes = MsgBoxResult.No Then Exit Sub
                msgRes = objMsgBoxVoz.Show("¿Está Seguro?", False, True, False, "", "")
                If msgRes = MsgBoxResult.No Then Exit Sub
            End If
            'pregunto y elimino
            msgRes = objMsgBoxVoz.Show("¿Desea Eliminar el Código de Barras?", False, True, False, "", "")
            ' Closing the dialog or answering anything other than Yes aborts, the same as No.
            If msgRes <> MsgBoxResult.Yes Then Exit Sub
            ' The delete matches reference, warehouse and barcode together, so a barcode with the
            ' same code in another warehouse is left alone.
            sSql = "DELETE FROM Articulos_Ean WHERE strReferencia = '" & Replace(View.GetFocusedRowCellValue("strReferencia") & "", "'", "''") & "' AND numCdAlmacen = " & View.GetFocusedRowCellValue("numCdAlmacen") & " AND strEan='" & Replace(View.GetFocusedRowCellValue("strEan") & "", "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)
            'ajusto las cantidades
            sSql = "UPDATE " & sTablaAlma & " SET numStock=numStock-1, nDisponibleEans=nDisponibleEans-1 WHERE IdArticulo='" & Replace(View.GetFocusedRowCellValue("strReferencia") & "", "'", "''") & "'"
            ' One unit comes off both stock and available in the current warehouse table, so the
            ' two counters stay in step.
            objFunciones.ExecuteSql(sSql)
            'actualizo el valor del Inventario
            If chkSoloRefConfirmCant.Checked = False Then
                ' Unlike the cost edit above, this sum is limited to the same warehouse.
                sSql = "SELECT SUM(numCoste) AS nValorInven FROM Articulos_Ean WHERE strReferencia='" & Replace(View.GetFocusedRowCellValue("strReferencia") & "", "'", "''") & "' AND numCdAlmacen = " & View.GetFocusedRowCellValue("numCdAlmacen")
                Dim dtValorInven As DataTable = objFunciones.LlenarDataTable(sSql)
                If dtValorInven.Rows.Count > 0 Then
                    Dim drValInven As DataRow = dtValorInven.Rows(0)
                    Dim inOK As Single = objFunciones.QuitarNuloN(drValInven("nValorInven"))
                    grdArtiView.SetFocusedRowCellValue("numValorInven", inOK)
                End If
            Else
                ' For quantity-confirmed references the value is set to zero here. The reminder
                ' below asks the user to recalculate.
                grdArtiView.SetFocusedRowCellValue("numValorInven", 0)
            End If

            ' The row is removed from the grid only after the database changes above, so the grid
            ' and the table end up matching.
            View.DeleteSelectedRows()
            ' Con esta Instrucción, Graba
            View.UpdateCurrentRow()
            ' The reminder stays visible until other code hides it.
            lblInfoRecalcular.Text = "   !!!   NO OLVIDE RECALCULAR CUANDO HAYA TERMINADO DE ELIMINAR CODIGOS DE BARRAS   !!!   "
            lblInfoRecalcular.Visible = True
        End If
    End Sub

End Class
