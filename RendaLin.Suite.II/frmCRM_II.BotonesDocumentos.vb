' Ribbon and button handlers that turn the event shown in the CRM form into a new sales or
' purchase document: a client budget, a budget for another client, a client order, a delivery note
' or an invoice, or a supplier budget or order. Each handler takes the same path. It stops when
' nIdEvento is zero, checks the client and, for invoices, the user's permission, and refuses when
' the target form is already open in a mode other than CONSULTAS. It then calls GuardarContinuar
' and shows the wait screen while it opens the target form as an MDI child of frmPrincipal, calls
' its AutoAltas and copies the event's dates, id, texts and lookups into it. The wait screen
' opened by AbrirFrmEspereConBloqueo is closed by CerrarFrmEspereConBloqueo as the last step of
' each handler.
Imports System.Security.Cryptography
Imports DevExpress.Office
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Creates a client budget linked to the current event for the selected client, and also sets
    ''' its series from the event type when one is configured.
    ''' </summary>
    Private Sub bbPreCli_Click(sender As Object, e As EventArgs) Handles bbPreCli.Click
        ' Zero means no event is loaded in this form, so the handler returns without a message and
        ' opens nothing.
        If nIdEvento = 0 Then Exit Sub

        If nIdEvento = 0 Then Exit Sub
        ' A client is required because its display text and key are passed to AutoAltas below.
        If slueCliente.Text = "" Then
            objmsgBoxVoz.Show("Antes debe Seleccionar un Cliente", False, False, False, "", "")
            slueCliente.Focus()
            Exit Sub
        End If

        ' GetOpenFormTitles is given the window title. When that form is open and its bar is in
        ' any mode other than CONSULTAS, filling it would overwrite the work in progress, so the
        ' handler only focuses it and stops.
        Dim bExiste As Boolean = GetOpenFormTitles("PRESUPUESTOS CLIENTES")
        If bExiste Then
            If frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objmsgBoxVoz.Show("No se puede Crear el Presupuesto del Cliente", False, False, False,
                         "Hay una en MODO " & frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra, "")
                frmPresupuestosClientes.Focus()
                Exit Sub
            End If
        End If
        ' Called before any value is read from this form's controls, so the target form receives
        ' whatever these controls hold after it runs.
        GuardarContinuar()
        ' Every path from here reaches CerrarFrmEspereConBloqueo. An Exit Sub or an exception in
        ' between still closes the wait screen through the Finally block.
        AbrirFrmEspereConBloqueo()
        Try

        ' Setting MdiParent before Show makes the target open inside frmPrincipal rather than as a
        ' separate top-level window.
        frmPresupuestosClientes.MdiParent = frmPrincipal
        frmPresupuestosClientes.Show()
        ' AutoAltas receives the client's text and key. The assignments below come after it, so
        ' they replace whatever it leaves in the same controls.
        frmPresupuestosClientes.AutoAltas(slueCliente.Text, slueCliente.EditValue)
        Dim dFecha As Date = dtFecha.EditValue
        ' The document date is the current moment. The start and return dates come from the
        ' event's start and end dates.
        frmPresupuestosClientes.dtFecha.EditValue = Now
        frmPresupuestosClientes.dtFechaInicio.EditValue = dtFecha.EditValue
        frmPresupuestosClientes.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmPresupuestosClientes.txtIdEvento.EditValue = nIdEvento
        ' The second line of the observations is the place in txtLugar when no space is chosen,
        ' otherwise the space's text. For example, name "Boda" with space "Salón A" gives "Boda",
        ' a CRLF, then "Salón A".
        If slueEspacio.Text = "" Then
            frmPresupuestosClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & txtLugar.Text
        Else
            frmPresupuestosClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & slueEspacio.Text
        End If
        ' The event's own observations go to the target's notes, because its observations already
        ' hold the name and place built above.
        frmPresupuestosClientes.memNotas.Text = memObservaciones.Text
        frmPresupuestosClientes.txtSolicitadoPor.Text = txtSolicitadoPor.Text
        frmPresupuestosClientes.slueEvento.EditValue = slueEvento.EditValue
        frmPresupuestosClientes.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
        frmPresupuestosClientes.txtInfoDomicilio.Text = txtInfoDomicilio.Text
        ' Vinculo is given the table Eventos, the field sSeriePreTipoEvento and the key nCdEvento
        ' with the selected event type. An empty result leaves the target's series unchanged;
        ' otherwise it is set in upper case, so "pr" becomes "PR".
        Dim sSeriePre As String = objFunciones.Vinculo("Eventos", "sSeriePreTipoEvento", "nCdEvento", slueEvento.EditValue, 0, 1, "")
        If sSeriePre <> "" Then
            frmPresupuestosClientes.slueSerie.Text = UCase(sSeriePre)
        End If
        ' The client comes from the event, so the target's name lookup is disabled.
        frmPresupuestosClientes.slueNombre.Enabled = False
        frmPresupuestosClientes.Focus()
        Finally
            CerrarFrmEspereConBloqueo()
        End Try
    End Sub

    ''' <summary>
    ''' Works like the client budget, but AutoAltas gets an empty name and key 0, and the target's
    ''' name lookup stays enabled. The client check below still applies to this form.
    ''' </summary>
    Private Sub bbPreOtrosCli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbPreOtrosCli.ItemClick
        If nIdEvento = 0 Then Exit Sub
        If nIdEvento = 0 Then Exit Sub
        If slueCliente.Text = "" Then
            objmsgBoxVoz.Show("Antes debe Seleccionar un Cliente", False, False, False, "", "")
            slueCliente.Focus()
            Exit Sub
        End If

        Dim bExiste As Boolean = GetOpenFormTitles("PRESUPUESTOS CLIENTES")
        If bExiste Then
            If frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objmsgBoxVoz.Show("No se puede Crear el Presupuesto del Cliente", False, False, False,
                         "Hay una en MODO " & frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra, "")
                frmPresupuestosClientes.Focus()
                Exit Sub
            End If
        End If
        GuardarContinuar()
        AbrirFrmEspereConBloqueo()

        frmPresupuestosClientes.MdiParent = frmPrincipal
        frmPresupuestosClientes.Show()
        frmPresupuestosClientes.AutoAltas("", 0)
        ' Set after AutoAltas, so AutoAltas runs with the flag at whatever value the target form
        ' already had.
        frmPresupuestosClientes.bPresuOtroCliCRM = True
        Dim dFecha As Date = dtFecha.EditValue
        frmPresupuestosClientes.dtFecha.EditValue = Now
        frmPresupuestosClientes.dtFechaInicio.EditValue = dtFecha.EditValue
        frmPresupuestosClientes.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmPresupuestosClientes.txtIdEvento.EditValue = nIdEvento
        If slueEspacio.Text = "" Then
            frmPresupuestosClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & txtLugar.Text
        Else
            frmPresupuestosClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & slueEspacio.Text
        End If
        frmPresupuestosClientes.memNotas.Text = memObservaciones.Text
        frmPresupuestosClientes.txtSolicitadoPor.Text = txtSolicitadoPor.Text
        frmPresupuestosClientes.slueEvento.EditValue = slueEvento.EditValue
        frmPresupuestosClientes.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
        frmPresupuestosClientes.txtInfoDomicilio.Text = txtInfoDomicilio.Text
        ' The series lookup works the same way as for the client budget: it is taken from the
        ' event type and applied only when not empty.
        Dim sSeriePre As String = objFunciones.Vinculo("Eventos", "sSeriePreTipoEvento", "nCdEvento", slueEvento.EditValue, 0, 1, "")
        If sSeriePre <> "" Then
            frmPresupuestosClientes.slueSerie.Text = UCase(sSeriePre)
        End If
        frmPresupuestosClientes.Focus()
        CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Creates a client order by the same steps as the client budget, without the series lookup and
    ''' without a final Focus call.
    ''' </summary>
    Private Sub bbPedCli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbPedCli.ItemClick
        If nIdEvento = 0 Then Exit Sub

        If nIdEvento = 0 Then Exit Sub
        If slueCliente.Text = "" Then
            objmsgBoxVoz.Show("Antes debe Seleccionar un Cliente", False, False, False, "", "")
            slueCliente.Focus()
            Exit Sub
        End If

        ' The target form is checked by title, and only the CONSULTAS mode lets the handler reuse
        ' an open order form.
        Dim bExiste As Boolean = GetOpenFormTitles("PEDIDOS CLIENTES")
        If bExiste Then
            If frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objmsgBoxVoz.Show("No se puede Crear el Pedido del Cliente", False, False, False,
                         "Hay una en MODO " & frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra, "")
                frmPedidosClientes.Focus()
                Exit Sub
            End If
        End If
        GuardarContinuar()
        AbrirFrmEspereConBloqueo()

        frmPedidosClientes.MdiParent = frmPrincipal
        frmPedidosClientes.Show()
        ' The client's text and key come from this form's lookup, as in the budget handler.
        frmPedidosClientes.AutoAltas(slueCliente.Text, slueCliente.EditValue)
        Dim dFecha As Date = dtFecha.EditValue
        frmPedidosClientes.dtFecha.EditValue = Now
        frmPedidosClientes.dtFechaInicio.EditValue = dtFecha.EditValue
        frmPedidosClientes.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmPedidosClientes.txtIdEvento.EditValue = nIdEvento
        If slueEspacio.Text = "" Then
            frmPedidosClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & txtLugar.Text
        Else
            frmPedidosClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & slueEspacio.Text
        End If
        frmPedidosClientes.memNotas.Text = memObservaciones.Text
        frmPedidosClientes.txtSolicitadoPor.Text = txtSolicitadoPor.Text
        frmPedidosClientes.slueEvento.EditValue = slueEvento.EditValue
        frmPedidosClientes.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
        frmPedidosClientes.txtInfoDomicilio.Text = txtInfoDomicilio.Text
        ' The order stays tied to the event's client because its name lookup is disabled.
        frmPedidosClientes.slueNombre.Enabled = False
        CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Creates a client delivery note by the same steps as the client order.
    ''' </summary>
    Private Sub bbAlbCli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbAlbCli.ItemClick
        If nIdEvento = 0 Then Exit Sub

        If nIdEvento = 0 Then Exit Sub
        If slueCliente.Text = "" Then
            objmsgBoxVoz.Show("Antes debe Seleccionar un Cliente", False, False, False, "", "")
            slueCliente.Focus()
            Exit Sub
        End If

        ' An open delivery note form in any mode but CONSULTAS blocks the handler before anything
        ' is saved or copied.
        Dim bExiste As Boolean = GetOpenFormTitles("ALBARANES CLIENTES")
        If bExiste Then
            If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objmsgBoxVoz.Show("No se puede Crear el Albarán del Cliente", False, False, False,
                         "Hay una en MODO " & frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra, "")
                frmAlbaranesClientes.Focus()
                Exit Sub
            End If
        End If
        GuardarContinuar()
        AbrirFrmEspereConBloqueo()

        frmAlbaranesClientes.MdiParent = frmPrincipal
        frmAlbaranesClientes.Show()
        frmAlbaranesClientes.AutoAltas(slueCliente.Text, slueCliente.EditValue)
        Dim dFecha As Date = dtFecha.EditValue
        frmAlbaranesClientes.dtFecha.EditValue = Now
        frmAlbaranesClientes.dtFechaInicio.EditValue = dtFecha.EditValue
        frmAlbaranesClientes.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmAlbaranesClientes.txtIdEvento.EditValue = nIdEvento
        If slueEspacio.Text = "" Then
            frmAlbaranesClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & txtLugar.Text
        Else
            frmAlbaranesClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & slueEspacio.Text
        End If
        frmAlbaranesClientes.memNotas.Text = memObservaciones.Text
        frmAlbaranesClientes.txtSolicitadoPor.Text = txtSolicitadoPor.Text
        frmAlbaranesClientes.slueEvento.EditValue = slueEvento.EditValue
        frmAlbaranesClientes.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
        frmAlbaranesClientes.txtInfoDomicilio.Text = txtInfoDomicilio.Text
        ' As with orders, the client cannot be changed in the delivery note once it is filled from
        ' the event.
        frmAlbaranesClientes.slueNombre.Enabled = False
        CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Creates a client invoice. This handler adds a permission check before the client check.
    ''' </summary>
    Private Sub bbFacCli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbFacCli.ItemClick
        If nIdEvento = 0 Then Exit Sub

        If nIdEvento = 0 Then Exit Sub

        ' When the user's configuration sets bNoAltasFacturas, the user gets a message and nothing
        ' is saved or opened, because the check comes before GuardarContinuar.
        If objConfiguracion.struConfiUsuarios.bNoAltasFacturas Then
            objmsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS", False, False, False, "", "")
            Exit Sub
        End If

        If slueCliente.Text = "" Then
            objmsgBoxVoz.Show("Antes debe Seleccionar un Cliente", False, False, False, "", "")
            slueCliente.Focus()
            Exit Sub
        End If

        ' The open-form check runs only after permission and client have passed.
        Dim bExiste As Boolean = GetOpenFormTitles("FACTURAS CLIENTES")
        If bExiste Then
            If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objmsgBoxVoz.Show("No se puede Crear la Factura del Cliente", False, False, False,
                         "Hay una en MODO " & frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra, "")
                frmFacturasClientes.Focus()
                Exit Sub
            End If
        End If
        GuardarContinuar()
        AbrirFrmEspereConBloqueo()

        frmFacturasClientes.MdiParent = frmPrincipal
        frmFacturasClientes.Show()
        ' AutoAltas gets the selected client's text and key, as in the other client handlers.
        frmFacturasClientes.AutoAltas(slueCliente.Text, slueCliente.EditValue)
        Dim dFecha As Date = dtFecha.EditValue
        frmFacturasClientes.dtFecha.EditValue = Now
        frmFacturasClientes.dtFechaInicio.EditValue = dtFecha.EditValue
        frmFacturasClientes.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmFacturasClientes.txtIdEvento.EditValue = nIdEvento
        If slueEspacio.Text = "" Then
            frmFacturasClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & txtLugar.Text
        Else
            frmFacturasClientes.memObservaciones.Text = txtNombre.Text & vbCrLf & slueEspacio.Text
        End If
        frmFacturasClientes.memNotas.Text = memObservaciones.Text
        frmFacturasClientes.txtSolicitadoPor.Text = txtSolicitadoPor.Text
        frmFacturasClientes.slueEvento.EditValue = slueEvento.EditValue
        frmFacturasClientes.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
        frmFacturasClientes.txtInfoDomicilio.Text = txtInfoDomicilio.Text
        frmFacturasClientes.slueNombre.Enabled = False
        CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Creates a supplier budget. No client check is made, and AutoAltas gets an empty name and key
    ''' 0.
    ''' </summary>
    Private Sub bbPrePro_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbPrePro.ItemClick
        If nIdEvento = 0 Then Exit Sub

        ' The same CONSULTAS rule guards the supplier budget form.
        Dim bExiste As Boolean = GetOpenFormTitles("PRESUPUESTOS PROVEEDORES")
        If bExiste Then
            If frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objmsgBoxVoz.Show("No se puede Crear el Presupuesto de Proveedor", False, False, False,
                         "Hay una en MODO " & frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra, "")
                frmPresupuestosProve.Focus()
                Exit Sub
            End If
        End If
        GuardarContinuar()
        AbrirFrmEspereConBloqueo()

        frmPresupuestosProve.MdiParent = frmPrincipal
        frmPresupuestosProve.Show()
        ' The event's client is not passed on, because this document is addressed to a supplier.
        frmPresupuestosProve.AutoAltas("", 0)
        Dim dFecha As Date = dtFecha.EditValue
        frmPresupuestosProve.dtFecha.EditValue = Now
        frmPresupuestosProve.dtFechaInicio.EditValue = dtFecha.EditValue
        frmPresupuestosProve.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmPresupuestosProve.txtIdEvento.EditValue = nIdEvento
        If slueEspacio.Text = "" Then
            frmPresupuestosProve.memObservaciones.Text = txtNombre.Text & vbCrLf & txtLugar.Text
        Else
            frmPresupuestosProve.memObservaciones.Text = txtNombre.Text & vbCrLf & slueEspacio.Text
        End If
        ' The target's notes get the event observations. The shipping address and its info are not
        ' copied to supplier documents.
        frmPresupuestosProve.memNotas.Text = memObservaciones.Text
        frmPresupuestosProve.txtSolicitadoPor.Text = txtSolicitadoPor.Text
        frmPresupuestosProve.slueEvento.EditValue = slueEvento.EditValue
        frmPresupuestosProve.slueNombre.Enabled = False
        CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Creates a supplier order by the same steps as the supplier budget.
    ''' </summary>
    Private Sub bbPedPro_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbPedPro.ItemClick
        If nIdEvento = 0 Then Exit Sub

        Dim bExiste As Boolean = GetOpenFormTitles("PEDIDOS PROVEEDORES")
        If bExiste Then
            If frmPedidosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objmsgBoxVoz.Show("No se puede Crear el Pedido de Proveedor", False, False, False,
                         "Hay una en MODO " & frmPedidosProve.CtlBarraMtoGestion1.ModoBarra, "")
                frmPedidosProve.Focus()
                Exit Sub
            End If
        End If
        GuardarContinuar()
        AbrirFrmEspereConBloqueo()

        frmPedidosProve.MdiParent = frmPrincipal
        frmPedidosProve.Show()
        ' As with the supplier budget, AutoAltas gets an empty name and key 0.
        frmPedidosProve.AutoAltas("", 0)
        Dim dFecha As Date = dtFecha.EditValue
        frmPedidosProve.dtFecha.EditValue = Now
        frmPedidosProve.dtFechaInicio.EditValue = dtFecha.EditValue
        frmPedidosProve.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmPedidosProve.txtIdEvento.EditValue = nIdEvento
        If slueEspacio.Text = "" Then
            frmPedidosProve.memObservaciones.Text = txtNombre.Text & vbCrLf & txtLugar.Text
        Else
            frmPedidosProve.memObservaciones.Text = txtNombre.Text & vbCrLf & slueEspacio.Text
        End If
        frmPedidosProve.memNotas.Text = memObservaciones.Text
        frmPedidosProve.txtSolicitadoPor.Text = txtSolicitadoPor.Text
        frmPedidosProve.slueEvento.EditValue = slueEvento.EditValue
        ' The name lookup is disabled after the copies, in the same way as in the other handlers.
        frmPedidosProve.slueNombre.Enabled = False
        CerrarFrmEspereConBloqueo()
    End Sub

End Class
