Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        NavigationUtilidades = New DevExpress.XtraBars.Navigation.NavigationFrame()
        NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        CtlRentabilidad1 = New ctlRentabilidad()
        CtlGraficoRef1 = New ctlGraficoRef()
        LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        memUltvisita = New DevExpress.XtraEditors.MemoEdit()
        LabelControl81 = New DevExpress.XtraEditors.LabelControl()
        LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        memNotas = New DevExpress.XtraEditors.MemoEdit()
        LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        memConfidencial = New DevExpress.XtraEditors.MemoEdit()
        LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        btnCondiEspDto = New DevExpress.XtraEditors.SimpleButton()
        cmdTipoIva = New DevExpress.XtraEditors.SimpleButton()
        chkNoModelo347 = New DevExpress.XtraEditors.CheckEdit()
        LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        txtGastosGen2 = New DevExpress.XtraEditors.TextEdit()
        LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        txtGastosGen1 = New DevExpress.XtraEditors.TextEdit()
        LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        chkGastosGen = New DevExpress.XtraEditors.CheckEdit()
        LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        cboMesNcobro = New DevExpress.XtraEditors.ComboBoxEdit()
        LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        txtImpMinPortePag = New DevExpress.XtraEditors.TextEdit()
        LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        txtDiasCobro2 = New DevExpress.XtraEditors.TextEdit()
        txtCtaContable = New DevExpress.XtraEditors.TextEdit()
        chkSoloContado = New DevExpress.XtraEditors.CheckEdit()
        chkDtoFamilia = New DevExpress.XtraEditors.CheckEdit()
        LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        chkBloqueado = New DevExpress.XtraEditors.CheckEdit()
        LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        cboTipoFacturacion = New DevExpress.XtraEditors.ComboBoxEdit()
        LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        chkInactivo = New DevExpress.XtraEditors.CheckEdit()
        chkMonoIva = New DevExpress.XtraEditors.CheckEdit()
        LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        txtDiasCobro1 = New DevExpress.XtraEditors.TextEdit()
        txtDtoComercial = New DevExpress.XtraEditors.TextEdit()
        cboRegiIva = New DevExpress.XtraEditors.ComboBoxEdit()
        txtPortes = New DevExpress.XtraEditors.TextEdit()
        txtPorRecFin = New DevExpress.XtraEditors.TextEdit()
        LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        chkB2B = New DevExpress.XtraEditors.CheckEdit()
        chkDtoSubFamilia = New DevExpress.XtraEditors.CheckEdit()
        txtPorRetencion = New DevExpress.XtraEditors.TextEdit()
        chkSinCoef = New DevExpress.XtraEditors.CheckEdit()
        chkConEspDes = New DevExpress.XtraEditors.CheckEdit()
        LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        txtDtoPP = New DevExpress.XtraEditors.TextEdit()
        chkCondiEspPre = New DevExpress.XtraEditors.CheckEdit()
        LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        txtTarifa = New DevExpress.XtraEditors.TextEdit()
        txtRefProve = New DevExpress.XtraEditors.TextEdit()
        LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        txtPorRe = New DevExpress.XtraEditors.TextEdit()
        txtPorIva = New DevExpress.XtraEditors.TextEdit()
        slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        cmdEtiquetasTrasnporte = New DevExpress.XtraEditors.SimpleButton()
        LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        btnAlma = New DevExpress.XtraEditors.SimpleButton()
        LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        cmdBancoCobro = New DevExpress.XtraEditors.SimpleButton()
        LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        cmdBanco = New DevExpress.XtraEditors.SimpleButton()
        LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        cmdDomicilios = New DevExpress.XtraEditors.SimpleButton()
        LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        btnClasificacion = New DevExpress.XtraEditors.SimpleButton()
        slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        btnTipo = New DevExpress.XtraEditors.SimpleButton()
        txtFax = New DevExpress.XtraEditors.TextEdit()
        btnGrupo = New DevExpress.XtraEditors.SimpleButton()
        txtTel = New DevExpress.XtraEditors.TextEdit()
        btnRuta = New DevExpress.XtraEditors.SimpleButton()
        txtWeb = New DevExpress.XtraEditors.TextEdit()
        btnZona = New DevExpress.XtraEditors.SimpleButton()
        txtMovil = New DevExpress.XtraEditors.TextEdit()
        btnRepre = New DevExpress.XtraEditors.SimpleButton()
        slueBancoCobro = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueBancoCobroView = New DevExpress.XtraGrid.Views.Grid.GridView()
        btnTransporte = New DevExpress.XtraEditors.SimpleButton()
        LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        btnFormaPago = New DevExpress.XtraEditors.SimpleButton()
        slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        picFoto = New DevExpress.XtraEditors.PictureEdit()
        LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        slueRepresentante = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        slueFormatoAlb = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormatoAlb = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewGrupos = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        txtExtension = New DevExpress.XtraEditors.TextEdit()
        slueFormatoPre = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormatoPre = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueRuta = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewRuta = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueFormatoFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormatoFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        slueSerieOR = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSerieOR = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        slueZona = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewZona = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        slueFormatoRec = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormatoRec = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        slueTipoCli = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTipoCli = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        txtEmail = New DevExpress.XtraEditors.TextEdit()
        slueFormatoPed = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormatoPed = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueClasi = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewClasi = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        txtPais = New DevExpress.XtraEditors.TextEdit()
        slueSeriePre = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSeriePre = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueSerieFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSerieFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        slueSeriePed = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSeriePed = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueFormatoOR = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormatoOR = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtCodPos = New DevExpress.XtraEditors.TextEdit()
        txtProvincia = New DevExpress.XtraEditors.TextEdit()
        LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        slueSerieAlb = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSerieAlb = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlDocumentosII1 = New ctlDocumentosII()
        NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlVencimientosII1 = New ctlVencimientosII()
        NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlMovimientos1 = New ctlMovimientos()
        NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        GridArti = New DevExpress.XtraGrid.GridControl()
        GridArtiView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridArtiBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        LabelControl78 = New DevExpress.XtraEditors.LabelControl()
        PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        lblInfoDoc = New DevExpress.XtraEditors.LabelControl()
        cmdAceptarArti = New DevExpress.XtraEditors.SimpleButton()
        cmdCancelarArti = New DevExpress.XtraEditors.SimpleButton()
        scBuscarArti = New DevExpress.XtraEditors.SearchControl()
        txtCant_Arti = New DevExpress.XtraEditors.TextEdit()
        LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        txtPrecio_Arti = New DevExpress.XtraEditors.TextEdit()
        LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        txtNotas_Arti = New DevExpress.XtraEditors.MemoEdit()
        txtDescripcion_Arti = New DevExpress.XtraEditors.TextEdit()
        LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        slueRef_Arti = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueRef_ArtiView = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl76 = New DevExpress.XtraEditors.LabelControl()
        slueAlmacen_Arti = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueAlmacen_ArtiView = New DevExpress.XtraGrid.Views.Grid.GridView()
        NavigationPage9 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlContratos1 = New ctlContratos()
        NavigationPage10 = New DevExpress.XtraBars.Navigation.NavigationPage()
        slueVtosPendientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewVtosPendientes = New DevExpress.XtraGrid.Views.Grid.GridView()
        lblRecPendientes = New DevExpress.XtraEditors.LabelControl()
        txtImpoPend = New DevExpress.XtraEditors.TextEdit()
        txtNomComercial = New DevExpress.XtraEditors.TextEdit()
        LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        txtCodigo = New DevExpress.XtraEditors.TextEdit()
        txtNombre = New DevExpress.XtraEditors.TextEdit()
        txtCif = New DevExpress.XtraEditors.TextEdit()
        txtContacto = New DevExpress.XtraEditors.TextEdit()
        dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components)
        nbBlanco = New DevExpress.XtraBars.Navigation.NavButton()
        SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlBusquedas1 = New ctlBusquedas()
        NavigationPage7 = New DevExpress.XtraBars.Navigation.NavigationPage()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        btnContactos = New DevExpress.XtraEditors.SimpleButton()
        LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        lblStock = New DevExpress.XtraEditors.LabelControl()
        LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        cmdRegAnterior = New DevExpress.XtraEditors.SimpleButton()
        cmdRegSiguiente = New DevExpress.XtraEditors.SimpleButton()
        TileNavPane5 = New DevExpress.XtraBars.Navigation.TileNavPane()
        nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        NavButton4 = New DevExpress.XtraBars.Navigation.NavButton()
        nbDocumentos = New DevExpress.XtraBars.Navigation.NavButton()
        nbMovimientos = New DevExpress.XtraBars.Navigation.NavButton()
        nbTesoreria = New DevExpress.XtraBars.Navigation.NavButton()
        nbEvaluacion = New DevExpress.XtraBars.Navigation.NavButton()
        nbContratos = New DevExpress.XtraBars.Navigation.NavButton()
        nbArticulos = New DevExpress.XtraBars.Navigation.NavButton()
        nbSaldoPend = New DevExpress.XtraBars.Navigation.NavButton()
        nbWeb = New DevExpress.XtraBars.Navigation.NavButton()
        LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CtlBarraMto = New ctlBarraMtoFicheros()
        NavigationPage8 = New DevExpress.XtraBars.Navigation.NavigationPage()
        XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(NavigationUtilidades, ComponentModel.ISupportInitialize).BeginInit()
        NavigationUtilidades.SuspendLayout()
        NavigationPage1.SuspendLayout()
        CType(PanelControl5, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl5.SuspendLayout()
        CType(PanelControl7, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl7.SuspendLayout()
        CType(memUltvisita.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memNotas.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memConfidencial.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl4, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        CType(chkNoModelo347.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtGastosGen2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtGastosGen1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkGastosGen.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboMesNcobro.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtImpMinPortePag.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDiasCobro2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCtaContable.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkSoloContado.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkDtoFamilia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkBloqueado.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboTipoFacturacion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkInactivo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkMonoIva.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDiasCobro1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDtoComercial.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboRegiIva.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPortes.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPorRecFin.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkB2B.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkDtoSubFamilia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPorRetencion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkSinCoef.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkConEspDes.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDtoPP.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkCondiEspPre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTarifa.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtRefProve.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPorRe.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPorIva.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueTipoIva.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewTipoIva, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl11, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl11.SuspendLayout()
        CType(slueDomiEnvio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewDomicilio, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtFax.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtWeb.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtMovil.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueBancoCobro.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueBancoCobroView, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormaPago.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormaPago, ComponentModel.ISupportInitialize).BeginInit()
        CType(picFoto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueAlmacen.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewAlmacen, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueRepresentante.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewRepresentante, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormatoAlb.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormatoAlb, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueGrupos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewGrupos, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtExtension.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormatoPre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormatoPre, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueRuta.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewRuta, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormatoFac.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormatoFac, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtInfoDomicilio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueSerieOR.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewSerieOR, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueZona.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewZona, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormatoRec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormatoRec, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueTipoCli.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewTipoCli, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtEmail.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormatoPed.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormatoPed, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueClasi.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewClasi, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPais.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueSeriePre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewSeriePre, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueTransportista.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewTransportista, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDomicilio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueIdBanco.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewIdBanco, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueSerieFac.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewSerieFac, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtInfoBanco.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueSeriePed.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewSeriePed, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormatoOR.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormatoOR, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCodPos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtProvincia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueSerieAlb.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewSerieAlb, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPoblacion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage2.SuspendLayout()
        NavigationPage4.SuspendLayout()
        NavigationPage3.SuspendLayout()
        NavigationPage5.SuspendLayout()
        CType(GridArti, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridArtiView, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl10, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl10.SuspendLayout()
        CType(PanelControl9, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl9.SuspendLayout()
        CType(scBuscarArti.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCant_Arti.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPrecio_Arti.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNotas_Arti.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDescripcion_Arti.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueRef_Arti.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueRef_ArtiView, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueAlmacen_Arti.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueAlmacen_ArtiView, ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage9.SuspendLayout()
        CType(slueVtosPendientes.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewVtosPendientes, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtImpoPend.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNomComercial.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCodigo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNombre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCif.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtContacto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaAlta.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaAlta.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(DxValidationProvider1, ComponentModel.ISupportInitialize).BeginInit()
        CType(NavigationMAIN, ComponentModel.ISupportInitialize).BeginInit()
        NavigationMAIN.SuspendLayout()
        NavigationPage6.SuspendLayout()
        NavigationPage7.SuspendLayout()
        CType(PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(PanelControl3, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl3.SuspendLayout()
        CType(TileNavPane5, ComponentModel.ISupportInitialize).BeginInit()
        XtraScrollableControl1.SuspendLayout()
        SuspendLayout()
        ' NavigationUtilidades
        NavigationUtilidades.Controls.Add(NavigationPage1)
        NavigationUtilidades.Controls.Add(NavigationPage2)
        NavigationUtilidades.Controls.Add(NavigationPage4)
        NavigationUtilidades.Controls.Add(NavigationPage3)
        NavigationUtilidades.Controls.Add(NavigationPage5)
        NavigationUtilidades.Controls.Add(NavigationPage9)
        NavigationUtilidades.Controls.Add(NavigationPage10)
        NavigationUtilidades.Dock = DockStyle.Fill
        NavigationUtilidades.Location = New Point(0, 144)
        NavigationUtilidades.Name = "NavigationUtilidades"
        NavigationUtilidades.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {NavigationPage1, NavigationPage2, NavigationPage4, NavigationPage3, NavigationPage5, NavigationPage9, NavigationPage10})
        NavigationUtilidades.SelectedPage = NavigationPage1
        NavigationUtilidades.Size = New Size(1772, 795)
        NavigationUtilidades.TabIndex = 262
        NavigationUtilidades.Tag = ""
        NavigationUtilidades.TransitionAnimationProperties.FrameCount = 10
        NavigationUtilidades.TransitionAnimationProperties.FrameInterval = 5
        NavigationUtilidades.TransitionType = DevExpress.Utils.Animation.Transitions.Shape
        ' NavigationPage1
        NavigationPage1.Caption = "NavigationPage1"
        NavigationPage1.Controls.Add(PanelControl5)
        NavigationPage1.Controls.Add(PanelControl7)
        NavigationPage1.Controls.Add(PanelControl4)
        NavigationPage1.Controls.Add(PanelControl11)
        NavigationPage1.Controls.Add(LabelControl27)
        NavigationPage1.Controls.Add(LabelControl29)
        NavigationPage1.Name = "NavigationPage1"
        NavigationPage1.Size = New Size(1772, 795)
        ' PanelControl5
        PanelControl5.Appearance.BackColor = Color.White
        PanelControl5.Appearance.Options.UseBackColor = True
        PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl5.Controls.Add(CtlRentabilidad1)
        PanelControl5.Controls.Add(CtlGraficoRef1)
        PanelControl5.Controls.Add(LabelControl54)
        PanelControl5.Controls.Add(LabelControl82)
        PanelControl5.Dock = DockStyle.Fill
        PanelControl5.Location = New Point(618, 514)
        PanelControl5.Name = "PanelControl5"
        PanelControl5.Size = New Size(1134, 261)
        PanelControl5.TabIndex = 1666
        ' CtlRentabilidad1
        CtlRentabilidad1.AutoScroll = True
        CtlRentabilidad1.Dock = DockStyle.Fill
        CtlRentabilidad1.Location = New Point(371, 10)
        CtlRentabilidad1.Name = "CtlRentabilidad1"
        CtlRentabilidad1.Size = New Size(763, 241)
        CtlRentabilidad1.TabIndex = 1387
        ' CtlGraficoRef1
        CtlGraficoRef1.Dock = DockStyle.Left
        CtlGraficoRef1.Location = New Point(0, 10)
        CtlGraficoRef1.Name = "CtlGraficoRef1"
        CtlGraficoRef1.Size = New Size(371, 241)
        CtlGraficoRef1.TabIndex = 1656
        ' LabelControl54
        LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl54.Dock = DockStyle.Top
        LabelControl54.Location = New Point(0, 0)
        LabelControl54.Name = "LabelControl54"
        LabelControl54.Size = New Size(1134, 10)
        LabelControl54.TabIndex = 1657
        ' LabelControl82
        LabelControl82.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl82.Dock = DockStyle.Bottom
        LabelControl82.Location = New Point(0, 251)
        LabelControl82.Name = "LabelControl82"
        LabelControl82.Size = New Size(1134, 10)
        LabelControl82.TabIndex = 1658
        ' PanelControl7
        PanelControl7.Controls.Add(memUltvisita)
        PanelControl7.Controls.Add(LabelControl81)
        PanelControl7.Controls.Add(LabelControl31)
        PanelControl7.Controls.Add(memNotas)
        PanelControl7.Controls.Add(LabelControl60)
        PanelControl7.Controls.Add(memConfidencial)
        PanelControl7.Controls.Add(LabelControl23)
        PanelControl7.Controls.Add(LabelControl16)
        PanelControl7.Controls.Add(LabelControl18)
        PanelControl7.Dock = DockStyle.Left
        PanelControl7.Location = New Point(0, 514)
        PanelControl7.Name = "PanelControl7"
        PanelControl7.Size = New Size(618, 261)
        PanelControl7.TabIndex = 1658
        ' memUltvisita
        memUltvisita.Dock = DockStyle.Fill
        memUltvisita.Location = New Point(10, 176)
        memUltvisita.Name = "memUltvisita"
        memUltvisita.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
        memUltvisita.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
        memUltvisita.Properties.AdvancedModeOptions.Label = "Notas Última Visíta:"
        memUltvisita.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memUltvisita.Properties.Appearance.Options.UseFont = True
        memUltvisita.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memUltvisita.Size = New Size(596, 73)
        memUltvisita.TabIndex = 81
        memUltvisita.Tag = "strUltvisita"
        memUltvisita.ToolTipTitle = "Anotaciones Última Visíta"
        ' LabelControl81
        LabelControl81.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl81.Dock = DockStyle.Bottom
        LabelControl81.Location = New Point(10, 249)
        LabelControl81.Name = "LabelControl81"
        LabelControl81.Size = New Size(596, 10)
        LabelControl81.TabIndex = 1390
        ' LabelControl31
        LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl31.Dock = DockStyle.Top
        LabelControl31.Location = New Point(10, 166)
        LabelControl31.Name = "LabelControl31"
        LabelControl31.Size = New Size(596, 10)
        LabelControl31.TabIndex = 1389
        ' memNotas
        memNotas.Dock = DockStyle.Top
        memNotas.Location = New Point(10, 94)
        memNotas.Name = "memNotas"
        memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
        memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
        memNotas.Properties.AdvancedModeOptions.Label = "Notas Automáticas en los Documentos:"
        memNotas.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memNotas.Properties.Appearance.Options.UseFont = True
        memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memNotas.Size = New Size(596, 72)
        memNotas.TabIndex = 1376
        memNotas.Tag = "strNotas"
        memNotas.ToolTipTitle = "Observaciones"
        ' LabelControl60
        LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl60.Dock = DockStyle.Top
        LabelControl60.Location = New Point(10, 84)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New Size(596, 10)
        LabelControl60.TabIndex = 1386
        ' memConfidencial
        memConfidencial.Dock = DockStyle.Top
        memConfidencial.Location = New Point(10, 12)
        memConfidencial.Name = "memConfidencial"
        memConfidencial.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
        memConfidencial.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
        memConfidencial.Properties.AdvancedModeOptions.Label = "Información Confidencial:"
        memConfidencial.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memConfidencial.Properties.Appearance.Options.UseFont = True
        memConfidencial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memConfidencial.Size = New Size(596, 72)
        memConfidencial.TabIndex = 81
        memConfidencial.Tag = "strConfidencial"
        memConfidencial.ToolTipTitle = "Información Confidencial"
        ' LabelControl23
        LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl23.Dock = DockStyle.Top
        LabelControl23.Location = New Point(10, 2)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New Size(596, 10)
        LabelControl23.TabIndex = 1384
        ' LabelControl16
        LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl16.Dock = DockStyle.Left
        LabelControl16.Location = New Point(2, 2)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New Size(8, 257)
        LabelControl16.TabIndex = 1387
        ' LabelControl18
        LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl18.Dock = DockStyle.Right
        LabelControl18.Location = New Point(606, 2)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New Size(10, 257)
        LabelControl18.TabIndex = 1388
        ' PanelControl4
        PanelControl4.Controls.Add(LabelControl5)
        PanelControl4.Controls.Add(LabelControl33)
        PanelControl4.Controls.Add(btnCondiEspDto)
        PanelControl4.Controls.Add(cmdTipoIva)
        PanelControl4.Controls.Add(chkNoModelo347)
        PanelControl4.Controls.Add(LabelControl25)
        PanelControl4.Controls.Add(txtGastosGen2)
        PanelControl4.Controls.Add(LabelControl15)
        PanelControl4.Controls.Add(txtGastosGen1)
        PanelControl4.Controls.Add(LabelControl11)
        PanelControl4.Controls.Add(chkGastosGen)
        PanelControl4.Controls.Add(LabelControl48)
        PanelControl4.Controls.Add(LabelControl46)
        PanelControl4.Controls.Add(cboMesNcobro)
        PanelControl4.Controls.Add(LabelControl61)
        PanelControl4.Controls.Add(txtImpMinPortePag)
        PanelControl4.Controls.Add(LabelControl12)
        PanelControl4.Controls.Add(txtDiasCobro2)
        PanelControl4.Controls.Add(txtCtaContable)
        PanelControl4.Controls.Add(chkSoloContado)
        PanelControl4.Controls.Add(chkDtoFamilia)
        PanelControl4.Controls.Add(LabelControl59)
        PanelControl4.Controls.Add(chkBloqueado)
        PanelControl4.Controls.Add(LabelControl58)
        PanelControl4.Controls.Add(cboTipoFacturacion)
        PanelControl4.Controls.Add(LabelControl70)
        PanelControl4.Controls.Add(LabelControl56)
        PanelControl4.Controls.Add(chkInactivo)
        PanelControl4.Controls.Add(chkMonoIva)
        PanelControl4.Controls.Add(LabelControl57)
        PanelControl4.Controls.Add(LabelControl68)
        PanelControl4.Controls.Add(txtDiasCobro1)
        PanelControl4.Controls.Add(txtDtoComercial)
        PanelControl4.Controls.Add(cboRegiIva)
        PanelControl4.Controls.Add(txtPortes)
        PanelControl4.Controls.Add(txtPorRecFin)
        PanelControl4.Controls.Add(LabelControl67)
        PanelControl4.Controls.Add(chkB2B)
        PanelControl4.Controls.Add(chkDtoSubFamilia)
        PanelControl4.Controls.Add(txtPorRetencion)
        PanelControl4.Controls.Add(chkSinCoef)
        PanelControl4.Controls.Add(chkConEspDes)
        PanelControl4.Controls.Add(LabelControl66)
        PanelControl4.Controls.Add(txtDtoPP)
        PanelControl4.Controls.Add(chkCondiEspPre)
        PanelControl4.Controls.Add(LabelControl65)
        PanelControl4.Controls.Add(LabelControl20)
        PanelControl4.Controls.Add(txtTarifa)
        PanelControl4.Controls.Add(txtRefProve)
        PanelControl4.Controls.Add(LabelControl13)
        PanelControl4.Controls.Add(txtPorRe)
        PanelControl4.Controls.Add(txtPorIva)
        PanelControl4.Controls.Add(slueTipoIva)
        PanelControl4.Controls.Add(LabelControl14)
        PanelControl4.Dock = DockStyle.Top
        PanelControl4.Location = New Point(0, 297)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New Size(1752, 217)
        PanelControl4.TabIndex = 1660
        ' LabelControl5
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl5.Dock = DockStyle.Bottom
        LabelControl5.LineVisible = True
        LabelControl5.Location = New Point(2, 213)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(1748, 2)
        LabelControl5.TabIndex = 1811
        ' LabelControl33
        LabelControl33.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl33.Appearance.Options.UseFont = True
        LabelControl33.Location = New Point(41, 108)
        LabelControl33.Name = "LabelControl33"
        LabelControl33.Size = New Size(122, 15)
        LabelControl33.TabIndex = 1810
        LabelControl33.Text = "Condiciones Especiales"
        ' btnCondiEspDto
        btnCondiEspDto.AccessibleDescription = "NOBLOQUEAR"
        btnCondiEspDto.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnCondiEspDto.Appearance.Options.UseFont = True
        btnCondiEspDto.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnCondiEspDto.ImageOptions.SvgImage = CType(resources.GetObject("btnCondiEspDto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnCondiEspDto.ImageOptions.SvgImageSize = New Size(16, 16)
        btnCondiEspDto.Location = New Point(8, 104)
        btnCondiEspDto.Name = "btnCondiEspDto"
        btnCondiEspDto.Size = New Size(25, 23)
        btnCondiEspDto.TabIndex = 1809
        btnCondiEspDto.Visible = False
        ' cmdTipoIva
        cmdTipoIva.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdTipoIva.Appearance.Options.UseFont = True
        cmdTipoIva.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdTipoIva.ImageOptions.SvgImage = CType(resources.GetObject("cmdTipoIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdTipoIva.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdTipoIva.Location = New Point(866, 48)
        cmdTipoIva.Name = "cmdTipoIva"
        cmdTipoIva.Size = New Size(25, 23)
        cmdTipoIva.TabIndex = 1808
        cmdTipoIva.Visible = False
        ' chkNoModelo347
        chkNoModelo347.Location = New Point(897, 160)
        chkNoModelo347.Name = "chkNoModelo347"
        chkNoModelo347.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkNoModelo347.Properties.Appearance.ForeColor = Color.DimGray
        chkNoModelo347.Properties.Appearance.Options.UseFont = True
        chkNoModelo347.Properties.Appearance.Options.UseForeColor = True
        chkNoModelo347.Properties.AutoHeight = False
        chkNoModelo347.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        chkNoModelo347.Properties.Caption = "No Incluír en el Modelo 347"
        chkNoModelo347.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
