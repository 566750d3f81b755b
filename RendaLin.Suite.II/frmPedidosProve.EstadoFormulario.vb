' Controls the state of the supplier purchase-order form as the toolbar moves between CONSULTAS,
' ALTAS and EDITAR modes: which editors are locked, which are validated and what they show.
' InicializaValoresForm fills the lookup editors and combos. Buscar opens a modal search and calls
' CargarDocumento when the shared clsFunciones.sItemBuscarKeyDown comes back non-empty.
' CargarDatosVinculados then fills supplier data, detail lines, totals and toolbar badges for the
' order whose number and supplier code are already in txtNumeroDoc and txtCodigo, and clears that
' shared key at the end. Badge colours are reset to the skin defaults and then set by hand for the
' Calmness and Sharpness palettes.
#Region "Imports"
Imports DevExpress.Utils.DirectXPaint.Svg
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraScheduler
#End Region

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Behaviour depends on the toolbar mode string. In CONSULTAS it searches for an order. In
    ''' ALTAS and EDITAR it routes through Cancelar. Any other mode does nothing.
    ''' </summary>
    Private Sub Buscar()
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"

                ' The search form is shown modally. The shared sItemBuscarKeyDown field is how it
                ' hands back a selection, so the check after ShowDialog only runs once the dialog
                ' is closed.
                Dim frmB As New frmBusquedasDocs
                frmB.PedidoC()
                frmB.nbNuevo.Caption = "PEDIDOS PROVEEDORES"
                frmB.nbNuevo.Visible = False
                frmB.ShowDialog()
                ' CargarDatosVinculados resets this shared field to an empty string. The check
                ' therefore sees it empty unless something set it again after the last load.
                If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then CargarDocumento()


            Case "ALTAS"

                ' A new order with no detail lines is cancelled straight away. With lines, the
                ' Boolean returned by Cancelar decides whether to leave.
                If GridDetallesView.RowCount = 0 Then
                    Cancelar()
                Else 'Se estaba editando
                    If GridDetallesView.RowCount > 0 Then
                        Dim Respuesta As Boolean = Cancelar()

                        If Respuesta Then Exit Sub
                    End If

                End If
            Case "EDITAR"

                ' In edit mode with lines present, Validar(False) runs before Cancelar, so the
                ' pending edit is processed before the form leaves edit mode.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then
                    Validar(False)
                    Cancelar()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' 'Bloquea Desbloquea controles CONSULTAS
    ''' </summary>
    ''' <param name="bBloquear">Si true, habilita; si false, bloquea</param>
    Private Sub BloquearControlesCONSULTA(bBloquear As Boolean)
        'Bloqueo controles
        slueNombre.Enabled = bBloquear
        ' A True argument enables every listed editor and False disables it, so the same call
        ' serves both locking and unlocking for consultation.
        dtFecha.Enabled = bBloquear
        dtFechaDevol.Enabled = bBloquear
        dtFechaInicio.Enabled = bBloquear
        txtInfoDomicilio.Enabled = bBloquear
        txtEnvio.Enabled = bBloquear
        txtRecogida.Enabled = bBloquear
        slueDomiEnvio.Enabled = bBloquear
        slueIdBanco.Enabled = bBloquear
        txtSolicitadoPor.Enabled = bBloquear
        cboGrupoDoc.Enabled = bBloquear
        txtSuDocumento.Enabled = bBloquear
        sluePreparadoPor.Enabled = bBloquear
        memNotas.Enabled = bBloquear
        memObservaciones.Enabled = bBloquear
        slueEvento.Enabled = bBloquear
        slueFormaPago.Enabled = bBloquear
        slueTransportista.Enabled = bBloquear
        slueTransportistaRec.Enabled = bBloquear
        slueRepresentante.Enabled = bBloquear
        txtPorDtoComerial.Enabled = bBloquear
        txtImpDtoComercial.Enabled = bBloquear
        txtPortes.Enabled = bBloquear
        slueTipoIva.Enabled = bBloquear
        chkMonoIva.Enabled = bBloquear
        cboRegiIva.Enabled = bBloquear
        txtNumeroAux.Enabled = bBloquear
        ' The CtlResumenIva1 editors sit inside a separate summary control but follow the same
        ' flag as the header fields.
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtPorIrpf.Enabled = bBloquear
        dtFechaAux.Enabled = bBloquear
        txtImpoMATesp.Enabled = bBloquear
        txtImpoPEResp.Enabled = bBloquear
        txtImpoTRANSesp.Enabled = bBloquear
        chkUtilPREesp.Enabled = bBloquear
        slueBancoCobro.Enabled = bBloquear
        memNotasInfo.Enabled = bBloquear
        chkDtoPorImp.Enabled = bBloquear
    End Sub

    ''' <summary>
    ''' Bloquear desbloquear algunos controles
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)
        ' Here True locks the document's identity fields: series, year and numbers. In the False
        ' branch slueNombre is not touched, so the supplier editor keeps whatever state it had.
        If bBloquear = True Then
            slueSerie.Enabled = False
            slueNombre.Enabled = False
            txtAño.Enabled = False
            txtNumeroDoc.Enabled = False
            txtNumero.Enabled = False
        Else
            slueSerie.Enabled = True
            txtAño.Enabled = True
            txtNumeroDoc.Enabled = True
            txtNumero.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Activa o desactiva los validation rules
    ''' </summary>
    ''' <param name="bCancelar">Si true, desactiva, false, habilita</param>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        'dxErrorprovider
        Dim conditionValidationRule1 As New ConditionValidationRule

        ' False turns the rules on and True turns them off. One ConditionValidationRule instance,
        ' IsNotBlank with a warning icon, is shared by all the checked editors.
        If bCancelar = False Then
            With conditionValidationRule1
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            End With
            ' In Auto mode the provider validates each editor as it loses focus.
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(dtFecha, conditionValidationRule1)
            DxValidationProvider1.SetValidationRule(slueFormaPago, conditionValidationRule1)
            DxValidationProvider1.SetValidationRule(slueTransportista, conditionValidationRule1)
            DxValidationProvider1.SetValidationRule(slueFormaPago, conditionValidationRule1)
        Else
            ' Switching to Manual stops automatic checks, and RemoveControlError clears any
            ' warning icons already shown on these editors.
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(dtFecha)
            DxValidationProvider1.RemoveControlError(slueFormaPago)
            DxValidationProvider1.RemoveControlError(slueTransportista)
            DxValidationProvider1.RemoveControlError(slueFormaPago)
        End If
    End Sub

    ''' <summary>
    ''' Each group name is appended in alphabetical order. The combo is not cleared first, so a
    ''' second call would list every name twice.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim strSQL As String
        strSQL = "SELECT strNombre FROM Grupos ORDER BY strNombre"

        Dim rsGrupos As DataTable
        rsGrupos = objFunciones.LlenarDataTable(strSQL)

        If rsGrupos.Rows.Count > 0 Then
            Dim Resultado As Object
            For Each Resultado In rsGrupos.Rows
                cboGrupoDoc.Properties.Items.Add(Resultado("strNombre"))
            Next
        End If
    End Sub

    Private Sub Incidencias()
        ' With no supplier code loaded there is no order to list incidents for, so the call is
        ' skipped.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub 'Codigo de proveedor
        objAuxiliares.MostrarIncidenciasDoc(txtNumeroDoc.Text, "PEDIDOS COMPRAS", "Listado de Incidencias           Pedido " & txtNumeroDoc.Text & "     Proveedor " & slueNombre.Text, "", True)
    End Sub

    ''' <summary>
    ''' The order of steps matters. MostrarDetalles must fill the grid before ComprobarBotonDoc
    ''' scans its rows. NotificacionesBarra and CapturarEvento both key their queries on
    ''' txtNumeroDoc, which must already hold the loaded order number.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        Dim rsPedimos As DataTable
        Dim Resultado As DataRow

        'Los datos del vinculados
        Dim strSQl As String = "SELECT strCtaContable, numDiasCobro1, numDiasCobro2, strMesNcobro, strWeb FROM Proveedores WHERE numCdProveedor=" & CInt(txtCodigo.EditValue)
        rsPedimos = objFunciones.LlenarDataTable(strSQl)

        ' Only the first matching supplier row is used. QuitarNulo and QuitarNuloN keep database
        ' nulls out of the editors.
        If rsPedimos.Rows.Count > 0 Then

            Resultado = rsPedimos.Rows(0)
            txtCtaContable.Text = objFunciones.QuitarNulo(Resultado("strCtaContable"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(Resultado("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(Resultado("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(Resultado("strMesNcobro"))
            nbWeb.Caption = objFunciones.QuitarNulo(Resultado("strWeb"))
        End If

        'El domicilio por defecto
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

        'El banco del proveedor
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Proveedor", "BancosProveedores")

        MostrarDetalles()

        MostrarTotales()

        ' Page index 3 of the detail frame is the images page. Loading a document returns the
        ' frame to page 0 and greys the related buttons.
        If NavigationFrameDetalle.SelectedPageIndex = 3 Then 'Mostrar Imágenes
            BotonesGris()
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If

        'Precios Especiales
        If chkUtilPREesp.Checked = True Then
            ' When the order uses special prices, the footer switches to page 1 and the toolbar
            ' element is painted green on white to flag it.
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            ' Color.Empty hands the colours back to the skin. The two palette checks below then
            ' override them, as in the badge code.
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            NavigationFramePie.SelectedPageIndex = 0

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If


        End If

        'Agregado 12/09/23
        CalcularPartidasEstadisticas(txtNumeroDoc.Text)
        ' These steps run after details and totals, because ComprobarBotonDoc reads the freshly
        ' filled grid.
        ComprobarBotonDoc()
        NotificacionesBarra()
        CapturarEvento()
        ' Clearing the shared search key here means Buscar will not reload this document unless a
        ' new selection sets it.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""

        'Campos ocultos que se muestran en el diseño
        GridDetallesView.Columns("GrupoRef").Visible = False
        ' These grouping columns are hidden from the detail grid after every load.
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False

    End Sub

    Private Sub CapturarEvento()
        ' Without an order number there is no PedProveedores row to update, so nothing is done.
        If txtNumeroDoc.Text = "" Then Exit Sub
        ' An empty event id becomes 0, so the comparison below treats it as "no event".
        If txtIdEvento.Text = "" Then txtIdEvento.EditValue = 0

        ' For a linked CRM event, empty observations and an empty event type are each filled from
        ' the CRM_Eventos row with numID equal to txtIdEvento. The value is written straight to
        ' PedProveedores for this order.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) = 0 Then
            nbCrm.Visible = False
        Else
            nbCrm.Visible = True

            If memObservaciones.Text = "" Then
                Dim strObservacion As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
                ' The UPDATE runs before the empty-string check, so an empty lookup result is
                ' written too. The memo is only filled when the result is non-empty.
                objFunciones.ExecuteSql("UPDATE PedProveedores SET strObserva='" & objFunciones.CaracterNoValido(strObservacion) & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                If strObservacion <> "" Then memObservaciones.Text = strObservacion
            End If

            If slueEvento.Text = "" Then
                Dim nCdEvento As Integer = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
                ' The event code is written even when the lookup gives 0. The editor only takes it
                ' when non-zero, and Refresh redraws the display text.
                objFunciones.ExecuteSql("UPDATE PedProveedores SET nCdTipoEvento='" & objFunciones.QuitarNuloN(nCdEvento) & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                If nCdEvento <> 0 Then slueEvento.EditValue = nCdEvento
                slueEvento.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Three queries count attachments, conversations and incidents for this order number. A
    ''' non-zero count turns the badge red and appends the count: two attachment rows give the
    ''' caption "Adjuntos (2)".
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim strSQL As String
        Dim rsNotificacion As DataTable
        'Adjuntos
        strSQL = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Pedido Compra' AND strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' "
        rsNotificacion = objFunciones.LlenarDataTable(strSQL)

        If rsNotificacion.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos (" & (rsNotificacion.Rows.Count) & ")"
        Else
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If

            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos"
        End If

        'Conversaciones
        strSQL = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDoc='Pedido Compra' "
        ' Conversations use the same pattern as attachments, with table Documentos_Seg and
        ' document type 'Pedido Compra'.
        rsNotificacion = objFunciones.LlenarDataTable(strSQL)

        If rsNotificacion.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones (" & (rsNotificacion.Rows.Count) & ")"
        Else
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones"
        End If

        'Incidencias
        strSQL = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDocumento='PEDIDOS COMPRAS' "
        ' Incidents are matched with document type 'PEDIDOS COMPRAS', the same type Incidencias
        ' passes when listing them.
        rsNotificacion = objFunciones.LlenarDataTable(strSQL)

        If rsNotificacion.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias (" & (rsNotificacion.Rows.Count) & ")"
        Else
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias"
        End If

    End Sub

    Private Sub ComprobarBotonDoc()
        'Para ver si hay alguna partida que no está servida
        Dim intNumRows As Integer
        intNumRows = GridDetallesView.RowCount
        ' The loop goes from 0 to RowCount, and each pass compares served against ordered quantity
        ' as Single. For example, lines (5 of 5) and (3 of 5): the first pass hides the button,
        ' and the second shows it and exits.
        For i = 0 To intNumRows
            ' QuitarNuloN turns an empty cell into 0. The first line whose served quantity differs from
            ' the ordered quantity shows cmdFacturarDoc and stops the scan.
            If CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numServidas"))) <> CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad"))) Then
                cmdFacturarDoc.Visible = True
                Exit For
            Else
                ' Each matching line hides the button again and resets the _biHelper image. If no
                ' line differs, the button ends hidden.
                cmdFacturarDoc.Visible = False

                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    ' The helper image is swapped to match the active palette and pinned to the
                    ' top-right corner.
                    _biHelper.Image = My.Resources.BLANCO
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    _biHelper.Image = My.Resources.gris
                End If

                _biHelper.PictureAlignment = ContentAlignment.TopRight
            End If
        Next

    End Sub


    ''' <summary>
    ''' Prepares the form's lookup editors and combo lists. Items.Add appends, so running this twice
    ''' would duplicate the fixed lists as well as the group names.
    ''' </summary>
    Private Sub InicializaValoresForm()
        'Inicializar
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True

        ' The quick add-lines panel starts hidden, with only its "show" button visible.
        NavigationAltasRef.Visible = False

        'Almacén
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        'formas de pago
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        'Transportista
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        'Transportista
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        'Tipo de Iva
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        'Coeficientes
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        'Nombre proveedores
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        'las referencias del Grupo
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        'Las referencias del SubGrupo
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        'SLUE Banco de cobro
        objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro, 0)
        'SLUE Eventos 
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        'Slue Preparado por (Son los usuarios)
        objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)

        'Tipo de regimen IVA
        cboRegiIva.Properties.Items.Add("General")
        ' These three regime names are the only fixed choices offered in cboRegiIva.
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        'Mes no cobro
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
        ' Each month entry has the form "NN-Name", with "00-Ninguno" for none.
        ' CargarDatosVinculados sets cboMesNcobro.Text from strMesNcobro, so stored values are
        ' expected in this same form.
        cboMesNcobro.Properties.Items.Add("01-Enero")
        cboMesNcobro.Properties.Items.Add("02-Febrero")
        cboMesNcobro.Properties.Items.Add("03-Marzo")
        cboMesNcobro.Properties.Items.Add("04-Abril")
        cboMesNcobro.Properties.Items.Add("05-Mayo")
        cboMesNcobro.Properties.Items.Add("06-Junio")
        cboMesNcobro.Properties.Items.Add("07-Julio")
        cboMesNcobro.Properties.Items.Add("08-Agosto")
        cboMesNcobro.Properties.Items.Add("09-Septiembre")
        cboMesNcobro.Properties.Items.Add("10-Octubre")
        cboMesNcobro.Properties.Items.Add("11-Noviembre")
        cboMesNcobro.Properties.Items.Add("12-Diciembre")

        ' The special-prices element starts hidden. CargarDatosVinculados only recolours it.
        CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False

        'El año
        txtAño.EditValue = Year(Now)

        'Almacen por defecto
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            ' A user default warehouse of 0 means none is set, so warehouse 1 is selected.
            ' Otherwise the user's own default is used.
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        'Las series de pedidos de proveedores
        CargarSeries("")

        ' CargarGrupos appends to cboGrupoDoc, so this is the point where the group list is filled
        ' for the form.
        CargarGrupos()
    End Sub


End Class
