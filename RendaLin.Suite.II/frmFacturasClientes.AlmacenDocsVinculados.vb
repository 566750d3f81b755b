' Uses the typed invoice number, or objFunciones.UsuarioNum when the box is empty, to find invoice
' lines linked to delivery-note lines, and subtracts each invoiced quantity from the matching
' line's served count.
Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub AlmacenYDocsVinculados()
        'Acciones sobre el Almacen
        Dim strSQL As String
        Dim dtAux As DataTable
        Dim RowConFacCli As DataRow
        Dim strNumFac As String

        If txtNumeroDoc.Text <> "" Then
            strNumFac = txtNumeroDoc.Text
        Else
            strNumFac = objFunciones.UsuarioNum
        End If

        'Caso 1. Documentos Vinculados
        strSQL = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & Replace(strNumFac, "'", "''") & _
            "' AND nIdConAlbCliente>0"
        ' Only lines with nIdConAlbCliente above zero are fetched; if none match, nothing is
        ' updated.
        dtAux = objFunciones.LlenarDataTable(strSQL)
        If dtAux.Rows.Count > 0 Then
            RowConFacCli = dtAux.Rows(0)
            For Each RowConFacCli In dtAux.Rows
                ' Each row is matched on reference, line id and delivery-note number, with quotes
                ' doubled, so invoicing 3 on a line served 5 leaves 2.
                strSQL = "UPDATE ConAlbClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(RowConFacCli("numCantidad")), False) & _
                    ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(RowConFacCli("strReferencia")), "'", "''") & _
                    "' AND nIdConAlbCliente=" & CInt(RowConFacCli("nIdConAlbCliente")) & _
                    " AND strNumAlbaran='" & Replace(objFunciones.QuitarNulo(RowConFacCli("sNumAlbaran")), "'", "''") & "'"
                objFunciones.ExecuteSql(strSQL)
            Next
        End If
    End Sub

End Class
