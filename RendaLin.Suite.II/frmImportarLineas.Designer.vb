Partial Class frmImportarLineas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportarLineas))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelMAIN = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.GridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.GridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.lblDetalles = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane3 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbConectar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.chkPendientes = New DevExpress.XtraEditors.CheckEdit()
        Me.cboBDName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tnpBotonesDoc = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbClientes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPreV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton1 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbProveedores = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPreC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.chkArchivados = New DevExpress.XtraEditors.CheckEdit()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cboOculto = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory5 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMAIN.SuspendLayout()
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBDName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBotonesDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArchivados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOculto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMAIN
        '
        Me.PanelMAIN.Controls.Add(Me.cmdAdd)
        Me.PanelMAIN.Controls.Add(Me.GridDetalles)
        Me.PanelMAIN.Controls.Add(Me.lblDetalles)
        Me.PanelMAIN.Controls.Add(Me.GridControl)
        Me.PanelMAIN.Controls.Add(Me.PanelControl4)
        Me.PanelMAIN.Controls.Add(Me.PanelControl3)
        Me.PanelMAIN.Controls.Add(Me.LabelControl2)
        Me.PanelMAIN.Controls.Add(Me.LabelControl5)
        Me.PanelMAIN.Controls.Add(Me.cboOculto)
        Me.PanelMAIN.Controls.Add(Me.LabelControl4)
        Me.PanelMAIN.Controls.Add(Me.LabelControl6)
        Me.PanelMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMAIN.Location = New System.Drawing.Point(0, 55)
        Me.PanelMAIN.Name = "PanelMAIN"
        Me.PanelMAIN.Size = New System.Drawing.Size(1896, 933)
        Me.PanelMAIN.TabIndex = 1884
        '
        'cmdAdd
        '
        Me.cmdAdd.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAdd.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAdd.Location = New System.Drawing.Point(1796, 901)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdd.Size = New System.Drawing.Size(78, 23)
        Me.cmdAdd.TabIndex = 2300
        Me.cmdAdd.Text = "Importar"
        '
        'GridDetalles
        '
        Me.GridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetalles.Location = New System.Drawing.Point(22, 434)
        Me.GridDetalles.MainView = Me.GridDetallesView
        Me.GridDetalles.Name = "GridDetalles"
        Me.GridDetalles.Size = New System.Drawing.Size(1852, 457)
        Me.GridDetalles.TabIndex = 2290
        Me.GridDetalles.UseEmbeddedNavigator = True
        Me.GridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridDetallesView})
        '
        'GridDetallesView
        '
        Me.GridDetallesView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridDetallesView.Appearance.Preview.Image = CType(resources.GetObject("GridDetallesView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.GridDetallesView.Appearance.Preview.Options.UseImage = True
        Me.GridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridDetallesBand})
        Me.GridDetallesView.GridControl = Me.GridDetalles
        Me.GridDetallesView.Name = "GridDetallesView"
        Me.GridDetallesView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.GridDetallesView.OptionsFind.FindDelay = 100
        Me.GridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'GridDetallesBand
        '
        Me.GridDetallesBand.Name = "GridDetallesBand"
        Me.GridDetallesBand.VisibleIndex = 0
        '
        'lblDetalles
        '
        Me.lblDetalles.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetalles.Appearance.Options.UseFont = True
        Me.lblDetalles.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblDetalles.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDetalles.Location = New System.Drawing.Point(22, 406)
        Me.lblDetalles.Name = "lblDetalles"
        Me.lblDetalles.Size = New System.Drawing.Size(1852, 28)
        Me.lblDetalles.TabIndex = 2292
        Me.lblDetalles.Text = "    Seleccione las Líneas a Importar"
        '
        'GridControl
        '
        Me.GridControl.AccessibleDescription = "NOBLOQUEAR"
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridControl.Location = New System.Drawing.Point(22, 113)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1852, 293)
        Me.GridControl.TabIndex = 2293
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        Me.GridControl.Visible = False
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.DetailHeight = 800
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsFind.FindDelay = 100
        Me.BandedGridView1.OptionsFind.ParserKind = CType(2, DevExpress.Data.Filtering.FindPanelParserKind)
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
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Location = New System.Drawing.Point(397, 231)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(229, 20)
        Me.PanelControl4.TabIndex = 2285
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.TileNavPane3)
        Me.PanelControl3.Controls.Add(Me.scBuscar)
        Me.PanelControl3.Controls.Add(Me.chkPendientes)
        Me.PanelControl3.Controls.Add(Me.cboBDName)
        Me.PanelControl3.Controls.Add(Me.tnpBotonesDoc)
        Me.PanelControl3.Controls.Add(Me.chkArchivados)
        Me.PanelControl3.Controls.Add(Me.TileNavPane1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(22, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1852, 111)
        Me.PanelControl3.TabIndex = 2294
        '
        'TileNavPane3
        '
        Me.TileNavPane3.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane3.Buttons.Add(Me.nbConectar)
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Location = New System.Drawing.Point(1579, 20)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(89, 44)
        Me.TileNavPane3.TabIndex = 2285
        '
        'nbConectar
        '
        Me.nbConectar.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbConectar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbConectar.Appearance.Options.UseFont = True
        Me.nbConectar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbConectar.AppearanceHovered.Options.UseFont = True
        Me.nbConectar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbConectar.AppearanceSelected.Options.UseFont = True
        Me.nbConectar.Caption = "Conectar"
        Me.nbConectar.ImageOptions.SvgImage = CType(resources.GetObject("nbConectar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConectar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConectar.Name = "nbConectar"
        Me.nbConectar.Visible = False
        '
        'scBuscar
        '
        Me.scBuscar.Location = New System.Drawing.Point(27, 73)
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
        EditorButtonImageOptions6.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem7.Text = "Exportar a Excel"
        ToolTipItem7.Text = "Exporta la Rejilla a Excel"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions8.ImageUri.Uri = "Save"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "Guardar Rejilla"
        ToolTipItem8.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        EditorButtonImageOptions9.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem9.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su " &
    "estado Original"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.Text = "Agrupar Celdas"
        ToolTipItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem10.Text = "Combina las Celdas de igual Valor"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        EditorButtonImageOptions11.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem11.Text = "Quitar Filtros"
        ToolTipItem11.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem11.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 26)
        Me.scBuscar.TabIndex = 2281
        Me.scBuscar.Visible = False
        '
        'chkPendientes
        '
        Me.chkPendientes.EnterMoveNextControl = True
        Me.chkPendientes.Location = New System.Drawing.Point(610, 79)
        Me.chkPendientes.Name = "chkPendientes"
        Me.chkPendientes.Properties.AccessibleDescription = "NOBLOQUEAR"
        Me.chkPendientes.Properties.AccessibleName = ""
        Me.chkPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPendientes.Properties.Appearance.Options.UseFont = True
        Me.chkPendientes.Properties.Caption = "Incluír Documentos Pendientes"
        Me.chkPendientes.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkPendientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkPendientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkPendientes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkPendientes.Size = New System.Drawing.Size(220, 20)
        Me.chkPendientes.TabIndex = 1750
        Me.chkPendientes.Tag = ""
        '
        'cboBDName
        '
        Me.cboBDName.Location = New System.Drawing.Point(1439, 64)
        Me.cboBDName.Name = "cboBDName"
        Me.cboBDName.Properties.AdvancedModeOptions.Label = "EMPRESAS"
        Me.cboBDName.Properties.AdvancedModeOptions.LabelAppearance.ForeColor = System.Drawing.Color.DimGray
        Me.cboBDName.Properties.AdvancedModeOptions.LabelAppearance.Options.UseForeColor = True
        Me.cboBDName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBDName.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboBDName.Size = New System.Drawing.Size(229, 36)
        Me.cboBDName.TabIndex = 1748
        Me.cboBDName.Visible = False
        '
        'tnpBotonesDoc
        '
        Me.tnpBotonesDoc.Appearance.Options.UseFont = True
        Me.tnpBotonesDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.tnpBotonesDoc.Buttons.Add(Me.nbClientes)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbPreV)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbPedV)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbAlbV)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbFacV)
        Me.tnpBotonesDoc.Buttons.Add(Me.NavButton1)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbProveedores)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbPreC)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbPedC)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbAlbC)
        Me.tnpBotonesDoc.Buttons.Add(Me.nbFacC)
        Me.tnpBotonesDoc.DefaultCategory.Name = "TileNavCategory2"
        Me.tnpBotonesDoc.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonesDoc.Location = New System.Drawing.Point(12, 30)
        Me.tnpBotonesDoc.Name = "tnpBotonesDoc"
        Me.tnpBotonesDoc.Size = New System.Drawing.Size(977, 34)
        Me.tnpBotonesDoc.TabIndex = 2282
        Me.tnpBotonesDoc.Text = "1"
        '
        'nbClientes
        '
        Me.nbClientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbClientes.Appearance.Options.UseFont = True
        Me.nbClientes.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbClientes.AppearanceDisabled.Options.UseFont = True
        Me.nbClientes.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbClientes.AppearanceHovered.Options.UseFont = True
        Me.nbClientes.Caption = "CLIENTES:"
        Me.nbClientes.Enabled = False
        Me.nbClientes.Name = "nbClientes"
        '
        'nbPreV
        '
        Me.nbPreV.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        Me.nbAlbV.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        Me.nbFacV.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        'NavButton1
        '
        Me.NavButton1.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.NavButton1.Caption = Nothing
        Me.NavButton1.Enabled = False
        Me.NavButton1.Name = "NavButton1"
        Me.NavButton1.Padding = New System.Windows.Forms.Padding(50, -1, -1, -1)
        '
        'nbProveedores
        '
        Me.nbProveedores.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbProveedores.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbProveedores.Appearance.Options.UseFont = True
        Me.nbProveedores.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbProveedores.AppearanceDisabled.Options.UseFont = True
        Me.nbProveedores.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbProveedores.AppearanceHovered.Options.UseFont = True
        Me.nbProveedores.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbProveedores.AppearanceSelected.Options.UseFont = True
        Me.nbProveedores.Caption = "PROVEEDORES:"
        Me.nbProveedores.Enabled = False
        Me.nbProveedores.Name = "nbProveedores"
        '
        'nbPreC
        '
        Me.nbPreC.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        Me.nbPedC.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        Me.nbAlbC.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        Me.nbFacC.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        'chkArchivados
        '
        Me.chkArchivados.EnterMoveNextControl = True
        Me.chkArchivados.Location = New System.Drawing.Point(384, 79)
        Me.chkArchivados.Name = "chkArchivados"
        Me.chkArchivados.Properties.AccessibleDescription = "NOBLOQUEAR"
        Me.chkArchivados.Properties.AccessibleName = ""
        Me.chkArchivados.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkArchivados.Properties.Appearance.Options.UseFont = True
        Me.chkArchivados.Properties.Caption = "Incluír Documentos Archivados"
        Me.chkArchivados.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkArchivados.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkArchivados.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArchivados.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkArchivados.Size = New System.Drawing.Size(220, 20)
        Me.chkArchivados.TabIndex = 1714
        Me.chkArchivados.Tag = ""
        '
        'TileNavPane1
        '
        Me.TileNavPane1.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane1.Buttons.Add(Me.nbBuscar)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory3"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(1439, 20)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(137, 44)
        Me.TileNavPane1.TabIndex = 1747
        '
        'nbBuscar
        '
        Me.nbBuscar.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbBuscar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbBuscar.Appearance.Options.UseFont = True
        Me.nbBuscar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbBuscar.AppearanceHovered.Options.UseFont = True
        Me.nbBuscar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.nbBuscar.AppearanceSelected.Options.UseFont = True
        Me.nbBuscar.Caption = "Buscar Empresas"
        Me.nbBuscar.ImageOptions.SvgImage = CType(resources.GetObject("nbBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbBuscar.Name = "nbBuscar"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(22, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1852, 889)
        Me.LabelControl2.TabIndex = 2295
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 889)
        Me.LabelControl5.TabIndex = 2296
        '
        'cboOculto
        '
        Me.cboOculto.EditValue = ""
        Me.cboOculto.Location = New System.Drawing.Point(397, 273)
        Me.cboOculto.Name = "cboOculto"
        Me.cboOculto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOculto.Size = New System.Drawing.Size(216, 22)
        Me.cboOculto.TabIndex = 1749
        Me.cboOculto.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(2, 891)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1872, 40)
        Me.LabelControl4.TabIndex = 2298
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1874, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 929)
        Me.LabelControl6.TabIndex = 2297
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory5
        '
        Me.TileNavCategory5.Name = "TileNavCategory5"
        Me.TileNavCategory5.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1896, 55)
        Me.PanelControl1.TabIndex = 2296
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl17.Location = New System.Drawing.Point(23, 9)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(590, 36)
        Me.LabelControl17.TabIndex = 1794
        Me.LabelControl17.Text = "IMPORTAR ARTICULOS DE OTROS DOCUMENTOS"
        '
        'frmImportarLineas
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.PanelMAIN)
        Me.Controls.Add(Me.PanelControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmImportarLineas.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportarLineas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PanelMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMAIN.ResumeLayout(False)
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBDName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBotonesDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArchivados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOculto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
