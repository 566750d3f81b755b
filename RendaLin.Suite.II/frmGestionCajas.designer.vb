Partial Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1_A As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1_A As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGestionCajas))
        Dim ToolTipSeparatorItem1_A As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1_A As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2_A As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2_A As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2_A As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2_A As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3_A As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3_A As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3_A As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3_A As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4_A As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4_A As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4_A As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4_A As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5_A As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5_A As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6_A As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6_A As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdMovimientos = New DevExpress.XtraGrid.GridControl()
        Me.grdAsientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdMovimientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAuxilliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlVencimientosII1 = New ctlVencimientosII()
        Me.PanelCobroPago = New DevExpress.XtraEditors.PanelControl()
        Me.TabTalon = New DevExpress.XtraEditors.PanelControl()
        Me.slueCtaDoc = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCtaDocView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNumDoc = New DevExpress.XtraEditors.TextEdit()
        Me.txtSucursal = New DevExpress.XtraEditors.TextEdit()
        Me.fecEmisionDoc = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.fecVtoDoc = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCuenta = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDc = New DevExpress.XtraEditors.TextEdit()
        Me.txtEntidad = New DevExpress.XtraEditors.TextEdit()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.cboFormaPago = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancelaDoc = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCobroPago = New DevExpress.XtraEditors.SimpleButton()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConcepto = New DevExpress.XtraEditors.TextEdit()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdConceptos = New DevExpress.XtraGrid.GridControl()
        Me.grdConceptosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtImpGasto = New DevExpress.XtraEditors.TextEdit()
        Me.lblInfoSeleccion = New DevExpress.XtraEditors.LabelControl()
        Me.cboFormaPago1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumDocGasto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAceptarConcepto = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAcepGasto = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancelGasto = New DevExpress.XtraEditors.SimpleButton()
        Me.txtConceptoPre = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescriCtaGastos = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.slueCtaGastos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCtaGastosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieES = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieES = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtConcepGasto = New DevExpress.XtraEditors.TextEdit()
        Me.chkBloquear = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEfeC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSaldo = New DevExpress.XtraEditors.TextEdit()
        Me.txtEfeP = New DevExpress.XtraEditors.TextEdit()
        Me.txtEfeT = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagT = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTarT = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalP = New DevExpress.XtraEditors.TextEdit()
        Me.txtTalT = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl76 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTarP = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalC = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagP = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarC = New DevExpress.XtraEditors.TextEdit()
        Me.txtTalP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPagC = New DevExpress.XtraEditors.TextEdit()
        Me.txtTalC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCant500 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImp001 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCant001 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImp500 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImp002 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalArqueo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant200 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant002 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImp200 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImp005 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant100 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant005 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImp100 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImp010 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant50 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant010 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImp50 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImp020 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant20 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant020 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImp20 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImp050 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant10 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant050 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImp10 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImp1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImp5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImp2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCant2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCtaCaja = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteTotalCaja = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdCaja = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotPagos = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCobros = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSaldoInicial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSaldo = New DevExpress.XtraEditors.LabelControl()
        Me.slueCajas = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewCajas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnguardarArqueo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceOpciones = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCajas = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCobros = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePagos = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEntradas = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceSalidas = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceUtiilidades = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceInformes = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceIncidencias = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoDoc2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovimientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelCobroPago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCobroPago.SuspendLayout()
        CType(Me.TabTalon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTalon.SuspendLayout()
        CType(Me.slueCtaDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCtaDocView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecEmisionDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecEmisionDoc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecVtoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecVtoDoc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCuenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.grdConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdConceptosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtImpGasto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFormaPago1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumDocGasto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConceptoPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriCtaGastos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCtaGastos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCtaGastosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieES.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepGasto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloquear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEfeC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaldo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEfeP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEfeT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant500.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp001.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant001.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp500.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp002.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalArqueo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant200.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant002.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp200.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp005.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant100.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant005.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp100.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp010.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant010.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp020.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant020.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp050.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant050.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCant2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCtaCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotalCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotPagos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCobros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaldoInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCajas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewCajas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDocumentosView
        '
        Me.grdDocumentosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand8})
        Me.grdDocumentosView.GridControl = Me.grdMovimientos
        Me.grdDocumentosView.Name = "grdDocumentosView"
        Me.grdDocumentosView.OptionsBehavior.Editable = False
        Me.grdDocumentosView.OptionsFind.FindDelay = 100
        Me.grdDocumentosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDocumentosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand8
        '
        Me.GridBand8.Caption = "GridBand8"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.VisibleIndex = 0
        '
        'grdMovimientos
        '
        Me.grdMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdDocumentosView
        GridLevelNode1.RelationName = "Documentos"
        GridLevelNode2.LevelTemplate = Me.grdAsientosView
        GridLevelNode2.RelationName = "Asientos"
        Me.grdMovimientos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.grdMovimientos.Location = New System.Drawing.Point(0, 40)
        Me.grdMovimientos.MainView = Me.grdMovimientosView
        Me.grdMovimientos.Name = "grdMovimientos"
        Me.grdMovimientos.Size = New System.Drawing.Size(1563, 816)
        Me.grdMovimientos.TabIndex = 913
        Me.grdMovimientos.UseEmbeddedNavigator = True
        Me.grdMovimientos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAsientosView, Me.grdMovimientosView, Me.grdDocumentosView})
        '
        'grdAsientosView
        '
        Me.grdAsientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.grdAsientosView.GridControl = Me.grdMovimientos
        Me.grdAsientosView.Name = "grdAsientosView"
        Me.grdAsientosView.OptionsBehavior.Editable = False
        Me.grdAsientosView.OptionsFind.FindDelay = 100
        Me.grdAsientosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAsientosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'grdMovimientosView
        '
        Me.grdMovimientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAuxilliarBand})
        Me.grdMovimientosView.GridControl = Me.grdMovimientos
        Me.grdMovimientosView.Name = "grdMovimientosView"
        Me.grdMovimientosView.OptionsBehavior.Editable = False
        Me.grdMovimientosView.OptionsFind.FindDelay = 100
        Me.grdMovimientosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdMovimientosView.OptionsSelection.MultiSelect = True
        Me.grdMovimientosView.OptionsView.ShowGroupPanel = False
        '
        'grdAuxilliarBand
        '
        Me.grdAuxilliarBand.Name = "grdAuxilliarBand"
        Me.grdAuxilliarBand.VisibleIndex = 0
        Me.grdAuxilliarBand.Width = 75
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage3)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(184, 116)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage3})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(1563, 856)
        Me.NavigationFrame1.TabIndex = 1338
        Me.NavigationFrame1.Text = "NavigationFrame1"
        Me.NavigationFrame1.TransitionAnimationProperties.FrameCount = 100
        Me.NavigationFrame1.TransitionAnimationProperties.FrameInterval = 500
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.grdMovimientos)
        Me.NavigationPage1.Controls.Add(Me.PanelControl7)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1563, 856)
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.scBuscar)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1563, 40)
        Me.PanelControl7.TabIndex = 1726
        '
        'scBuscar
        '
        Me.scBuscar.Location = New System.Drawing.Point(26, 8)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1_A.ImageOptions.SvgImage = CType(resources1.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1_A.Text = "Activar Filtros"
        ToolTipItem1_A.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1_A.Items.Add(ToolTipTitleItem1_A)
        SuperToolTip1_A.Items.Add(ToolTipSeparatorItem1_A)
        SuperToolTip1_A.Items.Add(ToolTipItem1_A)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2_A.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2_A.Text = "Exportar a Excel"
        ToolTipItem2_A.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2_A.Items.Add(ToolTipTitleItem2_A)
        SuperToolTip2_A.Items.Add(ToolTipSeparatorItem2_A)
        SuperToolTip2_A.Items.Add(ToolTipItem2_A)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3_A.ImageOptions.SvgImage = CType(resources1.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3_A.Text = "Guardar Rejilla"
        ToolTipItem3_A.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3_A.Items.Add(ToolTipTitleItem3_A)
        SuperToolTip3_A.Items.Add(ToolTipSeparatorItem3_A)
        SuperToolTip3_A.Items.Add(ToolTipItem3_A)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4_A.ImageOptions.SvgImage = CType(resources1.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4_A.Text = "Reiniciar Rejilla" & vbCrLf
        ToolTipItem4_A.Text = "Reinicia la Posición de las Columnas y " & vbCrLf & "el Ancho de las mismas a su estado Original"
        SuperToolTip4_A.Items.Add(ToolTipTitleItem4_A)
        SuperToolTip4_A.Items.Add(ToolTipSeparatorItem4_A)
        SuperToolTip4_A.Items.Add(ToolTipItem4_A)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5_A.ImageOptions.SvgImage = CType(resources1.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5_A.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5_A.Items.Add(ToolTipTitleItem5)
        SuperToolTip5_A.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5_A.Items.Add(ToolTipItem5_A)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6_A.ImageOptions.Image = CType(resources1.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem6_A.Text = "Elimina Todos los filtros de " & vbCrLf & "Todas las columnas"
        SuperToolTip6_A.Items.Add(ToolTipTitleItem6)
        SuperToolTip6_A.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6_A.Items.Add(ToolTipItem6_A)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1_A, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2_A, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3_A, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4_A, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5_A, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6_A, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 26)
        Me.scBuscar.TabIndex = 2281
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.CtlVencimientosII1)
        Me.NavigationPage2.Controls.Add(Me.PanelCobroPago)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1563, 856)
        '
        'CtlVencimientosII1
        '
        Me.CtlVencimientosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVencimientosII1.Location = New System.Drawing.Point(0, 107)
        Me.CtlVencimientosII1.Name = "CtlVencimientosII1"
        Me.CtlVencimientosII1.Size = New System.Drawing.Size(1563, 749)
        Me.CtlVencimientosII1.TabIndex = 2
        '
        'PanelCobroPago
        '
        Me.PanelCobroPago.Controls.Add(Me.TabTalon)
        Me.PanelCobroPago.Controls.Add(Me.lblInfo)
        Me.PanelCobroPago.Controls.Add(Me.cboFormaPago)
        Me.PanelCobroPago.Controls.Add(Me.LabelControl46)
        Me.PanelCobroPago.Controls.Add(Me.cmdCancelaDoc)
        Me.PanelCobroPago.Controls.Add(Me.LabelControl22)
        Me.PanelCobroPago.Controls.Add(Me.txtNotas)
        Me.PanelCobroPago.Controls.Add(Me.LabelControl36)
        Me.PanelCobroPago.Controls.Add(Me.cmdCobroPago)
        Me.PanelCobroPago.Controls.Add(Me.slueSerie)
        Me.PanelCobroPago.Controls.Add(Me.LabelControl23)
        Me.PanelCobroPago.Controls.Add(Me.LabelControl35)
        Me.PanelCobroPago.Controls.Add(Me.txtConcepto)
        Me.PanelCobroPago.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCobroPago.Location = New System.Drawing.Point(0, 0)
        Me.PanelCobroPago.Name = "PanelCobroPago"
        Me.PanelCobroPago.Size = New System.Drawing.Size(1563, 107)
        Me.PanelCobroPago.TabIndex = 1
        Me.PanelCobroPago.Visible = False
        '
        'TabTalon
        '
        Me.TabTalon.Controls.Add(Me.slueCtaDoc)
        Me.TabTalon.Controls.Add(Me.txtNumDoc)
        Me.TabTalon.Controls.Add(Me.txtSucursal)
        Me.TabTalon.Controls.Add(Me.fecEmisionDoc)
        Me.TabTalon.Controls.Add(Me.LabelControl30)
        Me.TabTalon.Controls.Add(Me.LabelControl25)
        Me.TabTalon.Controls.Add(Me.LabelControl31)
        Me.TabTalon.Controls.Add(Me.fecVtoDoc)
        Me.TabTalon.Controls.Add(Me.LabelControl29)
        Me.TabTalon.Controls.Add(Me.LabelControl27)
        Me.TabTalon.Controls.Add(Me.LabelControl32)
        Me.TabTalon.Controls.Add(Me.txtCuenta)
        Me.TabTalon.Controls.Add(Me.LabelControl34)
        Me.TabTalon.Controls.Add(Me.LabelControl26)
        Me.TabTalon.Controls.Add(Me.txtDc)
        Me.TabTalon.Controls.Add(Me.txtEntidad)
        Me.TabTalon.Location = New System.Drawing.Point(672, 6)
        Me.TabTalon.Name = "TabTalon"
        Me.TabTalon.Size = New System.Drawing.Size(472, 96)
        Me.TabTalon.TabIndex = 1376
        '
        'slueCtaDoc
        '
        Me.slueCtaDoc.EditValue = ""
        Me.slueCtaDoc.Location = New System.Drawing.Point(316, 25)
        Me.slueCtaDoc.Name = "slueCtaDoc"
        Me.slueCtaDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCtaDoc.Properties.Appearance.Options.UseFont = True
        Me.slueCtaDoc.Properties.AutoHeight = False
        Me.slueCtaDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCtaDoc.Properties.NullText = ""
        Me.slueCtaDoc.Properties.PopupView = Me.slueCtaDocView
        Me.slueCtaDoc.Size = New System.Drawing.Size(145, 23)
        Me.slueCtaDoc.TabIndex = 1373
        Me.slueCtaDoc.Tag = ""
        '
        'slueCtaDocView
        '
        Me.slueCtaDocView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCtaDocView.Name = "slueCtaDocView"
        Me.slueCtaDocView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCtaDocView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCtaDocView.OptionsView.ShowGroupPanel = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.Location = New System.Drawing.Point(5, 25)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Properties.Appearance.Options.UseFont = True
        Me.txtNumDoc.Properties.AutoHeight = False
        Me.txtNumDoc.Size = New System.Drawing.Size(103, 23)
        Me.txtNumDoc.TabIndex = 5
        '
        'txtSucursal
        '
        Me.txtSucursal.EnterMoveNextControl = True
        Me.txtSucursal.Location = New System.Drawing.Point(71, 71)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucursal.Properties.Appearance.Options.UseFont = True
        Me.txtSucursal.Properties.AutoHeight = False
        Me.txtSucursal.Size = New System.Drawing.Size(63, 23)
        Me.txtSucursal.TabIndex = 10
        '
        'fecEmisionDoc
        '
        Me.fecEmisionDoc.EditValue = Nothing
        Me.fecEmisionDoc.Location = New System.Drawing.Point(114, 25)
        Me.fecEmisionDoc.Name = "fecEmisionDoc"
        Me.fecEmisionDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fecEmisionDoc.Properties.Appearance.Options.UseFont = True
        Me.fecEmisionDoc.Properties.AutoHeight = False
        Me.fecEmisionDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecEmisionDoc.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecEmisionDoc.Size = New System.Drawing.Size(83, 23)
        Me.fecEmisionDoc.TabIndex = 6
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(73, 52)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl30.TabIndex = 965
        Me.LabelControl30.Text = "Sucursal"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl25.TabIndex = 960
        Me.LabelControl25.Text = "Nº Documento"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl31.Location = New System.Drawing.Point(139, 52)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl31.TabIndex = 966
        Me.LabelControl31.Text = "D.C."
        '
        'fecVtoDoc
        '
        Me.fecVtoDoc.EditValue = Nothing
        Me.fecVtoDoc.Location = New System.Drawing.Point(216, 25)
        Me.fecVtoDoc.Name = "fecVtoDoc"
        Me.fecVtoDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fecVtoDoc.Properties.Appearance.Options.UseFont = True
        Me.fecVtoDoc.Properties.AutoHeight = False
        Me.fecVtoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecVtoDoc.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecVtoDoc.Size = New System.Drawing.Size(83, 23)
        Me.fecVtoDoc.TabIndex = 7
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl29.Location = New System.Drawing.Point(10, 52)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(40, 15)
        Me.LabelControl29.TabIndex = 964
        Me.LabelControl29.Text = "Entidad"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl27.Location = New System.Drawing.Point(216, 6)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl27.TabIndex = 962
        Me.LabelControl27.Text = "F. Vencimiento"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl32.Location = New System.Drawing.Point(170, 52)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl32.TabIndex = 967
        Me.LabelControl32.Text = "Cuenta"
        '
        'txtCuenta
        '
        Me.txtCuenta.EnterMoveNextControl = True
        Me.txtCuenta.Location = New System.Drawing.Point(168, 71)
        Me.txtCuenta.Name = "txtCuenta"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
