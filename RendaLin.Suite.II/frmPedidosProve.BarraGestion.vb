' Handles the lookup-editor events and the management-bar buttons of the supplier purchase-order
' form. Each lookup popup goes through objFunciones.sluePopupIntro, and the close-up handlers copy
' fields of the focused lookup row into info text boxes. Most bar buttons return at once when the
' user has a nonzero ClienteAsignado; the rest hand off to form methods such as Altas, Validar or
' Cancelar. The string in CtlBarraMtoGestion1.ModoBarra ("ALTAS", "CONSULTAS", "DUPLICAR", "CAMBIO
' CODIGO") decides which actions apply. Until the order has a number in txtNumeroDoc, its lines in
' ConPedProveedores are keyed by objFunciones.UsuarioNum, and the code renames that key once a
' number exists.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueSerie_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp

        ' The series id of the focused row goes to ControlCheckAlquiler before the counter label
        ' is refreshed.
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
        ' The counter key is "PEDIDOSCOMPRAS" joined to the integer value of txtAño, so each year
        ' has its own row in Contadores; the label shows the number stored for the chosen series
        ' under that key.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueViewSerie.GetFocusedRowCellValue("sIdSerie"), "NomTabla", "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, ""))

    End Sub

    Private Sub slueNombre_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueNombre.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueNombre_Closed(ByVal sender As Object, ByVal e As ClosedEventArgs) Handles slueNombre.Closed

        ' Picking a supplier only reloads supplier data while a document is being created,
        ' duplicated or renumbered; in editing or query mode the selection does not trigger
        ' MostrarDatosProveedor.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then

            ' If the popup closed with no focused row, the id is Nothing and no supplier is
            ' loaded.
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdProveedor")) Then
                Exit Sub
            End If

            ' The supplier id is joined into the WHERE clause as a bare number, with no quotes.
            MostrarDatosProveedor(" WHERE numCdProveedor =" & slueViewNombre.GetFocusedRowCellValue("numCdProveedor"))
            ' DoEvents lets the form repaint with the supplier data before cmdAddRef runs.
            Application.DoEvents()

            ' Only a brand-new order goes on to cmdAddRef; duplicated or renumbered documents stop
            ' after loading the supplier.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then cmdAddRef()

        End If

    End Sub

    Private Sub slueFormaPago_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueFormaPago.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueRepresentante_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueTransportista_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueTransportista.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueTransportistaRec_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueTransportistaRec.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueTipoIva_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueTipoIva.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueSerie_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueSerie.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueIdBanco_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueIdBanco.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub


    Private Sub slueIdBanco_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueIdBanco.QueryCloseUp

        ' The bank name and the IBAN are joined with one space, and QuitarNulo is applied to each
        ' field first.
        txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))

    End Sub

    Private Sub slueDomiEnvio_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueDomiEnvio.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp

        ' An address id of 0 means no delivery address is selected, so the info box is cleared
        ' rather than filled with empty fields.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomReco") <> 0 Then
            ' The name, street, postcode, town and province are joined with three spaces between
            ' each.
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If

    End Sub


