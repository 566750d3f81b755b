' Handles editing, cancelling and deleting a customer delivery note (albarán) shown on the form,
' and reverses the side effects a note has on stock and on linked customer orders. Editar loads
' the note by number, checks the record lock, switches the toolbar to EDITAR and fills empty
' shipping and pickup texts from the chosen carriers, writing them to AlbClientes at once.
' Cancelar branches on the toolbar mode; in ALTAS it calls AlmacenYDocsVinculados and returns
' stock line by line before dropping the temporary lines. Eliminar performs the same reversals for
' a saved note, logs its lines, then deletes header, lines and VAT summary. Each of them reads the
' detail grid and txtNumeroDoc, and they share the lock kept through objBloqueos.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Editar()
        Dim bblog As Boolean
        Dim xrParecido As Object
        Dim sSql As String

        ' Without a document number there is nothing to load, so it leaves before any mode or lock
        ' change.
        If txtNumeroDoc.Text = "" Then Exit Sub

        ' A closed note is never opened for editing; bNoCambiar is raised before leaving.
        If chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Albarán Cerrado", False, False)
            bNoCambiar = True
            Exit Sub
        End If

        ' The row found is located in the returned table so that CargarDatosNew binds the form to
        ' that same row through iPos.
        obRegistros = objFunciones.ConsultarRegistroNew("AlbClientes", "strNumAlbaran", txtNumeroDoc.Text, 1)
        If Not obRegistros.dsDatos Is Nothing Then
            iPos = obRegistros.dsDatos.Tables("AlbClientes").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "AlbClientes", obRegistros.dsDatos, iPos)
            ' A True result is handled as the note being locked by someone else, so editing is
            ' refused and the detail page reset.
            bblog = objBloqueos.BloqueoDeRegistro("AlbClientes", txtNumeroDoc.Text)
            If bblog Then
                bNoCambiar = True
                objMsgBoxVoz.Show("Albarán Bloqueado por el Usuario " & objFunciones.Usuario, False, False)
                NavigationFrameDetalle.SelectedPageIndex = 0
                Exit Sub
            Else
                ' The toolbar mode is only switched when it is not already EDITAR.
                If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then CtlBarraMtoGestion1.ControlModo("EDITAR")

                ComprobarControlesObligados(False)
                DxValidationProvider1.Validate()
                BloquearControlesCONSULTA(True)
                BloquearDesbloquear(True)
                CtlBarraMtoGestion1.aceVinculos.Visible = False
                CtlBarraMtoGestion1.BotonCrearDocDeDoc = True
                EditarColumnas(True)

            End If
            VisualizacionBotonesBarra("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"

            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            ' The tariff is re-read from the customer record each time editing starts, so it
            ' follows the customer's current tariff.
            txtTarifa.EditValue = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", txtCodigo.EditValue, 0, NumTipoDato.Numero)

            CtlBarraMtoGestion1.aceImprimir.Visible = True

            NavigationFrameDetalle.SelectedPageIndex = 0
            BotonesGris()

            ' An empty shipping text is filled from the second column of the selected carrier's
            ' row and saved to AlbClientes straight away, apart from any later save of the form.
            ' Single quotes are doubled for the SQL literal, so O'Hara is sent as O''Hara.
            If txtEnvio.Text = "" Then
                xrParecido = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                If xrParecido Is Nothing Then
                    txtEnvio.Text = ""
                Else
                    txtEnvio.Text = CType(xrParecido, DataRowView).Row.ItemArray(1)
                    sSql = "UPDATE AlbClientes SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)
                End If
            End If

            ' Same fill-and-save step for the pickup carrier, stored in strRecogida.
            If txtRecogida.Text = "" Then
                xrParecido = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                If xrParecido Is Nothing Then
                    txtRecogida.Text = ""
                Else
                    txtRecogida.Text = CType(xrParecido, DataRowView).Row.ItemArray(1)
                    sSql = "UPDATE AlbClientes SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)
                End If
            End If

            cmdFacturarDoc.Visible = False
        End If

        ' The steps from here run even when the note was not found.
        tnpAñadir.Visible = True

        ' Notes that use special prices open the footer on its second page and highlight the
        ' special-prices button.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.White
        End If

        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True
    End Sub

    ''' <summary>
    ''' Returns True only when the user declines to discard a new note in ALTAS; EDITAR returns
    ''' False and leaves the note as it is.
    ''' </summary>
    Private Function Cancelar() As Boolean
        Dim bAlmacenNegOScero As Boolean

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                If GridDetallesView.RowCount > 0 Then
                    ' 7 is MsgBoxResult.No, so answering No keeps the new note and its lines
                    ' untouched.
                    If objMsgBoxVoz.Show("El Albarán se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True,
                        False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?") = 7 Then
                        Return True
                    End If
                End If

                ' Linked order lines must have their served quantities reduced before the unsaved
                ' lines are deleted below, since AlmacenYDocsVinculados reads them from
                ' ConAlbClientes.
                AlmacenYDocsVinculados()

                ' Every grid line whose article has bolCompraVenta set gets an ENTRADA movement of
                ' its quantity into its own warehouse.
                For i As Integer = 0 To GridDetallesView.RowCount - 1
                    bAlmacenNegOScero = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(i, "strReferencia"), 1, 3)
                    If bAlmacenNegOScero Then
                        objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")),
                                                             objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCdAlmacen")),
                                                           objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad")), 0)
                    End If
                Next
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then objDisponibilidad.EliminarDisponibilidad("Albarán", txtNumeroDoc.Text)
                ' While a note is new its lines are stored under the user's number instead of a
                ' note number, the same key AlmacenYDocsVinculados falls back to.
                objFunciones.Eliminar_Registro("ConAlbClientes", "strNumAlbaran", objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                ' A note being edited cannot be cancelled; the user has to validate it with F6,
                ' and the form is not reset.
                objMsgBoxVoz.Show("El Albarán se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False, "No se puede Cancelar. Pulse F6 para Validar.", "")
                Return False
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                ' These modes only viewed or copied the note, so releasing the lock and the
                ' toolbar mode is enough.
                objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        VisualizacionBotonesBarra("CANCELAR")
        nbModoBarra.Caption = "CONSULTAS"

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' Runs for every mode that reaches this point, so the lock is freed even after ALTAS or a
        ' change mode.
        objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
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
        ' The form returns to its defaults: current year, series A, no rental, add-reference panel
        ' hidden.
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
        ' The last number comes from the Contadores row whose NomTabla is ALBARANESVENTAS followed
        ' by the year, in the column named by the series; series A reads column A of that row.
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla",
                                    "ALBARANESVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Empresa, NumTipoDato.Numero)
        txtNumero.Focus()
    End Function

    ''' <summary>
    ''' Loads the customer series from SeriesCli into the series lookup, passing the optional filter
    ''' through.
    ''' </summary>
    Private Sub CargarSeries(Optional ByVal sFiltro As String = "")

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, sFiltro)
    End Sub

    Private Sub Eliminar()
        Dim resul As MsgBoxResult
        Dim sDescrip As String
        Dim bAlvmacenNegOCero As Boolean
        Dim bbloq As Boolean
        Dim i As Integer

        ' Users configured with NoElimDocNiDetal cannot delete documents at all.
        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos", False, False)
            Exit Sub
        End If

        ' A note tied to an event needs an extra confirmation, because deleting it makes the event
        ' be recalculated.
        If txtIdEvento.EditValue <> 0 Then
            resul = objMsgBoxVoz.Show("Este Albarán está Vinculado a un Evento" & vbCrLf &
                                       "¿Desea Eliminarlo?" & vbCrLf & vbCrLf &
                                       "NOTA:" & vbCrLf &
                                       "Se Recalculará el Evento", False, True)
            If resul <> MsgBoxResult.Yes Then Exit Sub
        End If

        ' Same lock test as Editar; a locked note is not deleted.
        bbloq = objBloqueos.BloqueoDeRegistro("AlbClientes", txtNumeroDoc.Text)
        If bbloq Then
            objMsgBoxVoz.Show("Albarán Bloqueado por el Usuario " & objFunciones.Usuario, False, False)
            Exit Sub
        End If

        CtlBarraMtoGestion1.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        resul = objMsgBoxVoz.Show("Desea Eliminar el Albarán?", False, True)

        If resul = MsgBoxResult.Yes Then
            ' For rental notes a control line is written first, using the current mode, which is
            ' ELIMINAR at this point.
            If chkAlquiler.Checked Then modCrearDocumentoAuto.InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Albarán Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            ' Linked order quantities are reduced while the note's lines still exist in
            ' ConAlbClientes.
            AlmacenYDocsVinculados()

            ' For each line the text is added to the log, its pending-return rows are deleted by
            ' line id, and stock is returned for articles with bolCompraVenta.
            For i = 0 To GridDetallesView.RowCount - 1
                sDescrip = sDescrip & "   " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")) & " " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strDescripcion")) & vbCrLf & _
                    "Cantidad: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad"))) & _
                    "     Precio :  " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numPrecio"))) & _
                    "     % Dto: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numDto"))) & _
                    "     Importe: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numImporte"))) & vbCrLf

                objFunciones.ExecuteSql("DELETE FROM ConAlbClientes_Pendientes_Dev WHERE numIdLinea=" & GridDetallesView.GetRowCellValue(i, "nIdConAlbCliente"))

                bAlvmacenNegOCero = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(i, "strReferencia"), 1, 3)
                If bAlvmacenNegOCero Then
                    objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")),
                                                        objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCdAlmacen")),
                                                        objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad")), 0)
                End If
            Next i

            ' The log entry puts a heading with the note number before the list of lines gathered
            ' above.
            sDescrip = "Albarán VentaNº: " & txtNumeroDoc.Text & " ELIMINADO" & vbCrLf & _
                                    "COPOSICIÓN:" & vbCrLf & sDescrip

            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc.Text, sDescrip)

            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then objDisponibilidad.EliminarDisponibilidad("Albarán", txtNumeroDoc.Text)

            ' Header, lines and the VAT summary of type Alb Ven are removed, then rental notices
            ' still waiting for a return.
            objFunciones.Eliminar_Registro("AlbClientes", "strNumAlbaran", txtNumeroDoc.Text)     'Se Elimina el Albarán

            objFunciones.Eliminar_Registro("ConAlbClientes", "strNumAlbaran", txtNumeroDoc.Text)  'Se Eliminan Las Lineas del Albarán

            objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc.Text, , "strTipoDocumento", "Alb Ven")

            objFunciones.ExecuteSql("DELETE FROM AvisosAlquiler WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND bDevolPend=1")
            objFunciones.BorrarPantalla(Me)

            slueSerie.EditValue = ("A")
            txtAño.EditValue = Year(Now)
            CargarDatosVinculados()
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            VisualizacionBotonesBarra("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbInfoPendientes.Visible = False
            txtNumero.Focus()
        Else
            ' When the user declines, the form goes back to CONSULTAS and the lock taken by the
            ' check above is released.
            BloquearControlesCONSULTA(False)
            BloquearDesbloquear(False)
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
            EditarColumnas(False)
        End If
    End Sub

    ''' <summary>
    ''' Subtracts each linked note line's quantity from numServidas of the order line with the same
    ''' reference, line id and order number; an order line with 10 served and a note line of 4 ends
    ''' at 6.
    ''' </summary>
    Private Sub AlmacenYDocsVinculados()
        Dim sSql As String
        Dim dtTable2 As DataTable
        Dim drFila As DataRow
        Dim sNumDocumento As String

        ' An unsaved note has no number, so its lines are looked up under the user's number.
        If txtNumeroDoc.Text <> "" Then
            sNumDocumento = txtNumeroDoc.Text
        Else
            sNumDocumento = objFunciones.UsuarioNum
        End If

        'Buscar Pedidos de VENTA Vinculados
        sSql = "Select * FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumDocumento, "'", "''") & "' AND nIdConPedCliente>0"

        dtTable2 = objFunciones.LlenarDataTable(sSql)

        If dtTable2.Rows.Count > 0 Then
            drFila = dtTable2.Rows(0)
            For Each drFila In dtTable2.Rows
                ' The quantity is formatted with PuntosXComas before being put into the SQL text.
                sSql = "UPDATE ConPedClientes Set numServidas=numServidas-(" & objFunciones.PuntosXComas(drFila("numCantidad"), False) &
                    ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(drFila("strReferencia")), "'", "''") & "' AND nIdConPedCliente=" & CInt(drFila("nIdConPedCliente")) &
                    " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(drFila("sNumPedido")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sends rental notices for the note: with UtilEan set it also updates the linked order's
    ''' notices and its load-order returns.
    ''' </summary>
    Private Sub ControlMaterialAlqEnvioInfo()
        'Devoluciones
        If objConfiguracion.struConfiGeneral.UtilEan = True Then
            Dim dtPedidos As DataTable
            Dim sPedido As Object
            Dim sSql As String

            ' The order number is taken from the note's lines, leaving out lines whose reference
            ' is a dot.
            sPedido = objFunciones.Vinculo("ConAlbClientes", "sNumPedido", "strNumAlbaran", txtNumeroDoc.Text, 1, 1, " AND strReferencia<>'.'")
            sSql = "SELECT strReferencia FROM ConPedClientes WHERE strNumPedido='" & Replace(sPedido, "'", "''") & "' AND numCantidad<>numServidas AND strReferencia<>'.'"
            dtPedidos = objFunciones.LlenarDataTable(sSql)

            ' No order lines with quantity still unserved means the order counts as complete, and
            ' True is passed to PedidosClientes.
            If dtPedidos.Rows.Count = 0 Then
                objAvisosAlquiler.PedidosClientes(sPedido, True)
            Else
                objAvisosAlquiler.PedidosClientes(sPedido, False)
            End If
            objAvisosAlquiler.DevolucionOrdenesCarga(sPedido, txtNumeroDoc.Text)
        End If

        ' The return notice for the note itself is sent whether UtilEan is set or not.
        objAvisosAlquiler.DevolAlbaranVenta(txtNumeroDoc.Text)
    End Sub

End Class
