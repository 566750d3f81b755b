' These handlers connect the header editors, lookup dropdowns and maintenance toolbar of the
' customer delivery-note form (tables AlbClientes and ConAlbClientes) to the form's other
' routines, such as CargarDocumento, Altas, Validar and MostrarTotales. The toolbar's ModoBarra
' string ("CONSULTAS", "ALTAS", "DUPLICAR", "CAMBIO CODIGO") decides what several handlers do. To
' reload a document, a handler puts its full number in the shared clsFunciones.sItemBuscarKeyDown
' and then calls CargarDocumento. Most toolbar actions that change data return at once when the
' user configuration has a non-zero ClienteAsignado.
Imports System.Data.OleDb
Imports Funciones
Imports DevExpress.XtraBars.Alerter
Imports System.ComponentModel
Imports DevExpress.Utils.Drawing
Imports Auxiliares.clsAuxiliares
Imports Auxiliares
Imports DevExpress.XtraBars.Localization
Imports App.Web.REST.Client.Documento58
Imports App.Web.REST.Client.CuentaCorriente

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' In query mode, Enter builds the full document number from series, year and number, stores it
    ''' in the shared search item and calls CargarDocumento to load it. Outside query mode, Enter
    ''' does nothing here.
    ''' </summary>
    Private Sub txtNumero_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumero.KeyDown
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            Dim sNumDocABuscar As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            Funciones.clsFunciones.sItemBuscarKeyDown = sNumDocABuscar
            CargarDocumento()
        End If
    End Sub

    Private Sub txtAño_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAño.TextChanged
        ' The last-number label looks up the Contadores row whose table name is "ALBARANESVENTAS"
        ' followed by the integer year. The guard skips the lookup when the series is empty or the
        ' year is not numeric, so CInt never receives text.
        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" AndAlso IsNumeric(txtAño.EditValue) Then lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "ALBARANESVENTAS" & CInt(txtAño.EditValue), NumTipoDato.toCadena, NumTipoDato.toCombo, ""))
    End Sub

    Private Sub txtNumeroDoc_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumeroDoc.EditValueChanged
        ' An empty field returns at once, so clearing the full number never resets the series,
        ' year or number editors.
        If txtNumeroDoc.Text = "" Then Exit Sub

        ' In query mode the full number is split by position: the first character is the series,
        ' characters 2 to 5 are the year and the last six are the number. For example,
        ' "X1234000056" gives series "X", year "1234" and number 56. CInt fails if the last six
        ' characters are not numeric.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Microsoft.VisualBasic.Mid(txtNumeroDoc.Text, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc.Text, 6))

        End If
    End Sub

    ''' <summary>
    ''' A double-click is the only path in this code that makes the tax ID editor editable.
    ''' </summary>
    Private Sub txtCif_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCif.DoubleClick
        txtCif.Enabled = True
    End Sub

    Private Sub chkImpreso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImpreso.CheckedChanged
        ' The printed checkbox is visible only while it is checked, so clearing it hides the
        ' control itself.
        If chkImpreso.Checked Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    Private Sub chkEnviado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    Private Sub chkCerrado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCerrado.CheckedChanged
        ' The closed picture follows the state of the closed checkbox.
        If chkCerrado.Checked Then
            picCerrado.Visible = True
        Else
            picCerrado.Visible = False
        End If
    End Sub

    Private Sub chkAlquiler_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAlquiler.CheckedChanged
        ' The rental caption depends on the day count. With 1 day it reads "Alquiler 1 Día", with
        ' 3 days "Alquiler 3 Días", and with 0 just "Alquiler". The singular test compares the
        ' displayed text with "1", so a value formatted any other way gets the plural.
        If chkAlquiler.Checked Then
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

    Private Sub txtCantidad_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCantidad.LostFocus
        ' A zero quantity is replaced by the article's minimum sale quantity when one exists, and
        ' the amount is recalculated. If the minimum is also zero, nothing changes and the amount
        ' is left as it was.
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
        Else
            ' A non-zero quantity below the minimum is raised to the minimum before any rounding.
            If struControlArticulo.nMinimoVenta <> 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                End If
            End If
            ' When bMinVenta is set, the quantity is rounded up to a whole multiple of the
            ' minimum. For example, with minimum 6 and quantity 14: 14/6 = 2.33, so the whole part
            ' is 2, the fraction is non-zero and the quantity becomes 6*3 = 18. Quantity 12 gives
            ' exactly 2 and stays 12.
            If struControlArticulo.bMinVenta = True Then
                Dim nCantidad As Double = txtCantidad.EditValue / struControlArticulo.nMinimoVenta
                Dim nParteE As Long = Int(nCantidad)
                Dim nParteD As Double = nCantidad - nParteE
                If nParteD = 0 Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * nParteE
                Else
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * (nParteE + 1)
                End If
            End If
            ' The amount is recalculated from price, the adjusted quantity and the discount
            ' percentage, so it always matches the final quantity.
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

    Private Sub slueSerie_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp
        ' The series id is read from the focused row of the popup view, not from EditValue, while
        ' the dropdown is closing. The same id feeds both the rental check and the last-number
        ' lookup. Unlike the year handler, this does not check that the year is numeric before
        ' CInt.
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueViewSerie.GetFocusedRowCellValue("sIdSerie"), "NomTabla", "ALBARANESVENTAS" & CInt(txtAño.EditValue), NumTipoDato.toCadena, NumTipoDato.toCombo, ""))
    End Sub

    Private Sub slueNombre_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueNombre.Popup
        ' Every lookup popup on the form hands its sender and event to the shared sluePopupIntro
        ' routine.
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueNombre_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        ' Picking a customer loads their data only in the insert, duplicate and change-code modes.
        ' If the dropdown has no focused customer code, nothing happens.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then Exit Sub
            ' The customer code is appended directly into a WHERE clause that MostrarDatosCliente
            ' uses to fill the header.
            Call MostrarDatosCliente(" WHERE numCdCliente =" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
            ' DoEvents processes pending UI messages after the customer data is shown. In insert
            ' mode, cmdAddRef then runs.
            Application.DoEvents()
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then cmdAddRef()
        End If
    End Sub

    Private Sub slueFormaPago_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRepresentante_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueRepresentante.Popup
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
        ' The bank info text is the bank name and IBAN joined by one space. Null cells become
        ' strings through QuitarNulo.
        txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
    End Sub

    Private Sub slueDomiEnvio_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' A zero domicile id clears the info text. Otherwise the name, address, postcode, town and
        ' province are joined with three spaces between each.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        ' A new document needs a passing ControlLicencia and no assigned customer. The mode
        ' caption is set before Altas(False) runs.
        Dim bControl As Boolean = ControlLicencia()
        If bControl = False Then Exit Sub

        ' A non-zero ClienteAsignado blocks insert, edit, delete, doc-from-doc, validate, save,
        ' reports and cancel-pending. Cancel, incidences, search and print have no such check.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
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

    ''' <summary>
    ''' Creates delivery-note lines from pending customer orders. The frmCrearDocDeDocNew dialog is
    ''' set up with source tables PedClientes/ConPedClientes and target tables
    ''' AlbClientes/ConAlbClientes, and the Using block disposes it on every exit path.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDocDeDoc() Handles CtlBarraMtoGestion1.ClickDocDeDoc
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Using f As New frmCrearDocDeDocNew()
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            Dim sNumDoc As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            ' In insert mode, a non-null dataset for the composed number means it already exists
            ' in AlbClientes. The number is then reset to 0 and focused, and the dialog is not
            ' opened.
            If Not objFunciones.ConsultarRegistroNew("AlbClientes", "strNumAlbaran", sNumDoc, 1).dsDatos Is Nothing Then
                objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            End If
        End If
        ' A customer code of 0 means no customer has been chosen, so the dialog is not shown.
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente antes.", False, False, False, "", "")
            slueNombre.Focus()
        Else
            f.sTablaVin = "PedClientes"
            f.sTablaConVin = "ConPedClientes"
            f.sCampoDocVin = "strNumPedido"
            f.sNombreCampoIdVin = "nIdConPedCliente"
            f.sNombreCampoPrecio = "numPrecio"
            f.sTipoDocVin = "Pedido Venta"
            f.sTipoDoc = "Albarán Venta"
            f.sTabla = "AlbClientes"
            f.sCampoDoc = "strNumAlbaran"
            f.sNombreCampoId = "nIdConAlbCliente"
            f.sNomTablaBanco = "BancosClientes"
            f.sTablaCon = "ConAlbClientes"
            f.sNombre = slueNombre.EditValue
            f.lblInfo.Text = "     " & CStr(slueNombre.EditValue)
            f.sIdLineaDomCliPro = "numIdCliente"
            f.sIdLineaDomicilio = "numIdDomEnvio"
            f.sTablaDomi = "DomEnvioClien"
            f.nCodigo = txtCodigo.EditValue
            f.sCliPro = "Cliente"
            f.nCdFP = slueFormaPago.EditValue
            f.nIdBanco = slueIdBanco.EditValue
            f.nIdDomi = slueDomiEnvio.EditValue
            f.nRep = slueRepresentante.EditValue
            f.nTrans = slueTransportista.EditValue
            f.bAlquiler = chkAlquiler.Checked
            ' The rental start and return dates are passed only when the company is configured as
            ' a rental company.
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                f.dtFechaDevol.EditValue = dtFechaDevol.EditValue
                f.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            End If

            ' Pending documents are loaded with the properties assigned above. sModoVentana is
            ' only set after this call, just before the dialog opens.
            f.CargarDocsPendientes(False)

            f.sModoVentana = CtlBarraMtoGestion1.ModoBarra
            f.ShowDialog()

            ' After the dialog closes, lines saved under the user placeholder number (UsuarioNum)
            ' are renamed to the document's real number when it has one. This runs whether or not
            ' the create button was pressed.
            If txtNumeroDoc.Text <> "" Then
                objFunciones.ExecuteSql("UPDATE ConAlbClientes SET strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")
            End If

            ' Header values chosen in the dialog are copied back only when its create button was
            ' pressed.
            If f.bCrearDocPulsado = True Then
                slueFormaPago.EditValue = f.nCdFP
                slueIdBanco.EditValue = f.nIdBanco
                slueDomiEnvio.EditValue = f.nIdDomi
                slueRepresentante.EditValue = f.nRep
                slueTransportista.EditValue = f.nTrans
                cboGrupoDoc.Text = f.sGrupoDoc
                txtSolicitadoPor.Text = f.sSolicita
                memNotas.Text = f.sNotas
                memObservaciones.Text = f.sObserva

                If f.bAlquiler = True Then
                    ' Rental dates are copied only if they are valid dates, so existing dates
                    ' survive an empty result.
                    If IsDate(f.fFechaDevol) Then dtFechaDevol.EditValue = f.fFechaDevol
                    If IsDate(f.fFechaInicio) Then dtFechaInicio.EditValue = f.fFechaInicio
                End If

                txtPortes.EditValue = f.nPortes

                ' Prices are recalculated for the lines stored under the real number, or under
                ' UsuarioNum when the document has no number yet. This is the same key the rename
                ' step used.
                If txtNumeroDoc.Text <> "" Then
                    RecalcularPrecios("SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumAlbaran", "nIdConAlbCliente", txtNumeroDoc.Text, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", False)
                Else
                    RecalcularPrecios("SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'", "strNumAlbaran", "nIdConAlbCliente", objFunciones.UsuarioNum, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", False)
                End If
                ' The early-payment discount is applied before the detail grid and totals are
                ' refreshed, so the totals include it.
                txtPorDtoComerial.EditValue = f.nPorDtoPP
                MostrarDetalles()
                MostrarTotales()
            End If
        End If
        End Using
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        Call Cancelar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        ' Validate and save both call Validar and differ only by the Boolean argument, False here
        ' and True for save.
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
        ' Cancelling pending quantities needs query mode and a loaded document.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc.Text <> "" Then
            ' For rental notes, when EAN use is off, any line whose quantity differs from its
            ' returned quantity blocks the operation. The first such line shows the message and
            ' stops.
            If chkAlquiler.Checked And Not objConfiguracion.struConfiGeneral.UtilEan Then
                For nRow = 0 To GridDetallesView.RowCount - 1
                    If GridDetallesView.GetRowCellValue(nRow, "numCantidad") <> GridDetallesView.GetRowCellValue(nRow, "numDevAlq") Then
                        objMsgBoxVoz.Show("Se han Encontrado Articulos Pendientes de Devolución", False, False, False, "No se puede Excluir el Albarán de la Facturación hasta que no sean Devueltos todos los Articulos", "")
                        Exit Sub
                    End If
                Next
            End If
            Dim nMsgResp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True, False, "", "")
            If nMsgResp = MsgBoxResult.Yes Then
                ' The change is logged as an incidence before the database update.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc.Text, "Pendientes Anuladas")
                ' Setting numServidas equal to numCantidad on every line leaves nothing pending.
                ' Single quotes in the number are doubled for the SQL literal.
                objFunciones.ExecuteSql("UPDATE ConAlbClientes SET numServidas=numCantidad WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                ' With availability control on and a rental note, the availability entries are
                ' removed and each line's sDispo is cleared.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    objDisponibilidad.EliminarDisponibilidad("Albarán", txtNumeroDoc.Text)
                    objFunciones.ExecuteSql("UPDATE ConAlbClientes SET sDispo='' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")

                End If

                ' Reloading through the shared search item shows the updated line values.
                Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                CargarDocumento()
            End If
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickSuprimirReferencias() Handles CtlBarraMtoGestion1.ClickSuprimirReferencias
        ' Deleting lines does nothing when the grid is empty or in query mode.
        If GridDetallesView.RowCount = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        EliminarLineasSeleccionadas()

        ' In insert mode, once every line is deleted, the nbCliPro element is shown again.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
            nbCliPro.Visible = True
        End If
    End Sub

End Class
