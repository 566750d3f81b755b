' Handles the header events of the customer invoice form: navigation buttons, series and company
' changes, VAT and discount recalculation, date edits and the quantity rules for new lines. Most
' handlers branch on the mode string held by CtlBarraMtoGestion1.ModoBarra (or the nbModoBarra
' caption), where "CONSULTAS" is view mode. In view mode, edits to total fields are undone by
' reloading the stored value from FacClientes by strNumFactura; in other modes CalcularIva
' recomputes the totals. The series and company changes run their checks in turn, call Editar and
' then switch the bar into a special mode before opening the lookup. Document numbers move between
' txtNumeroDoc and the series, year and number boxes in both directions, and loading goes through
' the shared clsFunciones.sItemBuscarKeyDown.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit.Layout
Imports System.ComponentModel
Imports NodaTime
Imports Funciones


Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"


    Private Sub nbWeb_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbWeb.ElementClick
        ' An empty caption means no web address was loaded for the customer; otherwise the caption
        ' itself is passed to CargarWeb as the address.
        If nbWeb.Caption = "" Then
            objMsgBoxVoz.Show("No se ha encontrado ninguna Dirección Web para este Cliente")
        Else
            objSuite.CargarWeb(nbWeb.Caption)
        End If
    End Sub

    Private Sub btnCambiarSerie_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnCambiarSerie.ElementClick


        ' The series change is only offered from view mode; this check reads the nbModoBarra
        ' caption, not ModoBarra.
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.")
            Exit Sub
        End If

        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar una Factura Contabilizada")
            Exit Sub
        End If

        Dim bRsp As Integer

        ' Show with True as third argument asks a yes/no question; any answer other than Yes
        ' cancels the change.
        bRsp = objMsgBoxVoz.Show("¿Desea Cambiar de Serie esta Factura?", , True)
        If bRsp <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' VerVencimientos(False) is called before the due-date grid is read below.
        VerVencimientos(False)

        ' A due date that already has a receipt number and is no longer pending counts as
        ' collected or remitted, and any such row blocks the change.
        For j = 0 To CtlVencimientosII1.GridVtosViewT.RowCount ' Recorremos los registros del Grid

            If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(j, "strNumRecibo")) <> "" Then
                If CtlVencimientosII1.GridVtosViewT.GetRowCellValue(j, "bolPendiente") = False Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura con Vencimentos Cobrados o Remesados")
                    Exit Sub
                End If
            End If

        Next

        ' A nonzero sNombreIdLinVin on any detail line marks the invoice as built from a delivery
        ' note, which blocks the series change.
        For i = 0 To GridDetallesView.RowCount

            If CInt(GridDetallesView.GetRowCellValue(i, "sNombreIdLinVin")) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura creada a partir de un Albarán")
                Exit Sub
            End If
        Next

        ' Editar runs first, then both the bar control and the caption are set to "CAMBIO SERIE",
        ' so later mode checks see the new mode.
        Editar()
        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        nbModoBarra.Caption = "CAMBIO SERIE"

        slueSerie.Enabled = True
        ' The series list is filtered by the rental flag so the new series has the same rental
        ' type as the invoice; the popup then opens for the choice.
        If chkAlquiler.Checked = True Then
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If
        slueSerie.ShowPopup()

    End Sub

    Private Sub nbCambioEmpresa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCambioEmpresa.ElementClick


        ' Same view-mode requirement as the series change, checked on the caption.
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")
            Exit Sub
        End If

        ' An invoice tied to a CRM event (nonzero txtIdEvento) must have its customer changed from
        ' the CRM, not here.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Cliente una Factura Vinculada a un C.R.M." & vbCrLf & "Debe de Hacer el Cambio desde el propio C.R.M.")
            Exit Sub
        End If

        Dim bRsp As Integer

        bRsp = objMsgBoxVoz.Show("¿Desea Cambiar de Empresa esta Factura?", , True)
        If bRsp <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Same linked-line check as the series change; the message text still speaks of series.
        For i = 0 To GridDetallesView.RowCount

            If CInt(GridDetallesView.GetRowCellValue(i, "sNombreIdLinVin")) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura creada a partir de un Albarán")
                Exit Sub
            End If
        Next

        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Cambiar de Nombre una Factura Contabilizada")
            Exit Sub
        End If

        VerVencimientos(False)

        ' Same rule as the series change: a due date with a receipt number that is not pending
        ' blocks the customer change.
        For j = 0 To CtlVencimientosII1.GridVtosViewT.RowCount ' Recorremos los registros del Grid

            If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(j, "strNumRecibo")) <> "" Then
                If Not CBool(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(j, "bolPendiente")) Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Nombre una Factura con Vencimentos Cobrados o Remesados")
                    Exit Sub
                End If
            End If

        Next


        ' The current customer name is kept in the form-level sCambiosAntiguos before editing
        ' starts.
        sCambiosAntiguos = slueNombre.Text

        Editar()

        ' If bNoCambiar is True after Editar, it is cleared and the change stops, so the next
        ' attempt starts with the flag reset.
        If bNoCambiar = True Then
            bNoCambiar = False
            Exit Sub
        End If

        ' The bar is put in "CAMBIO CODIGO" while the caption reads "CAMBIO EMPRESA"; nbCliPro
        ' accepts "CAMBIO CODIGO" for reloading the customer list, and the save button stays
        ' hidden.
        CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
        nbModoBarra.Caption = "CAMBIO EMPRESA"
        CtlBarraMtoGestion1.aceGuardar.Visible = False
        slueNombre.Enabled = True
        slueNombre.ShowPopup()

    End Sub

    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        ' The recalculation exits when ModoBarra is "CONSULTAS", so it only runs outside view
        ' mode.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el I.V.A. debe estar en MODO Consultas")
            Exit Sub
        End If

        ' Special prices are computed before VAT here; cboRegiIva calls the two in the opposite
        ' order.
        CalcularPreciosEspeciales()
        CalcularIva()

    End Sub

    Private Sub btnTipoIva_Click() Handles btnTipoIva.Click
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)

    End Sub

    Private Sub cmdGruposDoc_Click(sender As Object, e As EventArgs) Handles cmdGruposDoc.Click
        ' The group-reference dialog is set to the ConFacClientes table keyed by strNumFactura and
        ' nIdConFacCliente for this invoice number; CargaGrupos must run before ShowDialog so the
        ' groups are loaded when it opens.
        Dim frm As New frmGruposRefDocu
        frm.frmQueLLama = Me
        frm.sTabla = "ConFacClientes"
        frm.nRow = 0
        frm.sNumDoc = txtNumeroDoc.Text
        frm.sNomCampo = "strNumFactura"
        frm.nIdLinea = 0
        frm.sIdLinea = "nIdConFacCliente"

        frm.CargaGrupos()
        frm.ShowDialog()
    End Sub

    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click
        ' The button passes True to ControlFechas, while the date text-change handlers pass False.
        ControlFechas(True)
    End Sub


    Private Sub nbCrm_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(CLng(txtIdEvento.EditValue))
    End Sub

    Private Sub btnFormaPago_Click(sender As Object, e As EventArgs) Handles btnFormaPago.Click
        ' After the payment-method maintenance dialog closes, the lookup is reloaded so new or
        ' changed entries show up.
        Dim frm As New Auxiliares.frmAuxiliar
        frm.sTabla = "FormasPago"
        frm.ShowDialog()

        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
    End Sub

    Private Sub btnTransporte_Click(sender As Object, e As EventArgs) Handles btnTransporte.Click

        ' Both transporter lookups are refreshed from the same source.
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)

    End Sub

    Private Sub btnRepre_Click(sender As Object, e As EventArgs) Handles btnRepre.Click

        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)

    End Sub

    Private Sub cmdFicha_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFicha.ElementClick

        Dim nCdCliPro As Long


        ' Vinculo looks up the customer code in Clientes; a result of zero means no match and
        ' nothing opens.
        nCdCliPro = objFunciones.Vinculo("Clientes", "numCdCliente", "numCdCliente", txtCodigo.EditValue)

        If nCdCliPro = 0 Then Exit Sub

        ' The code is handed to the customer form through the shared sItemBuscarKeyDown field
        ' before it opens.
        clsFunciones.sItemBuscarKeyDown = nCdCliPro

        modAbrirForms.AbrirClientes(frmClientes, True)

    End Sub

    Private Sub nbAltaCliPro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAltaCliPro.ElementClick
        ' Opens the customer form as an MDI child on its first page in add mode, with the wait
        ' form shown around the work.
        AbrirFrmEspere()
        frmClientes.MdiParent = frmPrincipal
        frmClientes.Show()
        frmClientes.Focus()
        frmClientes.NavigationMAIN.SelectedPageIndex = 0
        frmClientes.Altas()
        CerrarFrmEspere()
    End Sub

    Private Sub nbCliPro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCliPro.ElementClick
        ' The customer list can only be reloaded in "ALTAS" or "CAMBIO CODIGO" mode, the latter
        ' being the mode set by the company change.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente")
        Else
            objMsgBoxVoz.Show("Para Actualizar el Listado de Empresas debe estar en MODO ALTAS")
        End If
    End Sub


    Private Sub cmdAddReferencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAddReferencias.ElementClick
        cmdAddRef()
    End Sub


    Private Sub cmdAddRef()

        ' Shows the add-lines panel: page 1 of NavigationAltasRef, hide button on and show button
        ' off, warehouse locked, focus on the reference box.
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

    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click
        ' Undoes cmdAddRef: back to page 0, the buttons swapped back and the panel hidden.
        NavigationAltasRef.SelectedPageIndex = 0
        tnpAñadir.Visible = True
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub

    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ' Both date boxes recompute through ControlFechas(False) on every text change.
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
    ''' Outside view mode a new VAT regime triggers VAT and special-price recalculation; in view
    ''' mode the stored strRegiIva is put back and a message is shown.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles cboRegiIva.QueryCloseUp

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("FacClientes", "strRegiIva", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.tdString, NumTipoDato.tdString)
            objMsgBoxVoz.Show("Para Cambiar el Regimen de I.V.A. No Puede estar en MODO Consultas")
        End If
    End Sub


    ''' <summary>
    ''' Only one discount box is enabled at a time, amount or percentage; both are reset to zero so
    ''' the old discount is not carried into the new method, then VAT is recalculated.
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
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        ' Same pattern as the other total fields: recalculate outside view mode, otherwise restore
        ' numDescuentoPP from the stored invoice.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("FacClientes", "numDescuentoPP", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.tdString, NumTipoDato.tdNumeric)
        End If
    End Sub
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("FacClientes", "numPorDtoPP", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.tdString, NumTipoDato.tdNumeric)
        End If
    End Sub

    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("FacClientes", "numPortes", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.tdString, NumTipoDato.tdNumeric)
        End If
    End Sub
    ''' <summary>
    ''' Financial surcharge follows the same rule, restoring numPorRecFin in view mode.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("FacClientes", "numPorRecFin", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.tdString, NumTipoDato.tdNumeric)
        End If
    End Sub

    ''' <summary>
    ''' A key event from the surcharge or withholding box moves focus to the freight box.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
    End Sub



    ''' <summary>
    ''' Withholding follows the same rule, restoring numPorRetencion in view mode.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("FacClientes", "numPorRetencion", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.tdString, NumTipoDato.tdNumeric)
        End If
    End Sub

    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        ' Enter moves focus back and forth between freight and the discount percentage.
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
        Dim sCodigoDoc As String

        ' Only in view mode does Enter load a document: series, year and number are joined by
        ' ComponerNumeroDoc, placed in the shared search field and loaded by CargarDocumento.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then

            sCodigoDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            clsFunciones.sItemBuscarKeyDown = sCodigoDoc

            CargarDocumento()

        End If

    End Sub

    Private Sub txtAño_TextChanged(sender As Object, e As EventArgs) Handles txtAño.TextChanged
        ' The label is only refreshed with a series and a numeric year; Vinculo reads from
        ' Contadores the column named by the series on the row whose NomTabla is "FACTURAVENTAS"
        ' plus the year, e.g. year 2024 gives row "FACTURAVENTAS2024".
        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" AndAlso IsNumeric(txtAño.EditValue) Then
            lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue), NumTipoDato.tdString, NumTipoDato.tdNumeric)
        End If
    End Sub


    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged
        ' An empty number is ignored, and the split only happens in view mode.
        If txtNumeroDoc.Text = "" Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            ' The number is read by position: first character is the series, characters 2 to 5 the
            ' year, the last six the number, e.g. "A2024000123" gives series "A", year "2024" and
            ' number 123.
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Microsoft.VisualBasic.Mid(txtNumeroDoc.Text, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc.Text, 6))
        End If
    End Sub


    Private Sub txtOrdenRep_TextChanged(sender As Object, e As EventArgs) Handles txtOrdenRep.TextChanged
        ' The repair-order box is hidden whenever it has no text.
        If txtOrdenRep.Text = "" Then
            txtOrdenRep.Visible = False
        Else
            txtOrdenRep.Visible = True
        End If
    End Sub

    Private Sub txtCif_DoubleClick(sender As Object, e As EventArgs) Handles txtCif.DoubleClick
        ' Double-clicking re-enables the tax ID box.
        txtCif.Enabled = True
    End Sub

    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        ' The printed and sent flags show only while checked, so an unchecked box hides itself.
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

    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged

        ' The rental label shows the day count with singular or plural: 1 gives "Alquiler 1 Día",
        ' 3 gives "Alquiler 3 Días", and zero days gives just "Alquiler".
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


    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus

        ' A zero quantity is replaced by the article's minimum sale when there is one, the amount
        ' is recomputed and the remaining rules are skipped.
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            Exit Sub
        End If

        ' A quantity below a nonzero minimum is raised to the minimum.
        If struControlArticulo.nMinimoVenta <> 0 Then
            If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
            End If
        End If

        ' When bMinVenta is set, the quantity is rounded up to a multiple of the minimum: with
        ' minimum 6 and quantity 14, 14/6 is 2.33, the whole part 2 leaves a remainder, so the
        ' quantity becomes 6 × 3 = 18; quantity 12 gives 2 with no remainder and stays 12.
        If struControlArticulo.bMinVenta = True Then

            Dim dResu As Double
            Dim lEntero As Long
            Dim nResto As Double


            dResu = txtCantidad.EditValue / struControlArticulo.nMinimoVenta

            lEntero = Int(dResu)    ' entero de la división (parte entera)

            nResto = dResu - lEntero   ' resto de la división


            If nResto = 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta * lEntero
            Else
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta * (lEntero + 1)
            End If

        End If


        ' The line amount is recomputed from price, final quantity and discount percentage.
        txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
    End Sub
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        ' After a series is picked, the rental checkbox is set to match the focused row's sIdSerie
        ' and the last-number label is read from Contadores as in txtAño_TextChanged.
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueViewSerie.GetFocusedRowCellValue("sIdSerie"), "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue), NumTipoDato.tdString, NumTipoDato.tdNumeric)

    End Sub


    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        ' Popup handling is passed to the shared sluePopupIntro routine.
        objFunciones.sluePopupIntro(sender, e)
    End Sub


#End Region

End Class
