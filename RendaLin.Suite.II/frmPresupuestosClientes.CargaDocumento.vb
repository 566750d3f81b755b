' Loads a customer quotation into the form from a shared search key and keeps its stored header
' fields, lines and totals consistent. CargarDocumento reads clsFunciones.sItemBuscarKeyDown and
' looks up the PreClientes row. It binds the row to the form, writes any empty shipping, pickup
' and address text back to the database from the lookup editors, then refreshes linked data, the
' pending balance and the toolbar. ControlModificarLineas validates an edited grid line, rescales
' lot components through ModificarCantidadLotePresupuesto, then reprices and retotals.
' RenumerarLineas rewrites stored line numbers in grid order. When the document has no number yet,
' objFunciones.UsuarioNum is used as the quotation key.
Imports Funciones

Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CARGAR DOCUMENTO"
    Public Sub CargarDocumento()

        ' In VB, comparing a String with = Nothing is also true for an empty string, so a null or
        ' empty key resets both navigation frames to their first page and leaves the key as "".
        If clsFunciones.sItemBuscarKeyDown = Nothing Then
            clsFunciones.sItemBuscarKeyDown = ""
            NavigationFrameDetalle.SelectedPageIndex = 0
            NavigationFramePie.SelectedPageIndex = 0
        End If

        ' A non-empty key is only loaded in CONSULTAS mode; in any other mode nothing is loaded,
        ' but the key is still cleared at the end.
        If clsFunciones.sItemBuscarKeyDown <> "" Then
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("PreClientes", "strNumPresupuesto", clsFunciones.sItemBuscarKeyDown, 1)
                If obRegistros.dsDatos IsNot Nothing Then
                    memObservaciones.Text = ""
                    ' The found row's index within its table is what CargarDatosNew needs to bind
                    ' that row to the controls.
                    iPos = obRegistros.dsDatos.Tables("PreClientes").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "PreClientes", obRegistros.dsDatos, iPos)

                    ' Shipping text is filled only when empty, from column 1 of the carrier row
                    ' selected in slueTransportista, and saved to strEnvio so later loads find it
                    ' already set; single quotes are doubled for the SQL literal.
                    If txtEnvio.Text = "" Then
                        Dim laFilaTransportista As Object = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                        If laFilaTransportista Is Nothing Then
                            txtEnvio.Text = ""
                        Else
                            txtEnvio.Text = CType(laFilaTransportista, DataRowView).Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE PreClientes SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    ' Same backfill for pickup: column 1 of the pickup carrier row is saved to
                    ' strRecogida only when the field is empty.
                    If txtRecogida.Text = "" Then
                        Dim laFilaRec As Object = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                        If laFilaRec Is Nothing Then
                            txtRecogida.Text = ""
                        Else
                            txtRecogida.Text = CType(laFilaRec, DataRowView).Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE PreClientes SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    CargarDatosVinculados()
                    CtlBarraMtoGestion1.aceVinculos.Visible = True

                    ' The series is the first character of the document number, e.g. "A00123"
                    ' gives "A", and it drives the rental checkbox handling.
                    slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)
                    ControlCheckAlquiler(slueSerie.EditValue)

                    ' Bank info is column 1 of the selected bank row, passed through QuitarNulo,
                    ' then three spaces and column 2; no matching row clears it.
                    Dim laFilaBanco As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    If laFilaBanco Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = objFunciones.QuitarNulo(CType(laFilaBanco, DataRowView).Row.ItemArray(1))
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(laFilaBanco, DataRowView).Row.ItemArray(2)
                    End If

                    ' The address is cleared when no delivery row matches; otherwise it is built
                    ' and saved only if still empty after loading, joining columns 1, 3, 4, 5 and
                    ' 6 with three spaces, while column 2 is skipped.
                    Dim laFilaDomi As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                    If laFilaDomi Is Nothing Then
                        txtInfoDomicilio.Text = ""
                    Else
                        If txtInfoDomicilio.Text = "" Then
                            txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(laFilaDomi, DataRowView).Row.ItemArray(1))
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(laFilaDomi, DataRowView).Row.ItemArray(3)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(laFilaDomi, DataRowView).Row.ItemArray(4)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(laFilaDomi, DataRowView).Row.ItemArray(5)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(laFilaDomi, DataRowView).Row.ItemArray(6)
                            objFunciones.ExecuteSql("UPDATE PreClientes SET strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    ' The counter is looked up in Contadores for the current series, under a table
                    ' name made of "PRESUPUESTOSVENTAS" followed by the year as an integer.
                    lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), CType(1, NumTipoDato), CType(0, NumTipoDato), ""))

                    ' Rental days count inclusively: start and return on the same day give 1, and
                    ' start on day 1 with return on day 3 gives 3. This applies only when both
                    ' values are dates and the rental box is checked.
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        If chkAlquiler.Checked = True Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    End If

                    ComprobarPendientes()
                    ' The bar is switched to CONSULTAS only while the utilities action is hidden;
                    ' the button visibility is applied either way.
                    If CtlBarraMtoGestion1.aceUtilidades.Visible = False Then CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    VisualizacionBotonesBarra("CONSULTAS")
                    CtlBarraMtoGestion1.Visible = True

                    BloquearControlesCONSULTA(False)
                Else
                    ' If the quotation is not found, the form is cleared and reset to series "A"
                    ' and the current year.
                    objMsgBoxVoz.Show("El Presupuesto no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    MostrarDetalles()
                    slueSerie.EditValue = "A"
                    txtAño.EditValue = Year(Now)
                End If
            End If
        Else
            If clsFunciones.sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Presupuesto no Existe", False, False, False, "", "")
            ' With an empty key, the form is prepared for a new document: fields cleared, toolbar
            ' cancelled, links hidden, and defaults of series "A" and the current year.
            objFunciones.BorrarPantalla(Me)
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            CtlBarraMtoGestion1.aceVinculos.Visible = False

            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            CargarDatosVinculados()

        End If
        ' The key is cleared on every path so a later call does not reload the same quotation.
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub

    ''' <summary>
    ''' Sums the customer's open due amounts into the pending badge, and is skipped for users
    ''' configured with bNoVerPrecios or SoloDocusUsu.
    ''' </summary>
    Private Sub ComprobarPendientes()
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then Exit Sub
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then Exit Sub

        ' A SUM without GROUP BY returns a single row whose value is NULL when nothing matches;
        ' QuitarNuloN makes that case compare as 0, so the badge is hidden. The customer code is
        ' formatted with the invariant culture.
        Dim SelectSQL As String = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & CLng(txtCodigo.EditValue).ToString(Globalization.CultureInfo.InvariantCulture)
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(SelectSQL)
        If dtDatos.Rows.Count > 0 Then
            Dim oRow As DataRow = dtDatos.Rows(0)
            If objFunciones.QuitarNuloN(oRow.Item("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
                nbInfoPendientes.Caption = ""
            Else
                nbInfoPendientes.Visible = True
                ' The total is shown rounded to two decimals, e.g. 1234.567 displays as 1234.57
                ' followed by the euro sign.
                nbInfoPendientes.Caption = "Importe Pendiente: " & objFunciones.Redondear(CDbl(objFunciones.QuitarNuloN(oRow.Item("nTotalPendiente"))), 2) & " €"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables per-column editing for the detail fields users may change; other columns keep their
    ''' designer setting.
    ''' </summary>
    Private Sub MarcarColumnasEditables()
        gridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("strSuministrado").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numPorDtoProve").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numSubTotal").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numPorDtoGasto1").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numPorDtoGasto2").OptionsColumn.AllowEdit = True

        gridDetallesView.Columns("cHora").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("cLocal").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("cPobla").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("cDura").OptionsColumn.AllowEdit = True
        gridDetallesView.Columns("numPrecioTarifa").OptionsColumn.AllowEdit = True
    End Sub


    ''' <summary>
    ''' Passing True makes the whole detail view editable and False makes it read-only, whatever the
    ''' parameter name suggests; per-column AllowEdit still applies on top.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bBloquear As Boolean)
        gridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub


#End Region


    ''' <summary>
    ''' Returns True only after the line passes its checks and prices and totals are recalculated.
    ''' It returns False when quantity or served is null in EDITAR mode, or when quantity is below
    ''' served. A lot left at zero quantity also reaches End Function and returns the default False.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then Return False
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then Return False
            ' In EDITAR mode, quantity cannot drop below what was already served: with 3 served, a
            ' new quantity of 2 is rejected and MostrarDetalles reloads the grid.
            If CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Pedidas", False, False, False, "", "")
                MostrarDetalles()
                Return False
            End If
        End If

        If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True And objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            MostrarDetalles()
        Else
            If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                Dim nNumDocu As String
                If txtNumeroDoc.Text = "" Then
                    nNumDocu = objFunciones.UsuarioNum
                Else
                    nNumDocu = txtNumeroDoc.Text
                End If

                If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                    Dim SelectSQL As String = "SELECT numCantidad, nIdConPreCliente FROM ConPreClientes " & "WHERE nIdConPreCliente= " & gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente") & " AND strNumPresupuesto ='" & Replace(nNumDocu, "'", "''") & "'"
                    Dim dtDatos As DataTable = objFunciones.LlenarDataTable(SelectSQL)

                    Dim oRow As DataRow
                    Dim nCantiOld As Single
                    ' The loop keeps the stored quantity of the last row returned, which is the
                    ' pre-edit quantity for this line id; it stays 0 if no row is found.
                    For Each oRow In dtDatos.Rows
                        nCantiOld = objFunciones.QuitarNuloN(oRow.Item("numCantidad"))
                    Next
                    ' Passing both the old and the new lot quantity lets the component rows scale
                    ' in proportion.
                    ModificarCantidadLotePresupuesto(nNumDocu, gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantiOld, objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
                End If
            End If

            If txtNumeroDoc.Text = "" Then txtNumeroDoc.Text = objFunciones.UsuarioNum
            ' The number is assigned first so that the reference query and the repricing target
            ' the same quotation key. RecalcularPrecios then covers every reference of the
            ' quotation, not only the edited line.
            RecalcularPrecios("SELECT strReferencia FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumPresupuesto", "nIdConPreCliente", txtNumeroDoc.Text, "ConPreClientes", chkAlquiler.Checked, "numPrecio", False)
            MostrarTotales()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Scales each component row of the lot by new/old. For example, a component of 4 with the lot
    ''' going from 2 to 3 becomes (4/2)*3 = 6. An old quantity of 0 leaves the component unchanged.
    ''' </summary>
    Private Sub ModificarCantidadLotePresupuesto(ByVal sNumeroPresu As String, ByVal sLote As String, ByVal nCanti As Single, ByVal nCantiOld As Single, ByVal numIdLoteConPre As Long)
        Dim SelSQL As String = "SELECT nIdConPreCliente, numServidas, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumeroPresu, "'", "''") & "' AND strLote='" & Replace(sLote, "'", "''") & "' AND nIdLoteCon=" & numIdLoteConPre
        Dim nCantidadCalculada As Single
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(SelSQL)
        Dim oRow As DataRow
        For Each oRow In dtDatos.Rows
            If nCantiOld <> 0 Then
                nCantidadCalculada = (oRow.Item("numCantidad") / nCantiOld) * nCanti
            Else
                nCantidadCalculada = oRow.Item("numCantidad")
            End If
            ' CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
            nCantidadCalculada = CInt(nCantidadCalculada)

            ' A component never ends below its served quantity: a computed 1 with 2 served is
            ' stored as 2.
            If oRow.Item("numServidas") > nCantidadCalculada Then
                nCantidadCalculada = oRow.Item("numServidas")
            End If

            ' Each update is pinned by quotation number, reference, line id and lot id, so only
            ' this lot's row changes.
            SelSQL = "UPDATE ConPreClientes " &
                "SET numCantidad=" & objFunciones.PuntosXComas(nCantidadCalculada, False) & " " &
                " WHERE strNumPresupuesto='" & Replace(sNumeroPresu, "'", "''") & "' AND " &
                      "strReferencia='" & Replace(oRow.Item("strReferencia").ToString(), "'", "''") & "' AND " &
                      "nIdConPreCliente=" & oRow.Item("nIdConPreCliente") & " AND " &
                      "nIdLoteCon=" & numIdLoteConPre
            objFunciones.ExecuteSql(SelSQL)
        Next
    End Sub


    ''' <summary>
    ''' Stores line numbers 1..N in current grid order. A wait form is shown for more than 40 rows
    ''' and closed under the same condition.
    ''' </summary>
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)
        Dim gridView1 As DevExpress.XtraGrid.Views.Grid.GridView = Me.gridDetallesView
        If gridDetallesView.RowCount = 0 Then Exit Sub

        If gridDetallesView.RowCount > 40 Then AbrirFrmEspere()

        ' All line numbers are zeroed first, so rows absent from the grid are left at 0 instead of
        ' keeping a stale number.
        Dim SelectSQL As String = "UPDATE ConPreClientes Set nNumLineaDocumento=0 WHERE strNumPresupuesto='" & Replace(If(txtNumeroDoc.Text <> "", txtNumeroDoc.Text, CStr(objFunciones.UsuarioNum)), "'", "''") & "'"
        objFunciones.ExecuteSql(SelectSQL)


        Dim i As Integer
        For i = 0 To gridDetallesView.RowCount - 1 Step 1
            ' Focus is moved to each row because its id is read through GetFocusedRowCellValue;
            ' focus ends on the last row.
            gridView1.FocusedRowHandle = i
            If txtNumeroDoc.Text <> "" Then
                SelectSQL = "UPDATE ConPreClientes SET nNumLineaDocumento=" & i + 1 & " WHERE nIdConPreCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente") & " AND strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
            Else
                SelectSQL = "UPDATE ConPreClientes SET nNumLineaDocumento=" & i + 1 & " WHERE nIdConPreCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente") & " AND strNumPresupuesto='" & objFunciones.UsuarioNum & "'"
            End If
            objFunciones.ExecuteSql(SelectSQL)
        Next
        If bNoSalirModo = False Then CtlBarraMtoGestion1.aceMoverLineas.Visible = True
        If gridDetallesView.RowCount > 40 Then CerrarFrmEspere()

        ' Unless bNoSalirModo is set, this leaves line-moving mode: the move action is shown
        ' again, the flag is cleared and dropping onto the grid is re-enabled.
        If bNoSalirModo = False Then
            bMoverLineasActivado = False
            gridDetalles.AllowDrop = True
        End If
    End Sub


End Class
