' Keeps invoice lines in step with the delivery-note lines and lot lines they are linked to.
' ControlLineaDocVinculado reads a grid row's stored quantity from ConFacClientes. A row with no
' linked delivery note passes that stored quantity to ModificarCantidadLoteFactura so its lot
' lines are rescaled, but only when it is a lot row. A linked row is checked against the delivery
' note's unserved quantity before the difference is added to its served count. seTarifa_Click
' either reloads the typed article's information or restores the tariff and clears the entry.
Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False only when a linked row's increase exceeds what remains unserved on its
    ''' delivery-note line, and True in every other case.
    ''' </summary>
    Public Function ControlLineaDocVinculado(ByVal nRow As Integer) As Boolean
        Dim SqlStr As String
        Dim nCanti As Single
        Dim i As Single
        Dim nDifer As Single

        SqlStr = "SELECT numCantidad FROM ConFacClientes WHERE nIdConFacCliente= " & GridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente") & " AND strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        Dim Dt As DataTable = objFunciones.LlenarDataTable(SqlStr)

        ' Only the last row's value is kept, and nCanti stays 0 when the line is not yet stored,
        ' so the whole grid quantity then counts as new.
        For Each DR As DataRow In Dt.Rows
            nCanti = CSng(DR("numCantidad"))
        Next

        ' A row is treated as unlinked only when both the delivery-note number and the
        ' delivery-line id are blank or zero.
        If (objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) = "") And objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) = 0 Then
            If GridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then

                SqlStr = "SELECT numCantidad, nIdConFacCliente FROM ConFacClientes WHERE nIdConFacCliente= " & GridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente") & " AND strNumFactura ='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                Dt = objFunciones.LlenarDataTable(SqlStr)

                For Each DR As DataRow In Dt.Rows
                    nCanti = objFunciones.QuitarNuloN(DR("numCantidad"))
                Next

                ' Passes the grid's new quantity and the stored old quantity, whose ratio is used
                ' to rescale each lot line.
                ModificarCantidadLoteFactura(txtNumeroDoc.Text, CType(GridDetallesView.GetRowCellValue(nRow, "strReferencia"), String), CType(GridDetallesView.GetRowCellValue(nRow, "numCantidad"), Single), nCanti, objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))

            End If
            Return True

        Else

            SqlStr = "SELECT numCantidad, numServidas FROM ConAlbClientes WHERE nIdConAlbCliente= " & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) & " AND strNumAlbaran='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")), "'", "''") & "'"
            Dt = objFunciones.LlenarDataTable(SqlStr)

            For Each DR As DataRow In Dt.Rows
                ' The unserved remainder is ordered minus served, and it stays 0 when no delivery
                ' line matches, so any increase is then refused.
                i = DR("numCantidad") - DR("numServidas")
            Next

            ' For example, stored 5 and grid 8 give a difference of 3. With 10 ordered and 8
            ' served the remainder is 2, so the line is refused with a maximum of 2. A reduction
            ' gives a negative difference, which always passes.
            nDifer = GridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCanti

            If nDifer > i Then
                If i = 0 Then
                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Albarán Nº: " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & " Vinculado a esta Línea", False, False, False, "Introduzca la misma Referencia en otra Línea.", "")
                Else
                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Albarán Nº:  " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & " Vinculado a esta Línea", False, False, False, "Máxima Cantidad a Añadir: " & CStr(i), "")
                End If

                Return False
            End If

            ' Adds the difference, which may be negative, so reducing an invoice line also lowers
            ' the served count on the delivery note.
            SqlStr = "UPDATE ConAlbClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(nDifer, False) & ")" & " WHERE " & "strReferencia='" & Replace(Convert.ToString(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND " & "strNumAlbaran='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")), "'", "''") & "' AND " & "nIdConAlbCliente" & "=" & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente"))
            objFunciones.ExecuteSql(SqlStr)
            Return True
        End If
    End Function


    Private Sub ModificarCantidadLoteFactura(ByVal sNumeroFactura As String, ByVal sLote As String, ByVal nCanti As Single, ByVal nCantiActual As Single, ByVal numIdLoteConPed As Long)
        Dim SqlStr As String
        Dim nPendente As Single
        Dim nIdFacClientesLote As Integer

        ' Without a stored parent quantity there is no proportion to keep, so the lots stay as they are.
        If nCantiActual = 0 Then Exit Sub

        SqlStr = "SELECT nIdConFacCliente, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon, numCdAlmacen, strLote, sNumPedido, nIdConAlbCliente FROM ConFacClientes WHERE " & "strNumFactura='" & Replace(sNumeroFactura, "'", "''") & "' AND " & "strLote='" & Replace(sLote, "'", "''") & "' AND " & "nIdLoteCon=" & numIdLoteConPed
        Dim Dt As DataTable = objFunciones.LlenarDataTable(SqlStr)

        For Each DR As DataRow In Dt.Rows
            ' Scales each lot line by new/old parent quantity. For example, a lot line of 4 with
            ' the parent going from 8 to 6 gives 4 / 8 * 6 = 3.
            nPendente = CType(DR("numCantidad") / nCantiActual * nCanti, Single)
            ' CInt rounds to a whole number, with halves going to the even neighbour.
            nPendente = CInt(nPendente)
            ' A lot line is never cut below what has already been served from it.
            If DR("numServidas") > nPendente Then
                nPendente = CSng(DR("numServidas"))
            End If

            SqlStr = "UPDATE ConFacClientes SET numCantidad=" & objFunciones.PuntosXComas(nPendente, False) & "  WHERE strNumFactura='" & Replace(sNumeroFactura, "'", "''") & "' AND strReferencia='" & Replace(Convert.ToString(DR("strReferencia")), "'", "''") & "' AND nIdConFacCliente=" & DR("nIdConFacCliente") & " AND nIdLoteCon=" & numIdLoteConPed

            nIdFacClientesLote = objFunciones.Vinculo("ConFacClientes", "numCantidad", "nIdConFacCliente", DR("nIdConFacCliente"), 0, 0, "")
            objFunciones.ExecuteSql(SqlStr)
        Next
    End Sub


    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click
        Dim sReferencia As String

        ' A non-empty result means the typed reference exists in Articulos.
        sReferencia = CType(objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, 1, 1, ""), String)

        If Not sReferencia = "" Then

            InformacionRef(txtReferencia.Text, False)

        Else
            ' With an unknown reference the previous tariff is put back and the entered data is
            ' cleared.
            seTarifa.EditValue = txtTarifa.EditValue
            BorrarDatos()
        End If

    End Sub

End Class