#Region "Barra de Gestión del Formulario"

    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas

        ' ControlLicencia must allow new records before anything else is checked.
        Dim AccesoAltas As Boolean = ControlLicencia()
        If Not AccesoAltas Then Exit Sub

        ' A nonzero ClienteAsignado makes this and the other guarded handlers return silently;
        ' Cancelar, Incidencias, Buscar and Imprimir have no such check.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        ' The caption is set to ALTAS before Altas(False) runs.
        nbModoBarra.Caption = "ALTAS"
        Call Altas(False)

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Call Editar()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Call Eliminar()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickDocDeDoc() Handles CtlBarraMtoGestion1.ClickDocDeDoc

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub


        ' Only in ALTAS is the number typed for the new order checked for a clash before linking
        ' documents.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            ' The number is built from the series, the year and the number fields.
            Dim strNumDoc As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            ' A non-Nothing dsDatos means a PedProveedores record already has that strNumPedido.
            ' The number is then reset to 0 and the field is enabled and focused, so the user must
            ' enter another one.
            If objFunciones.ConsultarRegistroNew("PedProveedores", "strNumPedido", strNumDoc, 1).dsDatos IsNot Nothing Then
                objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            End If
        End If

        ' A supplier code of 0 means no supplier is chosen, and source documents cannot be
        ' searched without one.
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", False, False, False, "", "")
            slueNombre.Focus()
            Exit Sub
        Else
            ' The dialog is configured to pull lines from supplier cost quotes (PreProveedores /
            ' ConPreProveedores) into this order (PedProveedores / ConPedProveedores). The order's
            ' current supplier, payment method, bank, address and carrier are passed as defaults.
            Dim DocDeDoc As New frmCrearDocDeDocNew
            With DocDeDoc
                .sTablaVin = "PreProveedores"           'Tabla de vinculación
                .sTablaConVin = "ConPreProveedores"     'Tabla de consulta de vinculación
                .sCampoDocVin = "strNumPresupuesto"           'Campo de Búsqueda 
                .sNombreCampoIdVin = "nIdConPreProve"
                .sNombreCampoPrecio = "numCoste"       'Campo que se utiliza para el tema de los precios
                .sTipoDocVin = "Presupuesto Coste"              ''Para el SQL que busca los documentos que se pueden vincular 
                .sTipoDoc = "Pedido Compra"                     'Tipo documento actual
                .sTabla = "PedProveedores"
                .sCampoDoc = "strNumPedido"
                .sNombreCampoId = "nIdConPedProve"
                .sNomTablaBanco = "BancosProveedores"

                .sTablaCon = "ConPedProveedores"
                .sNombre = slueNombre.EditValue
                .lblInfo.Text = "     " & CStr(slueNombre.EditValue)
                .sIdLineaDomCliPro = "numIdProve"
                .sIdLineaDomicilio = "numIdDomReco"
                .sTablaDomi = "DomRecoProv"
                .nCodigo = txtCodigo.EditValue
                .sCliPro = "Proveedor"
                .nCdFP = slueFormaPago.EditValue
                .nIdBanco = slueIdBanco.EditValue
                .nIdDomi = slueDomiEnvio.EditValue
                .nTrans = slueTransportista.EditValue
                .bAlquiler = chkAlquiler.Checked
                ' The rental start and return dates are passed only when the company is configured
                ' as a rental company.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                    .dtFechaDevol.EditValue = dtFechaDevol.EditValue
                    .dtFechaInicio.EditValue = dtFechaInicio.EditValue
                End If
                ' The pending documents are loaded after every property has been assigned and
                ' before the dialog is shown.
                .CargarDocsPendientes(False)
                .sModoVentana = CtlBarraMtoGestion1.ModoBarra
                .ShowDialog()

                If txtNumeroDoc.Text <> "" Then
                    'Actualizar la tabla de valores que siempre existe para controlar las transferencias
                    'Esto es porque puede que en frmCrearDoc haya cambiado los valores de las 4 lookup o que haya creado un nuevo domicilio o banco
                    objFunciones.ExecuteSql("UPDATE ConPedProveedores SET strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumPedido='" & CStr(objFunciones.UsuarioNum) & "'")


                End If

                ' The dialog's values are copied back to this form only when the user pressed its
                ' create button; otherwise the form keeps its own values.
                If .bCrearDocPulsado Then

                    slueFormaPago.EditValue = .nCdFP
                    slueIdBanco.EditValue = .nIdBanco
                    slueDomiEnvio.EditValue = .nIdDomi
                    slueTransportista.EditValue = .nTrans
                    cboGrupoDoc.Text = .sGrupoDoc
                    txtSolicitadoPor.Text = .sSolicita
                    memNotas.Text = .sNotas
                    memObservaciones.Text = .sObserva

                    ' The rental dates are overwritten only if the dialog reports rental and the
                    ' values it returns are valid dates.
                    If .bAlquiler Then
                        If IsDate(.fFechaDevol) Then dtFechaDevol.EditValue = .fFechaDevol
                        If IsDate(.fFechaInicio) Then dtFechaInicio.EditValue = .fFechaInicio
                    End If

                    txtPortes.EditValue = .nPortes
                    ' Prices are recalculated on the lines keyed by the saved order number or, for
                    ' an unsaved order, on the temporary lines keyed by UsuarioNum.
                    If txtNumeroDoc.Text <> "" Then
                        RecalcularPrecios("SELECT * FROM ConPedProveedores WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumPedido", "nIdConPedProve", txtNumeroDoc.Text, "ConPedProveedores", chkAlquiler.Checked, "numCoste", False)
                    Else
                        RecalcularPrecios("SELECT * FROM ConPedProveedores WHERE strNumPedido='" & CStr(objFunciones.UsuarioNum) & "'", "strNumPedido", "nIdConPedProve", CStr(objFunciones.UsuarioNum), "ConPedProveedores", chkAlquiler.Checked, "numCoste", False)
                    End If

                    ' The commercial discount is taken from the dialog before details and totals
                    ' are redrawn, so the totals include it.
                    txtPorDtoComerial.EditValue = .nPorDtoPP
                    MostrarDetalles()
                    MostrarTotales()

                End If

            End With
            ' The dialog is disposed only after all its values have been read in the With block.
            DocDeDoc.Dispose()
        End If


    End Sub

    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar

        Call Cancelar()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Call Validar(False)

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickGuardar() Handles CtlBarraMtoGestion1.ClickGuardar

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Call Validar(True)

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickIncidencias() Handles CtlBarraMtoGestion1.ClickIncidencias

        Call Incidencias()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickF7() Handles CtlBarraMtoGestion1.ClickF7

        Call Buscar()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir

        Call Imprimir()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickInformes() Handles CtlBarraMtoGestion1.ClickInformes

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Call Me.Informes()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickAnularPendientes() Handles CtlBarraMtoGestion1.ClickAnularPendientes

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        ' Pending quantities can be cancelled only for a loaded document in query mode.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc.Text <> "" Then
            Dim TemporizadorIncidencia As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True, False, "", "")

            If TemporizadorIncidencia = MsgBoxResult.Yes Then
                ' The incidence is logged before the data changes.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc.Text, "Pendientes Anuladas")
                ' Setting numServidas equal to numCantidad marks every line of the order as fully
                ' served, leaving no pending quantity.
                objFunciones.ExecuteSql("UPDATE ConPedProveedores SET numServidas=numCantidad WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")

                ' Only rental orders under availability control have an availability range. It is
                ' removed, and each line's sDispo is cleared to match.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
                    'ELIMINAR EL RANGO EN DISPONIBILIDAD
                    objDisponibilidad.EliminarDisponibilidad("PedidoProve", txtNumeroDoc.Text)
                    objFunciones.ExecuteSql("UPDATE ConPedProveedores SET sDispo='' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If

                ' The order number is placed in the shared search value before CargarDocumento,
                ' and the document is then reloaded with the served quantities.
                Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                CargarDocumento()

            End If

        End If

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickSuprimirReferencias() Handles CtlBarraMtoGestion1.ClickSuprimirReferencias

        ' An empty grid has nothing to delete.
        If GridDetallesView.RowCount = 0 Then
            Exit Sub
        End If

        ' Lines can only be removed outside query mode.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

            EliminarLineasSeleccionadas()

            ' When a new order loses all its lines, nbCliPro is shown again.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                nbCliPro.Visible = True
            End If

        End If

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickDuplicarLineas() Handles CtlBarraMtoGestion1.ClickDuplicarLineas

        Dim Respuesta As MsgBoxResult

        Respuesta = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")

        ' Answering No leaves the lines unchanged.
        If Respuesta = vbNo Then Exit Sub

        ' Page 6 is shown while the duplication runs, and page 0 is restored at the end.
        NavigationFrameDetalle.SelectedPageIndex = 6

        lstProcesos.Items.Clear()
        lstProcesos.Items.Add("Iniciando Proceso de Duplicar Referencias...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        Application.DoEvents()

        Dim NuevaLinea As Boolean
        Dim FilasSeleccionadas As Integer
        Dim strSql As String
        Dim nNumReferencia As Long

        With GridDetallesView

            AbrirFrmEspere()

            ' Each selected row is handled in turn.
            For nNumReferencia = 0 To .SelectedRowsCount - 1

                ' Negative handles belong to DevExpress group rows, not data rows, so they are
                ' skipped.
                If .GetSelectedRows(nNumReferencia) >= 0 Then
                    FilasSeleccionadas = .GetSelectedRows(nNumReferencia)

                    ' Each cell is copied into the line-entry editors, and AltasLineasDetalle then
                    ' inserts a new line from those editors.
                    txtReferencia.Text = GridDetallesView.GetRowCellValue(FilasSeleccionadas, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(FilasSeleccionadas, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(FilasSeleccionadas, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(FilasSeleccionadas, "numCoste")
                    txtImporte.Text = .GetRowCellValue(FilasSeleccionadas, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(FilasSeleccionadas, "numDto")
                    txtGrupoRef.Text = .GetRowCellValue(FilasSeleccionadas, "strGrupoRef")
                    txtSubGrupoRef.Text = .GetRowCellValue(FilasSeleccionadas, "strSubGrupoRef")
                    dtInicio.EditValue = .GetRowCellValue(FilasSeleccionadas, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(FilasSeleccionadas, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(FilasSeleccionadas, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(FilasSeleccionadas, "numCoeficiente")

                    ' A line with no coefficient gets 1, so the new line is not left without one.
                    If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1

                    Call AltasLineasDetalle("", True)

                    ' Dates, font styles and colours are applied to the new line by a separate
                    ' UPDATE on nIdLineaUpdate, so this relies on AltasLineasDetalle setting that
                    ' field to the inserted line's id. Boolean flags pass through CLng, so True is
                    ' stored as -1 and False as 0.
                    strSql = "UPDATE ConPedProveedores SET fecFechaInicio=" & FechaSql(.GetRowCellValue(FilasSeleccionadas, "fecFechaInicio")) & ", fecFechaFin=" & FechaSql(.GetRowCellValue(FilasSeleccionadas, "fecFechaFin")) & ", bolNegrita=" & CLng(.GetRowCellValue(FilasSeleccionadas, "bolNegrita")) & ", bolItalica=" & CLng(.GetRowCellValue(FilasSeleccionadas, "bolItalica")) & ", bolTachado=" & CLng(.GetRowCellValue(FilasSeleccionadas, "bolTachado")) & ", bolSubRayado=" & CLng(.GetRowCellValue(FilasSeleccionadas, "bolSubRayado")) & ", strFuenteDescri='" & TextoSql(.GetRowCellValue(FilasSeleccionadas, "strFuenteDescri")) & "', numFuenteSize=" & objFunciones.PuntosXComas(CSng(.GetRowCellValue(FilasSeleccionadas, "numFuenteSize")), False) & ", numColorFuente=" & objFunciones.PuntosXComas(CSng(.GetRowCellValue(FilasSeleccionadas, "numColorFuente")), False) & ", numColorFondo=" & objFunciones.PuntosXComas(CSng(.GetRowCellValue(FilasSeleccionadas, "numColorFondo")), False) & " WHERE nIdConPedProve=" & nIdLineaUpdate
                    objFunciones.ExecuteSql(strSql)

                    NuevaLinea = True
                End If

            Next

        End With

        ' NuevaLinea stays False when no data row was selected, and then only the message is
        ' shown.
        If NuevaLinea Then

            MostrarTotales()
            MostrarDetalles()
            NotificacionesBarra()

            ' After a successful duplication the copy-lines action is hidden.
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False

        Else

            ' The wait form is closed before the message box so it does not cover it; it is closed
            ' again below on every path.
            CerrarFrmEspere()
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")

        End If

        NavigationFrameDetalle.SelectedPageIndex = 0

        CerrarFrmEspere()

    End Sub

    Private Function TextoSql(ByVal valor As Object) As String

        ' Joining with "" turns Nothing into an empty string, and each apostrophe is doubled so
        ' the text can sit inside a quoted SQL literal; a value with one apostrophe comes back
        ' with two.
        Return Replace("" & valor, "'", "''")

    End Function

    'ORDENACIÓN DE LAS LINEAS DEL DOCUMENTO

    Private Sub CtlBarraMtoGestion1_ClickMultiseleccion() Handles CtlBarraMtoGestion1.ClickMultiseleccion

        ' Leaves line-moving mode: the drag image helper is dropped, the two bar actions swap
        ' visibility and the order column is hidden again.
        _imageHelper = Nothing
        CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
        CtlBarraMtoGestion1.aceMoverLineas.Visible = True
        bMoverLineasActivado = False

        GridDetallesView.Columns(OrderFieldName).Visible = False

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickOrganizarLineas() Handles CtlBarraMtoGestion1.ClickOrganizarLineas

        ' Lines can only be reordered while creating or editing.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False, False, "", "")
            Exit Sub
        End If

        ' At least two lines are needed before reordering makes sense.
        If GridDetallesView.RowCount <= 1 Then
            objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False, False, "", "")
            Exit Sub
        End If

        bMoverLineasActivado = True

        ' A DragImageHelper is created on the detail grid view for the duration of reordering.
        _imageHelper = New DragImageHelper(Me.GridDetallesView)
        CtlBarraMtoGestion1.aceMultiseleccion.Visible = True
        CtlBarraMtoGestion1.aceMoverLineas.Visible = False
        GridDetallesView.Columns(OrderFieldName).Visible = True
        ' Any user sorting is cleared and the grid is sorted ascending on the order column, so
        ' rows appear in their stored sequence while they are dragged.
        GridDetallesView.ClearSorting()
        GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

    End Sub

#End Region


End Class
