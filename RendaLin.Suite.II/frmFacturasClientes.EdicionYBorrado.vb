' Implements editing, cancelling and deleting for the customer invoice form. Edit and delete share
' two guards: an invoice posted to accounting, or one with a collected or remitted due date, is
' refused, and so is one that BloqueoDeRegistro reports as locked. Editar reloads the invoice,
' checks the lock and switches the toolbar, controls and grid columns into edit mode. Cancelar
' reverses whatever the toolbar's ModoBarra string says is in progress and returns the form to an
' empty query state. Eliminar deletes the invoice with its dependent rows; like a cancelled new
' invoice, it first returns stock for buy-sell articles and re-creates EAN entries for serial
' numbers.
Imports DevExpress.XtraScheduler

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts the invoice into edit mode. It stops early with bNoCambiar set when the invoice cannot
    ''' be changed, so code outside this method can see the refusal.
    ''' </summary>
    Private Sub Editar()
        Dim fila, iResp As Integer
        Dim bEncontrado, bBloqueo As Boolean

        With CtlVencimientosII1.GridVtosViewT

            ' With no document number there is nothing to load or lock.
            If txtNumeroDoc.Text = "" Then Exit Sub

            If chkContabilizada.Checked = True Then
                objMsgBoxVoz.Show("No se puede Modificar una Factura Contabilizada", False, False, False, "", "")
                bNoCambiar = True
                Exit Sub
            Else
                ' Fills the due-date grid first, because the loop below reads its rows.
                VerVencimientos(False)
                If .RowCount > 0 Then
                    For fila = 0 To .RowCount - 1
                        ' Only due dates that already have a receipt number are checked. Such a
                        ' row with bolPendiente False is treated as collected or remitted, and
                        ' that blocks editing.
                        If objFunciones.QuitarNulo(.GetRowCellValue(fila, "strNumRecibo")) <> "" Then
                            If .GetRowCellValue(fila, "bolPendiente") = False Then
                                objMsgBoxVoz.Show("No se puede Modificar una Factura con Vencimentos Cobrados o Remesados", False, False, False, "", "")
                                bNoCambiar = True
                                Exit Sub
                            End If
                        End If
                    Next fila
                End If
            End If
        End With

        ' Reloads the invoice from the database so editing starts from the stored values, not from
        ' what is on screen.
        obRegistros = objFunciones.ConsultarRegistroNew("FacClientes", "strNumFactura", txtNumeroDoc.Text, 1)

        If obRegistros.dsDatos IsNot Nothing Then
            ' Gets the position of the matched row inside FacClientes, which CargarDatosNew needs
            ' to fill the controls.
            iPos = obRegistros.dsDatos.Tables("FacClientes").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "FacClientes", obRegistros.dsDatos, iPos)
            ' The data is loaded before the lock check, so a refused edit still shows the current
            ' stored values. A True result means the record is already locked.
            bBloqueo = objBloqueos.BloqueoDeRegistro("FacClientes", txtNumeroDoc.Text)

            If bBloqueo = True Then
                bNoCambiar = True
                objMsgBoxVoz.Show("Factura Bloqueada por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
                NavigationFrameDetalle.SelectedPageIndex = 0
                Exit Sub
            End If

            ' Switches the toolbar only when it is not already in EDITAR, so the mode change is
            ' not repeated.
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

            ' Refreshes the tariff from the customer's current numTarifa, so edited lines price
            ' against the customer record as it is now.
            txtTarifa.EditValue = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
            CtlBarraMtoGestion1.aceImprimir.Visible = True
            NavigationFrameDetalle.SelectedPageIndex = 0
            BotonesGris()

            ' Backfills an empty shipping text from the selected carrier. It takes the second
            ' column of the lookup row and writes it straight to FacClientes, doubling single
            ' quotes in both values. If no carrier row is found, the field stays empty and nothing
            ' is written.
            If txtEnvio.Text = "" Then
                Dim drRow As DataRowView = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                If drRow Is Nothing Then
                    txtEnvio.Text = ""
                Else
                    txtEnvio.Text = drRow.Row.ItemArray(1)
                    objFunciones.ExecuteSql("UPDATE FacClientes SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
            End If

            ' Same backfill for the pickup text, using the pickup carrier lookup and the
            ' strRecogida column.
            If txtRecogida.Text = "" Then
                Dim drRow As DataRowView = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                If drRow Is Nothing Then
                    txtRecogida.Text = ""
                Else
                    txtRecogida.Text = drRow.Row.ItemArray(1)
                    objFunciones.ExecuteSql("UPDATE FacClientes SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
            End If

        End If

        ' This code runs even when the lookup returned no dataset.
        tnpAñadir.Visible = True
        ' Invoices that use special prices open on the special-prices footer page, and that
        ' toolbar button is highlighted in green.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If

        ' The group and subgroup columns of the detail grid are shown only while editing.
        ' EditarColumnas(False) in the cancel path goes with hiding them again.
        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

    End Sub

    ''' <summary>
    ''' Leaves the current toolbar mode and resets the form. It returns True only when the user
    ''' chooses to keep working on a new invoice that has lines. Every other path returns False,
    ''' including the EDITAR case, which refuses and leaves everything unchanged.
    ''' </summary>
    Private Function Cancelar() As Boolean
        Dim iResp, fila As Integer
        Dim bBorrada, bCompraVenta As Boolean
        Dim strTexto As String

        Cancelar = False
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                ' Confirmation is asked only when the new invoice already has lines. An empty
                ' draft is dropped silently.
                If GridDetallesView.RowCount > 0 Then
                    iResp = objMsgBoxVoz.Show("La Factura se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If iResp = MsgBoxResult.No Then
                        Cancelar = True
                        Exit Function
                    End If

                End If

                ' Runs while the grid still holds the draft lines, before they are deleted.
                AlmacenYDocsVinculados()

                ' Undoes the effects of each draft line. A buy-sell article gets an ENTRADA stock
                ' movement of its quantity into its warehouse. Otherwise, when bEanVencom is on,
                ' each serial in the '#'-separated strNumSeries goes to CrearEan, so "S1#S2" gives
                ' two calls.
                For fila = 0 To GridDetallesView.RowCount - 1
                    bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(fila, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                    If bCompraVenta = True Then
                        objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(fila, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(fila, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(fila, "numCantidad")))), 0)
                    End If
                    If bCompraVenta = False Then
                        If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                            If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(fila, "strNumSeries")) <> "" Then
                                Dim str1Serie As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(fila, "strNumSeries"))
                                Dim strArray() As String = Split(str1Serie, "#")
                                For i As Integer = 0 To strArray.Count() - 1
                                    CrearEan(GridDetallesView.GetRowCellValue(fila, "strReferencia"), strArray(i))
                                Next
                            End If
                        End If
                    End If
                Next fila

                ' Deletes the draft detail rows, which are stored with the current user's number
                ' in strNumFactura, not an invoice number.
                bBorrada = objFunciones.Eliminar_Registro("ConFacClientes", "strNumFactura", objFunciones.UsuarioNum, "'", "", "")

                CtlBarraMtoGestion1.ControlModo("CANCELAR")

                objFunciones.BorrarPantalla(Me)

            ' An invoice being edited cannot be cancelled and must be validated with F6. Exiting
            ' here skips the whole reset below.
            Case "EDITAR"
                objMsgBoxVoz.Show("La Factura se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False, "No se puede Cancelar. Pulse F6 para Validar.", "")
                Exit Function
            ' These modes only need the invoice lock released before the toolbar is reset.
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        VisualizacionBotonesBarra("CANCELAR")

        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' Releases the lock for every mode that reaches this point. In ALTAS the document number
        ' may be empty.
        objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)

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

        ' Defaults the year to the current one and, below, the series to "A". The last-number
        ' caption further down depends on both.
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
        cmdActuContrato.Visible = False

        ' Reads the last used number from Contadores. The column is named by the selected series,
        ' and the row is the one whose NomTabla is "FACTURAVENTAS" followed by the year; series A
        ' selects column A of that year's row.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, ""))

        txtNumero.Focus()

    End Function

    ''' <summary>
    ''' Fills the series lookup from SeriesCli. The optional filter defaults to empty.
    ''' </summary>
    Private Sub CargarSeries(Optional sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, sFiltro)
    End Sub

    ''' <summary>
    ''' Deletes the current invoice after checks run in this order: user permission, confirmation if
    ''' linked to an event, posted status, collected or remitted due dates, record lock, and a final
    ''' confirmation.
    ''' </summary>
    Private Sub Eliminar()
        Dim iResp, fila, fila2 As Integer
        Dim bBorrada, bBloqueo, bCompraVenta As Boolean
        Dim strRef, strCantidad, strSerie, strDoc As String

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Facturas", False, False, False, "", "")
            Exit Sub
        End If

        ' Deletion of an invoice linked to an event must be confirmed; any answer other than Yes
        ' aborts.
        If txtIdEvento.EditValue <> 0 Then
            iResp = objMsgBoxVoz.Show("Esta Factura está Vinculado a un Evento" & vbCrLf & "¿Desea Eliminarlo?" & vbCrLf & vbCrLf & "NOTA:" & vbCrLf & "Se Recalculará el Evento", False, True, False, "", "")
            If iResp <> MsgBoxResult.Yes Then Exit Sub
        End If

        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Eliminar una Factura Contabilizada", False, False, False, "", "")
            Exit Sub
        Else

            VerVencimientos(False)
            If CtlVencimientosII1.GridVtosViewT.RowCount > 0 Then
                For fila2 = 0 To CtlVencimientosII1.GridVtosViewT.RowCount - 1
                    If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(fila2, "strNumRecibo")) <> "" Then
                        If Not CBool(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(fila2, "bolPendiente")) Then
                            objMsgBoxVoz.Show("No se puede Eliminar una Factura con Vencimentos Cobrados o Remesados", False, False, False, "", "")
                            Exit Sub
                        End If
                    End If
                Next fila2
            End If
        End If

        ' Unlike in Editar, nothing is reloaded before the lock check; a True result aborts.
        bBloqueo = objBloqueos.BloqueoDeRegistro("FacClientes", txtNumeroDoc.Text)

        If bBloqueo = True Then
            objMsgBoxVoz.Show("Factura Bloqueada por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
            Exit Sub
        End If

        ' The toolbar stays in ELIMINAR while the final question is open. The No branch switches
        ' it back to CONSULTAS.
        CtlBarraMtoGestion1.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        iResp = objMsgBoxVoz.Show("Desea eliminar la Factura Seleccionada?", False, True, False, "", "")

        If iResp = MsgBoxResult.Yes Then
            If txtNumPresu.Text <> "" Then 'Elimino el Vinculo si para ser Reutilizado posteriormente
                objFunciones.ExecuteSql("UPDATE PreClientes SET strNumFactura='' WHERE strNumPresupuesto='" & Replace(txtNumPresu.Text, "'", "''") & "'")
            End If
            ' For rental invoices a control line is recorded while the toolbar mode is still
            ' ELIMINAR.
            If chkAlquiler.Checked = True Then InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Factura Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            AlmacenYDocsVinculados()
            For fila = 0 To GridDetallesView.RowCount - 1
                ' Builds the audit text one line per detail: reference, description, quantity,
                ' price, discount and amount.
                strDoc = strDoc & "   " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(fila, "strReferencia")) & " " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(fila, "strDescripcion")) & vbCrLf & "Cantidad: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(fila, "numCantidad"))) & "     Precio :  " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(fila, "numPrecio"))) & "     % Dto: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(fila, "numDto"))) & "     Importe: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(fila, "numImporte"))) & vbCrLf
                bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(fila, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                If bCompraVenta = True Then
                    ' Only lines whose nIdConAlbCliente is 0 get their quantity returned to stock;
                    ' the other lines are left untouched.
                    If GridDetallesView.GetRowCellValue(fila, "nIdConAlbCliente") = 0 Then
                        objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(fila, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(fila, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(fila, "numCantidad")))), 0)
                    End If
                End If
                If bCompraVenta = False Then
                    If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(fila, "strNumSeries")) <> "" Then
                            Dim str1Serie As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(fila, "strNumSeries"))
                            Dim strArray() As String = Split(str1Serie, "#")
                            For i As Integer = 0 To strArray.Count() - 1
                                CrearEan(GridDetallesView.GetRowCellValue(fila, "strReferencia"), strArray(i))
                            Next
                        End If
                    End If
                End If
            Next fila
            ' Puts a header in front of the collected lines before the text is logged as an
            ' incident against the invoice number.
            strDoc = "Factura Venta Nº: " & txtNumeroDoc.Text & " ELIMINADA" & vbCrLf & "COPOSICIÓN:" & vbCrLf & strDoc
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", txtNumeroDoc.Text, strDoc)

            ' Deletes the header, the detail lines and the VAT summary rows. The VAT rows are
            ' narrowed to strTipoDocumento 'Fac Ven'.
            bBorrada = objFunciones.Eliminar_Registro("FacClientes", "strNumFactura", txtNumeroDoc.Text, "'", "", "")

            bBorrada = objFunciones.Eliminar_Registro("ConFacClientes", "strNumFactura", txtNumeroDoc.Text, "'", "", "")

            bBorrada = objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc.Text, "'", "strTipoDocumento", "Fac Ven")

            ' Removes the invoice's due dates and its FacClientes entries in XDiario.
            objFunciones.ExecuteSql("DELETE FROM VtosClientes WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")

            objFunciones.ExecuteSql("DELETE FROM XDiario WHERE sDOCUMENTO='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND TABLA='FacClientes'")
            ' Removes pending-collection calendar entries whose nIdDocumento starts with the
            ' invoice number followed by '·'. Including the separator in the LEFT length keeps
            ' near matches out: for "A-12", LEFT(nIdDocumento, 5) must equal "A-12·", so
            ' "A-123·..." does not match.
            objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND LEFT(nIdDocumento, " & Len(txtNumeroDoc.Text) + 1 & ")='" & Replace(txtNumeroDoc.Text, "'", "''") & "·'")

            Dim strCifEmp As String = objConfiguracion.struConfiGeneral.CifEmp
            ' Extra cleanup runs only when the configured CifEmp equals one of the two listed
            ' values.
            Select Case strCifEmp
                Case "B03507647", "B54590831"
                    objFunciones.ExecuteSql("DELETE FROM CategoriasAyto_Hucha WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
            End Select

            ' Clears the invoice number from the linked repair order and SAT record so they can be
            ' invoiced again.
            If txtOrdenRep.Text <> "" Then
                objFunciones.ExecuteSql("UPDATE OrdenReparacion SET strNumFactura='' WHERE strNumOrden='" & Replace(txtOrdenRep.Text, "'", "''") & "'")
                objFunciones.ExecuteSql("UPDATE SAT_Clientes SET strNumFactura='' WHERE strNumOrdenCli='" & Replace(txtOrdenRep.Text, "'", "''") & "'")
            End If

            ' Resets the form to a blank query state with series "A" and the current year, as
            ' Cancelar does.
            objFunciones.BorrarPantalla(Me)
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)

            CargarDatosVinculados()

            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            VisualizacionBotonesBarra("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbInfoPendientes.Visible = False

            txtNumero.Focus()

        Else
            ' The user declined: the controls, toolbar and columns go back to query mode, and the
            ' lock is released.
            BloquearControlesCONSULTA(False)
            BloquearDesbloquear(False)
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
            EditarColumnas(False)
        End If
    End Sub

End Class
