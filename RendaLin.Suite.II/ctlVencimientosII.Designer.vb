Partial Class ctlVencimientosII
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlVencimientosII))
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
        Me.GridTesoreria = New DevExpress.XtraGrid.GridControl()
        Me.GridFacturasViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridFacturasBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridAsientosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAsientosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridAgrupacionesViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAgrupacionesBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRemesaViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridRemesaBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridCajaViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridCajaBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridTalonViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridTalonBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridVtosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridVtosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.chkAgrupar = New DevExpress.XtraEditors.CheckEdit()
        Me.TileNavPane5 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.btnAgruVtosFactura = New DevExpress.XtraBars.Navigation.NavButton()
        Me.btnAgruVtosCliPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbTodos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPendientes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbRemesados = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAgrupados = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDevueltos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCobrosPagos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAgrupaciones = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDocumentos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbEstado = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridTesoreria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFacturasViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAsientosViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAgrupacionesViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRemesaViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCajaViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTalonViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridVtosViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgrupar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridTesoreria
        '
        Me.GridTesoreria.AccessibleDescription = "NOBLOQUEAR"
        Me.GridTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridFacturasViewT
        GridLevelNode1.RelationName = "Facturas"
        GridLevelNode2.LevelTemplate = Me.GridAsientosViewT
        GridLevelNode2.RelationName = "Asientos"
        GridLevelNode3.LevelTemplate = Me.GridAgrupacionesViewT
        GridLevelNode3.RelationName = "Agrupaciones"
        GridLevelNode4.LevelTemplate = Me.GridRemesaViewT
        GridLevelNode4.RelationName = "Remesa"
        GridLevelNode5.LevelTemplate = Me.GridCajaViewT
        GridLevelNode6.LevelTemplate = Me.GridTalonViewT
        GridLevelNode6.RelationName = "Talones"
        GridLevelNode5.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode6})
        GridLevelNode5.RelationName = "Caja"
        Me.GridTesoreria.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3, GridLevelNode4, GridLevelNode5})
        Me.GridTesoreria.Location = New System.Drawing.Point(20, 118)
        Me.GridTesoreria.MainView = Me.GridVtosViewT
        Me.GridTesoreria.Name = "GridTesoreria"
        Me.GridTesoreria.Size = New System.Drawing.Size(1816, 622)
        Me.GridTesoreria.TabIndex = 1732
        Me.GridTesoreria.UseEmbeddedNavigator = True
        Me.GridTesoreria.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridFacturasViewT, Me.GridAsientosViewT, Me.GridAgrupacionesViewT, Me.GridRemesaViewT, Me.GridCajaViewT, Me.GridTalonViewT, Me.GridVtosViewT})
        Me.GridTesoreria.Visible = False
        '
        'GridFacturasViewT
        '
        Me.GridFacturasViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridFacturasBandT})
        Me.GridFacturasViewT.GridControl = Me.GridTesoreria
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
        Me.GridAsientosViewT.GridControl = Me.GridTesoreria
        Me.GridAsientosViewT.Name = "GridAsientosViewT"
        Me.GridAsientosViewT.OptionsBehavior.Editable = False
        Me.GridAsientosViewT.OptionsView.ShowGroupPanel = False
        '
        'GridAsientosBandT
        '
        Me.GridAsientosBandT.Name = "GridAsientosBandT"
        Me.GridAsientosBandT.VisibleIndex = 0
        '
        'GridAgrupacionesViewT
        '
        Me.GridAgrupacionesViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAgrupacionesBandT})
        Me.GridAgrupacionesViewT.GridControl = Me.GridTesoreria
        Me.GridAgrupacionesViewT.Name = "GridAgrupacionesViewT"
        Me.GridAgrupacionesViewT.OptionsBehavior.Editable = False
        Me.GridAgrupacionesViewT.OptionsView.ShowGroupPanel = False
        '
        'GridAgrupacionesBandT
        '
        Me.GridAgrupacionesBandT.Name = "GridAgrupacionesBandT"
        Me.GridAgrupacionesBandT.VisibleIndex = 0
        '
        'GridRemesaViewT
        '
        Me.GridRemesaViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridRemesaBandT})
        Me.GridRemesaViewT.GridControl = Me.GridTesoreria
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
        Me.GridCajaViewT.GridControl = Me.GridTesoreria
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
        Me.GridTalonViewT.GridControl = Me.GridTesoreria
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
        Me.GridVtosViewT.GridControl = Me.GridTesoreria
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
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 740)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1816, 20)
        Me.LabelControl4.TabIndex = 1735
        '
        'PanelControl10
        '
        Me.PanelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl10.Appearance.Options.UseBackColor = True
        Me.PanelControl10.Controls.Add(Me.lblInfo)
        Me.PanelControl10.Controls.Add(Me.scBuscar)
        Me.PanelControl10.Controls.Add(Me.chkAgrupar)
        Me.PanelControl10.Controls.Add(Me.TileNavPane5)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1816, 118)
        Me.PanelControl10.TabIndex = 1733
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.BackColor = System.Drawing.Color.White
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfo.Appearance.Options.UseBackColor = True
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(0, 5)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(457, 48)
        Me.lblInfo.TabIndex = 2282
        Me.lblInfo.Text = "TESORERÍA"
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridTesoreria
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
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
        Me.scBuscar.Properties.Client = Me.GridTesoreria
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(284, 26)
        Me.scBuscar.TabIndex = 2281
        '
        'chkAgrupar
        '
        Me.chkAgrupar.EditValue = True
        Me.chkAgrupar.EnterMoveNextControl = True
        Me.chkAgrupar.Location = New System.Drawing.Point(317, 84)
        Me.chkAgrupar.Name = "chkAgrupar"
        Me.chkAgrupar.Properties.AccessibleDescription = "NOBLOQUEAR"
        Me.chkAgrupar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAgrupar.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkAgrupar.Properties.Appearance.Options.UseFont = True
        Me.chkAgrupar.Properties.Appearance.Options.UseForeColor = True
        Me.chkAgrupar.Properties.Caption = "Agrupar por Nombre"
        Me.chkAgrupar.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkAgrupar.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkAgrupar.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkAgrupar.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkAgrupar.Size = New System.Drawing.Size(156, 20)
        Me.chkAgrupar.TabIndex = 1706
        Me.chkAgrupar.Tag = ""
        '
        'TileNavPane5
        '
        Me.TileNavPane5.Appearance.Options.UseFont = True
        Me.TileNavPane5.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane5.Buttons.Add(Me.btnAgruVtosFactura)
        Me.TileNavPane5.Buttons.Add(Me.btnAgruVtosCliPro)
        Me.TileNavPane5.Buttons.Add(Me.NavButton2)
        Me.TileNavPane5.Buttons.Add(Me.nbTodos)
        Me.TileNavPane5.Buttons.Add(Me.nbPendientes)
        Me.TileNavPane5.Buttons.Add(Me.nbRemesados)
        Me.TileNavPane5.Buttons.Add(Me.nbAgrupados)
        Me.TileNavPane5.Buttons.Add(Me.nbDevueltos)
        Me.TileNavPane5.Buttons.Add(Me.nbCobrosPagos)
        Me.TileNavPane5.Buttons.Add(Me.nbAgrupaciones)
        Me.TileNavPane5.Buttons.Add(Me.nbDocumentos)
        Me.TileNavPane5.Buttons.Add(Me.nbEstado)
        '
        'TileNavPane5.DefaultCategory
        '
        Me.TileNavPane5.DefaultCategory.Name = "TileNavCategory1"
        '
        '
        '
        Me.TileNavPane5.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane5.Location = New System.Drawing.Point(479, 81)
        Me.TileNavPane5.Name = "TileNavPane5"
        Me.TileNavPane5.Size = New System.Drawing.Size(1151, 26)
        Me.TileNavPane5.TabIndex = 1706
        Me.TileNavPane5.Text = "1"
        '
        'btnAgruVtosFactura
        '
        Me.btnAgruVtosFactura.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.btnAgruVtosFactura.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAgruVtosFactura.Appearance.Options.UseFont = True
        Me.btnAgruVtosFactura.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAgruVtosFactura.AppearanceDisabled.Options.UseFont = True
        Me.btnAgruVtosFactura.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAgruVtosFactura.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        Me.btnAgruVtosFactura.AppearanceHovered.Options.UseFont = True
        Me.btnAgruVtosFactura.AppearanceHovered.Options.UseForeColor = True
        Me.btnAgruVtosFactura.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAgruVtosFactura.AppearanceSelected.ForeColor = System.Drawing.Color.White
        Me.btnAgruVtosFactura.AppearanceSelected.Options.UseFont = True
        Me.btnAgruVtosFactura.AppearanceSelected.Options.UseForeColor = True
        Me.btnAgruVtosFactura.Caption = Nothing
        Me.btnAgruVtosFactura.ImageOptions.SvgImage = CType(resources.GetObject("btnAgruVtosFactura.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAgruVtosFactura.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAgruVtosFactura.Name = "btnAgruVtosFactura"
        Me.btnAgruVtosFactura.Visible = False
        '
        'btnAgruVtosCliPro
        '
        Me.btnAgruVtosCliPro.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.btnAgruVtosCliPro.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAgruVtosCliPro.Appearance.Options.UseFont = True
        Me.btnAgruVtosCliPro.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAgruVtosCliPro.AppearanceDisabled.Options.UseFont = True
        Me.btnAgruVtosCliPro.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAgruVtosCliPro.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        Me.btnAgruVtosCliPro.AppearanceHovered.Options.UseFont = True
        Me.btnAgruVtosCliPro.AppearanceHovered.Options.UseForeColor = True
        Me.btnAgruVtosCliPro.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnAgruVtosCliPro.AppearanceSelected.ForeColor = System.Drawing.Color.White
        Me.btnAgruVtosCliPro.AppearanceSelected.Options.UseFont = True
        Me.btnAgruVtosCliPro.AppearanceSelected.Options.UseForeColor = True
        Me.btnAgruVtosCliPro.Caption = Nothing
        Me.btnAgruVtosCliPro.ImageOptions.SvgImage = CType(resources.GetObject("btnAgruVtosCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAgruVtosCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAgruVtosCliPro.Name = "btnAgruVtosCliPro"
        Me.btnAgruVtosCliPro.Visible = False
        '
        'NavButton2
        '
        Me.NavButton2.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.NavButton2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.NavButton2.Appearance.Options.UseFont = True
        Me.NavButton2.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.NavButton2.AppearanceDisabled.Options.UseFont = True
        Me.NavButton2.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.NavButton2.AppearanceHovered.Options.UseFont = True
        Me.NavButton2.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.NavButton2.AppearanceSelected.Options.UseFont = True
        Me.NavButton2.Caption = Nothing
        Me.NavButton2.Enabled = False
        Me.NavButton2.Name = "NavButton2"
        Me.NavButton2.Padding = New System.Windows.Forms.Padding(50, -1, -1, -1)
        '
        'nbTodos
        '
        Me.nbTodos.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbTodos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbTodos.Appearance.Options.UseFont = True
        Me.nbTodos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbTodos.AppearanceDisabled.Options.UseFont = True
        Me.nbTodos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbTodos.AppearanceHovered.Options.UseFont = True
        Me.nbTodos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbTodos.AppearanceSelected.Options.UseFont = True
        Me.nbTodos.Caption = "Mostrar Todos"
        Me.nbTodos.Name = "nbTodos"
        '
        'nbPendientes
        '
        Me.nbPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPendientes.Appearance.Options.UseFont = True
        Me.nbPendientes.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPendientes.AppearanceDisabled.Options.UseFont = True
        Me.nbPendientes.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPendientes.AppearanceHovered.Options.UseFont = True
        Me.nbPendientes.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbPendientes.AppearanceSelected.Options.UseFont = True
        Me.nbPendientes.Caption = "Pendientes"
        Me.nbPendientes.Name = "nbPendientes"
        '
        'nbRemesados
        '
        Me.nbRemesados.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbRemesados.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbRemesados.Appearance.Options.UseFont = True
        Me.nbRemesados.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbRemesados.AppearanceDisabled.Options.UseFont = True
        Me.nbRemesados.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbRemesados.AppearanceHovered.Options.UseFont = True
        Me.nbRemesados.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbRemesados.AppearanceSelected.Options.UseFont = True
        Me.nbRemesados.Caption = "Remesados"
        Me.nbRemesados.Name = "nbRemesados"
        '
        'nbAgrupados
        '
        Me.nbAgrupados.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbAgrupados.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAgrupados.Appearance.Options.UseFont = True
        Me.nbAgrupados.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAgrupados.AppearanceDisabled.Options.UseFont = True
        Me.nbAgrupados.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAgrupados.AppearanceHovered.Options.UseFont = True
        Me.nbAgrupados.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAgrupados.AppearanceSelected.Options.UseFont = True
        Me.nbAgrupados.Caption = "Agrupados"
        Me.nbAgrupados.Name = "nbAgrupados"
        '
        'nbDevueltos
        '
        Me.nbDevueltos.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbDevueltos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbDevueltos.Appearance.Options.UseFont = True
        Me.nbDevueltos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbDevueltos.AppearanceDisabled.Options.UseFont = True
        Me.nbDevueltos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbDevueltos.AppearanceHovered.Options.UseFont = True
        Me.nbDevueltos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbDevueltos.AppearanceSelected.Options.UseFont = True
        Me.nbDevueltos.Caption = "Devoluciones"
        Me.nbDevueltos.Name = "nbDevueltos"
        '
        'nbCobrosPagos
        '
        Me.nbCobrosPagos.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbCobrosPagos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbCobrosPagos.Appearance.Options.UseFont = True
        Me.nbCobrosPagos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbCobrosPagos.AppearanceDisabled.Options.UseFont = True
        Me.nbCobrosPagos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbCobrosPagos.AppearanceHovered.Options.UseFont = True
        Me.nbCobrosPagos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbCobrosPagos.AppearanceSelected.Options.UseFont = True
        Me.nbCobrosPagos.Caption = "Cajas"
        Me.nbCobrosPagos.Name = "nbCobrosPagos"
        '
        'nbAgrupaciones
        '
        Me.nbAgrupaciones.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbAgrupaciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAgrupaciones.Appearance.Options.UseFont = True
        Me.nbAgrupaciones.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAgrupaciones.AppearanceDisabled.Options.UseFont = True
        Me.nbAgrupaciones.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAgrupaciones.AppearanceHovered.Options.UseFont = True
        Me.nbAgrupaciones.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbAgrupaciones.AppearanceSelected.Options.UseFont = True
        Me.nbAgrupaciones.Caption = "Agrupaciones"
        Me.nbAgrupaciones.Name = "nbAgrupaciones"
        '
        'nbDocumentos
        '
        Me.nbDocumentos.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbDocumentos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbDocumentos.Appearance.Options.UseFont = True
        Me.nbDocumentos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbDocumentos.AppearanceDisabled.Options.UseFont = True
        Me.nbDocumentos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbDocumentos.AppearanceHovered.Options.UseFont = True
        Me.nbDocumentos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbDocumentos.AppearanceSelected.Options.UseFont = True
        Me.nbDocumentos.Caption = "Talones"
        Me.nbDocumentos.Name = "nbDocumentos"
        '
        'nbEstado
        '
        Me.nbEstado.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbEstado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbEstado.Appearance.Options.UseFont = True
        Me.nbEstado.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbEstado.AppearanceDisabled.Options.UseFont = True
        Me.nbEstado.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbEstado.AppearanceHovered.Options.UseFont = True
        Me.nbEstado.AppearanceSelected.BackColor2 = System.Drawing.Color.Red
        Me.nbEstado.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbEstado.AppearanceSelected.Options.UseFont = True
        Me.nbEstado.Caption = "Control Fecha Vto."
        Me.nbEstado.Name = "nbEstado"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 760)
        Me.LabelControl2.TabIndex = 1734
        '
        'ctlVencimientosII
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridTesoreria)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.PanelControl10)
        Me.Controls.Add(Me.LabelControl2)
        Me.Name = "ctlVencimientosII"
        Me.Size = New System.Drawing.Size(1836, 760)
        CType(Me.GridTesoreria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFacturasViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAsientosViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAgrupacionesViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRemesaViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCajaViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTalonViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridVtosViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgrupar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
