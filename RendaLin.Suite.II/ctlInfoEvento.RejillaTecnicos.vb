' Persists in-place edits of the technicians grid for an event to the database, checks for
' already-paid expenses, deletes technicians with their linked records, and colours the grid
' cells. CellValueChanging runs first and stores the cell's display text in sAntiguoValor;
' CellValueChanged then writes the new value to CRM_HojasRuta_Operarios and mirrors it to
' CRM_GastosEvento and CalendarioGeneral, using sAntiguoValor in the change log. The shared flag
' bCanceloCambio stops the reverted value from being saved when a paid-edit prompt is declined.
' Deleting with the Delete key removes the operator row, its expense row, its event row and its
' calendar entry, then reloads the grid.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Saves one edited cell of the technicians grid. The row's numId keys every UPDATE.
    ''' Type-specific writes to CRM_HojasRuta_Operarios come first, then field-specific syncs to
    ''' CRM_GastosEvento, and last an audit entry describing the change.
    ''' </summary>
    Private Sub GridTecnicoslView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridTecnicoslView.CellValueChanged
        Dim sql As String = ""
        Dim dt As DataTable
        Dim dr As DataRow
        Dim numIdHROperario As Long
        Dim ValorAntiguo

        ' SetRowCellValue below raises CellValueChanged again when an edit is reverted. This flag
        ' makes that nested call exit once without saving, and resets itself.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        ' numOtrosPagos edits are never written by this handler.
        If e.Column.FieldName = "numOtrosPagos" Then Exit Sub

        ' QuitarNuloN turns a missing value into 0. The field name is tried as "numId" and then as
        ' "numID", because either spelling may be the one present in the row.
        numIdHROperario = objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numId"))
        If numIdHROperario = 0 Then numIdHROperario = objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID")) 'OJO EL NUEVO ID, SOLO CUANDO AÑADES UN TECNICO NUEVO al CONTROL

        ' Without an id there is no database row to update, so nothing is saved or logged.
        If numIdHROperario = 0 Then Exit Sub

        'validacion por si es el primero de la tabla tener cuidado con los valores sobre todo de importeimes
        dt = objFunciones.LlenarDataTable("SELECT " & e.Column.FieldName & " FROM CRM_HojasRuta_Operarios WHERE numId=" & numIdHROperario)
        ' The old value comes from the database, not the grid, because the grid already holds the
        ' new value. If the row is not found, ValorAntiguo stays Nothing, and declining the prompt
        ' blanks the cell.
        If dt.Rows.Count = 1 Then
            dr = dt.Rows(0)
            ValorAntiguo = dr.Item(e.Column.FieldName)
        End If

        ' A new daily amount for a technician whose expense row is flagged bolPagado needs
        ' explicit confirmation. Otherwise the row's paid status would silently cover the new
        ' figure.
        If e.Column.FieldName = "numImporteDia" Then
            Dim bYaPagado As Boolean


            bYaPagado = objFunciones.Vinculo("CRM_GastosEvento", "bolPagado", "numIdHROperario", numIdHROperario, Funciones.NumTipoDato.Caracter, Funciones.NumTipoDato.CaracterNumerico, "")

            If bYaPagado Then
                Dim msgresul As Microsoft.VisualBasic.MsgBoxResult

                msgresul = objMsgBoxVoz.Show("El Pago de este Evento ya ha sido REALIZADO" & vbNewLine & "NOTA:" & vbNewLine & "Si Continúa Pasará el Nuevo Importe como PAGADO" & vbNewLine & "¿Desea Continuar?", False, True, False, "", "")

                ' Any answer other than Yes restores the old value. bCanceloCambio is set first so
                ' the restore event is ignored.
                If msgresul <> vbYes Then
                    bCanceloCambio = True
                    GridTecnicoslView.SetRowCellValue(e.RowHandle, e.Column.FieldName, ValorAntiguo)
                    Exit Sub
                End If

            End If
        End If
        ' Same confirmation as for numImporteDia, but checked against the separate bolPagadoDietas
        ' flag.
        If e.Column.FieldName = "numDietas" Then
            Dim bYaPagado As Boolean


            bYaPagado = objFunciones.Vinculo("CRM_GastosEvento", "bolPagadoDietas", "numIdHROperario", numIdHROperario, Funciones.NumTipoDato.Caracter, Funciones.NumTipoDato.CaracterNumerico, "")

            If bYaPagado Then
                Dim msgresul As Microsoft.VisualBasic.MsgBoxResult

                msgresul = objMsgBoxVoz.Show("El Pago de las dietas de este Evento ya ha sido REALIZADO" & vbNewLine & "NOTA:" & vbNewLine & "Si Continúa Pasará el Nuevo Importe como PAGADO" & vbNewLine & "¿Desea Continuar?", False, True, False, "", "")

                If msgresul <> vbYes Then
                    bCanceloCambio = True
                    GridTecnicoslView.SetRowCellValue(e.RowHandle, e.Column.FieldName, ValorAntiguo)
                    Exit Sub
                End If

            End If
        End If
        ' The SQL literal form depends on the column's data type. Strings and dates are quoted,
        ' numbers go through PuntosXComas, and Booleans are converted with CLng.
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                If e.Column.FieldName = "strCategoria" Then
                    ' The category is also copied to the linked expense row so both tables agree.
                    sql = "UPDATE CRM_GastosEvento SET strCategoria='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numIdHROperario=" & numIdHROperario
                    objFunciones.ExecuteSql(sql)
                End If
                ' Single quotes are doubled so text such as d'Or is stored as the literal d''Or
                ' inside the quoted value.
                sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE numId=" & numIdHROperario
                objFunciones.ExecuteSql(sql)

            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                ' Assigning an operator code greater than 0 does four things in order: it stores
                ' the operator's name, inserts an expense row for the technician, stores the code,
                ' and adds a calendar entry. A code of 0 or empty skips all of them.
                If e.Column.FieldName = "numCdOperario" AndAlso objFunciones.QuitarNuloN(e.Value) > 0 Then
                    Dim strNomOp As String
                    strNomOp = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Caracter, "")
                    strNomOp = strNomOp & " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Caracter, "")
                    sql = "UPDATE CRM_HojasRuta_Operarios SET strNomOperario ='" & Replace(strNomOp, "'", "''") & "' WHERE numId=" & numIdHROperario
                    objFunciones.ExecuteSql(sql)

                    Dim campos As String, ID As Long, sValores As String
                    ' ContadorPorMaximo supplies the next numID for CRM_GastosEvento.
                    ID = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
                    sValores = ID
                    campos = "numID"

                    campos = campos + ",numIdEvento"
                    sValores = sValores + "," & nIdEvento

                    campos = campos + ",numGastos"
                    ' The day amount and diets are read from the grid row and passed through
                    ' PuntosXComas before being added to the VALUES list.
                    sValores = sValores + "," & objFunciones.PuntosXComas(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numImporteDia"), False)

                    campos = campos + ",numDietas"
                    sValores = sValores + "," & objFunciones.PuntosXComas(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numDietas"), False)

                    campos = campos + ",numCdOperario"
                    sValores = sValores + "," & e.Value

                    Dim strOrigen As String
                    campos = campos + ",strConcepto"
                    ' The concept text is the Tecnicos description looked up by the row's
                    ' numCdCalidad. The numCdCalidad edit branch further down updates the same
                    ' concept.
                    strOrigen = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Caracter, Funciones.NumTipoDato.Numerico, "")
                    sValores = sValores + ",'" & Replace(strOrigen, "'", "''") & "'"

                    campos = campos + ",strNotas"
                    sValores = sValores + ",''"

                    campos = campos + ", strNumHojaRuta"
                    sValores = sValores + ",'" & TextoSql(GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNumHojaRuta")) & "'"

                    campos = campos + ",fDiaEvento"
                    sValores = sValores + ",'" & TextoSql(GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia")) & "'"

                    campos = campos + ",numIdHROperario"
                    ' numIdHROperario links the expense row back to the operator row. Later
                    ' updates and the delete handler match on it.
                    sValores = sValores + "," & objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID"))

                    sql = "INSERT INTO CRM_GastosEvento (" & campos & ") VALUES (" & sValores & ")"

                    objFunciones.ExecuteSql(sql)
                    ' The operator code itself is only written after the expense row exists.
                    sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numIdHROperario

                    objFunciones.ExecuteSql(sql)

                    ' From here on, numIdHROperario holds the new calendar id. None of the
                    ' field-specific blocks after the Select match numCdOperario, so they never
                    ' see the overwritten value.
                    numIdHROperario = objFunciones.Contador("CalendarioGeneral", "A") 'machacamos por si la ha creado

                    campos = "numId"
                    sValores = numIdHROperario

                    campos = campos + ",numCdOperario"
                    sValores = sValores + "," & e.Value

                    campos = campos + ",fFechaIni"
                    sValores = sValores + ",'" & TextoSql(GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia")) & "'"
                    campos = campos + ",fFechaFin"
                    sValores = sValores + ",'" & TextoSql(GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia")) & "'"
                    campos = campos + ",strTitulo"
                    sValores = sValores + ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(strNomOp)) & "'"
                    campos = campos + ",strDescripcion"
                    sValores = sValores + ",'" & Replace(objFunciones.QuitarNulo(lblEvento.Text), "'", "''") & " '"
                    campos = campos + ",bTodoDiaCalendario"
                    sValores = sValores & ",1"
                    campos = campos + ",sTipoCita"
                    sValores = sValores & ",'OPERARIO EVENTO'"
                    campos = campos + ",nColor"
                    sValores = sValores & "," & -7278960
                    campos = campos + ",nColorF"
                    sValores = sValores & "," & -16777216
                    campos = campos + ",nIdDocumento"
                    ' nIdDocumento stores the operator row id. With sTipoCita 'OPERARIO EVENTO',
                    ' this is the key the Delete-key handler uses to remove the entry.
                    sValores = sValores & ",'" & TextoSql(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID")) & "'"

                    sql = "INSERT INTO CalendarioGeneral (" & campos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sql)

                End If

                ' The quality code is written as a quoted literal, and only when it is greater
                ' than 0.
                If e.Column.FieldName = "numCdCalidad" AndAlso objFunciones.QuitarNuloN(e.Value) > 0 Then
                    sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & objFunciones.QuitarNulo(e.Value) & "' WHERE numId=" & numIdHROperario
                    objFunciones.ExecuteSql(sql)
                End If

            Case System.Type.GetType("System.Boolean")
                ' In VB, CLng(True) is -1 and CLng(False) is 0. A ticked checkbox is therefore
                ' stored as -1.
                sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numId=" & numIdHROperario
                objFunciones.ExecuteSql(sql)


        End Select

        ' numGastos must be updated before numTotalNomina is recomputed from it. For example, with
        ' IRPF 10 and TC1 20, a new day amount of 100 gives a total of 130.
        If e.Column.FieldName = "numImporteDia" Then
            sql = "UPDATE CRM_GastosEvento SET numGastos=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numIdHROperario
            objFunciones.ExecuteSql(sql)
            sql = "UPDATE CRM_GastosEvento SET numTotalNomina = numImporteIRPF + numImporteTC1 + numGastos WHERE numIdHROperario=" & numIdHROperario
            objFunciones.ExecuteSql(sql)
            sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numIdHROperario
            objFunciones.ExecuteSql(sql)
        End If

        ' Diets are mirrored to the expense row and stored on the operator row.
        If e.Column.FieldName = "numDietas" Then
            sql = "UPDATE CRM_GastosEvento SET numDietas=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numIdHROperario
            objFunciones.ExecuteSql(sql)

            sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numIdHROperario
            objFunciones.ExecuteSql(sql)
        End If

        ' Package and package-group codes are kept identical in both tables.
        If e.Column.FieldName = "numCdPaquete" Or e.Column.FieldName = "numCdGrupoPaquete" Then

            sql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numIdHROperario
            objFunciones.ExecuteSql(sql)
            sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numIdHROperario
            objFunciones.ExecuteSql(sql)
        End If

        ' Changing the quality code refreshes the expense concept from the Tecnicos description.
        If e.Column.FieldName = "numCdCalidad" Then
            Dim strOrigen As String
            strOrigen = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Caracter, Funciones.NumTipoDato.Numerico, "")

            sql = "UPDATE CRM_GastosEvento SET strConcepto='" & Replace(strOrigen, "'", "''") & "' WHERE numIdHROperario=" & numIdHROperario
            objFunciones.ExecuteSql(sql)
        End If

        ' The message pairs the text captured in CellValueChanging with the focused cell's current
        ' display text. The log therefore shows what the user saw before and after the edit.
        Dim sMensaje As String
        sMensaje = "Cambios en el Técnico: " & GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNomOperario") & vbCrLf & e.Column.Caption & " " & sAntiguoValor & " por " & GridTecnicoslView.GetFocusedDisplayText()

        ' The change is logged under "HOJASRUTACRM", keyed by the row's route-sheet number.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "HOJASRUTACRM", GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNumHojaRuta"), sMensaje)
    End Sub

    ''' <summary>
    ''' Fires while the user is still editing. It captures the display text used later in the change
    ''' log, and sends a key to commit the edit at once. LookUpEdit cells get Tab; dates and
    ''' Booleans get Enter. Columns without a ColumnEdit throw inside the Try, and that exception is
    ''' ignored.
    ''' </summary>
    Private Sub GridTecnicoslView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridTecnicoslView.CellValueChanging
        sAntiguoValor = GridTecnicoslView.GetFocusedDisplayText()

        Try
            If Me.GridTecnicoslView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception

        End Try

        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.DateTime"), System.Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub

    ''' <summary>
    ''' On Delete, removes the focused technician after confirmation. The operator row, the matching
    ''' expense row, the day's event (nIdEventoDiaTrabajo) and the 'OPERARIO EVENTO' calendar entry
    ''' are deleted before the grid row. This order matters because all the keys are read from the
    ''' focused row, which DeleteSelectedRows removes.
    ''' </summary>
    Private Sub GridTecnicos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridTecnicos.KeyDown
        Dim msgresul As Microsoft.VisualBasic.MsgBoxResult
        Dim sql As String = ""

        If e.KeyCode = Keys.Delete Then
            If Me.GridTecnicoslView.RowCount = 0 Then Exit Sub
            ' Rows without a route-sheet number are left alone.
            If Me.GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta") = "" Then Exit Sub

            msgresul = objMsgBoxVoz.Show("¿Desea Eliminar el Técnico " & vbNewLine & Me.GridTecnicoslView.GetFocusedRowCellValue("strNomOperario") & ".?", False, True, False, "", "")
            If msgresul <> vbYes Then Exit Sub

            sql = "DELETE FROM CRM_HojasRuta_Operarios WHERE numId=" & Me.GridTecnicoslView.GetFocusedRowCellValue("numId") & " AND strNumHojaRuta='" & TextoSql(Me.GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta")) & "' AND fecFechaDia='" & TextoSql(Me.GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia")) & "'"

            objFunciones.ExecuteSql(sql)
            sql = "DELETE FROM CRM_GastosEvento WHERE strNumHojaRuta='" & TextoSql(Me.GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta")) & "' AND numCdOperario=" & Me.GridTecnicoslView.GetFocusedRowCellValue("numCdOperario") & " AND fDiaEvento='" & TextoSql(Me.GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia")) & "' AND numIdHROperario=" & Me.GridTecnicoslView.GetFocusedRowCellValue("numId")


            objFunciones.ExecuteSql(sql)

            sql = "DELETE FROM CRM_Eventos WHERE numID=" & Me.GridTecnicoslView.GetFocusedRowCellValue("nIdEventoDiaTrabajo")
            objFunciones.ExecuteSql(sql)

            objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO' AND nIdDocumento=" & Me.GridTecnicoslView.GetFocusedRowCellValue("numId"))

            Me.GridTecnicoslView.DeleteSelectedRows()
            Me.GridTecnicoslView.UpdateCurrentRow()

            Me.GridTecnicos.Focus()

            ' Reloading replaces the grid with the current database state after the deletes.
            CargarOperariosEvento()

        End If
    End Sub


    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string. Doubling single quotes lets the
    ''' value sit inside a quoted SQL literal, so d'Or becomes d''Or.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Replace(valor & "", "'", "''") & ""
    End Function

    ''' <summary>
    ''' Colours cells per row. The Operario column is red when the row has neither a name nor an
    ''' operator code, and green otherwise. The bConfirmado cell is red when the technician has not
    ''' confirmed and lime green when they have.
    ''' </summary>
    Private Sub GridTecnicoslView_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles GridTecnicoslView.RowCellStyle

        If e.Column.Caption = "Operario" Then
            If objFunciones.QuitarNulo(GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNomOperario")) = "" And GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdOperario") = 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold

            Else
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If

        ' Utilizamos como la columna bConfirmado para colorear las filas en verdes o rojo dependiendo si el Técnico ha Confirmado o No el servicio.
        If e.Column.FieldName = "bConfirmado" Then
            If GridTecnicoslView.GetRowCellValue(e.RowHandle, "bConfirmado") = False Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold

            Else
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If


        ' This check applies to every cell and runs last. On rows marked bDiaTrabajo, tan
        ' overrides the colours set above.
        If GridTecnicoslView.GetRowCellValue(e.RowHandle, "bDiaTrabajo") = True Then
            e.Appearance.BackColor = Color.Tan
            e.Appearance.FontStyleDelta = FontStyle.Bold
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub

End Class
