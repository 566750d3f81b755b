' Handles edits in the detail grid of a supplier delivery note, plus a few header actions.
' CellValueChanging keeps the cell's old display text in sAntiguoValor. CellValueChanged then
' checks the edit and derives the rental coefficient. It also refreshes stock availability, writes
' the cell to ConAlbProveedores, logs the change and recalculates prices and totals. The flags
' bNoPasar and SeleccionMultiple.NoPasarMas, the row kept in nRowMultiple and the modifiedCells
' list are shared with other parts of the form. Separate handlers copy the master supplier name
' into related documents, clear the bank and re-run availability for another warehouse.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each accepted edit is written to ConAlbProveedores at once, so the lines are already stored
    ''' before Validar saves the header.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
        Dim sSql, sNumDoc, sReferencia, sDescripcion As String
        Dim nIdConAlbProveedor As Long
        Dim nValor As Single
        Dim dFechaInicio, dFechaFin As Date
        Dim gridViewLineasDetalle = TryCast(sender, BandedGridView)
        Dim nAlmacen As Integer
        Dim nCantidad, nServidas, nLeidas As Single
        Dim nPrecio As Double
        Dim sNumPedido As String
        Dim nIdConPedProve As Long
        Dim sLote As String
        Dim nCantidadActualizar, nDiasAlq As Single
        Dim dblValor As Double
        Dim bSinDto As Boolean
        Dim bNoAplicarCoef, bCoeficientePorUno As Boolean
        Dim dtCoeficientes As DataTable
        Dim drCoeficientes As DataRow
        ' When the multiple-selection flag is raised, this pass clears it, reloads the lines and
        ' refocuses the row kept in nRowMultiple.
        If SeleccionMultiple.NoPasarMas Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            gridViewLineasDetalle.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If
        ' SetRowCellValue raises this event again. bNoPasar is set just before some of those calls
        ' below, so the event they raise is consumed here instead of being saved and logged a
        ' second time.
        If bNoPasar Then
            bNoPasar = False
            gridViewLineasDetalle.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If
        ' These columns end the handler with nothing saved or logged.
        If e.Column.FieldName = "sDispo" Then
            Exit Sub
        End If
        If e.Column.FieldName = "numImporte" Then
            Exit Sub
        End If
        If e.Column.FieldName = "imgGrupoRef" Then
            Exit Sub
        End If
        If e.Column.FieldName = "numImporte" Then
            Exit Sub
        End If
        ' Before the note has a number, its lines are stored under the user's number. Validar
        ' renames this temporary key when the note is created.
        If txtNumeroDoc.Text <> "" Then
            sNumDoc = txtNumeroDoc.Text
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If

        Select Case e.Column.FieldName
            ' The group pickers copy their display text into strGrupoRef or strSubGrupoRef and
            ' stop. The copy raises this event for that column, which is then saved by the type
            ' switch below.
            Case "GrupoRef"
                If gridViewLineasDetalle.GetFocusedDisplayText <> "" Then
                    gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "strGrupoRef", gridViewLineasDetalle.GetFocusedDisplayText)
                End If
                Exit Sub
            Case "SubGrupoRef"
                If gridViewLineasDetalle.GetFocusedDisplayText <> "" Then
                    gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "strSubGrupoRef", gridViewLineasDetalle.GetFocusedDisplayText)
                End If
                Exit Sub
        End Select

        nIdConAlbProveedor = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "nIdConAlbProve"))
        nValor = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "numCoeficiente"))
        sReferencia = objFunciones.QuitarNulo(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "strReferencia"))
        sDescripcion = objFunciones.QuitarNulo(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "strDescripcion"))
        ' A date that is empty or invalid leaves the variable at Date.MinValue. The range check
        ' below treats a MinValue end as no end date.
        If IsDate(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then
            dFechaInicio = gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        End If
        If IsDate(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then
            dFechaFin = gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "fecFechaFin")
        End If
        nAlmacen = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        nCantidad = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "numCantidad"))
        nServidas = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "numServidas"))
        nLeidas = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "numLeidas"))
        nPrecio = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "numPrecio"))
        sNumPedido = objFunciones.QuitarNulo(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "sNumPedido"))
        nIdConPedProve = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "nIdConPedProve"))
        sLote = objFunciones.QuitarNulo(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "strLote"))
        nCantidadActualizar = objFunciones.Vinculo("ConAlbProveedores", "numCantidad", "nIdConAlbProve", nIdConAlbProveedor, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
        ' For example, a start on the 10th and an end on the 8th fails, while a line with no end
        ' date skips the check. The edit has not been saved yet, so reloading the lines puts the
        ' stored value back on screen.
        If dFechaFin <> Date.MinValue AndAlso dFechaInicio > dFechaFin Then
            objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
            MostrarDetalles()
            gridViewLineasDetalle.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If
        If e.Column.FieldName = "numDiasAlq" Then
            nDiasAlq = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "numDiasAlq"))
            ' Zero rental days give a coefficient of 0, set here in the grid only.
            If nDiasAlq = 0 Then
                gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else
                ' When the configuration turns coefficients off, every rental line gets 1, in the
                ' table and in the grid.
                If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                    nValor = 1
                    sSql = "UPDATE ConAlbProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nValor, False) & " " &
                        "WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProveedor & " " &
                        "AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)
                    gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "numCoeficiente", nValor)
                Else
                    ' The coefficient is looked up in Coeficientes by day count. Articles flagged
                    ' bolCoeficientePorUno end with 1 in either branch below.
                    nValor = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(nDiasAlq, False), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
                    bCoeficientePorUno = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                    ' A day count with no row in Coeficientes falls back to the largest
                    ' coefficient in the table. For example, 45 days with rows only up to 30 gets
                    ' MAX(numCoef).
                    If nValor = 0 Then 'No Existe el Coeficiente
                        sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        dtCoeficientes = objFunciones.LlenarDataTable(sSql)
                        If dtCoeficientes.Rows.Count > 0 Then
                            drCoeficientes = dtCoeficientes.Rows(0)
                            gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "numCoeficiente", drCoeficientes("maxCoef"))
                        End If
                    Else
                        ' With bolNoAplicarCoef the coefficient is the day count itself, so 5 days
                        ' gives 5, or 1 if bolCoeficientePorUno is also set. bNoPasar is set
                        ' first, so the grid update here is not handled as an edit.
                        bNoAplicarCoef = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                        bNoPasar = True
                        If bNoAplicarCoef Then
                            If bCoeficientePorUno Then nDiasAlq = 1
                            gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "numCoeficiente", nDiasAlq)
                            sSql = "UPDATE ConAlbProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nDiasAlq, False) & " " &
                            "WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProveedor & " " &
                            "AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)
                        Else
                            If bCoeficientePorUno Then nValor = 1
                            sSql = "UPDATE ConAlbProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nValor, False) & " " &
                        "WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProveedor & " " &
                        "AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)
                            gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "numCoeficiente", nValor)
                        End If
                    End If
                End If
            End If
        End If
        ' A positive discount on an article flagged bolSinDto is reset to 0, and the handler stops
        ' before the save and the log.
        If e.Column.FieldName = "numDto" Then
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                bSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                If bSinDto Then
                    gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        End If
        If e.Column.FieldName = "numCantidad" Then
            ' When ControlModificarLineas refuses the change, the old display text is put back.
            ' bNoPasar keeps that restore from being saved.
            If Not ControlModificarLineas(e.RowHandle) Then
                bNoPasar = True
                gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                Exit Sub
            End If
        End If
        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then
            ' Availability is only kept for rental notes with availability control on, and never
            ' for lines whose reference is ".".
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And sReferencia <> "." And chkAlquiler.Checked Then
                NavigationFrameDetalle.SelectedPageIndex = 6 'Proceso disponibilidad
                lstProcesos.Items.Clear()
                ' nServidas is replaced by the returned quantity. The note line's available amount
                ' is then its quantity minus returns: 10 received and 4 returned gives 6.
                nServidas = objFunciones.QuitarNuloN(gridViewLineasDetalle.GetRowCellValue(e.RowHandle, "numDevAlq"))
                'Se actualiza el pedido por primera vez
                sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedProve " &
                       "FROM ConPedProveedores WHERE strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPedProve=" & nIdConPedProve
                ' The linked order line's availability is rebuilt from its pending quantity,
                ' ordered minus served, before and after the note line is processed. This only
                ' runs when exactly one order line matches.
                Dim dtLineasDetalle As DataTable = objFunciones.LlenarDataTable(sSql)
                If dtLineasDetalle.Rows.Count = 1 Then
                    Dim dtrLineaDetalle As DataRow
                    dtrLineaDetalle = dtLineasDetalle.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", dtrLineaDetalle("strNumPedido"),
                        dtrLineaDetalle("strReferencia"), dtrLineaDetalle("nIdConPedProve"), dtrLineaDetalle("numCdAlmacen"),
                        dtrLineaDetalle("fecFechaInicio"), dtrLineaDetalle("fecFechaFin"), dtrLineaDetalle("numCantidad") - dtrLineaDetalle("numServidas"), "CREAR", lstProcesos)
                End If
                'FIN se actualiza el pedido por primera vez
                objDisponibilidad.CrearDisponibilidad("AlbaránCompra", txtNumeroDoc.Text, sReferencia,
                    nIdConAlbProveedor, nAlmacen, dFechaInicio, dFechaFin, nCantidad - nServidas, "MODIFICAR", lstProcesos)
                'Se actualiza el pedido por Segunda vez
                sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedProve " &
                       "FROM ConPedProveedores WHERE strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPedProve=" & nIdConPedProve
                ' The order line is read again instead of reusing the first row, so this pass uses
                ' the values stored after the note line was processed.
                dtLineasDetalle = objFunciones.LlenarDataTable(sSql)
                If dtLineasDetalle.Rows.Count = 1 Then
                    Dim dtrLineaDetalle As DataRow
                    dtrLineaDetalle = dtLineasDetalle.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", dtrLineaDetalle("strNumPedido"),
                        dtrLineaDetalle("strReferencia"), dtrLineaDetalle("nIdConPedProve"), dtrLineaDetalle("numCdAlmacen"),
                        dtrLineaDetalle("fecFechaInicio"), dtrLineaDetalle("fecFechaFin"), dtrLineaDetalle("numCantidad") - dtrLineaDetalle("numServidas"), "CREAR", lstProcesos)
                End If
                'Fin Se actualiza el pedido por Segunda vez
            End If
        End If
        ' The edited column is written by its field name to the line that matches on reference,
        ' line id and note number together.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE ConAlbProveedores SET " & e.Column.FieldName & "='" &
                    objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' " &
                    "AND nIdConAlbProve=" & nIdConAlbProveedor & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")
                sSql = "UPDATE ConAlbProveedores SET " & e.Column.FieldName & "=" &
                    objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' " &
                    "AND nIdConAlbProve=" & nIdConAlbProveedor & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
            Case Type.GetType("System.Boolean")
                ' CLng turns True into -1 and False into 0.
                sSql = "UPDATE ConAlbProveedores SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' " &
                    "AND nIdConAlbProve=" & nIdConAlbProveedor & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
        End Select
        objFunciones.ExecuteSql(sSql)
        ' modifiedCells holds each edited cell once, keyed by data source row and column, and only
        ' outside query mode. Validar clears it after a save.
        If Not CellExists(gridViewLineasDetalle.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(gridViewLineasDetalle.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If
        Dim sTextoCambio As String
        sTextoCambio = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        ' The log entry pairs the old display text, captured in CellValueChanging, with the new
        ' value.
        sTextoCambio = "Referencia Modificada: " & vbCrLf & sReferencia & " " & sDescripcion & vbCrLf & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", sNumDoc, sTextoCambio)
        NotificacionesBarra()
        ' Only columns that change the line amount recalculate prices. Every other column jumps
        ' past both the recalculation and the totals refresh.
        Select Case e.Column.FieldName
            Case "numCantidad", "numCoste", "numDto", "numCoeficiente", "numDiasAlq"
            Case Else
                GoTo MostrarTotales
        End Select
        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, " &
                      "numDto, numCoeficiente, numDiasAlq " &
                      "FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
        ' Prices are recalculated over all lines of the note. The line's amount is then read back
        ' from the table and shown with bNoPasar set, so that update is not handled as an edit.
        RecalcularPrecios(sSql, "strNumAlbaran", "nIdConAlbProve",
                          txtNumeroDoc.Text, "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
        dblValor = objFunciones.Vinculo("ConAlbProveedores", "numImporte", "nIdConAlbProve", nIdConAlbProveedor, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
        bNoPasar = True
        gridViewLineasDetalle.SetRowCellValue(e.RowHandle, "numImporte", dblValor)
        MostrarTotales()
MostrarTotales:
        ' Only date and quantity edits reload the detail lines.
        Select Case e.Column.FieldName
            Case "fecFechaInicio", "fecFechaFin", "numCantidad"
            Case Else
                GoTo MostrarDetalles
        End Select
        MostrarDetalles()
MostrarDetalles:
        ' Page 0 shows the lines again after the availability branch switched to page 6.
        NavigationFrameDetalle.SelectedPageIndex = 0
    End Sub

    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanging
        ' The display text is taken before the change is applied. It serves as the old value for
        ' the change log and for restoring a refused quantity.
        sAntiguoValor = GridDetallesView.GetFocusedDisplayText
        ' Outside the filter row, lookups, dates and check boxes are committed with Enter, so
        ' CellValueChanged fires as soon as a value is picked.
        If Not GridDetallesView.OptionsView.ShowAutoFilterRow Then
            Try
                ' A column with no ColumnEdit makes this check throw. The empty Catch lets those
                ' columns go on to the type test.
                If GridDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{ENTER}")
            Catch ex As Exception
            End Try
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                    SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    Private Sub nbActuNomCliente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbActuNomCliente.ElementClick
        Dim sSql, sNombre As String
        Dim nRes As MsgBoxResult
        ' Name unification needs a supplier code, query mode and the user's confirmation.
        If txtCodigo.EditValue = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If
        nRes = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If nRes = MsgBoxResult.No Then Exit Sub
        ' The master name is copied into every supplier document table listed below. The due-dates
        ' table keys and stores it under different column names.
        sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
        sNombre = Replace(sNombre, "'", "''")
        sSql = "UPDATE PreProveedores SET strNomProve='" & sNombre & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)
        sSql = "UPDATE PedProveedores SET strNomProve='" & sNombre & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)
        sSql = "UPDATE AlbProveedores SET strNomProve='" & sNombre & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)
        sSql = "UPDATE FacProveedores SET strNomProve='" & sNombre & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)
        sSql = "UPDATE VtosProveedores SET strNombre='" & sNombre & "' WHERE numCdProveedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)
        ' The current note number is set as the search key that CargarDocumento reads, so the note
        ' reloads with the new name.
        Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
        Application.DoEvents()
        CargarDocumento()
    End Sub

    Private Sub cmdAnularBanco_Click(sender As Object, e As EventArgs) Handles cmdAnularBanco.Click
        slueIdBanco.EditValue = 0
        txtInfoBanco.Text = ""
    End Sub

    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed
        ' Closing the warehouse lookup re-runs the availability check for the reference in the
        ' entry panel, against the chosen warehouse.
        nIdAlmacen = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
        AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, nIdAlmacen, True)
    End Sub
End Class
