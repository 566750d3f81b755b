' Handles the detail grid of the customer delivery note. It paints availability icons in an
' unbound column, and after each cell edit it validates the new value, resolves rental-day
' coefficients, discounts and stock availability, and writes the value to ConAlbClientes. It then
' logs the change as an incident and recalculates prices and totals. The fields bNoPasar and
' SeleccionMultiple.NoPasarMas are one-shot guards. They are set before the code writes to a cell
' itself, so the CellValueChanged that this write raises again exits at once instead of being
' processed as a user edit.
Imports DevExpress.XtraEditors.Controls
Imports Funciones

Partial Public Class frmAlbaranesClientes
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Only the imgNoDisponibles column is filled. The row's sDispo value picks the image: "NO"
	''' gives the not-available marker and also expands the availability group and shows its check
	''' button, "SI" gives the completed icon, and any other value leaves the cell empty. Any
	''' exception is caught and ignored, so the cell is then left without an image.
	''' </summary>
	Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridDetallesView.CustomUnboundColumnData
		Dim objView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

		If e.IsGetData Then
			Try
				Select Case e.Column.FieldName
					Case "imgNoDisponibles"
						If objFunciones.QuitarNulo(objView.GetListSourceRowCellValue(e.ListSourceRowIndex, objView.Columns("sDispo"))) = "NO" Then
							e.Value = MarcaNoDisponible()
							CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
							CtlBarraMtoGestion1.cmdComprobarDispo.Visible = True
						End If

						If objFunciones.QuitarNulo(objView.GetListSourceRowCellValue(e.ListSourceRowIndex, objView.Columns("sDispo"))) = "SI" Then
							e.Value = My.Resources.Completado
						End If
				End Select
			Catch ex As Exception
			End Try
		End If
	End Sub

	''' <summary>
	''' Enter in the rental-days box submits the add-line panel through btnOK_Click, but only when a
	''' reference has been typed; an empty reference does nothing.
	''' </summary>
	Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
		If e.KeyCode = Keys.Enter Then
			If txtReferencia.Text = "" Then Exit Sub
			btnOK.Focus()

			btnOK_Click(sender, e)
		End If
	End Sub

	Private Sub GridDetallesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
		Dim objView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
		Dim sqlSelect As String
		Dim strNumAlbaran As String
		Dim lngIdConAlbCliente As Long
		Dim sngCoeficiente As Single
		Dim strReferencia As String
		Dim strDescripcion As String
		Dim datFechaInicio As Date
		Dim datFechaFin As Date
		Dim intAlmacen As Integer
		Dim sngCantidad As Single
		Dim sngServidas As Single
		Dim sngLeidas As Single
		Dim dblPrecio As Double
		Dim strNumPedido As String
		Dim lngIdConPedCliente As Long
		Dim strLote As String
		Dim sngCantidadAntes As Single
		Dim sngCantidadInicio As Single
		Dim bolDispo As Boolean

		' After a multiple selection, the first change event only reloads the grid and puts the
		' focus back on nRowMultiple; nothing from that edit is saved.
		If SeleccionMultiple.NoPasarMas Then
			SeleccionMultiple.NoPasarMas = False
			MostrarDetalles()

			objView.FocusedRowHandle = nRowMultiple

			Exit Sub
		End If

		' bNoPasar is set just before this handler writes a cell itself. The nested event is
		' consumed here and the flag is reset, so the next user edit is processed normally.
		If bNoPasar Then
			bNoPasar = False
			objView.FocusedRowHandle = nRowMultiple
			Exit Sub
		End If

		' These columns are computed or display-only, so changes to them are neither saved nor
		' logged.
		If e.Column.FieldName = "sDispo" Then Exit Sub
		If e.Column.FieldName = "numImporte" Then Exit Sub
		If e.Column.FieldName = "imgGrupoRef" Then Exit Sub

		If e.Column.FieldName = "numImporte" Then Exit Sub

		' A note without a number yet has its lines stored under objFunciones.UsuarioNum, so that
		' value is used to match rows in every UPDATE below.
		If txtNumeroDoc.Text <> "" Then
			strNumAlbaran = txtNumeroDoc.Text
		Else
			strNumAlbaran = objFunciones.UsuarioNum
		End If

		Select Case e.Column.FieldName
			' The lookup columns copy their display text into strGrupoRef or strSubGrupoRef. That
			' write raises this event again, and the generic UPDATE further down then saves it.
			Case "GrupoRef"
				If objView.GetFocusedDisplayText <> "" Then objView.SetRowCellValue(e.RowHandle, "strGrupoRef", objView.GetFocusedDisplayText)
				Exit Sub

			Case "SubGrupoRef"
				If objView.GetFocusedDisplayText <> "" Then objView.SetRowCellValue(e.RowHandle, "strSubGrupoRef", objView.GetFocusedDisplayText)
				Exit Sub

			Case Else
		End Select

		' Null cells become empty strings or zero. Dates are copied only when valid, so a blank
		' end date stays Date.MinValue.
		lngIdConAlbCliente = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "nIdConAlbCliente"))
		sngCoeficiente = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "numCoeficiente"))
		strReferencia = objFunciones.QuitarNulo(objView.GetRowCellValue(e.RowHandle, "strReferencia"))
		strDescripcion = objFunciones.QuitarNulo(objView.GetRowCellValue(e.RowHandle, "strDescripcion"))
		If IsDate(objView.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then datFechaInicio = objView.GetRowCellValue(e.RowHandle, "fecFechaInicio")
		If IsDate(objView.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then datFechaFin = objView.GetRowCellValue(e.RowHandle, "fecFechaFin")
		intAlmacen = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
		sngCantidad = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "numCantidad"))
		sngServidas = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "numServidas"))
		sngLeidas = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "numLeidas"))
		dblPrecio = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "numPrecio"))
		strNumPedido = objFunciones.QuitarNulo(objView.GetRowCellValue(e.RowHandle, "sNumPedido"))
		lngIdConPedCliente = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "nIdConPedCliente"))
		strLote = objFunciones.QuitarNulo(objView.GetRowCellValue(e.RowHandle, "strLote"))

		'Guardamos el valor de la Cantidad Anterior para poder calcular el Ajuste de la Disponibilidad Restando el Anterior a la Cantidad Nueva
		sngCantidadAntes = objFunciones.Vinculo("ConAlbClientes", "numCantidad", "nIdConAlbCliente", lngIdConAlbCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

		' A blank end date skips this check. With a valid end date, a start of the 10th and an end
		' of the 5th shows the message and refreshes the grid without saving anything.
		If datFechaFin <> Date.MinValue AndAlso datFechaInicio > datFechaFin Then
			objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
			MostrarDetalles()
			objView.FocusedRowHandle = nRowMultiple
			Exit Sub
		End If

		' With 0 days the coefficient is set to 0. Otherwise the configuration decides between a
		' fixed coefficient of 1 and a lookup by day count.
		If e.Column.FieldName = "numDiasAlq" Then
			Dim diasAlq As Single = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "numDiasAlq"))

			If diasAlq = 0 Then
				objView.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
			Else
				Dim bolNoAplicarCoef As Boolean

				If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
					sngCoeficiente = 1
					sqlSelect = "UPDATE ConAlbClientes SET numCoeficiente=" & objFunciones.PuntosXComas(sngCoeficiente, False) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lngIdConAlbCliente & " AND strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"
					objFunciones.ExecuteSql(sqlSelect)
					objView.SetRowCellValue(e.RowHandle, "numCoeficiente", sngCoeficiente)
				Else
					' The coefficient is looked up in Coeficientes by number of days. If the
					' result is 0, the largest numCoef in the table is put in the grid instead.
					sngCoeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(diasAlq, False), NumTipoDato.Numerico, NumTipoDato.Numerico, "")
					Dim bolCoefAcumular As Boolean
					bolCoefAcumular = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", strReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "")

					If sngCoeficiente = 0 Then
						sqlSelect = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
						Dim dtCoef As DataTable = objFunciones.LlenarDataTable(sqlSelect)
						If dtCoef.Rows.Count > 0 Then
							Dim drCoef As DataRow = dtCoef.Rows(0)
							objView.SetRowCellValue(e.RowHandle, "numCoeficiente", drCoef("maxCoef"))
						End If
					Else
						bolNoAplicarCoef = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", strReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "")

						' The flag is set before the grid writes below, and each branch runs its
						' own UPDATE, so the nested event does not save the coefficient a second
						' time.
						bNoPasar = True

						'No está en la misma línea que al crear, porque después depende de la revisión y tanto añadir como ajustar
						If bolNoAplicarCoef = True Then
							If bolCoefAcumular = True Then		' Si esta referencia acumula, el coeficiente será 1
								diasAlq = 1
							End If

							objView.SetRowCellValue(e.RowHandle, "numCoeficiente", diasAlq)
							sqlSelect = "UPDATE ConAlbClientes SET numCoeficiente=" & objFunciones.PuntosXComas(diasAlq, False) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lngIdConAlbCliente & " AND strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"
							objFunciones.ExecuteSql(sqlSelect)
						Else
							If bolCoefAcumular = True Then		' Si esta referencia acumula, el coeficiente será 1
								sngCoeficiente = 1
							End If

							sqlSelect = "UPDATE ConAlbClientes SET numCoeficiente=" & objFunciones.PuntosXComas(sngCoeficiente, False) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lngIdConAlbCliente & " AND strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"
							objFunciones.ExecuteSql(sqlSelect)
							objView.SetRowCellValue(e.RowHandle, "numCoeficiente", sngCoeficiente)
						End If

					End If
				End If
			End If
		End If

		' For an article flagged bolSinDto, a positive discount is reset to 0 and the edit stops.
		' The reset raises the event again with 0, which passes this check and is saved as 0.
		If e.Column.FieldName = "numDto" Then
			If objFunciones.QuitarNuloN(e.Value) > 0 Then
				Dim bolSinDto As Boolean
				bolSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", strReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "")
				If bolSinDto = True Then
					objView.SetRowCellValue(e.RowHandle, "numDto", 0)
					objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
					Exit Sub
				End If
			End If
		End If

		' If ControlModificarLineas rejects the change, the old value in sAntiguoValor is restored
		' under the guard, so the rejected quantity is never saved.
		If e.Column.FieldName = "numCantidad" Then
			If Not ControlModificarLineas(e.RowHandle) Then
				bNoPasar = True
				objView.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
				Exit Sub
			End If
		End If

		' Availability is recalculated only when availability control is on, the reference is not
		' "." and the note is a rental. Page 6 shows the lstProcesos log, and DoEvents lets it
		' repaint before the work starts.
		If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then
			If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And strReferencia <> "." And chkAlquiler.Checked Then
				NavigationFrameDetalle.SelectedPageIndex = 6
				lstProcesos.Items.Clear()
				Application.DoEvents()

				If e.Column.FieldName = "numCantidad" Then
					' Only increases are checked, and only for the difference: going from 2 to 500
					' units checks 498. When the check reports a problem and BloquearAlbDispo is
					' set, the old quantity is put back.
					If objFunciones.QuitarNuloN(sngCantidadAntes) < objFunciones.QuitarNuloN(e.Value) Then
						sngCantidadInicio = sngCantidadAntes
						bolDispo = AnalizarDisponibilidadReferencia(strReferencia, datFechaInicio, datFechaFin, objFunciones.QuitarNuloN(e.Value) - objFunciones.QuitarNuloN(sngCantidadAntes), intAlmacen, False)			'Si pasa de 2 a 500 unidades
						If bolDispo = True Then
							If objConfiguracion.struConfiGeneral.BloquearAlbDispo = True Then
								objMsgBoxVoz.Show("No se Puede Aumentar la Cantidad a esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
								objView.SetRowCellValue(e.RowHandle, "numCantidad", sngCantidadInicio)
								NavigationFrameDetalle.SelectedPageIndex = 0
								Exit Sub
							End If
						End If
					End If
				End If

				' When EAN codes are not used, the returned quantity numDevAlq replaces the served
				' quantity in the outstanding amount below.
				If objConfiguracion.struConfiGeneral.UtilEan = False Then
					sngServidas = objFunciones.QuitarNuloN(objView.GetRowCellValue(e.RowHandle, "numDevAlq"))
				End If

				' When exactly one matching order line exists, its availability is rebuilt from
				' ordered minus served. Then this note line is rebuilt from its new quantity minus
				' served. Then the order line is read and rebuilt again, so it reflects the state
				' after the note line changed.
				sqlSelect = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente FROM ConPedClientes WHERE strNumPedido = '" & Replace(strNumPedido, "'", "''") & "' AND nIdConPedCliente=" & lngIdConPedCliente

				Dim dtAlbaran As DataTable = objFunciones.LlenarDataTable(sqlSelect)
				Dim drAlbaran As DataRow
				If dtAlbaran.Rows.Count = 1 Then
					drAlbaran = dtAlbaran.Rows(0)
					objDisponibilidad.CrearDisponibilidad("Pedido", drAlbaran("strNumPedido"), drAlbaran("strReferencia"), drAlbaran("nIdConPedCliente"), drAlbaran("numCdAlmacen"), drAlbaran("fecFechaInicio"), drAlbaran("fecFechaFin"), drAlbaran("numCantidad") - drAlbaran("numServidas"), "CREAR", lstProcesos)
				End If

				objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc.Text, strReferencia, lngIdConAlbCliente, intAlmacen, datFechaInicio, datFechaFin, sngCantidad - sngServidas, "MODIFICAR", lstProcesos)

				sqlSelect = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente FROM ConPedClientes WHERE strNumPedido = '" & Replace(strNumPedido, "'", "''") & "' AND nIdConPedCliente=" & lngIdConPedCliente

				dtAlbaran = objFunciones.LlenarDataTable(sqlSelect)

				If dtAlbaran.Rows.Count = 1 Then
					drAlbaran = dtAlbaran.Rows(0)
					objDisponibilidad.CrearDisponibilidad("Pedido", drAlbaran("strNumPedido"), drAlbaran("strReferencia"), drAlbaran("nIdConPedCliente"), drAlbaran("numCdAlmacen"), drAlbaran("fecFechaInicio"), drAlbaran("fecFechaFin"), drAlbaran("numCantidad") - drAlbaran("numServidas"), "CREAR", lstProcesos)
				End If
			End If
		End If

		' The column type picks the SQL literal: text and dates are quoted after CaracterNoValido,
		' numbers go through PuntosXComas, and booleans are written as CLng, so True becomes -1.
		' The grid FieldName is used directly as the database column name.
		Select Case e.Column.ColumnType
			Case Type.GetType("System.String"), Type.GetType("System.DateTime")
				sqlSelect = "UPDATE ConAlbClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lngIdConAlbCliente & " AND strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"

			Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")
				sqlSelect = "UPDATE ConAlbClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lngIdConAlbCliente & " AND strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"

			Case Type.GetType("System.Boolean")
				sqlSelect = "UPDATE ConAlbClientes SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lngIdConAlbCliente & " AND strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"

		End Select

		objFunciones.ExecuteSql(sqlSelect)

		' Each edited cell is added to modifiedCells once, when CellExists reports it absent,
		' except in CONSULTAS mode.
		If CellExists(objView.GetDataSourceRowIndex(e.RowHandle), e.Column) = False Then
			If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
			Else
				modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(objView.GetDataSourceRowIndex(e.RowHandle), e.Column))
			End If
		End If

		Dim strm As String = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
		strm = "Referencia Modificada: " & Chr(13) & Chr(10) & strReferencia & " " & strDescripcion & Chr(13) & Chr(10) & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value

		' The incident is stored under "ALBARANES VENTAS", the type NotificacionesBarra counts, so
		' the refresh that follows updates the Incidencias count.
		objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", strNumAlbaran, strm)

		NotificacionesBarra()
		Select Case e.Column.FieldName
			' For price-affecting columns, every line of the note is recalculated. Then this
			' line's numImporte is read back from the database and shown under the guard.
			Case "numCantidad", "numPrecio", "numDto", "numCoeficiente", "numDiasAlq", "numPrecioCoste", "numPorBene", "numPorDtoGasto1", "numPorDtoGasto2"
				sqlSelect = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"
				RecalcularPrecios(sqlSelect, "strNumAlbaran", "nIdConAlbCliente", txtNumeroDoc.Text, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

				Dim dblImporte As Double
				dblImporte = objFunciones.Vinculo("ConAlbClientes", "numImporte", "nIdConAlbCliente", lngIdConAlbCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

				bNoPasar = True
				objView.SetRowCellValue(e.RowHandle, "numImporte", dblImporte)

				MostrarTotales()
			Case Else
		End Select

		' Changes to dates or quantity reload the grid so that availability markers are painted
		' again.
		Select Case e.Column.FieldName
			Case "fecFechaInicio", "fecFechaFin", "numCantidad"
				MostrarDetalles()
			Case Else
		End Select

		' Outside ALTAS the note is flagged as modified. The detail frame returns to page 0 from
		' the progress log page.
		If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True

		NavigationFrameDetalle.SelectedPageIndex = 0
	End Sub

End Class
