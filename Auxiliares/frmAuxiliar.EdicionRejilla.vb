' Writes grid edits and deletions for the table named in sTabla straight to the database, one
' statement per change, with the key column taken from objFunciones.ColClavePrincipal.
' CellValueChanging runs first and keeps the cell's old display text in sAntiguoValor.
' CellValueChanged then builds an UPDATE for the new value, writes an audit entry that quotes that
' old text, and records the cell in modifiedCells. Colour columns of Asistencias, CRM and Eventos,
' and byte-array columns, take their own paths and return before the generic UPDATE and audit.
' EliminarRegistro removes the first selected row after confirmation, and also dependent rows for
' two tables.
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The key of the edited row is read from the grid with e.RowHandle, so every WHERE clause
    ''' targets the row whose cell changed. Whether that key is quoted depends on the DataType of
    ''' the key column.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim sSql As String, img As Image
        Dim sTexto As String = ""
        Dim oValor As Object, dtData As DataTable, drData As DataRow
        Dim sSqlC As String

        '*** Buscamos el nombre de la columna clave primaria de la tabla
        Dim objDataColumCP As DataColumn = objFunciones.ColClavePrincipal(sTabla)
        Dim sColumCP = objDataColumCP.ColumnName 'Aqui tenemos el nombre de la columna con la clave primaria


        ' Colour columns store e.Value.ToArgb, the signed 32-bit ARGB of the chosen colour, so
        ' opaque white 0xFFFFFFFF is stored as -1. Only the column names tested here are caught;
        ' other edits on these tables fall through to the generic path below.
        Select Case sTabla
            Case "Asistencias"
                If e.Column.Name = "colColorFondo" Then
                    sSql = "UPDATE " + sTabla & " SET nColor='" & e.Value.ToArgb & "' WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    objFunciones.ExecuteSql(sSql)
                    ' An attendance colour is also copied to every CalenVacaciones row whose
                    ' sAsistencia equals this row's sNombre, so calendar entries keep the colour
                    ' of their attendance type.
                    sSql = "UPDATE CalenVacaciones" & " SET nColor='" & e.Value.ToArgb & "' WHERE sAsistencia='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "sNombre")) & "' "
                    objFunciones.ExecuteSql(sSql)

                    ' Returning here skips the generic UPDATE, the audit entry and the
                    ' modifiedCells record for colour edits.
                    Exit Sub
                ElseIf e.Column.Name = "colColorTexto" Then
                    sSql = "UPDATE " + sTabla & " SET nColorF='" & e.Value.ToArgb & "' WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    objFunciones.ExecuteSql(sSql)
                    sSql = "UPDATE CalenVacaciones" & " SET nColorF='" & e.Value.ToArgb & "' WHERE sAsistencia='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "sNombre")) & "' "
                    objFunciones.ExecuteSql(sSql)

                    Exit Sub
                End If
            Case "CRM"
                If e.Column.Name = "colColor1" Then
                    ' Unlike the Asistencias branch, the CRM and Eventos colour values are written
                    ' without quotes.
                    sSql = "UPDATE " + sTabla & " SET nColor1=" & e.Value.ToArgb & " WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    objFunciones.ExecuteSql(sSql)

                    Exit Sub
                ElseIf e.Column.Name = "colColorFuente" Then
                    sSql = "UPDATE " + sTabla & " SET nColorTexto=" & e.Value.ToArgb & " WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    objFunciones.ExecuteSql(sSql)

                    Exit Sub
                End If
            Case "Eventos"
                If e.Column.Name = "colColorEvento" Then
                    sSql = "UPDATE " + sTabla & " SET nColorEvento=" & e.Value.ToArgb & " WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    objFunciones.ExecuteSql(sSql)

                    Exit Sub
                ElseIf e.Column.Name = "colColorTextoEvento" Then
                    sSql = "UPDATE " + sTabla & " SET nColorTextoEvento=" & e.Value.ToArgb & " WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    objFunciones.ExecuteSql(sSql)

                    Exit Sub
                End If
            Case Else

        End Select

        '*** AQUI TENEMOS TODOS LOS DATOS DEL CAMPO
        '*** El nombre del campo e.Column.FieldName
        '*** El nuevo valor e.Value
        '*** El tipo de datos e.Column.ColumnType

        '*** Datos Columna 1
        Select Case objDataColumCP.DataType
            ' Both inner branches build the same SELECT. The only split that changes the statement
            ' is the key type: String keys are quoted, other keys are written bare. The read runs
            ' before the UPDATE, so it returns the value still stored.
            Case Type.GetType("System.String")
                Select Case e.Column.UnboundType
                    Case DevExpress.Data.UnboundColumnType.String, DevExpress.Data.UnboundColumnType.DateTime
                        sSqlC = "SELECT " & e.Column.FieldName & " FROM " + sTabla & " WHERE " + sColumCP & "='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    Case Else
                        sSqlC = "SELECT " & e.Column.FieldName & " FROM " + sTabla & " WHERE " + sColumCP & "='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                End Select
            Case Else
                Select Case e.Column.UnboundType
                    Case DevExpress.Data.UnboundColumnType.String, DevExpress.Data.UnboundColumnType.DateTime
                        sSqlC = "SELECT " & e.Column.FieldName & " FROM " + sTabla & " WHERE " + sColumCP & "=" & BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)
                    Case Else
                        sSqlC = "SELECT " & e.Column.FieldName & " FROM " + sTabla & " WHERE " + sColumCP & "=" & BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)
                End Select

        End Select
        Dim dtDataC As DataTable = objFunciones.LlenarDataTable(sSqlC)
        Dim drDataC As DataRow
        ' oValor is set only when the key matches exactly one row. With zero or several rows it
        ' stays Nothing.
        If dtDataC.Rows.Count = 1 Then
            drDataC = dtDataC.Rows(0) 'SOLO HAY UNA FILA
            oValor = drDataC(e.Column.FieldName)
        End If

        '*** Actualizamos el registro modificado
        Select Case objDataColumCP.DataType
            ' The SET value is formatted by the column's ColumnType. Text and dates go between
            ' quotes after CaracterNoValido. Booleans go through CLng, so True is stored as -1 and
            ' False as 0. Any other type is written as a Single formatted by PuntosXComas.
            Case Type.GetType("System.String")
                Select Case e.Column.ColumnType
                    Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                        sSql = "UPDATE " + sTabla & " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    Case Type.GetType("System.Boolean")
                        sSql = "UPDATE " + sTabla & " SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                    Case Else
                        ' CSng keeps about seven significant digits, so an entry of 12345.678
                        ' reaches PuntosXComas as 12345.68. A value that cannot be converted makes
                        ' CSng throw inside this handler.
                        sSql = "UPDATE " + sTabla & " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(e.Value), False) & " WHERE " + sColumCP & " ='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)) & "' "
                End Select
            Case Else
                Select Case e.Column.ColumnType
                    Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                        sSql = "UPDATE " + sTabla & " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE " + sColumCP & " =" & BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)
                    Case Type.GetType("System.Boolean")
                        sSql = "UPDATE " + sTabla & " SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE " + sColumCP & " =" & BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)
                    ' Byte-array columns are handled only when the field is imgFoto. The bytes now
                    ' in the cell are decoded into an Image and passed to GuardarImagen for the
                    ' CRM table, keyed by the row's ID column. If decoding throws, the error is
                    ' swallowed and img is left unset.
                    Case Type.GetType("System.Byte[]")
                        If e.Column.FieldName = "imgFoto" Then
                            Try
                                Dim imgData As Byte() = DirectCast(BandedGridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName), Byte())
                                Dim ms As New System.IO.MemoryStream(imgData)
                                img = Image.FromStream(ms)
                            Catch ex As Exception

                            End Try
                            objFunciones.GuardarImagen("CRM", "ID", e.Column.FieldName, 1, img, CStr(BandedGridView1.GetRowCellValue(e.RowHandle, "ID")), "")
                        End If
                        ' Every byte-array column returns here, so none of them gets an UPDATE, an
                        ' audit entry or a modifiedCells record.
                        Exit Sub
                    Case Else
                        sSql = "UPDATE " + sTabla & " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(e.Value), False) & " WHERE " + sColumCP & " =" & BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP)
                End Select

        End Select

        objFunciones.ExecuteSql(sSql)

        '*** Auditamos el control de cambios
        sTexto = "Registro Modificado: " & vbNewLine & BandedGridView1.GetRowCellValue(e.RowHandle, sColumCP) & " " & BandedGridView1.GetRowCellValue(e.RowHandle, sValorColumnaDos) & vbNewLine & " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & BandedGridView1.GetFocusedDisplayText
        objControlCambios.IncidenciaDirecta(objFunciones.Usuario, lblNombreVentana.Text, sColumCP, sTexto)

        '*** Funcionalidad en caso de que tengamos una tabla auxiliar para campos especiales
        If Not CellExists(BandedGridView1.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            modifiedCells.Add(New GridCell(BandedGridView1.GetDataSourceRowIndex(e.RowHandle), e.Column))
        End If
    End Sub
    ''' <summary>
    ''' This runs before CellValueChanged for the same edit, so sAntiguoValor still holds the text
    ''' shown before the change. For lookup, combo, colour and picture editors, and for DateTime or
    ''' Boolean columns, sending ENTER closes the editor at once, which commits the value and raises
    ''' CellValueChanged. When ColumnEdit is Nothing the first check throws, the empty Catch absorbs
    ''' it, and the type check below still runs.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging

        '*** Vemos cual es el valor actual
        sAntiguoValor = BandedGridView1.GetFocusedDisplayText

        '*** Validamos que el campo se introduzca bien 13.03.2017
        Try
            '*** Vemos que tipo de campo es
            If BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = ("LookUpEdit") Or BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = ("ComboBoxEdit") Or BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = ("ColorEdit") Or BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = ("PictureEdit") Then
                '*** Lo sacamos de la tabla y le decimos que pase directamente al registro aconsejable a partir de las letras tecleadas
                SendKeys.Send("{ENTER}")
            End If

        Catch ex As Exception

        End Try

        '*** Vemos que tipo de datos es
        Select Case e.Column.ColumnType

            Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")

                '*** Si es una fecha o un boolean me sale del grid y resuelve el problema 17.02.2017
                SendKeys.Send("{ENTER}")

            Case Else
        End Select

    End Sub
    Private Sub EliminarRegistro()
        Dim igrd As Integer
        Dim sSql As String
        Dim sColumnText As String
        Try

            '*** Vemos que estemos en el grid de la cabecera
            igrd = BandedGridView1.GetSelectedRows()(0)
            ' The row index is read before this test. With no selected row, the indexing above
            ' throws and the empty Catch ends the method, so nothing is deleted.
            If BandedGridView1.RowCount = 0 Then Exit Sub


            If objMsgBoxVoz.Show("Desea eliminar el registro seleccionado?", False, True, False, "", "") = vbYes Then
                Dim objDataColumCP As DataColumn = objFunciones.ColClavePrincipal(sTabla)
                Dim sColumCP = objDataColumCP.ColumnName

                ' bCampoCodigoTexto, not the key column's DataType, decides whether the key is
                ' quoted, so it must match the table's key type for the DELETE to hit the row.
                If Not bCampoCodigoTexto Then
                    sSql = "DELETE FROM " + sTabla & " WHERE " + sColumCP & "=" & BandedGridView1.GetRowCellValue(igrd, sColumCP)
                Else
                    sSql = "DELETE FROM " + sTabla & " WHERE " + sColumCP & "='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(igrd, sColumCP)) & "'"
                End If

                objFunciones.ExecuteSql(sSql)

                ' The dependent deletes read the key from the grid row. That row is still present
                ' because it is removed from the grid only after the audit entry is written.
                Select Case sTabla
                    Case "Almacenes"
                        ' CInt needs the warehouse key to be numeric.
                        EliminaTablaAlmacen(CInt(BandedGridView1.GetRowCellValue(igrd, sColumCP)))
                    Case "ArticulosAgrupacionEan"
                        objFunciones.ExecuteSql("DELETE FROM ArticulosAgrupacionEanDetail WHERE strCodBarrasAgrupacion = '" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(igrd, sColumCP)) & "'")
                End Select

                '*** Auditamos que se ha eliminado un registro 24.10.2013
                sColumnText = "Registro Eliminado: " & vbNewLine & BandedGridView1.GetRowCellValue(igrd, sColumCP) & " " & BandedGridView1.GetRowCellValue(igrd, sValorColumnaDos)
                objControlCambios.IncidenciaDirecta(objFunciones.Usuario, lblNombreVentana.Text, sColumCP, sColumnText)

                '*** Eliminamos en el Grid el registro igual que en la tabla
                BandedGridView1.DeleteSelectedRows()
                ' An exception raised at any step from the confirmation onward lands in the empty
                ' Catch, and the steps after it do not run.
                BandedGridView1.UpdateCurrentRow()
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
