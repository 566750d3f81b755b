' Handles the supplier invoice form's header fields, lookup popups and toolbar buttons. Most
' handlers branch on CtlBarraMtoGestion1.ModoBarra. In "CONSULTAS" an edited header value is
' overwritten with the value stored in FacProveedores for the invoice in txtNumeroDoc. In other
' modes CalcularIva recomputes the taxes. Loading a document is a two-step handoff: the number
' goes into the shared clsFunciones.sItemBuscarKeyDown, then CargarDocumento is called. Toolbar
' handlers mostly stop silently when the user has a nonzero ClienteAsignado, and otherwise
' delegate to form methods such as Altas, Editar, Validar or Eliminar.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports Funciones

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Cambios Controles Datos Cabecera"
    ''' <summary>
    ''' Outside CONSULTAS, leaving the field only triggers a tax recalculation. In CONSULTAS the
    ''' field is reset from the numPorDtoPP column of the loaded invoice, so any edit made while
    ''' browsing is discarded.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()

        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("FacProveedores", "numPorDtoPP", "strNumFactura", txtNumeroDoc.Text, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Numerico, "")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the discount field, restoring numPortes from the loaded invoice when
    ''' browsing.
    ''' </summary>
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()

        Else
            txtPortes.EditValue = objFunciones.Vinculo("FacProveedores", "numPortes", "strNumFactura", txtNumeroDoc.Text, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Numerico, "")
        End If
    End Sub

    ''' <summary>
    ''' Raised by the VAT summary control when its financial surcharge box loses focus. It follows
    ''' the same recalculate-or-restore rule, here using numPorRecFin.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()

        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("FacProveedores", "numPorRecFin", "strNumFactura", txtNumeroDoc.Text, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Numerico, "")
        End If
    End Sub

    ''' <summary>
    ''' Any key-down reported by the summary control moves focus to the carriage field; no
    ''' particular key is checked here.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub


    ''' <summary>
    ''' Enter here goes to the discount field, and Enter there returns here, so the two fields cycle
    ''' focus between each other.
    ''' </summary>
    Private Sub txtPortes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPortes.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPorDtoComerial.Focus()
        End If
    End Sub

    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPortes.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only active while browsing. The series, year and number are composed into a document number,
    ''' which must be stored in sItemBuscarKeyDown before CargarDocumento runs so that the loader
    ''' picks it up.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtNumero.KeyDown
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            Dim sNumDoc As String
            sNumDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            clsFunciones.sItemBuscarKeyDown = sNumDoc
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, so the caption is refreshed as soon as the typed year
    ''' becomes numeric.
    ''' </summary>
    Private Sub txtAño_TextChanged(sender As Object, e As EventArgs) Handles txtAño.TextChanged
        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" AndAlso IsNumeric(txtAño.EditValue) Then
            ' The counter is looked up in Contadores, in the column named after the series, on the
            ' row whose NomTabla is "FACTURACOMPRAS" followed by the year. An empty or non-numeric
            ' year leaves the caption as it is.
            lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "FACTURACOMPRAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Numerico, ""))
        End If
    End Sub

#End Region

#Region "Eventos Controles"

    ''' <summary>
    ''' Splits a stored document number back into its parts, assuming a layout of one series
    ''' character, four year characters and six number characters. For example, "B" followed by four
    ''' year digits and "000123" gives series "B", those four digits as the year, and number 123.
    ''' CInt raises an error if the last six characters are not numeric.
    ''' </summary>
    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged
        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
            txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc.Text, 6))
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking is the only way shown here to make the CIF box editable again.
    ''' </summary>
    Private Sub txtCif_DoubleClick(sender As Object, e As EventArgs) Handles txtCif.DoubleClick
        txtCif.Enabled = True
    End Sub

    ''' <summary>
    ''' The box's visibility follows its checked state, so it is shown only while checked.
    ''' </summary>
    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        If chkImpreso.Checked Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same visibility rule as the printed flag, applied to the sent flag.
    ''' </summary>
    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The label appears only for rental invoices. The singular "Día" is used only when the text is
    ''' exactly "1", so 3 gives "Alquiler 3 Días" and zero days gives plain "Alquiler".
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


