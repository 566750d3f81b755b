Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        memNotas = New DevExpress.XtraEditors.MemoEdit()
        LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        memInfoInteres = New DevExpress.XtraEditors.MemoEdit()
        memCodigoQR = New DevExpress.XtraEditors.MemoEdit()
        memCT = New DevExpress.XtraEditors.MemoEdit()
        memEspecificaciones = New DevExpress.XtraEditors.MemoEdit()
        LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        txtUbicacion = New DevExpress.XtraEditors.TextEdit()
        slueSubFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSubFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        sluePartEstad = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewPartEstad = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueSubGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSubGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueTipoCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTipoCliente = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtCodBarras = New DevExpress.XtraEditors.TextEdit()
        txtRefFabricante = New DevExpress.XtraEditors.TextEdit()
        txtPVP = New DevExpress.XtraEditors.TextEdit()
        lblT0 = New DevExpress.XtraEditors.LabelControl()
        lblPrecio = New DevExpress.XtraEditors.LabelControl()
        lblT1 = New DevExpress.XtraEditors.LabelControl()
        txtTarifa4 = New DevExpress.XtraEditors.TextEdit()
        lblT2 = New DevExpress.XtraEditors.LabelControl()
        txtTarifa3 = New DevExpress.XtraEditors.TextEdit()
        txtTarifa2 = New DevExpress.XtraEditors.TextEdit()
        txtTarifa1 = New DevExpress.XtraEditors.TextEdit()
        lblT4 = New DevExpress.XtraEditors.LabelControl()
        lblT3 = New DevExpress.XtraEditors.LabelControl()
        txtOferCliCanti = New DevExpress.XtraEditors.TextEdit()
        LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        txtPreOferCli = New DevExpress.XtraEditors.TextEdit()
        txtTarifaCoste = New DevExpress.XtraEditors.TextEdit()
        dtpOferFinCli = New DevExpress.XtraEditors.DateEdit()
        txtDtoTarifaCoste = New DevExpress.XtraEditors.TextEdit()
        LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        dtpOferIniCli = New DevExpress.XtraEditors.DateEdit()
        txtCoste = New DevExpress.XtraEditors.TextEdit()
        LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        chkOfertaCli = New DevExpress.XtraEditors.CheckEdit()
        dtpOferFinPro = New DevExpress.XtraEditors.DateEdit()
        LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        txtPreOferPro = New DevExpress.XtraEditors.TextEdit()
        LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        txtMargenPVP = New DevExpress.XtraEditors.TextEdit()
        LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        txtMargenTarifa1 = New DevExpress.XtraEditors.TextEdit()
        chkOfertaPro = New DevExpress.XtraEditors.CheckEdit()
        txtOferProCanti = New DevExpress.XtraEditors.TextEdit()
        dtpOferIniPro = New DevExpress.XtraEditors.DateEdit()
        txtMargenTarifa2 = New DevExpress.XtraEditors.TextEdit()
        LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        txtMargenTarifa3 = New DevExpress.XtraEditors.TextEdit()
        txtMargenTarifa4 = New DevExpress.XtraEditors.TextEdit()
        txtReferencia = New DevExpress.XtraEditors.TextEdit()
        picImagenZoom = New DevExpress.XtraEditors.PictureEdit()
        txtRutaImagen = New DevExpress.XtraEditors.TextEdit()
        NavigationUtilidades = New DevExpress.XtraBars.Navigation.NavigationFrame()
        NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlMovimientos1 = New ctlMovimientos()
        NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlRentabilidad1 = New ctlRentabilidad()
        NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        TabNavigationInfo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        TabNavigationImagenes = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        CtlGaleriaImagenes1 = New ctlGaleriaImagenes()
        TabNavigationGD = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        CtlGoogleDrive1 = New ctlGoogleDrive()
        BarCodeControl1 = New DevExpress.XtraEditors.BarCodeControl()
        PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        chkCompraVenta = New DevExpress.XtraEditors.CheckEdit()
        chkIncluirTodosPreLote = New DevExpress.XtraEditors.CheckEdit()
        slueLotes = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueLotesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtMinimoVenta = New DevExpress.XtraEditors.TextEdit()
        chkIncluirPreArtiLote = New DevExpress.XtraEditors.CheckEdit()
        LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        chkIncluirPreLote = New DevExpress.XtraEditors.CheckEdit()
        LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        chkNoPasarOrdenCarga = New DevExpress.XtraEditors.CheckEdit()
        chkPack = New DevExpress.XtraEditors.CheckEdit()
        chkNoDispo = New DevExpress.XtraEditors.CheckEdit()
        chkConsumibles = New DevExpress.XtraEditors.CheckEdit()
        chkSubAlquiler = New DevExpress.XtraEditors.CheckEdit()
        cmdLote = New DevExpress.XtraEditors.SimpleButton()
        chkRevision = New DevExpress.XtraEditors.CheckEdit()
        chkLote = New DevExpress.XtraEditors.CheckEdit()
        LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        txtProfundoVol = New DevExpress.XtraEditors.TextEdit()
        txtVolumen = New DevExpress.XtraEditors.TextEdit()
        txtModelo = New DevExpress.XtraEditors.TextEdit()
        txtAnchoVol = New DevExpress.XtraEditors.TextEdit()
        LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        chkCoefUno = New DevExpress.XtraEditors.CheckEdit()
        txtBultosPalets = New DevExpress.XtraEditors.TextEdit()
        txtMarca = New DevExpress.XtraEditors.TextEdit()
        chkNoAplicarCoef = New DevExpress.XtraEditors.CheckEdit()
        chkGenerico = New DevExpress.XtraEditors.CheckEdit()
        LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        txtAltoVol = New DevExpress.XtraEditors.TextEdit()
        txtPeso = New DevExpress.XtraEditors.TextEdit()
        chkInactivo = New DevExpress.XtraEditors.CheckEdit()
        chkObsoleto = New DevExpress.XtraEditors.CheckEdit()
        LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        chkSinDto = New DevExpress.XtraEditors.CheckEdit()
        txtVatios = New DevExpress.XtraEditors.TextEdit()
        chkConfirCantLaser = New DevExpress.XtraEditors.CheckEdit()
        bccQR = New DevExpress.XtraEditors.BarCodeControl()
        LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        CtlGraficoRef1 = New ctlGraficoRef()
        LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        PanelControlTarifas = New DevExpress.XtraEditors.PanelControl()
        LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        txtTarifa1Ult = New DevExpress.XtraEditors.TextEdit()
        txtPVPUlt = New DevExpress.XtraEditors.TextEdit()
        txtTarifa4Ult = New DevExpress.XtraEditors.TextEdit()
        txtTarifa3Ult = New DevExpress.XtraEditors.TextEdit()
        txtTarifa2Ult = New DevExpress.XtraEditors.TextEdit()
        LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        btnPartEstad = New DevExpress.XtraEditors.SimpleButton()
        slueAlias = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewAlias = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        btnTipoIva = New DevExpress.XtraEditors.SimpleButton()
        LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        btnProveedor = New DevExpress.XtraEditors.SimpleButton()
        btnAlias = New DevExpress.XtraEditors.SimpleButton()
        LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        btnTipoCli = New DevExpress.XtraEditors.SimpleButton()
        btnSubGrupoRef = New DevExpress.XtraEditors.SimpleButton()
        LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        btnGrupoRef = New DevExpress.XtraEditors.SimpleButton()
        btnSubFamilias = New DevExpress.XtraEditors.SimpleButton()
        LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        btnFamilias = New DevExpress.XtraEditors.SimpleButton()
        cbrCtaVentas = New DevExpress.XtraEditors.TextEdit()
        cbrCtaCompras = New DevExpress.XtraEditors.TextEdit()
        LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        picImage = New DevExpress.XtraEditors.PictureEdit()
        imgMini = New DevExpress.XtraEditors.PictureEdit()
        NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        txtUniCaja = New DevExpress.XtraEditors.TextEdit()
        LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        cboUndMedi = New DevExpress.XtraEditors.ComboBoxEdit()
        LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        chkMinVenta = New DevExpress.XtraEditors.CheckEdit()
        txtColor = New DevExpress.XtraEditors.TextEdit()
        chkMinCompra = New DevExpress.XtraEditors.CheckEdit()
        LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        txtMinimoCompra = New DevExpress.XtraEditors.TextEdit()
        LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        txtStockReal = New DevExpress.XtraEditors.TextEdit()
        LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        chkBloqOrdenCarga = New DevExpress.XtraEditors.CheckEdit()
        lblBloqOrdenCarga = New DevExpress.XtraEditors.LabelControl()
        CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        dtFechaActu = New DevExpress.XtraEditors.DateEdit()
        LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        TileNavPane5 = New DevExpress.XtraBars.Navigation.TileNavPane()
        nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        lblUltimaRef = New DevExpress.XtraBars.Navigation.NavButton()
        NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        nbMovimientos = New DevExpress.XtraBars.Navigation.NavButton()
        nbAlmacen = New DevExpress.XtraBars.Navigation.NavButton()
        nbEvolucion = New DevExpress.XtraBars.Navigation.NavButton()
        nbHistoProves = New DevExpress.XtraBars.Navigation.NavButton()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        cmdRegSiguiente = New DevExpress.XtraEditors.SimpleButton()
        cmdRegAnterior = New DevExpress.XtraEditors.SimpleButton()
        NavButton4 = New DevExpress.XtraBars.Navigation.NavButton()
        CtlBarraMtoArticulos1 = New ctlBarraMtoFicheros()
        XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        DirectCast(memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(memInfoInteres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(memCodigoQR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(memCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(memEspecificaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtUbicacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(sluePartEstad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewPartEstad, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueTipoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewTipoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewTipoIva, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtRefFabricante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTarifa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTarifa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTarifa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTarifa1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtOferCliCanti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPreOferCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTarifaCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtpOferFinCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtpOferFinCli.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtDtoTarifaCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtpOferIniCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtpOferIniCli.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkOfertaCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtpOferFinPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtpOferFinPro.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPreOferPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtMargenPVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtMargenTarifa1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkOfertaPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtOferProCanti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtpOferIniPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtpOferIniPro.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtMargenTarifa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtMargenTarifa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtMargenTarifa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(picImagenZoom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtRutaImagen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(NavigationUtilidades, System.ComponentModel.ISupportInitialize).BeginInit()
        NavigationUtilidades.SuspendLayout()
        NavigationPage2.SuspendLayout()
        NavigationPage3.SuspendLayout()
        NavigationPage4.SuspendLayout()
        NavigationPage6.SuspendLayout()
        DirectCast(PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl7.SuspendLayout()
        DirectCast(TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPane.SuspendLayout()
        TabNavigationInfo.SuspendLayout()
        TabNavigationImagenes.SuspendLayout()
        TabNavigationGD.SuspendLayout()
        DirectCast(PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl9.SuspendLayout()
        DirectCast(chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkIncluirTodosPreLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueLotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueLotesView, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtMinimoVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkIncluirPreArtiLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkIncluirPreLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkNoPasarOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkPack.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkNoDispo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkConsumibles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkSubAlquiler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkRevision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtProfundoVol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtVolumen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtAnchoVol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkCoefUno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtBultosPalets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtMarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkNoAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkGenerico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtAltoVol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPeso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkInactivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkObsoleto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkSinDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtVatios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkConfirCantLaser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl5.SuspendLayout()
        DirectCast(PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl8.SuspendLayout()
        DirectCast(PanelControlTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControlTarifas.SuspendLayout()
        DirectCast(txtTarifa1Ult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPVPUlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTarifa4Ult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTarifa3Ult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTarifa2Ult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        DirectCast(slueAlias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewAlias, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(cbrCtaVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(cbrCtaCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(imgMini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        NavigationPage5.SuspendLayout()
        DirectCast(txtUniCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(cboUndMedi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkMinVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkMinCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtMinimoCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        DirectCast(txtStockReal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(chkBloqOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtFechaActu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(dtFechaActu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        DirectCast(TileNavPane5, System.ComponentModel.ISupportInitialize).BeginInit()
        XtraScrollableControl1.SuspendLayout()
        SuspendLayout()
        ' 
        ' memNotas
        ' 
        memNotas.Dock = DockStyle.Fill
        memNotas.EditValue = ""
        memNotas.Location = New Point(1187, 8)
        memNotas.Name = "memNotas"
        memNotas.Properties.AdvancedModeOptions.Label = "Notas Automáticas en los Documentos:"
        memNotas.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memNotas.Properties.Appearance.Options.UseFont = True
        memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memNotas.Size = New Size(582, 285)
        memNotas.TabIndex = 1376
        memNotas.Tag = "strNotas"
        memNotas.ToolTipTitle = "Observaciones"
        ' 
        ' LabelControl5
        ' 
        LabelControl5.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl5.Location = New Point(945, 10)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(47, 15)
        LabelControl5.TabIndex = 1255
        LabelControl5.Text = "Almacen"
        ' 
        ' slueAlmacen
        ' 
        slueAlmacen.EditValue = ""
        slueAlmacen.EnterMoveNextControl = True
        slueAlmacen.Location = New Point(943, 26)
        slueAlmacen.Name = "slueAlmacen"
        slueAlmacen.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueAlmacen.Properties.Appearance.Options.UseFont = True
        slueAlmacen.Properties.AutoHeight = False
        slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueAlmacen.Properties.NullText = ""
        slueAlmacen.Properties.PopupView = slueViewAlmacen
        slueAlmacen.Size = New Size(133, 23)
        slueAlmacen.TabIndex = 4
        slueAlmacen.Tag = "numCdAlmacen"
        ' 
        ' slueViewAlmacen
        ' 
        slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewAlmacen.Name = "slueViewAlmacen"
        slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewAlmacen.OptionsView.ShowGroupPanel = False
        ' 
        ' dtFechaAlta
        ' 
        dtFechaAlta.EditValue = ""
        dtFechaAlta.EnterMoveNextControl = True
        dtFechaAlta.Location = New Point(1485, 26)
        dtFechaAlta.Name = "dtFechaAlta"
        dtFechaAlta.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtFechaAlta.Properties.Appearance.Options.UseFont = True
        dtFechaAlta.Properties.AutoHeight = False
        dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaAlta.Properties.EditFormat.FormatString = ""
        dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaAlta.Size = New Size(82, 23)
        dtFechaAlta.TabIndex = 6
        dtFechaAlta.Tag = "fecAlta"
        dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        ' 
        ' LabelControl6
        ' 
        LabelControl6.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl6.Location = New Point(1488, 10)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New Size(55, 15)
        LabelControl6.TabIndex = 1244
        LabelControl6.Text = "Fecha Alta"
        ' 
        ' memInfoInteres
        ' 
        memInfoInteres.Dock = DockStyle.Left
        memInfoInteres.Location = New Point(401, 8)
        memInfoInteres.Name = "memInfoInteres"
        memInfoInteres.Properties.AdvancedModeOptions.Label = " Información de Interés:"
        memInfoInteres.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memInfoInteres.Properties.Appearance.Options.UseFont = True
        memInfoInteres.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memInfoInteres.Size = New Size(385, 285)
        memInfoInteres.TabIndex = 81
        memInfoInteres.Tag = "strInfo"
        memInfoInteres.ToolTipTitle = "Información de Interés"
        ' 
        ' memCodigoQR
        ' 
        memCodigoQR.Location = New Point(1033, 86)
        memCodigoQR.Name = "memCodigoQR"
        memCodigoQR.Properties.AdvancedModeOptions.Label = "Información Código QR"
        memCodigoQR.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memCodigoQR.Properties.Appearance.Options.UseFont = True
        memCodigoQR.Size = New Size(248, 55)
        memCodigoQR.TabIndex = 1381
        memCodigoQR.Tag = "memCodigoQR"
        memCodigoQR.ToolTipTitle = "Observaciones"
        ' 
        ' memCT
        ' 
        memCT.Dock = DockStyle.Left
        memCT.Location = New Point(794, 8)
        memCT.Name = "memCT"
        memCT.Properties.AdvancedModeOptions.Label = " Características Técnicas:"
        memCT.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memCT.Properties.Appearance.Options.UseFont = True
        memCT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memCT.Size = New Size(385, 285)
        memCT.TabIndex = 81
        memCT.Tag = "strCT"
        memCT.ToolTipTitle = " Características Técnicas del Producto"
        ' 
        ' memEspecificaciones
        ' 
        memEspecificaciones.Dock = DockStyle.Left
        memEspecificaciones.Location = New Point(8, 8)
        memEspecificaciones.Name = "memEspecificaciones"
        memEspecificaciones.Properties.AdvancedModeOptions.Label = "Especificaciones del Producto:"
        memEspecificaciones.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memEspecificaciones.Properties.Appearance.Options.UseFont = True
        memEspecificaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memEspecificaciones.Size = New Size(385, 285)
        memEspecificaciones.TabIndex = 81
        memEspecificaciones.Tag = "strCG"
        memEspecificaciones.ToolTipTitle = "Especificaciones del Producto"
        ' 
        ' LabelControl42
        ' 
        LabelControl42.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl42.Appearance.Options.UseFont = True
        LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl42.Location = New Point(17, 10)
        LabelControl42.Name = "LabelControl42"
        LabelControl42.Size = New Size(58, 15)
        LabelControl42.TabIndex = 1242
        LabelControl42.Text = " Referencia"
        ' 
        ' LabelControl44
        ' 
        LabelControl44.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl44.Appearance.Options.UseFont = True
        LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl44.Location = New Point(792, 10)
        LabelControl44.Name = "LabelControl44"
        LabelControl44.Size = New Size(77, 15)
        LabelControl44.TabIndex = 1305
        LabelControl44.Text = "Ref. Proveedor"
        ' 
        ' txtDescripcion
        ' 
        txtDescripcion.EditValue = ""
        txtDescripcion.EnterMoveNextControl = True
        txtDescripcion.Location = New Point(153, 26)
        txtDescripcion.Name = "txtDescripcion"
        txtDescripcion.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDescripcion.Properties.Appearance.Options.UseFont = True
        txtDescripcion.Properties.AutoHeight = False
        txtDescripcion.Size = New Size(633, 23)
        txtDescripcion.TabIndex = 1
        txtDescripcion.Tag = "strDescripcion"
        txtDescripcion.ToolTipTitle = "Descripción"
        ' 
        ' LabelControl43
        ' 
        LabelControl43.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl43.Appearance.Options.UseFont = True
        LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl43.Location = New Point(153, 10)
        LabelControl43.Name = "LabelControl43"
        LabelControl43.Size = New Size(62, 15)
        LabelControl43.TabIndex = 1304
        LabelControl43.Text = "Descripción"
        ' 
        ' LabelControl49
        ' 
        LabelControl49.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl49.Appearance.Options.UseFont = True
        LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl49.Location = New Point(1329, 10)
        LabelControl49.Name = "LabelControl49"
        LabelControl49.Size = New Size(53, 15)
        LabelControl49.TabIndex = 1367
        LabelControl49.Text = "Ubicación"
        ' 
        ' txtUbicacion
        ' 
        txtUbicacion.EditValue = ""
        txtUbicacion.EnterMoveNextControl = True
        txtUbicacion.Location = New Point(1327, 26)
        txtUbicacion.Name = "txtUbicacion"
        txtUbicacion.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtUbicacion.Properties.Appearance.Options.UseFont = True
        txtUbicacion.Properties.AutoHeight = False
        txtUbicacion.Size = New Size(151, 23)
        txtUbicacion.TabIndex = 5
        txtUbicacion.Tag = "strUbicacion"
        txtUbicacion.ToolTipTitle = "Ubicación"
        ' 
        ' slueSubFamilias
        ' 
        slueSubFamilias.EditValue = ""
        slueSubFamilias.EnterMoveNextControl = True
        slueSubFamilias.Location = New Point(107, 39)
        slueSubFamilias.Name = "slueSubFamilias"
        slueSubFamilias.Properties.AccessibleName = "TEXTO"
        slueSubFamilias.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueSubFamilias.Properties.Appearance.Options.UseFont = True
        slueSubFamilias.Properties.AutoHeight = False
        slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueSubFamilias.Properties.NullText = ""
        slueSubFamilias.Properties.PopupView = slueViewSubFamilias
        slueSubFamilias.Size = New Size(302, 23)
        slueSubFamilias.TabIndex = 25
        slueSubFamilias.Tag = "strCodSubFamilia"
        slueSubFamilias.ToolTipTitle = "Código Sub Familia"
        ' 
        ' slueViewSubFamilias
        ' 
        slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewSubFamilias.Name = "slueViewSubFamilias"
        slueViewSubFamilias.OptionsFind.FindDelay = 100
        slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        ' 
        ' slueFamilias
        ' 
        slueFamilias.EditValue = ""
        slueFamilias.EnterMoveNextControl = True
        slueFamilias.Location = New Point(107, 15)
        slueFamilias.Name = "slueFamilias"
        slueFamilias.Properties.AccessibleName = "TEXTO"
        slueFamilias.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueFamilias.Properties.Appearance.Options.UseFont = True
        slueFamilias.Properties.AutoHeight = False
        slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueFamilias.Properties.NullText = ""
        slueFamilias.Properties.PopupView = slueViewFamilias
        slueFamilias.Size = New Size(302, 23)
        slueFamilias.TabIndex = 24
        slueFamilias.Tag = "strCodFamilia"
        slueFamilias.ToolTipTitle = "Código Familia"
        ' 
        ' slueViewFamilias
        ' 
        slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewFamilias.Name = "slueViewFamilias"
        slueViewFamilias.OptionsFind.FindDelay = 100
        slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewFamilias.OptionsView.ShowGroupPanel = False
        ' 
        ' sluePartEstad
        ' 
        sluePartEstad.EditValue = ""
        sluePartEstad.EnterMoveNextControl = True
        sluePartEstad.Location = New Point(107, 63)
        sluePartEstad.Name = "sluePartEstad"
        sluePartEstad.Properties.AccessibleName = "TEXTO"
        sluePartEstad.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        sluePartEstad.Properties.Appearance.Options.UseFont = True
        sluePartEstad.Properties.AutoHeight = False
        sluePartEstad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        sluePartEstad.Properties.NullText = ""
        sluePartEstad.Properties.PopupView = slueViewPartEstad
        sluePartEstad.Size = New Size(302, 23)
        sluePartEstad.TabIndex = 26
        sluePartEstad.Tag = "strCdPartEstad"
        sluePartEstad.ToolTipTitle = "Código Partída Estadística"
        ' 
        ' slueViewPartEstad
        ' 
        slueViewPartEstad.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewPartEstad.Name = "slueViewPartEstad"
        slueViewPartEstad.OptionsFind.FindDelay = 100
        slueViewPartEstad.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewPartEstad.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewPartEstad.OptionsView.ShowGroupPanel = False
        ' 
        ' slueProveedor
        ' 
        slueProveedor.EditValue = ""
        slueProveedor.EnterMoveNextControl = True
        slueProveedor.Location = New Point(107, 183)
        slueProveedor.Name = "slueProveedor"
        slueProveedor.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueProveedor.Properties.Appearance.Options.UseFont = True
        slueProveedor.Properties.AutoHeight = False
        slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueProveedor.Properties.NullText = ""
        slueProveedor.Properties.PopupView = slueViewProveedor
        slueProveedor.Size = New Size(302, 23)
        slueProveedor.TabIndex = 27
        slueProveedor.Tag = "numCdProveedor"
        slueProveedor.ToolTipTitle = "Código Proveedor"
        ' 
        ' slueViewProveedor
        ' 
        slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewProveedor.Name = "slueViewProveedor"
        slueViewProveedor.OptionsFind.FindDelay = 100
        slueViewProveedor.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewProveedor.OptionsView.ShowGroupPanel = False
        ' 
        ' slueGrupoRef
        ' 
        slueGrupoRef.EditValue = ""
        slueGrupoRef.EnterMoveNextControl = True
        slueGrupoRef.Location = New Point(107, 87)
        slueGrupoRef.Name = "slueGrupoRef"
        slueGrupoRef.Properties.AccessibleName = "TEXTO"
        slueGrupoRef.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueGrupoRef.Properties.Appearance.Options.UseFont = True
        slueGrupoRef.Properties.AutoHeight = False
        slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueGrupoRef.Properties.NullText = ""
        slueGrupoRef.Properties.PopupView = slueViewGrupoRef
        slueGrupoRef.Size = New Size(302, 23)
        slueGrupoRef.TabIndex = 29
        slueGrupoRef.Tag = "strCdGrupoRef"
        slueGrupoRef.ToolTipTitle = "Código Grupo Referencia"
        ' 
        ' slueViewGrupoRef
        ' 
        slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewGrupoRef.Name = "slueViewGrupoRef"
        slueViewGrupoRef.OptionsFind.FindDelay = 100
        slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        ' 
        ' slueSubGrupoRef
        ' 
        slueSubGrupoRef.EditValue = ""
        slueSubGrupoRef.EnterMoveNextControl = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
