' Supplier-invoice form logic that, once a document is loaded, fills in supplier conditions,
' lookups, totals and toolbar badges, and generates due dates and the accounting entry when none
' exist yet. CargarDatosVinculados drives the load. It reads the supplier's collection days and
' month into the form and then calls CrearVtoAsiento, which reads those same controls, so the
' order matters. Buscar routes the toolbar's search action by mode, and the locking and validation
' helpers switch which fields are editable and required. Queries go through objFunciones as SQL
' text, with single quotes doubled in the invoice number.
Imports System.Data.SqlClient
Imports DevExpress.Data.Browsing
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports Funciones.clsFunciones

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Generates the due dates and, when the invoice is not yet posted, its accounting entry. It
    ''' does nothing if the invoice number is blank, if any existing due date for it is no longer
    ''' pending, or if the selected payment form is flagged not to generate due dates. In that last
    ''' case the accounting entry is skipped as well, since it sits inside the same branch.
    ''' </summary>
    Private Sub CrearVtoAsiento()

        If txtNumeroDoc.Text = "" Then Exit Sub

        Dim strSql As String

        ' Doubling single quotes keeps a number such as A'12 inside the string literal, where it
        ' becomes 'A''12'.
        strSql = "SELECT * FROM VtosProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        Dim dTableV As DataTable = objFunciones.LlenarDataTable(strSql)

        ' One settled due date (bolPendiente False) is enough to leave everything as it is. With
        ' no rows, or with all rows still pending, generation goes ahead.
        If dTableV.Rows.Count > 0 Then
            For Each drR As DataRow In dTableV.Rows
                If drR("bolPendiente") = False Then Exit Sub
            Next
        End If

        '  VTO ********************************************************************************************************************
        Dim bNoGenVto As Boolean
        ' Reads bolNoGenVto from FormasPago for the selected payment form, and CBool turns the
        ' returned value into the flag tested below.
        bNoGenVto = CBool(objFunciones.Vinculo("FormasPago", "bolNoGenVto", "numCdFormaPago", slueFormaPago.EditValue, 0, 3, ""))
        If bNoGenVto = False Then

            lstProcesos.Items.Add("Generando Vencimientos a la Factura...")
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            ' DoEvents lets the progress list repaint before the slower generation work starts.
            Application.DoEvents()

            ' The month code is taken from the first two characters, so a blank combo gets a
            ' default: "00-Ninguno" yields "00", which CByte turns into 0. Any text that does not
            ' start with two digits makes that conversion throw.
            If cboMesNcobro.Text = "" Then cboMesNcobro.Text = "00-Ninguno"

            ' Both calls are identical except for the amount passed. The normal invoice total is
            ' used, or the special-price total when chkUtilPREesp is checked.
            If chkUtilPREesp.Checked = False Then
                GeneraVencimientos("VtosProveedores", slueFormaPago.EditValue, txtDiasCobro1.EditValue, txtDiasCobro2.EditValue, CByte(Strings.Left(cboMesNcobro.Text, 2)), txtNumeroDoc.Text, txtImporteTotal.EditValue, dtFecha.EditValue, txtCodigo.EditValue, slueNombre.EditValue, objFunciones.QuitarNuloN(slueIdBanco.EditValue))
            Else
                GeneraVencimientos("VtosProveedores", slueFormaPago.EditValue, txtDiasCobro1.EditValue, txtDiasCobro2.EditValue, CByte(Strings.Left(cboMesNcobro.Text, 2)), txtNumeroDoc.Text, txtImpTotalesp.EditValue, dtFecha.EditValue, txtCodigo.EditValue, slueNombre.EditValue, objFunciones.QuitarNuloN(slueIdBanco.EditValue))
            End If

            If chkContabilizada.Checked = False Then

                lstProcesos.Items.Add("Generando Asiento Contable a la Factura...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()

                ' The special-price entry needs only the invoice number. The normal one takes the
                ' supplier, VAT type and regime, withholding, financial surcharge, commercial
                ' discount, date and freight from the form and the VAT summary control.
                If chkUtilPREesp.Checked = True Then
                    AsientoFacturaCompraPreEsp(txtNumeroDoc.Text)
                Else
                    AsientoFacturaCompra(txtNumeroDoc.Text, txtCodigo.EditValue, slueNombre.EditValue, slueTipoIva.EditValue, cboRegiIva.Text, CtlResumenIva1.txtImpRetencion.EditValue, CtlResumenIva1.txtImpRecargoFin.EditValue, CtlResumenIva1.txtImpDtoComer.EditValue, dtFecha.EditValue, txtPortes.EditValue)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles the search action according to the toolbar mode. In query mode it opens the document
    ''' search dialog and reloads only if the dialog left a value in sItemBuscarKeyDown. In new mode
    ''' it cancels the entry, and in edit mode it validates and cancels only when the grid has
    ''' detail rows.
    ''' </summary>
    Private Sub Buscar()

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"

                Dim frmBuscar As New frmBusquedasDocs
                frmBuscar.FacturaC()
                frmBuscar.nbNuevo.Caption = "FACTURAS PROVEEDORES"
                frmBuscar.nbNuevo.Visible = False
                frmBuscar.ShowDialog()
                ' An empty sItemBuscarKeyDown after the dialog leaves the current document on
                ' screen.
                If sItemBuscarKeyDown <> "" Then CargarDocumento()

            Case "ALTAS"
                ' With no detail rows the entry is cancelled straight away. With rows, Cancelar's
                ' Boolean result is read, although the method ends here either way.
                If GridDetallesView.RowCount = 0 Then
                    Cancelar()
                    Exit Sub
                End If

                If GridDetallesView.RowCount > 0 Then
                    Dim bCancelo As Boolean = Cancelar()
                    If bCancelo = True Then Exit Sub
                End If

            Case "EDITAR"
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And
                   GridDetallesView.RowCount > 0 Then
                    ' Validar(False) runs before Cancelar, so the edited document is checked
                    ' before the edit is left.
                    Validar(False)
                    Cancelar()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Sets Enabled on the header, delivery, payment, tax and special-price fields to the argument
    ''' exactly as given. True makes them editable and False locks them for viewing.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(ByVal bBloquear As Boolean)

        slueNombre.Enabled = bBloquear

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
    ''' Controls the document key fields. True disables the series, supplier, year and both number
    ''' fields. False re-enables all of them except the supplier lookup, which keeps whatever state
    ''' it had.
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)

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
    ''' With bCancelar False, attaches a blank-not-allowed warning rule to the date, payment form
    ''' and carrier. Manual mode means these are checked only when the provider's Validate is
    ''' called. With True, validation is switched off and any error icons already shown on those
    ''' controls are cleared.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)

        ' A single rule instance is shared by every control it is attached to.
        Dim eRCampoRequerido As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule

        If bCancelar = False Then

            With eRCampoRequerido
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual

            DxValidationProvider1.SetValidationRule(Me.dtFecha, eRCampoRequerido)
            DxValidationProvider1.SetValidationRule(Me.slueFormaPago, eRCampoRequerido)
            DxValidationProvider1.SetValidationRule(Me.slueTransportista, eRCampoRequerido)
            DxValidationProvider1.SetValidationRule(Me.slueFormaPago, eRCampoRequerido)

        Else

            ' 'Comprobar Controles Obligados
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.None

            DxValidationProvider1.RemoveControlError(Me.dtFecha)
            DxValidationProvider1.RemoveControlError(Me.slueFormaPago)
            DxValidationProvider1.RemoveControlError(Me.slueTransportista)
            DxValidationProvider1.RemoveControlError(Me.slueFormaPago)

        End If

    End Sub

    ''' <summary>
    ''' Fills the group combo from the Grupos table in name order. Items are appended to whatever
    ''' the list already holds.
    ''' </summary>
    Private Sub CargarGrupos()

        Dim strSql As String = "SELECT strNombre FROM Grupos ORDER BY strNombre"

        Dim dTable As DataTable = objFunciones.LlenarDataTable(strSql)

        If dTable.Rows.Count > 0 Then
            For Each drR As Object In dTable.Rows
                cboGrupoDoc.Properties.Items.Add(drR("strNombre"))
            Next
        End If

    End Sub

    Private Sub Incidencias()

        ' A supplier code of 0 means no supplier is set, so there is nothing to list.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        ' Incidents are listed by invoice number under the type "FACTURAS COMPRAS", the same type
        ' NotificacionesBarra counts for its Incidencias badge.
        objAuxiliares.MostrarIncidenciasDoc(txtNumeroDoc.Text, "FACTURAS COMPRAS", "Listado de Incidencias           Factura " & txtNumeroDoc.Text & "     Proveedor " & slueNombre.Text, "", True)

    End Sub

    ''' <summary>
    ''' Fills everything that depends on the loaded invoice and its supplier, in an order the later
    ''' steps rely on. Supplier conditions come first, then lookups, details and totals, then
    ''' badges, and only then due-date generation, which reads the collection days and month just
    ''' loaded. It ends by linking the CRM event and clearing the search key.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        '' CARGAR DATOS DEL PROVEEDOR (CONDICIONES,CTA.CONTABLE Y DOMICILIO-ENVIO)

        '' CONDICIONES ************************************************************
        Dim strSql As String
        Dim dTable As DataTable
        Dim dRow As DataRow

        ' The supplier code is converted with CInt before being joined into the SQL, so the filter
        ' is numeric. When no supplier row matches, the previous conditions stay on screen.
        strSql = "SELECT strCtaContable, numDiasCobro1, numDiasCobro2, strMesNcobro, strWeb " &
                    "FROM Proveedores WHERE numCdProveedor=" & CInt(txtCodigo.EditValue)

        dTable = objFunciones.LlenarDataTable(strSql)
        If dTable.Rows.Count > 0 Then
            dRow = dTable.Rows(0)
            txtCtaContable.Text = objFunciones.QuitarNulo(dRow("strCtaContable"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(dRow("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(dRow("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(dRow("strMesNcobro"))
            nbWeb.Caption = objFunciones.QuitarNulo(dRow("strWeb"))
        End If

        ' Page 2 of the detail frame shows the due dates and is refreshed only while it is the
        ' visible page.
        If NavigationFrameDetalle.SelectedPageIndex = 2 Then VerVencimientos(False)


        ' Delivery addresses and bank accounts are loaded for the current supplier code, using the
        ' supplier-specific tables and key fields named in the arguments.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Proveedor", "BancosProveedores")

        MostrarDetalles()
        MostrarTotales()

        ' Page 3 is not kept across a load: the buttons are greyed out and the frame returns to
        ' page 0.
        If NavigationFrameDetalle.SelectedPageIndex = 3 Then
            BotonesGris()
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If

        ' Special prices switch the footer to page 1 and mark the toolbar button white on green.
        ' Otherwise the footer returns to page 0.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            NavigationFramePie.SelectedPageIndex = 0

            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        End If

        CalcularPartidasEstadisticas(txtNumeroDoc.Text)

        ComprobarBotonDoc()

        NotificacionesBarra()

        ' Due dates are created only when none exist yet for this invoice. CrearVtoAsiento runs
        ' its own pending check as well.
        strSql = "SELECT * FROM VtosProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        Dim dTableV As DataTable = objFunciones.LlenarDataTable(strSql)

        If dTableV.Rows.Count = 0 Then
            CrearVtoAsiento()
        End If

        CapturarEvento()

        ' Cleared so that a later Buscar does not reload this document unless a new search sets
        ' the value again.
        sItemBuscarKeyDown = ""

        ' Campos Ocultos en el grid pero usados...
        GridDetallesView.Columns("GrupoRef").Visible = False
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False

    End Sub

    ''' <summary>
    ''' Links the invoice to its CRM event. With no event id the CRM item is hidden. Otherwise it is
    ''' shown, and blank observations or a blank event type are filled from the event record, both
    ''' on screen and in FacProveedores.
    ''' </summary>
    Private Sub CapturarEvento()

        '' CONTROL CRM EVENTOS
        If txtNumeroDoc.Text = "" Then Exit Sub

        ' A blank id is set to 0 so the test below treats it as no event.
        If txtIdEvento.Text = "" Then txtIdEvento.EditValue = 0

        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) = 0 Then
            nbCrm.Visible = False
        Else
            nbCrm.Visible = True

            If memObservaciones.Text = "" Then
                ' The UPDATE runs before the name is checked, so an empty name is stored too while
                ' the box on screen is left unchanged.
                Dim strNomClientePro As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, 0, 1, "")
                objFunciones.ExecuteSql("UPDATE FacProveedores SET strObserva='" & objFunciones.CaracterNoValido(strNomClientePro) & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                If strNomClientePro <> "" Then
                    memObservaciones.Text = strNomClientePro
                End If

            End If

            If slueEvento.Text = "" Then
                ' The event code is written into the SQL as quoted text. A code of 0 is still
                ' written, but the lookup is set only for a non-zero code, and it is refreshed in
                ' both cases.
                Dim numEvento As Integer = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, 0, 0, "")
                objFunciones.ExecuteSql("UPDATE FacProveedores SET nCdTipoEvento='" & objFunciones.QuitarNuloN(numEvento) & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                If numEvento <> 0 Then
                    slueEvento.EditValue = numEvento
                End If
                slueEvento.Refresh()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each button turns red with its row count when matching rows exist. Otherwise colours go
    ''' back to the skin's defaults, and the Calmness and Sharpness palettes then set their own.
    ''' </summary>
    Private Sub NotificacionesBarra()

        ' Each query filters on the invoice number and a fixed document type, and the row count
        ' becomes the label; for example, three matching attachments give "Adjuntos (3)".
        Dim strSql As String
        Dim dTable As DataTable

        '' CONTROL ADJUNTOS
        strSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Factura Compra' AND strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' "
        dTable = objFunciones.LlenarDataTable(strSql)
        If dTable.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos (" & CStr(dTable.Rows.Count) & ")"
        Else
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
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

        '' CONTROL ADJUNTOS
        '' CONTROL CONVERSACIONES
        strSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDoc='Factura Compra' "
        ' Conversations are matched on strNumDocumento with the type 'Factura Compra', the same
        ' type string used for attachments.
        dTable = objFunciones.LlenarDataTable(strSql)
        If dTable.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones (" & CStr(dTable.Rows.Count) & ")"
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

        '' CONTROL CONVERSACIONES
        '' CONTROL INCIDENCIAS
        strSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDocumento='FACTURAS COMPRAS' "
        ' Incidents are matched on nNumDocumento against the invoice number text, under the type
        ' string that Incidencias also uses.
        dTable = objFunciones.LlenarDataTable(strSql)
        If dTable.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias (" & CStr(dTable.Rows.Count) & ")"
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

End Class
