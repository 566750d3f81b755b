' Handles the order form's toolbar and navigation actions on order lines: cancelling pending
' quantities, deleting, duplicating, switching the line-reorder mode, adding annotation lines,
' pushing prices to the client's special conditions and checking rental availability. Most
' handlers write straight to the ConPedClientes table with SQL keyed on the order number, then
' refresh through CargarDocumento, MostrarDetalles or MostrarTotales. Shared form state links
' them: CtlBarraMtoGestion1.ModoBarra gates editing ("CONSULTAS" blocks it), while
' bMoverLineasActivado, _imageHelper and the OrderFieldName column together make up the reorder
' mode. Duplication depends on call order: the entry editors are filled, AltasLineasDetalle adds
' the line, then an UPDATE keyed on nIdLineaUpdate copies the formatting.
Imports System.Drawing
Imports DevExpress.Data
Imports DevExpress.Export
Imports DevExpress.Utils.Menu
Imports DevExpress.Tutorials
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSplashScreen
Imports Funciones
Imports Informes
Imports ModExportarRichtext

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "RowBand DRAG AND DROP PARA MOVER LINEAS"
    ' The DragImageHelper object is used to show cell drag images:
#End Region

#Region "EVENTOS BARRA NAVEGACION"
    Private Sub CtlBarraMtoGestion1_ClickAnularPendientes() Handles CtlBarraMtoGestion1.ClickAnularPendientes
        ' Users tied to a specific client (nonzero ClienteAsignado) cannot cancel pending
        ' quantities; the handler returns without any message.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Dim resp As MsgBoxResult
        ' Runs only on a saved order being viewed in consultation mode, so there is an order
        ' number to key the update on.
        If _
            CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And
            txtNumeroDoc.Text <> "" Then
            resp = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True)
            If resp = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                ' The change is logged as an incident before the table is touched.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc.Text, "Pendientes Anuladas")
                ' Setting numServidas to numCantidad on every line of the order makes served equal
                ' ordered, e.g. a line with 5 ordered and 2 served becomes 5 and 5; quotes are
                ' doubled so the number stays a valid SQL literal.
                objFunciones.ExecuteSql("UPDATE ConPedClientes SET numServidas=numCantidad WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                ' For rental orders with availability control on, the order's reservations are
                ' removed and the sDispo marks cleared, because no quantity is left pending.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    objDisponibilidad.EliminarDisponibilidad("Pedido", txtNumeroDoc.Text)
                    objFunciones.ExecuteSql("UPDATE ConPedClientes SET sDispo='' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
                ' Reloads the order so the grid shows the new served quantities.
                CargarDocumento()
            End If
        End If
    End Sub

    ' PEDIDOS
    Private Sub CtlBarraMtoGestion1_ClickSuprimirReferencias() Handles CtlBarraMtoGestion1.ClickSuprimirReferencias
        If GridDetallesView.RowCount = 0 Then Exit Sub
        ' Lines cannot be removed in consultation mode.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        EliminarLineasSeleccionadas()
        ' In ALTAS mode, once the last line is gone, nbCliPro is shown again.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then nbCliPro.Visible = True
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickDuplicarLineas() Handles CtlBarraMtoGestion1.ClickDuplicarLineas
        Dim resp As MsgBoxResult
        ' The confirmation carries a note that coefficients must be checked afterwards, since each
        ' copy takes the coefficient read from its source row.
        resp = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")
        If resp = MsgBoxResult.No Then Exit Sub
        ' Switches to detail page 6, where lstProcesos shows progress; DoEvents lets the list
        ' repaint before the loop blocks the UI.
        NavigationFrameDetalle.SelectedPageIndex = 6
        With lstProcesos
            .Items.Clear()
            .Items.Add("Iniciando Proceso de Duplicar Referencias...")
            .SelectedIndex = .Items.Count - 1
            Application.DoEvents()
        End With
        Dim bExistenLineas As Boolean
        With GridDetallesView
            AbrirFrmEspere()
            Dim fila As Long
            For fila = 0 To .SelectedRowsCount - 1
                ' Negative handles from GetSelectedRows are group rows in the DevExpress grid and
                ' hold no line data, so they are skipped.
                If Not .GetSelectedRows()(fila) < 0 Then
                    Dim nFila As Integer = .GetSelectedRows()(fila)
                    ' Each selected row's values are copied into the line entry editors so
                    ' AltasLineasDetalle adds the copy exactly as if it had been typed in.
                    txtReferencia.Text = .GetRowCellValue(nFila, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(nFila, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(nFila, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(nFila, "numPrecio")
                    txtImporte.Text = .GetRowCellValue(nFila, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(nFila, "numDto")
                    txtGrupoRef.Text = .GetRowCellValue(nFila, "strGrupoRef")
                    txtSubGrupoRef.Text = .GetRowCellValue(nFila, "strSubGrupoRef")
                    dtInicio.EditValue = .GetRowCellValue(nFila, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(nFila, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(nFila, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(nFila, "numCoeficiente")
                    ' A row with no coefficient gets 1.
                    If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1
                    AltasLineasDetalle("", True)
                    Dim sSql As String
                    ' The entry editors do not carry dates-as-stored or text formatting, so the
                    ' dates, bold/italic/strike/underline flags, font and colours are written onto
                    ' the new line afterwards; CLng turns each Boolean into a number (True gives
                    ' -1) and PuntosXComas formats decimals for SQL.
                    sSql = "UPDATE ConPedClientes SET " &
                                "fecFechaInicio=" & FechaSql(.GetRowCellValue(nFila, "fecFechaInicio")) & ", " &
                                "fecFechaFin=" & FechaSql(.GetRowCellValue(nFila, "fecFechaFin")) & ", " &
                                "bolNegrita=" & CLng(.GetRowCellValue(nFila, "bolNegrita")) & ", " &
                                "bolItalica=" & CLng(.GetRowCellValue(nFila, "bolItalica")) & ", " &
                                "bolTachado=" & CLng(.GetRowCellValue(nFila, "bolTachado")) & ", " &
                                "bolSubRayado=" & CLng(.GetRowCellValue(nFila, "bolSubRayado")) & ", " &
                                "strFuenteDescri='" & Replace(.GetRowCellValue(nFila, "strFuenteDescri") & "", "'", "''") & "', " &
                                "numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(nFila, "numFuenteSize")) & ", " &
                                "numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(nFila, "numColorFuente")) & ", " &
                                "numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(nFila, "numColorFondo")) & " " &
                                "WHERE nIdConPedCliente=" & nIdLineaUpdate
                    objFunciones.ExecuteSql(sSql)
                    bExistenLineas = True
                End If
            Next
        End With
        ' Totals, grid and notifications are refreshed only if at least one row was copied; with
        ' nothing selected the wait form is closed first so the message is not hidden behind it.
        If bExistenLineas Then
            MostrarTotales()
            MostrarDetalles()
            NotificacionesBarra()
            ' Hides aceCopiarLineas after a successful duplication.
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else
            CerrarFrmEspere()
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False)
        End If
        ' Returns the detail frame to its first page whatever the outcome.
        NavigationFrameDetalle.SelectedPageIndex = 0
        CerrarFrmEspere()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickMultiseleccion() Handles CtlBarraMtoGestion1.ClickMultiseleccion
        ' Leaves reorder mode: the drag helper is dropped, the buttons swap back and the order
        ' column is hidden.
        _imageHelper = Nothing
        CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
        CtlBarraMtoGestion1.aceMoverLineas.Visible = True
        bMoverLineasActivado = False
        GridDetallesView.Columns(OrderFieldName).Visible = False
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickOrganizarLineas() Handles CtlBarraMtoGestion1.ClickOrganizarLineas
        ' Reordering is only allowed in ALTAS or EDITAR mode.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False)
            Exit Sub
        End If
        ' With one line or none there is nothing to reorder.
        If GridDetallesView.RowCount > 1 Then
            bMoverLineasActivado = True
            ' Create a DragImageHelper object to provide visual feedback when cells are dragged:
            _imageHelper = New DragImageHelper(GridDetallesView)
            CtlBarraMtoGestion1.aceMultiseleccion.Visible = True
            CtlBarraMtoGestion1.aceMoverLineas.Visible = False
            GridDetallesView.Columns(OrderFieldName).Visible = True
            ' Other sorts are cleared so rows display strictly by OrderFieldName ascending,
            ' matching the positions being dragged.
            GridDetallesView.ClearSorting()
            GridDetallesView.Columns(OrderFieldName).SortOrder = ColumnSortOrder.Ascending
        Else
            objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False)
        End If
    End Sub

    'PEDIDOS
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim strSQL As String
        Dim NumTipoIva As Single, numTipoRE As Single
        Dim strCampos As String, strValores As String
        Dim nUsuario As String
        Dim nCoefi As Single
        Dim nFila As Long
        Dim nTipoIva As Integer
        ' Lines of an order without a number yet are keyed on the user number from UsuarioNum, so
        ' unsaved lines still belong to one document.
        If txtNumeroDoc.Text <> "" Then nUsuario = txtNumeroDoc.Text Else nUsuario = objFunciones.UsuarioNum
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' Rental days count both ends: from the 1st to the 3rd, DateDiff gives 2, plus 1
                ' is 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If
        'comprovamos el tipo de iva
        Select Case cboRegiIva.Text
            ' Under the General regime the VAT type comes from the "." article, or from the client
            ' when chkMonoIva is checked; its percentage is then read from TiposIva.
            Case "General"
                If Not chkMonoIva.Checked Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", 1, 0)
                Else
                    nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue)
                End If
                NumTipoIva = CSng(objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva))
            ' Recargo does the same and also reads the surcharge percentage; any regime text other
            ' than the three listed leaves both rates at 0.
            Case "Recargo"
                If Not chkMonoIva.Checked Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", 1, 0)
                Else
                    nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, 1)
                End If
                NumTipoIva = CSng(objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva))
                numTipoRE = CSng(objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva))
            ' Exempt lines carry no VAT or surcharge.
            Case "Exento"
                NumTipoIva = 0 : numTipoRE = 0
        End Select
        '-----------------------------------------
        Dim nIdLinea As Long = objFunciones.Contador("ContadorLineasDocs", "A")
        ' The same counter value becomes both the line id and nNumLineaDocumento, so the new line
        ' sorts after lines numbered from earlier counter values.
        strCampos = "nIdConPedCliente"
        strValores = nIdLinea
        strCampos &= ",strNumPedido"
        strValores &= ",'" & Replace(nUsuario, "'", "''") & "'"
        strCampos &= ",nNumLineaDocumento"
        strValores &= "," & nIdLinea
        ' The focused row is remembered so it can be refocused at the end when reorder mode is on.
        nFila = GridDetallesView.FocusedRowHandle
        strCampos &= ",strReferencia"
        ' Reference "." marks the line as an annotation rather than an article; other handlers
        ' here treat "." as having no availability.
        strValores &= ",'.'"
        strCampos &= ",strLote"
        strValores &= ",''"
        strCampos &= ",numCdAlmacen"
        strValores &= "," & slueAlmacen.EditValue
        strCampos &= ",numCantidad"
        strValores &= ",1"
        strCampos &= ",strGrupoRef"
        strValores &= ",''"
        strCampos &= ",strSubGrupoRef"
        strValores &= ",''"
        strCampos &= ",numTipoIVA"
        strValores &= "," & objFunciones.PuntosXComas(NumTipoIva)
        strCampos &= ",numTipoRE"
        strValores &= "," & objFunciones.PuntosXComas(numTipoRE)
        If chkAlquiler.Checked Then
            strCampos &= ",numDiasAlq"
            strValores &= "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)
            strCampos &= ",numCoeficiente"
            ' The coefficient is 1 when coefficients are disabled in configuration or
            ' struControlArticulo.bCoeficientePorUno is set; otherwise it is looked up in
            ' Coeficientes by the number of rental days.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                strValores &= ",1"
            Else
                If struControlArticulo.bCoeficientePorUno Then
                    strValores &= ",1"
                Else
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1 'dias
                    End If
                    nCoefi = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue)
                    strValores &= "," & objFunciones.PuntosXComas(nCoefi)
                End If
            End If
            If IsDate(dtFechaInicio.EditValue) Then
                strCampos &= ",fecFechaInicio"
                ' Only the first 10 characters of the date's text form are stored.
                strValores &= ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                strCampos &= ",fecFechaFin"
                strValores &= ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If
        strSQL = "INSERT INTO ConPedClientes (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSQL)
        ' Pending cell edits are discarded before prices are recalculated.
        modifiedCells.Clear()
        strSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes WHERE strNumPedido='" & Replace(nUsuario, "'", "''") & "'"
        ' Prices are recalculated across every line of the document, not only the new one, taking
        ' rental and general-expense settings into account.
        RecalcularPrecios(strSQL, "strNumPedido", "nIdConPedCliente", nUsuario, "ConPedClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
        ' In reorder mode the lines are renumbered and the order column shown again sorted
        ' ascending.
        If bMoverLineasActivado Then RenumerarLineas(True)
        If bMoverLineasActivado Then
            GridDetallesView.Columns(OrderFieldName).SortOrder = ColumnSortOrder.Ascending
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If
        ' When IgualarPresu is on and the order is being edited, the new line is mirrored into the
        ' quote linked to this order.
        If objConfiguracion.struConfiUsuarios.IgualarPresu And CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            strSQL = "SELECT DISTINCT sNumPresupuesto FROM ConPedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND ConPedClientes.sNumPresupuesto <> ''"
            Dim tblDatos As DataTable = objFunciones.LlenarDataTable(strSQL)
            If tblDatos.Rows.Count > 0 Then
                Dim row As DataRow = tblDatos.Rows(0)
                ' With exactly one linked quote it is used directly; with several,
                ' frmSelecPresuPedido is shown and the insert then uses sNumPresuIgualar as it
                ' stands after the dialog closes.
                If tblDatos.Rows.Count = 1 Then
                    sNumPresuIgualar = row("sNumPresupuesto")
                    InsertarLineaPresupuesto(CStr(txtNumeroDoc.Text), nIdLinea, sNumPresuIgualar, chkAlquiler.Checked)
                Else
                    Dim frmbv As New frmSelecPresuPedido
                    frmbv.sNumPedido = txtNumeroDoc.Text
                    frmbv.ShowDialog()
                    frmbv.Dispose()
                    InsertarLineaPresupuesto(CStr(txtNumeroDoc.Text), nIdLinea, sNumPresuIgualar, chkAlquiler.Checked)
                End If
            End If
        End If
        ' Focus goes back to the row that had it before the insert.
        If bMoverLineasActivado Then GridDetallesView.FocusedRowHandle = nFila
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickActuCondPreDto() Handles CtlBarraMtoGestion1.ClickActuCondPreDto
        ' A saved order is required, since its lines are read by order number.
        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Pedido.", False, False)
            Exit Sub
        Else
            Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Cliente?", False, True)
            If Not resp = Microsoft.VisualBasic.MsgBoxResult.Yes Then Exit Sub
            ' After confirmation, the order's references, prices and discounts are written to the
            ' client's special conditions.
            ActualizarPreciosDtosEspeciales(CStr(txtNumeroDoc.Text), "ConPedClientes", "strNumPedido", txtCodigo.EditValue, "Cliente")
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickDisponibilidad() Handles CtlBarraMtoGestion1.ClickDisponibilidad
        ' The focused line must have a reference; "." annotation lines have no availability to
        ' check and the availability panel is collapsed.
        If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False)
            Exit Sub
        Else
            If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then
                objMsgBoxVoz.Show("Esta Referencia no tiene Control de Disponibilidad", False, False)
                If CtlBarraMtoGestion1.aceDisponibilidad.Expanded Then CtlBarraMtoGestion1.aceDisponibilidad.Expanded = False
                Exit Sub
            End If
        End If
        ' Availability needs a saved order and both start and end dates on the focused line.
        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Consultar la Disponibilidad", False, False)
            Exit Sub
        ElseIf Not IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio")) Or Not IsDate(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin")) Then
            objMsgBoxVoz.Show("Esta Línea no tiene Fechas para Consultar la Disponibilidad", False, False)
            Exit Sub
        Else
            Dim frmd As New frmDisponibilidadMultiAlmacen
            ' Opens the multi-warehouse availability view for the focused reference over its date
            ' range.
            frmd.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"),
                                                  GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"),
                                                  GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
            frmd.ShowDialog()
            frmd.Dispose()
        End If
    End Sub

#End Region

End Class
