Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Me.nbBlanco = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.NavigationPage7 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationUtilidades = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlRentabilidad1 = New ctlRentabilidad()
        Me.CtlGraficoRef1 = New ctlGraficoRef()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.memUltvisita = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.chkCuentaEditable = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPorIrpf = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorRe = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorIva = New DevExpress.XtraEditors.TextEdit()
        Me.cmdTipoIva = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCtaContable = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCondiEspDto = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.chkDtoFamilia = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDtoComercial = New DevExpress.XtraEditors.TextEdit()
        Me.chkDtoSubFamilia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConEspDes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCondiEspPre = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCtaIrpf = New DevExpress.XtraEditors.TextEdit()
        Me.chkEmpresa = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTarifa = New DevExpress.XtraEditors.TextEdit()
        Me.chkAcreedor = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.cboMesNcobro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImpMinPortePag = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiasCobro2 = New DevExpress.XtraEditors.TextEdit()
        Me.chkSoloContado = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.chkBloqueado = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.cboTipoFacturacion = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAceptarMarca = New DevExpress.XtraEditors.SimpleButton()
        Me.grdMarcas = New DevExpress.XtraGrid.GridControl()
        Me.grdMarcasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdMarcasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdMarcas = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMarca = New DevExpress.XtraEditors.TextEdit()
        Me.txtSector = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.chkInactivo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMonoIva = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiasCobro1 = New DevExpress.XtraEditors.TextEdit()
        Me.cboRegiIva = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPorRecFin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefProve = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdBancoCobro = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdBanco = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDomicilios = New DevExpress.XtraEditors.SimpleButton()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtWeb = New DevExpress.XtraEditors.TextEdit()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.slueBancoCobro = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoCobroView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtExtension = New DevExpress.XtraEditors.TextEdit()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.slueFormatoAlb = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoAlb = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoPre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoPre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.slueFormatoPed = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoPed = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSeriePre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSeriePre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSerieFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSeriePed = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSeriePed = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieAlb = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieAlb = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdEtiquetasTrasnporte = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.btnGrupo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRuta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZona = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRepre = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTransporte = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFormaPago = New DevExpress.XtraEditors.SimpleButton()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueRepresentante = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewGrupos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueRuta = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRuta = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.slueZona = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewZona = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlDocumentosII1 = New ctlDocumentosII()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlVencimientosII1 = New ctlVencimientosII()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlMovimientos1 = New ctlMovimientos()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdRefProve = New DevExpress.XtraGrid.GridControl()
        Me.grdRefProveView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdRefProveBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl17 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAceptarRefProv = New DevExpress.XtraEditors.SimpleButton()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdCancelarRefProv = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.txtRefProv = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescriRefProv = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCantidadRefProv = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.btnContactos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        Me.slueVtosPendientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewVtosPendientes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtImpoPend = New DevExpress.XtraEditors.TextEdit()
        Me.lblRecPendientes = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStock = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomComercial = New DevExpress.XtraEditors.TextEdit()
        Me.txtContacto = New DevExpress.XtraEditors.TextEdit()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDocumentos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbMovimientos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbTesoreria = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbReferenciasProv = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbEvaluacion = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbSaldoPend = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton10 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbWeb = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdRegAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRegSiguiente = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBarraMto = New ctlBarraMtoFicheros()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.NavButton1 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.NavigationPage7.SuspendLayout()
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationUtilidades.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.memUltvisita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.chkCuentaEditable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorIrpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDtoFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDtoSubFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConEspDes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCondiEspPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIrpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAcreedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpMinPortePag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoloContado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloqueado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoFacturacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.grdMarcas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMarcasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInactivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRecFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl11.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoAlb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoPre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoPed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoPed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSeriePre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSeriePre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSeriePed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSeriePed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieAlb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRuta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRuta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueZona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewZona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage2.SuspendLayout()
        Me.NavigationPage4.SuspendLayout()
        Me.NavigationPage3.SuspendLayout()
        Me.NavigationPage5.SuspendLayout()
        CType(Me.grdRefProve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRefProveView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl17.SuspendLayout()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriRefProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidadRefProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueVtosPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewVtosPendientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoPend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage6.SuspendLayout()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'nbBlanco
        '
        Me.nbBlanco.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbBlanco.Caption = "     "
        Me.nbBlanco.Enabled = False
        Me.nbBlanco.Name = "nbBlanco"
        Me.nbBlanco.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.nbBlanco.Visible = False
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'NavigationPage7
        '
        Me.NavigationPage7.Caption = "NavigationPage7"
        Me.NavigationPage7.Controls.Add(Me.NavigationUtilidades)
        Me.NavigationPage7.Controls.Add(Me.PanelControl2)
        Me.NavigationPage7.Controls.Add(Me.PanelControl3)
        Me.NavigationPage7.Name = "NavigationPage7"
        Me.NavigationPage7.Size = New System.Drawing.Size(1772, 939)
        '
        'NavigationUtilidades
        '
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage1)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage2)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage4)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage3)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage5)
        Me.NavigationUtilidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationUtilidades.Location = New System.Drawing.Point(0, 144)
        Me.NavigationUtilidades.Name = "NavigationUtilidades"
        Me.NavigationUtilidades.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage4, Me.NavigationPage3, Me.NavigationPage5})
        Me.NavigationUtilidades.SelectedPage = Me.NavigationPage1
        Me.NavigationUtilidades.Size = New System.Drawing.Size(1772, 795)
        Me.NavigationUtilidades.TabIndex = 262
        Me.NavigationUtilidades.Tag = ""
        Me.NavigationUtilidades.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationUtilidades.TransitionAnimationProperties.FrameInterval = 5
        Me.NavigationUtilidades.TransitionType = DevExpress.Utils.Animation.Transitions.Shape
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.PanelControl5)
        Me.NavigationPage1.Controls.Add(Me.PanelControl7)
        Me.NavigationPage1.Controls.Add(Me.PanelControl4)
        Me.NavigationPage1.Controls.Add(Me.PanelControl11)
        Me.NavigationPage1.Controls.Add(Me.LabelControl16)
        Me.NavigationPage1.Controls.Add(Me.LabelControl18)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1772, 795)
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.CtlRentabilidad1)
        Me.PanelControl5.Controls.Add(Me.CtlGraficoRef1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(618, 519)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1134, 256)
        Me.PanelControl5.TabIndex = 1666
        '
        'CtlRentabilidad1
        '
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(371, 0)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(763, 256)
        Me.CtlRentabilidad1.TabIndex = 1387
        '
        'CtlGraficoRef1
        '
        Me.CtlGraficoRef1.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.CtlGraficoRef1.Appearance.Options.UseBorderColor = True
        Me.CtlGraficoRef1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlGraficoRef1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGraficoRef1.Name = "CtlGraficoRef1"
        Me.CtlGraficoRef1.Size = New System.Drawing.Size(371, 256)
        Me.CtlGraficoRef1.TabIndex = 1656
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.memUltvisita)
        Me.PanelControl7.Controls.Add(Me.LabelControl31)
        Me.PanelControl7.Controls.Add(Me.memNotas)
        Me.PanelControl7.Controls.Add(Me.LabelControl17)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl7.Location = New System.Drawing.Point(0, 519)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(618, 256)
        Me.PanelControl7.TabIndex = 1658
        '
        'memUltvisita
        '
        Me.memUltvisita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.memUltvisita.Location = New System.Drawing.Point(0, 114)
        Me.memUltvisita.Name = "memUltvisita"
        Me.memUltvisita.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Properties.AdvancedModeOptions.Label = "Notas Última Visíta:"
        Me.memUltvisita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memUltvisita.Properties.Appearance.Options.UseFont = True
        Me.memUltvisita.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Size = New System.Drawing.Size(618, 142)
        Me.memUltvisita.TabIndex = 81
        Me.memUltvisita.Tag = "strUltvisita"
        Me.memUltvisita.ToolTipTitle = "Anotaciones Última Visíta"
        '
        'LabelControl31
        '
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl31.Location = New System.Drawing.Point(0, 100)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(618, 14)
        Me.LabelControl31.TabIndex = 1383
        '
        'memNotas
        '
        Me.memNotas.Dock = System.Windows.Forms.DockStyle.Top
        Me.memNotas.Location = New System.Drawing.Point(0, 14)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Notas Automáticas en los Documentos:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(618, 86)
        Me.memNotas.TabIndex = 1376
        Me.memNotas.Tag = "strNotas"
        Me.memNotas.ToolTipTitle = "Observaciones"
        '
        'LabelControl17
        '
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl17.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(618, 14)
        Me.LabelControl17.TabIndex = 1384
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.chkCuentaEditable)
        Me.PanelControl4.Controls.Add(Me.txtPorIrpf)
        Me.PanelControl4.Controls.Add(Me.LabelControl5)
        Me.PanelControl4.Controls.Add(Me.txtPorRe)
        Me.PanelControl4.Controls.Add(Me.txtPorIva)
        Me.PanelControl4.Controls.Add(Me.cmdTipoIva)
        Me.PanelControl4.Controls.Add(Me.LabelControl60)
        Me.PanelControl4.Controls.Add(Me.txtCtaContable)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.btnCondiEspDto)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.LabelControl48)
        Me.PanelControl4.Controls.Add(Me.chkDtoFamilia)
        Me.PanelControl4.Controls.Add(Me.LabelControl70)
        Me.PanelControl4.Controls.Add(Me.txtDtoComercial)
        Me.PanelControl4.Controls.Add(Me.chkDtoSubFamilia)
        Me.PanelControl4.Controls.Add(Me.chkConEspDes)
        Me.PanelControl4.Controls.Add(Me.chkCondiEspPre)
        Me.PanelControl4.Controls.Add(Me.LabelControl27)
        Me.PanelControl4.Controls.Add(Me.txtCtaIrpf)
        Me.PanelControl4.Controls.Add(Me.chkEmpresa)
        Me.PanelControl4.Controls.Add(Me.LabelControl25)
        Me.PanelControl4.Controls.Add(Me.txtTarifa)
        Me.PanelControl4.Controls.Add(Me.chkAcreedor)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.LabelControl46)
        Me.PanelControl4.Controls.Add(Me.cboMesNcobro)
        Me.PanelControl4.Controls.Add(Me.LabelControl61)
        Me.PanelControl4.Controls.Add(Me.txtImpMinPortePag)
        Me.PanelControl4.Controls.Add(Me.txtDiasCobro2)
        Me.PanelControl4.Controls.Add(Me.chkSoloContado)
        Me.PanelControl4.Controls.Add(Me.LabelControl59)
        Me.PanelControl4.Controls.Add(Me.chkBloqueado)
        Me.PanelControl4.Controls.Add(Me.LabelControl58)
        Me.PanelControl4.Controls.Add(Me.cboTipoFacturacion)
        Me.PanelControl4.Controls.Add(Me.PanelControl6)
        Me.PanelControl4.Controls.Add(Me.LabelControl56)
        Me.PanelControl4.Controls.Add(Me.chkInactivo)
        Me.PanelControl4.Controls.Add(Me.chkMonoIva)
        Me.PanelControl4.Controls.Add(Me.LabelControl57)
        Me.PanelControl4.Controls.Add(Me.txtDiasCobro1)
        Me.PanelControl4.Controls.Add(Me.cboRegiIva)
        Me.PanelControl4.Controls.Add(Me.txtPorRecFin)
        Me.PanelControl4.Controls.Add(Me.LabelControl67)
        Me.PanelControl4.Controls.Add(Me.txtRefProve)
        Me.PanelControl4.Controls.Add(Me.LabelControl13)
        Me.PanelControl4.Controls.Add(Me.slueTipoIva)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 297)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1752, 222)
        Me.PanelControl4.TabIndex = 1660
        '
        'chkCuentaEditable
        '
        Me.chkCuentaEditable.EnterMoveNextControl = True
        Me.chkCuentaEditable.Location = New System.Drawing.Point(508, 163)
        Me.chkCuentaEditable.Name = "chkCuentaEditable"
        Me.chkCuentaEditable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCuentaEditable.Properties.Appearance.Options.UseFont = True
        Me.chkCuentaEditable.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCuentaEditable.Properties.Caption = "Cuenta Editable"
        Me.chkCuentaEditable.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCuentaEditable.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCuentaEditable.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCuentaEditable.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCuentaEditable.Size = New System.Drawing.Size(115, 20)
        Me.chkCuentaEditable.TabIndex = 1872
        Me.chkCuentaEditable.Tag = "bolCtaEditable"
        Me.chkCuentaEditable.ToolTipTitle = "Cuenta Editable"
        '
        'txtPorIrpf
        '
        Me.txtPorIrpf.EditValue = ""
        Me.txtPorIrpf.EnterMoveNextControl = True
        Me.txtPorIrpf.Location = New System.Drawing.Point(508, 47)
        Me.txtPorIrpf.Name = "txtPorIrpf"
        Me.txtPorIrpf.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIrpf.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorIrpf.Properties.Appearance.Options.UseFont = True
        Me.txtPorIrpf.Properties.AutoHeight = False
        Me.txtPorIrpf.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIrpf.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIrpf.Properties.Mask.BeepOnError = True
        Me.txtPorIrpf.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorIrpf.Properties.MaskSettings.Set("mask", "p")
        Me.txtPorIrpf.Properties.NullText = "0"
        Me.txtPorIrpf.Properties.ValidateOnEnterKey = True
        Me.txtPorIrpf.Size = New System.Drawing.Size(45, 23)
        Me.txtPorIrpf.TabIndex = 1871
        Me.txtPorIrpf.Tag = "numIrpf"
        Me.txtPorIrpf.ToolTipTitle = "Porcentaje de IRPF"
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(2, 214)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1748, 6)
        Me.LabelControl5.TabIndex = 1870
        '
        'txtPorRe
        '
        Me.txtPorRe.EditValue = ""
        Me.txtPorRe.Enabled = False
        Me.txtPorRe.EnterMoveNextControl = True
        Me.txtPorRe.Location = New System.Drawing.Point(1202, 47)
        Me.txtPorRe.Name = "txtPorRe"
        Me.txtPorRe.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorRe.Properties.Appearance.Options.UseFont = True
        Me.txtPorRe.Properties.AutoHeight = False
        Me.txtPorRe.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorRe.Properties.ReadOnly = True
        Me.txtPorRe.Size = New System.Drawing.Size(54, 23)
        Me.txtPorRe.TabIndex = 1869
        '
        'txtPorIva
        '
        Me.txtPorIva.EditValue = ""
        Me.txtPorIva.Enabled = False
        Me.txtPorIva.EnterMoveNextControl = True
        Me.txtPorIva.Location = New System.Drawing.Point(1142, 47)
        Me.txtPorIva.Name = "txtPorIva"
        Me.txtPorIva.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorIva.Properties.Appearance.Options.UseFont = True
        Me.txtPorIva.Properties.AutoHeight = False
        Me.txtPorIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorIva.Properties.ReadOnly = True
        Me.txtPorIva.Size = New System.Drawing.Size(54, 23)
        Me.txtPorIva.TabIndex = 1868
        '
        'cmdTipoIva
        '
        Me.cmdTipoIva.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTipoIva.Appearance.Options.UseFont = True
        Me.cmdTipoIva.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdTipoIva.ImageOptions.SvgImage = CType(resources.GetObject("cmdTipoIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTipoIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdTipoIva.Location = New System.Drawing.Point(940, 47)
        Me.cmdTipoIva.Name = "cmdTipoIva"
        Me.cmdTipoIva.Size = New System.Drawing.Size(25, 23)
        Me.cmdTipoIva.TabIndex = 1867
        Me.cmdTipoIva.Visible = False
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl60.Location = New System.Drawing.Point(415, 138)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl60.TabIndex = 1866
        Me.LabelControl60.Text = "Cuenta Contable"
        '
        'txtCtaContable
        '
        Me.txtCtaContable.EditValue = ""
        Me.txtCtaContable.Enabled = False
        Me.txtCtaContable.EnterMoveNextControl = True
        Me.txtCtaContable.Location = New System.Drawing.Point(508, 134)
        Me.txtCtaContable.Name = "txtCtaContable"
        Me.txtCtaContable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaContable.Properties.Appearance.Options.UseFont = True
        Me.txtCtaContable.Properties.AutoHeight = False
        Me.txtCtaContable.Properties.ReadOnly = True
        Me.txtCtaContable.Size = New System.Drawing.Size(98, 23)
        Me.txtCtaContable.TabIndex = 1865
        Me.txtCtaContable.Tag = "strCtaContable"
        Me.txtCtaContable.ToolTipTitle = "Cuenta Contable"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(48, 109)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(122, 15)
        Me.LabelControl14.TabIndex = 1863
        Me.LabelControl14.Text = "Condiciones Especiales"
        '
        'btnCondiEspDto
        '
        Me.btnCondiEspDto.AccessibleDescription = "NOBLOQUEAR"
        Me.btnCondiEspDto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCondiEspDto.Appearance.Options.UseFont = True
        Me.btnCondiEspDto.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCondiEspDto.ImageOptions.SvgImage = CType(resources.GetObject("btnCondiEspDto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCondiEspDto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCondiEspDto.Location = New System.Drawing.Point(15, 105)
        Me.btnCondiEspDto.Name = "btnCondiEspDto"
        Me.btnCondiEspDto.Size = New System.Drawing.Size(25, 23)
        Me.btnCondiEspDto.TabIndex = 1862
        Me.btnCondiEspDto.Visible = False
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(30, 80)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl15.TabIndex = 1861
        Me.LabelControl15.Text = "Descuento por:"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Location = New System.Drawing.Point(30, 17)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(196, 15)
        Me.LabelControl48.TabIndex = 1855
        Me.LabelControl48.Text = "DESCUENTOS Y PRECIOS ESPECIALES"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()

    End Sub

End Class
