' Event handlers for the header controls of the form, which guard every edit on the toolbar mode
' string held in CtlBarraMtoGestion1.ModoBarra or shown in nbModoBarra.Caption. In "CONSULTAS"
' mode, totals fields are put back to their stored values through objFunciones.Vinculo lookups on
' AlbProveedores, keyed by the document number. In any other mode, the same events recompute the
' totals through CalcularIva. The series change and the company change both run a chain of guard
' checks, then call Editar() and switch the toolbar into a special mode. Record hand-offs to other
' forms go through the shared clsFunciones.sItemBuscarKeyDown value, which must be set before the
' form or document is loaded.
Imports System.ComponentModel
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports Funciones

Partial Public Class frmAlbaranesProve
    Inherits XtraForm

    ''' <summary>
    ''' Bank maintenance needs a saved code and an editing mode. Banks are then edited through
    ''' CargarBancos, filtered to this code, and the lookup list is reloaded so that new or changed
    ''' banks appear.
    ''' </summary>
    Private Sub btnBanco_Click(sender As Object, e As EventArgs) Handles btnBanco.Click
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO ALTAS ó EDICIÓN")
            Exit Sub
        End If

        Dim sDescBancos As String = "BANCOS PROVEEDORES"
        ' The WHERE clause limits the bank list to rows whose numCPRTA equals the current code, so
        ' banks of other records are not shown or assigned.
        CargarBancos("BancosProveedores", "numId", slueIdBanco.EditValue,
                     sDescBancos, "Bancos del Proveedor", "El", txtCodigo.EditValue, slueNombre.Text,
                     " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me)
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")

        ' The info text is rebuilt from the row now selected in the reloaded lookup. When no row
        ' matches the key, the text is cleared rather than left stale.
        Dim MiRow As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If MiRow Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            ' Columns 1 and 2 of the bound row are joined with three spaces to form the one-line
            ' summary.
            txtInfoBanco.Text = CType(MiRow, DataRowView).Row.ItemArray(1)
            txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(MiRow, DataRowView).Row.ItemArray(2)
        End If
    End Sub
    Private Sub nbWeb_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbWeb.ElementClick
        ' An empty caption means no web address was loaded, so the user is warned instead of
        ' opening a blank address.
        If nbWeb.Caption = "" Then
            objMsgBoxVoz.Show("No se ha encontrado ninguna Dirección Web para este Proveedor")
        Else
            objSuite.CargarWeb(nbWeb.Caption)
        End If

    End Sub
    ''' <summary>
    ''' The series change is allowed only in "CONSULTAS" mode and only on an open document. The
    ''' checks run in order: no line has served quantity, the user confirms, and no line came from
    ''' an order. Any failed check exits before Editar() is called, so the form stays read-only.
    ''' </summary>
    Private Sub btnCambiarSerie_ElementClick(sender As Object, e As NavElementEventArgs) Handles btnCambiarSerie.ElementClick
        Dim i As Integer
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.")
            Exit Sub
        End If
        If chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Albarán Cerrado")
            Exit Sub
        End If
        ' A single line with numServidas greater than zero blocks the series change.
        For i = 0 To GridDetallesView.RowCount
            If CInt(GridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Albarán con Cantidades Facturadas.")
                Exit Sub
            End If
        Next
        If objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Albarán?", False, True) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' This check runs after the confirmation prompt, so the user may confirm and still be
        ' refused when a line carries a nonzero nIdConPedProve.
        For i = 0 To GridDetallesView.RowCount
            If CInt(GridDetallesView.GetRowCellValue(i, "nIdConPedProve")) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Serie un Albarán creado a partir de un Pedido")
                Exit Sub
            End If
        Next
        Editar()
        ' The bar control receives "CAMBIO SERIE" and the caption is set to match, so later
        ' handlers that read either value see the same mode.
        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        nbModoBarra.Caption = "CAMBIO SERIE"
        cmdFacturarDoc.Visible = False
        slueSerie.Enabled = True
        ' The series list is reloaded so that it offers only series whose bolAlquiler flag matches
        ' the rental checkbox. For example, an unchecked box loads only bolAlquiler=0 series.
        If chkAlquiler.Checked = True Then
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If
        slueSerie.ShowPopup()
    End Sub
    ''' <summary>
    ''' The company change uses the same guards as the series change, and also refuses when the
    ''' document is linked to a CRM event through a nonzero txtIdEvento. Here the confirmation comes
    ''' before both line checks.
    ''' </summary>
    Private Sub nbCambioEmpresa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCambioEmpresa.ElementClick
        Dim i As Integer
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")
            Exit Sub
        End If
        If chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Albarán Cerrado")
            Exit Sub
        End If
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Proveedor un Albarán Vinculado a un C.R.M.", False, False, False,
                             "Debe de Hacer el Cambio desde el propio C.R.M.")
            Exit Sub
        End If
        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Albarán?", False, True) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        For i = 0 To GridDetallesView.RowCount
            If CInt(GridDetallesView.GetRowCellValue(i, "nIdConPedProve")) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Serie un Albarán creado a partir de un Pedido")
                Exit Sub
            End If
        Next
        For i = 0 To GridDetallesView.RowCount
            If CInt(GridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Facturadas.")
                Exit Sub
            End If
        Next
        ' The current name is kept in sCambiosAntiguos before editing starts, so the previous
        ' value is still available once a new one is picked.
        sCambiosAntiguos = slueNombre.Text
        Editar()
        ' bNoCambiar is read just after Editar(). When it is True, it is reset to False and the
        ' change mode is not entered at all.
        Select Case bNoCambiar
            Case True
                bNoCambiar = False
            Case False
                ' The bar is put in "CAMBIO CODIGO" while the caption reads "CAMBIO EMPRESA".
                ' nbCliPro_ElementClick checks ModoBarra for "CAMBIO CODIGO", so the name list can
                ' be refreshed during this mode.
                CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
                nbModoBarra.Caption = "CAMBIO EMPRESA"
                ' Save is hidden and the name lookup is enabled and opened, so the only way
                ' forward is to pick a new name.
                CtlBarraMtoGestion1.aceGuardar.Visible = False
                cmdFacturarDoc.Visible = False
                slueNombre.Enabled = True
                slueNombre.ShowPopup()
        End Select

    End Sub
    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el I.V.A. debe estar en MODO Consultas")
        Else
            ' Special prices are recalculated before the tax breakdown, so the VAT totals use the
            ' updated line prices.
            CalcularPreciosEspeciales()
            CalcularIva()
        End If
    End Sub
    Private Sub btnTipoIva_Click() Handles btnTipoIva.Click
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
    End Sub
    ''' <summary>
    ''' The group dialog is set up for document-level groups: the table, number field and id column
    ''' are passed in, with row and line ids both at 0. CargaGrupos must run before ShowDialog so
    ''' that the grid is filled when the dialog opens.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(sender As Object, e As EventArgs) Handles cmdGruposDoc.Click
        Dim frm As New frmGruposRefDocu

        frm.frmQueLLama = Me
        frm.sTabla = "ConAlbProveedores"
        frm.nRow = 0
        frm.sNumDoc = txtNumeroDoc.Text
        frm.sNomCampo = "strNumAlbaran"
        frm.nIdLinea = 0
        frm.sIdLinea = "nIdConAlbProve"
        frm.CargaGrupos()
        frm.ShowDialog()
        frm.Dispose()

    End Sub
    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click
        ControlFechas(True)
    End Sub
    Private Sub nbCrm_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)
    End Sub
    Private Sub btnFormaPago_Click(sender As Object, e As EventArgs) Handles btnFormaPago.Click
        ' After the form-of-payment table is edited in the auxiliary dialog, the lookup is
        ' reloaded so that new entries can be chosen at once.
        Dim Frm As New Auxiliares.frmAuxiliar
        Frm.sTabla = "FormasPago"
        Frm.ShowDialog()
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
    End Sub
    Private Sub btnTransporte_Click(sender As Object, e As EventArgs) Handles btnTransporte.Click
        ' Both transport lookups are loaded from the same source, so they stay in step.
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
    End Sub
    Private Sub cmdFicha_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFicha.ElementClick
        Dim nIdCliente As Long

        ' The record id is resolved from the code on screen. A result of 0 means no match, and the
        ' other form is not opened.
        nIdCliente = objFunciones.Vinculo("Proveedores", "numCdProveedor", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Entero, NumTipoDato.Entero, "")
        If nIdCliente = 0 Then Exit Sub
        AbrirFrmEspere()
        ' The shared sItemBuscarKeyDown carries the id to the opened form. It must be set before
        ' AbrirProveedores runs.
        clsFunciones.sItemBuscarKeyDown = nIdCliente
        AbrirProveedores(frmProveedores, True)
        CerrarFrmEspere()
    End Sub
    Private Sub nbAltaCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAltaCliPro.ElementClick
        AbrirFrmEspere()
        frmProveedores.MdiParent = frmPrincipal
        frmProveedores.Show()
        frmProveedores.Focus()
        ' The new-record form is shown on its first page before Altas() is called, so the blank
        ' entry starts on the main tab.
        frmProveedores.NavigationMAIN.SelectedPageIndex = 0
        frmProveedores.Altas()
        CerrarFrmEspere()
    End Sub
    Private Sub nbCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCliPro.ElementClick
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        Else
            objMsgBoxVoz.Show("Para Actualizar el Listado de Empresas debe estar en MODO ALTAS")
        End If
    End Sub
    Private Sub cmdAddReferencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddReferencias.ElementClick
        cmdAddRef()
    End Sub
    ''' <summary>
    ''' The panel for adding lines opens on its second page, the show and hide buttons swap, and the
    ''' warehouse is locked while lines are being added. Focus goes to the reference field for the
    ''' first entry.
    ''' </summary>
    Private Sub cmdAddRef()
        nbInfoPendientes.Appearance.BackColor = Color.Red
        tnpAñadir.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
        PanelAltaArticulos()
        slueAlmacen.Enabled = False
        txtReferencia.Focus()
    End Sub
    ''' <summary>
    ''' This reverses cmdAddRef: back to the first page, the buttons restored, and the panel hidden.
    ''' </summary>
    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click
        NavigationAltasRef.SelectedPageIndex = 0
        tnpAñadir.Visible = True
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub
    ''' <summary>
    ''' Editing either date calls ControlFechas with False. The button above calls it with True.
    ''' </summary>
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' In an editing mode, closing the VAT regime list recalculates first the VAT and then the
    ''' special prices. In "CONSULTAS" mode, the stored regime is written back to the combo, so the
    ''' change is undone before the warning appears.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("AlbProveedores", "strRegiIva", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
            objMsgBoxVoz.Show("Para Cambiar el Regimen de I.V.A. No Puede estar en MODO Consultas")
        End If

    End Sub
    ''' <summary>
    ''' The flag chooses between a discount amount and a discount percentage, and only the matching
    ''' field is enabled. Both fields are zeroed, so a value left from the other type never stays
    ''' applied. The totals are then recomputed.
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
    ''' On leaving a totals field in "CONSULTAS" mode, the stored value is read back by document
    ''' number, which discards anything typed. In an editing mode, the totals are recomputed
    ''' instead.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("AlbProveedores", "numDescuentoPP", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Entero, "")
        Else
            CalcularIva()
        End If
    End Sub
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("AlbProveedores", "numPorDtoPP", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Entero, "")
        Else
            CalcularIva()
        End If
    End Sub
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            txtPortes.EditValue = objFunciones.Vinculo("AlbProveedores", "numPortes", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Entero, "")
        Else
            CalcularIva()
        End If
    End Sub
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("AlbProveedores", "numPorRecFin", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Entero, "")
        Else
            CalcularIva()
        End If
    End Sub
    ''' <summary>
    ''' Pressing a key in the financing surcharge field moves focus to freight. Enter then
    ''' alternates between freight and the discount percentage.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub
    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPorDtoComerial.Focus()
        End If
    End Sub
    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPortes.Focus()
        End If
    End Sub
    ''' <summary>
    ''' In "CONSULTAS" mode, Enter composes the full document number from series, year and number,
    ''' passes it through sItemBuscarKeyDown, and loads that document.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            Dim sNumDoc As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
            clsFunciones.sItemBuscarKeyDown = sNumDoc
            CargarDocumento()
        End If
    End Sub
    Private Sub txtAño_TextChanged(sender As Object, e As EventArgs) Handles txtAño.TextChanged
        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" AndAlso IsNumeric(txtAño.EditValue) Then
            ' The counter lookup reads the column named after the series from the Contadores row
            ' whose NomTabla is "ALBARANESCOMPRAS" followed by the year. It runs only when a
            ' series is set and the year is numeric.
            lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "ALBARANESCOMPRAS" & CInt(txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Entero, "")
        End If
    End Sub
    ''' <summary>
    ''' A loaded document number is split back into its parts. Character 1 is the series, characters
    ''' 2 to 5 are the year, and the last six characters are the number. For example, "X1234000057"
    ''' gives series "X", year "1234" and number 57.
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
    Private Sub txtCif_DoubleClick(sender As Object, e As EventArgs) Handles txtCif.DoubleClick
        txtCif.Enabled = True
    End Sub
    ''' <summary>
    ''' These flags hide themselves when unchecked, so each is shown only while it is set.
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
    Private Sub chkCerrado_CheckedChanged(sender As Object, e As EventArgs) Handles chkCerrado.CheckedChanged
        If chkCerrado.Checked = True Then
            picCerrado.Visible = True
        Else
            picCerrado.Visible = False
        End If
    End Sub
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        If chkAlquiler.Checked = True Then
            lblAlquiler.Visible = True
            ' The label uses the singular form only when the day text is exactly "1". A zero day
            ' count leaves just "Alquiler".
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
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        Dim TotalMin As Double
        Dim RedondearMin As Long
        Dim RestoMin As Double
        ' An empty quantity of 0 becomes the article's minimum sale quantity, if one is set. Any
        ' other quantity is first raised to that minimum.
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(CSng(txtPrecio.EditValue), CSng(txtCantidad.EditValue), CSng(txtPorDto.EditValue))
            End If
        Else
            If struControlArticulo.nMinimoVenta <> 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                End If
            End If
            ' With bMinVenta set, the quantity is rounded up to a whole multiple of the minimum.
            ' For a minimum of 6, 14 gives 14/6 = 2.33, Int = 2, remainder 0.33, so 6 × 3 = 18. A
            ' quantity of 12 stays 12.
            If struControlArticulo.bMinVenta = True AndAlso struControlArticulo.nMinimoVenta <> 0 Then
                TotalMin = (txtCantidad.EditValue / struControlArticulo.nMinimoVenta)
                RedondearMin = Int(TotalMin)
                RestoMin = TotalMin - RedondearMin
                If RestoMin = 0 Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * RedondearMin
                Else
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * (RedondearMin + 1)
                End If
            End If
            ' The line amount is recomputed from price, the final quantity and discount, so it
            ' always matches any minimum or rounding applied above.
            txtImporte.EditValue = objFunciones.CalculaImporte(CSng(txtPrecio.EditValue), CSng(txtCantidad.EditValue), CSng(txtPorDto.EditValue))
        End If

    End Sub


End Class
