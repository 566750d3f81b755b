' Handles the working side of the customer order form: deleting detail lines, keeping start and
' return dates consistent across lines, opening an order on request from another form, printing,
' and switching between new entry, editing and cancel. The mode string in
' CtlBarraMtoGestion1.ModoBarra ("ALTAS", "EDITAR", "CONSULTAS" and others) gates most of these
' actions; Altas and Editar move the form into their mode, and Cancelar returns it to browsing
' through ControlModo("CANCELAR"). While an order has no number yet, its lines in ConPedClientes
' are addressed by objFunciones.UsuarioNum; once numbered, txtNumeroDoc.Text is used instead.
' Editar takes a record lock through objBloqueos, and Cancelar releases it.
Imports Funciones.clsFunciones
Imports Funciones

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card


Imports System.Data.SqlClient
Imports DevExpress.Data.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit.Import.Html

Partial Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Tratamiento de Datos"

    ''' <summary>
    ''' Deletes the selected detail lines after permission and confirmation checks, calling
    ''' EliminarLinea for each accepted row, then removes the rows from the grid and refreshes
    ''' totals, sort order and statistics.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()

        Dim cont As Integer

        Dim Fila As Integer
        Dim Me_GridLook As BandedGridView
        Dim msgResult As MsgBoxResult

        Me_GridLook = GridDetallesView

        ' Focus leaves the grid and DoEvents lets pending UI messages run before the selection is
        ' read.
        txtReferencia.Focus()

        Application.DoEvents()

        ' The user-level ban on deleting details applies only outside new-entry mode; while the
        ' order is in ALTAS any line may be removed.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
                Exit Sub
            End If
        End If

        If Me_GridLook.SelectedRowsCount = 0 Then Exit Sub

        ' With exactly one row selected, the prompt shows the reference and description of the
        ' focused row, not of a row looked up through the selection list.
        If Me_GridLook.SelectedRowsCount = 1 Then
            msgResult = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia: ", False, True, False, objFunciones.QuitarNulo(Me_GridLook.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(Me_GridLook.GetFocusedRowCellValue("strDescripcion")) & ".?", "")
            If msgResult <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        Else
            msgResult = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "")
            If msgResult <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        ' When manual line ordering is active, lines are renumbered before any are deleted.
        If bMoverLineasActivado Then
            RenumerarLineas(True)
        End If

        Dim strNum As String

        ' Negative handles, which the grid uses for group rows, are skipped. Rows whose reference
        ' is "." are deleted without further checks. Other rows are refused if they already have
        ' quantities delivered (numServidas), or if they have barcodes read (numLeidas) while the
        ' load order mode is "Igualar al Pedido".
        For cont = 0 To Me_GridLook.SelectedRowsCount - 1
            If Me_GridLook.GetSelectedRows()(cont) >= 0 Then
                Fila = Me_GridLook.GetSelectedRows()(cont)
                If objFunciones.QuitarNulo(Me.GridDetallesView.GetRowCellValue(Fila, "strReferencia")) = "." Then
                    EliminarLinea(Fila)
                Else

                    If cboOrdenCarga.Text = "Igualar al Pedido" Then
                        If Me.GridDetallesView.GetRowCellValue(Fila, "numLeidas") > 0 Then
                            objMsgBoxVoz.Show("No se Puede Eliminar una Referencia con Códigos de Barras Reservados/Alquilados", False, False, False, "Consulte la Orden de Carga", "")
                            ' If the first selected row is refused, the method ends before any
                            ' EliminarLinea call, so nothing is deleted. Otherwise, for example
                            ' with three rows selected and the second refused, the first row has
                            ' already gone through EliminarLinea. DeseleccionarDesde(view, 1) then
                            ' runs and the loop stops, so only rows still selected are removed
                            ' below.
                            If cont = 0 Then Exit Sub
                            DeseleccionarDesde(GridDetallesView, cont)
                            Exit For
                        End If
                    End If

                    If CInt(Me.GridDetallesView.GetRowCellValue(Fila, "numServidas")) > 0 Then
                        objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Albaranadas.", False, False, False, "", "")
                        If cont = 0 Then Exit Sub
                        DeseleccionarDesde(GridDetallesView, cont)
                        Exit For
                    End If

                    EliminarLinea(Fila)
                End If
            End If
        Next
        ' Rows leave the view only after the loop, so the row handles read inside the loop keep
        ' pointing at the same rows.
        Me_GridLook.DeleteSelectedRows()
        Me_GridLook.UpdateCurrentRow()

        MostrarTotales()

        ' Sorting by the ordering column is restored and the column is shown again after the
        ' deletion.
        If bMoverLineasActivado Then

            Me_GridLook.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            Me_GridLook.Columns(OrderFieldName).Visible = True

        End If

        Application.DoEvents()

        ' Once no lines remain, the customer selector can be used again.
        If Me_GridLook.RowCount = 0 Then slueNombre.Enabled = True

        ' The statistics key is the user number while the order is unnumbered, otherwise the order
        ' number.
        If txtNumeroDoc.Text = "" Then
            strNum = objFunciones.UsuarioNum
        Else
            strNum = txtNumeroDoc.Text
        End If

        CalcularPartidasEstadisticas(strNum)

    End Sub

    ''' <summary>
    ''' Keeps the start and return dates consistent. It can also write new dates onto every line
    ''' and, for rentals, recompute the rental days. It does nothing while browsing.
    ''' </summary>
    Private Sub ControlFechas(bCambioFechas As Boolean)

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        ' A return date earlier than the start is corrected to the start date, and the method
        ' stops there. For example, start 10/05 and return 08/05 make the return 10/05, with no
        ' propagation and no day count.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        ' Propagation runs only when the caller reports a date change, both dates are valid and
        ' the grid has lines.
        If bCambioFechas Then
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If GridDetallesView.RowCount > 0 Then
                    Dim msgResult As MsgBoxResult
                    Dim strNum As String

                    If txtNumeroDoc.Text = "" Then
                        strNum = objFunciones.UsuarioNum
                    Else
                        strNum = txtNumeroDoc.Text
                    End If
                    msgResult = objMsgBoxVoz.Show("¿Desea Actualizar las nuevas Fechas de Inicio y Devolución en Todas las Líneas?", False, True, False, "", "")
                    If msgResult = MsgBoxResult.Yes Then

                        ' A single non-"." line linked to a quote (nIdConPreCliente not 0) blocks
                        ' the whole update. The header dates are then put back from stored values:
                        ' for an unnumbered order from the line table, and for a numbered order
                        ' from PedClientes.
                        For i As Integer = 0 To GridDetallesView.RowCount - 1
                            If objFunciones.QuitarNulo(Me.GridDetallesView.GetRowCellValue(i, "strReferencia")) <> "." Then
                                If objFunciones.QuitarNulo(Me.GridDetallesView.GetRowCellValue(i, "nIdConPreCliente")) <> 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que vengan de un Presupuesto", False, False, False, "", "")
                                    If txtNumeroDoc.Text = "" Then
                                        dtFechaInicio.EditValue = CDate(objFunciones.Vinculo("ConPedClientes", "fecFechaInicio", "strNumPedido", strNum, NumTipoDato.Fecha, NumTipoDato.Texto, ""))
                                        dtFechaDevol.EditValue = CDate(objFunciones.Vinculo("ConPedClientes", "fecFechaFin", "strNumPedido", strNum, NumTipoDato.Fecha, NumTipoDato.Texto, ""))
                                    Else
                                        dtFechaInicio.EditValue = CDate(objFunciones.Vinculo("PedClientes", "fecFechaSolicitud", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Fecha, NumTipoDato.Texto, ""))
                                        dtFechaDevol.EditValue = CDate(objFunciones.Vinculo("PedClientes", "fecFechaEntrega", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Fecha, NumTipoDato.Texto, ""))
                                    End If
                                    Exit Sub
                                End If
                            End If
                        Next

                        ' Availability is rebuilt from the grid before the line dates are
                        ' overwritten in the database. The UPDATE writes dd/MM/yyyy dates to every
                        ' line of the order, and MostrarDetalles reloads the grid from those rows.
                        ReconstruirDisponibilidadRejilla()

                        objFunciones.ExecuteSql("UPDATE ConPedClientes SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumPedido='" & Replace(strNum, "'", "''") & "'")
                        MostrarDetalles()
                    End If
                End If
            End If
        End If

        ' Rental days count both ends: start 01/03 and return 03/03 give DateDiff 2 + 1 = 3. This
        ' runs whether or not the user accepted the propagation, but not in new-entry mode.
        If chkAlquiler.Checked And CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If

        ' The second pair of date editors always ends up mirroring the header dates.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

    End Sub

    ''' <summary>
    ''' Opens an order from elsewhere in the application. It is allowed only while the form is
    ''' browsing or has no mode yet, so an order being entered or edited is never replaced.
    ''' </summary>
    Public Sub AbrirDesdeOtroFormulario(ByVal strCodigo As String)

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" And CtlBarraMtoGestion1.ModoBarra <> Nothing Then
            objMsgBoxVoz.Show("No se Puede Cargar el Pedido en este Momento", False, False, False, "", "")
            Me.Focus()
            Exit Sub
        End If

        ' The form becomes an MDI child of the main window. It is shown before loading, and the
        ' code is stored in sItemBuscarKeyDown before CargarDocumento runs.
        Me.MdiParent = frmPrincipal
        Me.Show()
        sItemBuscarKeyDown = strCodigo
        CargarDocumento()
        Me.Focus()

    End Sub

    ''' <summary>
    ''' Opens the report selection for sales orders.
    ''' </summary>
    Private Sub Informes()

        objInformes.MuestraInformes("Pedido de Ventas")

    End Sub

    ''' <summary>
    ''' Previews the current order; it requires an order number.
    ''' </summary>
    Private Sub Imprimir()

        If txtNumeroDoc.Text = "" Then Exit Sub

        ' The special-prices notice only informs the user; printing still goes ahead.
        If chkUtilPREesp.Checked Then
            objMsgBoxVoz.Show("Este Pedido Utiliza Precios Especiales, Seleccione el Informe adecuado", False, False, False, "", "")
        End If

        ' With manual line ordering active, lines are renumbered first so the printed order
        ' follows the grid.
        If bMoverLineasActivado Then
            RenumerarLineas(True)
        End If

        objInformes.VistaPrevia("PedClientes", txtNumeroDoc.Text, txtCodigo.EditValue, "strNumPedido", chkAlquiler.Checked, "", False)

    End Sub

