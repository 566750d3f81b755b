' Creates the payment due dates and the accounting entry for a customer sales invoice, and handles
' the load, search, locking and validation steps of the invoice form around them.
' CargarDatosVinculados runs after a document is shown: it fills customer-linked data, lists and
' totals, then refreshes the toolbar badges through NotificacionesBarra. If the invoice has no
' VtosClientes rows, it calls CrearVtoAsiento, which generates the due dates and may post the
' entry. Every query is keyed on the text of txtNumeroDoc. Buscar and CargarDatosVinculados share
' the static Funciones.clsFunciones.sItemBuscarKeyDown: a non-empty value after the search dialog
' triggers a load, and CargarDatosVinculados clears it at the end.
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Drawing
Imports System.Drawing.Imaging
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Menu
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds due dates and possibly the accounting entry for the invoice in txtNumeroDoc. It
    ''' returns with no changes if the number is blank, if any existing due date is no longer
    ''' pending, or if the payment method in slueFormaPago has bolNoGenVto set.
    ''' </summary>
    Private Sub CrearVtoAsiento()

        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If

        '******************************************************************************************************
        '*** Si el Documento Tiene Vencimientos Pagado Se Ha cobrado Ya no Se Crean Vencimientos de Nuevo ***

        Dim sSQL As String

        ' Single quotes are doubled so the number fits inside the SQL literal, e.g. A'1 is sent as
        ' A''1.
        sSQL = "SELECT * FROM VtosClientes WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        Dim TblVEN As DataTable = objFunciones.LlenarDataTable(sSQL)

        ' One row with bolPendiente False ends the whole method, so a single collected due date
        ' blocks both regenerating due dates and posting the entry.
        If TblVEN.Rows.Count > 0 Then
            For Each itVEN As DataRow In TblVEN.Rows
                If itVEN("bolPendiente") = False Then
                    Exit Sub
                End If
            Next
        End If

        ' ** compruba Forma De pago Si Genera Vencimientos ó No desde la Tabla Formas de Page
        Dim bolNoVtos As Boolean = objFunciones.Vinculo("FormasPago", "bolNoGenVto", "numCdFormaPago", slueFormaPago.EditValue, Funciones.NumTipoDato.iEntero, Funciones.NumTipoDato.iBooleano, "")

        '*** Generar Vencimientos desde el inicio al final de fracturar
        If bolNoVtos = False Then
            ' The step is appended and selected so the newest message is visible, and DoEvents
            ' lets the list repaint before the slower work starts.
            lstProcesos.Items.Add("Generando Vencimientos a la Factura...")
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            Windows.Forms.Application.DoEvents()

            ' A blank month gets "00-Ninguno", so the Left(...,2) below passes "00" rather than an
            ' empty string.
            If cboMesNcobro.Text = "" Then
                cboMesNcobro.Text = "00-Ninguno"
            End If

            ' chkUtilPREesp chooses the amount. Unchecked uses txtImporteTotal through the
            ' unqualified GeneraVencimientos; checked uses txtImpTotalesp through
            ' modContabilidad.GeneraVencimientos. The other arguments are the same in both calls.
            If chkUtilPREesp.Checked = False Then
                GeneraVencimientos("VtosClientes",
                                   slueFormaPago.EditValue,
                                   txtDiasCobro1.EditValue,
                                   txtDiasCobro2.EditValue,
                                   Microsoft.VisualBasic.Left(cboMesNcobro.Text, 2),
                                   txtNumeroDoc.Text,
                                   txtImporteTotal.EditValue,
                                   dtFecha.EditValue,
                                   txtCodigo.EditValue,
                                   slueNombre.EditValue,
                                   objFunciones.QuitarNuloN(slueIdBanco.EditValue))

            Else
                modContabilidad.GeneraVencimientos("VtosClientes",
                                                   slueFormaPago.EditValue,
                                                   txtDiasCobro1.EditValue,
                                                   txtDiasCobro2.EditValue,
                                                   Microsoft.VisualBasic.Left(cboMesNcobro.Text, 2),
                                                   txtNumeroDoc.Text,
                                                   txtImpTotalesp.EditValue,
                                                   dtFecha.EditValue,
                                                   txtCodigo.EditValue,
                                                   slueNombre.EditValue,
                                                   objFunciones.QuitarNuloN(slueIdBanco.EditValue))
            End If

            '*****************************************************************************************************************
            '*** Generar Asiento de Facturas Globales
            If chkContabilizada.Checked = False Then
                ' Posting only happens when chkContabilizada is unchecked, and only on this path
                ' where the payment method generates due dates.
                lstProcesos.Items.Add("Generando Asiento Contable a la Factura...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Windows.Forms.Application.DoEvents()

                ' The special-prices entry takes only the invoice number. The standard entry also
                ' takes customer, VAT type and regime, the retention, financial surcharge and
                ' commercial discount amounts from CtlResumenIva1, the date and the shipping cost.
                If chkUtilPREesp.Checked = True Then
                    AsientoFacturaVentaPreEsp(txtNumeroDoc.Text)
                Else
                    AsientoFacturaVenta(txtNumeroDoc.Text,
                                        txtCodigo.EditValue,
                                        slueNombre.EditValue,
                                        slueTipoIva.EditValue,
                                        cboRegiIva.Text,
                                        CtlResumenIva1.txtImpRetencion.EditValue,
                                        CtlResumenIva1.txtImpRecargoFin.EditValue,
                                        CtlResumenIva1.txtImpDtoComer.EditValue,
                                        dtFecha.EditValue,
                                        txtPortes.EditValue)
                End If
            End If
        End If

    End Sub

    '********************************************
    '** FUNCIONES ******************************
    '********************************************
    Private Sub Buscar()
        ' The action depends on CtlBarraMtoGestion1.ModoBarra: CONSULTAS opens the search dialog,
        ' ALTAS and EDITAR lead to Cancelar, and any other mode does nothing.
        Dim iRes As DialogResult
        Dim frmFrmBusqueda As frmBusquedasDocs

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                ' FacturaV is called before the dialog is shown. The new-document button is
                ' hidden, so the dialog can only pick an existing invoice.
                frmFrmBusqueda = New frmBusquedasDocs
                frmFrmBusqueda.FacturaV()

                frmFrmBusqueda.nbNuevo.Caption = "FACTURAS CLIENTES"
                frmFrmBusqueda.nbNuevo.Visible = False

                frmFrmBusqueda.ShowDialog()

                ' The dialog reports its choice through the shared sItemBuscarKeyDown. An empty
                ' value means nothing was chosen and nothing is reloaded.
                If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                End If

            Case "ALTAS"
                ' Cancelar runs in both ALTAS branches, but its Boolean result is read only when
                ' the grid has lines.
                If GridDetallesView.RowCount = 0 Then
                    Cancelar()
                    Exit Sub
                End If

                'Si hay lineas en el grid
                If GridDetallesView.RowCount > 0 Then
                    Dim iRestul As Boolean = Cancelar()
                    If iRestul = True Then Exit Sub
                End If

            Case "EDITAR"
                ' In EDITAR, Validar(False) then Cancelar run only when the detail grid has rows;
                ' with an empty grid nothing happens.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then
                    Validar(False)
                    Cancelar()
                    Exit Sub
                End If
        End Select
    End Sub

    '********************************************
    '** FUNCIONES ******************************
    '********************************************

    Private Sub BloquearControlesCONSULTA(ByVal bBloquear As Boolean)
        ' The argument goes straight to Enabled, so True makes these fields editable and False
        ' locks them. The series, year and number keys are not touched here; BloquearDesbloquear
        ' handles those.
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
        '**************************************
        'resumen de Iva
        '**************************************
        CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        ' The retention and financial surcharge fields of the VAT summary follow the same flag as
        ' the header fields.
        CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear

        dtFechaAux.Enabled = bBloquear

        'Importes Especiales
        txtImpoMATesp.Enabled = bBloquear
        txtImpoPEResp.Enabled = bBloquear
        txtImpoTRANSesp.Enabled = bBloquear
        ' chkUtilPREesp is switched together with the special amount fields whose total
        ' CrearVtoAsiento uses when it is checked.
        chkUtilPREesp.Enabled = bBloquear

        slueBancoCobro.Enabled = bBloquear

        memNotasInfo.Enabled = bBloquear
        chkGastosGenerales.Enabled = bBloquear

        cboTiporRodajeRO.Enabled = bBloquear
        txtDirectorRO.Enabled = bBloquear
        txtDopRO.Enabled = bBloquear
        txtGafferRO.Enabled = bBloquear

        chkDtoPorImp.Enabled = bBloquear

        sluePartida.Enabled = bBloquear
        slueContrato.Enabled = bBloquear
    End Sub

    ''' <summary>
    ''' Unlike BloquearControlesCONSULTA, True here disables. Unlocking re-enables the series, year
    ''' and both number fields but leaves slueNombre as it is.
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
    ''' With bCancelar False, one shared IsNotBlank warning rule is attached to the date, payment
    ''' method and shipping address. In Auto mode, errors appear while the user edits. With True,
    ''' the mode switches to Manual and the error marks on those controls are cleared;
    ''' SetValidationRule is not called in that branch.
    ''' </summary>
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)
        Dim conditionValidationRule1 As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        If bCancelar = False Then
            With conditionValidationRule1
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(dtFecha, conditionValidationRule1)
                DxValidationProvider1.SetValidationRule(slueFormaPago, conditionValidationRule1)
                DxValidationProvider1.SetValidationRule(slueDomiEnvio, conditionValidationRule1)
                DxValidationProvider1.SetValidationRule(slueFormaPago, conditionValidationRule1)
        Else
            DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(dtFecha)
            DxValidationProvider1.RemoveControlError(slueFormaPago)

            DxValidationProvider1.RemoveControlError(slueDomiEnvio)
            DxValidationProvider1.RemoveControlError(slueFormaPago)
        End If
    End Sub

    ''' <summary>
    ''' Group names are appended in alphabetical order without clearing Items first, so each extra
    ''' call lists every group again.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim sSQL As String = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        Dim itemX As Object
        Dim TblGrupos As DataTable = objFunciones.LlenarDataTable(sSQL)

        If TblGrupos.Rows.Count > 0 Then
            For Each itemX In TblGrupos.Rows
                cboGrupoDoc.Properties.Items.Add(itemX("strNombre"))
            Next
        End If
    End Sub

    Private Sub Incidencias()
        ' A customer code of zero means no customer is loaded, so no incidences are shown. The
        ' 'FACTURAS VENTAS' type matches the one NotificacionesBarra counts.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        objAuxiliares.MostrarIncidenciasDoc(txtNumeroDoc.Text, "FACTURAS VENTAS", "Listado de Incidencias           Factura Nº: " & txtNumeroDoc.Text & "     Cliente " & slueNombre.Text, "", True)

    End Sub


    ''' <summary>
    ''' Refreshes everything that depends on the loaded customer and invoice. The order matters:
    ''' customer data, due-date page, addresses, banks, contract and lot, details, totals, page and
    ''' badge resets, statistics, notifications, the due-date check, then clearing the search key.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        '***************************************************************
        ' Cta contable y días de Cobro
        ' Mes no de Cobro
        '***************************************************************
        Dim sSQL As String = "SELECT strCtaContable, numDiasCobro1, numDiasCobro2, strMesNcobro, strWeb FROM Clientes WHERE numCdCliente=" & CStr(CInt(txtCodigo.EditValue))
        ' CStr(CInt(...)) puts the code into the query as a plain number, e.g. an edit value of 12
        ' gives numCdCliente=12. If no customer row matches, the account, payment days, month and
        ' web caption keep their previous values.
        Dim itemX As DataRow

        Dim TbCta As DataTable = modInicio.objFunciones.LlenarDataTable(sSQL)

        If TbCta.Rows.Count > 0 Then
            itemX = TbCta.Rows(0)
            txtCtaContable.Text = objFunciones.QuitarNulo(itemX("strCtaContable"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(itemX("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(itemX("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(itemX("strMesNcobro"))
            nbWeb.Caption = objFunciones.QuitarNulo(itemX("strWeb"))
        End If

        '***************************************************************
        ' Vencimientos
        '*************************************************************** 
        If NavigationFrameDetalle.SelectedPageIndex = 2 Then
            ' The due dates are refreshed only when page 2 of the detail frame is the one showing.
            VerVencimientos(False)
        End If

        '*****************************************************************
        '** Domicilios de Envio 17 10-2017
        '*****************************************************************
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

        ' Addresses and banks are filtered by the same txtCodigo value used in the customer query
        ' above.
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

        '*****************************************************************
        '** Precio de Lote en la imputación de facturas de Clientes 17 10- 2018
        '*****************************************************************
        Dim iContrato As Integer = objFunciones.QuitarNuloN(slueContrato.EditValue)
        ' The contract id is read before the contract list is reloaded. The lot list then uses
        ' that saved id plus strContrato from the focused row of the reloaded view.
        objSlueGrid.CargarContratosCli(slueContratoView, slueContrato, txtCodigo.EditValue, slueNombre.Text)

        objSlueGrid.CargarLotesContratosCli(sluePartidaView, sluePartida, CType(iContrato, Long), objFunciones.QuitarNulo(slueContratoView.GetFocusedRowCellValue("strContrato")))

        ' The update-contract button is shown when a contract is set and is never hidden in this
        ' method.
        If iContrato > 0 Then
            cmdActuContrato.Visible = True
        End If

        ' Details are shown before totals are computed.
        MostrarDetalles()
        MostrarTotales()

        ' Page 3 is not kept after a load: BotonesGris runs and the frame returns to page 0.
        If NavigationFrameDetalle.SelectedPageIndex = 3 Then
            BotonesGris()
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If

        ' Special prices switch the footer to page 1 and highlight the toolbar element green.
        ' Otherwise page 0 is shown and the colours are reset.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            NavigationFramePie.SelectedPageIndex = 0

            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        End If

        ' Statistics, document button state and badges are all computed from the same invoice
        ' number.
        CalcularPartidasEstadisticas(txtNumeroDoc.Text)
        ComprobarBotonDoc()
        NotificacionesBarra()

        ' The due-date query is repeated here because CrearVtoAsiento should only run for an
        ' invoice that has none yet. Opening such an invoice therefore generates its due dates,
        ' and its entry too if it is not posted.
        sSQL = "SELECT * FROM VtosClientes WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        Dim TblVEN As DataTable = objFunciones.LlenarDataTable(sSQL)

        If TblVEN.Rows.Count = 0 Then
            CrearVtoAsiento()
        End If

        CapturarEvento()
        ' Clearing the shared key means a later Buscar reloads only when the dialog sets a new
        ' value.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""

        ' ocultar columna grupo
        GridDetallesView.Columns("GrupoRef").Visible = False
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False

    End Sub


    Private Sub CapturarEvento()

    End Sub


    ''' <summary>
    ''' Three count queries each drive one toolbar element. With rows, it turns red with white text
    ''' and shows the count, e.g. two attachment rows give "Adjuntos (2)". Without rows, colours
    ''' return to the skin default, with fixed overrides for the Calmness and Sharpness palettes.
    ''' </summary>
    Private Sub NotificacionesBarra()

        ' ******************************************
        ' ** Adjuntos
        ' ******************************************

        Dim sSQL As String

        ' Every matching Docu_Fotos row counts toward the badge, not just distinct documents.
        sSQL = "SELECT strNumDoc FROM Docu_Fotos " &
               " WHERE strTipoDoc='Factura Venta' AND strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' "

        Dim TblNOTA As DataTable = objFunciones.LlenarDataTable(sSQL)

        If TblNOTA.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White

            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos" & " (" & TblNOTA.Rows.Count & ")"
        Else
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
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

        ' ******************************************
        ' ** Conversaciones
        ' ******************************************

        sSQL = "SELECT numId FROM Documentos_Seg " &
           "WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' " & "AND strTipoDoc='Factura Venta' "

        ' TblNOTA is reused for each query, so each badge reads only the rows of its own query.
        TblNOTA = objFunciones.LlenarDataTable(sSQL)

        If TblNOTA.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White

            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones" & " (" & TblNOTA.Rows.Count & ")"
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


        ' ******************************************
        ' ** Incidencias
        ' ******************************************
        sSQL = "SELECT  nNumDocumento FROM Inciden " &
              "WHERE nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDocumento='FACTURAS VENTAS' "

        ' The incidence type string matches the one Incidencias passes to MostrarIncidenciasDoc,
        ' so the badge counts the same records that list shows.
        TblNOTA = objFunciones.LlenarDataTable(sSQL)

        If TblNOTA.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White

            ' The caption is rebuilt on each call, so the count replaces any earlier one rather
            ' than adding to it.
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias" & " (" & TblNOTA.Rows.Count & ")"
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

End Class
