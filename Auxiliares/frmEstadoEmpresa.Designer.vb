Partial Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DColumn()
        Dim CreateBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateBarChartItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstadoEmpresa))
        Dim CreateFullStackedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateFullStackedBarChartItem()
        Dim CreateSideBySideFullStackedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBarChartItem()
        Dim CreateSideBySideStackedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateSideBySideStackedBarChartItem()
        Dim CreateStackedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateStackedBarChartItem()
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DColumn()
        Dim CreateBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateBar3DChartItem()
        Dim CreateFullStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateFullStackedBar3DChartItem()
        Dim CreateManhattanBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateManhattanBarChartItem()
        Dim CreateSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBar3DChartItem()
        Dim CreateSideBySideStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateSideBySideStackedBar3DChartItem()
        Dim CreateStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateStackedBar3DChartItem()
        Dim GalleryItemGroup3 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupCylinderColumn()
        Dim CreateCylinderBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateCylinderBar3DChartItem()
        Dim CreateCylinderFullStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateCylinderFullStackedBar3DChartItem()
        Dim CreateCylinderManhattanBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateCylinderManhattanBarChartItem()
        Dim CreateCylinderSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateCylinderSideBySideFullStackedBar3DChartItem()
        Dim CreateCylinderSideBySideStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateCylinderSideBySideStackedBar3DChartItem()
        Dim CreateCylinderStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateCylinderStackedBar3DChartItem()
        Dim GalleryItemGroup4 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupConeColumn()
        Dim CreateConeBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateConeBar3DChartItem()
        Dim CreateConeFullStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateConeFullStackedBar3DChartItem()
        Dim CreateConeManhattanBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateConeManhattanBarChartItem()
        Dim CreateConeSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateConeSideBySideFullStackedBar3DChartItem()
        Dim CreateConeSideBySideStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateConeSideBySideStackedBar3DChartItem()
        Dim CreateConeStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateConeStackedBar3DChartItem()
        Dim GalleryItemGroup5 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPyramidColumn()
        Dim CreatePyramidBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreatePyramidBar3DChartItem()
        Dim CreatePyramidFullStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreatePyramidFullStackedBar3DChartItem()
        Dim CreatePyramidManhattanBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreatePyramidManhattanBarChartItem()
        Dim CreatePyramidSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreatePyramidSideBySideFullStackedBar3DChartItem()
        Dim CreatePyramidSideBySideStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreatePyramidSideBySideStackedBar3DChartItem()
        Dim CreatePyramidStackedBar3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreatePyramidStackedBar3DChartItem()
        Dim GalleryItemGroup6 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DLine()
        Dim CreateLineChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateLineChartItem()
        Dim CreateFullStackedLineChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateFullStackedLineChartItem()
        Dim CreateScatterLineChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateScatterLineChartItem()
        Dim CreateSplineChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateSplineChartItem()
        Dim CreateStackedLineChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateStackedLineChartItem()
        Dim CreateStepLineChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateStepLineChartItem()
        Dim GalleryItemGroup7 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DLine()
        Dim CreateLine3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateLine3DChartItem()
        Dim CreateFullStackedLine3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateFullStackedLine3DChartItem()
        Dim CreateSpline3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateSpline3DChartItem()
        Dim CreateStackedLine3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateStackedLine3DChartItem()
        Dim CreateStepLine3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateStepLine3DChartItem()
        Dim GalleryItemGroup8 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DPie()
        Dim CreatePieChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreatePieChartItem()
        Dim CreateDoughnutChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateDoughnutChartItem()
        Dim CreateNestedDoughnutChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateNestedDoughnutChartItem()
        Dim GalleryItemGroup9 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DPie()
        Dim CreatePie3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreatePie3DChartItem()
        Dim CreateDoughnut3DChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateDoughnut3DChartItem()
        Dim GalleryItemGroup10 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DBar()
        Dim CreateRotatedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateRotatedBarChartItem()
        Dim CreateRotatedFullStackedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateRotatedFullStackedBarChartItem()
        Dim CreateRotatedSideBySideFullStackedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateRotatedSideBySideFullStackedBarChartItem()
        Dim CreateRotatedSideBySideStackedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateRotatedSideBySideStackedBarChartItem()
        Dim CreateRotatedStackedBarChartItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraCharts.UI.CreateRotatedStackedBarChartItem()
        Me.CommandBarGalleryDropDown1 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown2 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown3 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown4 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown5 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown6 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown7 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown8 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown9 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown10 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown11 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown12 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown13 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.CommandBarGalleryDropDown14 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.ChartVtos = New DevExpress.XtraCharts.ChartControl()
        Me.ChartBarController1 = New DevExpress.XtraCharts.UI.ChartBarController(Me.components)
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdAuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ChartComVen = New DevExpress.XtraCharts.ChartControl()
        Me.ChartEstado = New DevExpress.XtraCharts.ChartControl()
        Me.lcgGraficos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand17 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand18 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView18 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand19 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView19 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand20 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBuscarEvol = New DevExpress.XtraEditors.SearchControl()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbVentas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCompras = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbCalcular = New DevExpress.XtraBars.Navigation.NavButton()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.CommandBarGalleryDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarGalleryDropDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartVtos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ChartComVen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGraficos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CtlBuscarEvol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBarGalleryDropDown1
        '
        Me.CommandBarGalleryDropDown1.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown1.Gallery.ColumnCount = 4
        GalleryItemGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateBarChartItem1, CreateFullStackedBarChartItem1, CreateSideBySideFullStackedBarChartItem1, CreateSideBySideStackedBarChartItem1, CreateStackedBarChartItem1})
        CreateBarChartItem1.Caption = "Columnas Agrupadas"
        CreateBarChartItem1.Description = resources.GetString("CreateBarChartItem1.Description")
        CreateBarChartItem1.Hint = resources.GetString("CreateBarChartItem1.Hint")
        CreateFullStackedBarChartItem1.Caption = "Columnas Apiladas 100%"
        CreateFullStackedBarChartItem1.Description = "Compara el porcentaje que cada valor aporta al total a través de las categorías u" &
    "sando rectángulos verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea para resaltar la proporci" &
    "ón de cada serie de datos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateFullStackedBarChartItem1.Hint = "Compara el porcentaje que cada valor aporta al total a través de las categorías u" &
    "sando rectángulos verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea para resaltar la proporci" &
    "ón de cada serie de datos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateSideBySideFullStackedBarChartItem1.Caption = "Columnas Apiladas y Agrupadas 100%"
        CreateSideBySideFullStackedBarChartItem1.Description = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, par" &
    "a poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideFullStackedBarChartItem1.Hint = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, par" &
    "a poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideStackedBarChartItem1.Caption = "Columnas Apiladas Agrupadas"
        CreateSideBySideStackedBarChartItem1.Description = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, par" &
    "a poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideStackedBarChartItem1.Hint = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, par" &
    "a poder apilar las columnas y agruparlas en el mismo eje."
        CreateStackedBarChartItem1.Caption = "Columnas Apiladas"
        CreateStackedBarChartItem1.Description = "Comparar la contribución de cada valor a través de todas las categorías usando rectáng" &
    "ulos verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ideado para resaltar el total de las series" &
    " para una categoría." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateStackedBarChartItem1.Hint = "Comparar la contribución de cada valor a través de todas las categorías usando rectáng" &
    "ulos verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ideado para resaltar el total de las series" &
    " para una categoría." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        GalleryItemGroup2.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateBar3DChartItem1, CreateFullStackedBar3DChartItem1, CreateManhattanBarChartItem1, CreateSideBySideFullStackedBar3DChartItem1, CreateSideBySideStackedBar3DChartItem1, CreateStackedBar3DChartItem1})
        CreateBar3DChartItem1.Caption = "Columnas Agrupadas 3D"
        CreateBar3DChartItem1.Description = "Comparar los valores a través de todas las categorías y mostrar con el formato de " &
    "columnas agrupadas en 3D."
        CreateBar3DChartItem1.Hint = "Comparar los valores a través de todas las categorías y mostrar con el formato de " &
    "columnas agrupadas en 3D."
        CreateFullStackedBar3DChartItem1.Caption = "Columnas Apiladas  3D 100%"
        CreateFullStackedBar3DChartItem1.Description = "Comparar el porcentaje de cada valor a través de todas las categorías y mostrar con el " &
    "formato de columnas apiladas en 3D."
        CreateFullStackedBar3DChartItem1.Hint = "Comparar el porcentaje de cada valor a través de todas las categorías y mostrar con el " &
    "formato de columnas apiladas en 3D."
        CreateManhattanBarChartItem1.Caption = "Columnas 3D"
        CreateManhattanBarChartItem1.Description = "Compara los valores a través de todas las categorías y a través de las series en los tre" &
    "s ejes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea cuando las categoría y las series tienen" &
    " la misma importancia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateManhattanBarChartItem1.Hint = "Compara los valores a través de todas las categorías y a través de las series en los tre" &
    "s ejes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea cuando las categoría y las series tienen" &
    " la misma importancia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateSideBySideFullStackedBar3DChartItem1.Caption = "Columnas Apiladas y Agrupadas 100% en 3D"
        CreateSideBySideFullStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, par" &
    "a poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideFullStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, par" &
    "a poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideStackedBar3DChartItem1.Caption = "Columnas Apiladas Agrupadas en 3D"
        CreateSideBySideStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, par" &
    "a poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, par" &
    "a poder apilar las columnas y agruparlas en el mismo eje."
        CreateStackedBar3DChartItem1.Caption = "Columnas Apiladas en 3D"
        CreateStackedBar3DChartItem1.Description = "Comparar la contribución de cada valor a través de todas las categorías y mostrar con el" &
    " formato de columnas apiladas en 3D."
        CreateStackedBar3DChartItem1.Hint = "Comparar la contribución de cada valor a través de todas las categorías y mostrar con el" &
    " formato de columnas apiladas en 3D."
        GalleryItemGroup3.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateCylinderBar3DChartItem1, CreateCylinderFullStackedBar3DChartItem1, CreateCylinderManhattanBarChartItem1, CreateCylinderSideBySideFullStackedBar3DChartItem1, CreateCylinderSideBySideStackedBar3DChartItem1, CreateCylinderStackedBar3DChartItem1})
        CreateCylinderBar3DChartItem1.Caption = "Cilindros Agrupados"
        CreateCylinderBar3DChartItem1.Description = "Comparar valores a través de las categorías."
        CreateCylinderBar3DChartItem1.Hint = "Comparar valores a través de las categorías."
        CreateCylinderFullStackedBar3DChartItem1.Caption = "Cilindros Apilados 100%"
        CreateCylinderFullStackedBar3DChartItem1.Description = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreateCylinderFullStackedBar3DChartItem1.Hint = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreateCylinderManhattanBarChartItem1.Caption = "Cilindro 3D"
        CreateCylinderManhattanBarChartItem1.Description = "Comparar los valores a través de todas las categorías y mostrar con el formato de c" &
    "ilindros con 3 ejes."
        CreateCylinderManhattanBarChartItem1.Hint = "Comparar los valores a través de todas las categorías y mostrar con el formato de c" &
    "ilindros con 3 ejes."
        CreateCylinderSideBySideFullStackedBar3DChartItem1.Caption = "Cilindros Apilados y Agrupados 100%"
        CreateCylinderSideBySideFullStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Cilindros Apilados y Cilindros Agrupados," &
    " para poder apilar los cilindros y agruparlos en el mismo eje."
        CreateCylinderSideBySideFullStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Cilindros Apilados y Cilindros Agrupados," &
    " para poder apilar los cilindros y agruparlos en el mismo eje."
        CreateCylinderSideBySideStackedBar3DChartItem1.Caption = "Cilindros Apilados y Agrupados"
        CreateCylinderSideBySideStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Cilindros Apilados y Cilindros Agrupados," &
    " para poder apilar los cilindros y agruparlos en el mismo eje."
        CreateCylinderSideBySideStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Cilindros Apilados y Cilindros Agrupados," &
    " para poder apilar los cilindros y agruparlos en el mismo eje."
        CreateCylinderStackedBar3DChartItem1.Caption = "Cilindros Apilados"
        CreateCylinderStackedBar3DChartItem1.Description = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreateCylinderStackedBar3DChartItem1.Hint = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        GalleryItemGroup4.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateConeBar3DChartItem1, CreateConeFullStackedBar3DChartItem1, CreateConeManhattanBarChartItem1, CreateConeSideBySideFullStackedBar3DChartItem1, CreateConeSideBySideStackedBar3DChartItem1, CreateConeStackedBar3DChartItem1})
        CreateConeBar3DChartItem1.Caption = "Conos Agrupados"
        CreateConeBar3DChartItem1.Description = "Comparar valores a través de las categorías."
        CreateConeBar3DChartItem1.Hint = "Comparar valores a través de las categorías."
        CreateConeFullStackedBar3DChartItem1.Caption = "Conos Apilados 100%"
        CreateConeFullStackedBar3DChartItem1.Description = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreateConeFullStackedBar3DChartItem1.Hint = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreateConeManhattanBarChartItem1.Caption = "Cono 3D"
        CreateConeManhattanBarChartItem1.Description = "Comparar los valores a través de todas las categorías y mostrar con el formato de c" &
    "onos con 3 ejes."
        CreateConeManhattanBarChartItem1.Hint = "Comparar los valores a través de todas las categorías y mostrar con el formato de c" &
    "onos con 3 ejes."
        CreateConeSideBySideFullStackedBar3DChartItem1.Caption = "Conos Apilados y Agrupados 100%"
        CreateConeSideBySideFullStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Conos Apilados y Conos Agrupados, para poder a" &
    "pilar los conos y agruparlos en el mismo eje."
        CreateConeSideBySideFullStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Conos Apilados y Conos Agrupados, para poder a" &
    "pilar los conos y agruparlos en el mismo eje."
        CreateConeSideBySideStackedBar3DChartItem1.Caption = "Conos Apilados y Agrupados"
        CreateConeSideBySideStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Conos Apilados y Conos Agrupados, para poder a" &
    "pilar los conos y agruparlos en el mismo eje."
        CreateConeSideBySideStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Conos Apilados y Conos Agrupados, para poder a" &
    "pilar los conos y agruparlos en el mismo eje."
        CreateConeStackedBar3DChartItem1.Caption = "Conos Apilados"
        CreateConeStackedBar3DChartItem1.Description = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreateConeStackedBar3DChartItem1.Hint = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        GalleryItemGroup5.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePyramidBar3DChartItem1, CreatePyramidFullStackedBar3DChartItem1, CreatePyramidManhattanBarChartItem1, CreatePyramidSideBySideFullStackedBar3DChartItem1, CreatePyramidSideBySideStackedBar3DChartItem1, CreatePyramidStackedBar3DChartItem1})
        CreatePyramidBar3DChartItem1.Caption = "Pirámide Agrupado"
        CreatePyramidBar3DChartItem1.Description = "Comparar valores a través de las categorías."
        CreatePyramidBar3DChartItem1.Hint = "Comparar valores a través de las categorías."
        CreatePyramidFullStackedBar3DChartItem1.Caption = "Pirámides Apilados 100%"
        CreatePyramidFullStackedBar3DChartItem1.Description = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreatePyramidFullStackedBar3DChartItem1.Hint = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreatePyramidManhattanBarChartItem1.Caption = "Pirámide en 3D"
        CreatePyramidManhattanBarChartItem1.Description = "Comparar los valores a través de todas las categorías y mostrar con el formato de p" &
    "irámides con 3 ejes."
        CreatePyramidManhattanBarChartItem1.Hint = "Comparar los valores a través de todas las categorías y mostrar con el formato de p" &
    "irámides con 3 ejes."
        CreatePyramidSideBySideFullStackedBar3DChartItem1.Caption = "Pirámides Apilados y Agrupados 100%"
        CreatePyramidSideBySideFullStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Pirámides Apilados y Pirámides Agrupados, " &
    "para poder apilar los pirámides y agruparlos en el mismo eje."
        CreatePyramidSideBySideFullStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Pirámides Apilados y Pirámides Agrupados, " &
    "para poder apilar los pirámides y agruparlos en el mismo eje."
        CreatePyramidSideBySideStackedBar3DChartItem1.Caption = "Pirámides Apilados y Agrupados"
        CreatePyramidSideBySideStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Pirámides Apilados y Pirámides Agrupados, " &
    "para poder apilar los pirámides y agruparlos en el mismo eje."
        CreatePyramidSideBySideStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Pirámides Apilados y Pirámides Agrupados, " &
    "para poder apilar los pirámides y agruparlos en el mismo eje."
        CreatePyramidStackedBar3DChartItem1.Caption = "Pirámide Apilada"
        CreatePyramidStackedBar3DChartItem1.Description = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreatePyramidStackedBar3DChartItem1.Hint = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        Me.CommandBarGalleryDropDown1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1, GalleryItemGroup2, GalleryItemGroup3, GalleryItemGroup4, GalleryItemGroup5})
        Me.CommandBarGalleryDropDown1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown1.Gallery.RowCount = 10
        Me.CommandBarGalleryDropDown1.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown1.Manager = Nothing
        Me.CommandBarGalleryDropDown1.Name = "CommandBarGalleryDropDown1"
        '
        'CommandBarGalleryDropDown2
        '
        Me.CommandBarGalleryDropDown2.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown2.Gallery.ColumnCount = 3
        GalleryItemGroup6.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateLineChartItem1, CreateFullStackedLineChartItem1, CreateScatterLineChartItem1, CreateSplineChartItem1, CreateStackedLineChartItem1, CreateStepLineChartItem1})
        CreateLineChartItem1.Caption = "Línea"
        CreateLineChartItem1.Description = "Mostrar tendencias a través del tiempo (fechas, años) sobre categorías ordenadas." &
    " Sirve para mostrar muchos puntos de datos cuando el orden carece de importancia." &
    ""
        CreateLineChartItem1.Hint = "Mostrar tendencias a través del tiempo (fechas, años) sobre categorías ordenadas." &
    " Sirve para mostrar muchos puntos de datos cuando el orden carece de importancia." &
    ""
        CreateFullStackedLineChartItem1.Caption = "Líneas Apiladas 100%"
        CreateFullStackedLineChartItem1.Description = "Muestra la tendencia de un porcentaje durante un periodo o sobre categorías ordenadas" &
    "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quizás debe considerar usando el gráfico de Área Apilada 100% en" &
    " su lugar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "...."
        CreateFullStackedLineChartItem1.Hint = "Muestra la tendencia de un porcentaje durante un periodo o sobre categorías ordenadas" &
    "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quizás debe considerar usando el gráfico de Área Apilada 100% en" &
    " su lugar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "...."
        CreateScatterLineChartItem1.Caption = "Línea Dispersión"
        CreateScatterLineChartItem1.Description = "Representa puntos de una serie en el mismo orden que la colección."
        CreateScatterLineChartItem1.Hint = "Representa puntos de una serie en el mismo orden que la colección."
        CreateSplineChartItem1.Caption = "Contorno"
        CreateSplineChartItem1.Description = "Tramar una curva ajustada a cada punto de datos de la serie."
        CreateSplineChartItem1.Hint = "Tramar una curva ajustada a cada punto de datos de la serie."
        CreateStackedLineChartItem1.Caption = "Líneas Apiladas"
        CreateStackedLineChartItem1.Description = "Muestra la tendencia de la contribución de cada valor a través del tiempo o por cat" &
    "egorías ordenadas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quizás debería considerar el gráfico de Área " &
    "Apilada en su lugar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateStackedLineChartItem1.Hint = "Muestra la tendencia de la contribución de cada valor a través del tiempo o por cat" &
    "egorías ordenadas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quizás debería considerar el gráfico de Área " &
    "Apilada en su lugar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateStepLineChartItem1.Caption = "Línea Escalonada"
        CreateStepLineChartItem1.Description = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la misma" &
    " serie"
        CreateStepLineChartItem1.Hint = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la misma" &
    " serie"
        GalleryItemGroup7.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateLine3DChartItem1, CreateFullStackedLine3DChartItem1, CreateSpline3DChartItem1, CreateStackedLine3DChartItem1, CreateStepLine3DChartItem1})
        CreateLine3DChartItem1.Caption = "Líneas 3D"
        CreateLine3DChartItem1.Description = "Mostrar cada fila o columna de datos como una cinta en 3 dimensiones en los tres ej" &
    "es."
        CreateLine3DChartItem1.Hint = "Mostrar cada fila o columna de datos como una cinta en 3 dimensiones en los tres ej" &
    "es."
        CreateFullStackedLine3DChartItem1.Caption = "Líneas Apiladas 3D 100%"
        CreateFullStackedLine3DChartItem1.Description = "Muestra todas las series apiladas y se emplea para comparar cuánto contribuye cada ser" &
    "ie al total agregado para los argumentos específicos (por ejemplo porcentajes)."
        CreateFullStackedLine3DChartItem1.Hint = "Muestra todas las series apiladas y se emplea para comparar cuánto contribuye cada ser" &
    "ie al total agregado para los argumentos específicos (por ejemplo porcentajes)."
        CreateSpline3DChartItem1.Caption = "Contorno 3D"
        CreateSpline3DChartItem1.Description = "Tramar una curva ajustada a cada punto de datos de la serie."
        CreateSpline3DChartItem1.Hint = "Tramar una curva ajustada a cada punto de datos de la serie."
        CreateStackedLine3DChartItem1.Caption = "Líneas Apiladas en 3D"
        CreateStackedLine3DChartItem1.Description = "Muestra todos los puntos de las distintas series de modo apilada. Es especialmente ú" &
    "til para comparar cuanto de cada series contribuye al total agregado para los arg" &
    "umentos específicos."
        CreateStackedLine3DChartItem1.Hint = "Muestra todos los puntos de las distintas series de modo apilada. Es especialmente ú" &
    "til para comparar cuanto de cada series contribuye al total agregado para los arg" &
    "umentos específicos."
        CreateStepLine3DChartItem1.Caption = "Línea de Escalones en 3D"
        CreateStepLine3DChartItem1.Description = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la misma" &
    " serie"
        CreateStepLine3DChartItem1.Hint = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la misma" &
    " serie"
        Me.CommandBarGalleryDropDown2.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup6, GalleryItemGroup7})
        Me.CommandBarGalleryDropDown2.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown2.Gallery.RowCount = 4
        Me.CommandBarGalleryDropDown2.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown2.Manager = Nothing
        Me.CommandBarGalleryDropDown2.Name = "CommandBarGalleryDropDown2"
        '
        'CommandBarGalleryDropDown3
        '
        Me.CommandBarGalleryDropDown3.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown3.Gallery.ColumnCount = 3
        GalleryItemGroup8.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePieChartItem1, CreateDoughnutChartItem1, CreateNestedDoughnutChartItem1})
        CreatePieChartItem1.Caption = "Tarta"
        CreatePieChartItem1.Description = resources.GetString("CreatePieChartItem1.Description")
        CreatePieChartItem1.Hint = resources.GetString("CreatePieChartItem1.Hint")
        CreateDoughnutChartItem1.Caption = "Donut"
        CreateDoughnutChartItem1.Description = "Muestra la contribución de cada valor sobre el total como el gráfico de tarta, pero" &
    " permite múltiples series."
        CreateDoughnutChartItem1.Hint = "Muestra la contribución de cada valor sobre el total como el gráfico de tarta, pero" &
    " permite múltiples series."
        CreateNestedDoughnutChartItem1.Caption = "Anidado Donut"
        CreateNestedDoughnutChartItem1.Description = "Mostrar la contribución de cada valor a un total mientras que compararon la serie con u" &
    "na rosquilla anidado en otro."
        CreateNestedDoughnutChartItem1.Hint = "Mostrar la contribución de cada valor a un total mientras que compararon la serie con u" &
    "na rosquilla anidado en otro."
        GalleryItemGroup9.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePie3DChartItem1, CreateDoughnut3DChartItem1})
        CreatePie3DChartItem1.Caption = "Tarta en 3D"
        CreatePie3DChartItem1.Description = "Mostrar la contribución de cada punto sobre un total."
        CreatePie3DChartItem1.Hint = "Mostrar la contribución de cada punto sobre un total."
        CreateDoughnut3DChartItem1.Caption = "Donut en 3D"
        CreateDoughnut3DChartItem1.Description = "Comparar el porcentaje de los valores de la misma categoría y mostrar con el formato de" &
    " tarta, pero con un agujero en medio."
        CreateDoughnut3DChartItem1.Hint = "Comparar el porcentaje de los valores de la misma categoría y mostrar con el formato de" &
    " tarta, pero con un agujero en medio."
        Me.CommandBarGalleryDropDown3.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup8, GalleryItemGroup9})
        Me.CommandBarGalleryDropDown3.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown3.Gallery.RowCount = 2
        Me.CommandBarGalleryDropDown3.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown3.Manager = Nothing
        Me.CommandBarGalleryDropDown3.Name = "CommandBarGalleryDropDown3"
        '
        'CommandBarGalleryDropDown4
        '
        Me.CommandBarGalleryDropDown4.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown4.Gallery.ColumnCount = 3
        GalleryItemGroup10.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateRotatedBarChartItem1, CreateRotatedFullStackedBarChartItem1, CreateRotatedSideBySideFullStackedBarChartItem1, CreateRotatedSideBySideStackedBarChartItem1, CreateRotatedStackedBarChartItem1})
        CreateRotatedBarChartItem1.Caption = "Barras"
        CreateRotatedBarChartItem1.Description = "Insertar un gráfico de barras." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gráfico de barras son los me" &
    "jores gráficos para comparar múltiples valores." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateRotatedBarChartItem1.Hint = "Insertar un gráfico de barras." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gráfico de barras son los me" &
    "jores gráficos para comparar múltiples valores." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateRotatedFullStackedBarChartItem1.Caption = "Barras Apiladas al 100%"
        CreateRotatedFullStackedBarChartItem1.Description = resources.GetString("CreateRotatedFullStackedBarChartItem1.Description")
        CreateRotatedFullStackedBarChartItem1.Hint = resources.GetString("CreateRotatedFullStackedBarChartItem1.Hint")
        CreateRotatedSideBySideFullStackedBarChartItem1.Caption = "Barras Apiladas y Agrupadas 100%"
        CreateRotatedSideBySideFullStackedBarChartItem1.Description = "Combina las ventajas de los gráficos de Barras Apiladas 100% y Barras Agrupadas, pa" &
    "ra poder apilar las barras y agruparlas en el mismo eje."
        CreateRotatedSideBySideFullStackedBarChartItem1.Hint = "Combina las ventajas de los gráficos de Barras Apiladas 100% y Barras Agrupadas, pa" &
    "ra poder apilar las barras y agruparlas en el mismo eje."
        CreateRotatedSideBySideStackedBarChartItem1.Caption = "Barras Apiladas y Agrupadas"
        CreateRotatedSideBySideStackedBarChartItem1.Description = "Combina las ventajas de los gráficos de Barras Apiladas y Barras Agrupadas, para poder" &
    " apilar las barras y agruparlos en el mismo eje."
        CreateRotatedSideBySideStackedBarChartItem1.Hint = "Combina las ventajas de los gráficos de Barras Apiladas y Barras Agrupadas, para poder" &
    " apilar las barras y agruparlos en el mismo eje."
        CreateRotatedStackedBarChartItem1.Caption = "Barras Apiladas"
        CreateRotatedStackedBarChartItem1.Description = "Comparar la contribución de cada valor a través de todas las categorías y mostrar con" &
    " el formato de rectángulos horizontales."
        CreateRotatedStackedBarChartItem1.Hint = "Comparar la contribución de cada valor a través de todas las categorías y mostrar con" &
    " el formato de rectángulos horizontales."
        Me.CommandBarGalleryDropDown4.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup10})
        Me.CommandBarGalleryDropDown4.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown4.Gallery.RowCount = 2
        Me.CommandBarGalleryDropDown4.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown4.Manager = Nothing
        Me.CommandBarGalleryDropDown4.Name = "CommandBarGalleryDropDown4"
        '
        'CommandBarGalleryDropDown5
        '
        Me.CommandBarGalleryDropDown5.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown5.Gallery.ColumnCount = 4
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
