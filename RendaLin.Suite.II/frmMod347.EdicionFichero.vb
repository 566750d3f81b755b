' Edits and exports the rows of the BandedGridView347 grid for form 347. Edits to decimal cells
' are written straight to the Modelo347 table by numId, and edits to text cells can copy an e-mail
' into the customer or supplier record. The Delete key removes a row from both the table and the
' grid, and editing stays off until nbEditarRejilla turns it on through EditarColumnas. cmdFichero
' writes a header record and one detail record per selected grid row to a text file, while
' PrimeraLinea writes '#'-separated lines for one XDiario journal entry to a given StreamWriter.
' Whether customers or suppliers apply is read from nbVentas's back color.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data.Linq
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports System.Text
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraCharts.Design
Imports DevExpress.Utils

Partial Public Class frmMod347
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after each committed cell edit. The two Select blocks run in turn on the column's type,
    ''' so a decimal edit only touches Modelo347, a string edit only offers the e-mail update, and
    ''' any other type does nothing.
    ''' </summary>
    Private Sub BandedGridView347_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView347.CellValueChanged
        Dim sender1 As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String

        Select Case e.Column.ColumnType
            Case Type.GetType("System.Decimal")
                ' The new value goes through PuntosXComas before being placed in the SQL text, and
                ' the column name is the grid's FieldName, so grid field names must match
                ' Modelo347 columns.
                sSql = "UPDATE Modelo347 SET " + e.Column.FieldName _
                    + "=" + objFunciones.PuntosXComas(CDec(e.Value), False) _
                    + " WHERE numId =" & sender1.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(sSql)
        End Select

        Select Case e.Column.ColumnType
            ' Any string-typed column reaches this branch, and its value is stored as strEmail.
            Case Type.GetType("System.String")
                ' Answering No leaves the grid value changed but the customer or supplier record
                ' as it was; the Modelo347 row is not updated for a text column either way.
                Dim objmsgBoxResult As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualiza el E-mail en la Ficha?", False, True, False, "", "")
                If objmsgBoxResult = MsgBoxResult.No Then Exit Sub

                ' numCodigo of the focused row is the customer or supplier code. nbVentas shown in
                ' LimeGreen selects Clientes, and any other color selects Proveedores.
                Dim numCdDeudor As Long = CLng(sender1.GetFocusedRowCellValue("numCodigo"))
                If nbVentas.Appearance.BackColor = Color.LimeGreen Then
                    sSql = "UPDATE Clientes Set strEmail='" + Replace(objFunciones.QuitarNulo(e.Value), "'", "''") + "' WHERE numCdCliente =" + CStr(numCdDeudor)
                    objFunciones.ExecuteSql(sSql)
                Else
                    sSql = "UPDATE Proveedores Set strEmail='" + Replace(objFunciones.QuitarNulo(e.Value), "'", "''") + "' WHERE numCdProveedor =" + CStr(numCdDeudor)
                    objFunciones.ExecuteSql(sSql)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Sets the view's Editable flag and AllowEdit on the e-mail column, the four quarter columns
    ''' and numTotal together, so both levels agree. Columns not listed keep whatever AllowEdit they
    ''' already have.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bEditar As Boolean)
        BandedGridView347.OptionsBehavior.Editable = bEditar

        BandedGridView347.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("num1Tr").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("num2Tr").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("num3Tr").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("num4Tr").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("numTotal").OptionsColumn.AllowEdit = bEditar
    End Sub

    Private Sub nbEditarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditarRejilla.ElementClick
        ' Toggles edit mode. The caption names the action the next click will perform.
        If BandedGridView347.OptionsBehavior.Editable = False Then
            BandedGridView347.OptionsBehavior.Editable = True
            EditarColumnas(True)
            nbEditarRejilla.Caption = "Cancelar Edición"
        Else
            BandedGridView347.OptionsBehavior.Editable = False
            EditarColumnas(False)
            nbEditarRejilla.Caption = "Editar Rejilla"
        End If
    End Sub

    ''' <summary>
    ''' The Delete key asks for confirmation, then removes the focused row from Modelo347 and then
    ''' from the view.
    ''' </summary>
    Private Sub BandedGridView347_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView347.KeyDown
        Dim sender1 As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String

        If e.KeyCode = Keys.Delete Then
            ' With no rows there is no focused numId to read.
            If sender1.RowCount = 0 Then Exit Sub
            Dim objmsgBoxResult As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Registro Seleccionado?", False, True, False, "", "")
            If objmsgBoxResult = MsgBoxResult.No Then Exit Sub

            ' numId is read before DeleteSelectedRows. Once the grid row is gone, focus moves to
            ' another row, so reading the id afterwards would aim the DELETE at a different
            ' record.
            sSql = "DELETE FROM Modelo347 WHERE numID=" & sender1.GetFocusedRowCellValue("numId")
            objFunciones.ExecuteSql(sSql)
            sender1.DeleteSelectedRows()
            sender1.UpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' Writes one line per movement of journal entry sAsiento that is marked bolSeleccionTMP=1 and
    ''' BOLTRAS=0, in subaccount order. sTabla decides which amount column and which D/H mark go
    ''' with each subaccount prefix.
    ''' </summary>
    Private Sub PrimeraLinea(ByVal sAsiento As Long, ByVal sw As StreamWriter, ByVal sTabla As String)
        Dim sSql As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" + CStr(sAsiento) + " ORDER BY SUBCTA ASC"
        Dim sLinea As String
        Dim DaDatos As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim DrMovimiento As DataRow
        ' Counts the rows read, so only the first row of the entry gets '1#' in the fourth field
        ' and every later row gets '0#'.
        Dim intDebeHaber As Integer
        Dim sDebeHaber As String
        ' Declared outside the loop, so a subaccount that starts with neither 43 nor 40/41 keeps
        ' the value set by an earlier row. With SUBCTA sorted, an entry holding 4300001 and
        ' 5700001 gives the 57 row 'C#' as well.
        Dim sCliProv As String

        For Each DrMovimiento In DaDatos.Rows
            If Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "43" Then sCliProv = "C#"
            If Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "40" Or Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "41" Then sCliProv = "P#"

            sLinea = "CAPTE#"
            sLinea = sLinea + Format(DrMovimiento("FECHA"), "ddMMyy") + "#"
            sLinea = sLinea & DrMovimiento("SUBCTA") & "#"
            If intDebeHaber = 0 Then sLinea = sLinea + "1#" Else sLinea = sLinea + "0#"
            If sTabla = "FacClientes" Then sLinea = sLinea + "C#"
            If sTabla = "FacProveedores" Then sLinea = sLinea + "P#"
            If sTabla = "CajaMovi" Then sLinea = sLinea + sCliProv
            ' sCLAVE is written three times with no separator between the copies and one closing
            ' '#', followed by two empty fields.
            sLinea = sLinea & DrMovimiento("sCLAVE") & DrMovimiento("sCLAVE") & DrMovimiento("sCLAVE") & "#"
            sLinea = sLinea + "#"
            sLinea = sLinea + "#"
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(DrMovimiento("CONCEPTO"), 30, False, False) & "#"

            ' Customer invoices: subaccounts starting with 43 carry EURODEBE as D, and those
            ' starting with 477 or 70 carry EUROHABER as H. Any other prefix adds no amount field
            ' to the line.
            If sTabla = "FacClientes" Then
                If Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "43" Then
                    sLinea = sLinea & DrMovimiento("EURODEBE") & "#"
                    sDebeHaber = "D"
                End If

                If Strings.Left(CStr(DrMovimiento("SUBCTA")), 3) = "477" Then
                    sLinea = sLinea & DrMovimiento("EUROHABER") & "#"
                    sDebeHaber = "H"
                End If

                If Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "70" Then
                    sLinea = sLinea & DrMovimiento("EUROHABER") & "#"
                    sDebeHaber = "H"
                End If
            End If

            ' Supplier invoices: subaccounts starting with 40/41 or 475 take EUROHABER as H, and
            ' those starting with 472 or 6 take EURODEBE as D.
            If sTabla = "FacProveedores" Then
                If Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "40" Or Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "41" Then
                    sLinea = sLinea & DrMovimiento("EUROHABER") & "#"
                    sDebeHaber = "H"
                End If

                If Strings.Left(CStr(DrMovimiento("SUBCTA")), 3) = "472" Then
                    sLinea = sLinea & DrMovimiento("EURODEBE") & "#"
                    sDebeHaber = "D"
                End If

                If Strings.Left(CStr(DrMovimiento("SUBCTA")), 1) = "6" Then
                    sLinea = sLinea & DrMovimiento("EURODEBE") & "#"
                    sDebeHaber = "D"
                End If

                If Strings.Left(CStr(DrMovimiento("SUBCTA")), 3) = "475" Then
                    sLinea = sLinea & DrMovimiento("EUROHABER") & "#"
                    sDebeHaber = "H"
                End If
            End If

            ' Cash movements: for a customer entry the 43 line takes EUROHABER and every other
            ' line takes EURODEBE. For a supplier entry, or while sCliProv is still empty, 40/41
            ' take EURODEBE and the rest take EUROHABER.
            If sTabla = "CajaMovi" Then
                If sCliProv = "C#" Then
                    If Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "43" Then
                        sLinea = sLinea & DrMovimiento("EUROHABER") & "#"
                        sDebeHaber = "H"
                    Else
                        sLinea = sLinea & DrMovimiento("EURODEBE") & "#"
                        sDebeHaber = "D"
                    End If
                Else
                    If Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "40" Or Strings.Left(CStr(DrMovimiento("SUBCTA")), 2) = "41" Then
                        sLinea = sLinea & DrMovimiento("EURODEBE") & "#"
                        sDebeHaber = "D"
                    Else
                        sLinea = sLinea & DrMovimiento("EUROHABER") & "#"
                        sDebeHaber = "H"
                    End If
                End If
            End If
            sLinea = sLinea + sDebeHaber + "#"
            sLinea = sLinea + "0#"
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(DrMovimiento("sDOCUMENTO"), 11, False, False) & "#"
            sLinea = sLinea + "#"
            sLinea = sLinea + "#"
            sLinea = sLinea + "978#"
            sLinea = sLinea + "#"
            sLinea = sLinea + "#"
            sLinea = sLinea + "#"
            sLinea = sLinea + "#"

            ' A movement with both amounts zero is not written but still counts in intDebeHaber.
            ' If it is the first row, no written line gets '1#'.
            If DrMovimiento("EURODEBE") = 0 And DrMovimiento("EUROHABER") = 0 Then
            Else
                sw.WriteLine(sLinea)
            End If

            intDebeHaber = intDebeHaber + 1
        Next
    End Sub

    ''' <summary>
    ''' Builds C:\Temp\&lt;name&gt;.txt, and File.Create overwrites any earlier file with that name.
    ''' The Finally closes the stream even if building a record throws, and the success message only
    ''' appears when no exception left the Try.
    ''' </summary>
    Private Sub cmdFichero_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFichero.ElementClick
        Dim sFichero As String
        If nbVentas.Appearance.BackColor = Color.LimeGreen Then sFichero = "Hacienda 347 Ventas" Else sFichero = "Hacienda 347 Compras"

        Dim sFicheroTotal As String = "C:\Temp\" + sFichero + ".txt"
        Dim fs As FileStream
        fs = File.Create(sFicheroTotal)
        Try

        Dim sLinea As String

        Dim sCifEmp As String
        ' The CIF loses its dots and dashes, so B-12.345.678 becomes B12345678.
        sCifEmp = Replace(objConfiguracion.struConfiGeneral.CifEmp, ".", "")
        sCifEmp = Replace(sCifEmp, "-", "")

        Dim sTelEmp As String
        ' Spaces and dots are removed from the phone, so 91 234.56.78 becomes 912345678.
        sTelEmp = Replace(objConfiguracion.struConfiGeneral.Tel1Emp, " ", "")
        sTelEmp = Replace(sTelEmp, ".", "")

        ' Header record type 1 holds model 347, the year from txtAño, the company CIF, the name
        ' through AsignarLongitudCadena with 40, 'T', the phone with 9 and the current user with
        ' 40, followed by a fixed block of zeros and spaces.
        sLinea = "1"
        sLinea = sLinea + "347"
        sLinea = sLinea & txtAño.EditValue
        sLinea = sLinea + sCifEmp
        sLinea = sLinea & objFunciones.AsignarLongitudCadena(objConfiguracion.struConfiGeneral.NombreEmpresa, 40, False, False)
        sLinea = sLinea + "T"
        sLinea = sLinea & objFunciones.AsignarLongitudCadena(sTelEmp, 9, False, False)
        sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.Usuario, 40, False, False)
        sLinea = sLinea + "0000000000000  0000000000000000000000 000000000000000000000000 000000000000000"
        ' GetBytes never emits the byte-order mark that the True argument enables, because only
        ' GetPreamble returns it, so the file starts directly with the record. Characters outside
        ' ASCII take two or more bytes each.
        Dim data As Byte() = New UTF8Encoding(True).GetBytes(sLinea + vbNewLine)
        fs.Write(data, 0, data.Length)

        Dim i As Integer
        ' Row handles 0 to RowCount-1 cover only the rows the view currently shows, so a row
        ' hidden by a filter is not exported even if bolSelected is set.
        For i = 0 To Me.BandedGridView347.RowCount - 1
            If Me.BandedGridView347.GetRowCellValue(i, "bolSelected") = True Then
                ' Detail record type 2 holds the declarant CIF, the row's NIF through
                ' AsignarLongitudCadena with 9, nine blanks, the name with 40, and 'D' plus the
                ' first two characters of the postal code, followed by the A/B key.
                sLinea = "2"
                sLinea = sLinea + "347"
                sLinea = sLinea & txtAño.EditValue
                sLinea = sLinea + sCifEmp
                sLinea = sLinea & objFunciones.AsignarLongitudCadena(CStr(Me.BandedGridView347.GetRowCellValue(i, "strNif")), 9, False, False)
                sLinea = sLinea + "         "
                sLinea = sLinea & objFunciones.AsignarLongitudCadena(CStr(Me.BandedGridView347.GetRowCellValue(i, "strNombre")), 40, False, False)
                sLinea = sLinea + "D" + Strings.Left(CStr(Me.BandedGridView347.GetRowCellValue(i, "strCodPos")), 2)
                sLinea = sLinea + "   "
                ' A strTipo of "Compras" gives "A". Any other value, including empty, gives "B".
                If Me.BandedGridView347.GetRowCellValue(i, "strTipo") = "Compras" Then sLinea = sLinea + "A" Else sLinea = sLinea + "B"
                sLinea = sLinea + " "
                ' Each amount is rounded to two decimals by Redondear and passed as text to
                ' FormatearEntSinDecConCeros with width 15. numTotal comes first, then num1Tr to
                ' num4Tr, each followed by a fixed zero block.
                sLinea = sLinea & objFunciones.FormatearEntSinDecConCeros(CStr(objFunciones.Redondear(CDbl(Me.BandedGridView347.GetRowCellValue(i, "numTotal")), 2)), 15)
                sLinea = sLinea + "  "
                sLinea = sLinea + "000000000000000"
                sLinea = sLinea + " "
                sLinea = sLinea + "0000000000000000000"
                sLinea = sLinea + " "
                sLinea = sLinea & objFunciones.FormatearEntSinDecConCeros(CStr(objFunciones.Redondear(CDbl(Me.BandedGridView347.GetRowCellValue(i, "num1Tr")), 2)), 15)
                sLinea = sLinea + " "
                sLinea = sLinea + "000000000000000"
                sLinea = sLinea + " "
                sLinea = sLinea & objFunciones.FormatearEntSinDecConCeros(CStr(objFunciones.Redondear(CDbl(Me.BandedGridView347.GetRowCellValue(i, "num2Tr")), 2)), 15)
                sLinea = sLinea + " "
                sLinea = sLinea + "000000000000000"
                sLinea = sLinea + " "
                sLinea = sLinea & objFunciones.FormatearEntSinDecConCeros(CStr(objFunciones.Redondear(CDbl(Me.BandedGridView347.GetRowCellValue(i, "num3Tr")), 2)), 15)
                sLinea = sLinea + " "
                sLinea = sLinea + "000000000000000"
                sLinea = sLinea + " "
                sLinea = sLinea & objFunciones.FormatearEntSinDecConCeros(CStr(objFunciones.Redondear(CDbl(Me.BandedGridView347.GetRowCellValue(i, "num4Tr")), 2)), 15)
                sLinea = sLinea + " "
                sLinea = sLinea + "000000000000000"
                sLinea = sLinea + " "
                sLinea = sLinea + "                     "
                sLinea = sLinea + "000000000000000"

                Dim data1 As Byte() = New UTF8Encoding(True).GetBytes(sLinea + vbNewLine)
                fs.Write(data1, 0, data1.Length)
            End If
        Next
        Finally
            ' Closing the stream here flushes the records written so far, even when a later row
            ' throws.
            fs.Close()
        End Try

        objMsgBoxVoz.Show("Fichero Crreado con Éxito en el Directorio C:\Temp\" + sFichero, False, False, False, "", "")
    End Sub
End Class
