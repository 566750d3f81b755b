Partial Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlEstrategiaComercial))
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdMBConseguidoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdMargenBrutoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdMBConseguido = New DevExpress.XtraGrid.GridControl()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdObjMBConseguidosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdObjMBConseguidos = New DevExpress.XtraGrid.GridControl()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdMBFaltaConseguirView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdMBFaltaConseguir = New DevExpress.XtraGrid.GridControl()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdObjMBSuperView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdObjMBSuper = New DevExpress.XtraGrid.GridControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.grdObjetivosMB = New DevExpress.XtraGrid.GridControl()
        Me.grdObjetivosMBView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBeneficioViewBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TabNavigationPage4 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdObjetivosFacView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdObjetivosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdObjetivosFac = New DevExpress.XtraGrid.GridControl()
        Me.grdRealBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFacConseguidaView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacConseguida = New DevExpress.XtraGrid.GridControl()
        Me.grdPorcentajesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdObjFacConseguidosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdObjFacConseguidos = New DevExpress.XtraGrid.GridControl()
        Me.grdRepresBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdRepresView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdRepres = New DevExpress.XtraGrid.GridControl()
        Me.grdConseguidoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdPreSinMG = New DevExpress.XtraEditors.SimpleButton()
        Me.lblEquipo = New DevExpress.XtraEditors.LabelControl()
        Me.scPresupuestos = New DevExpress.XtraEditors.SearchControl()
        Me.grdEstrategia = New DevExpress.XtraGrid.GridControl()
        Me.grdEstrategiaView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdEstrategiaBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ChartComparativa = New DevExpress.XtraCharts.ChartControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.txtMensualPC = New DevExpress.XtraEditors.TextEdit()
        Me.txtAnualTE = New DevExpress.XtraEditors.TextEdit()
        Me.txtAnualPC = New DevExpress.XtraEditors.TextEdit()
        Me.txtMensualTE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TabComerciales = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdPresupuestos = New DevExpress.XtraGrid.GridControl()
        Me.grdPresupuestosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPresupuestosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFacFaltaConseguirView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacFaltaConseguir = New DevExpress.XtraGrid.GridControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumeroVentas = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl89 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCoste = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConcepto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtBdiR = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalVentaR = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpSociedadR = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaiR = New DevExpress.XtraEditors.TextEdit()
        Me.txtGastosDirectos = New DevExpress.XtraEditors.TextEdit()
        Me.txtMargenBrutoR = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabEstrategia = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.txtVenta = New DevExpress.XtraEditors.TextEdit()
        Me.cmdOKConcepto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancelConcepto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdBuscarGrupo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCoste = New DevExpress.XtraEditors.TextEdit()
        Me.TabCierreMensual = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabPane1 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabNavigationPage1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabPane2 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabNavigationPage3 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.grdObjFacSuper = New DevExpress.XtraGrid.GridControl()
        Me.grdObjFacSuperView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandSuperados = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdguardarResumen = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdMBConseguidoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMBConseguido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjMBConseguidosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjMBConseguidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMBFaltaConseguirView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMBFaltaConseguir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjMBSuperView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjMBSuper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.grdObjetivosMB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjetivosMBView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNavigationPage4.SuspendLayout()
        CType(Me.grdObjetivosFacView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjetivosFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacConseguidaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacConseguida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjFacConseguidosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjFacConseguidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRepresView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRepres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scPresupuestos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEstrategia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEstrategiaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartComparativa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.txtMensualPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnualTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnualPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensualTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabComerciales.SuspendLayout()
        CType(Me.grdPresupuestos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPresupuestosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacFaltaConseguirView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacFaltaConseguir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtBdiR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalVentaR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpSociedadR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaiR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGastosDirectos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMargenBrutoR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabEstrategia.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCierreMensual.SuspendLayout()
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane1.SuspendLayout()
        Me.TabNavigationPage1.SuspendLayout()
        CType(Me.TabPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane2.SuspendLayout()
        Me.TabNavigationPage3.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.grdObjFacSuper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdObjFacSuperView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdMBConseguidoView
        '
        Me.grdMBConseguidoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdMargenBrutoBand})
        Me.grdMBConseguidoView.GridControl = Me.grdMBConseguido
        Me.grdMBConseguidoView.Name = "grdMBConseguidoView"
        Me.grdMBConseguidoView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdMBConseguidoView.OptionsView.ShowGroupPanel = False
        Me.grdMBConseguidoView.OptionsView.ShowViewCaption = True
        Me.grdMBConseguidoView.ViewCaption = "MARGEN BRUTO CONSEGUIDO"
        '
        'grdMargenBrutoBand
        '
        Me.grdMargenBrutoBand.Name = "grdMargenBrutoBand"
        Me.grdMargenBrutoBand.VisibleIndex = 0
        '
        'grdMBConseguido
        '
        Me.grdMBConseguido.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdMBConseguido.Location = New System.Drawing.Point(2, 96)
        Me.grdMBConseguido.MainView = Me.grdMBConseguidoView
        Me.grdMBConseguido.Name = "grdMBConseguido"
        Me.grdMBConseguido.Size = New System.Drawing.Size(1618, 94)
        Me.grdMBConseguido.TabIndex = 2266
        Me.grdMBConseguido.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMBConseguidoView})
        '
        'GridBand3
        '
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.VisibleIndex = 0
        '
        'grdObjMBConseguidosView
        '
        Me.grdObjMBConseguidosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand3})
        Me.grdObjMBConseguidosView.GridControl = Me.grdObjMBConseguidos
        Me.grdObjMBConseguidosView.Name = "grdObjMBConseguidosView"
        Me.grdObjMBConseguidosView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdObjMBConseguidosView.OptionsView.ShowGroupPanel = False
        Me.grdObjMBConseguidosView.OptionsView.ShowViewCaption = True
        Me.grdObjMBConseguidosView.ViewCaption = "OBJETIVOS MARGEN BRUTO CONSEGUIDOS"
        '
        'grdObjMBConseguidos
        '
        Me.grdObjMBConseguidos.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdObjMBConseguidos.Location = New System.Drawing.Point(2, 190)
        Me.grdObjMBConseguidos.MainView = Me.grdObjMBConseguidosView
        Me.grdObjMBConseguidos.Name = "grdObjMBConseguidos"
        Me.grdObjMBConseguidos.Size = New System.Drawing.Size(1618, 94)
        Me.grdObjMBConseguidos.TabIndex = 2269
        Me.grdObjMBConseguidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdObjMBConseguidosView})
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'grdMBFaltaConseguirView
        '
        Me.grdMBFaltaConseguirView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.grdMBFaltaConseguirView.GridControl = Me.grdMBFaltaConseguir
        Me.grdMBFaltaConseguirView.Name = "grdMBFaltaConseguirView"
        Me.grdMBFaltaConseguirView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdMBFaltaConseguirView.OptionsView.ShowGroupPanel = False
        Me.grdMBFaltaConseguirView.OptionsView.ShowViewCaption = True
        Me.grdMBFaltaConseguirView.ViewCaption = "OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR"
        '
        'grdMBFaltaConseguir
        '
        Me.grdMBFaltaConseguir.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdMBFaltaConseguir.Location = New System.Drawing.Point(2, 284)
        Me.grdMBFaltaConseguir.MainView = Me.grdMBFaltaConseguirView
        Me.grdMBFaltaConseguir.Name = "grdMBFaltaConseguir"
        Me.grdMBFaltaConseguir.Size = New System.Drawing.Size(1618, 94)
        Me.grdMBFaltaConseguir.TabIndex = 2268
        Me.grdMBFaltaConseguir.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMBFaltaConseguirView})
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'grdObjMBSuperView
        '
        Me.grdObjMBSuperView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.grdObjMBSuperView.GridControl = Me.grdObjMBSuper
        Me.grdObjMBSuperView.Name = "grdObjMBSuperView"
        Me.grdObjMBSuperView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdObjMBSuperView.OptionsView.ShowGroupPanel = False
        Me.grdObjMBSuperView.OptionsView.ShowViewCaption = True
        Me.grdObjMBSuperView.ViewCaption = "OBJETIVOS MARGEN BRUTO SUPERADOS"
        '
        'grdObjMBSuper
        '
        Me.grdObjMBSuper.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdObjMBSuper.Location = New System.Drawing.Point(2, 378)
        Me.grdObjMBSuper.MainView = Me.grdObjMBSuperView
        Me.grdObjMBSuper.Name = "grdObjMBSuper"
        Me.grdObjMBSuper.Size = New System.Drawing.Size(1618, 94)
        Me.grdObjMBSuper.TabIndex = 2270
        Me.grdObjMBSuper.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdObjMBSuperView})
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LabelControl25)
        Me.PanelControl6.Controls.Add(Me.LabelControl26)
        Me.PanelControl6.Controls.Add(Me.LabelControl27)
        Me.PanelControl6.Controls.Add(Me.grdObjMBSuper)
        Me.PanelControl6.Controls.Add(Me.grdMBFaltaConseguir)
        Me.PanelControl6.Controls.Add(Me.grdObjMBConseguidos)
        Me.PanelControl6.Controls.Add(Me.grdMBConseguido)
        Me.PanelControl6.Controls.Add(Me.grdObjetivosMB)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1622, 624)
        Me.PanelControl6.TabIndex = 2270
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseForeColor = True
        Me.LabelControl25.Location = New System.Drawing.Point(6, 520)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(452, 12)
        Me.LabelControl25.TabIndex = 2273
        Me.LabelControl25.Text = "OBJETIVOS MARGEN BRUTO SUPERADOS = MARGEN BRUTO CONSEGUIDO - OBJETIVOS MARGEN BRUTO"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.Options.UseForeColor = True
        Me.LabelControl26.Location = New System.Drawing.Point(6, 499)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(507, 12)
        Me.LabelControl26.TabIndex = 2272
        Me.LabelControl26.Text = "OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR = OBJETIVOS MARGEN BRUTO - MARGEN BRUTO CONSEGUIDO"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl27.Appearance.Options.UseBackColor = True
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Appearance.Options.UseForeColor = True
        Me.LabelControl27.Location = New System.Drawing.Point(6, 478)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(486, 12)
        Me.LabelControl27.TabIndex = 2271
        Me.LabelControl27.Text = "OBJETIVOS MARGEN BRUTO CONSEGUIDOS = MARGEN BRUTO CONSEGUIDO / OBJETIVOS MARGEN BRUTO * 100"
        '
        'grdObjetivosMB
        '
        Me.grdObjetivosMB.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdObjetivosMB.Location = New System.Drawing.Point(2, 2)
        Me.grdObjetivosMB.MainView = Me.grdObjetivosMBView
        Me.grdObjetivosMB.Name = "grdObjetivosMB"
        Me.grdObjetivosMB.Size = New System.Drawing.Size(1618, 94)
        Me.grdObjetivosMB.TabIndex = 2267
        Me.grdObjetivosMB.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdObjetivosMBView})
        '
        'grdObjetivosMBView
        '
        Me.grdObjetivosMBView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBeneficioViewBand})
        Me.grdObjetivosMBView.GridControl = Me.grdObjetivosMB
        Me.grdObjetivosMBView.Name = "grdObjetivosMBView"
        Me.grdObjetivosMBView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdObjetivosMBView.OptionsView.ShowGroupPanel = False
        Me.grdObjetivosMBView.OptionsView.ShowViewCaption = True
        Me.grdObjetivosMBView.ViewCaption = "OBJETIVO MARGEN BRUTO"
        '
        'grdBeneficioViewBand
        '
        Me.grdBeneficioViewBand.Name = "grdBeneficioViewBand"
        Me.grdBeneficioViewBand.VisibleIndex = 0
        '
        'TabNavigationPage4
        '
        Me.TabNavigationPage4.Caption = "MARGEN BRUTO"
        Me.TabNavigationPage4.Controls.Add(Me.PanelControl6)
        Me.TabNavigationPage4.Name = "TabNavigationPage4"
        Me.TabNavigationPage4.Size = New System.Drawing.Size(1622, 624)
        '
        'grdObjetivosFacView
        '
        Me.grdObjetivosFacView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdObjetivosBand})
        Me.grdObjetivosFacView.GridControl = Me.grdObjetivosFac
        Me.grdObjetivosFacView.Name = "grdObjetivosFacView"
        Me.grdObjetivosFacView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdObjetivosFacView.OptionsView.ShowGroupPanel = False
        Me.grdObjetivosFacView.OptionsView.ShowViewCaption = True
        Me.grdObjetivosFacView.ViewCaption = "OBJETIVOS FACTURACIÓN"
        '
        'grdObjetivosBand
        '
        Me.grdObjetivosBand.Name = "grdObjetivosBand"
        Me.grdObjetivosBand.VisibleIndex = 0
        '
        'grdObjetivosFac
        '
        Me.grdObjetivosFac.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdObjetivosFac.Location = New System.Drawing.Point(2, 2)
        Me.grdObjetivosFac.MainView = Me.grdObjetivosFacView
        Me.grdObjetivosFac.Name = "grdObjetivosFac"
        Me.grdObjetivosFac.Size = New System.Drawing.Size(1893, 94)
        Me.grdObjetivosFac.TabIndex = 2254
        Me.grdObjetivosFac.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdObjetivosFacView})
        '
        'grdRealBand
        '
        Me.grdRealBand.Name = "grdRealBand"
        Me.grdRealBand.VisibleIndex = 0
        '
        'grdFacConseguidaView
        '
        Me.grdFacConseguidaView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdRealBand})
        Me.grdFacConseguidaView.GridControl = Me.grdFacConseguida
        Me.grdFacConseguidaView.Name = "grdFacConseguidaView"
        Me.grdFacConseguidaView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdFacConseguidaView.OptionsView.ShowGroupPanel = False
        Me.grdFacConseguidaView.OptionsView.ShowViewCaption = True
        Me.grdFacConseguidaView.ViewCaption = "FACTURACIÓN CONSEGUIDA"
        '
        'grdFacConseguida
        '
        Me.grdFacConseguida.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdFacConseguida.Location = New System.Drawing.Point(2, 96)
        Me.grdFacConseguida.MainView = Me.grdFacConseguidaView
        Me.grdFacConseguida.Name = "grdFacConseguida"
        Me.grdFacConseguida.Size = New System.Drawing.Size(1893, 94)
        Me.grdFacConseguida.TabIndex = 2255
        Me.grdFacConseguida.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdFacConseguidaView})
        '
        'grdPorcentajesBand
        '
        Me.grdPorcentajesBand.Name = "grdPorcentajesBand"
        Me.grdPorcentajesBand.VisibleIndex = 0
        '
        'grdObjFacConseguidosView
        '
        Me.grdObjFacConseguidosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPorcentajesBand})
        Me.grdObjFacConseguidosView.GridControl = Me.grdObjFacConseguidos
        Me.grdObjFacConseguidosView.Name = "grdObjFacConseguidosView"
        Me.grdObjFacConseguidosView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdObjFacConseguidosView.OptionsView.ShowGroupPanel = False
        Me.grdObjFacConseguidosView.OptionsView.ShowViewCaption = True
        Me.grdObjFacConseguidosView.ViewCaption = "OBJETIVOS FACTURACIÓN CONSEGUIDOS"
        '
        'grdObjFacConseguidos
        '
        Me.grdObjFacConseguidos.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdObjFacConseguidos.Location = New System.Drawing.Point(2, 190)
        Me.grdObjFacConseguidos.MainView = Me.grdObjFacConseguidosView
        Me.grdObjFacConseguidos.Name = "grdObjFacConseguidos"
        Me.grdObjFacConseguidos.Size = New System.Drawing.Size(1893, 94)
        Me.grdObjFacConseguidos.TabIndex = 2256
        Me.grdObjFacConseguidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdObjFacConseguidosView})
        '
        'grdRepresBand
        '
        Me.grdRepresBand.Name = "grdRepresBand"
        Me.grdRepresBand.VisibleIndex = 0
        '
        'grdRepresView
        '
        Me.grdRepresView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdRepresBand})
        Me.grdRepresView.GridControl = Me.grdRepres
        Me.grdRepresView.Name = "grdRepresView"
        Me.grdRepresView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdRepresView.OptionsView.ShowGroupPanel = False
        Me.grdRepresView.OptionsView.ShowViewCaption = True
        '
        'grdRepres
        '
        Me.grdRepres.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdRepres.Location = New System.Drawing.Point(0, 0)
        Me.grdRepres.MainView = Me.grdRepresView
        Me.grdRepres.Name = "grdRepres"
        Me.grdRepres.Size = New System.Drawing.Size(1897, 280)
        Me.grdRepres.TabIndex = 2256
        Me.grdRepres.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRepresView})
        '
        'grdConseguidoBand
        '
        Me.grdConseguidoBand.Name = "grdConseguidoBand"
        Me.grdConseguidoBand.VisibleIndex = 0
        '
        'cmdPreSinMG
        '
        Me.cmdPreSinMG.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPreSinMG.Appearance.Options.UseFont = True
        Me.cmdPreSinMG.Appearance.Options.UseTextOptions = True
        Me.cmdPreSinMG.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdPreSinMG.ImageOptions.SvgImage = CType(resources.GetObject("cmdPreSinMG.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdPreSinMG.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdPreSinMG.Location = New System.Drawing.Point(1359, 31)
        Me.cmdPreSinMG.Name = "cmdPreSinMG"
        Me.cmdPreSinMG.Size = New System.Drawing.Size(216, 78)
        Me.cmdPreSinMG.TabIndex = 2277
        Me.cmdPreSinMG.TabStop = False
        Me.cmdPreSinMG.Text = "Presupustos sin Margen Bruto o Fecha de confirmación"
        '
        'lblEquipo
        '
        Me.lblEquipo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEquipo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquipo.Appearance.Options.UseBackColor = True
        Me.lblEquipo.Appearance.Options.UseFont = True
        Me.lblEquipo.Location = New System.Drawing.Point(50, 5)
        Me.lblEquipo.Name = "lblEquipo"
        Me.lblEquipo.Size = New System.Drawing.Size(323, 21)
        Me.lblEquipo.TabIndex = 2276
        Me.lblEquipo.Text = "EQUIPO COMPUESTO POR x COMERCIALES"
        '
        'scPresupuestos
        '
        Me.scPresupuestos.Client = Me.grdEstrategia
        Me.scPresupuestos.Location = New System.Drawing.Point(27, 120)
        Me.scPresupuestos.Name = "scPresupuestos"
        Me.scPresupuestos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scPresupuestos.Properties.Appearance.Options.UseFont = True
        Me.scPresupuestos.Properties.AutoHeight = False
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Activar Filtros"
        ToolTipItem9.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip7.Items.Add(ToolTipItem9)
        EditorButtonImageOptions14.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem10.Text = "Exportar a Excel"
        ToolTipItem10.Text = "Exporta la Rejilla a Excel"
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip8.Items.Add(ToolTipItem10)
        EditorButtonImageOptions15.ImageUri.Uri = "Save"
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem11.Text = "Guardar Rejilla"
        ToolTipItem11.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip9.Items.Add(ToolTipItem11)
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions16.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem12.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem12.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem12.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip10.Items.Add(ToolTipTitleItem12)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip10.Items.Add(ToolTipItem12)
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions17.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.Text = "Agrupar Celdas"
        ToolTipItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem13.Text = "Combina las Celdas de igual Valor"
        SuperToolTip11.Items.Add(ToolTipTitleItem13)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip11.Items.Add(ToolTipItem13)
        EditorButtonImageOptions18.Image = CType(resources.GetObject("EditorButtonImageOptions18.Image"), System.Drawing.Image)
        ToolTipTitleItem14.Text = "Quitar Filtros"
        ToolTipItem14.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem14.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip12.Items.Add(ToolTipTitleItem14)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip12.Items.Add(ToolTipItem14)
        Me.scPresupuestos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scPresupuestos.Properties.Client = Me.grdEstrategia
        Me.scPresupuestos.Properties.FindDelay = 100
        Me.scPresupuestos.Properties.NullValuePrompt = "Buscar..."
        Me.scPresupuestos.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scPresupuestos.Properties.ShowSearchButton = False
        Me.scPresupuestos.Size = New System.Drawing.Size(260, 26)
        Me.scPresupuestos.TabIndex = 2275
        Me.scPresupuestos.Visible = False
        '
        'grdEstrategia
        '
        Me.grdEstrategia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEstrategia.Location = New System.Drawing.Point(2, 2)
        Me.grdEstrategia.MainView = Me.grdEstrategiaView
        Me.grdEstrategia.Name = "grdEstrategia"
        Me.grdEstrategia.Size = New System.Drawing.Size(1470, 822)
        Me.grdEstrategia.TabIndex = 2250
        Me.grdEstrategia.UseEmbeddedNavigator = True
        Me.grdEstrategia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEstrategiaView})
        '
        'grdEstrategiaView
        '
        Me.grdEstrategiaView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEstrategiaBand})
        Me.grdEstrategiaView.GridControl = Me.grdEstrategia
        Me.grdEstrategiaView.Name = "grdEstrategiaView"
        Me.grdEstrategiaView.OptionsView.ShowGroupPanel = False
        '
        'grdEstrategiaBand
        '
        Me.grdEstrategiaBand.Name = "grdEstrategiaBand"
        Me.grdEstrategiaBand.VisibleIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(607, 83)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(344, 17)
        Me.LabelControl3.TabIndex = 2274
        Me.LabelControl3.Text = "OBJETIVO MARGEN BRUTO MENSUAL POR COMERCIAL:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl11.Location = New System.Drawing.Point(0, 181)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1897, 57)
        Me.LabelControl11.TabIndex = 2272
        Me.LabelControl11.Text = "OBJETIVOS"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(123, 83)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(237, 17)
        Me.LabelControl4.TabIndex = 2272
        Me.LabelControl4.Text = "OBJETIVO MARGEN BRUTO MENSUAL:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(607, 41)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(327, 17)
        Me.LabelControl5.TabIndex = 2270
        Me.LabelControl5.Text = "OBJETIVO MARGEN BRUTO ANUAL POR COMERCIAL:"
        '
        'ChartComparativa
        '
        Me.ChartComparativa.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartComparativa.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChartComparativa.Legend.LegendID = -1
        Me.ChartComparativa.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBox
        Me.ChartComparativa.Legend.Name = "Default Legend"
        Me.ChartComparativa.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartComparativa.Location = New System.Drawing.Point(0, 0)
        Me.ChartComparativa.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChartComparativa.Name = "ChartComparativa"
        Me.ChartComparativa.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartComparativa.Size = New System.Drawing.Size(1897, 181)
        Me.ChartComparativa.TabIndex = 2268
        ChartTitle1.Alignment = System.Drawing.StringAlignment.Near
        ChartTitle1.DXFont = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        ChartTitle1.Text = ""
        ChartTitle1.TitleID = 0
        ChartTitle1.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartComparativa.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.txtMensualPC)
        Me.PanelControl4.Controls.Add(Me.txtAnualTE)
        Me.PanelControl4.Controls.Add(Me.txtAnualPC)
        Me.PanelControl4.Controls.Add(Me.cmdPreSinMG)
        Me.PanelControl4.Controls.Add(Me.txtMensualTE)
        Me.PanelControl4.Controls.Add(Me.lblEquipo)
        Me.PanelControl4.Controls.Add(Me.scPresupuestos)
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LabelControl5)
        Me.PanelControl4.Controls.Add(Me.LabelControl6)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 280)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1897, 149)
        Me.PanelControl4.TabIndex = 2257
        '
        'txtMensualPC
        '
        Me.txtMensualPC.EditValue = ""
        Me.txtMensualPC.Enabled = False
        Me.txtMensualPC.Location = New System.Drawing.Point(957, 73)
        Me.txtMensualPC.Name = "txtMensualPC"
        Me.txtMensualPC.Properties.AccessibleName = "Importe"
        Me.txtMensualPC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensualPC.Properties.Appearance.Options.UseFont = True
        Me.txtMensualPC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMensualPC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMensualPC.Properties.AutoHeight = False
        Me.txtMensualPC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMensualPC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtMensualPC.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMensualPC.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtMensualPC.Properties.MaskSettings.Set("mask", "c")
        Me.txtMensualPC.Properties.NullText = "0"
        Me.txtMensualPC.Properties.ReadOnly = True
        Me.txtMensualPC.Properties.UseMaskAsDisplayFormat = True
        Me.txtMensualPC.Size = New System.Drawing.Size(162, 36)
        Me.txtMensualPC.TabIndex = 2282
        Me.txtMensualPC.Tag = ""
        '
        'txtAnualTE
        '
        Me.txtAnualTE.EditValue = ""
        Me.txtAnualTE.Enabled = False
        Me.txtAnualTE.Location = New System.Drawing.Point(382, 31)
        Me.txtAnualTE.Name = "txtAnualTE"
        Me.txtAnualTE.Properties.AccessibleName = "Importe"
        Me.txtAnualTE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnualTE.Properties.Appearance.Options.UseFont = True
        Me.txtAnualTE.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAnualTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAnualTE.Properties.AutoHeight = False
        Me.txtAnualTE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAnualTE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtAnualTE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAnualTE.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtAnualTE.Properties.MaskSettings.Set("mask", "c")
        Me.txtAnualTE.Properties.NullText = "0"
        Me.txtAnualTE.Properties.ReadOnly = True
        Me.txtAnualTE.Properties.UseMaskAsDisplayFormat = True
        Me.txtAnualTE.Size = New System.Drawing.Size(162, 36)
        Me.txtAnualTE.TabIndex = 2283
        Me.txtAnualTE.Tag = ""
        '
        'txtAnualPC
        '
        Me.txtAnualPC.EditValue = ""
        Me.txtAnualPC.Enabled = False
        Me.txtAnualPC.Location = New System.Drawing.Point(957, 31)
        Me.txtAnualPC.Name = "txtAnualPC"
        Me.txtAnualPC.Properties.AccessibleName = "Importe"
        Me.txtAnualPC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnualPC.Properties.Appearance.Options.UseFont = True
        Me.txtAnualPC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAnualPC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAnualPC.Properties.AutoHeight = False
        Me.txtAnualPC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAnualPC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtAnualPC.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAnualPC.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtAnualPC.Properties.MaskSettings.Set("mask", "c")
        Me.txtAnualPC.Properties.NullText = "0"
        Me.txtAnualPC.Properties.ReadOnly = True
        Me.txtAnualPC.Properties.UseMaskAsDisplayFormat = True
        Me.txtAnualPC.Size = New System.Drawing.Size(162, 36)
        Me.txtAnualPC.TabIndex = 2281
        Me.txtAnualPC.Tag = ""
        '
        'txtMensualTE
        '
        Me.txtMensualTE.EditValue = ""
        Me.txtMensualTE.Enabled = False
        Me.txtMensualTE.Location = New System.Drawing.Point(382, 73)
        Me.txtMensualTE.Name = "txtMensualTE"
        Me.txtMensualTE.Properties.AccessibleName = "Importe"
        Me.txtMensualTE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensualTE.Properties.Appearance.Options.UseFont = True
        Me.txtMensualTE.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMensualTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMensualTE.Properties.AutoHeight = False
        Me.txtMensualTE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMensualTE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtMensualTE.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMensualTE.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtMensualTE.Properties.MaskSettings.Set("mask", "c")
        Me.txtMensualTE.Properties.NullText = "0"
        Me.txtMensualTE.Properties.ReadOnly = True
        Me.txtMensualTE.Properties.UseMaskAsDisplayFormat = True
        Me.txtMensualTE.Size = New System.Drawing.Size(162, 36)
        Me.txtMensualTE.TabIndex = 2280
        Me.txtMensualTE.Tag = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(123, 41)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(220, 17)
        Me.LabelControl6.TabIndex = 2268
        Me.LabelControl6.Text = "OBJETIVO MARGEN BRUTO ANUAL:"
        '
        'TabComerciales
        '
        Me.TabComerciales.Caption = "COMERCIALES"
        Me.TabComerciales.Controls.Add(Me.grdPresupuestos)
        Me.TabComerciales.Controls.Add(Me.PanelControl4)
        Me.TabComerciales.Controls.Add(Me.grdRepres)
        Me.TabComerciales.Name = "TabComerciales"
        Me.TabComerciales.Size = New System.Drawing.Size(1897, 902)
        '
        'grdPresupuestos
        '
        Me.grdPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPresupuestos.Location = New System.Drawing.Point(0, 429)
        Me.grdPresupuestos.MainView = Me.grdPresupuestosView
        Me.grdPresupuestos.Name = "grdPresupuestos"
        Me.grdPresupuestos.Size = New System.Drawing.Size(1897, 473)
        Me.grdPresupuestos.TabIndex = 2258
        Me.grdPresupuestos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPresupuestosView})
        Me.grdPresupuestos.Visible = False
        '
        'grdPresupuestosView
        '
        Me.grdPresupuestosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPresupuestosBand})
        Me.grdPresupuestosView.GridControl = Me.grdPresupuestos
        Me.grdPresupuestosView.Name = "grdPresupuestosView"
        Me.grdPresupuestosView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdPresupuestosView.OptionsView.ShowGroupPanel = False
        Me.grdPresupuestosView.OptionsView.ShowViewCaption = True
        '
        'grdPresupuestosBand
        '
        Me.grdPresupuestosBand.Name = "grdPresupuestosBand"
        Me.grdPresupuestosBand.VisibleIndex = 0
        '
        'grdFacFaltaConseguirView
        '
        Me.grdFacFaltaConseguirView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdConseguidoBand})
        Me.grdFacFaltaConseguirView.GridControl = Me.grdFacFaltaConseguir
        Me.grdFacFaltaConseguirView.Name = "grdFacFaltaConseguirView"
        Me.grdFacFaltaConseguirView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdFacFaltaConseguirView.OptionsView.ShowGroupPanel = False
        Me.grdFacFaltaConseguirView.OptionsView.ShowViewCaption = True
        Me.grdFacFaltaConseguirView.ViewCaption = "OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR"
        '
        'grdFacFaltaConseguir
        '
        Me.grdFacFaltaConseguir.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdFacFaltaConseguir.Location = New System.Drawing.Point(2, 284)
        Me.grdFacFaltaConseguir.MainView = Me.grdFacFaltaConseguirView
        Me.grdFacFaltaConseguir.Name = "grdFacFaltaConseguir"
        Me.grdFacFaltaConseguir.Size = New System.Drawing.Size(1893, 94)
        Me.grdFacFaltaConseguir.TabIndex = 2257
        Me.grdFacFaltaConseguir.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdFacFaltaConseguirView})
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(155, 227)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(25, 17)
        Me.LabelControl17.TabIndex = 2266
        Me.LabelControl17.Text = "BAI:"
        '
        'txtNumeroVentas
        '
        Me.txtNumeroVentas.EditValue = "1"
        Me.txtNumeroVentas.EnterMoveNextControl = True
        Me.txtNumeroVentas.Location = New System.Drawing.Point(822, 34)
        Me.txtNumeroVentas.Name = "txtNumeroVentas"
        Me.txtNumeroVentas.Properties.AccessibleName = "Entero"
        Me.txtNumeroVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroVentas.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroVentas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumeroVentas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNumeroVentas.Properties.AutoHeight = False
        Me.txtNumeroVentas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumeroVentas.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumeroVentas.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumeroVentas.Properties.NullText = "0"
        Me.txtNumeroVentas.Size = New System.Drawing.Size(86, 23)
        Me.txtNumeroVentas.TabIndex = 1
        Me.txtNumeroVentas.Tag = ""
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl89.Appearance.Options.UseBackColor = True
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.Location = New System.Drawing.Point(849, 15)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl89.TabIndex = 1707
        Me.LabelControl89.Text = "Nº VENTAS"
        '
        'lblCoste
        '
        Me.lblCoste.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCoste.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoste.Appearance.Options.UseBackColor = True
        Me.lblCoste.Appearance.Options.UseFont = True
        Me.lblCoste.Location = New System.Drawing.Point(964, 15)
        Me.lblCoste.Name = "lblCoste"
        Me.lblCoste.Size = New System.Drawing.Size(35, 15)
        Me.lblCoste.TabIndex = 1706
        Me.lblCoste.Text = "COSTE"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(21, 273)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(159, 17)
        Me.LabelControl16.TabIndex = 2268
        Me.LabelControl16.Text = "IMPUESTOS SOCIEDADES:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(504, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(52, 15)
        Me.LabelControl1.TabIndex = 1709
        Me.LabelControl1.Text = "Concepto"
        '
        'txtConcepto
        '
        Me.txtConcepto.EditValue = ""
        Me.txtConcepto.Location = New System.Drawing.Point(504, 34)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepto.Properties.AutoHeight = False
        Me.txtConcepto.Size = New System.Drawing.Size(312, 23)
        Me.txtConcepto.TabIndex = 0
        Me.txtConcepto.Tag = ""
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(1055, 15)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl2.TabIndex = 1713
        Me.LabelControl2.Text = "VENTA"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseBackColor = True
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(18, 731)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(210, 15)
        Me.LabelControl22.TabIndex = 2273
        Me.LabelControl22.Text = "* BDI = Beneficio Después de Impuestos"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseBackColor = True
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(18, 710)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(196, 15)
        Me.LabelControl21.TabIndex = 2272
        Me.LabelControl21.Text = "* BAI = Beneficio Antes de Impuestos"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(18, 689)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(165, 15)
        Me.LabelControl20.TabIndex = 2271
        Me.LabelControl20.Text = "* MB = Margen Beneficio Bruto"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseBackColor = True
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(154, 319)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(26, 17)
        Me.LabelControl19.TabIndex = 2270
        Me.LabelControl19.Text = "BDI:"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.cmdguardarResumen)
        Me.PanelControl3.Controls.Add(Me.txtBdiR)
        Me.PanelControl3.Controls.Add(Me.txtTotalVentaR)
        Me.PanelControl3.Controls.Add(Me.txtImpSociedadR)
        Me.PanelControl3.Controls.Add(Me.LabelControl22)
        Me.PanelControl3.Controls.Add(Me.txtBaiR)
        Me.PanelControl3.Controls.Add(Me.LabelControl21)
        Me.PanelControl3.Controls.Add(Me.txtGastosDirectos)
        Me.PanelControl3.Controls.Add(Me.LabelControl20)
        Me.PanelControl3.Controls.Add(Me.txtMargenBrutoR)
        Me.PanelControl3.Controls.Add(Me.LabelControl19)
        Me.PanelControl3.Controls.Add(Me.LabelControl16)
        Me.PanelControl3.Controls.Add(Me.LabelControl17)
        Me.PanelControl3.Controls.Add(Me.LabelControl18)
        Me.PanelControl3.Controls.Add(Me.LabelControl15)
        Me.PanelControl3.Controls.Add(Me.LabelControl13)
        Me.PanelControl3.Controls.Add(Me.LabelControl12)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(1472, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(423, 822)
        Me.PanelControl3.TabIndex = 2256
        '
        'txtBdiR
        '
        Me.txtBdiR.EditValue = ""
        Me.txtBdiR.Location = New System.Drawing.Point(192, 309)
        Me.txtBdiR.Name = "txtBdiR"
        Me.txtBdiR.Properties.AccessibleName = "Importe"
        Me.txtBdiR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBdiR.Properties.Appearance.Options.UseFont = True
        Me.txtBdiR.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBdiR.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBdiR.Properties.AutoHeight = False
        Me.txtBdiR.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBdiR.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBdiR.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBdiR.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBdiR.Properties.MaskSettings.Set("mask", "c")
        Me.txtBdiR.Properties.NullText = "0"
        Me.txtBdiR.Properties.UseMaskAsDisplayFormat = True
        Me.txtBdiR.Size = New System.Drawing.Size(162, 36)
        Me.txtBdiR.TabIndex = 2279
        Me.txtBdiR.Tag = ""
        '
        'txtTotalVentaR
        '
        Me.txtTotalVentaR.EditValue = ""
        Me.txtTotalVentaR.Enabled = False
        Me.txtTotalVentaR.Location = New System.Drawing.Point(192, 79)
        Me.txtTotalVentaR.Name = "txtTotalVentaR"
        Me.txtTotalVentaR.Properties.AccessibleName = "Importe"
        Me.txtTotalVentaR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalVentaR.Properties.Appearance.Options.UseFont = True
        Me.txtTotalVentaR.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalVentaR.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalVentaR.Properties.AutoHeight = False
        Me.txtTotalVentaR.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalVentaR.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalVentaR.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalVentaR.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalVentaR.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalVentaR.Properties.NullText = "0"
        Me.txtTotalVentaR.Properties.ReadOnly = True
        Me.txtTotalVentaR.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalVentaR.Size = New System.Drawing.Size(162, 36)
        Me.txtTotalVentaR.TabIndex = 2274
        Me.txtTotalVentaR.Tag = ""
        '
        'txtImpSociedadR
        '
        Me.txtImpSociedadR.EditValue = ""
        Me.txtImpSociedadR.Location = New System.Drawing.Point(192, 263)
        Me.txtImpSociedadR.Name = "txtImpSociedadR"
        Me.txtImpSociedadR.Properties.AccessibleName = "Importe"
        Me.txtImpSociedadR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpSociedadR.Properties.Appearance.Options.UseFont = True
        Me.txtImpSociedadR.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpSociedadR.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpSociedadR.Properties.AutoHeight = False
        Me.txtImpSociedadR.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpSociedadR.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpSociedadR.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpSociedadR.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpSociedadR.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpSociedadR.Properties.NullText = "0"
        Me.txtImpSociedadR.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpSociedadR.Size = New System.Drawing.Size(162, 36)
        Me.txtImpSociedadR.TabIndex = 2278
        Me.txtImpSociedadR.Tag = ""
        '
        'txtBaiR
        '
        Me.txtBaiR.EditValue = ""
        Me.txtBaiR.Location = New System.Drawing.Point(192, 217)
        Me.txtBaiR.Name = "txtBaiR"
        Me.txtBaiR.Properties.AccessibleName = "Importe"
        Me.txtBaiR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaiR.Properties.Appearance.Options.UseFont = True
        Me.txtBaiR.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaiR.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaiR.Properties.AutoHeight = False
        Me.txtBaiR.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaiR.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaiR.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBaiR.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBaiR.Properties.MaskSettings.Set("mask", "c")
        Me.txtBaiR.Properties.NullText = "0"
        Me.txtBaiR.Properties.UseMaskAsDisplayFormat = True
        Me.txtBaiR.Size = New System.Drawing.Size(162, 36)
        Me.txtBaiR.TabIndex = 2277
        Me.txtBaiR.Tag = ""
        '
        'txtGastosDirectos
        '
        Me.txtGastosDirectos.EditValue = ""
        Me.txtGastosDirectos.Location = New System.Drawing.Point(192, 171)
        Me.txtGastosDirectos.Name = "txtGastosDirectos"
        Me.txtGastosDirectos.Properties.AccessibleName = "Importe"
        Me.txtGastosDirectos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastosDirectos.Properties.Appearance.Options.UseFont = True
        Me.txtGastosDirectos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGastosDirectos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGastosDirectos.Properties.AutoHeight = False
        Me.txtGastosDirectos.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosDirectos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtGastosDirectos.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGastosDirectos.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtGastosDirectos.Properties.MaskSettings.Set("mask", "c")
        Me.txtGastosDirectos.Properties.NullText = "0"
        Me.txtGastosDirectos.Properties.UseMaskAsDisplayFormat = True
        Me.txtGastosDirectos.Size = New System.Drawing.Size(162, 36)
        Me.txtGastosDirectos.TabIndex = 2276
        Me.txtGastosDirectos.Tag = ""
        '
        'txtMargenBrutoR
        '
        Me.txtMargenBrutoR.EditValue = ""
        Me.txtMargenBrutoR.Enabled = False
        Me.txtMargenBrutoR.Location = New System.Drawing.Point(192, 125)
        Me.txtMargenBrutoR.Name = "txtMargenBrutoR"
        Me.txtMargenBrutoR.Properties.AccessibleName = "Importe"
        Me.txtMargenBrutoR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargenBrutoR.Properties.Appearance.Options.UseFont = True
        Me.txtMargenBrutoR.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMargenBrutoR.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMargenBrutoR.Properties.AutoHeight = False
        Me.txtMargenBrutoR.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMargenBrutoR.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtMargenBrutoR.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMargenBrutoR.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtMargenBrutoR.Properties.MaskSettings.Set("mask", "c")
        Me.txtMargenBrutoR.Properties.NullText = "0"
        Me.txtMargenBrutoR.Properties.ReadOnly = True
        Me.txtMargenBrutoR.Properties.UseMaskAsDisplayFormat = True
        Me.txtMargenBrutoR.Size = New System.Drawing.Size(162, 36)
        Me.txtMargenBrutoR.TabIndex = 2275
        Me.txtMargenBrutoR.Tag = ""
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(60, 181)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(120, 17)
        Me.LabelControl18.TabIndex = 2264
        Me.LabelControl18.Text = "GASTOS DIRECTOS:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(74, 135)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(106, 17)
        Me.LabelControl15.TabIndex = 2262
        Me.LabelControl15.Text = "MARGEN BRUTO:"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(40, 89)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(140, 17)
        Me.LabelControl13.TabIndex = 2258
        Me.LabelControl13.Text = "TOTAL FACTURACIÓN:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Location = New System.Drawing.Point(134, 40)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(148, 21)
        Me.LabelControl12.TabIndex = 2254
        Me.LabelControl12.Text = "RESUMEN TOTALES"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.grdEstrategia)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 108)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1897, 826)
        Me.PanelControl2.TabIndex = 2260
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = ""
        Me.slueGrupos.Location = New System.Drawing.Point(52, 34)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Size = New System.Drawing.Size(446, 23)
        Me.slueGrupos.TabIndex = 0
        Me.slueGrupos.Tag = ""
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabEstrategia)
        Me.TabPane.Controls.Add(Me.TabCierreMensual)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Location = New System.Drawing.Point(0, 0)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabEstrategia, Me.TabCierreMensual})
        Me.TabPane.RegularSize = New System.Drawing.Size(1897, 969)
        Me.TabPane.SelectedPage = Me.TabEstrategia
        Me.TabPane.Size = New System.Drawing.Size(1897, 969)
        Me.TabPane.TabIndex = 2257
        Me.TabPane.Text = "TabPane2"
        '
        'TabEstrategia
        '
        Me.TabEstrategia.Caption = "Estrategia Comercial"
        Me.TabEstrategia.Controls.Add(Me.PanelControl2)
        Me.TabEstrategia.Controls.Add(Me.PanelControl1)
        Me.TabEstrategia.ImageOptions.SvgImage = CType(resources.GetObject("TabEstrategia.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabEstrategia.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabEstrategia.Name = "TabEstrategia"
        Me.TabEstrategia.Size = New System.Drawing.Size(1897, 934)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ctlBuscar)
        Me.PanelControl1.Controls.Add(Me.txtVenta)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.cmdOKConcepto)
        Me.PanelControl1.Controls.Add(Me.cmdCancelConcepto)
        Me.PanelControl1.Controls.Add(Me.txtConcepto)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.txtNumeroVentas)
        Me.PanelControl1.Controls.Add(Me.cmdBuscarGrupo)
        Me.PanelControl1.Controls.Add(Me.LabelControl89)
        Me.PanelControl1.Controls.Add(Me.LabelControl43)
        Me.PanelControl1.Controls.Add(Me.lblCoste)
        Me.PanelControl1.Controls.Add(Me.slueGrupos)
        Me.PanelControl1.Controls.Add(Me.txtCoste)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1897, 108)
        Me.PanelControl1.TabIndex = 2259
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdEstrategia
        Me.ctlBuscar.Location = New System.Drawing.Point(26, 75)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem6.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.ctlBuscar.Properties.Client = Me.grdEstrategia
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2259
        '
        'txtVenta
        '
        Me.txtVenta.EditValue = "0"
        Me.txtVenta.Location = New System.Drawing.Point(1005, 34)
        Me.txtVenta.Name = "txtVenta"
        Me.txtVenta.Properties.AccessibleName = "Precio"
        Me.txtVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenta.Properties.Appearance.Options.UseFont = True
        Me.txtVenta.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVenta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtVenta.Properties.AutoHeight = False
        Me.txtVenta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtVenta.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtVenta.Properties.MaskSettings.Set("mask", "c")
        Me.txtVenta.Properties.NullText = "0"
        Me.txtVenta.Size = New System.Drawing.Size(86, 23)
        Me.txtVenta.TabIndex = 3
        Me.txtVenta.Tag = ""
        '
        'cmdOKConcepto
        '
        Me.cmdOKConcepto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKConcepto.Appearance.Options.UseFont = True
        Me.cmdOKConcepto.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKConcepto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKConcepto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKConcepto.Location = New System.Drawing.Point(1097, 34)
        Me.cmdOKConcepto.Name = "cmdOKConcepto"
        Me.cmdOKConcepto.Size = New System.Drawing.Size(22, 23)
        Me.cmdOKConcepto.TabIndex = 4
        Me.cmdOKConcepto.TabStop = False
        '
        'cmdCancelConcepto
        '
        Me.cmdCancelConcepto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelConcepto.Appearance.Options.UseFont = True
        Me.cmdCancelConcepto.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelConcepto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelConcepto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelConcepto.Location = New System.Drawing.Point(1125, 34)
        Me.cmdCancelConcepto.Name = "cmdCancelConcepto"
        Me.cmdCancelConcepto.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelConcepto.TabIndex = 5
        Me.cmdCancelConcepto.TabStop = False
        '
        'cmdBuscarGrupo
        '
        Me.cmdBuscarGrupo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBuscarGrupo.Appearance.Options.UseFont = True
        Me.cmdBuscarGrupo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdBuscarGrupo.ImageOptions.SvgImage = CType(resources.GetObject("cmdBuscarGrupo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBuscarGrupo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBuscarGrupo.Location = New System.Drawing.Point(26, 34)
        Me.cmdBuscarGrupo.Name = "cmdBuscarGrupo"
        Me.cmdBuscarGrupo.Size = New System.Drawing.Size(25, 23)
        Me.cmdBuscarGrupo.TabIndex = 2254
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(52, 15)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(51, 17)
        Me.LabelControl43.TabIndex = 2253
        Me.LabelControl43.Text = "GRUPOS"
        '
        'txtCoste
        '
        Me.txtCoste.EditValue = "0"
        Me.txtCoste.EnterMoveNextControl = True
        Me.txtCoste.Location = New System.Drawing.Point(913, 34)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Properties.AccessibleName = "Precio"
        Me.txtCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Properties.Appearance.Options.UseFont = True
        Me.txtCoste.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCoste.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCoste.Properties.AutoHeight = False
        Me.txtCoste.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCoste.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCoste.Properties.MaskSettings.Set("mask", "c")
        Me.txtCoste.Properties.NullText = "0"
        Me.txtCoste.Size = New System.Drawing.Size(86, 23)
        Me.txtCoste.TabIndex = 2
        Me.txtCoste.Tag = ""
        '
        'TabCierreMensual
        '
        Me.TabCierreMensual.Caption = "Cierre Comercial"
        Me.TabCierreMensual.Controls.Add(Me.TabPane1)
        Me.TabCierreMensual.ImageOptions.SvgImage = CType(resources.GetObject("TabCierreMensual.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCierreMensual.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCierreMensual.Name = "TabCierreMensual"
        Me.TabCierreMensual.Size = New System.Drawing.Size(1897, 934)
        '
        'TabPane1
        '
        Me.TabPane1.Controls.Add(Me.TabNavigationPage1)
        Me.TabPane1.Controls.Add(Me.TabComerciales)
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane1.Location = New System.Drawing.Point(0, 0)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabNavigationPage1, Me.TabComerciales})
        Me.TabPane1.RegularSize = New System.Drawing.Size(1897, 934)
        Me.TabPane1.SelectedPage = Me.TabNavigationPage1
        Me.TabPane1.Size = New System.Drawing.Size(1897, 934)
        Me.TabPane1.TabIndex = 2268
        Me.TabPane1.Text = "TabPane1"
        Me.TabPane1.Visible = False
        '
        'TabNavigationPage1
        '
        Me.TabNavigationPage1.Caption = "OBJETIVOS"
        Me.TabNavigationPage1.Controls.Add(Me.TabPane2)
        Me.TabNavigationPage1.Controls.Add(Me.LabelControl11)
        Me.TabNavigationPage1.Controls.Add(Me.ChartComparativa)
        Me.TabNavigationPage1.Name = "TabNavigationPage1"
        Me.TabNavigationPage1.Size = New System.Drawing.Size(1897, 902)
        '
        'TabPane2
        '
        Me.TabPane2.Controls.Add(Me.TabNavigationPage3)
        Me.TabPane2.Controls.Add(Me.TabNavigationPage4)
        Me.TabPane2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane2.Location = New System.Drawing.Point(0, 238)
        Me.TabPane2.Name = "TabPane2"
        Me.TabPane2.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabNavigationPage3, Me.TabNavigationPage4})
        Me.TabPane2.RegularSize = New System.Drawing.Size(1897, 664)
        Me.TabPane2.SelectedPage = Me.TabNavigationPage3
        Me.TabPane2.Size = New System.Drawing.Size(1897, 664)
        Me.TabPane2.TabIndex = 2271
        Me.TabPane2.Text = "TabPane2"
        '
        'TabNavigationPage3
        '
        Me.TabNavigationPage3.Caption = "FACTURACIÓN"
        Me.TabNavigationPage3.Controls.Add(Me.PanelControl5)
        Me.TabNavigationPage3.Name = "TabNavigationPage3"
        Me.TabNavigationPage3.Size = New System.Drawing.Size(1897, 632)
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.LabelControl14)
        Me.PanelControl5.Controls.Add(Me.LabelControl23)
        Me.PanelControl5.Controls.Add(Me.LabelControl24)
        Me.PanelControl5.Controls.Add(Me.grdObjFacSuper)
        Me.PanelControl5.Controls.Add(Me.grdFacFaltaConseguir)
        Me.PanelControl5.Controls.Add(Me.grdObjFacConseguidos)
        Me.PanelControl5.Controls.Add(Me.grdFacConseguida)
        Me.PanelControl5.Controls.Add(Me.grdObjetivosFac)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1897, 632)
        Me.PanelControl5.TabIndex = 2269
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Location = New System.Drawing.Point(6, 520)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(427, 12)
        Me.LabelControl14.TabIndex = 2276
        Me.LabelControl14.Text = "OBJETIVOS FACTURACIÓN SUPERADOS = FACTURACIÓN CONSEGUIDA - OBJETIVOS FACTURACIÓN"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl23.Appearance.Options.UseBackColor = True
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseForeColor = True
        Me.LabelControl23.Location = New System.Drawing.Point(6, 499)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(482, 12)
        Me.LabelControl23.TabIndex = 2275
        Me.LabelControl23.Text = "OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR = OBJETIVOS FACTURACIÓN - FACTURACIÓN CONSEGUIDA"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.Options.UseForeColor = True
        Me.LabelControl24.Location = New System.Drawing.Point(6, 478)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(461, 12)
        Me.LabelControl24.TabIndex = 2274
        Me.LabelControl24.Text = "OBJETIVOS FACTURACIÓN CONSEGUIDOS = FACTURACIÓN CONSEGUIDA / OBJETIVOS FACTURACIÓN * 100"
        '
        'grdObjFacSuper
        '
        Me.grdObjFacSuper.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdObjFacSuper.Location = New System.Drawing.Point(2, 378)
        Me.grdObjFacSuper.MainView = Me.grdObjFacSuperView
        Me.grdObjFacSuper.Name = "grdObjFacSuper"
        Me.grdObjFacSuper.Size = New System.Drawing.Size(1893, 94)
        Me.grdObjFacSuper.TabIndex = 2265
        Me.grdObjFacSuper.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdObjFacSuperView})
        '
        'grdObjFacSuperView
        '
        Me.grdObjFacSuperView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandSuperados})
        Me.grdObjFacSuperView.GridControl = Me.grdObjFacSuper
        Me.grdObjFacSuperView.Name = "grdObjFacSuperView"
        Me.grdObjFacSuperView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdObjFacSuperView.OptionsView.ShowGroupPanel = False
        Me.grdObjFacSuperView.OptionsView.ShowViewCaption = True
        Me.grdObjFacSuperView.ViewCaption = "OBJETIVOS FACTURACIÓN SUPERADOS"
        '
        'GridBandSuperados
        '
        Me.GridBandSuperados.Name = "GridBandSuperados"
        Me.GridBandSuperados.VisibleIndex = 0
        '
        'cmdguardarResumen
        '
        Me.cmdguardarResumen.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdguardarResumen.Appearance.Options.UseFont = True
        Me.cmdguardarResumen.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdguardarResumen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdguardarResumen.Location = New System.Drawing.Point(267, 377)
        Me.cmdguardarResumen.Name = "cmdguardarResumen"
        Me.cmdguardarResumen.Size = New System.Drawing.Size(87, 34)
        Me.cmdguardarResumen.TabIndex = 2280
        Me.cmdguardarResumen.TabStop = False
        Me.cmdguardarResumen.Text = "Guardar"
        '
        'ctlEstrategiaComercial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabPane)
        Me.Name = "ctlEstrategiaComercial"
        Me.Size = New System.Drawing.Size(1897, 969)
        CType(Me.grdMBConseguidoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMBConseguido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjMBConseguidosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjMBConseguidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMBFaltaConseguirView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMBFaltaConseguir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjMBSuperView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjMBSuper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.grdObjetivosMB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjetivosMBView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage4.ResumeLayout(False)
        CType(Me.grdObjetivosFacView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjetivosFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacConseguidaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacConseguida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjFacConseguidosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjFacConseguidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRepresView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRepres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scPresupuestos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEstrategia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEstrategiaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartComparativa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.txtMensualPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnualTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnualPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensualTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabComerciales.ResumeLayout(False)
        CType(Me.grdPresupuestos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPresupuestosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacFaltaConseguirView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacFaltaConseguir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroVentas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtBdiR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalVentaR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpSociedadR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaiR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGastosDirectos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMargenBrutoR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabEstrategia.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCierreMensual.ResumeLayout(False)
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane1.ResumeLayout(False)
        Me.TabNavigationPage1.ResumeLayout(False)
        CType(Me.TabPane2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane2.ResumeLayout(False)
        Me.TabNavigationPage3.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.grdObjFacSuper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdObjFacSuperView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
