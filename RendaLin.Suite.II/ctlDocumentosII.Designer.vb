Partial Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode6 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode8 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode9 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode10 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode11 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlDocumentosII))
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
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRemesaViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridRemesaBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridCajaViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridCajaBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridTalonViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridTalonBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridVtosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridVtosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridAgrupacionesBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridAgrupacionesViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAsientosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.GridFacturasViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridFacturasBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridAsientosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.tnpDocCliente = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPreV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.pcCli = New DevExpress.XtraEditors.PanelControl()
        Me.lblCli = New DevExpress.XtraEditors.LabelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.chkArchivados = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdSoloPend = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIncluirVinculos = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane3 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbEditarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.lblInfoDoc = New DevExpress.XtraEditors.LabelControl()
        Me.pcPro = New DevExpress.XtraEditors.PanelControl()
        Me.tnpDocProve = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPreC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.lblPro = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRemesaViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCajaViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTalonViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridVtosViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAgrupacionesViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFacturasViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAsientosViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpDocCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcCli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcCli.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArchivados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcPro.SuspendLayout()
        CType(Me.tnpDocProve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridView2.DetailHeight = 500
        Me.BandedGridView2.GridControl = Me.GridControl
        Me.BandedGridView2.Name = "BandedGridView2"
        Me.BandedGridView2.OptionsBehavior.Editable = False
        Me.BandedGridView2.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        Me.GridBand2.Width = 75
        '
        'GridControl
        '
        Me.GridControl.AccessibleDescription = "NOBLOQUEAR"
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.BandedGridView2
        GridLevelNode2.LevelTemplate = Me.BandedGridView3
        GridLevelNode3.LevelTemplate = Me.BandedGridView4
        GridLevelNode4.LevelTemplate = Me.BandedGridView5
        GridLevelNode4.RelationName = "Level5"
        GridLevelNode3.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode4})
        GridLevelNode3.RelationName = "Level4"
        GridLevelNode2.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        GridLevelNode2.RelationName = "Level3"
        GridLevelNode5.LevelTemplate = Me.BandedGridView6
        GridLevelNode5.RelationName = "Level6"
        GridLevelNode6.LevelTemplate = Me.BandedGridView7
        GridLevelNode7.LevelTemplate = Me.BandedGridView8
        GridLevelNode7.RelationName = "Level8"
        GridLevelNode6.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode7})
        GridLevelNode6.RelationName = "Level7"
        GridLevelNode1.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2, GridLevelNode5, GridLevelNode6})
        GridLevelNode1.RelationName = "Level2"
        GridLevelNode8.LevelTemplate = Me.BandedGridView9
        GridLevelNode8.RelationName = "Level9"
        GridLevelNode9.LevelTemplate = Me.BandedGridView10
        GridLevelNode10.LevelTemplate = Me.BandedGridView11
        GridLevelNode10.RelationName = "Level11"
        GridLevelNode9.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode10})
        GridLevelNode9.RelationName = "Level10"
        GridLevelNode11.LevelTemplate = Me.BandedGridView12
        GridLevelNode11.RelationName = "Level12"
        Me.GridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode8, GridLevelNode9, GridLevelNode11})
        Me.GridControl.Location = New System.Drawing.Point(20, 118)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1857, 583)
        Me.GridControl.TabIndex = 1712
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView9, Me.BandedGridView10, Me.BandedGridView11, Me.BandedGridView12, Me.BandedGridView1, Me.BandedGridView3, Me.BandedGridView4, Me.BandedGridView5, Me.BandedGridView6, Me.BandedGridView7, Me.BandedGridView8, Me.BandedGridView2})
        Me.GridControl.Visible = False
        '
        'BandedGridView9
        '
        Me.BandedGridView9.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand9})
        Me.BandedGridView9.DetailHeight = 500
        Me.BandedGridView9.GridControl = Me.GridControl
        Me.BandedGridView9.Name = "BandedGridView9"
        Me.BandedGridView9.OptionsBehavior.Editable = False
        Me.BandedGridView9.OptionsView.ShowGroupPanel = False
        '
        'GridBand9
        '
        Me.GridBand9.Caption = "GridBand9"
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.VisibleIndex = 0
        '
        'BandedGridView10
        '
        Me.BandedGridView10.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand10})
        Me.BandedGridView10.DetailHeight = 500
        Me.BandedGridView10.GridControl = Me.GridControl
        Me.BandedGridView10.Name = "BandedGridView10"
        Me.BandedGridView10.OptionsBehavior.Editable = False
        Me.BandedGridView10.OptionsView.ShowGroupPanel = False
        '
        'GridBand10
        '
        Me.GridBand10.Caption = "GridBand10"
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.VisibleIndex = 0
        '
        'BandedGridView11
        '
        Me.BandedGridView11.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand11})
        Me.BandedGridView11.DetailHeight = 500
        Me.BandedGridView11.GridControl = Me.GridControl
        Me.BandedGridView11.Name = "BandedGridView11"
        Me.BandedGridView11.OptionsBehavior.Editable = False
        Me.BandedGridView11.OptionsView.ShowGroupPanel = False
        '
        'GridBand11
        '
        Me.GridBand11.Caption = "GridBand11"
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.VisibleIndex = 0
        '
        'BandedGridView12
        '
        Me.BandedGridView12.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand12})
        Me.BandedGridView12.DetailHeight = 500
        Me.BandedGridView12.GridControl = Me.GridControl
        Me.BandedGridView12.Name = "BandedGridView12"
        Me.BandedGridView12.OptionsBehavior.Editable = False
        Me.BandedGridView12.OptionsView.ShowGroupPanel = False
        '
        'GridBand12
        '
        Me.GridBand12.Caption = "GridBand12"
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.VisibleIndex = 0
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.DetailHeight = 800
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsFind.FindDelay = 100
        Me.BandedGridView1.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.[And]
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        Me.BandedGridView1.OptionsView.ShowViewCaption = True
        Me.BandedGridView1.ViewCaption = "..."
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 75
        '
        'BandedGridView3
        '
        Me.BandedGridView3.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5})
        Me.BandedGridView3.DetailHeight = 500
        Me.BandedGridView3.GridControl = Me.GridControl
        Me.BandedGridView3.Name = "BandedGridView3"
        Me.BandedGridView3.OptionsBehavior.Editable = False
        Me.BandedGridView3.OptionsView.ShowGroupPanel = False
        '
        'GridBand5
        '
        Me.GridBand5.Caption = "GridBand5"
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.VisibleIndex = 0
        '
        'BandedGridView4
        '
        Me.BandedGridView4.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6})
        Me.BandedGridView4.DetailHeight = 500
        Me.BandedGridView4.GridControl = Me.GridControl
        Me.BandedGridView4.Name = "BandedGridView4"
        Me.BandedGridView4.OptionsBehavior.Editable = False
        Me.BandedGridView4.OptionsView.ShowGroupPanel = False
        '
        'GridBand6
        '
        Me.GridBand6.Caption = "GridBand6"
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.VisibleIndex = 0
        '
        'BandedGridView5
        '
        Me.BandedGridView5.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7})
        Me.BandedGridView5.DetailHeight = 500
        Me.BandedGridView5.GridControl = Me.GridControl
        Me.BandedGridView5.Name = "BandedGridView5"
        Me.BandedGridView5.OptionsBehavior.Editable = False
        Me.BandedGridView5.OptionsView.ShowGroupPanel = False
        '
        'GridBand7
        '
        Me.GridBand7.Caption = "GridBand7"
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.VisibleIndex = 0
        '
        'BandedGridView6
        '
        Me.BandedGridView6.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand4})
        Me.BandedGridView6.DetailHeight = 500
        Me.BandedGridView6.GridControl = Me.GridControl
        Me.BandedGridView6.Name = "BandedGridView6"
        Me.BandedGridView6.OptionsBehavior.Editable = False
        Me.BandedGridView6.OptionsView.ShowGroupPanel = False
        '
        'GridBand4
        '
        Me.GridBand4.Caption = "GridBand4"
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.VisibleIndex = 0
        '
        'BandedGridView7
        '
        Me.BandedGridView7.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand3})
        Me.BandedGridView7.DetailHeight = 500
        Me.BandedGridView7.GridControl = Me.GridControl
        Me.BandedGridView7.Name = "BandedGridView7"
        Me.BandedGridView7.OptionsBehavior.Editable = False
        Me.BandedGridView7.OptionsView.ShowGroupPanel = False
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "GridBand3"
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.VisibleIndex = 0
        Me.GridBand3.Width = 150
        '
        'BandedGridView8
        '
        Me.BandedGridView8.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand8})
        Me.BandedGridView8.DetailHeight = 500
        Me.BandedGridView8.GridControl = Me.GridControl
        Me.BandedGridView8.Name = "BandedGridView8"
        Me.BandedGridView8.OptionsBehavior.Editable = False
        Me.BandedGridView8.OptionsView.ShowGroupPanel = False
        '
        'GridBand8
        '
        Me.GridBand8.Caption = "GridBand8"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.VisibleIndex = 0
        '
        'GridRemesaViewT
        '
        Me.GridRemesaViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridRemesaBandT})
        Me.GridRemesaViewT.Name = "GridRemesaViewT"
        Me.GridRemesaViewT.OptionsBehavior.Editable = False
        Me.GridRemesaViewT.OptionsView.ShowGroupPanel = False
        '
        'GridRemesaBandT
        '
        Me.GridRemesaBandT.Name = "GridRemesaBandT"
        Me.GridRemesaBandT.VisibleIndex = 0
        '
        'GridCajaViewT
        '
        Me.GridCajaViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridCajaBandT})
        Me.GridCajaViewT.Name = "GridCajaViewT"
        Me.GridCajaViewT.OptionsBehavior.Editable = False
        Me.GridCajaViewT.OptionsView.ShowGroupPanel = False
        '
        'GridCajaBandT
        '
        Me.GridCajaBandT.Name = "GridCajaBandT"
        Me.GridCajaBandT.VisibleIndex = 0
        '
        'GridTalonViewT
        '
        Me.GridTalonViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridTalonBandT})
        Me.GridTalonViewT.Name = "GridTalonViewT"
        Me.GridTalonViewT.OptionsBehavior.Editable = False
        Me.GridTalonViewT.OptionsView.ShowGroupPanel = False
        '
        'GridTalonBandT
        '
        Me.GridTalonBandT.Name = "GridTalonBandT"
        Me.GridTalonBandT.VisibleIndex = 0
        '
        'GridVtosViewT
        '
        Me.GridVtosViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridVtosBandT})
        Me.GridVtosViewT.Name = "GridVtosViewT"
        Me.GridVtosViewT.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsBehavior.Editable = False
        Me.GridVtosViewT.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsClipboard.AllowExcelFormat = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsClipboard.CopyColumnHeaders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsFind.FindDelay = 100
        Me.GridVtosViewT.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridVtosViewT.OptionsView.ColumnAutoWidth = False
        Me.GridVtosViewT.OptionsView.ShowGroupPanel = False
        '
        'GridVtosBandT
        '
        Me.GridVtosBandT.AppearanceHeader.Options.UseFont = True
        Me.GridVtosBandT.Name = "GridVtosBandT"
        Me.GridVtosBandT.VisibleIndex = 0
        Me.GridVtosBandT.Width = 75
        '
        'GridAgrupacionesBandT
        '
        Me.GridAgrupacionesBandT.Name = "GridAgrupacionesBandT"
        Me.GridAgrupacionesBandT.VisibleIndex = 0
        '
        'GridAgrupacionesViewT
        '
        Me.GridAgrupacionesViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAgrupacionesBandT})
        Me.GridAgrupacionesViewT.Name = "GridAgrupacionesViewT"
        Me.GridAgrupacionesViewT.OptionsBehavior.Editable = False
        Me.GridAgrupacionesViewT.OptionsView.ShowGroupPanel = False
        '
        'GridAsientosBandT
        '
        Me.GridAsientosBandT.Name = "GridAsientosBandT"
        Me.GridAsientosBandT.VisibleIndex = 0
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'GridFacturasViewT
        '
        Me.GridFacturasViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridFacturasBandT})
        Me.GridFacturasViewT.Name = "GridFacturasViewT"
        Me.GridFacturasViewT.OptionsBehavior.Editable = False
        Me.GridFacturasViewT.OptionsView.ShowGroupPanel = False
        '
        'GridFacturasBandT
        '
        Me.GridFacturasBandT.Name = "GridFacturasBandT"
        Me.GridFacturasBandT.VisibleIndex = 0
        Me.GridFacturasBandT.Width = 75
        '
        'GridAsientosViewT
        '
        Me.GridAsientosViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAsientosBandT})
        Me.GridAsientosViewT.Name = "GridAsientosViewT"
        Me.GridAsientosViewT.OptionsBehavior.Editable = False
        Me.GridAsientosViewT.OptionsView.ShowGroupPanel = False
        '
        'tnpDocCliente
        '
        Me.tnpDocCliente.Appearance.Options.UseFont = True
        Me.tnpDocCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.tnpDocCliente.Buttons.Add(Me.nbPreV)
        Me.tnpDocCliente.Buttons.Add(Me.nbPedV)
        Me.tnpDocCliente.Buttons.Add(Me.nbAlbV)
        Me.tnpDocCliente.Buttons.Add(Me.nbFacV)
        Me.tnpDocCliente.DefaultCategory.Name = "TileNavCategory3"
        Me.tnpDocCliente.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tnpDocCliente.Location = New System.Drawing.Point(2, 15)
        Me.tnpDocCliente.Name = "tnpDocCliente"
        Me.tnpDocCliente.Size = New System.Drawing.Size(366, 18)
        Me.tnpDocCliente.TabIndex = 1706
        Me.tnpDocCliente.Text = "1"
        '
        'nbPreV
        '
        Me.nbPreV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPreV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbPreV.Appearance.Options.UseFont = True
        Me.nbPreV.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPreV.AppearanceDisabled.Options.UseFont = True
        Me.nbPreV.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPreV.AppearanceHovered.Options.UseFont = True
        Me.nbPreV.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPreV.AppearanceSelected.Options.UseFont = True
        Me.nbPreV.Caption = "Presupuestos"
        Me.nbPreV.Name = "nbPreV"
        '
        'nbPedV
        '
        Me.nbPedV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbPedV.Appearance.Options.UseFont = True
        Me.nbPedV.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPedV.AppearanceDisabled.Options.UseFont = True
        Me.nbPedV.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPedV.AppearanceHovered.Options.UseFont = True
        Me.nbPedV.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPedV.AppearanceSelected.Options.UseFont = True
        Me.nbPedV.Caption = "Pedidos"
        Me.nbPedV.Name = "nbPedV"
        '
        'nbAlbV
        '
        Me.nbAlbV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAlbV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbAlbV.Appearance.Options.UseFont = True
        Me.nbAlbV.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAlbV.AppearanceDisabled.Options.UseFont = True
        Me.nbAlbV.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAlbV.AppearanceHovered.Options.UseFont = True
        Me.nbAlbV.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAlbV.AppearanceSelected.Options.UseFont = True
        Me.nbAlbV.Caption = "Albaranes"
        Me.nbAlbV.Name = "nbAlbV"
        '
        'nbFacV
        '
        Me.nbFacV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbFacV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFacV.Appearance.Options.UseFont = True
        Me.nbFacV.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbFacV.AppearanceDisabled.Options.UseFont = True
        Me.nbFacV.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbFacV.AppearanceHovered.Options.UseFont = True
        Me.nbFacV.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbFacV.AppearanceSelected.Options.UseFont = True
        Me.nbFacV.Caption = "Facturas"
        Me.nbFacV.Name = "nbFacV"
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'pcCli
        '
        Me.pcCli.Controls.Add(Me.tnpDocCliente)
        Me.pcCli.Controls.Add(Me.lblCli)
        Me.pcCli.Location = New System.Drawing.Point(321, 77)
        Me.pcCli.Name = "pcCli"
        Me.pcCli.Size = New System.Drawing.Size(370, 35)
        Me.pcCli.TabIndex = 1711
        '
        'lblCli
        '
        Me.lblCli.Appearance.Options.UseFont = True
        Me.lblCli.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCli.Location = New System.Drawing.Point(2, 2)
        Me.lblCli.Name = "lblCli"
        Me.lblCli.Size = New System.Drawing.Size(47, 13)
        Me.lblCli.TabIndex = 2282
        Me.lblCli.Text = "CLIENTES"
        Me.lblCli.Visible = False
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridControl
        Me.scBuscar.Location = New System.Drawing.Point(6, 81)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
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
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su es" &
    "tado Original"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem6.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.GridControl
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(284, 26)
        Me.scBuscar.TabIndex = 2281
        '
        'chkArchivados
        '
        Me.chkArchivados.EnterMoveNextControl = True
        Me.chkArchivados.Location = New System.Drawing.Point(1073, 79)
        Me.chkArchivados.Name = "chkArchivados"
        Me.chkArchivados.Properties.AccessibleDescription = "NOBLOQUEAR"
        Me.chkArchivados.Properties.AccessibleName = ""
        Me.chkArchivados.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkArchivados.Properties.Appearance.Options.UseFont = True
        Me.chkArchivados.Properties.Appearance.Options.UseTextOptions = True
        Me.chkArchivados.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkArchivados.Properties.AutoHeight = False
        Me.chkArchivados.Properties.Caption = "Documentos Archivados"
        Me.chkArchivados.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkArchivados.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkArchivados.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArchivados.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkArchivados.Size = New System.Drawing.Size(99, 31)
        Me.chkArchivados.TabIndex = 1713
        Me.chkArchivados.Tag = ""
        Me.chkArchivados.Visible = False
        '
        'cmdSoloPend
        '
        Me.cmdSoloPend.AccessibleDescription = "NOBLOQUEAR"
        Me.cmdSoloPend.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSoloPend.Appearance.Options.UseFont = True
        Me.cmdSoloPend.Appearance.Options.UseTextOptions = True
        Me.cmdSoloPend.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdSoloPend.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdSoloPend.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdSoloPend.ImageOptions.Image = CType(resources.GetObject("cmdSoloPend.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSoloPend.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.cmdSoloPend.Location = New System.Drawing.Point(1195, 79)
        Me.cmdSoloPend.Name = "cmdSoloPend"
        Me.cmdSoloPend.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdSoloPend.Size = New System.Drawing.Size(185, 31)
        Me.cmdSoloPend.TabIndex = 1682
        Me.cmdSoloPend.Text = "Mostrar Sólo Pendientes"
        Me.cmdSoloPend.Visible = False
        '
        'cmdIncluirVinculos
        '
        Me.cmdIncluirVinculos.AccessibleDescription = "NOBLOQUEAR"
        Me.cmdIncluirVinculos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluirVinculos.Appearance.Options.UseFont = True
        Me.cmdIncluirVinculos.Appearance.Options.UseTextOptions = True
        Me.cmdIncluirVinculos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdIncluirVinculos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdIncluirVinculos.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdIncluirVinculos.ImageOptions.Image = CType(resources.GetObject("cmdIncluirVinculos.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdIncluirVinculos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.cmdIncluirVinculos.Location = New System.Drawing.Point(1386, 79)
        Me.cmdIncluirVinculos.Name = "cmdIncluirVinculos"
        Me.cmdIncluirVinculos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdIncluirVinculos.Size = New System.Drawing.Size(185, 31)
        Me.cmdIncluirVinculos.TabIndex = 1683
        Me.cmdIncluirVinculos.Text = "Documentos Vinculados"
        Me.cmdIncluirVinculos.Visible = False
        '
        'PanelControl10
        '
        Me.PanelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl10.Appearance.Options.UseBackColor = True
        Me.PanelControl10.Controls.Add(Me.TileNavPane3)
        Me.PanelControl10.Controls.Add(Me.lblInfoDoc)
        Me.PanelControl10.Controls.Add(Me.pcPro)
        Me.PanelControl10.Controls.Add(Me.pcCli)
        Me.PanelControl10.Controls.Add(Me.cmdSoloPend)
        Me.PanelControl10.Controls.Add(Me.chkArchivados)
        Me.PanelControl10.Controls.Add(Me.scBuscar)
        Me.PanelControl10.Controls.Add(Me.cmdIncluirVinculos)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1857, 118)
        Me.PanelControl10.TabIndex = 1713
        '
        'TileNavPane3
        '
        Me.TileNavPane3.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane3.Buttons.Add(Me.nbEditarRejilla)
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory5"
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Location = New System.Drawing.Point(1577, 81)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(127, 26)
        Me.TileNavPane3.TabIndex = 2283
        '
        'nbEditarRejilla
        '
        Me.nbEditarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbEditarRejilla.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbEditarRejilla.Appearance.Options.UseFont = True
        Me.nbEditarRejilla.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbEditarRejilla.AppearanceDisabled.Options.UseFont = True
        Me.nbEditarRejilla.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbEditarRejilla.AppearanceHovered.Options.UseFont = True
        Me.nbEditarRejilla.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbEditarRejilla.AppearanceSelected.Options.UseFont = True
        Me.nbEditarRejilla.Caption = "Editar Rejilla"
        Me.nbEditarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("nbEditarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEditarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEditarRejilla.Name = "nbEditarRejilla"
        '
        'lblInfoDoc
        '
        Me.lblInfoDoc.Appearance.BackColor = System.Drawing.Color.White
        Me.lblInfoDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc.Appearance.Options.UseBackColor = True
        Me.lblInfoDoc.Appearance.Options.UseFont = True
        Me.lblInfoDoc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc.Location = New System.Drawing.Point(0, 5)
        Me.lblInfoDoc.Name = "lblInfoDoc"
        Me.lblInfoDoc.Size = New System.Drawing.Size(284, 48)
        Me.lblInfoDoc.TabIndex = 2282
        Me.lblInfoDoc.Text = "DOCUMENTOS"
        '
        'pcPro
        '
        Me.pcPro.Controls.Add(Me.tnpDocProve)
        Me.pcPro.Controls.Add(Me.lblPro)
        Me.pcPro.Location = New System.Drawing.Point(697, 77)
        Me.pcPro.Name = "pcPro"
        Me.pcPro.Size = New System.Drawing.Size(370, 35)
        Me.pcPro.TabIndex = 1723
        '
        'tnpDocProve
        '
        Me.tnpDocProve.Appearance.Options.UseFont = True
        Me.tnpDocProve.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.tnpDocProve.Buttons.Add(Me.nbPreC)
        Me.tnpDocProve.Buttons.Add(Me.nbPedC)
        Me.tnpDocProve.Buttons.Add(Me.nbAlbC)
        Me.tnpDocProve.Buttons.Add(Me.nbFacC)
        Me.tnpDocProve.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpDocProve.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocProve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tnpDocProve.Location = New System.Drawing.Point(2, 15)
        Me.tnpDocProve.Name = "tnpDocProve"
        Me.tnpDocProve.Size = New System.Drawing.Size(366, 18)
        Me.tnpDocProve.TabIndex = 1723
        Me.tnpDocProve.Text = "1"
        '
        'nbPreC
        '
        Me.nbPreC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPreC.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbPreC.Appearance.Options.UseFont = True
        Me.nbPreC.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPreC.AppearanceDisabled.Options.UseFont = True
        Me.nbPreC.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPreC.AppearanceHovered.Options.UseFont = True
        Me.nbPreC.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPreC.AppearanceSelected.Options.UseFont = True
        Me.nbPreC.Caption = "Presupuestos"
        Me.nbPreC.Name = "nbPreC"
        '
        'nbPedC
        '
        Me.nbPedC.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbPedC.Appearance.Options.UseFont = True
        Me.nbPedC.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPedC.AppearanceDisabled.Options.UseFont = True
        Me.nbPedC.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPedC.AppearanceHovered.Options.UseFont = True
        Me.nbPedC.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPedC.AppearanceSelected.Options.UseFont = True
        Me.nbPedC.Caption = "Pedidos"
        Me.nbPedC.Name = "nbPedC"
        '
        'nbAlbC
        '
        Me.nbAlbC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAlbC.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbAlbC.Appearance.Options.UseFont = True
        Me.nbAlbC.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAlbC.AppearanceDisabled.Options.UseFont = True
        Me.nbAlbC.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAlbC.AppearanceHovered.Options.UseFont = True
        Me.nbAlbC.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAlbC.AppearanceSelected.Options.UseFont = True
        Me.nbAlbC.Caption = "Albaranes"
        Me.nbAlbC.Name = "nbAlbC"
        '
        'nbFacC
        '
        Me.nbFacC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbFacC.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFacC.Appearance.Options.UseFont = True
        Me.nbFacC.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbFacC.AppearanceDisabled.Options.UseFont = True
        Me.nbFacC.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbFacC.AppearanceHovered.Options.UseFont = True
        Me.nbFacC.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbFacC.AppearanceSelected.Options.UseFont = True
        Me.nbFacC.Caption = "Facturas"
        Me.nbFacC.Name = "nbFacC"
        '
        'lblPro
        '
        Me.lblPro.Appearance.Options.UseFont = True
        Me.lblPro.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPro.Location = New System.Drawing.Point(2, 2)
        Me.lblPro.Name = "lblPro"
        Me.lblPro.Size = New System.Drawing.Size(77, 13)
        Me.lblPro.TabIndex = 2282
        Me.lblPro.Text = "PROVEEDORES"
        Me.lblPro.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(1877, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(20, 721)
        Me.LabelControl3.TabIndex = 1720
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 721)
        Me.LabelControl2.TabIndex = 1719
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 701)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1857, 20)
        Me.LabelControl4.TabIndex = 1721
        '
        'ctlDocumentosII
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.PanelControl10)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Name = "ctlDocumentosII"
        Me.Size = New System.Drawing.Size(1897, 721)
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRemesaViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCajaViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTalonViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridVtosViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAgrupacionesViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFacturasViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAsientosViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpDocCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcCli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcCli.ResumeLayout(False)
        Me.pcCli.PerformLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArchivados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcPro.ResumeLayout(False)
        Me.pcPro.PerformLayout()
        CType(Me.tnpDocProve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
