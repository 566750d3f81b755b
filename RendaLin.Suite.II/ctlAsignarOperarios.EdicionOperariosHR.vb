' Handles edits to the route-sheet workers grid and the event tiles, writing each change straight
' to the database with SQL. Tile painting colours three stripes from the sheet's completion flag
' and its workers' rows. Double-click opens the CRM event form on the focused tile's event. Cell
' edits are saved to CRM_HojasRuta_Operarios and mirrored into CRM_GastosEvento, and the Delete
' key removes a worker together with its expense, day-work event and calendar rows.
' CellValueChanging must store sAntiguoValor before CellValueChanged logs it, and bCanceloCambio
' passes between a reverted edit and the next CellValueChanged call.
Imports DevExpress.Utils.Html
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid

Partial Public Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub cmdAnularDiaCompletado_Click(sender As Object, e As EventArgs) Handles cmdAnularDiaCompletado.Click
        ' Undoes cmdDiaCompletado_Click by clearing the completed flag for the sheet of the last
        ' pressed tile, then redraws the workers grid.
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta SET bDiaCompletado=0 WHERE strNumHojaRuta='" & Replace(strNumHojaRuta, "'", "''") & "'")
        EscribirTecnicosGrid()
    End Sub

    Private Sub TileEventosView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles TileEventosView.FocusedRowChanged
        ' Keeps nIdEvento on the focused tile, so double-click and the expense rows built from
        ' grid edits use that event.
        nIdEvento = Me.TileEventosView.GetFocusedRowCellValue("numID")
    End Sub

    ''' <summary>
    ''' Paints one tile from its cEventos row. Each stripe colour is only set when its condition
    ''' holds; otherwise the stripe keeps the style from the tile template.
    ''' </summary>
    Private Sub OnTileViewItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs)

        Dim gridView = TryCast(sender, DevExpress.XtraGrid.Views.Tile.TileView)
        Dim Evento = TryCast(gridView.GetRow(e.RowHandle), cEventos)

        Dim stripeCompletado As DxHtmlElement = e.HtmlElement?.FindElementById("stripeCompletado")
        Dim stripe As DxHtmlElement = e.HtmlElement?.FindElementById("stripe")
        Dim stripeAvisados As DxHtmlElement = e.HtmlElement?.FindElementById("stripeAvisados")

        Dim dia As Date = objFunciones.QuitarNuloFecha(Evento.fecDiaEvento)

        ' Reads bDiaCompletado from CRM_HojasRuta by sheet number; a completed day turns its
        ' stripe lime green.
        Dim bDiaCompletado As Boolean = objFunciones.Vinculo("CRM_HojasRuta", "bDiaCompletado", "strNumHojaRuta", Evento.strNumHojaRuta, Funciones.NumTipoDato.Text, Funciones.NumTipoDato.Lógico, "")
        If bDiaCompletado = True Then stripeCompletado.Style.SetBackgroundColor(Color.LimeGreen)

        Dim bExisteSinAvisar As Boolean
        Dim bExisteAvisadoSinConfirmar As Boolean
        ' Takes every worker row of the sheet across all projects, so one unassigned or
        ' unconfirmed worker in any project colours the tile.
        Dim sSQL = "SELECT numCdOperario, bConfirmado, numIdProyecto FROM CRM_HojasRuta_Operarios WHERE strNumHojaRuta='" & Replace(Evento.strNumHojaRuta, "'", "''") & "' "
        Dim dtOperariosHR As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dtOperariosHR.Rows.Count > 0 Then
            Dim RowOperariosHR As DataRow = dtOperariosHR.Rows(0)
            For Each RowOperariosHR In dtOperariosHR.Rows
                ' A row whose numCdOperario is 0 has no worker chosen and makes the notice stripe
                ' red. Any row not confirmed makes the main stripe yellow. With two rows (0,
                ' confirmed) and (7, not confirmed), both stripes change.
                If RowOperariosHR("numCdOperario") = 0 Then bExisteSinAvisar = True
                If RowOperariosHR("bConfirmado") = False Then bExisteAvisadoSinConfirmar = True
            Next
            If bExisteSinAvisar Then stripeAvisados.Style.SetBackgroundColor(Color.Red)
            If bExisteAvisadoSinConfirmar Then stripe.Style.SetBackgroundColor(Color.Yellow)
        End If

    End Sub

    Private Sub TileEventosView_DoubleClick(sender As Object, e As EventArgs) Handles TileEventosView.DoubleClick
        ' bNoIrAeventos is set when the list was loaded for one outside event, and then
        ' double-click does nothing; a focused tile with no event id also does nothing.
        If bNoIrAeventos Then Exit Sub
        If nIdEvento = 0 Then Exit Sub
        Dim FormAbierto As Boolean
        ' Shows whether the CRM event form is already open; the blocking wait form appears only
        ' while a closed form is being opened.
        FormAbierto = modAbrirForms.GetOpenFormTitles("Eventos C.R.M.")
        frmCRM_II.bCargaDesdeFuera = True
        frmCRM_II.nIdEvento = Me.TileEventosView.GetFocusedRowCellValue("numID")
        Dim nNumPage As Integer
        If FormAbierto = False Then AbrirFrmEspereConBloqueo()
        frmCRM_II.MdiParent = frmPrincipal
        frmCRM_II.Show()
        If FormAbierto = False Then CerrarFrmEspereConBloqueo()
        frmCRM_II.bMoverFrame = True
        frmCRM_II.nIdEvento = nIdEvento
        ' The page index is read before CargaEvento and written back after it, so the user returns
        ' to the page that was already showing. Page 0 is the exception and becomes 1.
        nNumPage = frmCRM_II.NavigationMAIN.SelectedPageIndex
        If nNumPage = 0 Then nNumPage = 1
        frmCRM_II.CargaEvento(True, False)
        frmCRM_II.NavigationMAIN.SelectedPageIndex = nNumPage
        frmCRM_II.CargarEventoDesdeFuera()
        frmCRM_II.Focus()
    End Sub


    Private Sub gridOperariosHRView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridOperariosHRView.CellValueChanged
        Dim strSQL As String
        Dim strMensa As String = ""
        Dim ValorAntiguo
        ' SetRowCellValue, used below to put back a rejected value, raises this event again. The
        ' flag skips that one call, so the restored value is not saved or logged.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        ' Other other-payment and worker code edits are not saved from this handler.
        If e.Column.FieldName = "numOtrosPagos" Or e.Column.FieldName = "numCdOperario" Then Exit Sub
        ' The id is tried under both spellings of the field name. A row with no id has nothing
        ' stored yet, so the handler stops.
        Dim numId As Long = objFunciones.QuitarNuloN(Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "numId"))
        If numId = 0 Then numId = objFunciones.QuitarNuloN(Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "numID"))
        If numId = 0 Then Exit Sub

        ' Reads the value still stored for the edited column before any update, so a change the
        ' user rejects can be put back in the grid.
        strSQL = "SELECT " & e.Column.FieldName & " FROM CRM_HojasRuta_Operarios WHERE numId=" & numId
        Dim dtReg As DataTable = objFunciones.LlenarDataTable(strSQL)
        If dtReg.Rows.Count = 1 Then
            Dim RegReg As DataRow = dtReg.Rows(0)
            ValorAntiguo = RegReg(e.Column.FieldName)
        End If

        Dim bOk As Boolean

        ' When the worker's expense row is marked paid, changing the day amount needs a Yes
        ' answer. On any other answer the stored value is restored and nothing is written.
        If e.Column.FieldName = "numImporteDia" Then
            bOk = objFunciones.Vinculo("CRM_GastosEvento", "bolPagado", "numIdHROperario", numId, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Lógico, "")
            If bOk = True Then
                Dim MsgBoxResult As MsgBoxResult = objMsgBoxVoz.Show("El Pago de este Evento ya ha sido REALIZADO" & vbNewLine & "NOTA:" & vbNewLine & "Si Continúa Pasará el Nuevo Importe como PAGADO" & vbNewLine & "¿Desea Continuar?", False, True, False, "", "")
                If MsgBoxResult <> MsgBoxResult.Yes Then
                    bCanceloCambio = True
                    Me.gridOperariosHRView.SetRowCellValue(e.RowHandle, e.Column.FieldName, ValorAntiguo)
                    Exit Sub
                End If
            End If
        End If

        ' The same check for allowances, against the separate paid-allowances flag.
        If e.Column.FieldName = "numDietas" Then
            bOk = objFunciones.Vinculo("CRM_GastosEvento", "bolPagadoDietas", "numIdHROperario", numId, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Lógico, "")
            If bOk = True Then
                Dim MsgBoxResult As MsgBoxResult = objMsgBoxVoz.Show("El Pago de las dietas de este Evento ya ha sido REALIZADO" & vbNewLine & "NOTA:" & vbNewLine & "Si Continúa Pasará el Nuevo Importe como PAGADO" & vbNewLine & "¿Desea Continuar?", False, True, False, "", "")
                If MsgBoxResult <> MsgBoxResult.Yes Then
                    bCanceloCambio = True
                    Me.gridOperariosHRView.SetRowCellValue(e.RowHandle, e.Column.FieldName, ValorAntiguo)
                    Exit Sub
                End If
            End If
        End If


        ' Text and date columns are saved as quoted text with single quotes doubled; a category
        ' change is also copied to the matching expense row.
        If e.Column.ColumnType = GetType(String) Or e.Column.ColumnType = GetType(Date) Then
            If e.Column.FieldName = "strCategoria" Then
                strSQL = "UPDATE CRM_GastosEvento SET strCategoria='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numIdHROperario=" & numId
                objFunciones.ExecuteSql(strSQL)
            End If

            strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE numId=" & numId
            objFunciones.ExecuteSql(strSQL)

        End If

        If e.Column.ColumnType = GetType(Single) Or e.Column.ColumnType = GetType(Decimal) Or e.Column.ColumnType = GetType(Integer) Then

            If e.Column.FieldName = "numCdOperario" AndAlso objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim Nombre As String = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Text, Funciones.NumTipoDato.Numero, "")
                Nombre &= " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Text, Funciones.NumTipoDato.Numero, "")

                strSQL = "UPDATE CRM_HojasRuta_Operarios SET strNomOperario ='" & Replace(Nombre, "'", "''") & "' WHERE numId=" & numId
                objFunciones.ExecuteSql(strSQL)


                Dim campos As String
                Dim nNumPks As Long
                Dim valores As String
                Dim strConcepto As String
                nNumPks = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")

                campos = "numID"
                valores = nNumPks

                campos &= ",numIdEvento"
                valores &= "," & nIdEvento

                campos &= ",numIdProyecto"
                valores &= ",1"

                campos &= ",numGastos"
                valores &= "," & objFunciones.PuntosXComas(Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "numImporteDia"), False)

                campos &= ",numDietas"
                valores &= "," & objFunciones.PuntosXComas(Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "numDietas"), False)

                campos &= ",numCdOperario"
                valores &= "," & e.Value

                campos &= ",strConcepto"
                strConcepto = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Text, "")
                valores &= ",'" & Replace(strConcepto, "'", "''") & "'"

                campos &= ",strNotas"
                valores &= ",''"

                campos &= ", strNumHojaRuta"
                valores &= ",'" & Replace("" & Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "strNumHojaRuta"), "'", "''") & "'"

                campos &= ",fDiaEvento"
                valores &= ",'" & Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "fecFechaDia") & "'"

                campos &= ",numIdHROperario"
                valores &= "," & objFunciones.QuitarNuloN(Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "numID"))

                strSQL = "INSERT INTO CRM_GastosEvento (" & campos & ") VALUES (" & valores & ")"
                objFunciones.ExecuteSql(strSQL)

                strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numId
                objFunciones.ExecuteSql(strSQL)

            End If

            ' A quality code is saved only when it is above zero, so clearing it leaves the stored
            ' code unchanged.
            If e.Column.FieldName = "numCdCalidad" AndAlso objFunciones.QuitarNuloN(e.Value) > 0 Then
                strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & objFunciones.QuitarNulo(e.Value) & "' WHERE numId=" & numId
                objFunciones.ExecuteSql(strSQL)
            End If

        End If

        ' CLng turns True into -1 and False into 0, and that number is written to the flag column.
        If e.Column.ColumnType = GetType(Boolean) Then
            strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numId=" & numId
            objFunciones.ExecuteSql(strSQL)
        End If

        ' The expense amount is updated first, because the next statement rebuilds numTotalNomina
        ' from it. For example, IRPF 10, TC1 5 and a new amount of 100 give a total of 115.
        If e.Column.FieldName = "numImporteDia" Then
            strSQL = "UPDATE CRM_GastosEvento SET numGastos=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numId
            objFunciones.ExecuteSql(strSQL)
            strSQL = "UPDATE CRM_GastosEvento SET numTotalNomina = numImporteIRPF + numImporteTC1 + numGastos WHERE numIdHROperario=" & numId
            objFunciones.ExecuteSql(strSQL)
            strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numId
            objFunciones.ExecuteSql(strSQL)
        End If

        ' Allowances are written both to the expense row and to the worker row, keyed by the
        ' worker row id.
        If e.Column.FieldName = "numDietas" Then
            strSQL = "UPDATE CRM_GastosEvento SET numDietas=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numId
            objFunciones.ExecuteSql(strSQL)
            strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numId
            objFunciones.ExecuteSql(strSQL)
        End If

        ' Package and package-group codes are copied to both tables, so the expense row keeps the
        ' same package as the worker row.
        If e.Column.FieldName = "numCdPaquete" Or e.Column.FieldName = "numCdGrupoPaquete" Then
            strSQL = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numId
            objFunciones.ExecuteSql(strSQL)
            strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numId
            objFunciones.ExecuteSql(strSQL)
        End If

        ' The expense concept is re-read from the Tecnicos description of the new quality, so it
        ' follows the change. The grid is then rewritten.
        If e.Column.FieldName = "numCdCalidad" Then
            Dim strConcepto As String = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Text, "")
            strSQL = "UPDATE CRM_GastosEvento SET strConcepto='" & Replace(strConcepto, "'", "''") & "' WHERE numIdHROperario=" & numId
            objFunciones.ExecuteSql(strSQL)
            EscribirTecnicosGrid()
        End If

        ' Changes to the notified or confirmed flags also rewrite the grid.
        If e.Column.FieldName = "bAvisado" Or e.Column.FieldName = "bConfirmado" Then
            EscribirTecnicosGrid()
        End If

        ' The old text comes from sAntiguoValor, set in CellValueChanging, and the new text is the
        ' focused cell's display text. The entry is logged under HOJASRUTACRM with the sheet
        ' number.
        strMensa = "Cambios en el Técnico: " & Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "strNomOperario") & vbNewLine & e.Column.Caption & " " & sAntiguoValor & " por " & Me.gridOperariosHRView.GetFocusedDisplayText()
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "HOJASRUTACRM", Me.gridOperariosHRView.GetRowCellValue(e.RowHandle, "strNumHojaRuta"), strMensa)
    End Sub

    Private Sub gridOperariosHRView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridOperariosHRView.CellValueChanging
        ' Stores the focused display text before the edit ends, for the change message written in
        ' CellValueChanged.
        sAntiguoValor = Me.gridOperariosHRView.GetFocusedDisplayText()
        Try
            ' Lookup editors get a Tab key as soon as a value is chosen. Columns with no
            ' ColumnEdit throw here, and that error is ignored.
            If Me.gridOperariosHRView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try

        ' Date and check-box edits get an Enter key, so the choice leaves the editor at once.
        If e.Column.ColumnType = GetType(Date) Or e.Column.ColumnType = GetType(Boolean) Then SendKeys.Send("{ENTER}")
    End Sub

    Private Sub GridTecnicos_KeyDown(sender As Object, e As KeyEventArgs) Handles gridOperariosHR.KeyDown
        Dim strMensa As String = ""
        If e.KeyCode = Keys.Delete Then
            If Me.gridOperariosHRView.RowCount = 0 Then Exit Sub
            ' Rows with no sheet number have nothing stored, so Delete does nothing on them.
            If Me.gridOperariosHRView.GetFocusedRowCellValue("strNumHojaRuta") = "" Then Exit Sub

            Dim MsgBoxResult As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Técnico " & vbNewLine & Me.gridOperariosHRView.GetFocusedRowCellValue("strNomOperario") & ".?", False, True, False, "", "")
            If MsgBoxResult <> MsgBoxResult.Yes Then Exit Sub

            ' Finds the worker's tile in the operators list before the rows are deleted, so that
            ' position can be returned to after the list reloads.
            Dim nHandle As Long = Me.TileViewOperarios.LocateByDisplayText(0, Me.TileViewOperarios.Columns("numCodigo"), Me.gridOperariosHRView.GetFocusedRowCellValue("numCdOperario"))

            ' The worker row is matched by id, sheet number and day together.
            strMensa = "DELETE FROM CRM_HojasRuta_Operarios WHERE numId=" & Me.gridOperariosHRView.GetFocusedRowCellValue("numID") & " AND strNumHojaRuta='" & Replace("" & Me.gridOperariosHRView.GetFocusedRowCellValue("strNumHojaRuta"), "'", "''") & "' AND fecFechaDia='" & Me.gridOperariosHRView.GetFocusedRowCellValue("fecFechaDia") & "'"
            objFunciones.ExecuteSql(strMensa)

            ' Removes only the expense row tied to this worker row, matched by sheet, worker, day
            ' and worker row id.
            strMensa = "DELETE FROM CRM_GastosEvento WHERE strNumHojaRuta='" & Replace("" & Me.gridOperariosHRView.GetFocusedRowCellValue("strNumHojaRuta"), "'", "''") & "' AND numCdOperario=" & Me.gridOperariosHRView.GetFocusedRowCellValue("numCdOperario") & " AND fDiaEvento='" & Me.gridOperariosHRView.GetFocusedRowCellValue("fecFechaDia") & "' AND numIdHROperario=" & Me.gridOperariosHRView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(strMensa)

            ' The worker's day-work event, stored in nIdEventoDiaTrabajo, is deleted with the
            ' worker.
            strMensa = "DELETE FROM CRM_Eventos WHERE numID=" & Me.gridOperariosHRView.GetFocusedRowCellValue("nIdEventoDiaTrabajo")
            objFunciones.ExecuteSql(strMensa)

            ' Calendar entries of type OPERARIO EVENTO point to the worker row id through
            ' nIdDocumento.
            objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO' AND nIdDocumento=" & Me.gridOperariosHRView.GetFocusedRowCellValue("numID"))

            EscribirTecnicosGrid()

            ' The operators list is reloaded only when it already has rows.
            If Me.TileViewOperarios.RowCount > 0 Then
                CargarOperarios()
            End If

            ' A negative handle means the worker's tile was not found, so no move is made.
            If nHandle >= 0 Then
                Me.TileViewOperarios.MoveBy(nHandle)
            End If

            ' The row is also removed from the view and focus returns to the grid, so the next
            ' Delete press acts on a row that is still shown.
            Me.gridOperariosHRView.DeleteSelectedRows()
            Me.gridOperariosHRView.UpdateCurrentRow()
            Me.gridOperariosHR.Focus()
        End If
    End Sub


End Class
