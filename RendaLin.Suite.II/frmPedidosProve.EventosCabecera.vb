' Handles the header events of the supplier purchase-order form: bank and web links, series and
' company changes, VAT and discount recalculation, date checks, jumps to the supplier record and
' the panel for adding references. Most handlers read the mode string of CtlBarraMtoGestion1 (or
' the nbModoBarra caption), where "CONSULTAS" is read-only browsing. In that mode a changed total
' field is put back to its stored value from PedProveedores through objFunciones.Vinculo, keyed by
' txtNumeroDoc. In any other mode the totals are rebuilt with CalcularIva. Series and company
' changes first check every detail line, then call Editar and switch the bar into a special mode.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.Navigation
Imports Funciones
Imports DevExpress.XtraTreeList.Columns
Imports System.IO.Compression
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data

Partial Public Class frmPedidosProve
    Inherits XtraForm

    ''' <summary>
    ''' Works only for a loaded supplier in an edit mode. It opens bank maintenance filtered to this
    ''' supplier, reloads the bank lookup and then shows the selected bank's details.
    ''' </summary>
    Private Sub btnBanco_Click(sender As Object, e As EventArgs) Handles btnBanco.Click
        ' A code of 0 means no supplier is loaded, so there is nothing to attach a bank to.
        If txtCodigo.EditValue = 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO ALTAS ó EDICIÓN")
            Exit Sub
        End If
        Dim btnAñadir As String = "BANCOS PROVEEDORES"

        ' The WHERE clause limits the bank list to rows whose numCPRTA equals this supplier's
        ' code.
        CargarBancos("BancosProveedores", "numId", slueIdBanco.EditValue, btnAñadir, "Bancos del Proveedor", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me)

        ' Reloads the lookup after maintenance so that banks just created appear in it.
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")

        ' GetRowByKeyValue returns Nothing when the current bank id is not in the reloaded list,
        ' and the info box is then cleared.
        Dim row As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If row Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            ' Columns 1 and 2 of the lookup row are joined with three spaces, so this depends on
            ' the column order that CargarBancoCli loads.
            txtInfoBanco.Text = CType(row, DataRowView).Row.ItemArray(1)
            txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(row, DataRowView).Row.ItemArray(2)
        End If
    End Sub

    Private Sub nbWeb_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbWeb.ElementClick
        ' The caption holds the supplier's web address, and an empty caption means none was found.
        If nbWeb.Caption = "" Then
            objMsgBoxVoz.Show("No se ha encontrado ninguna Dirección Web para este Proveedor")
        Else
            objSuite.CargarWeb(nbWeb.Caption)
        End If
    End Sub

    ''' <summary>
    ''' A series change needs CONSULTAS mode, an open order, no served quantities, a confirmation
    ''' and no line from a quote. Only then does it enter the CAMBIO SERIE mode and open the series
    ''' list.
    ''' </summary>
    Private Sub btnCambiarSerie_ElementClick(sender As Object, e As NavElementEventArgs) Handles btnCambiarSerie.ElementClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.")
            Exit Sub
        End If
        If chkCerrado.Checked Then
            objMsgBoxVoz.Show("No se puede Modificar un Pedido Cerrado")
            Exit Sub
        End If

        Dim finCCV As Integer = GridDetallesView.RowCount
        Dim i As Integer
        ' Any detail row with numServidas above zero cancels the change.
        For i = 0 To finCCV
            If CInt(GridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Pedido con Cantidades Facturadas.")
                Exit Sub
            End If
        Next


        ' The user is asked to confirm before the quote check runs, so a confirmed change can
        ' still be refused below.
        If objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Pedido?", , True) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim fin As Integer = GridDetallesView.RowCount
        For j As Integer = 0 To fin

            ' A nonzero nIdConPreProve marks a line that was created from a supplier quote.
            If CInt(GridDetallesView.GetRowCellValue(j, "nIdConPreProve")) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Serie un Pedido Creado a partir de un Presupuesto")
                Exit Sub
            End If

        Next

        Editar()
        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        ' The caption mirrors the bar mode because other handlers here, such as the series and
        ' company changes, test nbModoBarra.Caption rather than the bar.
        nbModoBarra.Caption = "CAMBIO SERIE"
        cmdFacturarDoc.Visible = False
        slueSerie.Enabled = True

        ' Series are filtered on bolAlquiler, so a rental order can only move to rental series and
        ' a normal order to normal series.
        If chkAlquiler.Checked = True Then
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If
        slueSerie.ShowPopup()
    End Sub

    ''' <summary>
    ''' A company change uses the same guards as a series change, plus a CRM-link check. It then
    ''' enables the supplier lookup with saving hidden.
    ''' </summary>
    Private Sub nbCambioEmpresa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCambioEmpresa.ElementClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")
            Exit Sub
        End If
        If chkCerrado.Checked Then
            objMsgBoxVoz.Show("No se puede Modificar un Pedido Cerrado")
            Exit Sub
        End If

        ' QuitarNuloN turns a null event id into a number, and a nonzero id means the order is
        ' linked to a CRM event.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de un Pedido Vinculado a un C.R.M.", , , , "Debe de Hacer el Cambio desde el propio C.R.M.")
            Exit Sub
        End If

        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Pedido?", , True) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim fin As Integer = GridDetallesView.RowCount
        Dim i As Integer
        For i = 0 To fin
            If CInt(GridDetallesView.GetRowCellValue(i, "nIdConPreProve")) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Serie un Pedido creado a partir de un Presupuesto")
                Exit Sub
            End If
        Next

        Dim finCCV As Integer = GridDetallesView.RowCount
        For k As Integer = 0 To finCCV
            If CInt(GridDetallesView.GetRowCellValue(k, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Albaranadas.")
                Exit Sub
            End If
        Next

        ' Keeps the supplier name as it was before the change in sCambiosAntiguos.
        sCambiosAntiguos = slueNombre.Text

        Editar()
        ' If bNoCambiar is set once Editar returns, the change is abandoned and the flag is reset
        ' so that it does not block the next attempt.
        If bNoCambiar Then
            bNoCambiar = False
            Exit Sub
        End If
        ' The bar mode is "CAMBIO CODIGO" while the caption reads "CAMBIO EMPRESA". nbCliPro tests
        ' for CAMBIO CODIGO, so the supplier list can be reloaded during this change.
        CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
        nbModoBarra.Caption = "CAMBIO EMPRESA"
        CtlBarraMtoGestion1.aceGuardar.Visible = False
        cmdFacturarDoc.Visible = False
        slueNombre.Enabled = True
        slueNombre.ShowPopup()
    End Sub

    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        ' Recalculation is refused in CONSULTAS. Special prices are worked out before VAT so that
        ' the VAT totals use them.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el I.V.A. debe estar en MODO Consultas")
            Exit Sub
        End If
        CalcularPreciosEspeciales()
        CalcularIva()
    End Sub

    Private Sub btnTipoIva_Click() Handles btnTipoIva.Click
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
    End Sub

    ''' <summary>
    ''' Opens the reference-groups dialog for this order, passing the table, the number field, the
    ''' line id field and the document number, with row and line ids of 0. The dialog is disposed
    ''' once it closes.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(sender As Object, e As EventArgs) Handles cmdGruposDoc.Click
        Dim frmGrupos As frmGruposRefDocu = New frmGruposRefDocu
        frmGrupos.frmQueLLama = Me
        frmGrupos.sTabla = "ConPedProveedores"
        frmGrupos.nRow = 0
        frmGrupos.sNumDoc = txtNumeroDoc.Text
        frmGrupos.sNomCampo = "strNumPedido"
        frmGrupos.nIdLinea = 0
        frmGrupos.sIdLinea = "nIdConPedProve"
        frmGrupos.CargaGrupos()

        frmGrupos.ShowDialog()
        frmGrupos.Dispose()
    End Sub

    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click
        ' Passes True, whereas the date TextChanged handlers below call ControlFechas with False.
        ControlFechas(True)
    End Sub

    Private Sub nbCrm_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)
    End Sub

    Private Sub btnFormaPago_Click(sender As Object, e As EventArgs) Handles btnFormaPago.Click
        ' After the payment-method table is maintained, the payment lookup is reloaded so that
        ' changes show at once.
        Dim frmAux As Auxiliares.frmAuxiliar = New Auxiliares.frmAuxiliar
        frmAux.sTabla = "FormasPago"
        frmAux.ShowDialog()
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
    End Sub

    Private Sub btnTransporte_Click(sender As Object, e As EventArgs) Handles btnTransporte.Click
        ' Reloads both the sending and the receiving carrier lookups from the same list.
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
    End Sub

    Private Sub cmdFicha_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFicha.ElementClick
        ' Looks up the supplier code in Proveedores, and a result of 0 means no match, so nothing
        ' opens. The found key goes through sItemBuscarKeyDown so that the supplier form loads
        ' that record.
        Dim nValor As Long = objFunciones.Vinculo("Proveedores", "numCdProveedor", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numero, NumTipoDato.Numero, "")
        If nValor = 0 Then Exit Sub

        AbrirFrmEspere()
        clsFunciones.sItemBuscarKeyDown = nValor
        AbrirProveedores(frmProveedores, True)
        CerrarFrmEspere()
    End Sub

    Private Sub nbAltaCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAltaCliPro.ElementClick
        ' Opens the supplier form as an MDI child on its first page and starts a new record there.
        AbrirFrmEspere()

        frmProveedores.MdiParent = frmPrincipal
        frmProveedores.Show()
        frmProveedores.Focus()
        frmProveedores.NavigationMAIN.SelectedPageIndex = 0
        frmProveedores.Altas()
        CerrarFrmEspere()
    End Sub

    Private Sub nbCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCliPro.ElementClick
        ' Reloading the supplier list is allowed only while a supplier can be chosen: new orders
        ' (ALTAS) or a company change (CAMBIO CODIGO).
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        Else
            objMsgBoxVoz.Show("Para Actualizar el Listado de Empresas debe estar en MODO ALTAS")
            Exit Sub
        End If
    End Sub

    Private Sub cmdAddReferencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddReferencias.ElementClick
        cmdAddRef()
    End Sub

    ''' <summary>
    ''' Shows the add-reference page (index 1), turns the pending-info element red, swaps the
    ''' hide/show buttons, disables the warehouse choice and focuses the reference box.
    ''' </summary>
    Private Sub cmdAddRef()
        nbInfoPendientes.Appearance.BackColor = Color.Red

        tnpAñadir.Visible = True 'Page de Búsquedas
        NavigationAltasRef.SelectedPageIndex = 1 'Page de Añadir Ref.
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
        PanelAltaArticulos()
        slueAlmacen.Enabled = False
        txtReferencia.Focus()
    End Sub

    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click
        ' Reverses cmdAddRef: goes back to page 0, hides the panel and shows the button that
        ' reopens it.
        NavigationAltasRef.SelectedPageIndex = 0
        tnpAñadir.Visible = True 'Page de Búsquedas
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub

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

    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        ' Outside CONSULTAS the VAT is recalculated before the special prices, which is the
        ' reverse of btnRecalcularIva. In CONSULTAS the stored regime is put back and the user is
        ' warned.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("PedProveedores", "strRegiIva", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
            objMsgBoxVoz.Show("Para Cambiar el Regimen de I.V.A. No Puede estar en MODO Consultas")
        End If
    End Sub

    ''' <summary>
    ''' Switches between a percentage and an amount discount. Both fields are zeroed so that the old
    ''' discount does not carry over into the new type, then totals are recalculated.
    ''' </summary>
    Private Sub chkDtoPorImp_CheckedChanged(sender As Object, e As EventArgs) Handles chkDtoPorImp.CheckedChanged
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If chkDtoPorImp.Checked = False Then
                txtImpDtoComercial.Enabled = False
                Me.txtPorDtoComerial.Enabled = True
            Else
                txtImpDtoComercial.Enabled = True
                txtImpDtoComercial.Properties.ReadOnly = False
                Me.txtPorDtoComerial.Enabled = False
            End If
            txtPorDtoComerial.EditValue = 0
            txtImpDtoComercial.EditValue = 0
            CalcularIva()
        End If
    End Sub

    ''' <summary>
    ''' The LostFocus handlers below share one pattern: recalculate when editing, otherwise restore
    ''' the stored column value (numDescuentoPP, numPorDtoPP, numPortes, numPorRecFin).
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("PedProveedores", "numDescuentoPP", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Numero, "")
        End If
    End Sub

    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("PedProveedores", "numPorDtoPP", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Numero, "")
        End If
    End Sub

    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("PedProveedores", "numPortes", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Numero, "")
        End If
    End Sub

    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("PedProveedores", "numPorRecFin", "strNumPedido", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Numero, "")
        End If
    End Sub

    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        ' Enter on the finance surcharge moves to freight. From there Enter alternates between
        ' freight and the percentage discount.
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

    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        ' Only when browsing: Enter builds the document number from series, year and number,
        ' passes it through sItemBuscarKeyDown and loads that order.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            Dim sNum As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            clsFunciones.sItemBuscarKeyDown = sNum
            CargarDocumento()
        End If
    End Sub

    Private Sub txtAño_TextChanged(sender As Object, e As EventArgs) Handles txtAño.TextChanged
        ' The last number is read from Contadores, using the column named by the current series
        ' and the row whose NomTabla is "PEDIDOSCOMPRAS" followed by the year. This runs only when
        ' a series is set and the year is numeric.
        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" AndAlso IsNumeric(txtAño.EditValue) Then
            lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Numero, ""))
        End If
    End Sub

    ''' <summary>
    ''' Splits the document number while browsing: the first character is the series, characters 2
    ''' to 5 are the year and the last six are the counter. For example, a counter part of "000045"
    ''' becomes 45 through CInt.
    ''' </summary>
    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged

        If txtNumeroDoc.Text = "" Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Microsoft.VisualBasic.Mid(txtNumeroDoc.Text, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc.Text, 6))
        End If

    End Sub

    Private Sub txtCif_DoubleClick(sender As Object, e As EventArgs) Handles txtCif.DoubleClick
        ' Double-clicking unlocks the tax-id box for editing.
        txtCif.Enabled = True
    End Sub

    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        ' The checkbox works as a status marker: it hides itself when unchecked and shows when
        ' checked. chkEnviado does the same.
        If chkImpreso.Checked Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    Private Sub chkCerrado_CheckedChanged(sender As Object, e As EventArgs) Handles chkCerrado.CheckedChanged
        If chkCerrado.Checked Then
            picCerrado.Visible = True
        Else
            picCerrado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the rental label with the day count, using the singular only when the text is exactly
    ''' "1". With zero days it shows just "Alquiler".
    ''' </summary>
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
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

    ''' <summary>
    ''' Forces the quantity to respect the article's minimum sale quantity and then recomputes the
    ''' line amount from price, quantity and discount.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        ' A zero quantity becomes the minimum when one exists. With no minimum the handler leaves
        ' without recomputing the amount.
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            Else
                Exit Sub
            End If
        Else

            If struControlArticulo.nMinimoVenta <> 0 Then
                ' A quantity below the minimum is raised to it first. With a minimum of 6, a
                ' quantity of 4 becomes 6.
                If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                End If
            End If

            ' When bMinVenta is set, the quantity is rounded up to a multiple of the minimum. With
            ' a minimum of 6, 14/6 = 2.33 gives Result 2 and a remainder above 0, so the quantity
            ' becomes 18. A quantity of 12 gives 2 exactly and stays 12.
            If struControlArticulo.bMinVenta = True AndAlso struControlArticulo.nMinimoVenta <> 0 Then 'Utilizar minimos de venta
                Dim nValor As Double = txtCantidad.EditValue / struControlArticulo.nMinimoVenta

                ' Int truncates toward the lower integer, and that lower integer is the base for
                ' rounding up.
                Dim Result As Long = Int(nValor)
                Dim nMod As Double = nValor - Result
                If nMod = 0 Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * Result
                Else
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * (Result + 1)
                End If
            End If
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub


End Class