#End Region

#Region "Procedimientos Controles"

    ''' <summary>
    ''' Starts a new order. It clears the form, applies defaults (series "A", today's date),
    ''' switches the toolbar to ALTAS and prepares the detail grid for entry. Unless bNoDesplegar is
    ''' set, it finishes by opening the customer list.
    ''' </summary>
    Public Sub Altas(Optional ByVal bNoDesplegar As Boolean = False)

        objFunciones.BorrarPantalla(Me)
        NavigationFrameDetalle.SelectedPageIndex = 0

        slueSerie.Text = "A"
        AsignarValoresDefecto()
        dtFecha.EditValue = Now
        CtlBarraMtoGestion1.aceVinculos.Visible = False
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        slueNombre.Focus()
        CargarDatosVinculados()
        EditarColumnas(True)

        NavigationAltasRef.SelectedPageIndex = 1

        Application.DoEvents()
        VisualizacionBotonesBarra("CANCELAR")
        ' ControlModo("ALTAS") runs between the two VisualizacionBotonesBarra calls. The later
        ' ModoBarra = "ALTAS" checks take effect only if the mode was left at ALTAS.
        CtlBarraMtoGestion1.ControlModo("ALTAS")

        nbModoBarra.Caption = "ALTAS"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            picVerFirma.Visible = False
        End If

        ' The default load order mode comes from the user's settings, and only when barcode use is
        ' enabled globally.
        If objConfiguracion.struConfiGeneral.UtilEan Then
            If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido Then
                cboOrdenCarga.Text = "Igualar al Pedido"
            Else
                cboOrdenCarga.Text = "Independiente"
            End If
        End If

        slueNombre.Enabled = True

        VisualizacionBotonesBarra("ALTAS")

        ComprobarPendientes()
        nbAltaCliPro.Visible = True

        NavigationFrameDetalle.SelectedPageIndex = 0


        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            CtlBarraMtoGestion1.BotonCrearDocDeDoc = True
        End If

        'Números de Pedidos
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "PEDIDOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Fecha, NumTipoDato.Numerico, "")

        MostrarDetalles()

        CtlBarraMtoGestion1.aceDetalles.Visible = True
        CtlBarraMtoGestion1.aceUtilidades.Visible = True

        ControlInfoModo()

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            NavigationAltasRef.SelectedPageIndex = 1
            tnpAñadir.Visible = True
        End If

        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

        Application.DoEvents()
        BloquearControlesCONSULTA(True)
        If bNoDesplegar Then Exit Sub
        slueNombre.ShowPopup()

    End Sub

    ''' <summary>
    ''' Puts the current order into edit mode. Closed orders are refused and bNoCambiar is set. The
    ''' record is reloaded from PedClientes before the lock is requested, so a locked order's data
    ''' is still shown when access is refused.
    ''' </summary>
    Private Sub Editar()

        If txtNumeroDoc.Text = "" Then Exit Sub

        If chkCerrado.Checked Then
            objMsgBoxVoz.Show("No se puede Modificar un Pedido Cerrado", False, False, False, "", "")
            bNoCambiar = True
            Exit Sub
        End If

        obRegistros = objFunciones.ConsultarRegistroNew("PedClientes", "strNumPedido", txtNumeroDoc.Text, 1)
        If Not obRegistros.dsDatos Is Nothing Then
            iPos = obRegistros.dsDatos.Tables("PedClientes").Rows.IndexOf(obRegistros.drFila)

            objFunciones.CargarDatosNew(Me, "PedClientes", obRegistros.dsDatos, iPos)

            Dim bNoAcceso As Boolean = objBloqueos.BloqueoDeRegistro("PedClientes", txtNumeroDoc.Text)
            If bNoAcceso Then
                bNoCambiar = True
                objMsgBoxVoz.Show("Registro Bloqueado por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
                NavigationFrameDetalle.SelectedPageIndex = 0
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then
                CtlBarraMtoGestion1.ControlModo("EDITAR")
            End If

            ComprobarControlesObligados(False)
            DxValidationProvider1.Validate()

            BloquearControlesCONSULTA(True)
            BloquearDesbloquear(True)
            CtlBarraMtoGestion1.aceVinculos.Visible = False

            EditarColumnas(True)

            CtlBarraMtoGestion1.BotonCrearDocDeDoc = True

            VisualizacionBotonesBarra("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"

            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False

            ' The tariff is read again from the customer record, not taken from the loaded order.
            txtTarifa.EditValue = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

            CtlBarraMtoGestion1.aceImprimir.Visible = True

            NavigationFrameDetalle.SelectedPageIndex = 0
            BotonesGris()

            ' For rental orders with barcodes, a load order mode that is already chosen can no
            ' longer be changed during editing.
            If objConfiguracion.struConfiGeneral.UtilEan And chkAlquiler.Checked Then
                If cboOrdenCarga.Text <> "" Then
                    cboOrdenCarga.Enabled = False
                End If
            End If

            Dim rowView As Object

            ' Empty shipping and pickup texts are filled from the second column of the selected
            ' carrier's lookup row. Each is written straight to PedClientes, before the edit is
            ' validated.
            If txtEnvio.Text = "" Then
                rowView = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                If rowView Is Nothing Then
                    txtEnvio.Text = ""
                Else
                    Dim DRV As System.Data.DataRowView = DirectCast(rowView, System.Data.DataRowView)
                    Dim DR As DataRow = DRV.Row
                    txtEnvio.Text = DR.ItemArray.GetValue(1)

                    objFunciones.ExecuteSql("UPDATE PedClientes SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
            End If

            If txtRecogida.Text = "" Then
                rowView = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                If rowView Is Nothing Then
                    txtRecogida.Text = ""
                Else
                    Dim DRV As System.Data.DataRowView = DirectCast(rowView, System.Data.DataRowView)
                    Dim DR As DataRow = DRV.Row
                    txtRecogida.Text = DR.ItemArray.GetValue(1)

                    objFunciones.ExecuteSql("UPDATE PedClientes SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
            End If

            cmdFacturarDoc.Visible = False
        End If

        ' These lines run even when the record could not be loaded, though not when the lock was
        ' refused.
        tnpAñadir.Visible = True
        If chkUtilPREesp.Checked Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If

        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

    End Sub

    ''' <summary>
    ''' Leaves the current mode and resets the form to browsing. It returns True only when the user
    ''' declines to discard a new order that has lines; every other path returns False, including
    ''' the EDITAR refusal.
    ''' </summary>
    Private Function Cancelar() As Boolean

        Dim i As Integer

        Select Case CtlBarraMtoGestion1.ModoBarra

            Case "ALTAS"

                If GridDetallesView.RowCount > 0 Then
                    i = objMsgBoxVoz.Show("El Pedido se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")

                    If i = MsgBoxResult.No Then
                        Return True
                    End If
                End If
                ' Discarding a new order removes its rental availability entries when availability
                ' control is on. It also deletes the temporary lines stored under the user number.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then objDisponibilidad.EliminarDisponibilidad("Pedido", txtNumeroDoc.Text)
                objFunciones.Eliminar_Registro("ConPedClientes", "strNumPedido", objFunciones.UsuarioNum, "'", "", "")
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)

            ' Editing cannot be cancelled; the user must validate instead, and the method returns
            ' before any reset.
            Case "EDITAR"
                objMsgBoxVoz.Show("El Pedido se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False, "No se puede Cancelar. Pulse F6 para Validar.", "")
                If objConfiguracion.struConfiGeneral.UtilEan And chkAlquiler.Checked Then
                    cboOrdenCarga.Enabled = True
                End If
                Exit Function
            ' Browsing-type modes release the lock here, and it is released again below for every
            ' mode that reaches the common reset.
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"

                objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

        End Select

        VisualizacionBotonesBarra("CANCELAR")
        nbModoBarra.Caption = "CONSULTAS"

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        BorrarDatos()

        NavigationFrameDetalle.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0
        NavigationAltasRef.SelectedPageIndex = 0

        ComprobarControlesObligados(True)

        objFunciones.BorrarPantalla(Me)
        CargarDatosVinculados()
        nbInfoPendientes.Visible = False
        GridDetalles.Enabled = True
        txtTarifa.Enabled = True
        BloquearControlesCONSULTA(False)

        BloquearDesbloquear(False)

        ' The reset returns the year to the current one, the series to "A" and the rental flag to
        ' off, and hides the new-entry panels, so the next Altas starts from a known state.
        txtAño.EditValue = Year(Now)

        EditarColumnas(False)
        CtlBarraMtoGestion1.aceVinculos.Visible = False
        CargarSeries()
        slueSerie.EditValue = "A"
        chkAlquiler.Checked = False
        nbAltaCliPro.Visible = False
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

        'Números de Pedidos
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "PEDIDOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Fecha, NumTipoDato.Numerico, "")

        txtNumero.Focus()

    End Function

    ''' <summary>
    ''' Fills the series lookup from SeriesCli, passing on the optional filter.
    ''' </summary>
    Private Sub CargarSeries(Optional ByVal sFiltro As String = "")

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, sFiltro)

    End Sub

#End Region

End Class
