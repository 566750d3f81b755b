Partial Class frmWeddingPlanner
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode6 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode8 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWeddingPlanner))
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions28 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdPreV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPreVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdGrupos = New DevExpress.XtraGrid.GridControl()
        Me.grdPedV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPedVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlbVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFacV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdPreC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPreCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdPedC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPedCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlbCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFacC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdGruposView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdGruposBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.CtlBarraMto = New ctlBarraMtoFicheros()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContacto = New DevExpress.XtraEditors.TextEdit()
        Me.txtWeddingPlanner = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.txtWeb = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelContacto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbweb = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdRegAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRegSiguiente = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage9 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grdPreV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPedV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlbV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPreC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPedC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlbC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeddingPlanner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelContacto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdPreV
        '
        Me.grdPreV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPreVBand})
        Me.grdPreV.GridControl = Me.grdGrupos
        Me.grdPreV.Name = "grdPreV"
        Me.grdPreV.OptionsView.ShowGroupPanel = False
        '
        'grdPreVBand
        '
        Me.grdPreVBand.Caption = "GridBand1"
        Me.grdPreVBand.Name = "grdPreVBand"
        Me.grdPreVBand.VisibleIndex = 0
        '
        'grdGrupos
        '
        Me.grdGrupos.AllowDrop = True
        Me.grdGrupos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdPreV
        GridLevelNode1.RelationName = "PresupuestoV"
        GridLevelNode2.LevelTemplate = Me.grdPedV
        GridLevelNode2.RelationName = "PedidoV"
        GridLevelNode3.LevelTemplate = Me.grdAlbV
        GridLevelNode3.RelationName = "AlbaranV"
        GridLevelNode4.LevelTemplate = Me.grdFacV
        GridLevelNode4.RelationName = "FacturaV"
        GridLevelNode5.LevelTemplate = Me.grdPreC
        GridLevelNode5.RelationName = "PresupuestoC"
        GridLevelNode6.LevelTemplate = Me.grdPedC
        GridLevelNode6.RelationName = "PedidoC"
        GridLevelNode7.LevelTemplate = Me.grdAlbC
        GridLevelNode7.RelationName = "AlbaranC"
        GridLevelNode8.LevelTemplate = Me.grdFacC
        GridLevelNode8.RelationName = "FacturaC"
        Me.grdGrupos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3, GridLevelNode4, GridLevelNode5, GridLevelNode6, GridLevelNode7, GridLevelNode8})
        Me.grdGrupos.Location = New System.Drawing.Point(20, 344)
        Me.grdGrupos.MainView = Me.grdGruposView
        Me.grdGrupos.Name = "grdGrupos"
        Me.grdGrupos.Size = New System.Drawing.Size(1742, 419)
        Me.grdGrupos.TabIndex = 1424
        Me.grdGrupos.UseEmbeddedNavigator = True
        Me.grdGrupos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPedV, Me.grdAlbV, Me.grdFacV, Me.grdPreC, Me.grdPedC, Me.grdAlbC, Me.grdFacC, Me.grdGruposView, Me.grdPreV})
        Me.grdGrupos.Visible = False
        '
        'grdPedV
        '
        Me.grdPedV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPedVBand})
        Me.grdPedV.GridControl = Me.grdGrupos
        Me.grdPedV.Name = "grdPedV"
        Me.grdPedV.OptionsView.ShowGroupPanel = False
        '
        'grdPedVBand
        '
        Me.grdPedVBand.Caption = "GridBand2"
        Me.grdPedVBand.Name = "grdPedVBand"
        Me.grdPedVBand.VisibleIndex = 0
        '
        'grdAlbV
        '
        Me.grdAlbV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlbVBand})
        Me.grdAlbV.GridControl = Me.grdGrupos
        Me.grdAlbV.Name = "grdAlbV"
        Me.grdAlbV.OptionsView.ShowGroupPanel = False
        '
        'grdAlbVBand
        '
        Me.grdAlbVBand.Caption = "GridBand3"
        Me.grdAlbVBand.Name = "grdAlbVBand"
        Me.grdAlbVBand.VisibleIndex = 0
        '
        'grdFacV
        '
        Me.grdFacV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdFacVBand})
        Me.grdFacV.GridControl = Me.grdGrupos
        Me.grdFacV.Name = "grdFacV"
        Me.grdFacV.OptionsView.ShowGroupPanel = False
        '
        'grdFacVBand
        '
        Me.grdFacVBand.Caption = "GridBand4"
        Me.grdFacVBand.Name = "grdFacVBand"
        Me.grdFacVBand.VisibleIndex = 0
        '
        'grdPreC
        '
        Me.grdPreC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPreCBand})
        Me.grdPreC.GridControl = Me.grdGrupos
        Me.grdPreC.Name = "grdPreC"
        Me.grdPreC.OptionsView.ShowGroupPanel = False
        '
        'grdPreCBand
        '
        Me.grdPreCBand.Caption = "GridBand1"
        Me.grdPreCBand.Name = "grdPreCBand"
        Me.grdPreCBand.VisibleIndex = 0
        '
        'grdPedC
        '
        Me.grdPedC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPedCBand})
        Me.grdPedC.GridControl = Me.grdGrupos
        Me.grdPedC.Name = "grdPedC"
        Me.grdPedC.OptionsView.ShowGroupPanel = False
        '
        'grdPedCBand
        '
        Me.grdPedCBand.Caption = "GridBand2"
        Me.grdPedCBand.Name = "grdPedCBand"
        Me.grdPedCBand.VisibleIndex = 0
        '
        'grdAlbC
        '
        Me.grdAlbC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlbCBand})
        Me.grdAlbC.GridControl = Me.grdGrupos
        Me.grdAlbC.Name = "grdAlbC"
        Me.grdAlbC.OptionsView.ShowGroupPanel = False
        '
        'grdAlbCBand
        '
        Me.grdAlbCBand.Caption = "GridBand3"
        Me.grdAlbCBand.Name = "grdAlbCBand"
        Me.grdAlbCBand.VisibleIndex = 0
        '
        'grdFacC
        '
        Me.grdFacC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdFacCBand})
        Me.grdFacC.GridControl = Me.grdGrupos
        Me.grdFacC.Name = "grdFacC"
        Me.grdFacC.OptionsView.ShowGroupPanel = False
        '
        'grdFacCBand
        '
        Me.grdFacCBand.Caption = "GridBand4"
        Me.grdFacCBand.Name = "grdFacCBand"
        Me.grdFacCBand.VisibleIndex = 0
        '
        'grdGruposView
        '
        Me.grdGruposView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdGruposBand})
        Me.grdGruposView.GridControl = Me.grdGrupos
        Me.grdGruposView.Name = "grdGruposView"
        Me.grdGruposView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdGruposView.OptionsFind.FindDelay = 100
        Me.grdGruposView.OptionsView.ShowGroupPanel = False
        '
        'grdGruposBand
        '
        Me.grdGruposBand.Name = "grdGruposBand"
        Me.grdGruposBand.VisibleIndex = 0
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1782, 783)
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CtlBusquedas1.Appearance.Options.UseFont = True
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1782, 783)
        Me.CtlBusquedas1.TabIndex = 1
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdGrupos
        Me.ctlBuscar.Location = New System.Drawing.Point(23, 227)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions23.SvgImage = CType(ComponentResourceManager.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions23.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem23.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem23.Text = "Activar Filtros"
        ToolTipItem23.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip23.Items.Add(ToolTipItem23)
        EditorButtonImageOptions24.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions24.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem24.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem24.Text = "Exportar a Excel"
        ToolTipItem24.Text = "Exporta la Rejilla a Excel"
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip24.Items.Add(ToolTipItem24)
        EditorButtonImageOptions25.ImageUri.Uri = "Save"
        EditorButtonImageOptions25.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem25.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem25.Text = "Guardar Rejilla"
        ToolTipItem25.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip25.Items.Add(ToolTipTitleItem25)
        SuperToolTip25.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip25.Items.Add(ToolTipItem25)
        EditorButtonImageOptions26.SvgImage = CType(ComponentResourceManager.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions26.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem26.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem26.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem26.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su es" &
    "tado Original"
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip26.Items.Add(ToolTipItem26)
        EditorButtonImageOptions27.SvgImage = CType(ComponentResourceManager.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions27.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem27.Text = "Agrupar Celdas"
        ToolTipItem27.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem27.Text = "Combina las Celdas de igual Valor"
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        SuperToolTip27.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip27.Items.Add(ToolTipItem27)
        EditorButtonImageOptions28.Image = CType(ComponentResourceManager.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem28.Text = "Quitar Filtros"
        ToolTipItem28.ImageOptions.Image = CType(ComponentResourceManager.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem28.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip28.Items.Add(ToolTipItem28)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip23, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip24, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip25, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip26, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip27, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions28, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip28, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.Client = Me.grdGrupos
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 29)
        Me.ctlBuscar.TabIndex = 2243
        '
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New System.Drawing.Point(646, 191)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Size = New System.Drawing.Size(128, 23)
        Me.txtMovil.TabIndex = 12
        Me.txtMovil.Tag = "strMovil"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(156, 783)
        Me.CtlBarraMto.TabIndex = 1427
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(420, 195)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl8.TabIndex = 375
        Me.LabelControl8.Text = "Tel. - Móvil:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(422, 57)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(52, 15)
        Me.LabelControl11.TabIndex = 1390
        Me.LabelControl11.Text = "Contacto:"
        '
        'txtContacto
        '
        Me.txtContacto.EditValue = ""
        Me.txtContacto.EnterMoveNextControl = True
        Me.txtContacto.Location = New System.Drawing.Point(512, 53)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContacto.Properties.Appearance.Options.UseFont = True
        Me.txtContacto.Properties.AutoHeight = False
        Me.txtContacto.Size = New System.Drawing.Size(356, 23)
        Me.txtContacto.TabIndex = 2
        Me.txtContacto.Tag = "strContacto"
        Me.txtContacto.ToolTipTitle = "Contacto"
        '
        'txtWeddingPlanner
        '
        Me.txtWeddingPlanner.EditValue = ""
        Me.txtWeddingPlanner.EnterMoveNextControl = True
        Me.txtWeddingPlanner.Location = New System.Drawing.Point(512, 25)
        Me.txtWeddingPlanner.Name = "txtWeddingPlanner"
        Me.txtWeddingPlanner.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeddingPlanner.Properties.Appearance.Options.UseFont = True
        Me.txtWeddingPlanner.Properties.AutoHeight = False
        Me.txtWeddingPlanner.Size = New System.Drawing.Size(499, 23)
        Me.txtWeddingPlanner.TabIndex = 1
        Me.txtWeddingPlanner.Tag = "strWeddingPlanner"
        Me.txtWeddingPlanner.ToolTipTitle = "Cliente"
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl51.Location = New System.Drawing.Point(512, 3)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(109, 16)
        Me.LabelControl51.TabIndex = 359
        Me.LabelControl51.Text = "Wedding Planner"
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.Location = New System.Drawing.Point(23, 25)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picFoto.Size = New System.Drawing.Size(343, 189)
        Me.picFoto.TabIndex = 1383
        Me.picFoto.Tag = "imgFoto"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(874, 57)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(18, 15)
        Me.LabelControl9.TabIndex = 377
        Me.LabelControl9.Text = "Tel:"
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(512, 145)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Size = New System.Drawing.Size(499, 23)
        Me.txtEmail.TabIndex = 8
        Me.txtEmail.Tag = "strEmail"
        Me.txtEmail.ToolTipTitle = "E-mail"
        '
        'txtPais
        '
        Me.txtPais.EditValue = ""
        Me.txtPais.EnterMoveNextControl = True
        Me.txtPais.Location = New System.Drawing.Point(889, 122)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Size = New System.Drawing.Size(122, 23)
        Me.txtPais.TabIndex = 7
        Me.txtPais.Tag = "strPais"
        Me.txtPais.ToolTipTitle = "País"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(422, 149)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl6.TabIndex = 371
        Me.LabelControl6.Text = "E-mail:"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(512, 122)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Size = New System.Drawing.Size(375, 23)
        Me.txtProvincia.TabIndex = 6
        Me.txtProvincia.Tag = "strProvincia"
        Me.txtProvincia.ToolTipTitle = "Provincia"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(422, 126)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 15)
        Me.LabelControl4.TabIndex = 368
        Me.LabelControl4.Text = "Provincia - País:"
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(156, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
        Me.NavigationMAIN.Size = New System.Drawing.Size(1782, 783)
        Me.NavigationMAIN.TabIndex = 1428
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 50
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 5
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.grdGrupos)
        Me.NavigationPage2.Controls.Add(Me.LabelControl24)
        Me.NavigationPage2.Controls.Add(Me.LabelControl25)
        Me.NavigationPage2.Controls.Add(Me.LabelControl26)
        Me.NavigationPage2.Controls.Add(Me.PanelControl2)
        Me.NavigationPage2.Controls.Add(Me.PanelControl1)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1782, 783)
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl24.Location = New System.Drawing.Point(20, 763)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(1742, 20)
        Me.LabelControl24.TabIndex = 2305
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl25.Location = New System.Drawing.Point(0, 344)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(20, 439)
        Me.LabelControl25.TabIndex = 2303
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl26.Location = New System.Drawing.Point(1762, 344)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(20, 439)
        Me.LabelControl26.TabIndex = 2304
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.ctlBuscar)
        Me.PanelControl2.Controls.Add(Me.memNotas)
        Me.PanelControl2.Controls.Add(Me.txtWeb)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.txtCodigo)
        Me.PanelControl2.Controls.Add(Me.txtMovil)
        Me.PanelControl2.Controls.Add(Me.txtTel)
        Me.PanelControl2.Controls.Add(Me.LabelControl11)
        Me.PanelControl2.Controls.Add(Me.txtContacto)
        Me.PanelControl2.Controls.Add(Me.txtWeddingPlanner)
        Me.PanelControl2.Controls.Add(Me.LabelControl51)
        Me.PanelControl2.Controls.Add(Me.picFoto)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.txtEmail)
        Me.PanelControl2.Controls.Add(Me.txtPais)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.txtProvincia)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.txtPoblacion)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.txtTelContacto)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.txtCodPos)
        Me.PanelControl2.Controls.Add(Me.txtDomicilio)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 83)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1782, 261)
        Me.PanelControl2.TabIndex = 1423
        '
        'memNotas
        '
        Me.memNotas.EditValue = ""
        Me.memNotas.Location = New System.Drawing.Point(1099, 25)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(399, 189)
        Me.memNotas.TabIndex = 1718
        Me.memNotas.Tag = "memNotas"
        Me.memNotas.ToolTipTitle = "Notas del Documento"
        '
        'txtWeb
        '
        Me.txtWeb.EditValue = ""
        Me.txtWeb.EnterMoveNextControl = True
        Me.txtWeb.Location = New System.Drawing.Point(512, 168)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Properties.Appearance.Options.UseFont = True
        Me.txtWeb.Properties.AutoHeight = False
        Me.txtWeb.Size = New System.Drawing.Size(499, 23)
        Me.txtWeb.TabIndex = 1710
        Me.txtWeb.Tag = "strWeb"
        Me.txtWeb.ToolTipTitle = "Web"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(422, 172)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(27, 15)
        Me.LabelControl1.TabIndex = 1711
        Me.LabelControl1.Text = "Web:"
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(899, 216)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCodigo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigo.Size = New System.Drawing.Size(44, 22)
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.Tag = "numIdWPlanner"
        Me.txtCodigo.ToolTipTitle = "Código"
        Me.txtCodigo.Visible = False
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(512, 191)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(128, 23)
        Me.txtTel.TabIndex = 11
        Me.txtTel.Tag = "strTel"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(562, 99)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Size = New System.Drawing.Size(449, 23)
        Me.txtPoblacion.TabIndex = 5
        Me.txtPoblacion.Tag = "strPoblacion"
        Me.txtPoblacion.ToolTipTitle = "Población"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(422, 103)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(91, 15)
        Me.LabelControl3.TabIndex = 366
        Me.LabelControl3.Text = "C.P.  - Población:"
        '
        'txtTelContacto
        '
        Me.txtTelContacto.EditValue = ""
        Me.txtTelContacto.EnterMoveNextControl = True
        Me.txtTelContacto.Location = New System.Drawing.Point(899, 53)
        Me.txtTelContacto.Name = "txtTelContacto"
        Me.txtTelContacto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelContacto.Properties.Appearance.Options.UseFont = True
        Me.txtTelContacto.Properties.AutoHeight = False
        Me.txtTelContacto.Size = New System.Drawing.Size(112, 23)
        Me.txtTelContacto.TabIndex = 13
        Me.txtTelContacto.Tag = "strTelContacto"
        Me.txtTelContacto.ToolTipTitle = "Telefono Contacto"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(422, 80)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl2.TabIndex = 364
        Me.LabelControl2.Text = "Domicilio:"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(512, 99)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Size = New System.Drawing.Size(48, 23)
        Me.txtCodPos.TabIndex = 4
        Me.txtCodPos.Tag = "strCodPos"
        Me.txtCodPos.ToolTipTitle = "Código Postal"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.EditValue = ""
        Me.txtDomicilio.EnterMoveNextControl = True
        Me.txtDomicilio.Location = New System.Drawing.Point(512, 76)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Size = New System.Drawing.Size(499, 23)
        Me.txtDomicilio.TabIndex = 3
        Me.txtDomicilio.Tag = "strDireccion"
        Me.txtDomicilio.ToolTipTitle = "Domicilio"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TileNavPane1)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.LabelControl38)
        Me.PanelControl1.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl1.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl30)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1782, 83)
        Me.PanelControl1.TabIndex = 1702
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane1.Buttons.Add(Me.nbweb)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(0, 12)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(1408, 36)
        Me.TileNavPane1.TabIndex = 271
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Enabled = False
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'nbweb
        '
        Me.nbweb.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbweb.Appearance.Options.UseFont = True
        Me.nbweb.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbweb.AppearanceDisabled.Options.UseFont = True
        Me.nbweb.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbweb.AppearanceHovered.Options.UseFont = True
        Me.nbweb.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbweb.AppearanceSelected.Options.UseFont = True
        Me.nbweb.Caption = Nothing
        Me.nbweb.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbweb.Name = "nbweb"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(1545, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(102, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "ESPACIOS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 76)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1782, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1509, 12)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1787
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1653, 12)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1788
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(0, 82)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1782, 1)
        Me.LabelControl5.TabIndex = 1698
        Me.LabelControl5.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'NavigationPage9
        '
        Me.NavigationPage9.Caption = "NavigationPage9"
        Me.NavigationPage9.Name = "NavigationPage9"
        Me.NavigationPage9.Size = New System.Drawing.Size(1354, 413)
        '
        'frmWeddingPlanner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 783)
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Controls.Add(Me.NavigationPage9)
        Me.Controls.Add(Me.CtlBarraMto)
        Me.Name = "frmWeddingPlanner"
        Me.Text = "Wedding Planners"
        CType(Me.grdPreV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPedV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlbV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPreC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPedC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlbC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeddingPlanner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelContacto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
