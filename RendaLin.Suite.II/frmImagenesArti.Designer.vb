<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmImagenesArti
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImagenesArti))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonSerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonSerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonSerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonSerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonSerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonSerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonSerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
        Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileBarFamilias = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGroupFamilia = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.PanelFamilia = New DevExpress.XtraEditors.PanelControl()
        Me.TileBarGroupSubFamilia = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.cmdRecargarRef = New DevExpress.XtraEditors.SimpleButton()
        Me.TileBarSubFamilias = New DevExpress.XtraBars.Navigation.TileBar()
        Me.PanelSubFamilia = New DevExpress.XtraEditors.PanelControl()
        Me.PanelFamSubFam = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.picImagen = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.rgOpciones = New DevExpress.XtraEditors.RadioGroup()
        Me.cmdGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRuta = New DevExpress.XtraEditors.TextEdit()
        Me.cmdRuta = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl98 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelRef = New DevExpress.XtraEditors.PanelControl()
        Me.imgMini = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.openFileDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFamilia.SuspendLayout()
        CType(Me.PanelSubFamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubFamilia.SuspendLayout()
        CType(Me.PanelFamSubFam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFamSubFam.SuspendLayout()
        CType(Me.picImagen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.rgOpciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRuta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRef.SuspendLayout()
        CType(Me.imgMini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdBuscar
        '
        Me.grdBuscar.AccessibleDescription = "NOBLOQUEAR"
        Me.grdBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBuscar.Location = New System.Drawing.Point(2, 42)
        Me.grdBuscar.MainView = Me.grdBuscarView
        Me.grdBuscar.Name = "grdBuscar"
        Me.grdBuscar.Size = New System.Drawing.Size(649, 367)
        Me.grdBuscar.TabIndex = 1628
        Me.grdBuscar.UseEmbeddedNavigator = True
        Me.grdBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdBuscarView})
        '
        'grdBuscarView
        '
        Me.grdBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBuscarBand})
        Me.grdBuscarView.GridControl = Me.grdBuscar
        Me.grdBuscarView.Name = "grdBuscarView"
        Me.grdBuscarView.OptionsBehavior.Editable = False
        Me.grdBuscarView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.grdBuscarView.OptionsFind.FindDelay = 100
        Me.grdBuscarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdBuscarView.OptionsView.ShowGroupPanel = False
        '
        'grdBuscarBand
        '
        Me.grdBuscarBand.Name = "grdBuscarBand"
        Me.grdBuscarBand.VisibleIndex = 0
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
        Me.TileBarFamilias.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.DragOnly
        Me.TileBarFamilias.Size = New System.Drawing.Size(1874, 79)
        Me.TileBarFamilias.TabIndex = 1
        Me.TileBarFamilias.Text = "TileBar1"
        '
        'TileBarGroupFamilia
        '
        Me.TileBarGroupFamilia.Name = "TileBarGroupFamilia"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFamilia.Appearance.Options.UseBackColor = True
        Me.PanelFamilia.Controls.Add(Me.TileBarFamilias)
        Me.PanelFamilia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFamilia.Location = New System.Drawing.Point(2, 2)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(1848, 45)
        Me.PanelFamilia.TabIndex = 1625
        '
        'TileBarGroupSubFamilia
        '
        Me.TileBarGroupSubFamilia.Name = "TileBarGroupSubFamilia"
        '
        'cmdRecargarRef
        '
        Me.cmdRecargarRef.ImageOptions.SvgImage = CType(resources.GetObject("cmdRecargarRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRecargarRef.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRecargarRef.Location = New System.Drawing.Point(346, 9)
        Me.cmdRecargarRef.Name = "cmdRecargarRef"
        Me.cmdRecargarRef.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdRecargarRef.Size = New System.Drawing.Size(217, 24)
        Me.cmdRecargarRef.TabIndex = 1279
        Me.cmdRecargarRef.Text = "Cargar Todas las Referencias"
        '
        'TileBarSubFamilias
        '
        Me.TileBarSubFamilias.AllowDrop = True
        Me.TileBarSubFamilias.AllowSelectedItem = True
        Me.TileBarSubFamilias.AppearanceItem.Selected.BackColor = System.Drawing.Color.Gold
        Me.TileBarSubFamilias.AppearanceItem.Selected.ForeColor = System.Drawing.Color.Black
        Me.TileBarSubFamilias.AppearanceItem.Selected.Options.UseBackColor = True
        Me.TileBarSubFamilias.AppearanceItem.Selected.Options.UseForeColor = True
        Me.TileBarSubFamilias.BackColor = System.Drawing.Color.White
        Me.TileBarSubFamilias.Cursor = System.Windows.Forms.Cursors.Default
        Me.TileBarSubFamilias.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileBarSubFamilias.Groups.Add(Me.TileBarGroupSubFamilia)
        Me.TileBarSubFamilias.IndentBetweenGroups = 10
        Me.TileBarSubFamilias.IndentBetweenItems = 10
        Me.TileBarSubFamilias.Location = New System.Drawing.Point(6, -35)
        Me.TileBarSubFamilias.MaxId = 6
        Me.TileBarSubFamilias.Name = "TileBarSubFamilias"
        Me.TileBarSubFamilias.Padding = New System.Windows.Forms.Padding(0)
        Me.TileBarSubFamilias.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.DragOnly
        Me.TileBarSubFamilias.Size = New System.Drawing.Size(1874, 79)
        Me.TileBarSubFamilias.TabIndex = 1280
        Me.TileBarSubFamilias.Text = "TileBar1"
        '
        'PanelSubFamilia
        '
        Me.PanelSubFamilia.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelSubFamilia.Appearance.Options.UseBackColor = True
        Me.PanelSubFamilia.Controls.Add(Me.TileBarSubFamilias)
        Me.PanelSubFamilia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSubFamilia.Location = New System.Drawing.Point(2, 47)
        Me.PanelSubFamilia.Name = "PanelSubFamilia"
        Me.PanelSubFamilia.Size = New System.Drawing.Size(1848, 45)
        Me.PanelSubFamilia.TabIndex = 1626
        '
        'PanelFamSubFam
        '
        Me.PanelFamSubFam.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFamSubFam.Appearance.Options.UseBackColor = True
        Me.PanelFamSubFam.Controls.Add(Me.PanelSubFamilia)
        Me.PanelFamSubFam.Controls.Add(Me.PanelFamilia)
        Me.PanelFamSubFam.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFamSubFam.Location = New System.Drawing.Point(20, 64)
        Me.PanelFamSubFam.Name = "PanelFamSubFam"
        Me.PanelFamSubFam.Size = New System.Drawing.Size(1852, 91)
        Me.PanelFamSubFam.TabIndex = 1631
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'picImagen
        '
        Me.picImagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImagen.Location = New System.Drawing.Point(675, 2)
        Me.picImagen.Name = "picImagen"
        Me.picImagen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImagen.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImagen.Properties.ShowScrollBars = True
        Me.picImagen.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImagen.Properties.ZoomingOperationMode = DevExpress.XtraEditors.Repository.ZoomingOperationMode.ImageSize
        Me.picImagen.Size = New System.Drawing.Size(1175, 527)
        Me.picImagen.TabIndex = 1652
        Me.picImagen.Tag = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.grdBuscar)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(653, 527)
        Me.PanelControl1.TabIndex = 1653
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.ctlBuscar)
        Me.PanelControl3.Controls.Add(Me.cmdRecargarRef)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(649, 40)
        Me.PanelControl3.TabIndex = 1656
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Location = New System.Drawing.Point(27, 7)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Activar Filtros"
        ToolTipItem4.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem5.Text = "Exportar a Excel"
        ToolTipItem5.Text = "Exporta la Rejilla a Excel"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.ImageUri.Uri = "Save"
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Guardar Rejilla"
        ToolTipItem6.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions8.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.Text = "Agrupar Celdas"
        ToolTipItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem2.Text = "Combina las Celdas de igual Valor"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions9.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem3.Text = "Quitar Filtros"
        ToolTipItem3.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem3.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), EditorButtonSerializableAppearanceObject8, EditorButtonSerializableAppearanceObject9, EditorButtonSerializableAppearanceObject10, EditorButtonSerializableAppearanceObject11, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), EditorButtonSerializableAppearanceObject1, EditorButtonSerializableAppearanceObject2, EditorButtonSerializableAppearanceObject3, EditorButtonSerializableAppearanceObject4, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), EditorButtonSerializableAppearanceObject5, EditorButtonSerializableAppearanceObject6, EditorButtonSerializableAppearanceObject7, EditorButtonSerializableAppearanceObject12, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), EditorButtonSerializableAppearanceObject13, EditorButtonSerializableAppearanceObject14, EditorButtonSerializableAppearanceObject15, EditorButtonSerializableAppearanceObject16, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), EditorButtonSerializableAppearanceObject17, EditorButtonSerializableAppearanceObject18, EditorButtonSerializableAppearanceObject19, EditorButtonSerializableAppearanceObject20, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), EditorButtonSerializableAppearanceObject21, EditorButtonSerializableAppearanceObject22, EditorButtonSerializableAppearanceObject23, EditorButtonSerializableAppearanceObject24, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AlwaysShowClearButton
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.rgOpciones)
        Me.PanelControl2.Controls.Add(Me.cmdGuardar)
        Me.PanelControl2.Controls.Add(Me.txtRuta)
        Me.PanelControl2.Controls.Add(Me.cmdRuta)
        Me.PanelControl2.Controls.Add(Me.LabelControl98)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 409)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(649, 116)
        Me.PanelControl2.TabIndex = 1655
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SimpleButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SimpleButton1.Location = New System.Drawing.Point(525, 89)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(96, 23)
        Me.SimpleButton1.TabIndex = 1487
        Me.SimpleButton1.Text = "Comprimir"
        '
        'rgOpciones
        '
        Me.rgOpciones.EditValue = 0
        Me.rgOpciones.Location = New System.Drawing.Point(3, 87)
        Me.rgOpciones.Name = "rgOpciones"
        Me.rgOpciones.Properties.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.rgOpciones.Properties.Appearance.Options.UseBorderColor = True
        Me.rgOpciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgOpciones.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgOpciones.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Referencia", True, "todos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Descripción", True, "traspasados"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Referencia + Descripción", True, "pendientes")})
        Me.rgOpciones.Size = New System.Drawing.Size(397, 26)
        Me.rgOpciones.TabIndex = 1485
        '
        'cmdGuardar
        '
        Me.cmdGuardar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardar.Location = New System.Drawing.Point(427, 89)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.Size = New System.Drawing.Size(92, 23)
        Me.cmdGuardar.TabIndex = 1484
        Me.cmdGuardar.Text = "Guardar"
        '
        'txtRuta
        '
        Me.txtRuta.Enabled = False
        Me.txtRuta.Location = New System.Drawing.Point(12, 38)
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Properties.AutoHeight = False
        Me.txtRuta.Size = New System.Drawing.Size(516, 23)
        Me.txtRuta.TabIndex = 1481
        '
        'cmdRuta
        '
        Me.cmdRuta.ImageOptions.SvgImage = CType(resources.GetObject("cmdRuta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRuta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRuta.Location = New System.Drawing.Point(534, 38)
        Me.cmdRuta.Name = "cmdRuta"
        Me.cmdRuta.Size = New System.Drawing.Size(22, 23)
        Me.cmdRuta.TabIndex = 1482
        '
        'LabelControl98
        '
        Me.LabelControl98.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl98.Location = New System.Drawing.Point(12, 3)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(438, 32)
        Me.LabelControl98.TabIndex = 1483
        Me.LabelControl98.Text = "Seleccione la Rutadonde se guardaran las Imagenes Seleccionadas"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(12, 58)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(438, 32)
        Me.LabelControl2.TabIndex = 1486
        Me.LabelControl2.Text = "Seleccione el Campo para el Nombre del Archivo"
        '
        'PanelRef
        '
        Me.PanelRef.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelRef.Appearance.Options.UseBackColor = True
        Me.PanelRef.Controls.Add(Me.imgMini)
        Me.PanelRef.Controls.Add(Me.picImagen)
        Me.PanelRef.Controls.Add(Me.LabelControl4)
        Me.PanelRef.Controls.Add(Me.PanelControl1)
        Me.PanelRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRef.Location = New System.Drawing.Point(20, 155)
        Me.PanelRef.Name = "PanelRef"
        Me.PanelRef.Size = New System.Drawing.Size(1852, 531)
        Me.PanelRef.TabIndex = 1657
        Me.PanelRef.Visible = False
        '
        'imgMini
        '
        Me.imgMini.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMini.Location = New System.Drawing.Point(696, 13)
        Me.imgMini.Name = "imgMini"
        Me.imgMini.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.imgMini.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.imgMini.Properties.ShowScrollBars = True
        Me.imgMini.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.imgMini.Properties.ZoomingOperationMode = DevExpress.XtraEditors.Repository.ZoomingOperationMode.ImageSize
        Me.imgMini.Size = New System.Drawing.Size(195, 128)
        Me.imgMini.TabIndex = 1654
        Me.imgMini.Tag = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(655, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(20, 527)
        Me.LabelControl4.TabIndex = 1758
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1872, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 622)
        Me.LabelControl6.TabIndex = 1756
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(20, 686)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1872, 20)
        Me.LabelControl1.TabIndex = 1755
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 64)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 642)
        Me.LabelControl5.TabIndex = 1754
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.LabelControl38)
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Controls.Add(Me.LabelControl30)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1892, 64)
        Me.PanelControl4.TabIndex = 1753
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(295, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "IMAGENES ARTÍCULOS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1892, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl3.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(1892, 1)
        Me.LabelControl3.TabIndex = 1698
        Me.LabelControl3.Tag = ""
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
        'frmImagenesArti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1892, 706)
        Me.Controls.Add(Me.PanelRef)
        Me.Controls.Add(Me.PanelFamSubFam)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.PanelControl4)
        Me.Name = "frmImagenesArti"
        Me.Text = "Imagenes Articulos"
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFamilia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFamilia.ResumeLayout(False)
        CType(Me.PanelSubFamilia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubFamilia.ResumeLayout(False)
        CType(Me.PanelFamSubFam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFamSubFam.ResumeLayout(False)
        CType(Me.picImagen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.rgOpciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRuta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRef.ResumeLayout(False)
        CType(Me.imgMini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileBarFamilias As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGroupFamilia As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents PanelFamilia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileBarGroupSubFamilia As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents cmdRecargarRef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileBarSubFamilias As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents PanelSubFamilia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelFamSubFam As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents picImagen As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdRuta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRuta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl98 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelRef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents openFileDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents rgOpciones As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imgMini As DevExpress.XtraEditors.PictureEdit
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemGrupo As DevExpress.XtraBars.Navigation.TileBarItem
End Class
