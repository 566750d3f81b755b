' Handles the search button, enables or disables the editors, sets up required-field checks, fills
' lookups at startup and refreshes a sales order's linked data after it is loaded. The search
' button's action depends on the bar's mode text. In consultation mode it opens a search dialog,
' and the chosen key comes back through the shared clsFunciones.sItemBuscarKeyDown rather than
' from the dialog itself. CargarDatosVinculados clears that shared value at its end, after it has
' filled client data, detail lines, totals and the badges on the attachments, conversations and
' incidents buttons. InicializaValoresForm fills the combo lists whose entries
' AsignarValoresDefecto later picks as defaults, so it has to run first.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Commands
Imports Funciones

Partial Public Class frmPedidosClientes
    Inherits XtraForm

#Region "Rutinas Generales"
    ''' <summary>
    ''' What happens depends on the CtlBarraMtoGestion1.ModoBarra text; any mode other than the
    ''' three handled here does nothing.
    ''' </summary>
    Private Sub Buscar()
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                Dim nBusqueda As frmBusquedasDocs = New frmBusquedasDocs

                ' PedidoV is called on the dialog before it is shown, so the dialog is set up for
                ' sales orders first.
                nBusqueda.PedidoV()

                nBusqueda.nbNuevo.Caption = "PEDIDOS CLIENTES"
                ' nbNuevo gets the caption but is hidden, so the dialog offers no visible
                ' new-document entry from here.
                nBusqueda.nbNuevo.Visible = False
                ' ShowDialog blocks until the dialog closes; the choice is read afterwards from
                ' the shared clsFunciones.sItemBuscarKeyDown.
                nBusqueda.ShowDialog()

                ' An empty value means nothing was picked, and the current document stays on
                ' screen.
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                End If
            Case "ALTAS"
                ' With no detail lines, Cancelar is called and its result is ignored.
                If GridDetallesView.RowCount = 0 Then 'cerrar formulario sin haber metido ningun albaran
                    Cancelar()
                ElseIf GridDetallesView.RowCount > 0 Then
                    Dim bCancelar As Boolean
                    ' With detail lines, the Boolean result of Cancelar is kept and checked.
                    bCancelar = Cancelar()

                    If bCancelar = True Then : Exit Sub
                    End If
                End If
            Case "EDITAR"
                ' Only when detail lines exist does Validar(False) run, followed by Cancelar in
                ' that order; with zero lines nothing happens and the form stays in edit mode.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then
                    Validar(False)
                    Cancelar()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The parameter is copied straight into Enabled, so True enables every listed editor and False
    ''' disables them all; slueNombre is covered here as well as in BloquearDesbloquear.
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

        chkProvisional.Enabled = bBloquear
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

        ' The retention and final-surcharge editors sit inside the CtlResumenIva1 control, so they
        ' are reached through it.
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
    ''' The flag works the other way round from BloquearControlesCONSULTA: True disables the series,
    ''' year and number fields plus slueNombre. False re-enables only the series, year and number
    ''' fields and leaves slueNombre as it was.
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
    ''' False attaches a not-blank warning rule to the listed editors; True switches validation off
    ''' and clears any error shown on them. The rules themselves stay attached in the True branch.
    ''' </summary>
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)
        ' One rule instance is shared by every listed editor, so the same text and warning type
        ' apply to all of them.
        Dim conditionValidationRule1 As New ConditionValidationRule()
        If bCancelar = False Then
            With conditionValidationRule1
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With

            ' In Manual mode the provider checks nothing on its own; the checks run only when
            ' validation is requested explicitly.
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(Me.dtFecha, conditionValidationRule1)
            DxValidationProvider1.SetValidationRule(Me.slueFormaPago, conditionValidationRule1)
            DxValidationProvider1.SetValidationRule(Me.slueTransportista, conditionValidationRule1)
            DxValidationProvider1.SetValidationRule(Me.slueDomiEnvio, conditionValidationRule1)
            DxValidationProvider1.SetValidationRule(Me.slueFormaPago, conditionValidationRule1)

        Else
            DxValidationProvider1.ValidationMode = DXErrorProvider.ValidationMode.None
            DxValidationProvider1.RemoveControlError(Me.dtFecha)
            DxValidationProvider1.RemoveControlError(Me.slueFormaPago)
            DxValidationProvider1.RemoveControlError(Me.slueTransportista)
            DxValidationProvider1.RemoveControlError(Me.slueDomiEnvio)
            DxValidationProvider1.RemoveControlError(Me.slueFormaPago)
        End If
    End Sub
    ''' <summary>
    ''' Adds group names to cboGrupoDoc in alphabetical order. The existing items are not cleared,
    ''' so each call appends the whole list again.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim sSQL As String
        Dim dTable As DataTable
        Dim dRow As Object

        sSQL = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        dTable = objFunciones.LlenarDataTable(sSQL)
        ' When the Grupos table is empty the combo simply keeps whatever items it already had.
        If dTable.Rows.Count > 0 Then
            For Each dRow In dTable.Rows
                cboGrupoDoc.Properties.Items.Add(dRow("strNombre"))
            Next
        End If
    End Sub
    Private Sub Incidencias()
        ' Runs only when a client code is set, so no incident list opens for an empty order.
        If CInt(txtCodigo.EditValue) <> 0 Then
            ' The title is built from the order number and client name, with spaces as separators.
            objAuxiliares.MostrarIncidenciasDoc(Me.txtNumeroDoc.Text, "PEDIDOS VENTAS",
            "Listado de Incidencias           Pedido " & Me.txtNumeroDoc.Text & "     Cliente " & slueNombre.Text, "", True)
        End If
    End Sub
    ''' <summary>
    ''' Called once a document is on screen. It reads client data by the code in txtCodigo, then
    ''' reloads dependent lookups, detail lines, totals, button colours and badges, and finally
    ''' clears the shared search key.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        Dim sSQL As String
        Dim dTable As DataTable
        Dim dRow As DataRow


        ' The client is looked up by numCdCliente. If no row is found, the account, payment-day,
        ' month and web fields keep their previous values.
        sSQL = "SELECT strCtaContable, numDiasCobro1, numDiasCobro2, strMesNcobro, strWeb FROM Clientes " &
                    "WHERE numCdCliente=" & CInt(txtCodigo.EditValue)
        dTable = objFunciones.LlenarDataTable(sSQL)
        If dTable.Rows.Count > 0 Then
            dRow = dTable.Rows(0)

            txtCtaContable.Text = objFunciones.QuitarNulo(dRow("strCtaContable"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(dRow("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(dRow("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(dRow("strMesNcobro"))
            nbWeb.Caption = objFunciones.QuitarNulo(dRow("strWeb"))
        End If

        ' The ship-to addresses and bank accounts are filtered by the current client's code, so
        ' they must be reloaded each time the client changes.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")

        MostrarDetalles()
        MostrarTotales()
        ' If page 3 of the detail frame is showing, BotonesGris runs first and the view then
        ' returns to page 0.
        If Me.NavigationFrameDetalle.SelectedPageIndex = 3 Then 'si la pagina se encuentra seleccionada
            BotonesGris()
            NavigationFrameDetalle.SelectedPageIndex = 0
        End If

        ' With special prices on, the footer shows page 1 and the button turns green with white
        ' text. Otherwise the footer shows page 0 and the colours go back to the skin defaults,
        ' which the Calmness and Sharpness palettes then override.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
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

        ' Statistics, the invoice button and the notification badges are refreshed after the lines
        ' are loaded, since they depend on the current document number and grid.
        CalcularPartidasEstadisticas(txtNumeroDoc.Text)
        ComprobarBotonDoc()

        NotificacionesBarra()

        ' The signature picture is shown and loaded only when the user configuration enables
        ' digital signatures; otherwise picVerFirma is left as it was.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            picVerFirma.Visible = True
            picVerFirma.Image = objFunciones.Vinculo("PedClientes", "picFirma", "strNumPedido", Me.txtNumeroDoc.Text, NumTipoDato.Anyo_corto, NumTipoDato.Imagen, "")
        End If

        CapturarEvento()

        ' Clearing the shared key stops a later Buscar from treating an old choice as a new
        ' selection.
        clsFunciones.sItemBuscarKeyDown = ""
        ' The group columns are hidden after each load, whatever their visibility was before.
        GridDetallesView.Columns("GrupoRef").Visible = False
        GridDetallesView.Columns("SubGrupoRef").Visible = False
        GridDetallesView.Columns("imgGrupoRef").Visible = False
    End Sub
    Private Sub CapturarEvento()

    End Sub
    ''' <summary>
    ''' Counts the rows linked to this order in three tables. Each button turns red with the count
    ''' in its text, for example three attachment rows give "Adjuntos (3)"; with no rows it shows
    ''' its plain label in the skin's colours.
    ''' </summary>
    Private Sub NotificacionesBarra()
        'adjuntos
        Dim sSQL As String
        Dim dtTable As DataTable
        ' Single quotes are doubled so the number stays inside the SQL string literal: A'1 becomes
        ' A''1.
        Dim sNumDoc As String = Replace(txtNumeroDoc.Text, "'", "''")

        ' Attachments are matched on the document type text 'Pedido Venta' together with the order
        ' number.
        sSQL = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Pedido Venta' AND strNumDoc='" & sNumDoc & "' "
        dtTable = objFunciones.LlenarDataTable(sSQL)
        If dtTable.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos (" & dtTable.Rows.Count & ")"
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

        'conversaciones
        sSQL = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" + sNumDoc + "' AND strTipoDoc='Pedido Venta' "
        ' Conversations use the same 'Pedido Venta' type text but keep the number in
        ' strNumDocumento.
        dtTable = objFunciones.LlenarDataTable(sSQL)
        If dtTable.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones (" & dtTable.Rows.Count & ")"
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
        sSQL = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & sNumDoc & "' AND strTipoDocumento='PEDIDOS VENTAS' "
        ' Incidents use the type text 'PEDIDOS VENTAS', the same text Incidencias passes when it
        ' opens the list.
        dtTable = objFunciones.LlenarDataTable(sSQL)
        If dtTable.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias (" & dtTable.Rows.Count & ")"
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
    ''' <summary>
    ''' Shows cmdFacturarDoc as soon as any row has a served quantity different from its ordered
    ''' quantity, then stops looking. For example, row 0 with 5 ordered and 5 served hides the
    ''' button, and row 1 with 4 ordered and 2 served shows it and ends the loop.
    ''' </summary>
    Private Sub ComprobarBotonDoc()
        Dim nFila As Integer
        Dim nNumFilas As Integer

        nNumFilas = GridDetallesView.RowCount

        For nFila = 0 To nNumFilas
            If CSng(GridDetallesView.GetRowCellValue(nFila, "numServidas")) <> CSng(GridDetallesView.GetRowCellValue(nFila, "numCantidad")) Then
                cmdFacturarDoc.Visible = True
                Exit For
            Else
                cmdFacturarDoc.Visible = False
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    ' While rows keep matching, the helper image is set for the Calmness and
                    ' Sharpness palettes only and is aligned to the top right.
                    _biHelper.Image = My.Resources.BLANCO
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    _biHelper.Image = My.Resources.gris
                End If
                _biHelper.PictureAlignment = System.Drawing.ContentAlignment.TopRight
            End If
        Next
    End Sub
#End Region
#Region "Funciones y procedimientos Auxiliares"
    ''' <summary>
    ''' Loads every lookup and combo list and sets the startup year and warehouse. It ends by
    ''' loading series and groups.
    ''' </summary>
    Private Sub InicializaValoresForm()
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago) 'Cargar las FORMAS DE PAGO
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        ' The same carrier list is loaded into both the delivery and the pickup carrier lookups.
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

        ' Each month carries a two-digit prefix; "00-Ninguno" is the default that
        ' AsignarValoresDefecto picks.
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

        ' When the company is not set up as a rental company, the assembly and disassembly date
        ' editors are disposed.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
            dtFechaMontaje.Dispose()
            dtFechaDesmontaje.Dispose()

        End If
        txtAño.EditValue = Year(Now())

        ' A default warehouse of 0 in the user configuration falls back to warehouse 1.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        ' CargarSeries gets an empty filter, and the groups are loaded after the series.
        CargarSeries("")
        CargarGrupos()
    End Sub
    ''' <summary>
    ''' Fills only the fields that are still blank: the tax regime becomes "General", the collection
    ''' month "00-Ninguno", and a year of 0 becomes the current year. Values the user already
    ''' entered are kept.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then
            cboRegiIva.EditValue = "General"
        End If

        If cboMesNcobro.Text = "" Then
            cboMesNcobro.EditValue = "00-Ninguno"
        End If

        If CInt(txtAño.EditValue) = 0 Then
            txtAño.EditValue = Year(Now())
        End If
    End Sub
#End Region

End Class
