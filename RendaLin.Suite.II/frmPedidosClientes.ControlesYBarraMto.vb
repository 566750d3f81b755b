' Event handlers for the customer order form react to the amount fields, the lookup editors and
' the maintenance toolbar. Most edit handlers branch on the toolbar mode. Outside "CONSULTAS" they
' recalculate totals through CalcularIva. In "CONSULTAS" they reload the stored value from
' PedClientes, keyed by txtNumeroDoc, so browsing cannot change the figures. Series, year and
' number are composed into, or split from, the full document number, and toolbar buttons delegate
' to form routines, most of them refused when the user is restricted to an assigned customer.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports Funciones

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " PROCEDIMIENTOS PRIVADOS "


#Region " CONTROL DE EVENTOS "

    ''' <summary>
    ''' QueryCloseUp fires as the dropdown closes. In edit modes the new regime triggers both the
    ''' VAT and the special-price recalculation. In CONSULTAS the combo is set back to the
    ''' strRegiIva saved for this order and the user is told why.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            cboRegiIva.Text = CStr(objFunciones.Vinculo("PedClientes", "strRegiIva", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, ""))
            objMsgBoxVoz.Show("Para Cambiar el Regimen de I.V.A. No Puede estar en MODO Consultas", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Switches the commercial discount between percentage and amount: unchecked enables only the
    ''' percentage field, checked enables only the amount field and clears its ReadOnly flag. Both
    ''' values are zeroed before CalcularIva, so totals restart with no discount of either kind.
    ''' </summary>
    Private Sub chkDtoPorImp_CheckedChanged(sender As Object, e As EventArgs) Handles chkDtoPorImp.CheckedChanged
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If chkDtoPorImp.Checked = False Then
                txtImpDtoComercial.Enabled = False
                txtPorDtoComerial.Enabled = True
            Else
                txtImpDtoComercial.Enabled = True
                txtImpDtoComercial.Properties.ReadOnly = False
                txtPorDtoComerial.Enabled = False
            End If
            txtPorDtoComerial.EditValue = 0
            txtImpDtoComercial.EditValue = 0
            CalcularIva()
        End If
    End Sub

    ''' <summary>
    ''' In CONSULTAS the amount field is restored from numDescuentoPP, while the percentage field
    ''' below is restored from numPorDtoPP.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("PedClientes", "numDescuentoPP", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Num, "")
        End If
    End Sub

    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("PedClientes", "numPorDtoPP", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Num, "")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the discount fields: recalculate while editing, otherwise restore numPortes
    ''' from the saved order.
    ''' </summary>
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("PedClientes", "numPortes", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Num, "")
        End If
    End Sub

    ''' <summary>
    ''' These events come from the CtlResumenIva1 summary control; recargo and retention percentages
    ''' follow the same recalculate-or-restore rule, restoring numPorRecFin and numPorRetencion.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("PedClientes", "numPorRecFin", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Num, "")
        End If
    End Sub

    ''' <summary>
    ''' Any key event raised for recargo or retention moves focus to the portes field, which in turn
    ''' runs that field's LostFocus recalculation when left.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("PedClientes", "numPorRetencion", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Num, "")
        End If
    End Sub

    ''' <summary>
    ''' Enter alternates focus between portes and the discount percentage; each move fires the
    ''' LostFocus handler of the field being left, so totals are recalculated on every Enter.
    ''' </summary>
    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        If e.KeyCode = Keys.Enter Then txtPorDtoComerial.Focus()
    End Sub

    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then txtPortes.Focus()
    End Sub

    ''' <summary>
    ''' Only in CONSULTAS: Enter composes the full number from series, year and number, stores it in
    ''' the shared clsFunciones.sItemBuscarKeyDown and then calls CargarDocumento, which takes no
    ''' arguments.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        Dim sNumDoc As String

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            sNumDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            clsFunciones.sItemBuscarKeyDown = sNumDoc
            CargarDocumento()
        End If
    End Sub

    Private Sub txtAño_TextChanged(sender As Object, e As EventArgs) Handles txtAño.TextChanged
        ' Skips the lookup unless a series is chosen and the year is numeric, since the year goes
        ' through CInt to build the counter row key.
        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" AndAlso IsNumeric(txtAño.EditValue) Then
            ' The counter table has a column per series, and the row key is "PEDIDOSVENTAS"
            ' followed by the year.
            lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "PEDIDOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Cadena, NumTipoDato.Num, "")
        End If
    End Sub

    ''' <summary>
    ''' Splits a fixed-width number: first character is the series, the next four the year, the last
    ''' six the sequence. For "S" followed by four year digits and "000123", series is S and number
    ''' 123. CInt raises an error if the last six characters are not numeric; empty text exits
    ''' early.
    ''' </summary>
    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged
        If txtNumeroDoc.Text = "" Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc.Text, 6))
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking re-enables the CIF field so it can be edited when it has been disabled.
    ''' </summary>
    Private Sub txtCif_DoubleClick(sender As Object, e As EventArgs) Handles txtCif.DoubleClick
        txtCif.Enabled = True
    End Sub

    ''' <summary>
    ''' The flag is only visible while checked, so unchecking hides the control itself.
    ''' </summary>
    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        If chkImpreso.Checked = True Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked = True Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' picCerrado mirrors the closed flag as a visible marker.
    ''' </summary>
    Private Sub chkCerrado_CheckedChanged(sender As Object, e As EventArgs) Handles chkCerrado.CheckedChanged
        If chkCerrado.Checked = True Then
            picCerrado.Visible = True
        Else
            picCerrado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the rental caption from the days field: 1 gives "Alquiler 1 Día", 3 gives "Alquiler 3
    ''' Días", 0 gives plain "Alquiler". The zero test uses EditValue while the singular test
    ''' compares Text with "1".
    ''' </summary>
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        If chkAlquiler.Checked = True Then
            lblAlquiler.Visible = True
            If txtDiasAlq.EditValue <> 0 Then
                If txtDiasAlq.Text = "1" Then
                    lblAlquiler.Caption = "Alquiler " & txtDiasAlq.Text & " Día"
                Else
                    lblAlquiler.Caption = "Alquiler " & txtDiasAlq.Text & " Días"
                End If
            Else
                lblAlquiler.Caption = "Alquiler"
            End If
        Else
            lblAlquiler.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enforces the article's minimum sale quantity kept in struControlArticulo, then recomputes
    ''' the line amount with CalculaImporte from price, quantity and discount. A quantity of 0 is
    ''' replaced by the minimum when one is set; with no minimum nothing changes, not even the
    ''' amount.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
        Else
            ' A nonzero quantity below the minimum is raised to it; with bMinVenta it is then
            ' rounded up to a whole multiple. Minimum 6, quantity 14: 14/6 = 2.33, Int gives 2,
            ' remainder 0.33, so quantity becomes 6*3 = 18; quantity 12 gives remainder 0 and
            ' stays 12.
            If struControlArticulo.nMinimoVenta <> 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then txtCantidad.EditValue = struControlArticulo.nMinimoVenta
            End If
            If struControlArticulo.bMinVenta = True Then
                Dim dbCantidad As Double = txtCantidad.EditValue / struControlArticulo.nMinimoVenta
                Dim lInt As Long = Int(dbCantidad)
                Dim ldble As Double = dbCantidad - lInt
                If ldble = 0 Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * lInt
                Else
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * (lInt + 1)
                End If
            End If
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

    ''' <summary>
    ''' Reads the series from the focused popup row rather than from slueSerie.EditValue, updates
    ''' the rental checkbox through ControlCheckAlquiler and refreshes the last-number caption.
    ''' Unlike txtAño_TextChanged it does not check that the year is numeric before CInt.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueViewSerie.GetFocusedRowCellValue("sIdSerie"), "NomTabla", "PEDIDOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Cadena, NumTipoDato.Num, "")
    End Sub

    ''' <summary>
    ''' Each Popup handler here delegates to the shared sluePopupIntro helper with the same sender
    ''' and arguments.
    ''' </summary>
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Customer selection only loads data in ALTAS, DUPLICAR and CAMBIO CODIGO, and exits when no
    ''' row is focused. The WHERE clause is built from numCdCliente; DoEvents lets pending UI
    ''' messages run before cmdAddRef, which is called only for ALTAS.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As ClosedEventArgs) Handles slueNombre.Closed
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then Exit Sub
            MostrarDatosCliente(" WHERE numCdCliente =" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
            System.Windows.Forms.Application.DoEvents()
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then cmdAddRef()
        End If
    End Sub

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

    ''' <summary>
    ''' Shows bank name and IBAN joined by one space; QuitarNulo is applied to both cells before
    ''' joining.
    ''' </summary>
    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' An address id of 0 clears the info text; otherwise name, street, postcode, town and province
    ''' are joined with three spaces each.
    ''' </summary>
    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The licence check runs first, then the assigned-customer restriction; the mode caption is
    ''' set to ALTAS before Altas(False) is called.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        'Control de acceso a Pedidos
        Dim bLicenciaOK As Boolean = ControlLicencia()
        If bLicenciaOK = False Then Exit Sub

        'Control de acceso a usuario a cliente concreto.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        nbModoBarra.Caption = "ALTAS"
        Altas(False)

    End Sub

    ''' <summary>
    ''' Editing, deleting, validating, saving, reports and doc-from-doc are refused for users
    ''' restricted to an assigned customer, while cancel, incidences, search and print are not.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar

        'Control de acceso a usuario a cliente concreto.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        Editar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
        'Control de acceso a usuario a cliente concreto.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub
        Eliminar()
    End Sub

    ''' <summary>
    ''' Creates order lines from pending quotes. In ALTAS the composed number must not already exist
    ''' in PedClientes; a non-null dsDatos means it does, so the number is cleared and refocused. A
    ''' customer code is required in every mode.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDocDeDoc() Handles CtlBarraMtoGestion1.ClickDocDeDoc

        'Control de acceso a usuario a cliente concreto.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        Dim sNumDoc As String

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            sNumDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            If objFunciones.ConsultarRegistroNew("PedClientes", "strNumPedido", sNumDoc, 1).dsDatos IsNot Nothing Then
                objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            End If
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente antes.", False, False, False, "", "")
            slueNombre.Focus()
            Exit Sub
        End If

        '-----------------------------------------------------------------------------------
        ' Carga los datos necesarios para poder Crear un Pedido desde otro Documento de Venta.
        Dim objPed As New frmCrearDocDeDocNew
        ' The dialog is told the source is quotes (PreClientes/ConPreClientes) and the target is
        ' orders (PedClientes/ConPedClientes), and receives the current header values as defaults.
        ' Rental dates are passed only for rental companies.
        With objPed
            .sTablaVin = "PreClientes"
            .sTablaConVin = "ConPreClientes"
            .sCampoDocVin = "strNumPresupuesto"
            .sNombreCampoIdVin = "nIdConPreCliente"
            .sNombreCampoPrecio = "numPrecio"
            .sTipoDocVin = "Presupuesto Venta"
            .sTipoDoc = "Pedido Venta"
            .sTabla = "PedClientes"
            .sCampoDoc = "strNumPedido"
            .sNombreCampoId = "nIdConPedCliente"
            .sNomTablaBanco = "BancosClientes"
            .sTablaCon = "ConPedClientes"
            .sNombre = slueNombre.EditValue
            .lblInfo.Text = "     " & CStr(slueNombre.EditValue)
            .sIdLineaDomCliPro = "numIdCliente"
            .sIdLineaDomicilio = "numIdDomEnvio"
            .sTablaDomi = "DomEnvioClien"
            .nCodigo = CType(txtCodigo.EditValue, Long)
            .sCliPro = "Cliente"
            .nCdFP = CType(slueFormaPago.EditValue, Integer)
            .nIdBanco = CType(slueIdBanco.EditValue, Integer)
            .nIdDomi = CType(slueDomiEnvio.EditValue, Integer)
            .nRep = CType(slueRepresentante.EditValue, Integer)
            .nTrans = CType(slueTransportista.EditValue, Integer)
            .bAlquiler = chkAlquiler.Checked

            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
                .dtFechaDevol.EditValue = dtFechaDevol.EditValue
                .dtFechaInicio.EditValue = dtFechaInicio.EditValue
            End If

            ' Pending documents are loaded before the mode is set and the dialog is shown.
            .CargarDocsPendientes(False) ' No Facturados
            .sModoVentana = CtlBarraMtoGestion1.ModoBarra

            ' ShowDialog blocks until the dialog closes. The following UPDATE then renames lines
            ' stored under the user's number key to the real order number when one exists, whether
            ' or not the create button was pressed.
            objPed.ShowDialog()
            'Pasando de ConPedClientes a ConPedClientes
            If txtNumeroDoc.Text <> "" Then objFunciones.ExecuteSql("UPDATE ConPedClientes SET strNumPedido='" & txtNumeroDoc.Text.Replace("'", "''") & "' WHERE strNumPedido='" & CStr(objFunciones.UsuarioNum) & "'")

            ' Only when the create button was pressed are the dialog's header values copied back.
            ' Rental dates are copied only if the dialog marked rental and each value is a valid
            ' date. Prices are recalculated on lines keyed by the order number, or by the user's
            ' number key while the order has none, before discount, details and totals are
            ' refreshed.
            If objPed.bCrearDocPulsado = True Then
                slueFormaPago.EditValue = objPed.nCdFP
                slueIdBanco.EditValue = objPed.nIdBanco
                slueDomiEnvio.EditValue = objPed.nIdDomi
                slueRepresentante.EditValue = objPed.nRep
                slueTransportista.EditValue = objPed.nTrans
                cboGrupoDoc.Text = objPed.sGrupoDoc
                txtSolicitadoPor.Text = objPed.sSolicita
                memNotas.Text = objPed.sNotas
                memObservaciones.Text = objPed.sObserva
                If objPed.bAlquiler = True Then
                    If IsDate(objPed.fFechaDevol) Then dtFechaDevol.EditValue = objPed.fFechaDevol
                    If IsDate(objPed.fFechaInicio) Then dtFechaInicio.EditValue = objPed.fFechaInicio
                End If
                txtPortes.EditValue = objPed.nPortes
                If txtNumeroDoc.Text <> "" Then
                    RecalcularPrecios("SELECT * FROM ConPedClientes WHERE strNumPedido='" & txtNumeroDoc.Text.Replace("'", "''") & "'", "strNumPedido", "nIdConPedCliente", txtNumeroDoc.Text, "ConPedClientes", chkAlquiler.Checked, "numPrecio", False)
                Else
                    RecalcularPrecios("SELECT * FROM ConPedClientes WHERE strNumPedido='" & CStr(objFunciones.UsuarioNum) & "'", "strNumPedido", "nIdConPedCliente", CStr(objFunciones.UsuarioNum), "ConPedClientes", chkAlquiler.Checked, "numPrecio", False)
                End If

                txtPorDtoComerial.EditValue = objPed.nPorDtoPP
                MostrarDetalles()
                MostrarTotales()
            End If
        End With
        ' The dialog is disposed explicitly because it was created with New and shown modally.
        objPed.Dispose()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        Cancelar()
    End Sub

    ''' <summary>
    ''' Validar and Guardar differ only in the bTerminar flag passed: False for validar, True for
    ''' guardar.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        Dim bTerminar As Boolean

        'Control de acceso a usuario a cliente concreto.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        bTerminar = False
        Validar(bTerminar)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickGuardar() Handles CtlBarraMtoGestion1.ClickGuardar
        Dim bTerminar As Boolean

        'Control de acceso a usuario a cliente concreto.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        bTerminar = True
        Validar(bTerminar)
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
        'Control de acceso a usuario a cliente concreto.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        Informes()
    End Sub

#End Region

#End Region

End Class
