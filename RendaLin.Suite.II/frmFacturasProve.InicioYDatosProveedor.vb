' Sets up the supplier purchase-invoice screen. It fills the lookups and combos, loads the invoice
' lines from ConFacProveedores into the detail grid, copies one supplier record into the header
' fields and recomputes the totals through the VAT summary control. InicializaValoresForm must
' fill the lists before AsignarValoresDefecto or MostrarDatosProveedor assign values to them.
' MostrarDetalles and MostrarTotales share one key: the document number, or the current user
' number while none exists. MostrarDatosProveedor stores the supplier IRPF in nPorIRPF, and
' MostrarTotales resets it to 0 after computing.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting

Imports Microsoft.VisualBasic.FileIO
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Google.Apis.Drive.v3

Partial Public Class frmFacturasProve
  Inherits DevExpress.XtraEditors.XtraForm

#Region "Metodos"

  ''' <summary>
  ''' A checked posted box shows the posted image centred at the top. Otherwise the image depends on
  ''' the active SVG palette. With any palette other than the two named ones, the image is left as
  ''' it was, but the alignment still moves to middle right.
  ''' </summary>
  Private Sub ComprobarBotonDoc()

    If chkContabilizada.Checked Then
      _biHelper.Image = My.Resources.contabilizado
      _biHelper.PictureAlignment = ContentAlignment.TopCenter
    Else
      If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then _biHelper.Image = My.Resources.BLANCO
      If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then _biHelper.Image = My.Resources.gris
      _biHelper.PictureAlignment = ContentAlignment.MiddleRight
    End If

  End Sub

  ''' <summary>
  ''' Runs once to fill the lookups and combos. Items.Add does not check for existing entries, so a
  ''' second call would append every combo item again.
  ''' </summary>
  Private Sub InicializaValoresForm()

    cmdOcultarPanelAltas.Visible = False
    cmdMostrarPanelAltas.Visible = True
    NavigationAltasRef.Visible = False

    'Cargar combo almacen.
    modInicio.objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

    'Cargar formas de pago
    modInicio.objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)

    'Cargar transportistas
    modInicio.objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)

    'Cargar transportistas (recepcion de mercancia)
    modInicio.objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)

    'Cargar los tipos de iva.
    modInicio.objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)

    'Cargar los coeficientes.
    modInicio.objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)

    'Cargar las razones sociales
    modInicio.objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)

    'Carga referencias de los grupos.
    modInicio.objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")

    'Carga los subGrupos de las referencias.
    modInicio.objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")

    'Cargar los bancos de cobro.
    modInicio.objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro, 0)

    'Cargar eventos e inventarios
    modInicio.objSlueGrid.CargarEventos(slueEventoView, slueEvento)

    'Cargar preparadores
    modInicio.objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)

    cboRegiIva.Properties.Items.Add("General")
    cboRegiIva.Properties.Items.Add("Recargo")
    cboRegiIva.Properties.Items.Add("Exento")

    ' Each month entry starts with its two-digit number. "00-Ninguno" is the entry
    ' AsignarValoresDefecto chooses when the combo is empty.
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
    txtAño.EditValue = Year(Now)
    ' A default warehouse of 0 in the user configuration means none is set, so warehouse 1 is used
    ' instead.
    If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
      slueAlmacen.EditValue = 1
    Else
      slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
    End If

    CargarSeries("")

    CargarGrupos()

  End Sub

  ''' <summary>
  ''' Only empty fields are filled, so values already loaded from a supplier or a saved invoice stay
  ''' as they are. For example, an empty VAT regime becomes "General", and a year of 0 becomes the
  ''' current year.
  ''' </summary>
  Private Sub AsignarValoresDefecto()

    If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
    If cboMesNcobro.Text = "" Then cboMesNcobro.EditValue = "00-Ninguno"
    If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)

  End Sub

  Public Sub MostrarDetalles()

    Dim sWhere As String
    Dim sCod As String

    ' Without a document number, lines are looked up under the current user number as text, the
    ' same key MostrarTotales uses.
    If txtNumeroDoc.Text <> "" Then
      sCod = txtNumeroDoc.Text
    Else
      sCod = "" & objFunciones.UsuarioNum & ""
    End If

    GridDetallesView.ClearSorting()
    ' Single quotes in the number are doubled so the value stays one SQL string literal. Rows
    ' arrive ordered by nNumLineaDocumento, and the grid sorting was cleared first so that order
    ' is not overridden.
    sWhere = "SELECT strFormulaDto, nIdConFacProve, bolItalica, bolTachado, bolNegrita, bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumFactura, strReferencia, strRefFabricante, strDescripcion, numCantidad, numServidas, numCoste, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, strLote, bolLote, nIdLoteCon, bNoImprimirLinea, nNumLineaDocumento, strGrupoRef, strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, sNumAlbaran, nIdConAlbProve, strNumSeries FROM ConFacProveedores WHERE strNumFactura='" & sCod.Replace("'", "''") & "' ORDER BY nNumLineaDocumento "
    MostrarDetallesDOCUMENTOS(sWhere, "Proveedor: ", "ConFacProveedores", "nIdConFacProve", " ", "sNumAlbaran", "nIdConAlbProve", "Factura Compra", "numCoste")

    GridDetalles.Visible = True
    NavigationFramePie.Visible = True


    'Comprobar que hay datos en el grid.
    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
      ' In new-document mode, the lock state passed to BloquearDesbloquear follows whether the
      ' grid holds any lines: False when empty, True otherwise.
      If GridDetallesView.RowCount = 0 Then
        BloquearDesbloquear(False)
      Else
        BloquearDesbloquear(True)
      End If
    End If

    ' Reapplies an ascending sort on OrderFieldName after the ClearSorting above.
    GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

    ' For users configured not to see prices, this hides the footer made visible just above, plus
    ' the pending info, the VAT summary and the special-prices action.
    If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
      NavigationFramePie.Visible = False
      nbInfoPendientes.Visible = False
      CtlBarraMtoGestion1.aceResumenIva.Visible = False
      CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False
    End If

    ' Leaves the focus on the newest line.
    GridDetallesView.MoveLast()

  End Sub

  ''' <summary>
  ''' sWhere is appended verbatim after FROM Proveedores, so the caller must pass the whole WHERE
  ''' clause. Only the first row is used because the loop exits after it. With no rows, no field
  ''' changes, but the pending, required-control and validation calls at the end still run.
  ''' </summary>
  Private Sub MostrarDatosProveedor(ByVal sWhere As String)

    Dim dt As DataTable
    Dim sSql As String
    Dim dr As DataRow
    ' The address key column name is held once because it appears both in the SELECT and in the
    ' row read below, which keeps the two in step.
    Dim sCampoDomicilio As String = "numCdDomiReco"


    sSql = "SELECT strBancoPago, numCdProveedor, strNif, strNombre, " & sCampoDomicilio & ", numCdCtaBancaria, strCtaContable, numRiesMax, numRiesAct, strSerieFac, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, bolMonoIva, bolPortesPagados, strWEB, strMesNcobro, numIrpf, numPorRecFin, bolBloqueado, bolInactivo, numTarifa FROM Proveedores " & sWhere
    dt = objFunciones.LlenarDataTable(sSql)

    For Each dr In dt.Rows

      ' A blocked or inactive supplier shows a message, cancels the document and leaves at once.
      ' This skips the final pending check and validation.
      If dr.Item("bolBloqueado") = True Then
        objMsgBoxVoz.Show("Proveedor Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
        Cancelar()
        Exit Sub
      End If

      If dr.Item("bolInactivo") = True Then
        objMsgBoxVoz.Show("Proveedor Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
        Cancelar()
        Exit Sub
      End If

      txtCodigo.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdProveedor"))
      txtCif.EditValue = objFunciones.QuitarNulo(dr.Item("strNif"))
      slueNombre.EditValue = objFunciones.QuitarNulo(dr.Item("strNombre"))
      txtCtaContable.Text = objFunciones.QuitarNulo(dr.Item("strCtaContable"))

      'Domicilio envio.
      modInicio.objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

      ' Bancos
      modInicio.objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")

      txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(dr.Item("numDiasCobro1"))
      txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(dr.Item("numDiasCobro2"))
      cboMesNcobro.Text = objFunciones.QuitarNulo(dr.Item("strMesNcobro"))
      slueFormaPago.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdFormaPago"))
      slueTransportista.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdTransportista"))
      slueTipoIva.EditValue = objFunciones.QuitarNuloN(dr.Item("numTipoIva"))
      cboRegiIva.Text = objFunciones.QuitarNulo(dr.Item("strRegiIva"))
      ' The numeric result converts to Boolean, so any nonzero value checks the box.
      chkMonoIva.Checked = objFunciones.QuitarNuloN(dr.Item("bolMonoIva"))

      nbWeb.Caption = objFunciones.QuitarNulo(dr.Item("strWeb"))
      If nbWeb.Caption = "" Then
        nbWeb.Visible = False
      Else
        nbWeb.Visible = True
      End If


      'Si es una alta comercial.
      If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
        slueSerie.EditValue = objFunciones.QuitarNulo(dr.Item("strSerieFac"))
      End If

      ' An empty series falls back to "A". On a new invoice, a user-configured series then
      ' overrides both the supplier's series and this fallback.
      If slueSerie.Text = "" Then
        slueSerie.Text = "A"
      End If

      If CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then
        slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
      End If

      ControlCheckAlquiler(slueSerie.Text)


      ' Supplier notes both fill the info memo and raise an alert every time this supplier is
      ' loaded.
      If objFunciones.QuitarNulo(dr.Item("strNotas")) <> "" Then
        memNotasInfo.Text = objFunciones.QuitarNulo(dr.Item("strNotas"))
        objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(dr.Item("strNotas")), Nothing)
      End If

      slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr.Item(sCampoDomicilio))
      slueIdBanco.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdCtaBancaria"))
      ' nPorIRPF keeps the supplier IRPF percentage until MostrarTotales resets it to 0.
      nPorIRPF = objFunciones.QuitarNuloN(dr.Item("numIrpf"))
      CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(dr.Item("numIrpf"))
      CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(dr.Item("numPorRecFin"))
      slueBancoCobro.EditValue = objFunciones.QuitarNulo(dr.Item("strBancoPago"))

      ' The info texts come from columns of the lookup data rows, picked by position. The bank
      ' text joins columns 1 and 2, and the address text joins columns 1 and 3 to 6, each
      ' separated by three spaces. Changing the column order of the lookup data changes these
      ' texts.
      Dim drBanco As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
      If drBanco Is Nothing Then
        txtInfoBanco.Text = ""
      Else
        txtInfoBanco.Text = CType(drBanco, DataRowView).Row.ItemArray(1)
        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(drBanco, DataRowView).Row.ItemArray(2)
      End If

      Dim drDomi As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
      If drDomi Is Nothing Then
        txtInfoDomicilio.Text = ""
      Else
        txtInfoDomicilio.Text = CType(drDomi, DataRowView).Row.ItemArray(1)
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(drDomi, DataRowView).Row.ItemArray(3)
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(drDomi, DataRowView).Row.ItemArray(4)
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(drDomi, DataRowView).Row.ItemArray(5)
        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(drDomi, DataRowView).Row.ItemArray(6)
      End If

      Exit For
    Next

    ' These run after every field is filled, so the pending items, required controls and
    ' validation all see the new supplier's values.
    ComprobarPendientes()

    ComprobarControlesObligados(False)

    DxValidationProvider1.Validate()

  End Sub

  ''' <summary>
  ''' Uses the same document-or-user key as MostrarDetalles.
  ''' </summary>
  Private Sub MostrarTotales()

    Dim sNumDoc As String

    If txtNumeroDoc.Text <> "" Then
      sNumDoc = txtNumeroDoc.Text
    Else
      sNumDoc = "" & objFunciones.UsuarioNum & ""
    End If

    ' Passes the header and line tables, the key column strNumFactura and numCoste as the price
    ' column. It also passes the carriage, the commercial discount and the summary's own IRPF and
    ' financial surcharge fields that MostrarDatosProveedor filled.
    CtlResumenIva1.CalcularResumenIva(txtImporteTotal.Tag, "Fac Com", sNumDoc, "FacProveedores", "ConFacProveedores", "strNumFactura", txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numCoste", CtlResumenIva1.txtPorRecargoFin.EditValue, 0, CtlResumenIva1.txtPorIrpf.EditValue, CBool(chkDtoPorImp.EditValue), txtImpDtoComercial.EditValue)
    nPorIRPF = 0

    'Mostrar totales factura.
    txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
    txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
    txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
    txtPortes.EditValue = CtlResumenIva1.Portes
    txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
    txtTotalIva.EditValue = CtlResumenIva1.TotalIva
    txtTotalRe.EditValue = CtlResumenIva1.TotalRe
    txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento


    ' The availability action is hidden again on every totals refresh.
    CtlBarraMtoGestion1.aceDisponibilidad.Visible = False
    ' Saves the material discount total on the invoice header. The amount goes through
    ' PuntosXComas before entering the SQL text, and quotes in the key are doubled as in
    ' MostrarDetalles.
    objFunciones.ExecuteSql("UPDATE FacProveedores SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumFactura='" & sNumDoc.Replace("'", "''") & "'")

  End Sub

#End Region


End Class
