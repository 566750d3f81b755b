' Prepares the client quote form: fills its lookup editors and combo lists, shows or hides
' controls by company settings and user rights, and fills blank fields with defaults.
' InicializaValoresForm sets up controls once; AsignarValoresDefecto reuses the combo texts it
' adds; MostrarDetalles loads the quote's lines into gridDetallesView through
' MostrarDetallesDOCUMENTOS. It then adjusts column visibility and sets nNumLineaDocumento for the
' next line added. All three read the shared objConfiguracion and objSlueGrid objects.
Imports DevExpress.XtraEditors

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Runs the setup steps in order: panel buttons, lookup data sources, fixed combo items,
    ''' document-state controls, then the default warehouse, series and groups.
    ''' </summary>
    Private Sub InicializaValoresForm()

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

        ' Each objSlueGrid call binds a search lookup editor to its popup grid view, so the view
        ' and editor must be passed as a matching pair.
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        ' The same carrier loader feeds a second, separate pair of editors, so the two carrier
        ' fields offer the same list.
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)

        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)

        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)


        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")


        objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro, 0)


        objSlueGrid.CargarEventos(slueEventoView, slueEvento)


        objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)


        ' These item texts must stay as written, because AsignarValoresDefecto assigns "General"
        ' and "00-Ninguno" by their exact text.
        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")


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


        nbCrearVariosPed.Visible = True

        ' A non-empty invoice number means the quote already has an invoice. The number is then
        ' shown and the invoice-creation controls are hidden; otherwise the reverse.
        If txtNumFactuPresu.Text <> "" Then
            lblNumFactuPresu.Visible = True
            txtNumFactuPresu.Visible = True
            cmdCrearFacDePresu.Visible = False
            slueSerieElegida.Visible = False
            nbCategorizar.Visible = False
            cmdCrear2FacDePresu.Visible = False
        Else
            lblNumFactuPresu.Visible = False
            txtNumFactuPresu.Visible = False
            cmdCrearFacDePresu.Visible = True
            slueSerieElegida.Visible = True
            ' nbCategorizar is shown only when the configured company identifier matches one of
            ' the two listed values, and stays hidden for every other company.
            Select Case objConfiguracion.struConfiGeneral.CifEmp
                Case "B03507647", "B54590831"
                    nbCategorizar.Visible = True
                Case Else
                    'queda invisible
            End Select
            cmdCrear2FacDePresu.Visible = True
        End If


        nbVersiones.Visible = True

        cboEstado.Properties.Items.Add("Confirmado")
        cboEstado.Properties.Items.Add("Pendiente")
        cboEstado.Properties.Items.Add("Rechazado")
        cboEstado.Properties.Items.Add("Finalizado")
        cboEstado.Properties.Items.Add("En Proceso")
        ' Index 0 selects the first item added, so a new quote starts as "Confirmado" and its
        ' contract as "Pendiente".
        cboEstado.SelectedIndex = 0


        cboEstadoContrato.Properties.Items.Add("Pendiente")
        cboEstadoContrato.Properties.Items.Add("Enviado")
        cboEstadoContrato.Properties.Items.Add("Firmado / Recibido")
        cboEstadoContrato.Properties.Items.Add("Rechazado")
        cboEstadoContrato.SelectedIndex = 0

        cboOrdenCarga.Properties.Items.Add("Igualar al Pedido")
        cboOrdenCarga.Properties.Items.Add("Independiente")

        cboTiporRodajeRO.Properties.Items.Add("Alquiler Seco")
        cboTiporRodajeRO.Properties.Items.Add("Publicidad")
        cboTiporRodajeRO.Properties.Items.Add("Película")
        cboTiporRodajeRO.Properties.Items.Add("Cortometraje")
        cboTiporRodajeRO.Properties.Items.Add("Serie")

        ' For a company not set up as a rental business, both assembly date editors are disposed.
        ' Later code that touches them runs against disposed controls.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then dtFechaMontaje.Dispose() : dtFechaDesmontaje.Dispose()

        txtAño.EditValue = Year(Now)

        ' A user default warehouse of 0 means none is set, so warehouse 1 is used instead.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If


        CargarSeries("")
        CargarGrupos()
    End Sub


    ''' <summary>
    ''' Fills only blank fields, so values loaded from a saved quote are kept.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        If cboMesNcobro.Text = "" Then cboMesNcobro.EditValue = "00-Ninguno"
        ' CInt turns an empty or zero year into 0, which is replaced by the current year.
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)

    End Sub


    'Rellena el detalle
    Public Sub MostrarDetalles()

        Dim sWhere As String
        Dim sNumPresupuesto As String

        ' Without a document number, the current user's number from objFunciones is used as the
        ' quote key in the query.
        If txtNumeroDoc.Text <> "" Then
            sNumPresupuesto = Me.txtNumeroDoc.Text
        Else
            sNumPresupuesto = CStr(objFunciones.UsuarioNum)
        End If

        gridDetallesView.ClearSorting()

        ' Doubling single quotes keeps the key inside the SQL literal. For example, AB'1 becomes
        ' 'AB''1'. The aliases GrupoRef and SubGrupoRef return the group codes a second time under
        ' other column names.
        sWhere = "SELECT numPrecioTarifa, cHora, cLocal, cPobla, cDura, strFormulaDto, bolSeleccionLinea, sDispo, " &
            "numPorDtoGasto1, numPorDtoGasto2, nIdConPreCliente, bolItalica, bolTachado, bolNegrita, bolSubRayado, " &
            "strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo," &
            " numCdAlmacen, strNumPresupuesto, strReferencia, strRefFabricante," &
            " strDescripcion, numCantidad, numServidas, numPrecio, numDto, numImporte, numDiasAlq, " &
            "numCoeficiente, fecFechaInicio, fecFechaFin, numPrecioCoste, strLote, bolLote, nIdLoteCon, nNumLineaDocumento," &
            " strGrupoRef, strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, strSuministrado, numSubTotal, numBene, numPorDtoProve, bNoImprimirLinea" &
        " FROM ConPreClientes" &
        " WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "' " &
        "  ORDER BY nNumLineaDocumento, nIdConPreCliente"
        ' The query and the table, key and label names are passed to MostrarDetallesDOCUMENTOS,
        ' which fills gridDetallesView.
        MostrarDetallesDOCUMENTOS(sWhere, "Cliente: ", "ConPreClientes", "nIdConPreCliente", "Pedidas", "sNumPresupuesto", "nIdConPreCliente")

        gridDetalles.Visible = True
        scBuscarDetalles.Visible = True
        NavigationFramePie.Visible = True


        ' In ALTAS mode, BloquearDesbloquear gets True when the quote already has lines and False
        ' when it has none.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If gridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        ' The line-selection column is left editable but hidden, and its checkbox is cleared, so
        ' each reload starts with line selection off.
        gridDetallesView.Columns("bolSeleccionLinea").OptionsColumn.AllowEdit = True

        gridDetallesView.Columns("bolSeleccionLinea").Visible = False
        chkSeleccionLineas.Checked = False

        ' Users barred from seeing prices lose the totals footer, the pending-info button and the
        ' VAT and special-price actions, whatever was shown before.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            NavigationFramePie.Visible = False
            nbInfoPendientes.Visible = False
            CtlBarraMtoGestion1.aceResumenIva.Visible = False
            CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False
        End If

        ' Margin columns and the profit panel appear only when advanced calculation is on and the
        ' user may see prices. Turning the option off hides them regardless of rights.
        If chkCalculoAvanzado.Checked = True Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                gridDetallesView.Columns("numPorDtoProve").Visible = True
                gridDetallesView.Columns("numSubTotal").Visible = True
                gridDetallesView.Columns("numBene").Visible = True
                PanelBeneficio.Visible = True
                chkCalculoAvanzado.Visible = True
            End If
        Else
            gridDetallesView.Columns("numPorDtoProve").Visible = False
            gridDetallesView.Columns("numSubTotal").Visible = False
            gridDetallesView.Columns("numBene").Visible = False
            PanelBeneficio.Visible = False
        End If


        ' The two overhead-discount columns are shown only when general overheads are checked and
        ' prices are visible.
        If chkGastosGenerales.Checked = True Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                If chkGastosGenerales.Checked = True Then
                    gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = True
                Else
                    gridDetallesView.Columns("numPorDtoGasto1").Visible = False
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = False
                End If
            End If
        End If


        'para saber donde colocarnos
        gridDetallesView.MoveLast()
        ' MoveLast focuses the last row, so the next line number equals the row count. For
        ' example, with 5 rows the focused handle is 4, giving 5; an empty grid gives 0.
        nNumLineaDocumento = If(gridDetallesView.RowCount = 0, 0, gridDetallesView.FocusedRowHandle + 1)


    End Sub


End Class
