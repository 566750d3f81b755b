' Saves edits from the invoice-lines grid as they happen. Each committed cell change is written to
' ConFacClientes by an UPDATE keyed on reference, line id and invoice number, and is logged
' through objControlcambios. Changes to columns that affect amounts then trigger a recalculation
' of the whole invoice and a refresh of the totals. CellValueChanging first stores the old display
' text in sAntiguoValor, and CellValueChanged later uses it to restore a blocked quantity and to
' write the log. The flags bNoPasar and SeleccionMultiple.NoPasarMas let the handler skip the next
' change event that its own SetRowCellValue calls raise. The other handlers copy a customer's name
' into every document table, import lines through a dialog, and fill text fields from lookup
' popups.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Printing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports Informes
Imports Funciones

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The work runs in a fixed order: check the guard flags, skip excluded columns, read the row,
    ''' check the dates, apply the coefficient, discount and quantity rules, write the UPDATE, log
    ''' the change, then recalculate.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
        Dim sCon, sStringConsultaCoef As String
        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        ' The multiple-selection helper can raise this flag. It is consumed once: the lines are
        ' reloaded, focus goes back to nRowMultiple, and nothing is written.
        If SeleccionMultiple.NoPasarMas Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' bNoPasar is set just before this handler's own SetRowCellValue calls. The nested change
        ' event those calls raise is therefore consumed here, without a second UPDATE or log
        ' entry.
        If bNoPasar Then
            bNoPasar = False
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' These columns are never written back from here; numImporte is read back after
        ' recalculation instead.
        If e.Column.FieldName = "sDispo" Then Exit Sub
        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "imgGrupoRef" Then Exit Sub
        If e.Column.FieldName = "numImporte" Then Exit Sub

        Dim strNumero As String
        ' A document with no number yet uses objFunciones.UsuarioNum as the strNumFactura value in
        ' every WHERE clause.
        If txtNumeroDoc.Text <> "" Then
            strNumero = txtNumeroDoc.Text
        Else
            strNumero = objFunciones.UsuarioNum
        End If

        Dim numId As Long, strRef, strDesc, strContrato As String
        Dim numPC As Single
        Dim fecha, fecha2 As DateTime
        Dim numDia As Single, numAlmacen As Integer, numCantidad, numServidas, numLeidas As Single
        Dim numPrecio As Double
        Dim numAlbaran, numLote As String
        Dim nIdConAlbCliente As Long
        Dim nCantidadAFacturar, numCoef, numPorBene As Single
        Dim bolNoAplicarCoef, bolCoefPorUno As Boolean

        Select Case e.Column.FieldName
            ' Group lookups only copy the shown text into the matching string column, then leave
            ' without a database write or a log entry.
            Case "GrupoRef"
                If view.GetFocusedDisplayText <> "" Then view.SetRowCellValue(e.RowHandle, "strGrupoRef", view.GetFocusedDisplayText)
                Exit Sub
            Case "SubGrupoRef"
                If view.GetFocusedDisplayText <> "" Then view.SetRowCellValue(e.RowHandle, "strSubGrupoRef", view.GetFocusedDisplayText)
                Exit Sub
            Case Else
        End Select

        numId = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConFacCliente"))
        numCoef = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCoeficiente"))

        strRef = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia"))
        strDesc = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strDescripcion"))


        ' A date is assigned only when the cell holds one. Otherwise it keeps DateTime.MinValue,
        ' which the check below treats as an empty end date.
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then fecha = view.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then fecha2 = view.GetRowCellValue(e.RowHandle, "fecFechaFin")

        numAlmacen = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        numCantidad = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCantidad"))
        numServidas = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numServidas"))
        numLeidas = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numLeidas"))
        numPrecio = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numPrecio"))
        numAlbaran = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "sNumAlbaran"))
        nIdConAlbCliente = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConAlbCliente"))
        numLote = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strLote"))
        nCantidadAFacturar = objFunciones.Vinculo("ConFacClientes", "numCantidad", "nIdConFacCliente", numId, 0, 0, "")

        ' The start-after-end check runs only when an end date is set. On failure, no UPDATE is
        ' issued; the lines are reloaded and focus returns to nRowMultiple.
        If fecha2 <> DateTime.MinValue AndAlso fecha > fecha2 Then
            objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' Setting the coefficient to 0 for zero days raises a nested change event for
        ' numCoeficiente. bNoPasar is not set there, so that event stores the 0 through the
        ' generic update.
        If e.Column.FieldName = "numDiasAlq" Then
            numDia = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numDiasAlq"))
            If numDia = 0 Then
                view.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else
                ' With bNoUsarCoef on, the coefficient is 1 whatever the day count. It is written
                ' directly and also placed in the grid.
                If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                    numCoef = 1
                    sCon = "UPDATE ConFacClientes SET numCoeficiente=" + objFunciones.PuntosXComas(numCoef, False) + " WHERE strReferencia ='" + Replace(strRef, "'", "''") + "' AND nIdConFacCliente=" & numId & " AND strNumFactura='" + Replace(strNumero, "'", "''") + "'"
                    objFunciones.ExecuteSql(sCon)
                    view.SetRowCellValue(e.RowHandle, "numCoeficiente", numCoef)
                Else
                    numCoef = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(numDia, False), 0, 0, "")
                    ' Articles flagged bolCoefPorUno force a factor of 1 in both branches below.
                    bolCoefPorUno = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", strRef, 1, 3, "")
                    If numCoef = 0 Then
                        'Si el coeficiente está en cero es que no está definido , así que le ponenos el máximo
                        sCon = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        Dim dt As DataTable = objFunciones.LlenarDataTable(sCon)
                        If dt.Rows.Count > 0 Then
                            Dim dr As DataRow = dt.Rows(0)
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", dr("maxCoef"))
                        End If
                    Else
                        bolNoAplicarCoef = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", strRef, 1, 3, "")
                        ' Set before the branches below so that their grid update is not processed
                        ' again as a coefficient edit.
                        bNoPasar = True
                        ' Articles with bolNoAplicarCoef use the day count itself: 10 days with a
                        ' table coefficient of 7.5 gives 10, or 1 with bolCoefPorUno.
                        If bolNoAplicarCoef Then
                            If bolCoefPorUno Then numDia = 1
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", numDia)
                            sCon = "UPDATE ConFacClientes SET numCoeficiente=" + objFunciones.PuntosXComas(numDia, False) + " WHERE strReferencia ='" + Replace(strRef, "'", "''") + "' AND nIdConFacCliente=" & numId & " AND strNumFactura='" + Replace(strNumero, "'", "''") + "'"
                            objFunciones.ExecuteSql(sCon)
                        Else
                            ' Other articles use the table value: 10 days with a table coefficient
                            ' of 7.5 gives 7.5, or 1 with bolCoefPorUno.
                            If bolCoefPorUno Then numCoef = 1
                            sCon = "UPDATE ConFacClientes SET numCoeficiente=" + objFunciones.PuntosXComas(numCoef, False) + " WHERE strReferencia ='" + Replace(strRef, "'", "''") + "' AND nIdConFacCliente=" & numId & " AND strNumFactura='" + Replace(strNumero, "'", "''") + "'"
                            objFunciones.ExecuteSql(sCon)
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", numCoef)
                        End If
                    End If
                End If
            End If
        End If

        ' A positive discount on an article flagged bolSinDto is reset to 0 and the handler exits.
        ' The reset raises a new event with 0, which is not above zero, so it is stored normally.
        If e.Column.FieldName = "numDto" Then
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim bolSinDto As Boolean
                bolSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", strRef, 1, 3, "")
                If bolSinDto Then
                    view.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        End If

        ' When ControlModificarLineas refuses the change, the old display text is put back.
        ' bNoPasar stops that restore from being saved as a new edit.
        If e.Column.FieldName = "numCantidad" Then
            If ControlModificarLineas(e.RowHandle) = False Then
                bNoPasar = True
                view.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                Exit Sub
            End If
        End If

        ' The SQL depends on the column type. Strings and dates are quoted after CaracterNoValido,
        ' numbers go through PuntosXComas, and booleans use CLng, so True is stored as -1. The
        ' column name comes from FieldName, so grid field names must match ConFacClientes columns.
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                sCon = "UPDATE ConFacClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) + "' WHERE strReferencia ='" + Replace(strRef, "'", "''") + "' AND nIdConFacCliente=" & numId & " AND strNumFactura='" + Replace(strNumero, "'", "''") + "'"
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Double")
                sCon = "UPDATE ConFacClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) + " WHERE strReferencia ='" + Replace(strRef, "'", "''") + "' AND nIdConFacCliente=" & numId & " AND strNumFactura='" + Replace(strNumero, "'", "''") + "'"
            Case System.Type.GetType("System.Boolean")
                sCon = "UPDATE ConFacClientes SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" + Replace(strRef, "'", "''") + "' AND nIdConFacCliente=" & numId & " AND strNumFactura='" + Replace(strNumero, "'", "''") + "'"
        End Select
        objFunciones.ExecuteSql(sCon)

        ' Each edited cell is recorded once, by data-source row index, which stays the same when
        ' the grid is sorted. Nothing is recorded in CONSULTAS mode.
        If CellExists(view.GetDataSourceRowIndex(e.RowHandle), e.Column) = False Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(view.GetDataSourceRowIndex(e.RowHandle), e.Column))
        End If

        Dim strModificado As String
        strModificado = " Cambio de " + e.Column.Caption + " " + sAntiguoValor + " por " & e.Value
        strModificado = "Referencia Modificada: " + Chr(13) + Chr(10) + strRef + " " + strDesc + Chr(13) + Chr(10) + "Cambio de " + e.Column.Caption + " " + sAntiguoValor + " por " & e.Value
        ' The entry is filed under "FACTURAS VENTAS" with the invoice number. It holds the
        ' reference, description, column caption, old display text and new value, for example
        ' "Cambio de Precio 10,00 por 12".
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", strNumero, strModificado)
        NotificacionesBarra()

        Select Case e.Column.FieldName
            ' For these columns, RecalcularPrecios reprices every line the query returns. The
            ' line's stored numImporte is then read back into the grid, with bNoPasar consuming
            ' that event, and the totals are redrawn.
            Case "numCantidad", "numPrecio", "numDto", "numCoeficiente", "numDiasAlq", "numPrecioCoste", "numPorBene", "numPorDtoGasto1", "numPorDtoGasto2"
                sCon = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConFacClientes " +
            "WHERE strNumFactura='" + Replace(strNumero, "'", "''") + "'"
                RecalcularPrecios(sCon, "strNumFactura", "nIdConFacCliente", txtNumeroDoc.Text, "ConFacClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
                Dim dImporte As Double
                dImporte = objFunciones.Vinculo("ConFacClientes", "numImporte", "nIdConFacCliente", numId, 0, 0, "")
                bNoPasar = True
                view.SetRowCellValue(e.RowHandle, "numImporte", dImporte)
                MostrarTotales()
        End Select

        Select Case e.Column.FieldName
            ' A date change reloads the whole line list.
            Case "fecFechaInicio", "fecFechaFin"
                MostrarDetalles()
        End Select

        ' Outside ALTAS, the change marks the existing document as modified.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True

        ' The detail frame returns to its first page after every processed edit.
        NavigationFrameDetalle.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Runs while a cell is being edited, so sAntiguoValor still holds the text from before the
    ''' edit.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanging
        sAntiguoValor = GridDetallesView.GetFocusedDisplayText
        ' Outside the auto-filter row, lookup editors and date or boolean cells get an Enter
        ' keystroke. That commits the choice at once, so CellValueChanged fires without the user
        ' leaving the cell.
        If GridDetallesView.OptionsView.ShowAutoFilterRow = False Then
            Try


                ' A column with no ColumnEdit makes this access fail. The empty Catch lets
                ' execution go on to the type check.
                If GridDetallesView.Columns.Item(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

            Select Case e.Column.ColumnType
                Case System.Type.GetType("System.DateTime"), System.Type.GetType("System.Boolean")
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Copies the customer's current name from Clientes into the name field of quotes, orders,
    ''' delivery notes, invoices and due dates for that customer code. A code of 0 means no
    ''' customer, and the copy runs only in CONSULTAS mode after confirmation.
    ''' </summary>
    Private Sub nbActuNomCliente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbActuNomCliente.ElementClick
        If txtCodigo.EditValue = 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
        Else
            Dim strCon, strMensaje, strNombre As String
            Dim result As MsgBoxResult

            result = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")

            If result = MsgBoxResult.No Then Exit Sub

            strNombre = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", txtCodigo.EditValue, 0, 1, "")
            ' Doubling quotes keeps names that contain apostrophes valid inside the SQL literal.
            strNombre = Replace(strNombre, "'", "''")
            strCon = "UPDATE PreClientes SET strNomCliente='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
            objFunciones.ExecuteSql(strCon)

            strCon = "UPDATE PedClientes SET strNomCliente='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
            objFunciones.ExecuteSql(strCon)

            strCon = "UPDATE AlbClientes SET strNomCliente='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
            objFunciones.ExecuteSql(strCon)

            strCon = "UPDATE FacClientes SET strNomCliente='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
            objFunciones.ExecuteSql(strCon)

            strCon = "UPDATE VtosClientes SET strNombre='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
            objFunciones.ExecuteSql(strCon)

            ' The document is reloaded the same way as on activation: sItemBuscarKeyDown takes the
            ' current number, then CargarDocumento runs.
            clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
            System.Windows.Forms.Application.DoEvents()
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' Removing the bank clears both the selected id and its descriptive text.
    ''' </summary>
    Private Sub cmdAnularBanco_Click(sender As Object, e As EventArgs) Handles cmdAnularBanco.Click
        slueIdBanco.EditValue = 0
        txtInfoBanco.Text = ""
    End Sub

    ''' <summary>
    ''' The import dialog is given the invoice's table, field and key names so it can copy lines
    ''' from other documents into this invoice. After the modal dialog closes, it is disposed and
    ''' the lines are reloaded.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickImportarLineas() Handles CtlBarraMtoGestion1.ClickImportarLineas
        Dim Msg As MsgBoxResult

        Msg = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")
        If Msg = MsgBoxResult.No Then Exit Sub

        Dim frm As New frmImportarLineas
        frm.strNumeroDoc = txtNumeroDoc.Text
        frm.sTabla = "FacClientes"
        frm.sNombreCampoDocu = "strNumFactura"
        frm.sNombreCampoDoc = "strNumFactura"
        frm.sIdLineaCon = "nIdConFacCliente"
        frm.sTipoDoc = "Factura Venta"
        frm.sTablaCon = "ConFacClientes"
        frm.numPrecioDoc = "numPrecio"
        frm.ShowDialog()
        frm.Dispose()
        MostrarDetalles()
    End Sub

    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        ' When the pickup-carrier popup closes, the name of the focused carrier row is copied into
        ' the pickup text.
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportista.QueryCloseUp
        ' The same copy is made for the delivery carrier.
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub slueContrato_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueContrato.QueryCloseUp
        ' The focused contract's numID and strContrato are passed to fill the lot lookup with that
        ' contract's lots.
        objSlueGrid.CargarLotesContratosCli(sluePartidaView, sluePartida, objFunciones.QuitarNuloN(slueContratoView.GetFocusedRowCellValue("numID")), objFunciones.QuitarNulo(slueContratoView.GetFocusedRowCellValue("strContrato")))
    End Sub
End Class