#End Region


    ''' <summary>
    ''' Normalises the line quantity against the article's minimum sale (struControlArticulo), then
    ''' recomputes the amount from price, quantity and discount. A zero quantity becomes the minimum
    ''' when one is set, and the handler returns early either way. With no minimum, a zero quantity
    ''' is left as is and the amount is not recalculated.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            Exit Sub
        End If

        ' A quantity below the minimum is raised to it before the multiple check below.
        If struControlArticulo.nMinimoVenta <> 0 Then
            If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
            End If
        End If
        ' When bMinVenta is set, the quantity is rounded up to a whole multiple of the minimum.
        ' For example, with minimum 6 and quantity 14: 14/6 = 2.333, part = 2, rest = 0.333,
        ' giving 6 × 3 = 18. A quantity of 12 divides exactly and stays at 12.
        If struControlArticulo.bMinVenta AndAlso struControlArticulo.nMinimoVenta <> 0 Then
            Dim pruebaEntero As Double = txtCantidad.EditValue / struControlArticulo.nMinimoVenta
            Dim part As Long = Int(pruebaEntero)
            Dim rest As Double = pruebaEntero - part
            If rest = 0R Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta * part
            ElseIf rest <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta * (part + 1)
            End If
        End If

        txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
    End Sub

    ''' <summary>
    ''' Uses the grid's focused row, which is the series being chosen, both to set up the rental
    ''' checkbox and to show the last counter for that series and the current year.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))

        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueViewSerie.GetFocusedRowCellValue("sIdSerie"), "NomTabla", "FACTURACOMPRAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Numerico, ""))
    End Sub


    ''' <summary>
    ''' All the lookup Popup handlers in this file delegate to the same shared routine, passing the
    ''' sender and event args through unchanged.
    ''' </summary>
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Only in ALTAS, DUPLICAR or CAMBIO CODIGO does choosing a supplier fill the supplier data.
    ''' Closing with no focused row does nothing. The WHERE clause is built by concatenating the
    ''' supplier code.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As ClosedEventArgs) Handles slueNombre.Closed
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdProveedor")) Then
                Exit Sub
            End If
            MostrarDatosProveedor(" WHERE numCdProveedor=" & slueViewNombre.GetFocusedRowCellValue("numCdProveedor"))

            ' Lets pending window messages be processed after the supplier data is shown and
            ' before a reference line is added in ALTAS.
            System.Windows.Forms.Application.DoEvents()

            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                cmdAddRef()
            End If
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
    ''' Shows the bank name and IBAN separated by a space. QuitarNulo turns missing values into
    ''' text, so an empty row still produces a string.
    ''' </summary>
    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' An id of 0 clears the info box. Otherwise the name, address, postcode, town and province are
    ''' joined with three spaces between each.
    ''' </summary>
    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomReco") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

#Region "BOTONES BARRA"

    ''' <summary>
    ''' The checks run in order: license, then the no-creation permission (which shows a message),
    ''' then a silent exit for users with an assigned client. The caption is set to ALTAS before
    ''' Altas(False) runs.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        Dim bRet As Boolean
        bRet = ControlLicencia()
        If bRet = False Then
            Exit Sub
        End If

        If objConfiguracion.struConfiUsuarios.bNoAltasFacturas = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS", False, False, False, "", "")
        Else
            If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
                Exit Sub
            End If

            nbModoBarra.Caption = "ALTAS"

            Altas(False)


        End If
    End Sub

    ''' <summary>
    ''' The same assigned-client guard as in the other editing buttons; such users cannot edit.
    ''' </summary>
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
    ''' Creates the invoice from pending supplier delivery notes. In ALTAS the composed number is
    ''' first checked against FacProveedores; if it already exists, the number is reset to 0 and
    ''' focus returns to it. A supplier code of 0 stops the process and sends focus to the supplier
    ''' lookup.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDocDeDoc() Handles CtlBarraMtoGestion1.ClickDocDeDoc
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If
        Dim sNumDoc As String

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then

            sNumDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            If objFunciones.ConsultarRegistroNew("FacProveedores", "strNumFactura", sNumDoc, 1).dsDatos IsNot Nothing Then
                objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            End If
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor.", False, False, False, "", "")
            slueNombre.Focus()
        Else
            Dim frmCrearDocDeDoc As New frmCrearDocDeDocNew
            ' The dialog is generic. These properties name the source delivery-note tables and
            ' fields, the target invoice tables and fields, and the address and bank tables, and
            ' pass the current header values in.
            With frmCrearDocDeDoc
                .sTablaVin = "AlbProveedores"
                .sTablaConVin = "ConAlbProveedores"
                .sCampoDocVin = "strNumAlbaran"
                .sNombreCampoIdVin = "nIdConAlbProve"
                .sNombreCampoPrecio = "numCoste"
                .sTipoDocVin = "Albarán Comprra"
                .sTipoDoc = "Factura Compra"
                .sTabla = "FacProveedores"
                .sCampoDoc = "strNumFactura"
                .sNombreCampoId = "nIdConFacProve"
                .sNomTablaBanco = "BancosProveedores"
                .sTablaCon = "ConFacProveedores"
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

                ' Rental start and return dates are passed only when the company is configured as
                ' a rental business.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
                    .dtFechaDevol.EditValue = dtFechaDevol.EditValue
                    .dtFechaInicio.EditValue = dtFechaInicio.EditValue
                End If

                ' Pending documents are loaded before the mode is set and the dialog is shown
                ' modally.
                .CargarDocsPendientes(False)
                .sModoVentana = CtlBarraMtoGestion1.ModoBarra
                .ShowDialog()

                ' Lines created while the invoice has no number are stored under the user's
                ' number. Once a real number exists they are renamed to it. This runs whether or
                ' not the create button was pressed.
                If txtNumeroDoc.Text <> "" Then
                    objFunciones.ExecuteSql("UPDATE ConFacProveedores SET strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'")
                End If

                ' Header values chosen in the dialog are copied back only when the user actually
                ' created the document.
                If .bCrearDocPulsado = True Then
                    slueFormaPago.EditValue = .nCdFP
                    slueIdBanco.EditValue = .nIdBanco
                    slueDomiEnvio.EditValue = .nIdDomi
                    slueTransportista.EditValue = .nTrans

                    cboGrupoDoc.Text = .sGrupoDoc
                    txtSolicitadoPor.Text = .sSolicita
                    memNotas.Text = .sNotas
                    memObservaciones.Text = .sObserva

                    ' Dialog dates are applied only for rental documents and only when they are
                    ' valid dates.
                    If .bAlquiler = True Then
                        If IsDate(.fFechaDevol) Then
                            dtFechaDevol.EditValue = .fFechaDevol
                        End If

                        If IsDate(.fFechaInicio) Then
                            dtFechaInicio.EditValue = .fFechaInicio
                        End If
                    End If

                    txtPortes.EditValue = .nPortes

                    ' Prices are recalculated using the numCoste column on the invoice's lines.
                    ' The lines are keyed by the real number, or by the user's number while the
                    ' invoice has none yet.
                    Dim sSelect As String
                    If txtNumeroDoc.Text <> "" Then
                        sSelect = "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                        RecalcularPrecios(sSelect, "strNumFactura", "nIdConFacProve", txtNumeroDoc.Text, "ConFacProveedores", chkAlquiler.Checked, "numCoste", False)
                    Else
                        sSelect = "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"
                        RecalcularPrecios(sSelect, "strNumFactura", "nIdConFacProve", CStr(objFunciones.UsuarioNum), "ConFacProveedores", chkAlquiler.Checked, "numCoste", False)
                    End If


                    ' The early-payment discount is set after the price recalculation. Details and
                    ' totals are then redrawn from the updated lines.
                    txtPorDtoComerial.EditValue = .nPorDtoPP

                    MostrarDetalles()
                    MostrarTotales()
                End If

            End With
            ' The dialog is disposed only after all its values have been read inside the With
            ' block.
            frmCrearDocDeDoc.Dispose()
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        Cancelar()
    End Sub

    ''' <summary>
    ''' Validar(False) validates without saving; the save button below calls Validar(True).
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If
        Validar(False)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickGuardar() Handles CtlBarraMtoGestion1.ClickGuardar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If
        Validar(True)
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

    ''' <summary>
    ''' Only while browsing a loaded invoice, and after a Yes answer: an incidence is logged first,
    ''' then every line gets numServidas equal to numCantidad so nothing remains pending. The
    ''' invoice is then reloaded through the shared search field.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAnularPendientes() Handles CtlBarraMtoGestion1.ClickAnularPendientes
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc.Text <> "" Then
            Dim vbYesNo As Microsoft.VisualBasic.MsgBoxResult

            vbYesNo = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True, False, "", "")
            If vbYesNo = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc.Text, "Pendientes Anuladas")
                objFunciones.ExecuteSql("UPDATE ConFacProveedores SET numServidas=numCantidad WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                CargarDocumento()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does nothing with an empty grid or while browsing. In ALTAS, once the last line is removed,
    ''' nbCliPro becomes visible again.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickSuprimirReferencias() Handles CtlBarraMtoGestion1.ClickSuprimirReferencias
        If GridDetallesView.RowCount = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        EliminarLineasSeleccionadas()
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
            nbCliPro.Visible = True
        End If

    End Sub


#End Region


End Class
