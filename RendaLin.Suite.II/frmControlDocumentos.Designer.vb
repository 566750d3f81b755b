<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlDocumentos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlDocumentos))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdAuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAuxilliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.dtpFechaA = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFechaDe = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoDoc = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControlBarra = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceEventos = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePreCli = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePedCli = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAlbCli = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAlqDevSinFacCli = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAlqPendDevCli = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePresuSinFactura = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePresuDiasValidez = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceDejarPresuFact = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCrear = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePrePro = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePedPro = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAlbPro = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAlqDevSinFacPro = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAlqPendDevPro = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.PanelUltimosEventos = New DevExpress.XtraEditors.PanelControl()
        Me.chkTodos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExcedidas = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaDe.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBarra.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelUltimosEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUltimosEventos.SuspendLayout()
        CType(Me.chkTodos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExcedidas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDetallesView
        '
        Me.grdDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDetallesBand})
        Me.grdDetallesView.GridControl = Me.grdAuxiliar
        Me.grdDetallesView.Name = "grdDetallesView"
        Me.grdDetallesView.OptionsView.ShowGroupPanel = False
        '
        'grdDetallesBand
        '
        Me.grdDetallesBand.Caption = "GridBand1"
        Me.grdDetallesBand.Name = "grdDetallesBand"
        Me.grdDetallesBand.VisibleIndex = 0
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdDetallesView
        GridLevelNode1.RelationName = "Detalles"
        Me.grdAuxiliar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdAuxiliar.Location = New System.Drawing.Point(173, 89)
        Me.grdAuxiliar.MainView = Me.grdAuxiliarView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1620, 874)
        Me.grdAuxiliar.TabIndex = 1340
        Me.grdAuxiliar.UseEmbeddedNavigator = True
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAuxiliarView, Me.grdDetallesView})
        '
        'grdAuxiliarView
        '
        Me.grdAuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAuxilliarBand})
        Me.grdAuxiliarView.GridControl = Me.grdAuxiliar
        Me.grdAuxiliarView.Name = "grdAuxiliarView"
        Me.grdAuxiliarView.OptionsBehavior.Editable = False
        Me.grdAuxiliarView.OptionsFind.FindDelay = 100
        Me.grdAuxiliarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAuxiliarView.OptionsSelection.MultiSelect = True
        Me.grdAuxiliarView.OptionsView.ShowGroupPanel = False
        '
        'grdAuxilliarBand
        '
        Me.grdAuxilliarBand.Name = "grdAuxilliarBand"
        Me.grdAuxilliarBand.VisibleIndex = 0
        Me.grdAuxilliarBand.Width = 75
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'dtpFechaA
        '
        Me.dtpFechaA.EditValue = Nothing
        Me.dtpFechaA.Enabled = False
        Me.dtpFechaA.Location = New System.Drawing.Point(5, 171)
        Me.dtpFechaA.Name = "dtpFechaA"
        Me.dtpFechaA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaA.Properties.Appearance.Options.UseFont = True
        Me.dtpFechaA.Properties.AutoHeight = False
        Me.dtpFechaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaA.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaA.Size = New System.Drawing.Size(83, 23)
        Me.dtpFechaA.TabIndex = 11
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(5, 152)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(57, 15)
        Me.LabelControl1.TabIndex = 1416
        Me.LabelControl1.Text = "  A Fecha"
        '
        'dtpFechaDe
        '
        Me.dtpFechaDe.EditValue = Nothing
        Me.dtpFechaDe.Enabled = False
        Me.dtpFechaDe.Location = New System.Drawing.Point(5, 126)
        Me.dtpFechaDe.Name = "dtpFechaDe"
        Me.dtpFechaDe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaDe.Properties.Appearance.Options.UseFont = True
        Me.dtpFechaDe.Properties.AutoHeight = False
        Me.dtpFechaDe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaDe.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaDe.Size = New System.Drawing.Size(83, 23)
        Me.dtpFechaDe.TabIndex = 10
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(5, 107)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(57, 15)
        Me.LabelControl4.TabIndex = 1415
        Me.LabelControl4.Text = "  De Fecha  "
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(5, 31)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(146, 23)
        Me.slueAlmacen.TabIndex = 4
        Me.slueAlmacen.Tag = "numCdAlmacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(15, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl5.TabIndex = 1255
        Me.LabelControl5.Text = "Almacen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ctlBuscar)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.lblInfoDoc)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(163, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1630, 89)
        Me.PanelControl1.TabIndex = 1701
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdAuxiliar
        Me.ctlBuscar.Location = New System.Drawing.Point(28, 57)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Activar Filtros"
        ToolTipItem13.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem13)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem14.Text = "Exportar a Excel"
        ToolTipItem14.Text = "Exporta la Rejilla a Excel"
        SuperToolTip8.Items.Add(ToolTipTitleItem14)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem14)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem15.Text = "Guardar Rejilla"
        ToolTipItem15.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip9.Items.Add(ToolTipTitleItem15)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem15)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem16.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip10.Items.Add(ToolTipTitleItem16)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem16)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.Text = "Agrupar Celdas"
        ToolTipItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem17.Text = "Combina las Celdas de igual Valor"
        SuperToolTip11.Items.Add(ToolTipTitleItem17)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem17)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem18.Text = "Quitar Filtros"
        ToolTipItem18.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem18.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip12.Items.Add(ToolTipTitleItem18)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipItem18)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.Client = Me.grdAuxiliar
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl7.TabIndex = 1394
        '
        'lblInfoDoc
        '
        Me.lblInfoDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDoc.Appearance.Options.UseFont = True
        Me.lblInfoDoc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfoDoc.Location = New System.Drawing.Point(2, 2)
        Me.lblInfoDoc.Name = "lblInfoDoc"
        Me.lblInfoDoc.Size = New System.Drawing.Size(1626, 49)
        Me.lblInfoDoc.TabIndex = 1700
        Me.lblInfoDoc.Text = "    CONTROL DE DOCUMENTOS PENDIENTES"
        '
        'PanelControlBarra
        '
        Me.PanelControlBarra.Controls.Add(Me.PanelControl6)
        Me.PanelControlBarra.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControlBarra.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlBarra.Name = "PanelControlBarra"
        Me.PanelControlBarra.Size = New System.Drawing.Size(163, 973)
        Me.PanelControlBarra.TabIndex = 1703
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.AccordionControl1)
        Me.PanelControl6.Controls.Add(Me.PanelUltimosEventos)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(161, 969)
        Me.PanelControl6.TabIndex = 1621
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceEventos, Me.aceCrear})
        Me.AccordionControl1.ExpandGroupOnHeaderClick = False
        Me.AccordionControl1.ExpandItemOnHeaderClick = False
        Me.AccordionControl1.Location = New System.Drawing.Point(2, 265)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Touch
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(157, 702)
        Me.AccordionControl1.TabIndex = 1595
        '
        'aceEventos
        '
        Me.aceEventos.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.acePreCli, Me.acePedCli, Me.aceAlbCli, Me.aceAlqDevSinFacCli, Me.aceAlqPendDevCli, Me.acePresuSinFactura, Me.acePresuDiasValidez, Me.aceDejarPresuFact})
        Me.aceEventos.Expanded = True
        Me.aceEventos.Name = "aceEventos"
        Me.aceEventos.Text = "CLIENTES"
        '
        'acePreCli
        '
        Me.acePreCli.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acePreCli.Appearance.Default.Options.UseFont = True
        Me.acePreCli.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePreCli.Appearance.Disabled.Options.UseFont = True
        Me.acePreCli.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePreCli.Appearance.Hovered.Options.UseFont = True
        Me.acePreCli.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePreCli.Appearance.Normal.Options.UseFont = True
        Me.acePreCli.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePreCli.Appearance.Pressed.Options.UseFont = True
        Me.acePreCli.ImageOptions.SvgImage = CType(resources.GetObject("acePreCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePreCli.Name = "acePreCli"
        Me.acePreCli.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.acePreCli.Text = "Presupuestos"
        '
        'acePedCli
        '
        Me.acePedCli.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acePedCli.Appearance.Default.Options.UseFont = True
        Me.acePedCli.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePedCli.Appearance.Disabled.Options.UseFont = True
        Me.acePedCli.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePedCli.Appearance.Hovered.Options.UseFont = True
        Me.acePedCli.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePedCli.Appearance.Normal.Options.UseFont = True
        Me.acePedCli.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePedCli.Appearance.Pressed.Options.UseFont = True
        Me.acePedCli.ImageOptions.SvgImage = CType(resources.GetObject("acePedCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePedCli.Name = "acePedCli"
        Me.acePedCli.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.acePedCli.Text = "Pedidos"
        '
        'aceAlbCli
        '
        Me.aceAlbCli.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAlbCli.Appearance.Default.Options.UseFont = True
        Me.aceAlbCli.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlbCli.Appearance.Disabled.Options.UseFont = True
        Me.aceAlbCli.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlbCli.Appearance.Hovered.Options.UseFont = True
        Me.aceAlbCli.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlbCli.Appearance.Normal.Options.UseFont = True
        Me.aceAlbCli.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlbCli.Appearance.Pressed.Options.UseFont = True
        Me.aceAlbCli.ImageOptions.SvgImage = CType(resources.GetObject("aceAlbCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlbCli.Name = "aceAlbCli"
        Me.aceAlbCli.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceAlbCli.Text = "Albaranes"
        '
        'aceAlqDevSinFacCli
        '
        Me.aceAlqDevSinFacCli.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAlqDevSinFacCli.Appearance.Default.Options.UseFont = True
        Me.aceAlqDevSinFacCli.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqDevSinFacCli.Appearance.Disabled.Options.UseFont = True
        Me.aceAlqDevSinFacCli.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqDevSinFacCli.Appearance.Hovered.Options.UseFont = True
        Me.aceAlqDevSinFacCli.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqDevSinFacCli.Appearance.Normal.Options.UseFont = True
        Me.aceAlqDevSinFacCli.Appearance.Normal.Options.UseTextOptions = True
        Me.aceAlqDevSinFacCli.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.aceAlqDevSinFacCli.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.aceAlqDevSinFacCli.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqDevSinFacCli.Appearance.Pressed.Options.UseFont = True
        Me.aceAlqDevSinFacCli.ImageOptions.SvgImage = CType(resources.GetObject("aceAlqDevSinFacCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlqDevSinFacCli.Name = "aceAlqDevSinFacCli"
        Me.aceAlqDevSinFacCli.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceAlqDevSinFacCli.Text = "Alquileres Devueltos sin Facturar"
        '
        'aceAlqPendDevCli
        '
        Me.aceAlqPendDevCli.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAlqPendDevCli.Appearance.Default.Options.UseFont = True
        Me.aceAlqPendDevCli.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqPendDevCli.Appearance.Disabled.Options.UseFont = True
        Me.aceAlqPendDevCli.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqPendDevCli.Appearance.Hovered.Options.UseFont = True
        Me.aceAlqPendDevCli.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqPendDevCli.Appearance.Normal.Options.UseFont = True
        Me.aceAlqPendDevCli.Appearance.Normal.Options.UseTextOptions = True
        Me.aceAlqPendDevCli.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.aceAlqPendDevCli.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.aceAlqPendDevCli.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqPendDevCli.Appearance.Pressed.Options.UseFont = True
        Me.aceAlqPendDevCli.ImageOptions.SvgImage = CType(resources.GetObject("aceAlqPendDevCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlqPendDevCli.Name = "aceAlqPendDevCli"
        Me.aceAlqPendDevCli.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceAlqPendDevCli.Text = "Alquileres Pendientes de Devoluci" & Global.Microsoft.VisualBasic.ChrW(243) & "n"
        '
        'acePresuSinFactura
        '
        Me.acePresuSinFactura.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acePresuSinFactura.Appearance.Default.Options.UseFont = True
        Me.acePresuSinFactura.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePresuSinFactura.Appearance.Disabled.Options.UseFont = True
        Me.acePresuSinFactura.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePresuSinFactura.Appearance.Hovered.Options.UseFont = True
        Me.acePresuSinFactura.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePresuSinFactura.Appearance.Normal.Options.UseFont = True
        Me.acePresuSinFactura.Appearance.Normal.Options.UseTextOptions = True
        Me.acePresuSinFactura.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.acePresuSinFactura.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.acePresuSinFactura.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePresuSinFactura.Appearance.Pressed.Options.UseFont = True
        Me.acePresuSinFactura.ImageOptions.SvgImage = CType(resources.GetObject("acePresuSinFactura.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePresuSinFactura.Name = "acePresuSinFactura"
        Me.acePresuSinFactura.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.acePresuSinFactura.Text = "Presupuestos SIN Factura Directa"
        '
        'acePresuDiasValidez
        '
        Me.acePresuDiasValidez.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acePresuDiasValidez.Appearance.Default.Options.UseFont = True
        Me.acePresuDiasValidez.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePresuDiasValidez.Appearance.Disabled.Options.UseFont = True
        Me.acePresuDiasValidez.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePresuDiasValidez.Appearance.Hovered.Options.UseFont = True
        Me.acePresuDiasValidez.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePresuDiasValidez.Appearance.Normal.Options.UseFont = True
        Me.acePresuDiasValidez.Appearance.Normal.Options.UseTextOptions = True
        Me.acePresuDiasValidez.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.acePresuDiasValidez.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.acePresuDiasValidez.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePresuDiasValidez.Appearance.Pressed.Options.UseFont = True
        Me.acePresuDiasValidez.ImageOptions.SvgImage = CType(resources.GetObject("acePresuDiasValidez.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePresuDiasValidez.Name = "acePresuDiasValidez"
        Me.acePresuDiasValidez.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.acePresuDiasValidez.Text = "Presupuestos Pendientes con D" & Global.Microsoft.VisualBasic.ChrW(237) & "as de Validez Vencidos"
        '
        'aceDejarPresuFact
        '
        Me.aceDejarPresuFact.ImageOptions.SvgImage = CType(resources.GetObject("aceDejarPresuFact.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceDejarPresuFact.Name = "aceDejarPresuFact"
        Me.aceDejarPresuFact.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceDejarPresuFact.Text = "Quitar Presupuesto de esta Lista"
        Me.aceDejarPresuFact.Visible = False
        '
        'aceCrear
        '
        Me.aceCrear.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.acePrePro, Me.acePedPro, Me.aceAlbPro, Me.aceAlqDevSinFacPro, Me.aceAlqPendDevPro})
        Me.aceCrear.Expanded = True
        Me.aceCrear.Name = "aceCrear"
        Me.aceCrear.Text = "PROVEEDORES"
        '
        'acePrePro
        '
        Me.acePrePro.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acePrePro.Appearance.Default.Options.UseFont = True
        Me.acePrePro.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePrePro.Appearance.Disabled.Options.UseFont = True
        Me.acePrePro.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePrePro.Appearance.Hovered.Options.UseFont = True
        Me.acePrePro.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePrePro.Appearance.Normal.Options.UseFont = True
        Me.acePrePro.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePrePro.Appearance.Pressed.Options.UseFont = True
        Me.acePrePro.ImageOptions.SvgImage = CType(resources.GetObject("acePrePro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePrePro.Name = "acePrePro"
        Me.acePrePro.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.acePrePro.Text = "Presupuestos"
        '
        'acePedPro
        '
        Me.acePedPro.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acePedPro.Appearance.Default.Options.UseFont = True
        Me.acePedPro.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePedPro.Appearance.Disabled.Options.UseFont = True
        Me.acePedPro.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePedPro.Appearance.Hovered.Options.UseFont = True
        Me.acePedPro.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePedPro.Appearance.Normal.Options.UseFont = True
        Me.acePedPro.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePedPro.Appearance.Pressed.Options.UseFont = True
        Me.acePedPro.ImageOptions.SvgImage = CType(resources.GetObject("acePedPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePedPro.Name = "acePedPro"
        Me.acePedPro.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.acePedPro.Text = "Pedidos"
        '
        'aceAlbPro
        '
        Me.aceAlbPro.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAlbPro.Appearance.Default.Options.UseFont = True
        Me.aceAlbPro.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlbPro.Appearance.Disabled.Options.UseFont = True
        Me.aceAlbPro.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlbPro.Appearance.Hovered.Options.UseFont = True
        Me.aceAlbPro.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlbPro.Appearance.Normal.Options.UseFont = True
        Me.aceAlbPro.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlbPro.Appearance.Pressed.Options.UseFont = True
        Me.aceAlbPro.ImageOptions.SvgImage = CType(resources.GetObject("aceAlbPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlbPro.Name = "aceAlbPro"
        Me.aceAlbPro.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceAlbPro.Text = "Albaranes"
        '
        'aceAlqDevSinFacPro
        '
        Me.aceAlqDevSinFacPro.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAlqDevSinFacPro.Appearance.Default.Options.UseFont = True
        Me.aceAlqDevSinFacPro.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqDevSinFacPro.Appearance.Disabled.Options.UseFont = True
        Me.aceAlqDevSinFacPro.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqDevSinFacPro.Appearance.Hovered.Options.UseFont = True
        Me.aceAlqDevSinFacPro.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqDevSinFacPro.Appearance.Normal.Options.UseFont = True
        Me.aceAlqDevSinFacPro.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqDevSinFacPro.Appearance.Pressed.Options.UseFont = True
        Me.aceAlqDevSinFacPro.ImageOptions.SvgImage = CType(resources.GetObject("aceAlqDevSinFacPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlqDevSinFacPro.Name = "aceAlqDevSinFacPro"
        Me.aceAlqDevSinFacPro.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceAlqDevSinFacPro.Text = "Alquileres Devueltos sin Facturar"
        '
        'aceAlqPendDevPro
        '
        Me.aceAlqPendDevPro.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAlqPendDevPro.Appearance.Default.Options.UseFont = True
        Me.aceAlqPendDevPro.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqPendDevPro.Appearance.Disabled.Options.UseFont = True
        Me.aceAlqPendDevPro.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqPendDevPro.Appearance.Hovered.Options.UseFont = True
        Me.aceAlqPendDevPro.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqPendDevPro.Appearance.Normal.Options.UseFont = True
        Me.aceAlqPendDevPro.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAlqPendDevPro.Appearance.Pressed.Options.UseFont = True
        Me.aceAlqPendDevPro.ImageOptions.SvgImage = CType(resources.GetObject("aceAlqPendDevPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlqPendDevPro.Name = "aceAlqPendDevPro"
        Me.aceAlqPendDevPro.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceAlqPendDevPro.Text = "Alquileres Pendientes de Devoluci" & Global.Microsoft.VisualBasic.ChrW(243) & "n"
        '
        'PanelUltimosEventos
        '
        Me.PanelUltimosEventos.Controls.Add(Me.chkTodos)
        Me.PanelUltimosEventos.Controls.Add(Me.LabelControl5)
        Me.PanelUltimosEventos.Controls.Add(Me.chkExcedidas)
        Me.PanelUltimosEventos.Controls.Add(Me.slueAlmacen)
        Me.PanelUltimosEventos.Controls.Add(Me.LabelControl4)
        Me.PanelUltimosEventos.Controls.Add(Me.dtpFechaDe)
        Me.PanelUltimosEventos.Controls.Add(Me.LabelControl1)
        Me.PanelUltimosEventos.Controls.Add(Me.dtpFechaA)
        Me.PanelUltimosEventos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelUltimosEventos.Location = New System.Drawing.Point(2, 2)
        Me.PanelUltimosEventos.Name = "PanelUltimosEventos"
        Me.PanelUltimosEventos.Size = New System.Drawing.Size(157, 263)
        Me.PanelUltimosEventos.TabIndex = 1621
        '
        'chkTodos
        '
        Me.chkTodos.EditValue = True
        Me.chkTodos.Location = New System.Drawing.Point(5, 69)
        Me.chkTodos.Name = "chkTodos"
        Me.chkTodos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTodos.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkTodos.Properties.Appearance.Options.UseFont = True
        Me.chkTodos.Properties.Appearance.Options.UseForeColor = True
        Me.chkTodos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTodos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkTodos.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkTodos.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkTodos.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkTodos.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.chkTodos.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkTodos.Properties.AutoHeight = False
        Me.chkTodos.Properties.Caption = "Todas las Fechas"
        Me.chkTodos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkTodos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkTodos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkTodos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkTodos.Size = New System.Drawing.Size(117, 32)
        Me.chkTodos.TabIndex = 1705
        Me.chkTodos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkExcedidas
        '
        Me.chkExcedidas.Location = New System.Drawing.Point(5, 207)
        Me.chkExcedidas.Name = "chkExcedidas"
        Me.chkExcedidas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcedidas.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkExcedidas.Properties.Appearance.Options.UseFont = True
        Me.chkExcedidas.Properties.Appearance.Options.UseForeColor = True
        Me.chkExcedidas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkExcedidas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkExcedidas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkExcedidas.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkExcedidas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkExcedidas.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.chkExcedidas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkExcedidas.Properties.AutoHeight = False
        Me.chkExcedidas.Properties.Caption = "Referencias Excedidas de Tiempo"
        Me.chkExcedidas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkExcedidas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkExcedidas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkExcedidas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkExcedidas.Size = New System.Drawing.Size(133, 50)
        Me.chkExcedidas.TabIndex = 1704
        Me.chkExcedidas.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.chkExcedidas.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl3.TabIndex = 1394
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(163, 963)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1640, 10)
        Me.PanelControl2.TabIndex = 1704
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(1793, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(10, 963)
        Me.PanelControl3.TabIndex = 1705
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl2.TabIndex = 1394
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LabelControl6)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(163, 89)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(10, 874)
        Me.PanelControl4.TabIndex = 1706
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl6.TabIndex = 1394
        '
        'frmControlDocumentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1803, 973)
        Me.Controls.Add(Me.grdAuxiliar)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControlBarra)
        Me.Name = "frmControlDocumentos"
        Me.Text = "Control Pendientes"
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaDe.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBarra.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelUltimosEventos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUltimosEventos.ResumeLayout(False)
        Me.PanelUltimosEventos.PerformLayout()
        CType(Me.chkTodos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExcedidas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAuxilliarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents dtpFechaA As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFechaDe As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents grdDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoDoc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlBarra As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents aceEventos As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents acePreCli As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents acePedCli As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceAlbCli As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceCrear As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents acePrePro As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents acePedPro As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceAlbPro As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents acePresuDiasValidez As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceAlqDevSinFacCli As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents acePresuSinFactura As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceAlqPendDevCli As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceAlqPendDevPro As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceAlqDevSinFacPro As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents PanelUltimosEventos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkTodos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExcedidas As DevExpress.XtraEditors.CheckEdit
    Public WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents aceDejarPresuFact As DevExpress.XtraBars.Navigation.AccordionControlElement
End Class
