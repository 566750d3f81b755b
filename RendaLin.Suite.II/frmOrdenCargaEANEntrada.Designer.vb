Partial Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrdenCargaEANEntrada))
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelDetalles = New DevExpress.XtraEditors.PanelControl()
        Me.GridAlquilado = New DevExpress.XtraGrid.GridControl()
        Me.GridAlquiladoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAlquiladoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.lstDevoluciones = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelVisorSalir = New DevExpress.XtraEditors.PanelControl()
        Me.GaugeDevol = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.cmdAutoDevol = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.VisorDevol = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalBackgroundLayerComponent2 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.lblCliente = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRetiradoPor = New DevExpress.XtraEditors.LabelControl()
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.slueAlmaDelegacion = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueAlmaDelegacionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl15 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAvisoRef = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodBarras = New DevExpress.XtraEditors.TextEdit()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.lblCantidad = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoAlb = New DevExpress.XtraEditors.LabelControl()
        Me.chkLotesAso = New DevExpress.XtraEditors.CheckEdit()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumAlbaran = New DevExpress.XtraEditors.LabelControl()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdSalir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.htmlContentPopup = New DevExpress.XtraEditors.HtmlContentPopup(Me.components)
        CType(Me.PanelDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDetalles.SuspendLayout()
        CType(Me.GridAlquilado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlquiladoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstDevoluciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelVisorSalir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVisorSalir.SuspendLayout()
        Me.GaugeDevol.SuspendLayout()
        CType(Me.VisorDevol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.slueAlmaDelegacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmaDelegacionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl15.SuspendLayout()
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLotesAso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlContentPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "grdDevolucionesBand"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = -1
        '
        'PanelDetalles
        '
        Me.PanelDetalles.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelDetalles.Appearance.Options.UseBackColor = True
        Me.PanelDetalles.Controls.Add(Me.GridAlquilado)
        Me.PanelDetalles.Controls.Add(Me.ProgressPanel1)
        Me.PanelDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetalles.Location = New System.Drawing.Point(20, 172)
        Me.PanelDetalles.Name = "PanelDetalles"
        Me.PanelDetalles.Size = New System.Drawing.Size(1677, 688)
        Me.PanelDetalles.TabIndex = 1721
        '
        'GridAlquilado
        '
        Me.GridAlquilado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAlquilado.Location = New System.Drawing.Point(2, 7)
        Me.GridAlquilado.MainView = Me.GridAlquiladoView
        Me.GridAlquilado.Name = "GridAlquilado"
        Me.GridAlquilado.Size = New System.Drawing.Size(1673, 679)
        Me.GridAlquilado.TabIndex = 1720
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
        'ProgressPanel1
        '
        Me.ProgressPanel1.AnimationElementCount = 7
        Me.ProgressPanel1.AnimationSpeed = 10.0!
        Me.ProgressPanel1.AnimationToTextDistance = 20
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Red
        Me.ProgressPanel1.Appearance.ForeColor = System.Drawing.Color.White
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.Appearance.Options.UseForeColor = True
        Me.ProgressPanel1.BarAnimationElementLength = 60
        Me.ProgressPanel1.BarAnimationElementThickness = 0
        Me.ProgressPanel1.BarAnimationMotionType = DevExpress.Utils.Animation.MotionType.Circular
        Me.ProgressPanel1.Caption = ""
        Me.ProgressPanel1.Description = ""
        Me.ProgressPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressPanel1.FrameCount = 15000
        Me.ProgressPanel1.FrameInterval = 500
        Me.ProgressPanel1.LineAnimationElementHeight = 7
        Me.ProgressPanel1.Location = New System.Drawing.Point(2, 2)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.RingAnimationDiameter = 5
        Me.ProgressPanel1.ShowCaption = False
        Me.ProgressPanel1.ShowDescription = False
        Me.ProgressPanel1.ShowToolTips = False
        Me.ProgressPanel1.Size = New System.Drawing.Size(1673, 5)
        Me.ProgressPanel1.TabIndex = 1639
        Me.ProgressPanel1.Visible = False
        Me.ProgressPanel1.WaitAnimationType = DevExpress.Utils.Animation.WaitingAnimatorType.Auto
        '
        'lstDevoluciones
        '
        Me.lstDevoluciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDevoluciones.Appearance.Options.UseFont = True
        Me.lstDevoluciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDevoluciones.Location = New System.Drawing.Point(2, 2)
        Me.lstDevoluciones.Name = "lstDevoluciones"
        Me.lstDevoluciones.Size = New System.Drawing.Size(197, 684)
        Me.lstDevoluciones.TabIndex = 1726
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.Controls.Add(Me.lstDevoluciones)
        Me.PanelControl5.Controls.Add(Me.LabelControl3)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl5.Location = New System.Drawing.Point(1717, 172)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(221, 688)
        Me.PanelControl5.TabIndex = 1727
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(199, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(20, 684)
        Me.LabelControl3.TabIndex = 1746
        '
        'PanelVisorSalir
        '
        Me.PanelVisorSalir.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelVisorSalir.Controls.Add(Me.GaugeDevol)
        Me.PanelVisorSalir.Location = New System.Drawing.Point(1352, 0)
        Me.PanelVisorSalir.Name = "PanelVisorSalir"
        Me.PanelVisorSalir.Size = New System.Drawing.Size(325, 172)
        Me.PanelVisorSalir.TabIndex = 1729
        '
        'GaugeDevol
        '
        Me.GaugeDevol.AutoLayout = False
        Me.GaugeDevol.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeDevol.Controls.Add(Me.cmdAutoDevol)
        Me.GaugeDevol.Controls.Add(Me.LabelControl4)
        Me.GaugeDevol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GaugeDevol.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.VisorDevol})
        Me.GaugeDevol.Location = New System.Drawing.Point(0, 0)
        Me.GaugeDevol.Name = "GaugeDevol"
        Me.GaugeDevol.Size = New System.Drawing.Size(325, 172)
        Me.GaugeDevol.TabIndex = 1726
        '
        'cmdAutoDevol
        '
        Me.cmdAutoDevol.Appearance.BackColor = System.Drawing.Color.White
        Me.cmdAutoDevol.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmdAutoDevol.Appearance.Options.UseBackColor = True
        Me.cmdAutoDevol.Appearance.Options.UseFont = True
        Me.cmdAutoDevol.Appearance.Options.UseTextOptions = True
        Me.cmdAutoDevol.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAutoDevol.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.cmdAutoDevol.Location = New System.Drawing.Point(304, 154)
        Me.cmdAutoDevol.Name = "cmdAutoDevol"
        Me.cmdAutoDevol.Size = New System.Drawing.Size(21, 14)
        Me.cmdAutoDevol.TabIndex = 1720
        Me.cmdAutoDevol.Text = "-"
        '
        'LabelControl4
        '
        Me.LabelControl4.AccessibleName = "NOCAMBIAR"
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(325, 26)
        Me.LabelControl4.TabIndex = 1719
        Me.LabelControl4.Text = "PENDIENTES DE DEVOLUCIÓN        "
        '
        'VisorDevol
        '
        Me.VisorDevol.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#0FFF5000")
        Me.VisorDevol.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#FF5000")
        Me.VisorDevol.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent2})
        Me.VisorDevol.Bounds = New System.Drawing.Rectangle(0, 24, 324, 127)
        Me.VisorDevol.DigitCount = 5
        Me.VisorDevol.Name = "VisorDevol"
        '
        'DigitalBackgroundLayerComponent2
        '
        Me.DigitalBackgroundLayerComponent2.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(259.8125!, 99.9625!)
        Me.DigitalBackgroundLayerComponent2.Name = "digitalBackgroundLayerComponent7"
        Me.DigitalBackgroundLayerComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style5
        Me.DigitalBackgroundLayerComponent2.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent2.ZOrder = 1000
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.GridAlquilado
        Me.ctlBuscar.Location = New System.Drawing.Point(1086, 144)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Activar Filtros"
        ToolTipItem5.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem6.Text = "Exportar a Excel"
        ToolTipItem6.Text = "Exporta la Rejilla a Excel"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Guardar Rejilla"
        ToolTipItem7.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem8.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de l" &
    "as mismas a su estado Original"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.Text = "Agrupar Celdas"
        ToolTipItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem9.Text = "Combina las Celdas de igual Valor"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem10.Text = "Quitar Filtros"
        ToolTipItem10.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem10.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, SerializableAppearanceObject8, SerializableAppearanceObject9, SerializableAppearanceObject10, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, SerializableAppearanceObject14, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, SerializableAppearanceObject16, SerializableAppearanceObject17, SerializableAppearanceObject18, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, SerializableAppearanceObject20, SerializableAppearanceObject21, SerializableAppearanceObject22, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, SerializableAppearanceObject26, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.Client = Me.GridAlquilado
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'lblCliente
        '
        Me.lblCliente.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Appearance.Options.UseFont = True
        Me.lblCliente.Appearance.Options.UseTextOptions = True
        Me.lblCliente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblCliente.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCliente.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCliente.Location = New System.Drawing.Point(0, 0)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(850, 38)
        Me.lblCliente.TabIndex = 1718
        Me.lblCliente.Text = "      DEVOLUCIÓN MASIVA DE ARTÍCULOS"
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.lblRetiradoPor)
        Me.PanelControl7.Controls.Add(Me.cmdImprimir)
        Me.PanelControl7.Controls.Add(Me.slueAlmaDelegacion)
        Me.PanelControl7.Controls.Add(Me.LabelControl9)
        Me.PanelControl7.Controls.Add(Me.PanelControl15)
        Me.PanelControl7.Controls.Add(Me.lblInfoAlb)
        Me.PanelControl7.Controls.Add(Me.ctlBuscar)
        Me.PanelControl7.Controls.Add(Me.chkLotesAso)
        Me.PanelControl7.Controls.Add(Me.slueUsuario)
        Me.PanelControl7.Controls.Add(Me.LabelControl7)
        Me.PanelControl7.Controls.Add(Me.lblNumAlbaran)
        Me.PanelControl7.Controls.Add(Me.memObservaciones)
        Me.PanelControl7.Controls.Add(Me.PanelVisorSalir)
        Me.PanelControl7.Controls.Add(Me.PanelControl8)
        Me.PanelControl7.Controls.Add(Me.lblCliente)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1938, 172)
        Me.PanelControl7.TabIndex = 1730
        '
        'lblRetiradoPor
        '
        Me.lblRetiradoPor.AccessibleName = "NOCAMBIAR"
        Me.lblRetiradoPor.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetiradoPor.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblRetiradoPor.Appearance.Options.UseFont = True
        Me.lblRetiradoPor.Appearance.Options.UseForeColor = True
        Me.lblRetiradoPor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRetiradoPor.Location = New System.Drawing.Point(481, 151)
        Me.lblRetiradoPor.Name = "lblRetiradoPor"
        Me.lblRetiradoPor.Size = New System.Drawing.Size(588, 18)
        Me.lblRetiradoPor.TabIndex = 2294
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimir.Appearance.Options.UseFont = True
        Me.cmdImprimir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.cmdImprimir.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImprimir.Location = New System.Drawing.Point(644, 37)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(23, 23)
        Me.cmdImprimir.TabIndex = 2293
        Me.cmdImprimir.Visible = False
        '
        'slueAlmaDelegacion
        '
        Me.slueAlmaDelegacion.EditValue = " "
        Me.slueAlmaDelegacion.Enabled = False
        Me.slueAlmaDelegacion.Location = New System.Drawing.Point(1023, 37)
        Me.slueAlmaDelegacion.Name = "slueAlmaDelegacion"
        Me.slueAlmaDelegacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmaDelegacion.Properties.Appearance.Options.UseFont = True
        Me.slueAlmaDelegacion.Properties.AutoHeight = False
        Me.slueAlmaDelegacion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmaDelegacion.Properties.NullText = ""
        Me.slueAlmaDelegacion.Properties.PopupView = Me.slueAlmaDelegacionView
        Me.slueAlmaDelegacion.Size = New System.Drawing.Size(263, 23)
        Me.slueAlmaDelegacion.TabIndex = 2247
        Me.slueAlmaDelegacion.ToolTip = "Nombre"
        '
        'slueAlmaDelegacionView
        '
        Me.slueAlmaDelegacionView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueAlmaDelegacionView.Name = "slueAlmaDelegacionView"
        Me.slueAlmaDelegacionView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueAlmaDelegacionView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(1024, 16)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(109, 15)
        Me.LabelControl9.TabIndex = 2246
        Me.LabelControl9.Text = "Almacen Delegación"
        '
        'PanelControl15
        '
        Me.PanelControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl15.Appearance.Options.UseBackColor = True
        Me.PanelControl15.Controls.Add(Me.cmdCancel)
        Me.PanelControl15.Controls.Add(Me.LabelControl8)
        Me.PanelControl15.Controls.Add(Me.lblAvisoRef)
        Me.PanelControl15.Controls.Add(Me.txtCodBarras)
        Me.PanelControl15.Controls.Add(Me.txtCantidad)
        Me.PanelControl15.Controls.Add(Me.lblCantidad)
        Me.PanelControl15.Location = New System.Drawing.Point(24, 114)
        Me.PanelControl15.Name = "PanelControl15"
        Me.PanelControl15.Size = New System.Drawing.Size(451, 55)
        Me.PanelControl15.TabIndex = 2244
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.cmdCancel.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancel.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancel.Location = New System.Drawing.Point(400, 6)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(26, 26)
        Me.cmdCancel.TabIndex = 1627
        Me.cmdCancel.Visible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(16, 6)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(107, 26)
        Me.LabelControl8.TabIndex = 10
        Me.LabelControl8.Text = "Código de Barras:"
        '
        'lblAvisoRef
        '
        Me.lblAvisoRef.AccessibleName = "NOCAMBIAR"
        Me.lblAvisoRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisoRef.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblAvisoRef.Appearance.Options.UseFont = True
        Me.lblAvisoRef.Appearance.Options.UseForeColor = True
        Me.lblAvisoRef.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAvisoRef.Location = New System.Drawing.Point(129, 32)
        Me.lblAvisoRef.Name = "lblAvisoRef"
        Me.lblAvisoRef.Size = New System.Drawing.Size(290, 21)
        Me.lblAvisoRef.TabIndex = 1626
        Me.lblAvisoRef.Text = "Este Articulo Necesita Confirmar la Cantidad"
        Me.lblAvisoRef.Visible = False
        '
        'txtCodBarras
        '
        Me.txtCodBarras.EditValue = ""
        Me.txtCodBarras.Location = New System.Drawing.Point(129, 6)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Properties.Appearance.Options.UseFont = True
        Me.txtCodBarras.Properties.AutoHeight = False
        Me.txtCodBarras.Properties.UseReadOnlyAppearance = False
        Me.txtCodBarras.Size = New System.Drawing.Size(158, 26)
        Me.txtCodBarras.TabIndex = 0
        Me.txtCodBarras.Tag = ""
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = ""
        Me.txtCantidad.Location = New System.Drawing.Point(361, 6)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Entero"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Size = New System.Drawing.Size(33, 26)
        Me.txtCantidad.TabIndex = 1613
        Me.txtCantidad.Tag = ""
        Me.txtCantidad.Visible = False
        '
        'lblCantidad
        '
        Me.lblCantidad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidad.Appearance.Options.UseFont = True
        Me.lblCantidad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCantidad.Location = New System.Drawing.Point(293, 6)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(66, 26)
        Me.lblCantidad.TabIndex = 1614
        Me.lblCantidad.Text = "    Cantidad:"
        Me.lblCantidad.Visible = False
        '
        'lblInfoAlb
        '
        Me.lblInfoAlb.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoAlb.Appearance.Options.UseFont = True
        Me.lblInfoAlb.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoAlb.Location = New System.Drawing.Point(673, 41)
        Me.lblInfoAlb.Name = "lblInfoAlb"
        Me.lblInfoAlb.Size = New System.Drawing.Size(113, 21)
        Me.lblInfoAlb.TabIndex = 1737
        Me.lblInfoAlb.Text = "Nº Albarán:"
        Me.lblInfoAlb.Visible = False
        '
        'chkLotesAso
        '
        Me.chkLotesAso.EnterMoveNextControl = True
        Me.chkLotesAso.Location = New System.Drawing.Point(865, 86)
        Me.chkLotesAso.Name = "chkLotesAso"
        Me.chkLotesAso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLotesAso.Properties.Appearance.Options.UseFont = True
        Me.chkLotesAso.Properties.Appearance.Options.UseTextOptions = True
        Me.chkLotesAso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkLotesAso.Properties.AutoHeight = False
        Me.chkLotesAso.Properties.Caption = "Habilitar Lectura de Lotes"
        Me.chkLotesAso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLotesAso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkLotesAso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkLotesAso.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkLotesAso.Size = New System.Drawing.Size(182, 25)
        Me.chkLotesAso.TabIndex = 1716
        Me.chkLotesAso.Tag = ""
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(673, 87)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Size = New System.Drawing.Size(177, 23)
        Me.slueUsuario.TabIndex = 23
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(673, 68)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(46, 15)
        Me.LabelControl7.TabIndex = 21
        Me.LabelControl7.Text = "Operario"
        '
        'lblNumAlbaran
        '
        Me.lblNumAlbaran.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumAlbaran.Appearance.Options.UseFont = True
        Me.lblNumAlbaran.Location = New System.Drawing.Point(787, 41)
        Me.lblNumAlbaran.Name = "lblNumAlbaran"
        Me.lblNumAlbaran.Size = New System.Drawing.Size(0, 21)
        Me.lblNumAlbaran.TabIndex = 1735
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(24, 44)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.memObservaciones.Size = New System.Drawing.Size(569, 65)
        Me.memObservaciones.TabIndex = 1734
        Me.memObservaciones.Tag = "strObserva"
        Me.memObservaciones.ToolTipTitle = "Observaciones del Documento"
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.LabelControl2)
        Me.PanelControl8.Controls.Add(Me.TileNavPane1)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl8.Location = New System.Drawing.Point(1706, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(232, 172)
        Me.PanelControl8.TabIndex = 1733
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(2, 145)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(228, 25)
        Me.LabelControl2.TabIndex = 2286
        Me.LabelControl2.Text = "Material Devuelto    "
        '
        'TileNavPane1
        '
        Me.TileNavPane1.BackColor = System.Drawing.Color.White
        Me.TileNavPane1.Buttons.Add(Me.cmdSalir)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TileNavPane1.Location = New System.Drawing.Point(2, 2)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(228, 43)
        Me.TileNavPane1.TabIndex = 2285
        Me.TileNavPane1.Text = "1"
        '
        'cmdSalir
        '
        Me.cmdSalir.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.cmdSalir.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdSalir.Appearance.Options.UseFont = True
        Me.cmdSalir.Caption = Nothing
        Me.cmdSalir.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalir.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdSalir.Name = "cmdSalir"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(0, 860)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1938, 20)
        Me.LabelControl1.TabIndex = 1746
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 172)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 688)
        Me.LabelControl5.TabIndex = 1744
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1697, 172)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 688)
        Me.LabelControl6.TabIndex = 1745
        '
        'htmlContentPopup
        '
        Me.htmlContentPopup.HideOnElementClick = DevExpress.Utils.DefaultBoolean.[True]
        Me.htmlContentPopup.HtmlTemplate.Styles = resources.GetString("htmlContentPopup.HtmlTemplate.Styles")
        Me.htmlContentPopup.HtmlTemplate.Tag = "Popup Template"
        Me.htmlContentPopup.HtmlTemplate.Template = resources.GetString("htmlContentPopup.HtmlTemplate.Template")
        '
        'frmOrdenCargaEANEntrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 880)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelDetalles)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl7)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmOrdenCargaEANEntrada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Devoluciones Pendientes"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDetalles.ResumeLayout(False)
        CType(Me.GridAlquilado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlquiladoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstDevoluciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelVisorSalir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVisorSalir.ResumeLayout(False)
        Me.GaugeDevol.ResumeLayout(False)
        CType(Me.VisorDevol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.slueAlmaDelegacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmaDelegacionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl15.ResumeLayout(False)
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLotesAso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlContentPopup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
