<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBusquedaArtiDocs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBusquedaArtiDocs))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SplitSeleccion = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GridBuscar = New DevExpress.XtraGrid.GridControl()
        Me.GridBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdOcultarImagen = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdVentaCompra = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscarAltas = New DevExpress.XtraEditors.SearchControl()
        Me.txtBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.cmdRecargarRef = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCargarLotes = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.gridBuscarSeleccion = New DevExpress.XtraGrid.GridControl()
        Me.gridBuscarSeleccionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CtlDisponibilidad1 = New ctlDisponibilidad()
        Me.PanelControl16 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdCancelarSeleccion = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAddArtFamilias = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelBuscarFamilias = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl29 = New DevExpress.XtraEditors.PanelControl()
        Me.TileBarSubFamilias = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGroupSubFamilia = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.PanelControl28 = New DevExpress.XtraEditors.PanelControl()
        Me.TileBarFamilias = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGroupFamilia = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        CType(Me.SplitSeleccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitSeleccion.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitSeleccion.Panel1.SuspendLayout()
        CType(Me.SplitSeleccion.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitSeleccion.Panel2.SuspendLayout()
        Me.SplitSeleccion.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscarAltas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gridBuscarSeleccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBuscarSeleccionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl16.SuspendLayout()
        CType(Me.PanelBuscarFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscarFamilias.SuspendLayout()
        CType(Me.PanelControl29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl29.SuspendLayout()
        CType(Me.PanelControl28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl28.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitSeleccion
        '
        Me.SplitSeleccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitSeleccion.Location = New System.Drawing.Point(20, 114)
        Me.SplitSeleccion.Name = "SplitSeleccion"
        '
        'SplitSeleccion.Panel1
        '
        Me.SplitSeleccion.Panel1.Controls.Add(Me.PanelControl3)
        Me.SplitSeleccion.Panel1.Controls.Add(Me.PanelControl2)
        Me.SplitSeleccion.Panel1.Text = "Panel1"
        '
        'SplitSeleccion.Panel2
        '
        Me.SplitSeleccion.Panel2.Controls.Add(Me.SplitContainerControl1)
        Me.SplitSeleccion.Panel2.Controls.Add(Me.PanelControl16)
        Me.SplitSeleccion.Panel2.Text = "Panel2"
        Me.SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Me.SplitSeleccion.Size = New System.Drawing.Size(1856, 854)
        Me.SplitSeleccion.SplitterPosition = 1039
        Me.SplitSeleccion.TabIndex = 1677
        Me.SplitSeleccion.Text = "SplitContainerControl1"
        '
        'PanelControl3
        '
        Me.PanelControl3.AccessibleName = "CONBORDE"
        Me.PanelControl3.Controls.Add(Me.GridBuscar)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 65)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1856, 789)
        Me.PanelControl3.TabIndex = 1673
        '
        'GridBuscar
        '
        Me.GridBuscar.AllowDrop = True
        Me.GridBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBuscar.Location = New System.Drawing.Point(2, 2)
        Me.GridBuscar.MainView = Me.GridBuscarView
        Me.GridBuscar.Name = "GridBuscar"
        Me.GridBuscar.Size = New System.Drawing.Size(1852, 785)
        Me.GridBuscar.TabIndex = 1669
        Me.GridBuscar.UseEmbeddedNavigator = True
        Me.GridBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridBuscarView})
        Me.GridBuscar.Visible = False
        '
        'GridBuscarView
        '
        Me.GridBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBuscarBand})
        Me.GridBuscarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridBuscarView.GridControl = Me.GridBuscar
        Me.GridBuscarView.Name = "GridBuscarView"
        Me.GridBuscarView.OptionsFind.FindDelay = 100
        Me.GridBuscarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridBuscarView.OptionsFind.SearchInPreview = True
        Me.GridBuscarView.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridBuscarView.OptionsView.ShowGroupPanel = False
        '
        'GridBuscarBand
        '
        Me.GridBuscarBand.Caption = "gridBand1"
        Me.GridBuscarBand.Name = "GridBuscarBand"
        Me.GridBuscarBand.VisibleIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cmdOcultarImagen)
        Me.PanelControl2.Controls.Add(Me.cmdVentaCompra)
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Controls.Add(Me.cmdRecargarRef)
        Me.PanelControl2.Controls.Add(Me.LabelControl11)
        Me.PanelControl2.Controls.Add(Me.cmdCargarLotes)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1856, 65)
        Me.PanelControl2.TabIndex = 1672
        '
        'cmdOcultarImagen
        '
        Me.cmdOcultarImagen.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOcultarImagen.Appearance.Options.UseFont = True
        Me.cmdOcultarImagen.Appearance.Options.UseTextOptions = True
        Me.cmdOcultarImagen.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdOcultarImagen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdOcultarImagen.ImageOptions.SvgImage = CType(resources.GetObject("cmdOcultarImagen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOcultarImagen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOcultarImagen.Location = New System.Drawing.Point(479, 13)
        Me.cmdOcultarImagen.Name = "cmdOcultarImagen"
        Me.cmdOcultarImagen.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdOcultarImagen.Size = New System.Drawing.Size(132, 36)
        Me.cmdOcultarImagen.TabIndex = 1671
        Me.cmdOcultarImagen.Text = "Ocultar Imagenes"
        '
        'cmdVentaCompra
        '
        Me.cmdVentaCompra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVentaCompra.Appearance.Options.UseFont = True
        Me.cmdVentaCompra.Appearance.Options.UseTextOptions = True
        Me.cmdVentaCompra.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdVentaCompra.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdVentaCompra.ImageOptions.SvgImage = CType(resources.GetObject("cmdVentaCompra.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVentaCompra.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVentaCompra.Location = New System.Drawing.Point(806, 13)
        Me.cmdVentaCompra.Name = "cmdVentaCompra"
        Me.cmdVentaCompra.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdVentaCompra.Size = New System.Drawing.Size(124, 36)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.Text = "Muestra Sólo Artículos de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compra y Venta"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdVentaCompra.SuperTip = SuperToolTip1
        Me.cmdVentaCompra.TabIndex = 2282
        Me.cmdVentaCompra.Text = "Compra / Venta"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.scBuscarAltas)
        Me.PanelControl1.Controls.Add(Me.txtBuscar)
        Me.PanelControl1.Location = New System.Drawing.Point(6, 21)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(449, 28)
        Me.PanelControl1.TabIndex = 1672
        '
        'scBuscarAltas
        '
        Me.scBuscarAltas.Client = Me.GridBuscar
        Me.scBuscarAltas.Dock = System.Windows.Forms.DockStyle.Left
        Me.scBuscarAltas.Location = New System.Drawing.Point(162, 2)
        Me.scBuscarAltas.Name = "scBuscarAltas"
        Me.scBuscarAltas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscarAltas.Properties.Appearance.Options.UseFont = True
        Me.scBuscarAltas.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Activar Filtros"
        ToolTipItem2.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem3.Text = "Exportar a Excel"
        ToolTipItem3.Text = "Exporta la Rejilla a Excel"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Guardar Rejilla"
        ToolTipItem4.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem5.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas" & _
    " a su estado Original"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Agrupar Celdas"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Combina las Celdas de igual Valor"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem7.Text = "Quitar Filtros"
        ToolTipItem7.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem7.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columna" & _
    "s"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.scBuscarAltas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscarAltas.Properties.Client = Me.GridBuscar
        Me.scBuscarAltas.Properties.FindDelay = 100
        Me.scBuscarAltas.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarAltas.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.scBuscarAltas.Properties.ShowSearchButton = False
        Me.scBuscarAltas.Size = New System.Drawing.Size(280, 24)
        Me.scBuscarAltas.TabIndex = 2281
        '
        'txtBuscar
        '
        Me.txtBuscar.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtBuscar.Location = New System.Drawing.Point(2, 2)
        Me.txtBuscar.Name = "txtBuscar"
        Me.txtBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscar.Properties.Appearance.Options.UseFont = True
        Me.txtBuscar.Properties.AutoHeight = False
        Me.txtBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.txtBuscar.Properties.FindDelay = 100
        Me.txtBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.txtBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.txtBuscar.Properties.ShowMRUButton = True
        Me.txtBuscar.Size = New System.Drawing.Size(160, 24)
        Me.txtBuscar.TabIndex = 1717
        Me.txtBuscar.Visible = False
        '
        'cmdRecargarRef
        '
        Me.cmdRecargarRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecargarRef.Appearance.Options.UseFont = True
        Me.cmdRecargarRef.Appearance.Options.UseTextOptions = True
        Me.cmdRecargarRef.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdRecargarRef.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdRecargarRef.ImageOptions.SvgImage = CType(resources.GetObject("cmdRecargarRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRecargarRef.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRecargarRef.Location = New System.Drawing.Point(685, 13)
        Me.cmdRecargarRef.Name = "cmdRecargarRef"
        Me.cmdRecargarRef.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdRecargarRef.Size = New System.Drawing.Size(115, 36)
        Me.cmdRecargarRef.TabIndex = 1278
        Me.cmdRecargarRef.Text = "Cargar Todos"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(8, 3)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(153, 15)
        Me.LabelControl11.TabIndex = 1673
        Me.LabelControl11.Text = "#item1#item2...   (máx 5)"
        '
        'cmdCargarLotes
        '
        Me.cmdCargarLotes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCargarLotes.Appearance.Options.UseFont = True
        Me.cmdCargarLotes.Appearance.Options.UseTextOptions = True
        Me.cmdCargarLotes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCargarLotes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdCargarLotes.ImageOptions.SvgImage = CType(resources.GetObject("cmdCargarLotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCargarLotes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCargarLotes.Location = New System.Drawing.Point(617, 13)
        Me.cmdCargarLotes.Name = "cmdCargarLotes"
        Me.cmdCargarLotes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCargarLotes.Size = New System.Drawing.Size(62, 36)
        Me.cmdCargarLotes.TabIndex = 1277
        Me.cmdCargarLotes.Text = "Lotes"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 65)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl5)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.CtlDisponibilidad1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(0, 0)
        Me.SplitContainerControl1.SplitterPosition = 449
        Me.SplitContainerControl1.TabIndex = 1673
        '
        'PanelControl5
        '
        Me.PanelControl5.AccessibleName = "CONBORDE"
        Me.PanelControl5.Controls.Add(Me.gridBuscarSeleccion)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(0, 0)
        Me.PanelControl5.TabIndex = 1671
        '
        'gridBuscarSeleccion
        '
        Me.gridBuscarSeleccion.AllowDrop = True
        Me.gridBuscarSeleccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridBuscarSeleccion.Location = New System.Drawing.Point(0, 0)
        Me.gridBuscarSeleccion.MainView = Me.gridBuscarSeleccionView
        Me.gridBuscarSeleccion.Name = "gridBuscarSeleccion"
        Me.gridBuscarSeleccion.Size = New System.Drawing.Size(0, 0)
        Me.gridBuscarSeleccion.TabIndex = 1670
        Me.gridBuscarSeleccion.UseEmbeddedNavigator = True
        Me.gridBuscarSeleccion.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridBuscarSeleccionView})
        Me.gridBuscarSeleccion.Visible = False
        '
        'gridBuscarSeleccionView
        '
        Me.gridBuscarSeleccionView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridBuscarSeleccionView.GridControl = Me.gridBuscarSeleccion
        Me.gridBuscarSeleccionView.Name = "gridBuscarSeleccionView"
        Me.gridBuscarSeleccionView.OptionsFind.FindDelay = 100
        Me.gridBuscarSeleccionView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.gridBuscarSeleccionView.OptionsFind.SearchInPreview = True
        Me.gridBuscarSeleccionView.OptionsSelection.MultiSelect = True
        Me.gridBuscarSeleccionView.OptionsView.ShowGroupPanel = False
        '
        'CtlDisponibilidad1
        '
        Me.CtlDisponibilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDisponibilidad1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDisponibilidad1.Name = "CtlDisponibilidad1"
        Me.CtlDisponibilidad1.Size = New System.Drawing.Size(0, 0)
        Me.CtlDisponibilidad1.TabIndex = 0
        '
        'PanelControl16
        '
        Me.PanelControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl16.Appearance.Options.UseBackColor = True
        Me.PanelControl16.Controls.Add(Me.cmdCancelarSeleccion)
        Me.PanelControl16.Controls.Add(Me.cmdAddArtFamilias)
        Me.PanelControl16.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl16.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl16.Name = "PanelControl16"
        Me.PanelControl16.Size = New System.Drawing.Size(0, 65)
        Me.PanelControl16.TabIndex = 1671
        '
        'cmdCancelarSeleccion
        '
        Me.cmdCancelarSeleccion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCancelarSeleccion.Appearance.Options.UseFont = True
        Me.cmdCancelarSeleccion.Appearance.Options.UseTextOptions = True
        Me.cmdCancelarSeleccion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCancelarSeleccion.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdCancelarSeleccion.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelarSeleccion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelarSeleccion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelarSeleccion.Location = New System.Drawing.Point(237, 13)
        Me.cmdCancelarSeleccion.Name = "cmdCancelarSeleccion"
        Me.cmdCancelarSeleccion.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCancelarSeleccion.Size = New System.Drawing.Size(117, 36)
        Me.cmdCancelarSeleccion.TabIndex = 1276
        Me.cmdCancelarSeleccion.Text = "Cancelar Todo"
        '
        'cmdAddArtFamilias
        '
        Me.cmdAddArtFamilias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdAddArtFamilias.Appearance.Options.UseFont = True
        Me.cmdAddArtFamilias.Appearance.Options.UseTextOptions = True
        Me.cmdAddArtFamilias.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdAddArtFamilias.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdAddArtFamilias.ImageOptions.SvgImage = CType(resources.GetObject("cmdAddArtFamilias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAddArtFamilias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAddArtFamilias.Location = New System.Drawing.Point(19, 13)
        Me.cmdAddArtFamilias.Name = "cmdAddArtFamilias"
        Me.cmdAddArtFamilias.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAddArtFamilias.Size = New System.Drawing.Size(212, 36)
        Me.cmdAddArtFamilias.TabIndex = 1275
        Me.cmdAddArtFamilias.Text = "Añadir Articulos Seleccionados"
        '
        'PanelBuscarFamilias
        '
        Me.PanelBuscarFamilias.Controls.Add(Me.PanelControl29)
        Me.PanelBuscarFamilias.Controls.Add(Me.PanelControl28)
        Me.PanelBuscarFamilias.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscarFamilias.Location = New System.Drawing.Point(20, 10)
        Me.PanelBuscarFamilias.Name = "PanelBuscarFamilias"
        Me.PanelBuscarFamilias.Size = New System.Drawing.Size(1856, 104)
        Me.PanelBuscarFamilias.TabIndex = 1676
        '
        'PanelControl29
        '
        Me.PanelControl29.Controls.Add(Me.TileBarSubFamilias)
        Me.PanelControl29.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl29.Location = New System.Drawing.Point(2, 47)
        Me.PanelControl29.Name = "PanelControl29"
        Me.PanelControl29.Size = New System.Drawing.Size(1852, 45)
        Me.PanelControl29.TabIndex = 1282
        '
        'TileBarSubFamilias
        '
        Me.TileBarSubFamilias.AllowDrop = True
        Me.TileBarSubFamilias.AllowSelectedItem = True
        Me.TileBarSubFamilias.AppearanceItem.Selected.BackColor = System.Drawing.Color.Gold
        Me.TileBarSubFamilias.AppearanceItem.Selected.ForeColor = System.Drawing.Color.Black
        Me.TileBarSubFamilias.AppearanceItem.Selected.Options.UseBackColor = True
        Me.TileBarSubFamilias.AppearanceItem.Selected.Options.UseForeColor = True
        Me.TileBarSubFamilias.Cursor = System.Windows.Forms.Cursors.Default
        Me.TileBarSubFamilias.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileBarSubFamilias.Groups.Add(Me.TileBarGroupSubFamilia)
        Me.TileBarSubFamilias.IndentBetweenGroups = 10
        Me.TileBarSubFamilias.IndentBetweenItems = 10
        Me.TileBarSubFamilias.Location = New System.Drawing.Point(6, -35)
        Me.TileBarSubFamilias.MaxId = 6
        Me.TileBarSubFamilias.Name = "TileBarSubFamilias"
        Me.TileBarSubFamilias.Padding = New System.Windows.Forms.Padding(0)
        Me.TileBarSubFamilias.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.TileBarSubFamilias.Size = New System.Drawing.Size(1863, 79)
        Me.TileBarSubFamilias.TabIndex = 1280
        Me.TileBarSubFamilias.Text = "TileBar1"
        '
        'TileBarGroupSubFamilia
        '
        Me.TileBarGroupSubFamilia.Name = "TileBarGroupSubFamilia"
        '
        'PanelControl28
        '
        Me.PanelControl28.Controls.Add(Me.TileBarFamilias)
        Me.PanelControl28.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl28.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl28.Name = "PanelControl28"
        Me.PanelControl28.Size = New System.Drawing.Size(1852, 45)
        Me.PanelControl28.TabIndex = 1281
        '
        'TileBarFamilias
        '
        Me.TileBarFamilias.AllowDrop = True
        Me.TileBarFamilias.AllowSelectedItem = True
        Me.TileBarFamilias.AppearanceItem.Selected.BackColor = System.Drawing.Color.Gold
        Me.TileBarFamilias.AppearanceItem.Selected.ForeColor = System.Drawing.Color.Black
        Me.TileBarFamilias.AppearanceItem.Selected.Options.UseBackColor = True
        Me.TileBarFamilias.AppearanceItem.Selected.Options.UseForeColor = True
        Me.TileBarFamilias.Cursor = System.Windows.Forms.Cursors.Default
        Me.TileBarFamilias.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileBarFamilias.Groups.Add(Me.TileBarGroupFamilia)
        Me.TileBarFamilias.IndentBetweenGroups = 10
        Me.TileBarFamilias.IndentBetweenItems = 10
        Me.TileBarFamilias.Location = New System.Drawing.Point(6, -35)
        Me.TileBarFamilias.MaxId = 6
        Me.TileBarFamilias.Name = "TileBarFamilias"
        Me.TileBarFamilias.Padding = New System.Windows.Forms.Padding(0)
        Me.TileBarFamilias.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.TileBarFamilias.Size = New System.Drawing.Size(1863, 79)
        Me.TileBarFamilias.TabIndex = 1279
        Me.TileBarFamilias.Text = "TileBar1"
        '
        'TileBarGroupFamilia
        '
        Me.TileBarGroupFamilia.Name = "TileBarGroupFamilia"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1856, 10)
        Me.PanelControl4.TabIndex = 1678
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 968)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1876, 20)
        Me.LabelControl4.TabIndex = 1752
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1876, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 988)
        Me.LabelControl6.TabIndex = 1751
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 968)
        Me.LabelControl5.TabIndex = 1750
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressPanel1.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanel1.AppearanceDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressPanel1.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanel1.Caption = "Procesando..."
        Me.ProgressPanel1.Description = "por favor, espere..."
        Me.ProgressPanel1.Location = New System.Drawing.Point(499, 431)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.Size = New System.Drawing.Size(898, 96)
        Me.ProgressPanel1.TabIndex = 1753
        Me.ProgressPanel1.Text = "Procesando..."
        Me.ProgressPanel1.Visible = False
        '
        'frmBusquedaArtiDocs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.ProgressPanel1)
        Me.Controls.Add(Me.SplitSeleccion)
        Me.Controls.Add(Me.PanelBuscarFamilias)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmBusquedaArtiDocs.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBusquedaArtiDocs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Búsqueda Artículos"
        CType(Me.SplitSeleccion.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitSeleccion.Panel1.ResumeLayout(False)
        CType(Me.SplitSeleccion.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitSeleccion.Panel2.ResumeLayout(False)
        CType(Me.SplitSeleccion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitSeleccion.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scBuscarAltas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gridBuscarSeleccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBuscarSeleccionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl16.ResumeLayout(False)
        CType(Me.PanelBuscarFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscarFamilias.ResumeLayout(False)
        CType(Me.PanelControl29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl29.ResumeLayout(False)
        CType(Me.PanelControl28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl28.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitSeleccion As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscarAltas As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdOcultarImagen As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdCargarLotes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRecargarRef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdVentaCompra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gridBuscarSeleccion As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridBuscarSeleccionView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CtlDisponibilidad1 As ctlDisponibilidad
    Friend WithEvents PanelControl16 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdCancelarSeleccion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAddArtFamilias As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelBuscarFamilias As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl29 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileBarSubFamilias As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGroupSubFamilia As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents PanelControl28 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileBarFamilias As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGroupFamilia As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Public WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
End Class
