Partial Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubAlquilar))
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
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Me.grdDisponibilidadView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdFaltas = New DevExpress.XtraGrid.GridControl()
        Me.grdArticulosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetallesPreView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.DetallesPreBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridPresupuestos = New DevExpress.XtraGrid.GridControl()
        Me.GridPresupuestosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridPresupuestosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.DetallesPedView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.DetallesPedBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridPedidos = New DevExpress.XtraGrid.GridControl()
        Me.GridPedidosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.DetallesAlbView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.DetallesAlbBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridAlbaranes = New DevExpress.XtraGrid.GridControl()
        Me.GridAlbaranesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAlbaranesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.cmdCrearPedidos = New DevExpress.XtraEditors.SimpleButton()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.scProveedores = New DevExpress.XtraEditors.SearchControl()
        Me.TileProveedores = New DevExpress.XtraGrid.GridControl()
        Me.TileViewProveedores = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DDArticulo = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.DDProveedores = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabPresupuestos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lblInfoPre = New DevExpress.XtraEditors.LabelControl()
        Me.TabPedidos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.TabAlbaranes = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPedidosP = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridPedidosProve = New DevExpress.XtraGrid.GridControl()
        Me.GridPedidosProveView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridPedidosProveBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TabAlbaranesP = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridAlbaranesProve = New DevExpress.XtraGrid.GridControl()
        Me.GridAlbaranesProveView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAlbaranesProveBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TabDevolPend = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridAlquilado = New DevExpress.XtraGrid.GridControl()
        Me.GridAlquiladoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAlquiladoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFaltas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdArticulosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetallesPreView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPresupuestos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPresupuestosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetallesPedView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPedidosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetallesAlbView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlbaranes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlbaranesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scProveedores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileViewProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabPresupuestos.SuspendLayout()
        Me.TabPedidos.SuspendLayout()
        Me.TabAlbaranes.SuspendLayout()
        Me.TabPedidosP.SuspendLayout()
        CType(Me.GridPedidosProve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPedidosProveView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAlbaranesP.SuspendLayout()
        CType(Me.GridAlbaranesProve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlbaranesProveView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDevolPend.SuspendLayout()
        CType(Me.GridAlquilado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlquiladoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdDisponibilidadView
        '
        Me.grdDisponibilidadView.GridControl = Me.grdFaltas
        Me.grdDisponibilidadView.Name = "grdDisponibilidadView"
        Me.grdDisponibilidadView.OptionsView.ShowGroupPanel = False
        '
        'grdFaltas
        '
        Me.grdFaltas.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdDisponibilidadView
        GridLevelNode1.RelationName = "Dispo"
        Me.grdFaltas.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdFaltas.Location = New System.Drawing.Point(2, 2)
        Me.grdFaltas.MainView = Me.grdArticulosView
        Me.grdFaltas.Name = "grdFaltas"
        Me.grdFaltas.Size = New System.Drawing.Size(1373, 616)
        Me.grdFaltas.TabIndex = 1710
        Me.grdFaltas.UseEmbeddedNavigator = True
        Me.grdFaltas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdArticulosView, Me.grdDisponibilidadView})
        '
        'grdArticulosView
        '
        Me.BehaviorManager1.SetBehaviors(Me.grdArticulosView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDArticulo)})
        Me.grdArticulosView.GridControl = Me.grdFaltas
        Me.grdArticulosView.Name = "grdArticulosView"
        Me.grdArticulosView.OptionsBehavior.Editable = False
        Me.grdArticulosView.OptionsFind.FindDelay = 100
        Me.grdArticulosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdArticulosView.OptionsSelection.MultiSelect = True
        Me.grdArticulosView.OptionsView.ShowGroupPanel = False
        '
        'DetallesPreView
        '
        Me.DetallesPreView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.DetallesPreBand})
        Me.DetallesPreView.GridControl = Me.GridPresupuestos
        Me.DetallesPreView.Name = "DetallesPreView"
        Me.DetallesPreView.OptionsView.ShowGroupPanel = False
        '
        'DetallesPreBand
        '
        Me.DetallesPreBand.Caption = "GridBand3"
        Me.DetallesPreBand.Name = "DetallesPreBand"
        Me.DetallesPreBand.VisibleIndex = 0
        '
        'GridPresupuestos
        '
        Me.GridPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode2.LevelTemplate = Me.DetallesPreView
        GridLevelNode2.RelationName = "DetallesPre"
        Me.GridPresupuestos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.GridPresupuestos.Location = New System.Drawing.Point(0, 23)
        Me.GridPresupuestos.MainView = Me.GridPresupuestosView
        Me.GridPresupuestos.Name = "GridPresupuestos"
        Me.GridPresupuestos.Size = New System.Drawing.Size(1373, 179)
        Me.GridPresupuestos.TabIndex = 1758
        Me.GridPresupuestos.UseEmbeddedNavigator = True
        Me.GridPresupuestos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPresupuestosView, Me.DetallesPreView})
        '
        'GridPresupuestosView
        '
        Me.GridPresupuestosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridPresupuestosBand})
        Me.GridPresupuestosView.GridControl = Me.GridPresupuestos
        Me.GridPresupuestosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridPresupuestosView.Name = "GridPresupuestosView"
        Me.GridPresupuestosView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridPresupuestosView.OptionsFind.FindDelay = 100
        Me.GridPresupuestosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridPresupuestosView.OptionsView.ShowGroupPanel = False
        Me.GridPresupuestosView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridPresupuestosBand
        '
        Me.GridPresupuestosBand.Name = "GridPresupuestosBand"
        Me.GridPresupuestosBand.VisibleIndex = 0
        '
        'DetallesPedView
        '
        Me.DetallesPedView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.DetallesPedBand})
        Me.DetallesPedView.GridControl = Me.GridPedidos
        Me.DetallesPedView.Name = "DetallesPedView"
        Me.DetallesPedView.OptionsView.ShowGroupPanel = False
        '
        'DetallesPedBand
        '
        Me.DetallesPedBand.Caption = "GridBand1"
        Me.DetallesPedBand.Name = "DetallesPedBand"
        Me.DetallesPedBand.VisibleIndex = 0
        '
        'GridPedidos
        '
        Me.GridPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode3.LevelTemplate = Me.DetallesPedView
        GridLevelNode3.RelationName = "DetallesPed"
        Me.GridPedidos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        Me.GridPedidos.Location = New System.Drawing.Point(0, 23)
        Me.GridPedidos.MainView = Me.GridPedidosView
        Me.GridPedidos.Name = "GridPedidos"
        Me.GridPedidos.Size = New System.Drawing.Size(1373, 179)
        Me.GridPedidos.TabIndex = 1712
        Me.GridPedidos.UseEmbeddedNavigator = True
        Me.GridPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPedidosView, Me.DetallesPedView})
        '
        'GridPedidosView
        '
        Me.GridPedidosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridPedidosView.GridControl = Me.GridPedidos
        Me.GridPedidosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridPedidosView.Name = "GridPedidosView"
        Me.GridPedidosView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridPedidosView.OptionsFind.FindDelay = 100
        Me.GridPedidosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridPedidosView.OptionsView.ShowGroupPanel = False
        Me.GridPedidosView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'DetallesAlbView
        '
        Me.DetallesAlbView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.DetallesAlbBand})
        Me.DetallesAlbView.GridControl = Me.GridAlbaranes
        Me.DetallesAlbView.Name = "DetallesAlbView"
        Me.DetallesAlbView.OptionsView.ShowGroupPanel = False
        '
        'DetallesAlbBand
        '
        Me.DetallesAlbBand.Caption = "GridBand2"
        Me.DetallesAlbBand.Name = "DetallesAlbBand"
        Me.DetallesAlbBand.VisibleIndex = 0
        '
        'GridAlbaranes
        '
        Me.GridAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode4.LevelTemplate = Me.DetallesAlbView
        GridLevelNode4.RelationName = "DetallesAlb"
        Me.GridAlbaranes.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode4})
        Me.GridAlbaranes.Location = New System.Drawing.Point(0, 23)
        Me.GridAlbaranes.MainView = Me.GridAlbaranesView
        Me.GridAlbaranes.Name = "GridAlbaranes"
        Me.GridAlbaranes.Size = New System.Drawing.Size(1373, 179)
        Me.GridAlbaranes.TabIndex = 1711
        Me.GridAlbaranes.UseEmbeddedNavigator = True
        Me.GridAlbaranes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridAlbaranesView, Me.DetallesAlbView})
        '
        'GridAlbaranesView
        '
        Me.GridAlbaranesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAlbaranesBand})
        Me.GridAlbaranesView.GridControl = Me.GridAlbaranes
        Me.GridAlbaranesView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridAlbaranesView.Name = "GridAlbaranesView"
        Me.GridAlbaranesView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridAlbaranesView.OptionsFind.FindDelay = 100
        Me.GridAlbaranesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridAlbaranesView.OptionsView.ShowGroupPanel = False
        Me.GridAlbaranesView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridAlbaranesBand
        '
        Me.GridAlbaranesBand.Name = "GridAlbaranesBand"
        Me.GridAlbaranesBand.VisibleIndex = 0
        '
        'PanelBuscar
        '
        Me.PanelBuscar.Controls.Add(Me.dtFechaInicio)
        Me.PanelBuscar.Controls.Add(Me.dtFechaFin)
        Me.PanelBuscar.Controls.Add(Me.cmdCrearPedidos)
        Me.PanelBuscar.Controls.Add(Me.ctlBuscar)
        Me.PanelBuscar.Controls.Add(Me.scProveedores)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 64)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1876, 50)
        Me.PanelBuscar.TabIndex = 1709
        '
        'cmdCrearPedidos
        '
        Me.cmdCrearPedidos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCrearPedidos.Appearance.Options.UseFont = True
        Me.cmdCrearPedidos.Appearance.Options.UseTextOptions = True
        Me.cmdCrearPedidos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdCrearPedidos.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrearPedidos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrearPedidos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrearPedidos.Location = New System.Drawing.Point(1257, -1)
        Me.cmdCrearPedidos.Name = "cmdCrearPedidos"
        Me.cmdCrearPedidos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCrearPedidos.Size = New System.Drawing.Size(118, 45)
        Me.cmdCrearPedidos.TabIndex = 2352
        Me.cmdCrearPedidos.Text = "Crear Pedidos"
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdFaltas
        Me.ctlBuscar.Location = New System.Drawing.Point(27, 10)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de la" &
    "s mismas a su estado Original"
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
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.Client = Me.grdFaltas
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 34)
        Me.ctlBuscar.TabIndex = 2243
        '
        'scProveedores
        '
        Me.scProveedores.Client = Me.TileProveedores
        Me.scProveedores.EditValue = ""
        Me.scProveedores.Location = New System.Drawing.Point(1419, 10)
        Me.scProveedores.Name = "scProveedores"
        Me.scProveedores.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scProveedores.Properties.Appearance.Options.UseFont = True
        Me.scProveedores.Properties.AutoHeight = False
        Me.scProveedores.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.scProveedores.Properties.Client = Me.TileProveedores
        Me.scProveedores.Properties.FindDelay = 100
        Me.scProveedores.Properties.NullValuePrompt = "Buscar..."
        Me.scProveedores.Properties.ShowMRUButton = True
        Me.scProveedores.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.scProveedores.Size = New System.Drawing.Size(364, 34)
        Me.scProveedores.TabIndex = 1751
        '
        'TileProveedores
        '
        Me.TileProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileProveedores.Location = New System.Drawing.Point(22, 2)
        Me.TileProveedores.MainView = Me.TileViewProveedores
        Me.TileProveedores.Name = "TileProveedores"
        Me.TileProveedores.Size = New System.Drawing.Size(455, 850)
        Me.TileProveedores.TabIndex = 1749
        Me.TileProveedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileViewProveedores})
        '
        'TileViewProveedores
        '
        Me.BehaviorManager1.SetBehaviors(Me.TileViewProveedores, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDProveedores)})
        Me.TileViewProveedores.GridControl = Me.TileProveedores
        Me.TileViewProveedores.Name = "TileViewProveedores"
        Me.TileViewProveedores.OptionsFind.FindDelay = 100
        Me.TileViewProveedores.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.TileViewProveedores.OptionsSelection.MultiSelect = True
        Me.TileViewProveedores.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Border
        Me.TileViewProveedores.OptionsTiles.IndentBetweenGroups = 11
        Me.TileViewProveedores.OptionsTiles.IndentBetweenItems = 0
        Me.TileViewProveedores.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.TileViewProveedores.OptionsTiles.ItemSize = New System.Drawing.Size(450, 130)
        Me.TileViewProveedores.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.TileViewProveedores.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
        Me.TileViewProveedores.OptionsTiles.RowCount = 0
        Me.TileViewProveedores.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TableColumnDefinition1.Length.Value = 322.0R
        Me.TileViewProveedores.TileColumns.Add(TableColumnDefinition1)
        Me.TileViewProveedores.TileHtmlTemplate.Styles = resources.GetString("TileViewProveedores.TileHtmlTemplate.Styles")
        Me.TileViewProveedores.TileHtmlTemplate.Tag = "Tile Template"
        Me.TileViewProveedores.TileHtmlTemplate.Template = resources.GetString("TileViewProveedores.TileHtmlTemplate.Template")
        Me.TileViewProveedores.ViewCaption = "EVENTOS"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.lblInfo)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1876, 64)
        Me.PanelControl3.TabIndex = 1752
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(36, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(792, 36)
        Me.lblInfo.TabIndex = 1793
        Me.lblInfo.Text = "FALTA DE MATERIAL DE CADA REFERENCIA PARA COMPLETAR TODOS LOS PEDIDOS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1876, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl1
        '
        Me.LabelControl1.AccessibleName = "NOCAMBIAR"
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1876, 1)
        Me.LabelControl1.TabIndex = 1698
        Me.LabelControl1.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdFaltas)
        Me.PanelControl1.Controls.Add(Me.TabPane)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(20, 114)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1377, 854)
        Me.PanelControl1.TabIndex = 1753
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabPresupuestos)
        Me.TabPane.Controls.Add(Me.TabPedidos)
        Me.TabPane.Controls.Add(Me.TabAlbaranes)
        Me.TabPane.Controls.Add(Me.TabPedidosP)
        Me.TabPane.Controls.Add(Me.TabAlbaranesP)
        Me.TabPane.Controls.Add(Me.TabDevolPend)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabPane.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(2, 618)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabPresupuestos, Me.TabPedidos, Me.TabAlbaranes, Me.TabPedidosP, Me.TabAlbaranesP, Me.TabDevolPend})
        Me.TabPane.RegularSize = New System.Drawing.Size(1373, 234)
        Me.TabPane.SelectedPage = Me.TabPresupuestos
        Me.TabPane.Size = New System.Drawing.Size(1373, 234)
        Me.TabPane.TabIndex = 1761
        Me.TabPane.Text = "TabPane2"
        Me.TabPane.Visible = False
        '
        'TabPresupuestos
        '
        Me.TabPresupuestos.Caption = "Presupuestos"
        Me.TabPresupuestos.Controls.Add(Me.GridPresupuestos)
        Me.TabPresupuestos.Controls.Add(Me.lblInfoPre)
        Me.TabPresupuestos.Name = "TabPresupuestos"
        Me.TabPresupuestos.Size = New System.Drawing.Size(1373, 202)
        '
        'lblInfoPre
        '
        Me.lblInfoPre.AccessibleName = "NOCAMBIAR"
        Me.lblInfoPre.Appearance.BackColor = System.Drawing.Color.Gold
        Me.lblInfoPre.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoPre.Appearance.Options.UseBackColor = True
        Me.lblInfoPre.Appearance.Options.UseFont = True
        Me.lblInfoPre.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoPre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblInfoPre.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfoPre.Location = New System.Drawing.Point(0, 0)
        Me.lblInfoPre.Name = "lblInfoPre"
        Me.lblInfoPre.Size = New System.Drawing.Size(1373, 23)
        Me.lblInfoPre.TabIndex = 1759
        Me.lblInfoPre.Text = "     PRESUPUESTADOS"
        '
        'TabPedidos
        '
        Me.TabPedidos.Caption = "Pedidos"
        Me.TabPedidos.Controls.Add(Me.GridPedidos)
        Me.TabPedidos.Controls.Add(Me.LabelControl17)
        Me.TabPedidos.Name = "TabPedidos"
        Me.TabPedidos.Size = New System.Drawing.Size(1373, 202)
        '
        'LabelControl17
        '
        Me.LabelControl17.AccessibleName = "NOCAMBIAR"
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl17.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1373, 23)
        Me.LabelControl17.TabIndex = 1713
        Me.LabelControl17.Text = "     PEDIDOS"
        '
        'TabAlbaranes
        '
        Me.TabAlbaranes.Caption = "Albaranes"
        Me.TabAlbaranes.Controls.Add(Me.GridAlbaranes)
        Me.TabAlbaranes.Controls.Add(Me.LabelControl18)
        Me.TabAlbaranes.Name = "TabAlbaranes"
        Me.TabAlbaranes.Size = New System.Drawing.Size(1373, 202)
        '
        'LabelControl18
        '
        Me.LabelControl18.AccessibleName = "NOCAMBIAR"
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.Red
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl18.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(1373, 23)
        Me.LabelControl18.TabIndex = 1712
        Me.LabelControl18.Text = "     ALQUILADOS"
        '
        'TabPedidosP
        '
        Me.TabPedidosP.Caption = "Pedios Proveedores"
        Me.TabPedidosP.Controls.Add(Me.GridPedidosProve)
        Me.TabPedidosP.Controls.Add(Me.LabelControl6)
        Me.TabPedidosP.Name = "TabPedidosP"
        Me.TabPedidosP.Size = New System.Drawing.Size(1373, 202)
        '
        'GridPedidosProve
        '
        Me.GridPedidosProve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPedidosProve.Location = New System.Drawing.Point(0, 23)
        Me.GridPedidosProve.MainView = Me.GridPedidosProveView
        Me.GridPedidosProve.Name = "GridPedidosProve"
        Me.GridPedidosProve.Size = New System.Drawing.Size(1373, 179)
        Me.GridPedidosProve.TabIndex = 1712
        Me.GridPedidosProve.UseEmbeddedNavigator = True
        Me.GridPedidosProve.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPedidosProveView})
        '
        'GridPedidosProveView
        '
        Me.GridPedidosProveView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridPedidosProveBand})
        Me.GridPedidosProveView.GridControl = Me.GridPedidosProve
        Me.GridPedidosProveView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridPedidosProveView.Name = "GridPedidosProveView"
        Me.GridPedidosProveView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridPedidosProveView.OptionsFind.FindDelay = 100
        Me.GridPedidosProveView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridPedidosProveView.OptionsView.ShowGroupPanel = False
        Me.GridPedidosProveView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridPedidosProveBand
        '
        Me.GridPedidosProveBand.Name = "GridPedidosProveBand"
        Me.GridPedidosProveBand.VisibleIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.AccessibleName = "NOCAMBIAR"
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(1373, 23)
        Me.LabelControl6.TabIndex = 1713
        Me.LabelControl6.Text = "     PEDIDOS PROVEEDORES"
        '
        'TabAlbaranesP
        '
        Me.TabAlbaranesP.Caption = "Albaranes Proveedores"
        Me.TabAlbaranesP.Controls.Add(Me.GridAlbaranesProve)
        Me.TabAlbaranesP.Controls.Add(Me.LabelControl7)
        Me.TabAlbaranesP.Name = "TabAlbaranesP"
        Me.TabAlbaranesP.Size = New System.Drawing.Size(1373, 202)
        '
        'GridAlbaranesProve
        '
        Me.GridAlbaranesProve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAlbaranesProve.Location = New System.Drawing.Point(0, 23)
        Me.GridAlbaranesProve.MainView = Me.GridAlbaranesProveView
        Me.GridAlbaranesProve.Name = "GridAlbaranesProve"
        Me.GridAlbaranesProve.Size = New System.Drawing.Size(1373, 179)
        Me.GridAlbaranesProve.TabIndex = 1711
        Me.GridAlbaranesProve.UseEmbeddedNavigator = True
        Me.GridAlbaranesProve.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridAlbaranesProveView})
        '
        'GridAlbaranesProveView
        '
        Me.GridAlbaranesProveView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAlbaranesProveBand})
        Me.GridAlbaranesProveView.GridControl = Me.GridAlbaranesProve
        Me.GridAlbaranesProveView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridAlbaranesProveView.Name = "GridAlbaranesProveView"
        Me.GridAlbaranesProveView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridAlbaranesProveView.OptionsFind.FindDelay = 100
        Me.GridAlbaranesProveView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridAlbaranesProveView.OptionsView.ShowGroupPanel = False
        Me.GridAlbaranesProveView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridAlbaranesProveBand
        '
        Me.GridAlbaranesProveBand.Name = "GridAlbaranesProveBand"
        Me.GridAlbaranesProveBand.VisibleIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.AccessibleName = "NOCAMBIAR"
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.DarkOrange
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1373, 23)
        Me.LabelControl7.TabIndex = 1712
        Me.LabelControl7.Text = "     ALQUILADOS PROVEEDORES"
        '
        'TabDevolPend
        '
        Me.TabDevolPend.Caption = "PENDIENTES DE DEVOLUCIÓN  "
        Me.TabDevolPend.Controls.Add(Me.GridAlquilado)
        Me.TabDevolPend.Controls.Add(Me.LabelControl10)
        Me.TabDevolPend.Name = "TabDevolPend"
        Me.TabDevolPend.Size = New System.Drawing.Size(1373, 202)
        '
        'GridAlquilado
        '
        Me.GridAlquilado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAlquilado.Location = New System.Drawing.Point(0, 23)
        Me.GridAlquilado.MainView = Me.GridAlquiladoView
        Me.GridAlquilado.Name = "GridAlquilado"
        Me.GridAlquilado.Size = New System.Drawing.Size(1373, 179)
        Me.GridAlquilado.TabIndex = 1721
        Me.GridAlquilado.UseEmbeddedNavigator = True
        Me.GridAlquilado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridAlquiladoView})
        '
        'GridAlquiladoView
        '
        Me.GridAlquiladoView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridAlquiladoView.Appearance.Preview.Image = CType(resources.GetObject("GridAlquiladoView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.GridAlquiladoView.Appearance.Preview.Options.UseImage = True
        Me.GridAlquiladoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAlquiladoBand})
        Me.GridAlquiladoView.GridControl = Me.GridAlquilado
        Me.GridAlquiladoView.Name = "GridAlquiladoView"
        Me.GridAlquiladoView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.GridAlquiladoView.OptionsFind.FindDelay = 100
        Me.GridAlquiladoView.OptionsView.ShowGroupPanel = False
        '
        'GridAlquiladoBand
        '
        Me.GridAlquiladoBand.Name = "GridAlquiladoBand"
        Me.GridAlquiladoBand.VisibleIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.AccessibleName = "NOCAMBIAR"
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Red
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(1373, 23)
        Me.LabelControl10.TabIndex = 1713
        Me.LabelControl10.Text = "     PENDIENTES DE DEVOLUCIÓN"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.TileProveedores)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1397, 114)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(479, 854)
        Me.PanelControl2.TabIndex = 1754
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(20, 850)
        Me.LabelControl3.TabIndex = 1756
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 968)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1856, 20)
        Me.LabelControl4.TabIndex = 1757
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 114)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 874)
        Me.LabelControl5.TabIndex = 1755
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl2.Location = New System.Drawing.Point(1876, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 988)
        Me.LabelControl2.TabIndex = 1758
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(1067, 8)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaInicio.TabIndex = 2353
        Me.dtFechaInicio.Tag = "fecFechaSolicitud"
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(1156, 8)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaFin.TabIndex = 2354
        Me.dtFechaFin.Tag = "fecFechaEntrega"
        Me.dtFechaFin.ToolTipTitle = "Fecha Fin"
        '
        'frmSubAlquilar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.PanelBuscar)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmSubAlquilar.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSubAlquilar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SubAlquilar"
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFaltas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdArticulosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetallesPreView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPresupuestos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPresupuestosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetallesPedView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPedidosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetallesAlbView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlbaranes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlbaranesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scProveedores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileViewProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabPresupuestos.ResumeLayout(False)
        Me.TabPedidos.ResumeLayout(False)
        Me.TabAlbaranes.ResumeLayout(False)
        Me.TabPedidosP.ResumeLayout(False)
        CType(Me.GridPedidosProve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPedidosProveView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAlbaranesP.ResumeLayout(False)
        CType(Me.GridAlbaranesProve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlbaranesProveView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDevolPend.ResumeLayout(False)
        CType(Me.GridAlquilado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlquiladoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
