' Handles the header buttons, side navigation elements and total fields of the customer
' delivery-note form. The form's mode, read from CtlBarraMtoGestion1.ModoBarra or
' nbModoBarra.Caption, decides what each handler may do. In "CONSULTAS" mode, edits to the totals
' are rejected and the field is reloaded with the stored AlbClientes value for this albarán. In
' the other modes, the same edits trigger CalcularIva. Series and company changes must pass
' several document checks before they call Editar and switch the bar into a special mode. Lookup
' buttons reload their search editors through objSlueGrid, often after a modal dialog closes.
Imports DevExpress.CodeParser
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraScheduler
Imports Funciones.clsFunciones
Imports Funciones.DAOCliMail
Imports tainicio.clsParametros

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Passes True, while the TextChanged handlers of dtFechaInicio and dtFechaDevol pass False, so
    ''' ControlFechas can tell a button press from a date edit.
    ''' </summary>
    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click
        ControlFechas(True)
    End Sub


#Region "MOVIMIENTO"
    ''' <summary>
    ''' Moves the focused detail line one place down by swapping its OrderFieldName value with the
    ''' next data row's. Example: handle 2 has order 3 and handle 3 has order 4; afterwards handle 2
    ''' holds 4, handle 3 holds 3, and focus moves to handle 3.
    ''' </summary>
    Private Sub LineaAbajo()

        Dim view = GridDetallesView
        Dim fieldName = OrderFieldName

        Dim gridControl = view.GridControl
        ' With no rows there is nothing to swap, so the method leaves before touching the grid's
        ' focus.
        If GridDetallesView.RowCount = 0 Then
            Exit Sub
        End If
        gridControl.Focus()

        Dim rowHandle As Integer = view.FocusedRowHandle

        ' The last data row (DataRowCount - 1) has no row below it, so the swap stops there, as it
        ' does for any handle past it.
        If rowHandle >= view.DataRowCount - 1 Then
            Return
        End If

        Dim destRow = view.GetDataRow(rowHandle)
        Dim sourceRow = view.GetDataRow(rowHandle + 1)

        ' The old value is held in tmp so that both rows can be written and no order value is
        ' lost.
        Dim tmp = destRow(fieldName)
        Dim expr = sourceRow(fieldName)

        destRow(fieldName) = expr
        sourceRow(fieldName) = tmp

        ' Focus follows the moved line, so repeated calls keep pushing the same line down.
        view.FocusedRowHandle = rowHandle + 1

        Dim topRowIndex = GridDetallesView.TopRowIndex
        Dim focusedRowHandle = GridDetallesView.FocusedRowHandle
        GridDetallesView.FocusedRowHandle = focusedRowHandle ' Restore the row focus.
        GridDetallesView.TopRowIndex = topRowIndex ' Restore the top visible column.

    End Sub

    ''' <summary>
    ''' Dispatches on direction. Equal indexes do nothing, a move to a higher index goes to Abajo,
    ''' and a move to a lower one goes to Arriba; both receive the target index first and the source
    ''' second.
    ''' </summary>
    Private Sub MoveRow(sourceRow As Integer, targetRow As Integer)

        If sourceRow = targetRow Then
            Exit Sub
        End If

        If sourceRow < targetRow Then
            Abajo(targetRow, sourceRow)
        End If
        If sourceRow > targetRow Then
            Arriba(targetRow, sourceRow)
        End If

    End Sub

    Private Sub btnDomicilios_Click(sender As Object, e As EventArgs) Handles btnDomicilios.Click
        ' Wrapping EditValue in If(..., "") and Val turns an empty or missing customer code into
        ' 0, so no address dialog opens without a customer.
        If Val(If(txtCodigo.EditValue, "").ToString()) = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO ALTAS ó EDICIÓN")
        Else
            Dim sTitulo As String = "DOMICILIOS CLIENTES"

            ' The WHERE clause limits the dialog to this customer's addresses, and numIdCliente is
            ' passed again as the key column for new rows.
            CargarDomicilios("DomEnvioClien", "numIdDomEnvio",
                                 slueDomiEnvio.EditValue,
                                 sTitulo,
                                 "Domicilio del Cliente",
                                 "El",
                                 txtCodigo.EditValue,
                                 slueNombre.Text,
                                 " WHERE numIdCliente=" & CInt(txtCodigo.EditValue), "numIdCliente", Me)
            ' Reloads the address lookup after the dialog so that addresses added or changed there
            ' can be selected.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, (txtCodigo.EditValue), "DomEnvioClien", "Cliente",
                                              "numIdDomEnvio", "numIdCliente")

            Dim Row As Object
            ' GetRowByKeyValue returns Nothing when the current EditValue is not among the
            ' reloaded rows, and the summary text is then cleared.
            Row = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If Row Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The summary joins columns 1, 3, 4, 5 and 6 of the selected row with three spaces
                ' between them; only column 1 goes through QuitarNulo.
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(Row, DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(Row, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(Row, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(Row, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(Row, DataRowView).Row.ItemArray(6)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same flow as the address button, but for the customer's banks filtered on numCPRTA; the
    ''' summary uses columns 1 and 2.
    ''' </summary>
    Private Sub btnBanco_Click(sender As Object, e As EventArgs) Handles btnBanco.Click
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO ALTAS ó EDICIÓN")
        Else
            Dim sTitulo As String = "BANCOS CLIENTES"

            CargarBancos("BancosClientes", "numId",
                             slueIdBanco.EditValue,
                             sTitulo,
                             "Bancos del Cliente",
                             "El",
                             txtCodigo.EditValue,
                             slueNombre.Text,
                             " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me)
            ' Reloads the bank lookup after the dialog so that the selection below is resolved
            ' against the current list.
            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

            Dim Row As Object
            Row = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If Row Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = objFunciones.QuitarNulo(CType(Row, DataRowView).Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(Row, DataRowView).Row.ItemArray(2)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The caption of nbWeb holds the web address; an empty caption gives a message instead of
    ''' opening anything.
    ''' </summary>
    Private Sub nbWeb_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbWeb.ElementClick
        If nbWeb.Caption = "" Then
            objMsgBoxVoz.Show("No se ha encontrado ninguna Dirección Web para este Cliente")
        Else
            objSuite.CargarWeb(nbWeb.Caption)
        End If
    End Sub

#End Region
#Region "CabeceraNavBar_Carpeta"
    ''' <summary>
    ''' A series change is allowed only from "CONSULTAS", on an open albarán with no line having
    ''' numServidas above 0. After confirmation, no line may carry a nIdConPedCliente either. The
    ''' form then enters "CAMBIO SERIE" with the series lookup opened for the user.
    ''' </summary>
    Private Sub btnCambiarSerie_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnCambiarSerie.ElementClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.")
            Exit Sub
        End If
        If chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Albarán Cerrado")
        Else
            For nNumFila = 0 To GridDetallesView.RowCount
                If CInt(GridDetallesView.GetRowCellValue(nNumFila, "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Albarán con Cantidades Facturadas.")
                    Exit Sub
                End If
            Next


            ' The check for lines created from an order runs only after the user confirms, so a
            ' confirmed request can still be refused here.
            If objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Albarán?", , True) = MsgBoxResult.Yes Then
                For I = 0 To GridDetallesView.RowCount
                    If CInt(GridDetallesView.GetRowCellValue(I, "nIdConPedCliente")) <> 0 Then
                        objMsgBoxVoz.Show("No se puede Cambiar de Serie un Albarán creado a partir de un Pedido")
                        Exit Sub
                    End If
                Next
                ' Editar runs first, and only then are the bar mode and caption changed to "CAMBIO
                ' SERIE", so a second click is refused by the "CONSULTAS" check at the top.
                Editar()
                CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
                nbModoBarra.Caption = "CAMBIO SERIE"

                ' Invoicing is hidden for as long as the series change lasts.
                cmdFacturarDoc.Visible = False

                slueSerie.Enabled = True
                ' Rental albaranes are offered only series with bolAlquiler=1 and the rest only
                ' series with bolAlquiler=0, so the change cannot cross between rental and sale
                ' series.
                If chkAlquiler.Checked Then
                    CargarSeries(" WHERE bolAlquiler=1 ")
                Else
                    CargarSeries(" WHERE bolAlquiler=0 ")
                End If

                slueSerie.ShowPopup()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Changes the customer of the albarán. It has the same gates as the series change, plus a
    ''' refusal when txtIdEvento links the albarán to a C.R.M. record. On success the form ends in
    ''' bar mode "CAMBIO CODIGO" with the name lookup open.
    ''' </summary>
    Private Sub nbCambioEmpresa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCambioEmpresa.ElementClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")
            Exit Sub
        End If
        If chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Albarán Cerrado")
        Else
            If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Cliente un Albarán Vinculado a un C.R.M.", , , , "Debe de Hacer el Cambio desde el propio C.R.M.")
                Exit Sub
            End If
            If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Albarán?", , True) = MsgBoxResult.Yes Then
                For I = 0 To GridDetallesView.RowCount
                    If CInt(GridDetallesView.GetRowCellValue(I, "nIdConPedCliente")) <> 0 Then
                        objMsgBoxVoz.Show("No se puede Cambiar de Serie un Albarán creado a partir de un Pedido")
                        Exit Sub
                    End If
                Next

                For nNumFila = 0 To GridDetallesView.RowCount
                    If CInt(GridDetallesView.GetRowCellValue(nNumFila, "numServidas")) > 0 Then
                        objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Facturadas.")
                        Exit Sub
                    End If
                Next

                ' The previous customer name is kept in the form-level sCambiosAntiguos before
                ' editing starts.
                sCambiosAntiguos = slueNombre.Text
                Editar()

                ' If bNoCambiar is set when Editar returns, the change is abandoned and the flag
                ' is cleared, so it blocks only this one attempt.
                If bNoCambiar = True Then
                    bNoCambiar = False
                    Exit Sub
                End If

                ' The bar mode is "CAMBIO CODIGO" while the caption reads "CAMBIO EMPRESA".
                ' nbCliPro_ElementClick accepts "CAMBIO CODIGO" so the customer list can be
                ' refreshed during the change. Saving is hidden here.
                CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
                nbModoBarra.Caption = "CAMBIO EMPRESA"
                CtlBarraMtoGestion1.aceGuardar.Visible = False
                cmdFacturarDoc.Visible = False
                slueNombre.Enabled = True
                slueNombre.ShowPopup()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Outside "CONSULTAS", this runs CalcularPreciosEspeciales and then CalcularIva;
    ''' cboRegiIva_QueryCloseUp calls the same pair in the opposite order.
    ''' </summary>
    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el I.V.A. No Puede estar en MODO Consultas")
        Else
            CalcularPreciosEspeciales()
            CalcularIva()
        End If

    End Sub

    Private Sub btnTipoIva_Click() Handles btnTipoIva.Click
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
    End Sub

#End Region
#Region "CabeceraNavBar_Añadir"

    ''' <summary>
    ''' Opens the groups dialog for this albarán. It receives the line table ConAlbClientes, the
    ''' document number with its column strNumAlbaran, and the line id column nIdConAlbCliente, with
    ''' row and line set to 0. CargaGrupos runs before ShowDialog, so the groups are loaded when the
    ''' modal dialog appears.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(sender As Object, e As EventArgs) Handles cmdGruposDoc.Click
        Dim NewFrm = New frmGruposRefDocu
        With NewFrm
            .frmQueLLama = Me
            .sTabla = "ConAlbClientes"
            .nRow = 0
            .sNumDoc = txtNumeroDoc.Text
            .sNomCampo = "strNumAlbaran"
            .nIdLinea = 0
            .sIdLinea = "nIdConAlbCliente"
            .CargaGrupos()
        End With
        NewFrm.ShowDialog()
    End Sub
#End Region

#Region "INFORMACION LATERAL"

    Private Sub nbCrm_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)
    End Sub

    ''' <summary>
    ''' Allowed only in "CONSULTAS". The return dialog receives the albarán number, the header and
    ''' line table names, the line id column, the customer name and code, and the rental flag.
    ''' MostrarDetalles runs after the modal dialog closes, so the lines reflect any returns made
    ''' there.
    ''' </summary>
    Private Sub nbDevolucionAlq_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDevolucionAlq.ElementClick
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If
        Dim NewFrm As New frmDevolArticulos
        With NewFrm
            .sNumAlbaran = txtNumeroDoc.Text
            .sTabla = "AlbClientes"  ' Necesito saber cual ha sido la última Devolución para......
            .sTablaCon = "ConAlbClientes"
            .sIdLineaCon = "nIdConAlbCliente"
            .sNombre = slueNombre.Text
            .nCodigo = txtCodigo.EditValue
            .bAlquiler = chkAlquiler.Checked
        End With
        NewFrm.ShowDialog()
        MostrarDetalles()
    End Sub

    Private Sub nbLaser_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbLaser.ElementClick
        ' Takes an sNumPedido from ConAlbClientes for this albarán number, with the extra
        ' condition that it is not empty. The result goes through CStr and is handed to the EAN
        ' load-order form.
        Dim sis As String = CStr(objFunciones.Vinculo("ConAlbClientes", "sNumPedido", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, " AND sNumPedido<>''"))

        Dim NewFrm As New frmOrdenCargaEANEntrada
        NewFrm.sNumPedido = sis
        NewFrm.ShowDialog()
    End Sub

#End Region


    ''' <summary>
    ''' Opens the generic auxiliary form on FormasPago as a modal dialog, then reloads the
    ''' payment-method lookup so that changes made there are offered.
    ''' </summary>
    Private Sub btnFormaPago_Click(sender As Object, e As EventArgs) Handles btnFormaPago.Click
        Dim ne As New Auxiliares.frmAuxiliar
        ne.sTabla = "FormasPago"
        ne.ShowDialog()
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)

    End Sub

    Private Sub btnTransporte_Click(sender As Object, e As EventArgs) Handles btnTransporte.Click
        ' Both the carrier lookup and the second carrier lookup (the Rec one) are filled by the
        ' same loader.
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)

    End Sub

    Private Sub btnRepre_Click(sender As Object, e As EventArgs) Handles btnRepre.Click
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
    End Sub


    Private Sub cmdFicha_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFicha.ElementClick
        ' Pongo esto para que si lo modifico en el maestro me cargue los nuevos datos en Albaranes
        Dim nCliente As Long = CLng(objFunciones.Vinculo("Clientes", "numCdCliente", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, ""))
        If nCliente = 0 Then Exit Sub
        AbrirFrmEspere()
        ' The code reaches the customer form through the shared sItemBuscarKeyDown, so it must be
        ' set before AbrirClientes runs. The wait form brackets the opening.
        sItemBuscarKeyDown = CStr(nCliente)
        AbrirClientes(frmClientes, True)
        CerrarFrmEspere()
    End Sub

    Private Sub nbAltaCliPro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAltaCliPro.ElementClick
        ' Pongo esto para que si lo modifico en el maestro me cargue los nuevos datos en Albaranes
        AbrirFrmEspere()
        ' The default frmClientes instance is shown as an MDI child of frmPrincipal, moved to page
        ' 0 and put into new-record mode through Altas.
        frmClientes.MdiParent = frmPrincipal
        With frmClientes
            .Show()
            .Focus()
            .NavigationMAIN.SelectedPageIndex = 0 ' para que estén todas las Páginas abiertas
            .Altas()
        End With
        CerrarFrmEspere()
    End Sub

    Private Sub nbCliPro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCliPro.ElementClick
        ' The customer list is refreshed only in "ALTAS" or in the "CAMBIO CODIGO" mode that the
        ' company change sets; other modes only show a message.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        Else
            objMsgBoxVoz.Show("Para Actualizar el Listado de Empresas debe estar en MODO ALTAS")
        End If
    End Sub
#Region "ADD REFERENCIA"
    Private Sub cmdAddReferencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAddReferencias.ElementClick
        cmdAddRef()
    End Sub

    ''' <summary>
    ''' Opens the add-article panel. It marks nbInfoPendientes red, selects page 1 of
    ''' NavigationAltasRef, swaps the hide and show buttons, calls PanelAltaArticulos, disables the
    ''' warehouse lookup and puts the cursor on the reference field.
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
    ''' Reverses cmdAddRef. It returns to page 0, swaps the buttons back and hides the panel, while
    ''' tnpAñadir stays visible.
    ''' </summary>
    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click
        NavigationAltasRef.SelectedPageIndex = 0
        tnpAñadir.Visible = True
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub
#End Region
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ' Every text change of either date calls ControlFechas(False), so the date check runs
        ' while the user types.
        ControlFechas(False)
    End Sub

    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    ''' <summary>
    ''' The coefficient lookup is visible exactly when chkAplicarCoef is checked.
    ''' </summary>
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' In an editing mode, closing the VAT-regime dropdown recomputes VAT and special prices. In
    ''' "CONSULTAS" the text is put back to the stored strRegiIva for this albarán and a message is
    ''' shown; the close itself is not cancelled.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("AlbClientes", "strRegiIva", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            objMsgBoxVoz.Show("Para Cambiar el Regimen de I.V.A. No Puede estar en MODO Consultas")
        End If
    End Sub

    ''' <summary>
    ''' Switches the commercial discount between amount and percentage, and exactly one of the two
    ''' editors ends up enabled. Both values are reset to 0 on every toggle before CalcularIva runs,
    ''' so a discount never carries over between the two forms. In "CONSULTAS" the checkbox changes
    ''' without any effect here.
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
    ''' In an editing mode, leaving the field recomputes the totals. In "CONSULTAS" the field is
    ''' reloaded with numDescuentoPP for this albarán, undoing any typed change.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("AlbClientes", "numDescuentoPP", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the percentage field, which is reloaded from numPorDtoPP in "CONSULTAS".
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("AlbClientes", "numPorDtoPP", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
        End If
    End Sub
    ''' <summary>
    ''' The retention control's key event moves the cursor to txtPortes.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern for the retention percentage inside CtlResumenIva1, which is reloaded from
    ''' numPorRetencion in "CONSULTAS".
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("AlbClientes", "numPorRetencion", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the transport charges, which are reloaded from numPortes in "CONSULTAS".
    ''' </summary>
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("AlbClientes", "numPortes", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the financial surcharge percentage, which is reloaded from numPorRecFin in
    ''' "CONSULTAS".
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("AlbClientes", "numPorRecFin", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")
        End If
    End Sub

    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub

    ''' <summary>
    ''' Together with txtPorDtoComerial_KeyDown, Enter moves back and forth between the transport
    ''' charges and the discount percentage. Each move fires the LostFocus recalculation of the
    ''' field being left.
    ''' </summary>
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
End Class
