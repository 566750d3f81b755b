' Checks and applies quantity changes on delivery-note grid lines that are tied to a customer
' order or to a lot, and reacts to clicks on the tariff editor. ControlLineaDocVinculado is the
' entry point for one grid row. It compares the edited quantity with the one saved in
' ConAlbClientes, then either books the difference against the order line's pending quantity or
' passes the new quantity to ModificarCantidadLoteAlbaran, which rescales the lot's component rows
' and refreshes availability. Because the difference is grid minus saved, it is only non-zero
' while the database still holds the old quantity. All SQL is built by concatenation, with single
' quotes doubled and numbers passed through PuntosXComas.
Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Function ControlLineaDocVinculado(ByVal nRow As Integer) As Boolean

        ' nCantidad stays 0 when no saved line matches, such as a line not yet stored, so the
        ' whole grid quantity then counts as the change.
        Dim nCantiCerrada, nCantiPdte, nCantidad, nCantidad1 As Single
        Dim strSql As String = "SELECT numCantidad FROM ConAlbClientes WHERE nIdConAlbCliente= " & GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente") & " AND strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        Dim dtConAlbCliente As DataTable = objFunciones.LlenarDataTable(strSql)
        Dim drConAlbClientes As DataRow
        ' If several rows matched, the last one read would win.
        For Each drConAlbClientes In dtConAlbCliente.Rows
            nCantidad = drConAlbClientes("numCantidad")
        Next
        ' A line with neither an order number nor an order line id is not tied to an order, so it
        ' is always accepted; only lot lines do further work here.
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")) = "" And objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")) = 0 Then
            If GridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                strSql = "SELECT numCantidad, nIdConAlbCliente FROM ConAlbClientes WHERE nIdConAlbCliente= " & GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente") & " AND strNumAlbaran ='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                dtConAlbCliente = objFunciones.LlenarDataTable(strSql)
                For Each drConAlbClientes In dtConAlbCliente.Rows
                    nCantidad = objFunciones.QuitarNuloN(drConAlbClientes("numCantidad"))
                Next
                ' The line's strReferencia is passed as the lot argument, so the component rows
                ' updated are those whose strLote equals this reference; the saved quantity
                ' becomes the old parent quantity used for scaling.
                ModificarCantidadLoteAlbaran(txtNumeroDoc.Text, GridDetallesView.GetRowCellValue(nRow, "strReferencia"), GridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantidad, objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
            End If
            Return True
        Else
            Dim nCantidadPed As Single
            strSql = "SELECT numCantidad, numServidas FROM ConPedClientes WHERE nIdConPedCliente= " & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")) & " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")), "'", "''") & "'"
            Dim dtConPedClientes As DataTable = objFunciones.LlenarDataTable(strSql)
            For Each drConAlbClientes In dtConPedClientes.Rows
                ' Pending quantity is ordered minus served; it stays 0 when no order line matches,
                ' which makes any increase fail the check below.
                nCantidadPed = drConAlbClientes("numCantidad") - drConAlbClientes("numServidas")
            Next
            ' Example: order 10 with 6 served leaves 4 pending; saved 3 and grid 8 give a change
            ' of 5, which is rejected with a maximum of 4, while grid 6 gives 3 and is accepted.
            nCantiCerrada = GridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantidad
            If nCantiCerrada > nCantidadPed Then
                If nCantidadPed = 0 Then
                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Pedido Nº: " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & " Vinculado a esta Línea", , , , "Introduzca la misma Referencia en otra Línea.")
                Else
                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Pedido Nº:  " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & " Vinculado a esta Línea", , , , "Máxima Cantidad a Añadir: " & nCantidadPed)
                End If
                Return False
            Else
                ' The change is added to numServidas, so a negative change (quantity lowered)
                ' gives units back to the order line.
                strSql = "UPDATE ConPedClientes SET numServidas=" & "numServidas+(" & objFunciones.PuntosXComas(nCantiCerrada) & ")" & " WHERE strReferencia='" & Replace(Convert.ToString(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'" & " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")), "'", "''") & "'" & " AND " & "nIdConPedCliente" & "=" & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente"))
                objFunciones.ExecuteSql(strSql)
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Each component row keeps its ratio to the parent: new quantity equals row quantity divided
    ''' by the old parent quantity, times the new parent quantity.
    ''' </summary>
    Private Sub ModificarCantidadLoteAlbaran(ByVal sNumeroAlbaran As String, ByVal sLote As String, ByVal nCanti As Single, ByVal nCantiActual As Single, ByVal numIdLoteConPed As Long)
        Dim nCantiNueva As Single
        Dim nIdConAlbCliente As Integer
        Dim strSql As String = "SELECT nIdConAlbCliente, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon, numCdAlmacen, strLote, sNumPedido, nIdConPedCliente FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumeroAlbaran, "'", "''") & "' AND strLote='" & Replace(sLote, "'", "''") & "' AND nIdLoteCon=" & numIdLoteConPed
        Dim dtConAlbCliente As DataTable = objFunciones.LlenarDataTable(strSql)
        Dim drConAlbClientes As DataRow
        Dim drConPedClientes As DataRow
        For Each drConAlbClientes In dtConAlbCliente.Rows
            If nCantiActual <> 0 Then
                ' Example: a component of 4 under a parent going from 2 to 3 becomes 4 / 2 * 3 =
                ' 6.
                nCantiNueva = (drConAlbClientes("numCantidad") / nCantiActual) * nCanti
            Else
                ' With an old parent quantity of 0 no ratio exists, so the row keeps its current
                ' quantity.
                nCantiNueva = drConAlbClientes("numCantidad")
            End If
            ' CInt rounds to the nearest whole number with halves to even, so 4.5 becomes 4 and
            ' 5.5 becomes 6.
            nCantiNueva = CInt(nCantiNueva)
            ' A component's quantity never drops below what has already been served from it.
            If drConAlbClientes("numServidas") > nCantiNueva Then
                nCantiNueva = drConAlbClientes("numServidas")
            End If
            strSql = "UPDATE ConAlbClientes SET numCantidad=" & objFunciones.PuntosXComas(nCantiNueva) & "  WHERE strNumAlbaran='" & Replace(sNumeroAlbaran, "'", "''") & "' AND strReferencia='" & Replace(Convert.ToString(drConAlbClientes("strReferencia")), "'", "''") & "' AND nIdConAlbCliente=" & drConAlbClientes("nIdConAlbCliente") & " AND nIdLoteCon=" & numIdLoteConPed
            nIdConAlbCliente = objFunciones.Vinculo("ConAlbClientes", "numCantidad", "nIdConAlbCliente", drConAlbClientes("nIdConAlbCliente"))
            objFunciones.ExecuteSql(strSql)
            ' Availability is only rewritten when availability control is enabled in the
            ' configuration, the reference is not ".", and the rental check box is ticked.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drConAlbClientes("strReferencia") <> "." And chkAlquiler.Checked Then
                ' The order line's availability is rewritten (not added again) from a fresh read
                ' both before and after the note's availability is modified. Each read is used only
                ' when exactly one order line matches.
                strSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente FROM ConPedClientes WHERE strNumPedido = '" & Replace(Convert.ToString(drConAlbClientes("sNumPedido")), "'", "''") & "' AND nIdConPedCliente=" & drConAlbClientes("nIdConPedCliente")
                ' For Each keeps enumerating the rows of the table it started with, so reusing
                ' this variable does not change which component rows the loop visits.
                dtConAlbCliente = objFunciones.LlenarDataTable(strSql)
                If dtConAlbCliente.Rows.Count = 1 Then
                    drConPedClientes = dtConAlbCliente.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("Pedido", drConPedClientes("strNumPedido"), drConPedClientes("strReferencia"), drConPedClientes("nIdConPedCliente"), drConPedClientes("numCdAlmacen"), drConPedClientes("fecFechaInicio"), drConPedClientes("fecFechaFin"), drConPedClientes("numCantidad") - drConPedClientes("numServidas"), "MODIFICAR", lstProcesos)
                End If
                ' The note line's availability is its new quantity minus what is already served
                ' from it.
                objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc.Text, drConAlbClientes("strReferencia"), drConAlbClientes("nIdConAlbCliente"), drConAlbClientes("numCdAlmacen"), drConAlbClientes("fecFechaInicio"), drConAlbClientes("fecFechaFin"), nCantiNueva - drConAlbClientes("numServidas"), "MODIFICAR", lstProcesos)
                strSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente FROM ConPedClientes WHERE strNumPedido = '" & Replace(Convert.ToString(drConAlbClientes("sNumPedido")), "'", "''") & "' AND nIdConPedCliente=" & drConAlbClientes("nIdConPedCliente")
                dtConAlbCliente = objFunciones.LlenarDataTable(strSql)
                If dtConAlbCliente.Rows.Count = 1 Then
                    drConPedClientes = dtConAlbCliente.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("Pedido", drConPedClientes("strNumPedido"), drConPedClientes("strReferencia"), drConPedClientes("nIdConPedCliente"), drConPedClientes("numCdAlmacen"), drConPedClientes("fecFechaInicio"), drConPedClientes("fecFechaFin"), drConPedClientes("numCantidad") - drConPedClientes("numServidas"), "MODIFICAR", lstProcesos)
                End If
            End If
        Next
    End Sub

    Private Sub seTarifa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seTarifa.Click
        ' An empty result means the typed reference was not found in Articulos.
        Dim strReferencia As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        If strReferencia <> "" Then
            InformacionRef(txtReferencia.Text, False)
        Else
            ' For an unknown reference the tariff editor is set back to the value in txtTarifa,
            ' and the entered data is cleared.
            seTarifa.EditValue = txtTarifa.EditValue
            BorrarDatos()
        End If
    End Sub

End Class
