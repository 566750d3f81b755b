' Handles the toolbar and lookup-editor events of the customer invoice form. Each toolbar click
' from CtlBarraMtoGestion1 is passed on to a form method such as Altas, Editar, Validar or
' Imprimir. Most of these handlers first return silently when the user has an assigned customer,
' meaning ClienteAsignado is nonzero, and some also check a license or permission flag. The
' toolbar's ModoBarra string ("ALTAS", "DUPLICAR", "CAMBIO CODIGO", "CONSULTAS") decides whether
' picking a customer loads its data, whether a reference is added and whether lines may be
' changed. Importing delivery notes goes through the frmCrearDocDeDocNew dialog. Its returned
' values are copied back to the form, then prices are recalculated and details and totals are
' refreshed.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTab
Imports DevExpress.Spreadsheet
Imports System.IO.Compression
Imports RendaLin.Suite.II.RendaLin.Suite.II.clasClientes
Imports RendaLin.Suite.II.RendaLin.Suite.II.clasLicencias
Imports DevExpress.XtraSpreadsheet.Tables
Imports RendaLin.Suite.II.clases.enumeradores

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closing the customer lookup only has an effect in the ALTAS, DUPLICAR and CAMBIO CODIGO
    ''' modes. In any other mode, such as CONSULTAS, the chosen row is ignored.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        If (CtlBarraMtoGestion1.ModoBarra = "ALTAS") Or (CtlBarraMtoGestion1.ModoBarra = "DUPLICAR") Or (CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO") Then
            ' If there is no focused row, for example because the popup was closed without a
            ' choice, the form is left unchanged.
            If (IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente"))) Then
                Exit Sub
            End If
            ' The WHERE clause is built from the focused row's numCdCliente, and
            ' MostrarDatosCliente loads that customer into the form.
            MostrarDatosCliente(" WHERE numCdCliente=" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"))

            ' Processes pending UI messages so the customer data just loaded is painted before the
            ' next step runs.
            Application.DoEvents()

            ' Only a new invoice goes straight on to cmdAddRef. DUPLICAR and CAMBIO CODIGO load
            ' the customer but stop there.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                cmdAddRef()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Every Popup handler in this file passes its sender and arguments unchanged to the shared
    ''' objFunciones.sluePopupIntro helper.
    ''' </summary>
    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs) Handles slueRepresentante.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    Private Sub slueTransportistaRec_Popup(sender As Object, e As EventArgs) Handles slueTransportistaRec.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        ' Shows the focused bank row's strNomBan and strIBAN joined by one space. Each value goes
        ' through QuitarNulo before it is concatenated.
        txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp

        ' An id of 0 clears the info box. Any other id shows strNombre, strDomici, strCodPos,
        ' strPoblaci and strProvinc separated by three spaces.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: license, then the no-insert permission, then the assigned-customer
    ''' rule. Only when all three pass is the caption set to ALTAS and Altas(False) called.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        Dim bHayLicencia As Boolean = ControlLicencia() : If Not bHayLicencia Then Exit Sub

        If objConfiguracion.struConfiUsuarios.bNoAltasFacturas = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS", False, False, False, "", "")
            Exit Sub
        End If

        ' Unlike the permission check above, this restriction gives no message. The same silent
        ' guard protects edit, delete, document import, validate, save, e-invoice and reports.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        nbModoBarra.Caption = "ALTAS"
        Altas(False)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        Editar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        Eliminar()
    End Sub
    ''' <summary>
    ''' Builds the invoice from pending delivery notes through the frmCrearDocDeDocNew dialog.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDocDeDoc() Handles CtlBarraMtoGestion1.ClickDocDeDoc
        Dim strNumDoc As String

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If


        ' For a new invoice, the number is composed from series, year and number. If a FacClientes
        ' row already has that strNumFactura, the user is warned, the number field is set to 0 and
        ' refocused, and the import is abandoned.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            strNumDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            If objFunciones.ConsultarRegistroNew("FacClientes", "strNumFactura", strNumDoc, 1).dsDatos IsNot Nothing Then
                objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            End If
        End If

        ' A customer code of 0 means no customer has been chosen yet, so the customer lookup gets
        ' the focus instead.
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente antes.", False, False, False, "", "")
            slueNombre.Focus()
            Exit Sub
        Else
            Dim frmDocDeDoc As New frmCrearDocDeDocNew

            'MANDO LOS SIGUIENTES DATOS POR PARAMETROS:
            frmDocDeDoc.sTablaVin = "AlbClientes"
            frmDocDeDoc.sTablaConVin = "ConAlbClientes"
            frmDocDeDoc.sCampoDocVin = "strNumAlbaran" 'habra q/pasar el numero de albaran para añadir el documento
            frmDocDeDoc.sNombreCampoIdVin = "nIdConAlbCliente"
            frmDocDeDoc.sNombreCampoPrecio = "numPrecio"

            frmDocDeDoc.sTipoDocVin = "Albarán Venta"
            frmDocDeDoc.sTipoDoc = "Factura Venta"
            frmDocDeDoc.sTabla = "FacClientes"

            frmDocDeDoc.sCampoDoc = "strNumFactura"
            frmDocDeDoc.sNombreCampoId = "nIdConFacCliente" 'Nombre del Campo Ide del Documento
            frmDocDeDoc.sNomTablaBanco = "BancosClientes"
            frmDocDeDoc.sTablaCon = "ConFacClientes"

            ' Customer, payment method, bank, delivery address, representative and carrier are
            ' passed in as defaults. The dialog may change them and return them after it closes.
            frmDocDeDoc.sNombre = slueNombre.EditValue 'Nombre del Cliente/Proveedor
            frmDocDeDoc.lblInfo.Text = "     " & slueNombre.EditValue
            frmDocDeDoc.sIdLineaDomCliPro = "numIdCliente"
            frmDocDeDoc.sIdLineaDomicilio = "numIdDomEnvio"
            frmDocDeDoc.sTablaDomi = "DomEnvioClien"
            frmDocDeDoc.nCodigo = txtCodigo.EditValue
            frmDocDeDoc.sCliPro = "Cliente"
            frmDocDeDoc.nCdFP = slueFormaPago.EditValue 'Sacar los datos de la forma de pago y el Banco ya que son nat del documento 
            frmDocDeDoc.nIdBanco = slueIdBanco.EditValue 'Sacar los datos de la forma de pago y el Banco ya que son nat del documento 
            frmDocDeDoc.nIdDomi = slueDomiEnvio.EditValue
            frmDocDeDoc.nRep = slueRepresentante.EditValue
            frmDocDeDoc.nTrans = slueTransportista.EditValue
            frmDocDeDoc.bAlquiler = chkAlquiler.Checked

            ' The rental start and return dates are passed only when the company configuration
            ' marks it as a rental company.
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
                frmDocDeDoc.dtFechaDevol.EditValue = dtFechaDevol.EditValue
                frmDocDeDoc.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            End If

            ' Pending documents are loaded once every parameter above has been set. The window
            ' mode is then passed and the dialog is shown modally.
            frmDocDeDoc.CargarDocsPendientes(False)
            frmDocDeDoc.sModoVentana = CtlBarraMtoGestion1.ModoBarra
            frmDocDeDoc.ShowDialog()

            ' When the invoice already has a number, the lines stored in ConFacClientes under
            ' objFunciones.UsuarioNum are renumbered to that invoice number. This happens whether
            ' or not the user pressed create.
            If txtNumeroDoc.Text <> "" Then
                objFunciones.ExecuteSql("UPDATE ConFacClientes SET strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'")
            End If


            'MANDO LOS SIGUIENTES DATOS POR PARAMETROS:
            If frmDocDeDoc.bCrearDocPulsado Then

                ' Header values are copied back only when the user pressed the create button in
                ' the dialog. Otherwise the form keeps its own values.
                slueFormaPago.EditValue = frmDocDeDoc.nCdFP 'Sacar los datos de la forma de pago y el Banco ya que son nat del documento 
                slueIdBanco.EditValue = frmDocDeDoc.nIdBanco 'Sacar los datos de la forma de pago y el Banco ya que son nat del documento 
                slueDomiEnvio.EditValue = frmDocDeDoc.nIdDomi
                slueRepresentante.EditValue = frmDocDeDoc.nRep
                slueTransportista.EditValue = frmDocDeDoc.nTrans
                cboGrupoDoc.Text = frmDocDeDoc.sGrupoDoc
                txtSolicitadoPor.Text = frmDocDeDoc.sSolicita
                memNotas.Text = frmDocDeDoc.sNotas
                memObservaciones.Text = frmDocDeDoc.sObserva

                If frmDocDeDoc.bAlquiler Then
                    ' Each rental date is taken back only if it is a valid date, so an empty value
                    ' does not overwrite the form's date.
                    If IsDate(frmDocDeDoc.fFechaDevol) Then dtFechaDevol.EditValue = frmDocDeDoc.fFechaDevol
                    If IsDate(frmDocDeDoc.fFechaInicio) Then dtFechaInicio.EditValue = frmDocDeDoc.fFechaInicio
                End If

                txtPortes.EditValue = frmDocDeDoc.nPortes

                ' Prices are recalculated on the ConFacClientes lines, keyed by txtNumeroDoc when
                ' it has a number and by objFunciones.UsuarioNum when it does not.
                If txtNumeroDoc.Text <> "" Then
                    RecalcularPrecios("SELECT * FROM ConFacClientes WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumFactura", "nIdConFacCliente", txtNumeroDoc.Text, "ConFacClientes", chkAlquiler.Checked, "numPrecio", False)
                Else
                    RecalcularPrecios("SELECT * FROM ConFacClientes WHERE strNumFactura='" & objFunciones.UsuarioNum & "'", "strNumFactura", "nIdConFacCliente", objFunciones.UsuarioNum, "ConFacClientes", chkAlquiler.Checked, "numPrecio", False)
                End If

                ' The dialog's prompt-payment discount is applied after the recalculation. The
                ' lines are then redisplayed before the totals are computed.
                txtPorDtoComerial.EditValue = frmDocDeDoc.nPorDtoPP

                MostrarDetalles()
                MostrarTotales()

            End If
            ' The dialog is disposed whether or not a document was created.
            frmDocDeDoc.Dispose()
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        Cancelar()
    End Sub
    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If


        ' Validate and save share Validar. Only the Boolean flag tells them apart: False here,
        ' True in ClickGuardar.
        Validar(False)

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickGuardar() Handles CtlBarraMtoGestion1.ClickGuardar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        Validar(True)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickFactElect() Handles CtlBarraMtoGestion1.ClickFactElect
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        ' Users who may not see prices also may not issue an electronic invoice.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Crear Factura Electrónica", False, False, False, "", "")
            Exit Sub
        End If

        ' A missing or null delivery address counts as 0 through QuitarNuloN and blocks the
        ' e-invoice.
        If objFunciones.QuitarNuloN(slueDomiEnvio.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Domicilio de Envío para Realizar la Factura Electrónica", False, False, False, "", "")
            Exit Sub
        End If

        ' The customer code is passed twice. The total is taken from txtImporteTotal.Tag rather
        ' than its text, and the collection bank comes from slueBancoCobro.
        CargaEF_Efactura(txtNumeroDoc.Text, txtCodigo.EditValue, "Factura Venta", "FacClientes", "strNumFactura", txtImporteTotal.Tag, txtCodigo.EditValue, objFunciones.QuitarNuloN(slueDomiEnvio.EditValue), slueBancoCobro.EditValue)


    End Sub


    Private Sub CtlBarraMtoGestion1_ClickIncidencias() Handles CtlBarraMtoGestion1.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickF7() Handles CtlBarraMtoGestion1.ClickF7
        Buscar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
        Imprimir()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickInformes() Handles CtlBarraMtoGestion1.ClickInformes
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        Me.Informes()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickSuprimirReferencias() Handles CtlBarraMtoGestion1.ClickSuprimirReferencias
        ' Deleting lines does nothing on an empty grid or in read-only CONSULTAS mode.
        If GridDetallesView.RowCount = 0 Then Exit Sub 'Si No hay Lineas no hacer nada
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub 'Si estamos en consultas no hacer nada

        EliminarLineasSeleccionadas()

        ' In ALTAS mode, once every line has been removed the customer field becomes editable
        ' again, because no line is tied to the current customer any more.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then nbCliPro.Visible = True 'Si estamos en instroduccion de un Albaran y no quedan lineas, Habilitamos que se puede Modificar el campo del Cliente
    End Sub
    ''' <summary>
    ''' Duplicates the selected detail lines. Each one is added again through the normal line-entry
    ''' path, and then its formatting is copied with an UPDATE.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDuplicarLineas() Handles CtlBarraMtoGestion1.ClickDuplicarLineas
        Dim MsgResul As MsgBoxResult
        Dim bEsOkey As Boolean, sqlUpdate As String


        MsgResul = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", $"Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")


        If MsgResul = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Page 6 of the detail frame shows the lstProcesos progress list while the copy runs.
        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        lstProcesos.Items.Add("Iniciando Proceso de Duplicar Referencias...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1

        Application.DoEvents()

        With GridDetallesView

            AbrirFrmEspere()

            ' Negative row handles in a DevExpress grid are group rows, so they are skipped. Each
            ' data row's values are loaded into the line-entry editors before AltasLineasDetalle
            ' adds the new line.
            For x As Long = 0 To .SelectedRowsCount - 1
                If .GetSelectedRows()(x) >= 0 Then
                    Dim rowHandle = .GetSelectedRows()(x)

                    txtReferencia.Text = .GetRowCellValue(rowHandle, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(rowHandle, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(rowHandle, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(rowHandle, "numPrecio")
                    txtImporte.Text = .GetRowCellValue(rowHandle, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(rowHandle, "numDto")
                    txtGrupoRef.Text = .GetRowCellValue(rowHandle, "strGrupoRef")
                    txtSubGrupoRef.Text = .GetRowCellValue(rowHandle, "strSubGrupoRef")
                    dtInicio.EditValue = .GetRowCellValue(rowHandle, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(rowHandle, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(rowHandle, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(rowHandle, "numCoeficiente")

                    ' A coefficient that shows no text defaults to 1.
                    If slueCoeficientes.Text = "" Then
                        slueCoeficientes.EditValue = 1
                    End If

                    AltasLineasDetalle("", True)

                    ' The dates, the bold, italic, strike-through and underline flags, and the
                    ' font and colour settings are copied onto the ConFacClientes line whose id is
                    ' in nIdLineaUpdate. Flags are written as CLng numbers, and sizes and colours
                    ' go through PuntosXComas.
                    sqlUpdate = "UPDATE ConFacClientes SET fecFechaInicio=" & FechaSql(.GetRowCellValue(rowHandle, "fecFechaInicio")) & ", fecFechaFin=" & FechaSql(.GetRowCellValue(rowHandle, "fecFechaFin")) & ", bolNegrita=" & CLng(.GetRowCellValue(rowHandle, "bolNegrita")) & ", bolItalica=" & CLng(.GetRowCellValue(rowHandle, "bolItalica")) & ", bolTachado=" & CLng(.GetRowCellValue(rowHandle, "bolTachado")) & ", bolSubRayado=" & CLng(.GetRowCellValue(rowHandle, "bolSubRayado")) & ", strFuenteDescri='" & Replace(.GetRowCellValue(rowHandle, "strFuenteDescri") & "", "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(CSng(.GetRowCellValue(rowHandle, "numFuenteSize")), False) & ", numColorFuente=" & objFunciones.PuntosXComas(CSng(.GetRowCellValue(rowHandle, "numColorFuente")), False) & ", numColorFondo=" & objFunciones.PuntosXComas(CSng(.GetRowCellValue(rowHandle, "numColorFondo")), False) & " WHERE nIdConFacCliente=" & nIdLineaUpdate
                    objFunciones.ExecuteSql(sqlUpdate)

                    ' Set once at least one real row has been duplicated. It decides between
                    ' refreshing the form and showing the "select lines" message.
                    bEsOkey = True

                End If

            Next
        End With

        ' On success, totals, details and notifications are refreshed and aceCopiarLineas is
        ' hidden. Either way the frame goes back to page 0 and the wait form is closed.
        If bEsOkey = True Then
            MostrarTotales()
            MostrarDetalles()
            NotificacionesBarra()
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else
            CerrarFrmEspere()
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")
        End If

        NavigationFrameDetalle.SelectedPageIndex = 0
        CerrarFrmEspere()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickMultiseleccion() Handles CtlBarraMtoGestion1.ClickMultiseleccion
        ' Leaves line-reordering mode: it drops the drag helper, clears bMoverLineasActivado,
        ' hides the order column and shows the move-lines button again.
        _imageHelper = Nothing
        CtlBarraMtoGestion1.aceMultiseleccion.Visible = False

        CtlBarraMtoGestion1.aceMoverLineas.Visible = True
        bMoverLineasActivado = False
        GridDetallesView.Columns(OrderFieldName).Visible = False
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickOrganizarLineas() Handles CtlBarraMtoGestion1.ClickOrganizarLineas
        ' Reordering is refused in CONSULTAS mode and when there is one line or none, since a
        ' single line has nothing to swap with.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False, False, "", "")
            Exit Sub
        End If

        If GridDetallesView.RowCount <= 1 Then objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False, False, "", "") : Exit Sub

        bMoverLineasActivado = True

        ' A new DragImageHelper on the detail grid enables dragging, and the multiselect button
        ' becomes the way back out of this mode.
        _imageHelper = New DragImageHelper(GridDetallesView)

        CtlBarraMtoGestion1.aceMultiseleccion.Visible = True

        CtlBarraMtoGestion1.aceMoverLineas.Visible = False
        GridDetallesView.Columns(OrderFieldName).Visible = True

        ' Any existing sort is cleared and the grid is sorted ascending on OrderFieldName, so the
        ' visible order follows the stored line order while lines are moved.
        GridDetallesView.ClearSorting()
        GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

    End Sub

End Class
