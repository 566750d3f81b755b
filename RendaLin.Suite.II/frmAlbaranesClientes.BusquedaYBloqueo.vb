' Drives the customer delivery-note form's search, field locking, required-field checks, lookup
' loading and the indicators shown after a document loads. Buscar branches on the toolbar mode: in
' queries it opens a search dialog and reloads when that dialog leaves a value in
' sItemBuscarKeyDown, while in add or edit mode it routes through Cancelar. CargarDatosVinculados
' is the post-load step: it fills customer fields, lookups, details and totals, then calls
' ComprobarBotonDoc and NotificacionesBarra and clears sItemBuscarKeyDown. InicializaValoresForm
' fills the combos and lookups that AsignarValoresDefecto later picks defaults from.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports Funciones.clsFunciones
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimientos del formulario"

    ''' <summary>
    ''' Acts according to the toolbar's current mode string; any mode other than the three listed
    ''' does nothing.
    ''' </summary>
    Private Sub Buscar()
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                Dim obj As New frmBusquedasDocs
                obj.AlbaranV()
                obj.nbNuevo.Caption = "ALBARANES CLIENTES"
                obj.nbNuevo.Visible = False
                obj.ShowDialog()
                ' The search dialog is modal, so this check runs only after it closes; a non-empty
                ' sItemBuscarKeyDown means a document was picked, and CargarDatosVinculados clears
                ' it again after a load.
                If sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                End If

            ' In add mode both branches call Cancelar; with no detail rows the method always exits
            ' afterwards, and with rows it exits only when Cancelar returns True.
            Case "ALTAS"
                If GridDetallesView.RowCount = 0 Then
                    Cancelar()
                    Exit Sub
                End If
                If GridDetallesView.RowCount > 0 Then
                    Dim res As Boolean = Cancelar()
                    If res = True Then Exit Sub
                End If


            Case "EDITAR"


                ' Validar(False) runs before Cancelar, and only when the grid has rows; with an
                ' empty grid, edit mode does nothing here.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then

                    Validar(False)
                    Cancelar()

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enabled is set straight from the argument, so passing True enables every listed header,
    ''' footer and totals control and False disables them, despite the parameter name.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(ByVal bBloquear As Boolean)
        slueNombre.Enabled = bBloquear
        dtFecha.Enabled = bBloquear
        dtFechaDevol.Enabled = bBloquear
        dtFechaInicio.Enabled = bBloquear
        dtFechaMontaje.Enabled = bBloquear
        dtFechaDesmontaje.Enabled = bBloquear
        deFRecogida.Enabled = bBloquear
        deFDevolucion.Enabled = bBloquear
        txtInfoDomicilio.Enabled = bBloquear
        txtEnvio.Enabled = bBloquear
        txtRecogida.Enabled = bBloquear
        slueDomiEnvio.Enabled = bBloquear
        slueIdBanco.Enabled = bBloquear
        chkAsistenciaTecnica.Enabled = bBloquear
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
        txtComiRepre.Enabled = bBloquear
        txtPorDtoComerial.Enabled = bBloquear
        txtImpDtoComercial.Enabled = bBloquear
        txtPortes.Enabled = bBloquear
        slueTipoIva.Enabled = bBloquear
        chkMonoIva.Enabled = bBloquear
        cboRegiIva.Enabled = bBloquear
        chkPortesPagados.Enabled = bBloquear
        txtNumeroAux.Enabled = bBloquear
        ' The retention and financial surcharge boxes live inside the VAT summary user control and
        ' are switched through it.
        CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear
        dtFechaAux.Enabled = bBloquear
        txtImpoMATesp.Enabled = bBloquear
        txtImpoPEResp.Enabled = bBloquear
        txtImpoTRANSesp.Enabled = bBloquear
        chkUtilPREesp.Enabled = bBloquear
        slueBancoCobro.Enabled = bBloquear
        memNotasInfo.Enabled = bBloquear


        chkGastosGenerales.Enabled = bBloquear
        cboTiporRodajeRO.Enabled = bBloquear
        txtDirectorRO.Enabled = bBloquear
        txtDopRO.Enabled = bBloquear
        txtGafferRO.Enabled = bBloquear
        chkDtoPorImp.Enabled = bBloquear

    End Sub

    ''' <summary>
    ''' True disables series, customer, year and both number boxes; False re-enables series, year
    ''' and the numbers but leaves slueNombre as it was.
    ''' </summary>
    Private Sub BloquearDesbloquear(ByVal bBloquear As Boolean)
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
    ''' False attaches one shared IsNotBlank warning rule to the date, payment method, carrier and
    ''' representative editors; True turns validation off and clears their error marks.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        Dim rule As New ConditionValidationRule
        If bCancelar = False Then
            With rule
                .ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With
            ' In Manual mode the DevExpress provider checks these editors only when its Validate
            ' method is called, not on focus changes.
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(dtFecha, rule)
            DxValidationProvider1.SetValidationRule(slueFormaPago, rule)
            DxValidationProvider1.SetValidationRule(slueTransportista, rule)
            DxValidationProvider1.SetValidationRule(slueRepresentante, rule)
            DxValidationProvider1.SetValidationRule(slueFormaPago, rule)

        Else
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.None
            DxValidationProvider1.RemoveControlError(dtFecha)
            DxValidationProvider1.RemoveControlError(slueFormaPago)
            DxValidationProvider1.RemoveControlError(slueTransportista)
            DxValidationProvider1.RemoveControlError(slueRepresentante)
            DxValidationProvider1.RemoveControlError(slueFormaPago)

        End If
    End Sub

    ''' <summary>
    ''' Names are appended in alphabetical order without clearing the list first, so each call adds
    ''' the group names again.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim sSql As String = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        Dim dtGrupos As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtGrupos.Rows.Count > 0 Then
            For Each fila In dtGrupos.Rows
                cboGrupoDoc.Properties.Items.Add(fila("strNombre"))
            Next
        End If
    End Sub
    ''' <summary>
    ''' A code of zero means no customer is loaded, so the incident list is not opened; the document
    ''' number and customer name are passed for the listing's caption.
    ''' </summary>
    Private Sub Incidencias()

        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        objAuxiliares.MostrarIncidenciasDoc(txtNumeroDoc.Text, "ALBARANES VENTAS", "Listado de Incidencias           Albarán " & txtNumeroDoc.Text & "     Cliente " & slueNombre.Text, "", True)

    End Sub
    ''' <summary>
    ''' The customer id is converted with CInt and placed in the SQL as a number; if no customer row
    ''' matches, the account, collection days, month and web caption keep their previous values.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        Dim sSql As String = "SELECT strCtaContable, numDiasCobro1, numDiasCobro2, strMesNcobro, strWeb FROM Clientes" & " WHERE numCdCliente=" & CInt(txtCodigo.EditValue)
        Dim dtt As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtt.Rows.Count > 0 Then
            Dim regE As DataRow = dtt.Rows(0)
            txtCtaContable.Text = objFunciones.QuitarNulo(regE("strCtaContable"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(regE("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(regE("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(regE("strMesNcobro"))
            nbWeb.Caption = objFunciones.QuitarNulo(regE("strWeb"))

        End If

        ' After the customer fields, the shipping addresses and bank accounts are reloaded for
        ' this customer, then the detail grid and totals are refreshed.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")
        MostrarDetalles()
        MostrarTotales()
        ' When the detail frame is on page 3, the buttons are greyed and the frame returns to page
        ' 0, so a new document opens on the first page.
        If NavigationFrameDetalle.SelectedPageIndex = 3 Then
            BotonesGris()
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If


        ' Notes flagged for special prices open footer page 1 and highlight the button. Otherwise
        ' page 0 is shown, and colours go back to the skin's defaults before the palette's own.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            NavigationFramePie.SelectedPageIndex = 0
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        End If


        ' Statistics, the invoice button and the toolbar counters are recalculated for the
        ' document just loaded.
        CalcularPartidasEstadisticas(txtNumeroDoc.Text)
        ComprobarBotonDoc()
        NotificacionesBarra()
        CapturarEvento()
        ' The return button is only ever shown here, never hidden, so it stays visible once any
        ' load ran under the rental setting.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            nbDevolucionAlq.Visible = True
        End If
        ' Clearing the search key means Buscar reloads again only if the next search dialog sets
        ' it anew.
        sItemBuscarKeyDown = ""
        GridDetallesView.Columns("GrupoRef").Visible = False
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False
    End Sub

    Private Sub CapturarEvento()


    End Sub

    ''' <summary>
    ''' Each of the three queries counts records tied to this document; a non-zero count turns its
    ''' toolbar item red with white text and puts the count in the caption, for example three
    ''' attachments give "Adjuntos (3)".
    ''' </summary>
    Private Sub NotificacionesBarra()
        ' Single quotes are doubled because the number is put into SQL string literals, so a
        ' number such as A'1 is searched as A''1.
        Dim sNumDoc As String = Replace(txtNumeroDoc.Text, "'", "''")
        Dim sSql As String = "SELECT strNumDoc FROM Docu_Fotos " & " WHERE strTipoDoc='Albarán Venta' AND strNumDoc='" & sNumDoc & "' "
        Dim dtFotosM As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtFotosM.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos (" & dtFotosM.Rows.Count & ")"
        Else
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set
            ' their own. The caption is reset under any palette.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos"
        End If

        ' Follow-up conversations are matched on strNumDocumento under the same 'Albarán Venta'
        ' type used for attachments.
        sSql = "SELECT numId FROM Documentos_Seg" & " WHERE strNumDocumento='" & sNumDoc & "' AND strTipoDoc='Albarán Venta' "
        Dim dtSeg As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtSeg.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones (" & dtSeg.Rows.Count & ")"

        Else
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones"
        End If

        ' Incidents use the type 'ALBARANES VENTAS', the same text Incidencias passes when listing
        ' them.
        sSql = "SELECT  nNumDocumento FROM Inciden" & " WHERE nNumDocumento='" & sNumDoc & "' AND strTipoDocumento='ALBARANES VENTAS' "
        Dim dtINC As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtINC.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias (" & dtINC.Rows.Count & ")"
        Else
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias"
        End If
    End Sub

    ''' <summary>
    ''' Compares served and ordered quantities row by row, converted to Single; at the first row
    ''' where they differ the invoice button is shown and the loop stops.
    ''' </summary>
    Private Sub ComprobarBotonDoc()
        Dim regs As Integer = GridDetallesView.RowCount
        For reg As Integer = 0 To regs
            If CSng(GridDetallesView.GetRowCellValue(reg, "numServidas")) = CSng(GridDetallesView.GetRowCellValue(reg, "numCantidad")) Then

            Else
                cmdFacturarDoc.Visible = True
                cmdFacturarDoc.Caption = "Crear Factura"
                Exit For
            End If
            ' Reached only for rows whose quantities match, so the button stays hidden when every
            ' row visited matched; the helper image is set from the active palette each time.
            cmdFacturarDoc.Visible = False
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                _biHelper.Image = My.Resources.Resources.BLANCO
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                _biHelper.Image = My.Resources.Resources.gris
            End If
            _biHelper.PictureAlignment = ContentAlignment.TopRight


        Next
    End Sub

    ''' <summary>
    ''' Runs the one-time setup of the form: collapses the add-reference panel and fills every
    ''' lookup and combo that the header fields choose from.
    ''' </summary>
    Private Sub InicializaValoresForm()

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        ' Both carrier lookups are loaded by the same call, one for delivery and one for
        ' collection.
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)

        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro, 0)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)

        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        ' The month entries use a two-digit prefix, and AsignarValoresDefecto relies on the exact
        ' text "00-Ninguno" for its default.
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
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
        cboTiporRodajeRO.Properties.Items.Add("Alquiler Seco")
        cboTiporRodajeRO.Properties.Items.Add("Publicidad")
        cboTiporRodajeRO.Properties.Items.Add("Película")
        cboTiporRodajeRO.Properties.Items.Add("Cortometraje")
        cboTiporRodajeRO.Properties.Items.Add("Serie")


        ' Without the rental setting the assembly and disassembly date editors are disposed, which
        ' removes them from the form rather than only hiding them.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
            dtFechaMontaje.Dispose()
            dtFechaDesmontaje.Dispose()
        End If

        txtAño.EditValue = Year(Now)

        ' A user default warehouse of zero is taken as none set, and warehouse 1 is used instead.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        ' Series and groups are loaded last, once the year and warehouse already have values.
        CargarSeries("")
        CargarGrupos()
    End Sub

    ''' <summary>
    ''' Fills only fields still blank: VAT regime "General", collection month "00-Ninguno", and the
    ''' current year when the year converts to zero.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then
            cboRegiIva.EditValue = "General"
        End If

        If cboMesNcobro.Text = "" Then
            cboMesNcobro.EditValue = "00-Ninguno"
        End If

        If CInt(txtAño.EditValue) = 0 Then
            txtAño.EditValue = Year(Now)
        End If

    End Sub

#End Region



End Class
