' Lets the user detach a document from the CRM event shown on this form by pressing Delete in one
' of eight banded grids: the four over the *Clientes tables (presupuestos, pedidos, albaranes,
' facturas) and the four over the *Proveedores tables. Every handler runs the same sequence: it
' asks for confirmation through objMsgBoxVoz, sets numIdEvento to 0 on the matching table row
' through objFunciones.ExecuteSql, removes the row from the grid, and then reloads the
' pending-documents list and the event panels for the client in slueCliente. Only the four
' *Clientes handlers also send the files selected in CtlGoogleDrive1 to the trash. TextoSQL
' escapes every document number before it is placed inside the quoted SQL literal.
Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

#Region "DOCUMENTOS PENDIENTES"
    '******************** DESVINCULAR DOCUMENTOS NO GENERADOS DESDE EL CRM *******************

    Private Sub GridViewPreV_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewPreV.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim Result As MsgBoxResult
        Dim SQL As String

        If e.KeyCode = Keys.Delete Then
            ' With no rows there is no focused row to read values from, so the key press is
            ' ignored.
            If gridView.RowCount = 0 Then Exit Sub
            ' Confirmation happens before the wait form opens, so cancelling leaves no state to
            ' undo.
            Result = objMsgBoxVoz.Show("¿Desea Desvincular el Presupuesto Nº: " & gridView.GetFocusedRowCellValue("strNumPresupuesto") & "?" & vbNewLine & "NOTA: Se Desvincularán los Pedidos, Albaranes y Facturas vinculados a este Presupuesto", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub

            ' Every path past this point reaches CerrarFrmEspere at the end of the block.
            Call AbrirFrmEspere()
            ' Matching on both the event id and the document number limits the update to this
            ' event's row. Resetting bNoCambiaCliDesdeCRM to 0 returns the quote to its normal
            ' state once it is no longer tied to the event.
            SQL = "UPDATE PreClientes SET numIdEvento=0, bNoCambiaCliDesdeCRM=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numIdEvento") & " AND strNumPresupuesto='" & TextoSQL(gridView.GetFocusedRowCellValue("strNumPresupuesto")) & "'"
            objFunciones.ExecuteSql(SQL)

            ' Only runs when at least one file is selected in the Drive list; those selected items
            ' are what WorkWithTrash receives.
            If CtlGoogleDrive1.FilesListBox.SelectedIndex <> -1 Then
                CtlGoogleDrive1.WorkWithTrash(CtlGoogleDrive1.FilesListBox.SelectedItems, True, True, False)
            End If

            ' The flag is read before the row is deleted, because afterwards the focus moves to
            ' another row and would give that row's value.
            Dim bNoCambiaCliDesdeCRM As Object = gridView.GetFocusedRowCellValue("bNoCambiaCliDesdeCRM")
            gridView.DeleteSelectedRows()
            gridView.UpdateCurrentRow()

            ' The flag decides which pending list to reload: the current client's quotes, or the
            ' list for other clients.
            If bNoCambiaCliDesdeCRM = False Then
                Call CargarDocPendientes("Presupuesto", slueCliente.EditValue)
            Else
                Call CargarDocPendientes("Presupuesto Otros Clientes", slueCliente.EditValue)
            End If
            ' The event's document, expense and payment panels are reloaded so that they no longer
            ' include the detached quote. Of the eight handlers, only this one refreshes payments.
            Call CargarDocumentosEvento()
            Call CargarControlGastos(False)
            Call CargarControlPagos()
            Call CerrarFrmEspere()
        End If
    End Sub

    Private Sub GridViewPedV_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewPedV.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim Result As MsgBoxResult
        Dim SQL As String

        If e.KeyCode = Keys.Delete Then
            If gridView.RowCount = 0 Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Desvincular el Pedido Nº: " & gridView.GetFocusedRowCellValue("strNumPedido") & "?" & vbNewLine & "NOTA: Se Desvincularán los Albaranes y Facturas vinculados a este Pedido", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub

            Call AbrirFrmEspere()
            ' Unlike the quote and invoice handlers, this handler leaves bNoCambiaCliDesdeCRM
            ' untouched and changes only the event link.
            SQL = "UPDATE PedClientes SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numIdEvento") & " AND strNumPedido='" & TextoSQL(gridView.GetFocusedRowCellValue("strNumPedido")) & "'"
            objFunciones.ExecuteSql(SQL)

            If CtlGoogleDrive1.FilesListBox.SelectedIndex <> -1 Then
                CtlGoogleDrive1.WorkWithTrash(CtlGoogleDrive1.FilesListBox.SelectedItems, True, True, False)
            End If

            ' The grid row is removed locally rather than by re-querying. The reloads below
            ' rebuild the other views.
            gridView.DeleteSelectedRows()
            gridView.UpdateCurrentRow()

            ' Reloading the pending list makes the detached order appear there again, so it can be
            ' linked once more.
            Call CargarDocPendientes("Pedido", slueCliente.EditValue)
            Call CargarDocumentosEvento()
            Call CargarControlGastos(False)
            Call CerrarFrmEspere()
        End If
    End Sub

    Private Sub GridViewAlbV_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewAlbV.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim Result As MsgBoxResult
        Dim SQL As String

        If e.KeyCode = Keys.Delete Then
            If gridView.RowCount = 0 Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Desvincular el Albarán Nº: " & gridView.GetFocusedRowCellValue("strNumAlbaran") & "?" & vbNewLine & "NOTA: Se Desvincularán las Facturas vinculadas a este Albarán", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub

            Call AbrirFrmEspere()
            ' Same pattern as the order handler, applied to AlbClientes and keyed by
            ' strNumAlbaran.
            SQL = "UPDATE AlbClientes SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numIdEvento") & " AND strNumAlbaran='" & TextoSQL(gridView.GetFocusedRowCellValue("strNumAlbaran")) & "'"
            objFunciones.ExecuteSql(SQL)

            If CtlGoogleDrive1.FilesListBox.SelectedIndex <> -1 Then
                CtlGoogleDrive1.WorkWithTrash(CtlGoogleDrive1.FilesListBox.SelectedItems, True, True, False)
            End If

            gridView.DeleteSelectedRows()
            gridView.UpdateCurrentRow()

            Call CargarDocPendientes("Albarán", slueCliente.EditValue)
            Call CargarDocumentosEvento()
            Call CargarControlGastos(False)
            Call CerrarFrmEspere()
        End If
    End Sub

    Private Sub GridViewFacV_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewFacV.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim Result As MsgBoxResult
        Dim SQL As String

        If e.KeyCode = Keys.Delete Then
            If gridView.RowCount = 0 Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Desvincular la Factura Nº: " & gridView.GetFocusedRowCellValue("strNumFactura") & "?", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub

            Call AbrirFrmEspere()
            ' Like the quote handler, this also resets bNoCambiaCliDesdeCRM along with the event
            ' link.
            SQL = "UPDATE FacClientes SET numIdEvento=0, bNoCambiaCliDesdeCRM=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numIdEvento") & " AND strNumFactura='" & TextoSQL(gridView.GetFocusedRowCellValue("strNumFactura")) & "'"
            objFunciones.ExecuteSql(SQL)

            If CtlGoogleDrive1.FilesListBox.SelectedIndex <> -1 Then
                CtlGoogleDrive1.WorkWithTrash(CtlGoogleDrive1.FilesListBox.SelectedItems, True, True, False)
            End If

            ' The flag is read from the grid row, which still exists at this point, not from the
            ' just-updated table. That is why this branch comes before DeleteSelectedRows.
            If gridView.GetFocusedRowCellValue("bNoCambiaCliDesdeCRM") = False Then
                Call CargarDocPendientes("Factura", slueCliente.EditValue)
            Else
                Call CargarDocPendientes("Facturas Otros Clientes", slueCliente.EditValue)
            End If

            ' Here the pending list is reloaded before the row leaves the grid, which is the
            ' reverse of the order used in the other handlers.
            gridView.DeleteSelectedRows()
            gridView.UpdateCurrentRow()

            Call CargarDocumentosEvento()
            Call CargarControlGastos(False)

            Call CerrarFrmEspere()
        End If
    End Sub

    Private Sub GridViewPreC_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewPreC.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim Result As MsgBoxResult
        Dim SQL As String

        If e.KeyCode = Keys.Delete Then
            If gridView.RowCount = 0 Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Desvincular el Presupuesto Nº: " & gridView.GetFocusedRowCellValue("strNumPresupuesto") & "?" & vbNewLine & "NOTA: Se Desvincularán los Pedidos, Albaranes y Facturas Vinculados a este Presupuesto", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub

            Call AbrirFrmEspere()
            ' The supplier handlers change only numIdEvento and have no Google Drive step.
            SQL = "UPDATE PreProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numIdEvento") & " AND strNumPresupuesto='" & TextoSQL(gridView.GetFocusedRowCellValue("strNumPresupuesto")) & "'"
            objFunciones.ExecuteSql(SQL)

            gridView.DeleteSelectedRows()
            gridView.UpdateCurrentRow()

            ' slueCliente.EditValue is passed even for supplier documents, so the supplier lists
            ' are also reloaded in the context of the current client.
            Call CargarDocPendientes("Presupuesto Proveedor", slueCliente.EditValue)
            Call CargarDocumentosEvento()
            Call CargarControlGastos(False)

            Call CerrarFrmEspere()
        End If
    End Sub

    Private Sub GridViewPedC_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewPedC.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim Result As MsgBoxResult
        Dim SQL As String

        If e.KeyCode = Keys.Delete Then
            If gridView.RowCount = 0 Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Desvincular el Pedido Nº: " & gridView.GetFocusedRowCellValue("strNumPedido") & "?" & vbNewLine & "NOTA: Se Desvincularán los Albaranes y Facturas vinculados a este Pedido", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub

            Call AbrirFrmEspere()
            ' Keyed by the event id plus strNumPedido in PedProveedores. The rest of the flow
            ' matches the supplier quote handler.
            SQL = "UPDATE PedProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numIdEvento") & " AND strNumPedido='" & TextoSQL(gridView.GetFocusedRowCellValue("strNumPedido")) & "'"
            objFunciones.ExecuteSql(SQL)

            gridView.DeleteSelectedRows()
            gridView.UpdateCurrentRow()

            Call CargarDocPendientes("Pedido Proveedor", slueCliente.EditValue)
            Call CargarDocumentosEvento()
            Call CargarControlGastos(False)

            Call CerrarFrmEspere()
        End If
    End Sub

    Private Sub GridViewAlbC_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewAlbC.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim Result As MsgBoxResult
        Dim SQL As String

        If e.KeyCode = Keys.Delete Then
            If gridView.RowCount = 0 Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Desvincular el Albarán Nº: " & gridView.GetFocusedRowCellValue("strNumAlbaran") & "?" & vbNewLine & "NOTA: Se Desvincularán las Facturas vinculadas a este Albarán", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub

            Call AbrirFrmEspere()
            ' Same supplier pattern, applied to AlbProveedores and strNumAlbaran.
            SQL = "UPDATE AlbProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numIdEvento") & " AND strNumAlbaran='" & TextoSQL(gridView.GetFocusedRowCellValue("strNumAlbaran")) & "'"
            objFunciones.ExecuteSql(SQL)

            gridView.DeleteSelectedRows()
            gridView.UpdateCurrentRow()

            Call CargarDocPendientes("Albarán Proveedor", slueCliente.EditValue)
            Call CargarDocumentosEvento()
            Call CargarControlGastos(False)

            Call CerrarFrmEspere()
        End If
    End Sub

    Private Sub GridViewFacC_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewFacC.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim Result As MsgBoxResult
        Dim SQL As String

        If e.KeyCode = Keys.Delete Then
            If gridView.RowCount = 0 Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Desvincular la Factura Nº: " & gridView.GetFocusedRowCellValue("strNumFactura") & "?", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub

            Call AbrirFrmEspere()
            ' For supplier invoices the confirmation has no cascade note, and only the event link
            ' is cleared.
            SQL = "UPDATE FacProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numIdEvento") & " AND strNumFactura='" & TextoSQL(gridView.GetFocusedRowCellValue("strNumFactura")) & "'"
            objFunciones.ExecuteSql(SQL)

            gridView.DeleteSelectedRows()
            gridView.UpdateCurrentRow()

            ' The "Factura Proveedor" list is reloaded so that the detached invoice can be linked
            ' again.
            Call CargarDocPendientes("Factura Proveedor", slueCliente.EditValue)
            Call CargarDocumentosEvento()
            Call CargarControlGastos(False)

            Call CerrarFrmEspere()
        End If
    End Sub

    ''' <summary>
    ''' Turns a grid cell value into text that is safe inside single quotes by doubling each
    ''' apostrophe, for example O'Neil becomes O''Neil. Convert.ToString turns Nothing and DBNull
    ''' into an empty string, so the comparison then matches an empty document number.
    ''' </summary>
    Private Function TextoSQL(valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function
#End Region

End Class
