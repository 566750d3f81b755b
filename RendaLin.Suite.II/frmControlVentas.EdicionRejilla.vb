' Handles cost-price edits in the sales-control grid, plus form startup and clearing of the
' summary totals. CellValueChanging runs first: it sets bNoCerrar and saves the cell's display
' text in sAntiguoValor. CellValueChanged then reads the stored cost back from sTablaCon. It
' reverts an empty or zero cost; otherwise it computes both percentages, logs an incident, writes
' the row with an UPDATE and mirrors the percentages into the grid. The bCanceloCambio flag lets
' one change pass through untouched. Changing either date zeroes every total box.
Imports DevExpress.Sparkline.Core
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Internal
Imports System.Globalization

Partial Public Class frmControlVentas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdAuxiliarView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAuxiliarView.CellValueChanged
        Dim nValorAntiguo As Object
        Dim sSql As String
        Dim nTpcCoste, nTpcVenta As Single
        Dim sIncid As String
        Dim dtDatos As DataTable
        Dim drFila As DataRow
        Dim sSQLOrigen As String
        Dim sComillas As String = ""

        If e.Column.FieldName <> "numPrecioCoste" Then Exit Sub

        ' bCanceloCambio skips exactly one change and is cleared here, so the next edit is
        ' processed normally.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If

        ' The lookup key is quoted for String and DateTime columns and becomes an invariant
        ' numeric literal for Bound, Integer and Decimal columns. Both forms double single quotes
        ' in quoted values.
        Select Case e.Column.UnboundType
            Case DevExpress.Data.UnboundColumnType.String
                sSQLOrigen = "SELECT " & e.Column.FieldName & " FROM " & sTablaCon & " WHERE " &
                    nIdlinea & "='" & Replace(grdAuxiliarView.GetRowCellValue(e.RowHandle, nIdlinea) & "", "'", "''") & "'" &
                    " AND " & sNomCampo & "='" & Replace(grdAuxiliarView.GetRowCellValue(e.RowHandle, sNomCampo) & "", "'", "''") & "' "
            Case DevExpress.Data.UnboundColumnType.Bound, DevExpress.Data.UnboundColumnType.Integer, DevExpress.Data.UnboundColumnType.Decimal
                sSQLOrigen = "SELECT " & e.Column.FieldName & " FROM " & sTablaCon & " WHERE " &
                    nIdlinea & "=" & LiteralNumerico(grdAuxiliarView.GetRowCellValue(e.RowHandle, nIdlinea)) &
                    " AND " & sNomCampo & "='" & Replace(grdAuxiliarView.GetRowCellValue(e.RowHandle, sNomCampo) & "", "'", "''") & "' "
            Case DevExpress.Data.UnboundColumnType.DateTime
                sSQLOrigen = "SELECT " & e.Column.FieldName & " FROM " & sTablaCon & " WHERE " &
                    nIdlinea & "='" & Replace(grdAuxiliarView.GetRowCellValue(e.RowHandle, nIdlinea) & "", "'", "''") & "'" &
                    " AND " & sNomCampo & "='" & Replace(grdAuxiliarView.GetRowCellValue(e.RowHandle, sNomCampo) & "", "'", "''") & "' "
        End Select

        dtDatos = objFunciones.LlenarDataTable(sSQLOrigen)

        ' nValorAntiguo is set only when exactly one stored row matches the key.
        If dtDatos.Rows.Count = 1 Then
            drFila = dtDatos.Rows(0)
            nValorAntiguo = drFila.Item(e.Column.FieldName)
        End If

        ' An empty or zero new cost puts back the stored value and stops before the division
        ' below, so zero is never used as a divisor.
        If IsDBNull(grdAuxiliarView.GetFocusedRowCellValue("numPrecioCoste")) OrElse
            (grdAuxiliarView.GetFocusedRowCellValue("numPrecioCoste") = 0) Then
            grdAuxiliarView.SetRowCellValue(e.RowHandle, e.Column.FieldName, nValorAntiguo)
            Exit Sub
        End If
        ' Markup over cost, e.g. net 120 and cost 100 give (120-100)/100*100 = 20.
        nTpcCoste = (grdAuxiliarView.GetFocusedRowCellValue("numPrecioNeto") - grdAuxiliarView.GetFocusedRowCellValue("numPrecioCoste")) / grdAuxiliarView.GetFocusedRowCellValue("numPrecioCoste") * 100
        ' Margin over sale is computed only for a positive net price; otherwise it keeps its
        ' default of 0. For example, net 120 and cost 100 give 20/120*100 ≈ 16.67.
        If grdAuxiliarView.GetFocusedRowCellValue("numPrecioNeto") > 0 Then nTpcVenta = (grdAuxiliarView.GetFocusedRowCellValue("numPrecioNeto") - grdAuxiliarView.GetFocusedRowCellValue("numPrecioCoste")) / grdAuxiliarView.GetFocusedRowCellValue("numPrecioNeto") * 100

        ' Builds the incident text from the column caption, the text captured in CellValueChanging
        ' and the new display text.
        sIncid = "Cambio del Precio de Coste: " & e.Column.Caption & " " & sAntiguoValor & " por " & grdAuxiliarView.GetFocusedDisplayText

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Articulos", grdAuxiliarView.GetRowCellValue(e.RowHandle, "strReferencia"), sIncid)

        If e.Column.UnboundType = DevExpress.Data.UnboundColumnType.String Then sComillas = "'"
        ' Writes the new cost from e.Value together with both percentages. The row is matched by
        ' reference, document line number and the sNomCampo column.
        sSql = "UPDATE " & sTablaCon & " SET numPrecioCoste=" & objFunciones.PuntosXComas(e.Value, False) & ", nTpcSobreCoste=" & objFunciones.PuntosXComas(nTpcCoste, False) & ", nTpcSobreVenta=" & objFunciones.PuntosXComas(nTpcVenta, False) &
        " WHERE strReferencia='" & Replace(grdAuxiliarView.GetFocusedRowCellValue("strReferencia") & "", "'", "''") & "' AND " &
        "nNumLineaDocumento=" & LiteralNumerico(grdAuxiliarView.GetFocusedRowCellValue("nNumLineaDocumento")) & " AND " &
        sNomCampo & "='" & Replace(grdAuxiliarView.GetFocusedRowCellValue(sNomCampo) & "", "'", "''") & "'"

        objFunciones.ExecuteSql(sSql)

        ' Clearing bNoCerrar marks the edit as saved.
        bNoCerrar = False
        bCanceloCambio = False
        grdAuxiliarView.SetFocusedRowCellValue("nTpcSobreCoste", nTpcCoste)
        grdAuxiliarView.SetFocusedRowCellValue("nTpcSobreVenta", nTpcVenta)

    End Sub

    ''' <summary>
    ''' Invariant culture always yields a dot separator, so 12,5 under a Spanish culture becomes
    ''' "12.5". A DBNull or non-numeric value makes Convert.ToDecimal throw.
    ''' </summary>
    Private Function LiteralNumerico(valor As Object) As String
        Return Convert.ToDecimal(valor).ToString(CultureInfo.InvariantCulture)
    End Function


    ''' <summary>
    ''' Runs before the value is committed, so sAntiguoValor still holds the previous display text.
    ''' </summary>
    Private Sub grdAuxiliarView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAuxiliarView.CellValueChanging
        bNoCerrar = True
        sAntiguoValor = grdAuxiliarView.GetFocusedDisplayText()

        Try
            ' Lookup editors get an Enter key so the choice commits at once. The exception from a
            ' column without ColumnEdit is swallowed.
            If grdAuxiliarView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception
        End Try

        ' DateTime columns are likewise committed at once by sending Enter.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime")
                SendKeys.Send("{ENTER}")
        End Select

    End Sub

    Private Sub ctlControlVentas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets up the grid search control and loads the supplier lookup before the date defaults
        ' are assigned.
        objBuscarGrid.InicializaControlBuscar(grdAuxiliar, grdAuxiliarView, Name, scBuscar, True)
        objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)

        dtpFechaDe.EditValue = Now()
        dtpFechaA.EditValue = Now()
        PanelImportes.Height = 212

        ' Each banded view gets its own clsEventosBANDEDGRID, but the field keeps only the last
        ' one created.
        For Each vistaRejilla As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(vistaRejilla, False)
        Next

    End Sub

    Private Sub dtpFechaDe_EditValueChanged(sender As Object, e As EventArgs) Handles dtpFechaDe.EditValueChanged
        ' Changing a date zeroes the totals, so they no longer show figures for the previous
        ' range.
        Borrar()
    End Sub

    Private Sub dtpFechaA_EditValueChanged(sender As Object, e As EventArgs) Handles dtpFechaA.EditValueChanged
        Borrar()
    End Sub

    ''' <summary>
    ''' Zeroes twenty summary boxes: sale, cost, profit, profit percentage and shipping, each for
    ''' the Pre, Ped, Alb and Fac columns.
    ''' </summary>
    Private Sub Borrar()
        txtTotalVentaPre.EditValue = 0
        txtTotalVentaPed.EditValue = 0
        txtTotalVentaAlb.EditValue = 0
        txtTotalVentaFac.EditValue = 0

        txtTotalCostePre.EditValue = 0
        txtTotalCostePed.EditValue = 0
        txtTotalCosteAlb.EditValue = 0
        txtTotalCosteFac.EditValue = 0

        txtBeneficioPre.EditValue = 0
        txtBeneficioPed.EditValue = 0
        txtBeneficioAlb.EditValue = 0
        txtBeneficioFac.EditValue = 0

        txtPorBenePre.EditValue = 0
        txtPorBenePed.EditValue = 0
        txtPorBeneAlb.EditValue = 0
        txtPorBeneFac.EditValue = 0

        txtPortesPre.EditValue = 0
        txtPortesPed.EditValue = 0
        txtPortesAlb.EditValue = 0
        txtPortesFac.EditValue = 0
    End Sub

End Class
