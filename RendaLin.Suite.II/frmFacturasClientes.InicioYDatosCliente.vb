' Prepares the customer invoice form and fills it from the database: it sets up lookup editors and
' fixed combo lists, applies header defaults, loads the lines of the current invoice into the
' detail grid and copies a customer's master record into the header controls.
' InicializaValoresForm loads the lookup sources that MostrarDatosCliente later assigns keys to,
' so it has to run first for values such as payment form, carrier or warehouse to resolve. The
' shared mode flag CtlBarraMtoGestion1.ModoBarra decides whether the customer's series is taken
' and whether the grid lock state is applied. User settings in objConfiguracion decide the default
' warehouse, the forced sales series and whether prices are shown.
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Office.History
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmFacturasClientes
    Inherits XtraForm

#Region "Funciones Privadas"

    ''' <summary>
    ''' Chooses the helper image from the posted state; when not posted, the image depends on the
    ''' active palette, and any palette other than Calmness or Sharpness keeps the current image
    ''' while still moving it to the middle right.
    ''' </summary>
    Private Sub ComprobarBotonDoc()

        If chkContabilizada.Checked Then
            _biHelper.Image = My.Resources.Resources.contabilizado
            _biHelper.PictureAlignment = ContentAlignment.TopCenter
        Else
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                _biHelper.Image = My.Resources.Resources.BLANCO
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                _biHelper.Image = My.Resources.Resources.gris
            End If
            _biHelper.PictureAlignment = ContentAlignment.MiddleRight
        End If


    End Sub

    ''' <summary>
    ''' Fills every lookup editor and combo list once; the carrier list is loaded twice, into the
    ''' main carrier editor and into the second (Rec) carrier editor.
    ''' </summary>
    Private Sub InicializaValoresForm()
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro, 0)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)

        ' Items are appended without clearing, so a second call to this method would list each
        ' entry twice.
        Me.cboRegiIva.Properties.Items.Add("General")
        Me.cboRegiIva.Properties.Items.Add("Recargo")
        Me.cboRegiIva.Properties.Items.Add("Exento")

        ' Month entries use the "NN-Name" form; AsignarValoresDefecto and MostrarDatosCliente set
        ' the text to strings of this same form.
        Me.cboMesNcobro.Properties.Items.Add("00-Ninguno")
        Me.cboMesNcobro.Properties.Items.Add("01-Enero")
        Me.cboMesNcobro.Properties.Items.Add("02-Febrero")
        Me.cboMesNcobro.Properties.Items.Add("03-Marzo")
        Me.cboMesNcobro.Properties.Items.Add("04-Abril")
        Me.cboMesNcobro.Properties.Items.Add("05-Mayo")
        Me.cboMesNcobro.Properties.Items.Add("06-Junio")
        Me.cboMesNcobro.Properties.Items.Add("07-Julio")
        Me.cboMesNcobro.Properties.Items.Add("08-Agosto")
        Me.cboMesNcobro.Properties.Items.Add("09-Septiembre")
        Me.cboMesNcobro.Properties.Items.Add("10-Octubre")
        Me.cboMesNcobro.Properties.Items.Add("11-Noviembre")
        Me.cboMesNcobro.Properties.Items.Add("12-Diciembre")

        cboTiporRodajeRO.Properties.Items.Add("Alquiler Seco")
        cboTiporRodajeRO.Properties.Items.Add("Publicidad")
        cboTiporRodajeRO.Properties.Items.Add("Película")
        cboTiporRodajeRO.Properties.Items.Add("Cortometraje")
        cboTiporRodajeRO.Properties.Items.Add("Serie")

        ' When the company is not a rental business the assembly and disassembly date editors are
        ' disposed rather than just hidden.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
            dtFechaMontaje.Dispose()
            dtFechaDesmontaje.Dispose()
        End If

        ' CARGAMOS EL AÑO DE LA FACTURA.
        txtAño.EditValue = Year(Now)

        ' A user default warehouse of 0 means none is set, so warehouse 1 is selected; for example
        ' AlmaPredetV = 3 selects warehouse 3.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        CargarSeries("")
        CargarGrupos()

    End Sub

    ''' <summary>
    ''' Fills only fields that are still empty or zero, so values already loaded from the customer
    ''' or the document are kept; a year of 0 becomes the current year.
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

    ''' <summary>
    ''' Reloads the detail grid with the lines of the invoice shown in the header and adjusts footer
    ''' visibility and lock state.
    ''' </summary>
    Public Sub MostrarDetalles()
        Dim Where As String
        Dim sSQL As String

        ' With no document number yet, the lines are looked up under the current user's number as
        ' the invoice key.
        If txtNumeroDoc.Text <> "" Then
            Where = txtNumeroDoc.Text

        Else

            Where = objFunciones.UsuarioNum
        End If

        ' Sorting is cleared before reloading so that the ascending sort set on OrderFieldName
        ' after the load is the only one applied.
        GridDetallesView.ClearSorting()


        ' Single quotes in the key are doubled so it stays inside the SQL literal, e.g. O'1
        ' becomes O''1; rows come back in line-number order, and the group columns are also
        ' returned under the aliases GrupoRef and SubGrupoRef.
        sSQL = "SELECT strFormulaDto, numPorDtoGasto1, numPorDtoGasto2, nIdConFacCliente, bolItalica, bolTachado, bolNegrita, bolSubRayado, " &
"strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumFactura, strReferencia, " &
"strRefFabricante, strDescripcion, numCantidad, numServidas, numPrecio, numDto, numImporte, numDiasAlq, numCoeficiente, " &
"fecFechaInicio, fecFechaFin, numPrecioCoste, strLote, bNoImprimirLinea, bolLote, " &
"nIdLoteCon, nNumLineaDocumento, strGrupoRef, strSubGrupoRef, " &
"strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, sNumAlbaran, nIdConAlbCliente, strNumSeries FROM ConFacClientes WHERE strNumFactura='" & Replace(Where, "'", "''") & "' ORDER BY nNumLineaDocumento"

        ' Passes the line table, its key column, the delivery-note number and key columns, the
        ' caption and the price field to the shared grid loader.
        MostrarDetallesDOCUMENTOS(sSQL, "Cliente: ", "ConFacClientes", "nIdConFacCliente", "", "sNumAlbaran", "nIdConAlbCliente", "Factura Venta", "numPrecio")
        GridDetalles.Visible = True


        NavigationFramePie.Visible = True
        ' Only in ALTAS mode the lock state follows the line count: an empty grid passes False and
        ' one or more lines pass True.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If GridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)

            End If

        End If
        GridDetallesView.Columns(OrderFieldName).SortOrder = ColumnSortOrder.Ascending

        ' For users not allowed to see prices, the footer, pending info and the IVA summary and
        ' special price actions are hidden after the load.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            NavigationFramePie.Visible = False
            nbInfoPendientes.Visible = False
            CtlBarraMtoGestion1.aceResumenIva.Visible = False
            CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False
        End If
        ' Leaves the focus on the last line.
        GridDetallesView.MoveLast()
    End Sub
    ''' <summary>
    ''' sWhere is appended right after "FROM Clientes", so the caller must pass a complete WHERE
    ''' clause; only the first row returned is used, and with no rows the fields stay unchanged
    ''' while the checks at the end still run.
    ''' </summary>
    Private Sub MostrarDatosCliente(ByVal sWhere As String)
        Dim nombre_ID_Dom = "numCdDomiEnvio"
        Dim sSQL As String

        sSQL = "SELECT bGastosGenerales, strBancocobro, numCdCliente, strNif, strNombre, " & nombre_ID_Dom & ", numCdCtaBancaria, strCtaContable, numRiesMax, numRiesAct, " &
        "strSerieFac, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, numCdRepresentante, " &
        "numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, bolMonoIva, bolPortesPagados, numDtoPP, " &
        "numPortes, numCdGrupo, strWEB, strMesNcobro, numPorRetencion, numPorRecFin, bolBloqueado, " &
        "bolInactivo, numTarifa" & " " &
        "FROM Clientes" & " " & sWhere


        Dim DT = objFunciones.LlenarDataTable(sSQL)
        Dim dr As DataRow
        Dim nRepre As Integer

        For Each dr In DT.Rows
            ' A blocked or inactive customer shows a message, cancels the document and leaves
            ' before any field is filled and before the final checks run.
            If dr("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Cliente Bloqueado", False, False, False, "No se Permite Realizar Facturas", "")
                Cancelar()
                Exit Sub
            End If

            If dr("bolInactivo") = True Then
                objMsgBoxVoz.Show("Cliente Inactivo", False, False, False, "No se Permite Realizar Facturas", "")
                Cancelar()
                Exit Sub
            End If

            txtCodigo.EditValue = objFunciones.QuitarNuloN(dr("numCdCliente"))
            txtCif.EditValue = objFunciones.QuitarNulo(dr("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(dr("strNombre"))

            txtCtaContable.Text = objFunciones.QuitarNulo(dr("strCtaContable"))

            ' The shipping-address and bank lookups are loaded for this customer before their keys
            ' are assigned further down, so those keys can resolve to rows.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")

            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(dr("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(dr("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(dr("strMesNcobro"))
            txtTarifa.EditValue = objFunciones.QuitarNuloN(dr("numTarifa"))
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(dr("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(dr("numCdTransportista"))
            ' A representative linked to the current user takes precedence over the customer's own
            ' representative; 0 means no link, so the customer's value is used.
            nRepre = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
            If nRepre <> 0 Then
                Me.slueRepresentante.EditValue = nRepre
            Else
                Me.slueRepresentante.EditValue = objFunciones.QuitarNuloN(dr("numCdRepresentante"))
            End If

            slueTipoIva.EditValue = objFunciones.QuitarNuloN(dr("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(dr("strRegiIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(dr("bolMonoIva"))
            chkPortesPagados.Checked = objFunciones.QuitarNuloN(dr("bolPortesPagados"))
            nbWeb.Caption = objFunciones.QuitarNulo(dr("strWeb"))
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(dr("numPorRetencion"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(dr("numPorRecFin"))

            If nbWeb.Caption = "" Then
                nbWeb.Visible = False
            Else
                nbWeb.Visible = True
            End If

            ' The series is resolved in three steps: the customer's series only in ALTAS mode,
            ' then "A" if still blank, then the user's forced sales series overrides both; e.g.
            ' customer series B with user series C gives C.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                slueSerie.EditValue = objFunciones.QuitarNulo(dr("strSerieFac"))

            End If


            If slueSerie.Text = "" Then
                slueSerie.Text = "A"
            End If

            If objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then
                slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            End If
            ControlCheckAlquiler(slueSerie.Text)

            If objFunciones.QuitarNulo(dr("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(dr("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(dr("strNotas")), Nothing)
            End If

            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr(nombre_ID_Dom))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(dr("numCdCtaBancaria"))

            ' Discount and shipping are taken from the customer only when the form still holds 0;
            ' a blank retention is set to 0 first so the zero test can apply.
            If txtPorDtoComerial.EditValue = 0 Then txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(dr("numDtoPP"))
            If txtPortes.EditValue = 0 Then txtPortes.EditValue = objFunciones.QuitarNuloN(dr("numPortes"))
            If CtlResumenIva1.txtPorRetencion.Text = "" Then CtlResumenIva1.txtPorRetencion.EditValue = 0
            If CtlResumenIva1.txtPorRetencion.EditValue = 0 Then CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(dr("numPorRetencion"))
            ' The group name is looked up in Grupos from the customer's group code.
            cboGrupoDoc.Text = objFunciones.Vinculo("Grupos", "strNombre", "numCdGrupo", objFunciones.QuitarNuloN(dr("numCdGrupo")), NumTipoDato.Numerico, NumTipoDato.Texto, "")

            chkGastosGenerales.Checked = objFunciones.QuitarNuloN(dr("bGastosGenerales"))
            slueBancoCobro.Text = objFunciones.QuitarNulo(dr("strBancoCobro"))

            objSlueGrid.CargarContratosCli(slueContratoView, slueContrato, CLng(txtCodigo.EditValue), slueNombre.Text)

            Dim row, row2

            ' The bank info line joins columns 1 and 2 of the selected bank row with three spaces,
            ' and is emptied when the key matches no row.
            row = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If row Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = objFunciones.QuitarNulo(CType(row, DataRowView).Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(row, DataRowView).Row.ItemArray(2)
            End If


            ' The address info line joins columns 1, 3, 4, 5 and 6 of the selected address row,
            ' skipping column 2.
            row2 = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If row2 Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(row2, DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(row2, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(row2, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(row2, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(row2, DataRowView).Row.ItemArray(6)
            End If


            ' Only the first matching customer row is applied.
            Exit For
        Next

        ' After the header is filled, pending items, mandatory controls and validation are
        ' re-evaluated against the new values.
        ComprobarPendientes()
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()

    End Sub

#End Region


#Region "SLUE"
#End Region

End Class
