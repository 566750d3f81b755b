' Deletes a contract from the contracts grid when Delete is pressed, and fills in VAT and total
' from a base amount. After confirmation, deletion removes the contract and its lots from the
' database, clears the contract and lot links on client invoices, reloads the dependent lists,
' then removes the grid row. The amount handlers act only while bPrimera is True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid

Partial Public Class frmContratos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdContratosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdContratosView.KeyDown

        If e.KeyCode = Keys.Delete Then
            ' An empty grid has no focused row, so there is no ID to delete.
            If grdContratosView.RowCount = 0 Then
                Exit Sub
            End If

            Dim bRes1 As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Contrato?" & vbCrLf &
                   "NOTA:" & vbCrLf &
                   "Se Eliminarán Todas los Lotes / Partidas de este Contrato" & vbCrLf &
                   "Se Desvincularán Todas las Facturas de este Contrato", False, True, False, "", "")

            If bRes1 = MsgBoxResult.Yes Then
                Dim sSql As String
                ' All three statements use the focused row's numID, read before the row is removed
                ' at the end.
                sSql = "DELETE FROM Contratos WHERE numID=" & grdContratosView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)

                sSql = "DELETE FROM Contratos_Partidas WHERE numIDContrato=" & grdContratosView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)

                '25/9/24 Desvinculamos las Facturas
                sSql = "UPDATE FacClientes SET numCdContrato=0, numCdPartida=0 WHERE numCdContrato=" & grdContratosView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)

                ' Lots reload by the ID focused in slueViewNombre; invoices reload by the deleted
                ' contract's ID, which is still focused at this point.
                CargarPartidas(CLng(slueViewNombre.GetFocusedRowCellValue("numID")))
                CargarFacturas(CLng(grdContratosView.GetFocusedRowCellValue("numID")))

                grdContratosView.DeleteSelectedRows()
                grdContratosView.UpdateCurrentRow()
            End If
        End If
    End Sub

    Private Sub txtBaseImpP_TextChanged(sender As Object, e As EventArgs) Handles txtBaseImpP.TextChanged
        If bPrimera = True Then
            '8/7/25 cálculos para obtener el IVA y Total
            txtIvaP.EditValue = (txtBaseImpP.EditValue * 21) / 100
            txtTotalP.EditValue = txtBaseImpP.EditValue * 1.21
        End If
    End Sub

    Private Sub txtBaseImp_TextChanged(sender As Object, e As EventArgs) Handles txtBaseImp.TextChanged
        If bPrimera = True Then
            '8/7/25 cálculos para obtener el IVA y Total
            txtIva.EditValue = (txtBaseImp.EditValue * 21) / 100
            txtTotal.EditValue = txtBaseImp.EditValue * 1.21
        End If
    End Sub

End Class
