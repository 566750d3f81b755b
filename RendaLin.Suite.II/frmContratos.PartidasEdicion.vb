' Loads the lots of the focused contract and lets both the contract grid and the lot grid be
' edited in place, with each cell change written to the database at once. Changing a total or a
' taxable base recomputes the other two amounts at a 21% rate and writes them back, both to the
' table and to the grid. While writing those values back, each grid's handler sets bCanceloCambioC
' or bCanceloCambioP so that its own write does not start the recalculation again.
' CellValueChanging sends Enter for lookup, date and boolean cells, so CellValueChanged runs right
' away. The invoiced column is coloured against the contracted total, and the Delete key removes a
' lot and unlinks its invoices.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmContratos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The lots shown are those of the contract focused in grdContratosView; the body reads the
    ''' contract id from that row.
    ''' </summary>
    Private Sub CargarPartidas(ByVal nCdCliente As Long)
        Dim sSql As String
        Dim objDisenoGrid As Funciones.DiseñoGrid

        objDisenoGrid = New Funciones.DiseñoGrid
        ' The LEFT OUTER JOIN keeps lots that have no invoice, and their numTot comes back null.
        ' SUM adds up the invoice totals of each lot, grouped by all the lot columns. The rows are
        ' ordered by start date.
        sSql = "SELECT Contratos_Partidas.numID, Contratos_Partidas.strPartida, Contratos_Partidas.fecFechaInicio, Contratos_Partidas.fecFechaFin, Contratos_Partidas.numBaseImp, Contratos_Partidas.numIva, Contratos_Partidas.numTotal, SUM(FacClientes.numTotalFactura) AS numTot " &
               "FROM Contratos_Partidas LEFT OUTER JOIN FacClientes ON Contratos_Partidas.numID = FacClientes.numCdPartida " &
               "WHERE Contratos_Partidas.numIDContrato =" & objFunciones.QuitarNuloN(grdContratosView.GetFocusedRowCellValue("numID")) & " GROUP BY Contratos_Partidas.numID, Contratos_Partidas.strPartida, Contratos_Partidas.fecFechaInicio, Contratos_Partidas.fecFechaFin, Contratos_Partidas.numBaseImp, Contratos_Partidas.numIva, Contratos_Partidas.numTotal " &
               "ORDER BY Contratos_Partidas.fecFechaInicio  "

        ' Each entry pairs a caption with a field name from the SELECT, a width and a kind of
        ' data, in the order of the grid columns.
        objDisenoGrid.sDatosGridView = {{"ID", "numID", "50", "Entero"}, {"Contrato", "strPartida", "240", "Texto"}, {"Fecha Inicio", "fecFechaInicio", "80", "Fecha"},
        {"Fecha Fin", "fecFechaFin", "80", "Fecha"}, {"B. Imponible", "numBaseImp", "100", "Importe"}, {"I.V.A.", "numIva", "80", "Importe"}, {"Importe Total", "numTotal", "80", "Importe"}, {"Total Facturado", "numTot", "100", "Importe"}}

        ' bPrimera1 is passed with whatever value it had before this call, and it is set to True
        ' after the first load.
        grdPartidas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPartidas, grdPartidasView, "Partidas / Lote del Cliente : " & slueNombre.Text, objDisenoGrid.sDatosGridView, "Partidas / Lote del Cliente : " & slueNombre.Text, "Contratos_Partidas", sSql, False, bPrimera1)
        ' Hiding the id column must not stop the load if the column is missing, so errors are
        ' ignored only for this one line.
        On Error Resume Next
        grdPartidasView.Columns("numID").Visible = False
        On Error GoTo 0
        bPrimera1 = True

        ' The summaries are cleared before new ones are added. Each reload adds them again, and
        ' without this the footer would hold the same sums twice.
        grdPartidasView.Columns("numBaseImp").Summary.Clear()
        grdPartidasView.Columns("numIva").Summary.Clear()
        grdPartidasView.Columns("numTotal").Summary.Clear()

        grdPartidasView.Columns("numBaseImp").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBaseImp", "{0:n2}")})
        grdPartidasView.Columns("numIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numIva", "{0:n2}")})
        grdPartidasView.Columns("numTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:n2}")})
        ' The footer is turned on so the three sums appear.
        CType(grdPartidasView.OptionsView, GridOptionsView).ShowFooter = True

    End Sub

    Private Sub nbEditar1_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditar1.ElementClick
        ' The first click makes the view editable and opens five contract columns. The second
        ' click only sets Editable back to False, which blocks every edit again while leaving the
        ' AllowEdit settings as they were. numIva is never opened here; only the change handlers
        ' write it.
        If CType(grdContratosView, GridView).OptionsBehavior.Editable = False Then
            CType(grdContratosView, ColumnView).OptionsBehavior.Editable = True
            grdContratosView.Columns("strContrato").OptionsColumn.AllowEdit = True
            grdContratosView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
            grdContratosView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
            grdContratosView.Columns("numBaseImp").OptionsColumn.AllowEdit = True
            grdContratosView.Columns("numTotal").OptionsColumn.AllowEdit = True
            nbEditar1.Caption = "Cancelar Edición"
        Else
            CType(grdContratosView, ColumnView).OptionsBehavior.Editable = False
            nbEditar1.Caption = "Editar Rejilla"
        End If
    End Sub


    Private Sub nbEditar2_ElementClick(ByVal sender As System.Object, ByVal e As NavElementEventArgs) Handles nbEditar2.ElementClick
        ' This toggle works the same way for the lot grid and its five columns.
        If CType(grdPartidasView, GridView).OptionsBehavior.Editable = False Then
            CType(grdPartidasView, ColumnView).OptionsBehavior.Editable = True
            grdPartidasView.Columns("strPartida").OptionsColumn.AllowEdit = True
            grdPartidasView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
            grdPartidasView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
            grdPartidasView.Columns("numBaseImp").OptionsColumn.AllowEdit = True
            grdPartidasView.Columns("numTotal").OptionsColumn.AllowEdit = True
            nbEditar2.Caption = "Cancelar Edición"

        Else
            CType(grdPartidasView, ColumnView).OptionsBehavior.Editable = False
            nbEditar2.Caption = "Editar Rejilla"
        End If
    End Sub

    Private Sub grdContratosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdContratosView.RowCellStyle
        Dim View As GridView

        View = TryCast(sender, GridView)
        ' Only the invoiced cell is coloured, and exactly one of the three comparisons holds. For
        ' example, with a total of 1000, invoicing 800 gives red, 1000 gives lime and 1200 gives
        ' gold.
        If e.Column.FieldName = "numTot" Then
            If CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) < CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) = CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Lime
                e.Appearance.ForeColor = Color.Black
            End If
            If CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) > CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If

        End If
    End Sub

    Private Sub grdPartidasView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdPartidasView.RowCellStyle
        Dim View As GridView
        View = TryCast(sender, GridView)
        ' The same colour rule as the contract grid, applied to each lot.
        If e.Column.FieldName = "numTot" Then
            If CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) < CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) = CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Lime
                e.Appearance.ForeColor = Color.Black
            End If
            If CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) > CDec(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub grdContratosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdContratosView.CellValueChanged
        Dim sSql As String
        Dim View As BandedGridView
        Dim sTipoDato As System.Type
        Dim numImporteTotal As Decimal
        Dim numImporteIva As Decimal
        Dim numImporte As Decimal

        View = TryCast(sender, BandedGridView)

        ' A change to the VAT column returns at once. This covers both user edits and the VAT
        ' value that this handler writes itself below.
        If e.Column.FieldName = "numIva" Then Exit Sub

        ' The flag is set just before the handler writes its second value back into the grid. The
        ' event raised by that write arrives here, is skipped, and clears the flag. Without this,
        ' writing the base would run the base case and write the total, which would in turn run
        ' the total case again.
        If bCanceloCambioC = True Then
            bCanceloCambioC = False
            Exit Sub
        End If
        sTipoDato = e.Column.ColumnType
        ' Strings and dates are written quoted, and Single and Decimal values are written as
        ' numbers. For any other column type no case matches, and sSql is still Nothing when it is
        ' passed to ExecuteSql.
        Select Case sTipoDato
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                sSql = "UPDATE Contratos SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal")
                sSql = "UPDATE Contratos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CType(e.Value, Decimal)) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
        End Select
        objFunciones.ExecuteSql(sSql)

        ' The edited cell was already saved above. This step updates the two amounts that depend
        ' on it.
        Select Case e.Column.FieldName
            Case "numTotal"
                ' Actualizamos el Importe Sin IVA y la IVA
                numImporteTotal = View.GetRowCellValue(e.RowHandle, "numTotal")
                ' From the total, the base is total / 1.21 rounded to 2 decimals, and the VAT is
                ' the remainder, so base plus VAT always equals the total. For example, a total of
                ' 100 gives a base of 82.64 and VAT of 17.36.
                numImporte = objFunciones.Redondear(numImporteTotal / 1.21, 2)
                numImporteIva = numImporteTotal - numImporte
                sSql = "UPDATE Contratos SET " & "numTotal=" & objFunciones.PuntosXComas(numImporteTotal) & ", " & "numIva=" & objFunciones.PuntosXComas(numImporteIva) & ", " & "numBaseImp=" & objFunciones.PuntosXComas(numImporte) & " WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)

                ' The grid is updated to match the stored values. The numIva write is skipped by
                ' the check above, and the numBaseImp write is skipped by the flag.
                View.SetRowCellValue(e.RowHandle, "numIva", numImporteIva)
                bCanceloCambioC = True
                View.SetRowCellValue(e.RowHandle, "numBaseImp", numImporte)
            Case "numBaseImp"
                ' From the base, the VAT is base × 21 / 100 and the total is base + VAT, with no
                ' rounding in this code. For example, a base of 100 gives VAT of 21 and a total of
                ' 121; a base of 10.01 gives VAT of 2.1021.
                numImporteTotal = View.GetRowCellValue(e.RowHandle, "numBaseImp") * 21 / 100 + View.GetRowCellValue(e.RowHandle, "numBaseImp")
                numImporteIva = View.GetRowCellValue(e.RowHandle, "numBaseImp") * 21 / 100
                sSql = "UPDATE Contratos SET " & "numTotal=" & objFunciones.PuntosXComas(numImporteTotal) & ", " & "numIva=" & objFunciones.PuntosXComas(numImporteIva) & ", " & "numBaseImp=" & objFunciones.PuntosXComas(CType(View.GetRowCellValue(e.RowHandle, "numBaseImp"), Decimal)) & " WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
                View.SetRowCellValue(e.RowHandle, "numIva", numImporteIva)
                bCanceloCambioC = True
                View.SetRowCellValue(e.RowHandle, "numTotal", numImporteTotal)
        End Select

    End Sub

    Private Sub grdContratosView_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdContratosView.CellValueChanging
        Dim sTipoDato As System.Type
        ' While the auto-filter row is shown, no keys are sent.
        If grdContratosView.OptionsView.ShowAutoFilterRow = True Then Exit Sub

        ' Columns without a ColumnEdit make this check throw, and the exception is ignored, so
        ' only real lookup editors get Enter here.
        Try
            If grdContratosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception
        End Try
        sTipoDato = e.Column.ColumnType
        ' Sending Enter commits a picked date or a toggled check immediately, so CellValueChanged
        ' saves it without the user leaving the cell.
        Select Case sTipoDato
            Case System.Type.GetType("System.DateTime"), System.Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub


    Private Sub grdPartidasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPartidasView.CellValueChanged
        Dim sSql As String
        Dim View As BandedGridView
        Dim sTipoDato As System.Type
        Dim numImporteTotal As Decimal
        Dim numImporteIva As Decimal
        Dim numImporte As Decimal

        View = TryCast(sender, BandedGridView)
        If e.Column.FieldName = "numIva" Then Exit Sub

        ' The lot grid uses its own flag, so a skip pending in one grid is never used up by the
        ' other.
        If bCanceloCambioP = True Then
            bCanceloCambioP = False
            Exit Sub
        End If

        sTipoDato = e.Column.ColumnType
        Select Case sTipoDato
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                sSql = "UPDATE Contratos_Partidas SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal")
                sSql = "UPDATE Contratos_Partidas SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CType(e.Value, Decimal)) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
        End Select
        objFunciones.ExecuteSql(sSql)

        ' The same two recalculations as for contracts, written to Contratos_Partidas.
        Select Case e.Column.FieldName
            Case "numTotal"
                ' Actualizamos el Importe Sin IVA y la IVA
                numImporteTotal = View.GetRowCellValue(e.RowHandle, "numTotal")
                numImporte = objFunciones.Redondear(numImporteTotal / 1.21, 2)
                numImporteIva = numImporteTotal - numImporte
                sSql = "UPDATE Contratos_Partidas SET " & "numTotal=" & objFunciones.PuntosXComas(numImporteTotal) & ", " & "numIva=" & objFunciones.PuntosXComas(numImporteIva) & ", " & "numBaseImp=" & objFunciones.PuntosXComas(numImporte) & " WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)

                View.SetRowCellValue(e.RowHandle, "numIva", numImporteIva)
                bCanceloCambioP = True
                View.SetRowCellValue(e.RowHandle, "numBaseImp", numImporte)
            Case "numBaseImp"
                numImporteTotal = View.GetRowCellValue(e.RowHandle, "numBaseImp") * 21 / 100 + View.GetRowCellValue(e.RowHandle, "numBaseImp")
                numImporteIva = View.GetRowCellValue(e.RowHandle, "numBaseImp") * 21 / 100
                sSql = "UPDATE Contratos_Partidas SET " & "numTotal=" & objFunciones.PuntosXComas(numImporteTotal) & ", " & "numIva=" & objFunciones.PuntosXComas(numImporteIva) & ", " & "numBaseImp=" & objFunciones.PuntosXComas(CType(View.GetRowCellValue(e.RowHandle, "numBaseImp"), Decimal)) & " WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
                View.SetRowCellValue(e.RowHandle, "numIva", numImporteIva)
                bCanceloCambioP = True
                View.SetRowCellValue(e.RowHandle, "numTotal", numImporteTotal)
        End Select

    End Sub


    Private Sub grdPartidasView_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPartidasView.CellValueChanging
        Dim sTipoDato As System.Type

        If grdPartidasView.OptionsView.ShowAutoFilterRow = True Then Exit Sub

        Try
            If grdPartidasView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception
        End Try
        sTipoDato = e.Column.ColumnType
        Select Case sTipoDato
            Case System.Type.GetType("System.DateTime"), System.Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select

    End Sub

    Private Sub grdPartidasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdPartidasView.KeyDown
        Dim sSql As String
        Dim nResp As MsgBoxResult

        ' The grid must have a row and the user must answer Yes. The lot is then deleted, and its
        ' invoices get numCdPartida 0.
        If e.KeyCode = Keys.Delete Then
            If grdPartidasView.RowCount = 0 Then Exit Sub
            nResp = objMsgBoxVoz.Show("¿Desea Eliminar el Lote / Partida?" & ControlChars.NewLine & "NOTA: Se Desvincularán Todas las Facturas de esta Partida / Lote", False, True, False, "", "")
            If nResp = MsgBoxResult.Yes Then
                ' Both statements read the id from the focused row before DeleteSelectedRows.
                ' After that call, the focused row would be a different lot.
                sSql = "DELETE FROM Contratos_Partidas WHERE numID=" & grdPartidasView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)
                sSql = "UPDATE FacClientes SET numCdPartida=0 WHERE numCdPartida=" & grdPartidasView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)

                ' The grid row is removed directly instead of reloading from the database.
                grdPartidasView.DeleteSelectedRows()
                grdPartidasView.UpdateCurrentRow()
            End If
        End If
    End Sub

End Class
