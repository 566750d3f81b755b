<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDispoInfoDocus
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlDispoInfoDocus))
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
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TabAlbaranesP = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridAlbaranesProve = New DevExpress.XtraGrid.GridControl()
        Me.GridAlbaranesProveView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAlbaranesProveBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TabDevolPend = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridAlquilado = New DevExpress.XtraGrid.GridControl()
        Me.GridAlquiladoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAlquiladoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.DetallesPreView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPresupuestos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPresupuestosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetallesPedView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPedidosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetallesAlbView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlbaranes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlbaranesView, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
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
        GridLevelNode1.LevelTemplate = Me.DetallesPreView
        GridLevelNode1.RelationName = "DetallesPre"
        Me.GridPresupuestos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridPresupuestos.Location = New System.Drawing.Point(0, 23)
        Me.GridPresupuestos.MainView = Me.GridPresupuestosView
        Me.GridPresupuestos.Name = "GridPresupuestos"
        Me.GridPresupuestos.Size = New System.Drawing.Size(1453, 658)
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
        GridLevelNode2.LevelTemplate = Me.DetallesPedView
        GridLevelNode2.RelationName = "DetallesPed"
        Me.GridPedidos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.GridPedidos.Location = New System.Drawing.Point(0, 23)
        Me.GridPedidos.MainView = Me.GridPedidosView
        Me.GridPedidos.Name = "GridPedidos"
        Me.GridPedidos.Size = New System.Drawing.Size(1856, 431)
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
        GridLevelNode3.LevelTemplate = Me.DetallesAlbView
        GridLevelNode3.RelationName = "DetallesAlb"
        Me.GridAlbaranes.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        Me.GridAlbaranes.Location = New System.Drawing.Point(0, 23)
        Me.GridAlbaranes.MainView = Me.GridAlbaranesView
        Me.GridAlbaranes.Name = "GridAlbaranes"
        Me.GridAlbaranes.Size = New System.Drawing.Size(1856, 431)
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
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabPresupuestos)
        Me.TabPane.Controls.Add(Me.TabPedidos)
        Me.TabPane.Controls.Add(Me.TabAlbaranes)
        Me.TabPane.Controls.Add(Me.TabPedidosP)
        Me.TabPane.Controls.Add(Me.TabAlbaranesP)
        Me.TabPane.Controls.Add(Me.TabDevolPend)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(0, 0)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabPresupuestos, Me.TabPedidos, Me.TabAlbaranes, Me.TabPedidosP, Me.TabAlbaranesP, Me.TabDevolPend})
        Me.TabPane.RegularSize = New System.Drawing.Size(1453, 713)
        Me.TabPane.SelectedPage = Me.TabPresupuestos
        Me.TabPane.Size = New System.Drawing.Size(1453, 713)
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
        Me.TabPresupuestos.Size = New System.Drawing.Size(1453, 681)
        '
        'lblInfoPre
        '
        Me.lblInfoPre.AccessibleName = "NOCAMBIAR"
        Me.lblInfoPre.Appearance.BackColor = System.Drawing.Color.Gold
        Me.lblInfoPre.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoPre.Appearance.Options.UseBackColor = True
        Me.lblInfoPre.Appearance.Options.UseFont = True
        Me.lblInfoPre.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfoPre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblInfoPre.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfoPre.Location = New System.Drawing.Point(0, 0)
        Me.lblInfoPre.Name = "lblInfoPre"
        Me.lblInfoPre.Size = New System.Drawing.Size(1453, 23)
        Me.lblInfoPre.TabIndex = 1759
        Me.lblInfoPre.Text = "     PRESUPUESTADOS"
        '
        'TabPedidos
        '
        Me.TabPedidos.Caption = "Pedidos"
        Me.TabPedidos.Controls.Add(Me.GridPedidos)
        Me.TabPedidos.Controls.Add(Me.LabelControl17)
        Me.TabPedidos.Name = "TabPedidos"
        Me.TabPedidos.Size = New System.Drawing.Size(1856, 454)
        '
        'LabelControl17
        '
        Me.LabelControl17.AccessibleName = "NOCAMBIAR"
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl17.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1856, 23)
        Me.LabelControl17.TabIndex = 1713
        Me.LabelControl17.Text = "     PEDIDOS"
        '
        'TabAlbaranes
        '
        Me.TabAlbaranes.Caption = "Albaranes"
        Me.TabAlbaranes.Controls.Add(Me.GridAlbaranes)
        Me.TabAlbaranes.Controls.Add(Me.LabelControl18)
        Me.TabAlbaranes.Name = "TabAlbaranes"
        Me.TabAlbaranes.Size = New System.Drawing.Size(1856, 454)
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
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl18.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(1856, 23)
        Me.LabelControl18.TabIndex = 1712
        Me.LabelControl18.Text = "     ALQUILADOS"
        '
        'TabPedidosP
        '
        Me.TabPedidosP.Caption = "Pedios Proveedores"
        Me.TabPedidosP.Controls.Add(Me.GridPedidosProve)
        Me.TabPedidosP.Controls.Add(Me.LabelControl4)
        Me.TabPedidosP.Name = "TabPedidosP"
        Me.TabPedidosP.Size = New System.Drawing.Size(1856, 454)
        '
        'GridPedidosProve
        '
        Me.GridPedidosProve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPedidosProve.Location = New System.Drawing.Point(0, 23)
        Me.GridPedidosProve.MainView = Me.GridPedidosProveView
        Me.GridPedidosProve.Name = "GridPedidosProve"
        Me.GridPedidosProve.Size = New System.Drawing.Size(1856, 431)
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
        'LabelControl4
        '
        Me.LabelControl4.AccessibleName = "NOCAMBIAR"
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1856, 23)
        Me.LabelControl4.TabIndex = 1713
        Me.LabelControl4.Text = "     PEDIDOS PROVEEDORES"
        '
        'TabAlbaranesP
        '
        Me.TabAlbaranesP.Caption = "Albaranes Proveedores"
        Me.TabAlbaranesP.Controls.Add(Me.GridAlbaranesProve)
        Me.TabAlbaranesP.Controls.Add(Me.LabelControl5)
        Me.TabAlbaranesP.Name = "TabAlbaranesP"
        Me.TabAlbaranesP.Size = New System.Drawing.Size(1856, 454)
        '
        'GridAlbaranesProve
        '
        Me.GridAlbaranesProve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAlbaranesProve.Location = New System.Drawing.Point(0, 23)
        Me.GridAlbaranesProve.MainView = Me.GridAlbaranesProveView
        Me.GridAlbaranesProve.Name = "GridAlbaranesProve"
        Me.GridAlbaranesProve.Size = New System.Drawing.Size(1856, 431)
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
        'LabelControl5
        '
        Me.LabelControl5.AccessibleName = "NOCAMBIAR"
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.DarkOrange
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1856, 23)
        Me.LabelControl5.TabIndex = 1712
        Me.LabelControl5.Text = "     ALQUILADOS PROVEEDORES"
        '
        'TabDevolPend
        '
        Me.TabDevolPend.Caption = "PENDIENTES DE DEVOLUCIÓN  "
        Me.TabDevolPend.Controls.Add(Me.GridAlquilado)
        Me.TabDevolPend.Controls.Add(Me.LabelControl10)
        Me.TabDevolPend.Name = "TabDevolPend"
        Me.TabDevolPend.Size = New System.Drawing.Size(1856, 454)
        '
        'GridAlquilado
        '
        Me.GridAlquilado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAlquilado.Location = New System.Drawing.Point(0, 23)
        Me.GridAlquilado.MainView = Me.GridAlquiladoView
        Me.GridAlquilado.Name = "GridAlquilado"
        Me.GridAlquilado.Size = New System.Drawing.Size(1856, 431)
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
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(1856, 23)
        Me.LabelControl10.TabIndex = 1713
        Me.LabelControl10.Text = "     PENDIENTES DE DEVOLUCIÓN"
        '
        'ctlDispoInfoDocus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabPane)
        Me.Name = "ctlDispoInfoDocus"
        Me.Size = New System.Drawing.Size(1453, 713)
        CType(Me.DetallesPreView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPresupuestos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPresupuestosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetallesPedView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPedidosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetallesAlbView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlbaranes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlbaranesView, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabPresupuestos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPresupuestos As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetallesPreView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DetallesPreBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridPresupuestosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPresupuestosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents lblInfoPre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPedidos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPedidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetallesPedView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DetallesPedBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridPedidosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabAlbaranes As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridAlbaranes As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetallesAlbView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DetallesAlbBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridAlbaranesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlbaranesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPedidosP As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPedidosProve As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridPedidosProveView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPedidosProveBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabAlbaranesP As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridAlbaranesProve As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAlbaranesProveView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlbaranesProveBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabDevolPend As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridAlquilado As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAlquiladoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlquiladoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
End Class
