<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstadCliPro
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim GridLevelNode13 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode14 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode17 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode18 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode19 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip163 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem343 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem339 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem208 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem349 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstadCliPro))
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip164 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem350 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem209 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem340 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip165 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem351 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem210 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem341 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip166 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem352 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem211 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem342 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip167 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem353 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem212 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem343 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip168 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem354 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem213 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem344 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip169 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem355 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem214 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem345 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Me.grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdMovimientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdMovimientosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbaranesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlbaranesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdTicketsView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdTicketsBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdCliProView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdCliProBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbVentas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCompras = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlRentabilidad1 = New ctlRentabilidad()
        Me.ChartComVen = New DevExpress.XtraCharts.ChartControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSerieExcl = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerieExclView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoDoc2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovimientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlbaranesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTicketsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCliProView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ChartComVen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.slueSerieExcl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieExclView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDocumentosView
        '
        Me.grdDocumentosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.grdDocumentosView.GridControl = Me.grdAuxiliar
        Me.grdDocumentosView.Name = "grdDocumentosView"
        Me.grdDocumentosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "grdDocumentosBand"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode13.LevelTemplate = Me.grdDocumentosView
        GridLevelNode14.LevelTemplate = Me.grdDetallesView
        GridLevelNode14.RelationName = "Detalles"
        GridLevelNode13.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode14})
        GridLevelNode13.RelationName = "Documentos"
        GridLevelNode17.LevelTemplate = Me.grdMovimientosView
        GridLevelNode17.RelationName = "Movimientos"
        GridLevelNode18.LevelTemplate = Me.grdAlbaranesView
        GridLevelNode18.RelationName = "Albaranes"
        GridLevelNode19.LevelTemplate = Me.grdTicketsView
        GridLevelNode19.RelationName = "Tickets"
        Me.grdAuxiliar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode13, GridLevelNode17, GridLevelNode18, GridLevelNode19})
        Me.grdAuxiliar.Location = New System.Drawing.Point(22, 259)
        Me.grdAuxiliar.MainView = Me.grdCliProView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1713, 366)
        Me.grdAuxiliar.TabIndex = 1613
        Me.grdAuxiliar.UseEmbeddedNavigator = True
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMovimientosView, Me.grdAlbaranesView, Me.grdTicketsView, Me.grdCliProView, Me.grdDetallesView, Me.grdDocumentosView})
        '
        'grdMovimientosView
        '
        Me.grdMovimientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdMovimientosBand})
        Me.grdMovimientosView.GridControl = Me.grdAuxiliar
        Me.grdMovimientosView.Name = "grdMovimientosView"
        Me.grdMovimientosView.OptionsView.ShowGroupPanel = False
        '
        'grdMovimientosBand
        '
        Me.grdMovimientosBand.Caption = "GridBand3"
        Me.grdMovimientosBand.Name = "grdMovimientosBand"
        Me.grdMovimientosBand.VisibleIndex = 0
        '
        'grdAlbaranesView
        '
        Me.grdAlbaranesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlbaranesBand})
        Me.grdAlbaranesView.GridControl = Me.grdAuxiliar
        Me.grdAlbaranesView.Name = "grdAlbaranesView"
        Me.grdAlbaranesView.OptionsView.ShowGroupPanel = False
        '
        'grdAlbaranesBand
        '
        Me.grdAlbaranesBand.Caption = "GridBand3"
        Me.grdAlbaranesBand.Name = "grdAlbaranesBand"
        Me.grdAlbaranesBand.VisibleIndex = 0
        '
        'grdTicketsView
        '
        Me.grdTicketsView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdTicketsBand})
        Me.grdTicketsView.GridControl = Me.grdAuxiliar
        Me.grdTicketsView.Name = "grdTicketsView"
        Me.grdTicketsView.OptionsView.ShowGroupPanel = False
        '
        'grdTicketsBand
        '
        Me.grdTicketsBand.Caption = "GridBand3"
        Me.grdTicketsBand.Name = "grdTicketsBand"
        Me.grdTicketsBand.VisibleIndex = 0
        '
        'grdCliProView
        '
        Me.grdCliProView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdCliProBand})
        Me.grdCliProView.GridControl = Me.grdAuxiliar
        Me.grdCliProView.Name = "grdCliProView"
        Me.grdCliProView.OptionsFind.FindDelay = 100
        Me.grdCliProView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdCliProView.OptionsView.ShowGroupPanel = False
        '
        'grdCliProBand
        '
        Me.grdCliProBand.Name = "grdCliProBand"
        Me.grdCliProBand.VisibleIndex = 0
        Me.grdCliProBand.Width = 75
        '
        'grdDetallesView
        '
        Me.grdDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.grdDetallesView.GridControl = Me.grdAuxiliar
        Me.grdDetallesView.Name = "grdDetallesView"
        Me.grdDetallesView.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "grdDetallesBand"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbVentas)
        Me.tnpCBarraForm.Buttons.Add(Me.nbCompras)
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(191, 8)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(1408, 36)
        Me.tnpCBarraForm.TabIndex = 1612
        '
        'nbVentas
        '
        Me.nbVentas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbVentas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.Appearance.Options.UseFont = True
        Me.nbVentas.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceDisabled.Options.UseFont = True
        Me.nbVentas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceHovered.Options.UseFont = True
        Me.nbVentas.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceSelected.Options.UseFont = True
        Me.nbVentas.Caption = "Ventas"
        Me.nbVentas.Name = "nbVentas"
        ToolTipTitleItem343.Text = "Acción:"
        ToolTipItem339.LeftIndent = 6
        ToolTipItem339.Text = "Página WEB"
        ToolTipTitleItem349.LeftIndent = 6
        ToolTipTitleItem349.Text = "Conecta con la Página WEB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del Cliente"
        SuperToolTip163.Items.Add(ToolTipTitleItem343)
        SuperToolTip163.Items.Add(ToolTipItem339)
        SuperToolTip163.Items.Add(ToolTipSeparatorItem208)
        SuperToolTip163.Items.Add(ToolTipTitleItem349)
        Me.nbVentas.SuperTip = SuperToolTip163
        '
        'nbCompras
        '
        Me.nbCompras.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCompras.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.Appearance.Options.UseFont = True
        Me.nbCompras.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceDisabled.Options.UseFont = True
        Me.nbCompras.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceHovered.Options.UseFont = True
        Me.nbCompras.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceSelected.Options.UseFont = True
        Me.nbCompras.Caption = "Compras"
        Me.nbCompras.Name = "nbCompras"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdAuxiliar)
        Me.PanelControl1.Controls.Add(Me.PanelBuscar)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 135)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1757, 647)
        Me.PanelControl1.TabIndex = 1615
        Me.PanelControl1.Visible = False
        '
        'PanelBuscar
        '
        Me.PanelBuscar.Controls.Add(Me.ctlBuscar)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(22, 219)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1713, 40)
        Me.PanelBuscar.TabIndex = 1719
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdAuxiliar
        Me.ctlBuscar.Location = New System.Drawing.Point(27, 8)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions14.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem350.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem350.Text = "Activar Filtros"
        ToolTipItem340.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip164.Items.Add(ToolTipTitleItem350)
        SuperToolTip164.Items.Add(ToolTipSeparatorItem209)
        SuperToolTip164.Items.Add(ToolTipItem340)
        EditorButtonImageOptions15.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem351.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem351.Text = "Exportar a Excel"
        ToolTipItem341.Text = "Exporta la Rejilla a Excel"
        SuperToolTip165.Items.Add(ToolTipTitleItem351)
        SuperToolTip165.Items.Add(ToolTipSeparatorItem210)
        SuperToolTip165.Items.Add(ToolTipItem341)
        EditorButtonImageOptions16.ImageUri.Uri = "Save"
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem352.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem352.Text = "Guardar Rejilla"
        ToolTipItem342.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip166.Items.Add(ToolTipTitleItem352)
        SuperToolTip166.Items.Add(ToolTipSeparatorItem211)
        SuperToolTip166.Items.Add(ToolTipItem342)
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem353.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem353.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem343.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Orig" &
    "inal"
        SuperToolTip167.Items.Add(ToolTipTitleItem353)
        SuperToolTip167.Items.Add(ToolTipSeparatorItem212)
        SuperToolTip167.Items.Add(ToolTipItem343)
        EditorButtonImageOptions18.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions18.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem354.Text = "Agrupar Celdas"
        ToolTipItem344.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem344.Text = "Combina las Celdas de igual Valor"
        SuperToolTip168.Items.Add(ToolTipTitleItem354)
        SuperToolTip168.Items.Add(ToolTipSeparatorItem213)
        SuperToolTip168.Items.Add(ToolTipItem344)
        EditorButtonImageOptions19.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem355.Text = "Quitar Filtros"
        ToolTipItem345.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem345.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip169.Items.Add(ToolTipTitleItem355)
        SuperToolTip169.Items.Add(ToolTipSeparatorItem214)
        SuperToolTip169.Items.Add(ToolTipItem345)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip164, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip165, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip166, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, SuperToolTip167, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, SuperToolTip168, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip169, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.Client = Me.grdAuxiliar
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoHide
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CtlRentabilidad1)
        Me.PanelControl2.Controls.Add(Me.ChartComVen)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(22, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1713, 217)
        Me.PanelControl2.TabIndex = 1617
        '
        'CtlRentabilidad1
        '
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(466, 2)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(1245, 213)
        Me.CtlRentabilidad1.TabIndex = 1616
        '
        'ChartComVen
        '
        Me.ChartComVen.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartComVen.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChartComVen.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBox
        Me.ChartComVen.Legend.Name = "Default Legend"
        Me.ChartComVen.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartComVen.Location = New System.Drawing.Point(2, 2)
        Me.ChartComVen.Name = "ChartComVen"
        Me.ChartComVen.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartComVen.Size = New System.Drawing.Size(464, 213)
        Me.ChartComVen.TabIndex = 1615
        ChartTitle2.Alignment = System.Drawing.StringAlignment.Near
        ChartTitle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartTitle2.Text = ""
        ChartTitle2.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartComVen.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle2})
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(22, 625)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1713, 20)
        Me.LabelControl5.TabIndex = 1738
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl19.Appearance.Options.UseBackColor = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl19.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(20, 643)
        Me.LabelControl19.TabIndex = 1736
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl20.Location = New System.Drawing.Point(1735, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(20, 643)
        Me.LabelControl20.TabIndex = 1737
        '
        'txtAño
        '
        Me.txtAño.EditValue = "2022"
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(36, 23)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.UseReadOnlyAppearance = False
        Me.txtAño.Size = New System.Drawing.Size(42, 23)
        Me.txtAño.TabIndex = 0
        Me.txtAño.Tag = ""
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.LabelControl38)
        Me.PanelControl5.Controls.Add(Me.slueSerieExcl)
        Me.PanelControl5.Controls.Add(Me.txtAño)
        Me.PanelControl5.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl5.Controls.Add(Me.LabelControl8)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 64)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1757, 71)
        Me.PanelControl5.TabIndex = 1720
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Location = New System.Drawing.Point(89, 6)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl38.TabIndex = 1782
        Me.LabelControl38.Text = "Excluír Serie"
        '
        'slueSerieExcl
        '
        Me.slueSerieExcl.EditValue = ""
        Me.slueSerieExcl.Location = New System.Drawing.Point(100, 23)
        Me.slueSerieExcl.Name = "slueSerieExcl"
        Me.slueSerieExcl.Properties.AccessibleName = "TEXTO"
        Me.slueSerieExcl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieExcl.Properties.Appearance.Options.UseFont = True
        Me.slueSerieExcl.Properties.AutoHeight = False
        Me.slueSerieExcl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueSerieExcl.Properties.NullText = ""
        Me.slueSerieExcl.Properties.PopupView = Me.slueSerieExclView
        Me.slueSerieExcl.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieExcl.TabIndex = 1781
        Me.slueSerieExcl.Tag = "strSerie"
        Me.slueSerieExcl.ToolTipTitle = "Serie del Documento"
        '
        'slueSerieExclView
        '
        Me.slueSerieExclView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerieExclView.Name = "slueSerieExclView"
        Me.slueSerieExclView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerieExclView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerieExclView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(36, 6)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl8.TabIndex = 1255
        Me.LabelControl8.Text = "Año"
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.lblInfoDoc2)
        Me.PanelControl6.Controls.Add(Me.LabelControl1)
        Me.PanelControl6.Controls.Add(Me.LabelControl18)
        Me.PanelControl6.Controls.Add(Me.LabelControl30)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1757, 64)
        Me.PanelControl6.TabIndex = 1733
        '
        'lblInfoDoc2
        '
        Me.lblInfoDoc2.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc2.Appearance.Options.UseFont = True
        Me.lblInfoDoc2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc2.Location = New System.Drawing.Point(36, 12)
        Me.lblInfoDoc2.Name = "lblInfoDoc2"
        Me.lblInfoDoc2.Size = New System.Drawing.Size(1186, 36)
        Me.lblInfoDoc2.TabIndex = 1793
        Me.lblInfoDoc2.Text = "ESTADÍSTICA DE VENTAS POR CLIENTES"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1757, 6)
        Me.LabelControl1.TabIndex = 1789
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl18.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(1757, 1)
        Me.LabelControl18.TabIndex = 1698
        Me.LabelControl18.Tag = ""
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
        'frmEstadCliPro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1757, 782)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl6)
        Me.Name = "frmEstadCliPro"
        Me.Text = "Estadísticcas"
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovimientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlbaranesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTicketsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCliProView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ChartComVen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.slueSerieExcl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieExclView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbCompras As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVentas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdCliProView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdCliProBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdDocumentosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CtlRentabilidad1 As ctlRentabilidad
    Friend WithEvents ChartComVen As DevExpress.XtraCharts.ChartControl
    Friend WithEvents grdMovimientosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdMovimientosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAlbaranesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlbaranesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdTicketsView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdTicketsBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueSerieExcl As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieExclView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoDoc2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
End Class
