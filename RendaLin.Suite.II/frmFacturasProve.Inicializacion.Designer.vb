Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasProve))
        Dim SuperTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.NavigationFrameDetalle = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.GridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.GridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.cmdDescuentos = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdMostrarPanelAltas = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOcultarPanelAltas = New DevExpress.XtraEditors.SimpleButton()
        Me.tnpAñadir = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdAddReferencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdAnotacion = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdAddPack = New DevExpress.XtraBars.Navigation.NavButton()
        Me.scBuscarDetalles = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.txtCtaContable = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnTipoIva = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRecalcularIva = New DevExpress.XtraEditors.SimpleButton()
        Me.chkMonoIva = New DevExpress.XtraEditors.CheckEdit()
        Me.slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboRegiIva = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CtlResumenIva1 = New ctlResumenIva()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlVencimientosII1 = New ctlVencimientosII()
        Me.NavigationPage20 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage13 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage21 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lblStock = New DevExpress.XtraEditors.LabelControl()
        Me.cboMesNcobro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDiasCobro2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiasCobro1 = New DevExpress.XtraEditors.TextEdit()
        Me.chkAlquiler = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNumeroDoc = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl19 = New DevExpress.XtraEditors.PanelControl()
        Me.lblPesoRef = New DevExpress.XtraEditors.LabelControl()
        Me.lblUniCaja = New DevExpress.XtraEditors.LabelControl()
        Me.lblMinimoVenta = New DevExpress.XtraEditors.LabelControl()
        Me.lblMinimoCompra = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndMedi = New DevExpress.XtraEditors.LabelControl()
        Me.chkModificado = New DevExpress.XtraEditors.CheckEdit()
        Me.NavigationPage11 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.lstProcesos = New DevExpress.XtraEditors.ListBoxControl()
        Me.NavigationFramePie = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lblInfoRet = New DevExpress.XtraEditors.LabelControl()
        Me.chkDtoPorImp = New DevExpress.XtraEditors.CheckEdit()
        Me.txtImporteTotal = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalIva = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalRe = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaseImponible = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpDtoComercial = New DevExpress.XtraEditors.TextEdit()
        Me.txtDtoMaterial = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorDtoComerial = New DevExpress.XtraEditors.TextEdit()
        Me.txtPortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpBruto = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVatios = New DevExpress.XtraEditors.TextEdit()
        Me.txtBultos = New DevExpress.XtraEditors.TextEdit()
        Me.txtPeso = New DevExpress.XtraEditors.TextEdit()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.txtImpTotalesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtIVAesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtREesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtBIesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoTRANSesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoPEResp = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoMATesp = New DevExpress.XtraEditors.TextEdit()
        Me.chkUtilPREesp = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage17 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTachado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSubrayado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkItalica = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNegrita = New DevExpress.XtraEditors.CheckEdit()
        Me.ColorFondo = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdGuardarFuente = New DevExpress.XtraEditors.SimpleButton()
        Me.ColorFuente = New DevExpress.XtraEditors.ColorEdit()
        Me.feFuenteLinea = New DevExpress.XtraEditors.FontEdit()
        Me.seTamaño = New DevExpress.XtraEditors.SpinEdit()
        Me.NavigationAltasRef = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage9 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnvio = New DevExpress.XtraEditors.MemoEdit()
        Me.txtRecogida = New DevExpress.XtraEditors.MemoEdit()
        Me.txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroAux = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaAux = New DevExpress.XtraEditors.DateEdit()
        Me.btnTransporte = New DevExpress.XtraEditors.SimpleButton()
        Me.txtHora = New DevExpress.XtraEditors.TextEdit()
        Me.sluePreparadoPor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.sluePreparadoPorView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtHoraPrep = New DevExpress.XtraEditors.TextEdit()
        Me.cmdAnularBanco = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBanco = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDomicilios = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRepre = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.btnFormaPago = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.slueTransportistaRec = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportistaRec = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueRepresentante = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtSolicitadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.slueBancoCobro = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoCobroView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboGrupoDoc = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtRealizadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.NavigationPage10 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.cmdF7Ref = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelGrupos = New DevExpress.XtraEditors.PanelControl()
        Me.txtGrupoRef = New DevExpress.XtraEditors.TextEdit()
        Me.chkMantener = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSubGrupoRef = New DevExpress.XtraEditors.TextEdit()
        Me.slueGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSubGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdGruposDoc = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.lblInfoDtos = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorDto = New DevExpress.XtraEditors.TextEdit()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.seTarifa = New DevExpress.XtraEditors.SpinEdit()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.GrupoDiasAlq = New DevExpress.XtraEditors.GroupControl()
        Me.chkAplicarCoef = New DevExpress.XtraEditors.CheckEdit()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFin = New DevExpress.XtraEditors.DateEdit()
        Me.slueCoeficientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCoeficientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDiasAlq = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCancelAlta = New DevExpress.XtraEditors.SimpleButton()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdSalirDetalles = New DevExpress.XtraEditors.SimpleButton()
        Me.picImage = New DevExpress.XtraEditors.PictureEdit()
        Me.chkLote = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPane1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridHisto = New DevExpress.XtraGrid.GridControl()
        Me.GridHistoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridHistoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.memNotasInfo = New DevExpress.XtraEditors.MemoEdit()
        Me.btnActuFechas = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.chkContabilizada = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.lblAlquiler = New DevExpress.XtraBars.Navigation.NavButton()
        Me.chkImpreso = New DevExpress.XtraEditors.CheckEdit()
        Me.TileNavPane3 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdFicha = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCambioEmpresa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAltaCliPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCliPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbActuNomCliente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.txtSuDocumento = New DevExpress.XtraEditors.TextEdit()
        Me.chkEnviado = New DevExpress.XtraEditors.CheckEdit()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.TileNavPane4 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.btnCambiarSerie = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDuplicarDoc = New DevExpress.XtraBars.Navigation.NavButton()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.lblUltimoNum = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane8 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton4 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCrm = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbWeb = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbInfoPendientes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane9 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.NavButton7 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdRegSiguiente = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraMtoGestion1 = New ctlBarraMtoGestion()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.NavigationFrameDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrameDetalle.SuspendLayout()
        Me.NavigationPage5.SuspendLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl11.SuspendLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl13.SuspendLayout()
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscarDetalles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage6.SuspendLayout()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage21.SuspendLayout()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl19.SuspendLayout()
        CType(Me.chkModificado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage11.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.lstProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFramePie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFramePie.SuspendLayout()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.chkDtoPorImp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalRe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImponible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpDtoComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDtoComerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpBruto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVatios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBultos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage4.SuspendLayout()
        CType(Me.txtImpTotalesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIVAesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBIesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoTRANSesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoPEResp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoMATesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilPREesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage17.SuspendLayout()
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationAltasRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationAltasRef.SuspendLayout()
        Me.NavigationPage9.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroAux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAux.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePreparadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePreparadoPorView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraPrep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportistaRec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportistaRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGrupoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage10.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrupos.SuspendLayout()
        CType(Me.txtGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMantener.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seTarifa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrupoDiasAlq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoDiasAlq.SuspendLayout()
        CType(Me.chkAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCoeficientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCoeficientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasAlq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHistoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkContabilizada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpreso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnviado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.NavigationFrameDetalle)
        Me.XtraScrollableControl1.Controls.Add(Me.NavigationFramePie)
        Me.XtraScrollableControl1.Controls.Add(Me.NavigationAltasRef)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl5)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl7)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1928, 939)
        Me.XtraScrollableControl1.TabIndex = 1777
        '
        'NavigationFrameDetalle
        '
        Me.NavigationFrameDetalle.Controls.Add(Me.NavigationPage5)
        Me.NavigationFrameDetalle.Controls.Add(Me.NavigationPage6)
        Me.NavigationFrameDetalle.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrameDetalle.Controls.Add(Me.NavigationPage20)
        Me.NavigationFrameDetalle.Controls.Add(Me.NavigationPage13)
        Me.NavigationFrameDetalle.Controls.Add(Me.NavigationPage21)
        Me.NavigationFrameDetalle.Controls.Add(Me.NavigationPage11)
        Me.NavigationFrameDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrameDetalle.Location = New System.Drawing.Point(160, 412)
        Me.NavigationFrameDetalle.Name = "NavigationFrameDetalle"
        Me.NavigationFrameDetalle.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage5, Me.NavigationPage6, Me.NavigationPage1, Me.NavigationPage20, Me.NavigationPage13, Me.NavigationPage21, Me.NavigationPage11})
        Me.NavigationFrameDetalle.SelectedPage = Me.NavigationPage5
        Me.NavigationFrameDetalle.Size = New System.Drawing.Size(1768, 462)
        Me.NavigationFrameDetalle.TabIndex = 1169
        Me.NavigationFrameDetalle.Tag = "HOLA"
        Me.NavigationFrameDetalle.Text = "NavigationFrame3"
        Me.NavigationFrameDetalle.TransitionAnimationProperties.FrameCount = 5
        Me.NavigationFrameDetalle.TransitionAnimationProperties.FrameInterval = 50
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "NavigationPage5"
        Me.NavigationPage5.Controls.Add(Me.PanelControl11)
        Me.NavigationPage5.Controls.Add(Me.barDockControlTop)
        Me.NavigationPage5.Controls.Add(Me.BarDockControl2)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(1768, 462)
        '
        'PanelControl11
        '
        Me.PanelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl11.Appearance.Options.UseBackColor = True
        Me.PanelControl11.Controls.Add(Me.PanelControl10)
        Me.PanelControl11.Controls.Add(Me.LabelControl6)
        Me.PanelControl11.Controls.Add(Me.PanelBuscar)
        Me.PanelControl11.Controls.Add(Me.LabelControl65)
        Me.PanelControl11.Controls.Add(Me.LabelControl64)
        Me.PanelControl11.Controls.Add(Me.LabelControl60)
        Me.PanelControl11.Controls.Add(Me.LabelControl33)
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(1768, 462)
        Me.PanelControl11.TabIndex = 1338
        '
        'PanelControl10
        '
        Me.PanelControl10.AccessibleName = "CONBORDE"
        Me.PanelControl10.Controls.Add(Me.GridDetalles)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl10.Location = New System.Drawing.Point(3, 43)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1742, 416)
        Me.PanelControl10.TabIndex = 1750
        '
        'GridDetalles
        '
        Me.GridDetalles.AllowDrop = True
        Me.GridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetalles.Location = New System.Drawing.Point(2, 2)
        Me.GridDetalles.MainView = Me.GridDetallesView
        Me.GridDetalles.Name = "GridDetalles"
        Me.GridDetalles.Size = New System.Drawing.Size(1738, 412)
        Me.GridDetalles.TabIndex = 1720
        Me.GridDetalles.UseEmbeddedNavigator = True
        Me.GridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridDetallesView})
        Me.GridDetalles.Visible = False
        '
        'GridDetallesView
        '
        Me.GridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridDetallesBand})
        Me.GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridDetallesView.GridControl = Me.GridDetalles
        Me.GridDetallesView.Name = "GridDetallesView"
        Me.GridDetallesView.OptionsBehavior.Editable = False
        Me.GridDetallesView.OptionsFind.FindDelay = 100
        Me.GridDetallesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridDetallesView.OptionsSelection.MultiSelect = True
        Me.GridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'GridDetallesBand
        '
        Me.GridDetallesBand.Name = "GridDetallesBand"
        Me.GridDetallesBand.VisibleIndex = 0
        Me.GridDetallesBand.Width = 75
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1745, 43)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 416)
        Me.LabelControl6.TabIndex = 1751
        '
        'PanelBuscar
        '
        Me.PanelBuscar.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelBuscar.Appearance.Options.UseBackColor = True
        Me.PanelBuscar.Controls.Add(Me.cmdDescuentos)
        Me.PanelBuscar.Controls.Add(Me.PanelControl13)
        Me.PanelBuscar.Controls.Add(Me.tnpAñadir)
        Me.PanelBuscar.Controls.Add(Me.scBuscarDetalles)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(3, 3)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1762, 40)
        Me.PanelBuscar.TabIndex = 1719
        '
        'cmdDescuentos
        '
        Me.cmdDescuentos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdDescuentos.Appearance.Options.UseFont = True
        Me.cmdDescuentos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdDescuentos.ImageOptions.SvgImage = CType(resources.GetObject("cmdDescuentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDescuentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDescuentos.Location = New System.Drawing.Point(686, 6)
        Me.cmdDescuentos.Name = "cmdDescuentos"
        Me.cmdDescuentos.Size = New System.Drawing.Size(37, 26)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Text = "Calcula Descuentos en Cáscada"
        SuperTip1.Items.Add(ToolTipTitleItem1)
        SuperTip1.Items.Add(ToolTipSeparatorItem1)
        SuperTip1.Items.Add(ToolTipItem1)
        Me.cmdDescuentos.SuperTip = SuperTip1
        Me.cmdDescuentos.TabIndex = 2291
        Me.cmdDescuentos.Text = "Descuentos"
        Me.cmdDescuentos.Visible = False
        '
        'PanelControl13
        '
        Me.PanelControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl13.Appearance.Options.UseBackColor = True
        Me.PanelControl13.Controls.Add(Me.cmdMostrarPanelAltas)
        Me.PanelControl13.Controls.Add(Me.cmdOcultarPanelAltas)
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl13.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(25, 36)
        Me.PanelControl13.TabIndex = 2290
        '
        'cmdMostrarPanelAltas
        '
        Me.cmdMostrarPanelAltas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdMostrarPanelAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdMostrarPanelAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMostrarPanelAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMostrarPanelAltas.Location = New System.Drawing.Point(2, 3)
        Me.cmdMostrarPanelAltas.Name = "cmdMostrarPanelAltas"
        Me.cmdMostrarPanelAltas.Size = New System.Drawing.Size(21, 30)
        Me.cmdMostrarPanelAltas.TabIndex = 1721
        '
        'cmdOcultarPanelAltas
        '
        Me.cmdOcultarPanelAltas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdOcultarPanelAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdOcultarPanelAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOcultarPanelAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOcultarPanelAltas.Location = New System.Drawing.Point(2, 3)
        Me.cmdOcultarPanelAltas.Name = "cmdOcultarPanelAltas"
        Me.cmdOcultarPanelAltas.Size = New System.Drawing.Size(21, 30)
        Me.cmdOcultarPanelAltas.TabIndex = 1720
        '
        'tnpAñadir
        '
        Me.tnpAñadir.Appearance.Options.UseFont = True
        Me.tnpAñadir.Buttons.Add(Me.cmdAddReferencias)
        Me.tnpAñadir.Buttons.Add(Me.cmdAnotacion)
        Me.tnpAñadir.Buttons.Add(Me.cmdAddPack)
        '
        'tnpAñadir.DefaultCategory
        '
        Me.tnpAñadir.DefaultCategory.Name = "TileNavCategory1"
        '
        '
        '
        Me.tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpAñadir.Location = New System.Drawing.Point(32, 6)
        Me.tnpAñadir.Name = "tnpAñadir"
        Me.tnpAñadir.Size = New System.Drawing.Size(470, 28)
        Me.tnpAñadir.TabIndex = 2289
        Me.tnpAñadir.Text = "1"
        Me.tnpAñadir.Visible = False
        '
        'cmdAddReferencias
        '
        Me.cmdAddReferencias.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdAddReferencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddReferencias.Appearance.Options.UseFont = True
        Me.cmdAddReferencias.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddReferencias.AppearanceDisabled.Options.UseFont = True
        Me.cmdAddReferencias.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAddReferencias.AppearanceHovered.Options.UseFont = True
        Me.cmdAddReferencias.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAddReferencias.AppearanceSelected.Options.UseFont = True
        Me.cmdAddReferencias.Caption = "Añadir Articulos"
        Me.cmdAddReferencias.ImageOptions.SvgImage = CType(resources.GetObject("cmdAddReferencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAddReferencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAddReferencias.Name = "cmdAddReferencias"
        '
        'cmdAnotacion
        '
        Me.cmdAnotacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdAnotacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnotacion.Appearance.Options.UseFont = True
        Me.cmdAnotacion.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnotacion.AppearanceDisabled.Options.UseFont = True
        Me.cmdAnotacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceHovered.Options.UseFont = True
        Me.cmdAnotacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceSelected.Options.UseFont = True
        Me.cmdAnotacion.Caption = "Añadir Anotación"
        Me.cmdAnotacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnotacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnotacion.Name = "cmdAnotacion"
        '
        'cmdAddPack
        '
        Me.cmdAddPack.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdAddPack.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPack.Appearance.Options.UseFont = True
        Me.cmdAddPack.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPack.AppearanceDisabled.Options.UseFont = True
        Me.cmdAddPack.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAddPack.AppearanceHovered.Options.UseFont = True
        Me.cmdAddPack.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAddPack.AppearanceSelected.Options.UseFont = True
        Me.cmdAddPack.Caption = "Añadir Pack"
        Me.cmdAddPack.ImageOptions.SvgImage = CType(resources.GetObject("cmdAddPack.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAddPack.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAddPack.Name = "cmdAddPack"
        '
        'scBuscarDetalles
        '
        Me.scBuscarDetalles.Client = Me.GridDetalles
        Me.scBuscarDetalles.Location = New System.Drawing.Point(1400, 7)
        Me.scBuscarDetalles.Name = "scBuscarDetalles"
        Me.scBuscarDetalles.Properties.AutoHeight = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
