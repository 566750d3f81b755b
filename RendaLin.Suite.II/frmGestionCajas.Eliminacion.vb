' Keeps a cash box in step with the database from this form. It saves the box's cash count per
' denomination and deletes single cash movements when Delete is pressed on the movements grid. It
' deletes an empty box only after confirmation. Deleting a movement checks its rules first, then
' removes the linked documents, accounting rows and movement row, adjusts the on-screen box total
' and, for non-direct movements, reopens the client or supplier due entry with a calendar
' reminder. The grid row is removed last because every earlier step reads its values from the
' focused row.
Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Writes the counts for all fifteen denominations and the total count into the CajaNEW row of
    ''' the current box, in one UPDATE. Each value is passed through objFunciones.PuntosXComas with
    ''' False before it goes into the SQL.
    ''' </summary>
    Private Sub GrabarArqueo()
        Dim sSQL As String

        sSQL = " numCant500=" & objFunciones.PuntosXComas(txtCant500.EditValue, False) & ",numCant200=" & objFunciones.PuntosXComas(txtCant200.EditValue, False) & ",numCant100=" & objFunciones.PuntosXComas(txtCant100.EditValue, False) & ",numCant50=" & objFunciones.PuntosXComas(txtCant50.EditValue, False) & ",numCant20=" & objFunciones.PuntosXComas(txtCant20.EditValue, False) & ",numCant10=" & objFunciones.PuntosXComas(txtCant10.EditValue, False) & ",numCant5=" & objFunciones.PuntosXComas(txtCant5.EditValue, False) & ",numCant2=" & objFunciones.PuntosXComas(txtCant2.EditValue, False) & ",numCant1=" & objFunciones.PuntosXComas(txtCant1.EditValue, False) & ",numCant050=" & objFunciones.PuntosXComas(txtCant050.EditValue, False) & ",numCant020=" & objFunciones.PuntosXComas(txtCant020.EditValue, False) & ",numCant010=" & objFunciones.PuntosXComas(txtCant010.EditValue, False) & ",numCant005=" & objFunciones.PuntosXComas(txtCant005.EditValue, False) & ",numCant002=" & objFunciones.PuntosXComas(txtCant002.EditValue, False) & ",numCant001=" & objFunciones.PuntosXComas(txtCant001.EditValue, False) & ",numTotalArqueo=" & objFunciones.PuntosXComas(txtTotalArqueo.EditValue, False)
        ' The box id is quoted as text, with apostrophes doubled so it cannot end the literal
        ' early.
        objFunciones.ExecuteSql("UPDATE CajaNEW SET " & sSQL & " WHERE numIdCaja='" & Replace(txtIdCaja.Text & "", "'", "''") & "'")
    End Sub

    Private Sub grdMovimientos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdMovimientos.KeyDown
        Dim sSql As String
        Dim oTabla As DataTable
        Dim oRow As DataRow
        Dim nId As Int32
        Dim sObser As String
        Dim sClaveN As String, sValorN As String


        ' Enter leaves at once and skips CalcularTotales. Every other key, Delete or not, reaches
        ' CalcularTotales at the end.
        If e.KeyCode = Keys.Enter Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            ' A row with no receipt number cannot be deleted.
            If grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") = "" Then Exit Sub
            If objMsgBoxVoz.Show("¿Desea Eliminar El Movimiento?", False, True, False, "", "") = MsgBoxResult.Yes Then

                If grdMovimientosView.RowCount = 0 Then
                    objMsgBoxVoz.Show("No hay Movimientos para Eliminar.", False, False, False, "", "")
                    Exit Sub
                End If

                ' Column 18 is tested by its first 13 characters; movements whose text starts with
                ' "Abono de Vale" are protected.
                If Microsoft.VisualBasic.Left(grdMovimientosView.GetFocusedRowCellValue(18), 13) = "Abono de Vale" Then
                    objMsgBoxVoz.Show("Imposible Eliminar un Movimiento que contenga Vales de Abono.", False, False, False, "", "")
                    Exit Sub
                End If

                'Contabilidad
                sSql = "Select * FROM XDiario WHERE ASIEN=" & grdMovimientosView.GetFocusedRowCellValue("numAsiento")
                ' Looks up the accounting entry with the movement's numAsiento. Only the first
                ' matching row's BOLTRAS decides; with no match the check passes.
                oTabla = objFunciones.LlenarDataTable(sSql)
                If oTabla.Rows.Count > 0 Then
                    oRow = oTabla.Rows(0)

                    If oRow("BOLTRAS") = True Then
                        objMsgBoxVoz.Show("Movimiento de Caja Contabilizado, Imposible eliminarlo", False, False, False, "", "")
                        Exit Sub
                    End If
                End If

                'Controlamos que no pertenezca a una caja cerrada
                If chkBloquear.EditValue = 1 Then
                    objMsgBoxVoz.Show("Este movimiento pertenece a una Caja cerrada, Imposible eliminarlo", False, False, False, "", "")
                    Exit Sub
                End If

                'Borramos el Documento.
                If grdMovimientosView.GetFocusedRowCellValue("strFormaPago") <> "Efectivo" Then
                    sSql = "DELETE FROM Caja_Docu WHERE numIdMovCaja=" & grdMovimientosView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(sSql)
                End If

                ' Accounting rows in XDiario and XSubCta are removed only when the movement
                ' carries a positive entry number.
                If grdMovimientosView.GetFocusedRowCellValue("numAsiento") > 0 Then
                    sSql = "DELETE FROM XDiario WHERE ASIEN=" & grdMovimientosView.GetFocusedRowCellValue("numAsiento")
                    objFunciones.ExecuteSql(sSql)


                    sSql = "DELETE FROM XSubCta WHERE ASIEN=" & grdMovimientosView.GetFocusedRowCellValue("numAsiento")
                    objFunciones.ExecuteSql(sSql)

                End If

                ' The movement is matched on both its own id and its box id.
                sSql = "DELETE FROM CajaMovi WHERE numId=" & grdMovimientosView.GetFocusedRowCellValue("numID") & " And  numIdCaja='" & Replace(grdMovimientosView.GetFocusedRowCellValue("numIdCaja") & "", "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

                ' Receipts were added to the box total and payments subtracted, so deletion
                ' reverses that; transfers never touch it. Example: a 50 receipt with a total of
                ' 300 leaves 250.
                If grdMovimientosView.GetFocusedRowCellValue("bolCobro") = True Then
                    If grdMovimientosView.GetFocusedRowCellValue("strFormaPago") <> "Transferencia" Then txtImporteTotalCaja.EditValue = txtImporteTotalCaja.EditValue - grdMovimientosView.GetFocusedRowCellValue("numImporte")
                Else
                    If grdMovimientosView.GetFocusedRowCellValue("strFormaPago") <> "Transferencia" Then txtImporteTotalCaja.EditValue = txtImporteTotalCaja.EditValue + grdMovimientosView.GetFocusedRowCellValue("numImporte")
                End If

                ' Only non-direct movements settled a due entry. That entry is set pending again
                ' and the amount is added back, so a pending 0 with an amount of 120 becomes 120.
                If grdMovimientosView.GetFocusedRowCellValue("bolDirecto") = False Then
                    If grdMovimientosView.GetFocusedRowCellValue("bolCobro") = True Then
                        sSql = "UPDATE VtosClientes SET bolCobrado=0, bolDevolucion=0, bolPendiente=1, numPendienteVto=numPendienteVto+(" & objFunciones.PuntosXComas(grdMovimientosView.GetFocusedRowCellValue("numImporte"), False) & ") WHERE strNumRecibo='" & Replace(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & "'"
                        objFunciones.ExecuteSql(sSql)

                        ' Passes the due-dates control the client table and field names, matching
                        ' the receipt just reopened.
                        CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "GestionCajas", "Clientes", False)
                    Else
                        sSql = "UPDATE VtosProveedores SET bolCobrado=0, bolDevolucion=0, bolPendiente=1, numPendienteVto=numPendienteVto+(" & objFunciones.PuntosXComas(grdMovimientosView.GetFocusedRowCellValue("numImporte"), False) & ") WHERE strNumRecibo='" & Replace(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & "'"
                        objFunciones.ExecuteSql(sSql)
                        ' Same step for suppliers, with the supplier table and field names.
                        CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "GestionCajas", "Proveedores", False)
                    End If

                    ' sClaveN and sValorN are built in parallel; each column added to one needs
                    ' its value added to the other at the same position.
                    nId = objFunciones.Contador("CalendarioGeneral", "A")
                    sClaveN = "numId"
                    sValorN = nId


                    'Operario
                    sClaveN &= ",numCdOperario"
                    sValorN &= ",0"

                    'Fechas Inicio y fin
                    sClaveN &= ",fFechaIni"
                    ' Start and end both take the movement's document date, giving a single-day
                    ' event.
                    sValorN &= ",'" & Replace(grdMovimientosView.GetFocusedRowCellValue("fecFechaDoc") & "", "'", "''") & "'"
                    sClaveN &= ",fFechaFin"
                    sValorN &= ",'" & Replace(grdMovimientosView.GetFocusedRowCellValue("fecFechaDoc") & "", "'", "''") & "'"


                    'Titulo
                    sClaveN &= ",strTitulo"
                    ' The title is the movement's name, passed through CaracterNoValido before it
                    ' is quoted.
                    sValorN &= ",'" & objFunciones.CaracterNoValido(grdMovimientosView.GetFocusedRowCellValue("strNombre")) & "'"

                    'Descripcion
                    sClaveN &= ",strDescripcion"
                    If grdMovimientosView.GetFocusedRowCellValue("bolCobro") = False Then
                        ' The notes come from the invoice whose number is the first 11 characters
                        ' of the receipt number.
                        sObser = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", Microsoft.VisualBasic.Left(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo"), 11), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    Else
                        sObser = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", Microsoft.VisualBasic.Left(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo"), 11), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    End If

                    ' Builds the description from the amount rounded to 2 decimals, the receipt
                    ' number and the invoice notes, on separate lines.
                    sValorN &= ",'IMPORTE: " & objFunciones.Redondear(grdMovimientosView.GetFocusedRowCellValue("numImporte"), 2) & "€ (Recibo Nº " & Replace(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & vbNewLine & "Evento:" & vbNewLine & Replace(sObser, "'", "''") & " '"

                    'Todo el día
                    sClaveN &= ",bTodoDiaCalendario"
                    sValorN &= ",1"
                    ' The column name is added here, and each branch below adds its matching value
                    ' and colours.
                    sClaveN &= ",sTipoCita"

                    If grdMovimientosView.GetFocusedRowCellValue("bolCobro") = False Then
                        sValorN &= ",'PAGO PENDIENTE'"

                        sClaveN &= ",nColor"
                        sValorN &= ",-2031617"
                        sClaveN &= ",nColorF"
                        sValorN &= ",-16777216"

                    Else
                        sValorN &= ",'COBRO PENDIENTE'"

                        sClaveN &= ",nColor"
                        sValorN &= ",-65536"
                        sClaveN &= ",nColorF"
                        sValorN &= ",-1"
                    End If

                    'Documento asociado
                    sClaveN &= ",nIdDocumento"
                    ' The receipt number links the calendar event back to its document.
                    sValorN &= ",'" & Replace(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & "'"

                    sSql = "INSERT INTO CalendarioGeneral (" & sClaveN & ") VALUES (" & sValorN & ")"
                    objFunciones.ExecuteSql(sSql)
                End If


                txtConcepto.Text = ""

                sSql = "SELECT  CajaMovi.*, Cajas.strNombre AS sNomCaja FROM CajaMovi INNER JOIN Cajas ON CajaMovi.strCdCaja = Cajas.numCodigo WHERE strCdCaja=" & nNumeroCaja & " AND numIdCaja=" & txtIdCaja.EditValue & " ORDER BY fecFechaDoc ASC"

                'Control de Cambios
                Dim sTitle As String = "Se Eliminó el Recibo/Documento Nº: " & grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & " por un Importe de: " & grdMovimientosView.GetFocusedRowCellValue("numImporte")
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CAJA" & txtIdCaja.Text, "", sTitle)

                ' Runs after every read of the focused row; moving it earlier would make later
                ' steps read another row.
                grdMovimientosView.DeleteSelectedRows()
                grdMovimientosView.UpdateCurrentRow()
            End If
        End If
        ' Totals are recomputed whether or not a movement was deleted.
        CalcularTotales()
    End Sub
    ''' <summary>
    ''' Deletes the box record only when the grid shows no movements and the user confirms with Yes.
    ''' </summary>
    Private Sub EliminarCaja()
        Dim Respuesta As MsgBoxResult
        Dim sSql As String
        Dim sTitle As String

        If grdMovimientosView.RowCount > 0 Then
            objMsgBoxVoz.Show("No se puede Eliminar una Caja con Movimientos", False, False, False, "", "")
            Exit Sub
        End If

        Respuesta = objMsgBoxVoz.Show("Esta Caja no Tiene ningún movimiento" & vbNewLine & "¿Desea Eliminarla?", False, True, False, "", "")
        If Respuesta <> MsgBoxResult.Yes Then Exit Sub
        'Eliminar la Caja.
        sSql = "DELETE FROM CajaNEW WHERE numIdCaja='" & nNumeroCaja & dtFecha.EditValue & " '"
        objFunciones.ExecuteSql(sSql)


        'Control de Cambios
        sTitle = "Caja Eliminada: " & nNumeroCaja & dtFecha.EditValue
        ' Logs the deletion with the same number and date text, then reloads the box with
        ' CargarCrearCaja.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "", "", sTitle)

        CargarCrearCaja()
    End Sub


End Class
