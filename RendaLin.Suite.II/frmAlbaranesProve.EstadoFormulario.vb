' Manages the state of the supplier delivery-note form: which controls can be edited, which fields
' must not be blank, and what the lookups and lists contain. InicializaValoresForm fills the lists
' and lookups at set-up, and AsignarValoresDefecto fills any fields still blank.
' CargarDatosVinculados runs once txtCodigo holds the supplier and txtNumeroDoc holds the document
' number. It then calls CapturarEvento, NotificacionesBarra and ComprobarBotonDoc. The document
' number in txtNumeroDoc is the key shared by every query and update here, so it must be set
' before these routines run.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.LookAndFeel
Imports Funciones

Partial Public Class frmAlbaranesProve
    Inherits XtraForm

    ''' <summary>
    ''' Passing True enables every listed header, payment, transport, discount and VAT-summary
    ''' control, and False disables them. Series, year and number fields are not touched here.
    ''' slueNombre is also set by BloquearDesbloquear, so whichever of the two runs last decides its
    ''' state.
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


        'RESUMEN IVA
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
    ''' True disables the series, year, both number fields and the supplier selector. False
    ''' re-enables only the series, year and number fields and leaves slueNombre as it was, so the
    ''' supplier selector comes back only through BloquearControlesCONSULTA(True).
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)

        If bBloquear Then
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
    ''' When bCancelar is False, the four required fields get a warning-level IsNotBlank rule. When
    ''' True, the provider returns to Auto mode and the error shown on each of those four controls
    ''' is cleared.
    ''' </summary>
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)

        ' One rule object is shared by all four controls, so changing its text, operator or error
        ' type changes it for every one of them.
        Dim cvr As New ConditionValidationRule

        If bCancelar = False Then

            With cvr

                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning

            End With

            ' In Manual mode the provider checks the rules only when its Validate method is
            ' called, not as the user edits.
            DxValidationProvider1.ValidationMode = ValidationMode.Manual

            'FECHA ALBARAN
            DxValidationProvider1.SetValidationRule(dtFecha, cvr)

            'FORMA PAGO
            DxValidationProvider1.SetValidationRule(slueFormaPago, cvr)

            'TRANSPORTISTA
            DxValidationProvider1.SetValidationRule(slueTransportista, cvr)

            'TIPO IVA
            DxValidationProvider1.SetValidationRule(slueTipoIva, cvr)

        Else

            DxValidationProvider1.ValidationMode = ValidationMode.Auto

            DxValidationProvider1.RemoveControlError(dtFecha)
            DxValidationProvider1.RemoveControlError(slueFormaPago)
            DxValidationProvider1.RemoveControlError(slueTransportista)
            DxValidationProvider1.RemoveControlError(slueTipoIva)

        End If

    End Sub

    ''' <summary>
    ''' Group names are appended in alphabetical order without clearing the list first, so each
    ''' extra call adds the names again. An empty Grupos table leaves the combo unchanged.
    ''' </summary>
    Private Sub CargarGrupos()

        Dim strSql As String = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        Dim dtResultado As DataTable = objFunciones.LlenarDataTable(strSql)
        Dim drFilaActual As Object


        If dtResultado.Rows.Count > 0 Then

            For Each drFilaActual In dtResultado.Rows
                cboGrupoDoc.Properties.Items.Add(drFilaActual("strNombre"))
            Next

        End If

    End Sub

    Private Sub Incidencias()

        ' A supplier code of 0 means no document is loaded, so no incidence list is opened.
        If CInt(txtCodigo.EditValue) = 0 Then
            Exit Sub
        End If

        ' Incidences are found by document number and the type literal "ALBARANES COMPRAS", the
        ' same literal NotificacionesBarra uses to count them.
        objAuxiliares.MostrarIncidenciasDoc(txtNumeroDoc.Text, "ALBARANES COMPRAS", "Listado de Incidencias           Albarán " & txtNumeroDoc.Text & "     Proveedor " & slueNombre.Text, "", True)

    End Sub

    ''' <summary>
    ''' Loads everything tied to the current supplier and document: the supplier's account and
    ''' payment terms, its collection addresses and bank accounts, the detail lines and totals. It
    ''' then refreshes the special-price display, statistics, invoice button, notification buttons
    ''' and CRM event data.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        Dim dtResultado As DataTable
        Dim drFila As DataRow
        Dim strSql As String

        ' The supplier code is converted with CInt and placed straight into the WHERE clause as a
        ' number.
        strSql = "SELECT strCtaContable, numDiasCobro1, numDiasCobro2, strMesNcobro, strWeb FROM Proveedores " &
                   "WHERE numCdProveedor=" & CInt(txtCodigo.EditValue)

        dtResultado = objFunciones.LlenarDataTable(strSql)

        ' If no supplier row matches, the account, payment-day, month and web fields keep whatever
        ' values they held before.
        If dtResultado.Rows.Count > 0 Then

            drFila = dtResultado.Rows(0)

            txtCtaContable.Text = objFunciones.QuitarNulo(drFila.Item("strCtaContable"))

            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(drFila.Item("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(drFila.Item("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(drFila.Item("strMesNcobro"))
            nbWeb.Caption = objFunciones.QuitarNulo(drFila.Item("strWeb"))
        End If

        ' The shared loader gets the table and key-column names for supplier collection addresses
        ' and, below, supplier bank accounts, both filtered by the supplier code.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Proveedor", "BancosProveedores")

        MostrarDetalles()
        MostrarTotales()

        ' When the detail frame is on page 3, the buttons are greyed through BotonesGris and the
        ' frame returns to page 0 for the newly loaded document.
        If NavigationFrameDetalle.SelectedPageIndex = 3 Then
            BotonesGris()
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If

        ' With special prices checked, the footer shows page 1 and the button is painted white on
        ' green. Otherwise the footer shows page 0 and the colours reset to the skin defaults. The
        ' Calmness and Sharpness palettes override this with a transparent back and black or white
        ' text.
        If chkUtilPREesp.Checked Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            NavigationFramePie.SelectedPageIndex = 0
            '18-04-2024
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        End If

        CalcularPartidasEstadisticas(txtNumeroDoc.Text)

        ComprobarBotonDoc()

        NotificacionesBarra()

        CapturarEvento()

        ' The rental-return item is only ever shown here, never hidden, so once a rental company
        ' has shown it, it stays visible.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            nbDevolucionAlq.Visible = True
        End If


        ' Resets the static search string shared through clsFunciones to empty.
        clsFunciones.sItemBuscarKeyDown = ""


        ' The group, subgroup and group-image columns are hidden again on every load.
        GridDetallesView.Columns.Item("GrupoRef").Visible = False
        GridDetallesView.Columns.Item("SubGrupoRef").Visible = False
        GridDetallesView.Columns.Item("imgGrupoRef").Visible = False

    End Sub

    ''' <summary>
    ''' Does nothing without a document number. An event id of 0 hides the CRM item. A nonzero id
    ''' shows it and, only for fields still empty, copies the event's observations and type from
    ''' CRM_Eventos into both the AlbProveedores row and the form.
    ''' </summary>
    Private Sub CapturarEvento()

        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If

        ' An empty event box is set to 0 first, so the numeric check below always has a value to
        ' compare.
        If txtIdEvento.Text = "" Then
            txtIdEvento.EditValue = 0
        End If

        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) = 0 Then
            nbCrm.Visible = False
        Else

            ' Obtenemos las observaciones del evento del CRM, si es que las hay
            ' Sólo lo hacemos si está vacía la caja de texto de observaciones de la factura

            nbCrm.Visible = True

            If memObservaciones.Text = "" Then

                ' Looks up strNombreCliente in CRM_Eventos where numID equals the event id. The
                ' UPDATE runs even when the result is empty, and in that case the memo stays
                ' blank.
                Dim observaciones As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, 0, 1, "")
                ' Single quotes in the document number are doubled to keep the SQL literal intact,
                ' e.g. A'1 becomes A''1. The row is matched on strNumAlbaran.
                objFunciones.ExecuteSql("UPDATE AlbProveedores SET strObserva='" & objFunciones.CaracterNoValido(observaciones) & "' WHERE strNumAlbaran='" & Me.txtNumeroDoc.Text.Replace("'", "''") & "'")
                If observaciones <> "" Then
                    memObservaciones.Text = observaciones
                End If

            End If

            ' Obtenemos el tipo de evento vinculado a la factura (si es que hay alguno)

            If slueEvento.Text = "" Then
                ' Same lookup pattern for nCdEvento. The UPDATE runs before the nonzero check, so
                ' a missing event stores 0 in nCdTipoEvento, while slueEvento is set only for a
                ' nonzero id.
                Dim idEvento As Integer = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, 0, 0, "")
                objFunciones.ExecuteSql("UPDATE AlbProveedores SET nCdTipoEvento='" & objFunciones.QuitarNuloN(idEvento) & "' WHERE strNumAlbaran='" & Me.txtNumeroDoc.Text.Replace("'", "''") & "'")
                If idEvento <> 0 Then
                    slueEvento.EditValue = idEvento
                End If
                slueEvento.Refresh()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs three independent counts keyed by document number: attachments in Docu_Fotos,
    ''' follow-ups in Documentos_Seg (both typed 'Albarán Compra') and incidences in Inciden (typed
    ''' 'ALBARANES COMPRAS'). Any matching rows turn the button white on red and add the count to
    ''' its caption, e.g. two attachment rows give "Adjuntos (2)". Zero rows restore the default
    ''' colours, the palette overrides and the plain caption.
    ''' </summary>
    Private Sub NotificacionesBarra()

        Dim strSql As String
        Dim dtResultadoExis As DataTable

        'ADJUNTOS
        strSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Albarán Compra' AND strNumDoc='" & txtNumeroDoc.Text.Replace("'", "''") & "' "
        dtResultadoExis = objFunciones.LlenarDataTable(strSql)
        If dtResultadoExis.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos (" & dtResultadoExis.Rows.Count & ")"
        Else
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            '18-04-2024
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

        'CONVERSACIONES
        strSql = "SELECT numId " &
                 "FROM Documentos_Seg " &
                 "WHERE strNumDocumento='" & txtNumeroDoc.Text.Replace("'", "''") & "' " &
                 "AND strTipoDoc='Albarán Compra' "
        dtResultadoExis = objFunciones.LlenarDataTable(strSql)
        If dtResultadoExis.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones (" & dtResultadoExis.Rows.Count & ")"
        Else
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            '18-04-2024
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

        'INCIDENCIAS
        strSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtNumeroDoc.Text.Replace("'", "''") & "' AND strTipoDocumento='ALBARANES COMPRAS' "
        dtResultadoExis = objFunciones.LlenarDataTable(strSql)
        If dtResultadoExis.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias (" & dtResultadoExis.Rows.Count & ")"
        Else
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            '18-04-2024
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
    ''' Compares numServidas with numCantidad as Single row by row. The first row where they differ
    ''' shows cmdFacturarDoc and ends the loop. Each matching row before it hides the button and
    ''' sets the _biHelper image for the active palette. Example: rows 5/5 then 3/5 hide the button
    ''' on the first row and show it on the second.
    ''' </summary>
    Private Sub ComprobarBotonDoc()

        Dim lngNumFilas As Integer

        lngNumFilas = GridDetallesView.RowCount

        For i As Integer = 0 To lngNumFilas
            If CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numServidas"))) <> CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad"))) Then
                cmdFacturarDoc.Visible = True
                Exit For
            Else
                cmdFacturarDoc.Visible = False
                '18-04-2024
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    _biHelper.Image = My.Resources.Resources.BLANCO
                End If
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    _biHelper.Image = My.Resources.Resources.gris
                End If

                _biHelper.PictureAlignment = ContentAlignment.TopRight
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs at form set-up. It hides the new-reference panel and shows the button that opens it,
    ''' fills each lookup editor, and adds the fixed VAT-regime and month items. It then sets the
    ''' year and warehouse defaults and loads the series and groups. Combo items are appended, so a
    ''' second call would list each one twice.
    ''' </summary>
    Private Sub InicializaValoresForm()

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False


        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)

        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)

        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)

        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)

        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)

        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)

        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")

        ' The bank-for-collection lookup is loaded with code 0L here, before any supplier is
        ' chosen.
        objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro, 0L)

        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)


        ' "General" must stay in this list because AsignarValoresDefecto uses it as the fallback
        ' regime.
        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        ' Entries follow the "NN-Name" pattern. "00-Ninguno" is the fallback in
        ' AsignarValoresDefecto, so the two must stay in step.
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

        CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False

        'Año
        txtAño.EditValue = Year(Now)

        'Almacen
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        'Series
        CargarSeries("")

        'Grupos
        CargarGrupos()

    End Sub

    ''' <summary>
    ''' Fills only blank fields: the VAT regime becomes "General", the no-collection month
    ''' "00-Ninguno", and a year of 0 becomes the current year. Values already present are kept, so
    ''' a loaded document is not overwritten.
    ''' </summary>
    Private Sub AsignarValoresDefecto()

        If cboRegiIva.Text = "" Then
            cboRegiIva.EditValue = "General"
        End If

        'MES NO COBRO
        If cboMesNcobro.Text = "" Then
            cboMesNcobro.EditValue = "00-Ninguno"
        End If

        'Año
        If CInt(txtAño.EditValue) = 0 Then
            txtAño.EditValue = Year(Now)
        End If


    End Sub


End Class
