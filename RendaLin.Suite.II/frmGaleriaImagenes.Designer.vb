<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGaleriaImagenes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGaleriaImagenes))
        Me.ZoomTrackBarControl1 = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.lblInfoDoc2 = New DevExpress.XtraEditors.LabelControl()
        Me.picImage1 = New DevExpress.XtraEditors.PictureEdit()
        Me.picImage2 = New DevExpress.XtraEditors.PictureEdit()
        Me.picImage3 = New DevExpress.XtraEditors.PictureEdit()
        Me.picImage4 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdImagen1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImagen2 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImagen3 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImagen4 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage1menos = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage1mas = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage2mas = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage2menos = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage3mas = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage3menos = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage4mas = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage4menos = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage1Eliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage2Eliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage3Eliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImage4Eliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.NavButton1 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.ZoomTrackBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomTrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ZoomTrackBarControl1
        '
        Me.ZoomTrackBarControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ZoomTrackBarControl1.EditValue = Nothing
        Me.ZoomTrackBarControl1.Location = New System.Drawing.Point(0, 441)
        Me.ZoomTrackBarControl1.Name = "ZoomTrackBarControl1"
        Me.ZoomTrackBarControl1.Size = New System.Drawing.Size(899, 23)
        Me.ZoomTrackBarControl1.TabIndex = 3
        '
        'lblInfoDoc2
        '
        Me.lblInfoDoc2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc2.Appearance.Options.UseFont = True
        Me.lblInfoDoc2.Appearance.Options.UseTextOptions = True
        Me.lblInfoDoc2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblInfoDoc2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc2.Location = New System.Drawing.Point(5, 5)
        Me.lblInfoDoc2.Name = "lblInfoDoc2"
        Me.lblInfoDoc2.Size = New System.Drawing.Size(580, 63)
        Me.lblInfoDoc2.TabIndex = 1701
        Me.lblInfoDoc2.Text = "    IMAGENES ADJUNTADAS A REFERENCIAS DEL DOCUMENTO"
        '
        'picImage1
        '
        Me.picImage1.Location = New System.Drawing.Point(66, 127)
        Me.picImage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picImage1.Name = "picImage1"
        Me.picImage1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picImage1.Properties.Appearance.Options.UseFont = True
        Me.picImage1.Properties.ShowEditMenuItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.picImage1.Properties.ShowMenu = False
        Me.picImage1.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.picImage1.Size = New System.Drawing.Size(236, 127)
        Me.picImage1.TabIndex = 1705
        '
        'picImage2
        '
        Me.picImage2.Location = New System.Drawing.Point(349, 127)
        Me.picImage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picImage2.Name = "picImage2"
        Me.picImage2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picImage2.Properties.Appearance.Options.UseFont = True
        Me.picImage2.Properties.ShowEditMenuItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.picImage2.Properties.ShowMenu = False
        Me.picImage2.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.picImage2.Size = New System.Drawing.Size(236, 127)
        Me.picImage2.TabIndex = 1706
        '
        'picImage3
        '
        Me.picImage3.Location = New System.Drawing.Point(66, 369)
        Me.picImage3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picImage3.Name = "picImage3"
        Me.picImage3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picImage3.Properties.Appearance.Options.UseFont = True
        Me.picImage3.Properties.ShowEditMenuItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.picImage3.Properties.ShowMenu = False
        Me.picImage3.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.picImage3.Size = New System.Drawing.Size(236, 127)
        Me.picImage3.TabIndex = 1707
        '
        'picImage4
        '
        Me.picImage4.Location = New System.Drawing.Point(349, 369)
        Me.picImage4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picImage4.Name = "picImage4"
        Me.picImage4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picImage4.Properties.Appearance.Options.UseFont = True
        Me.picImage4.Properties.ShowEditMenuItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.picImage4.Properties.ShowMenu = False
        Me.picImage4.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.picImage4.Size = New System.Drawing.Size(236, 127)
        Me.picImage4.TabIndex = 1708
        '
        'cmdImagen1
        '
        Me.cmdImagen1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImagen1.Appearance.Options.UseFont = True
        Me.cmdImagen1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImagen1.ImageOptions.Image = CType(resources.GetObject("cmdImagen1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImagen1.Location = New System.Drawing.Point(66, 93)
        Me.cmdImagen1.Name = "cmdImagen1"
        Me.cmdImagen1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImagen1.Size = New System.Drawing.Size(236, 29)
        Me.cmdImagen1.TabIndex = 1754
        Me.cmdImagen1.Text = " Importar                        Imagen 1"
        '
        'cmdImagen2
        '
        Me.cmdImagen2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImagen2.Appearance.Options.UseFont = True
        Me.cmdImagen2.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImagen2.ImageOptions.Image = CType(resources.GetObject("cmdImagen2.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImagen2.Location = New System.Drawing.Point(349, 93)
        Me.cmdImagen2.Name = "cmdImagen2"
        Me.cmdImagen2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImagen2.Size = New System.Drawing.Size(236, 29)
        Me.cmdImagen2.TabIndex = 1755
        Me.cmdImagen2.Text = " Importar                        Imagen 2"
        '
        'cmdImagen3
        '
        Me.cmdImagen3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImagen3.Appearance.Options.UseFont = True
        Me.cmdImagen3.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImagen3.ImageOptions.Image = CType(resources.GetObject("cmdImagen3.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImagen3.Location = New System.Drawing.Point(66, 335)
        Me.cmdImagen3.Name = "cmdImagen3"
        Me.cmdImagen3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImagen3.Size = New System.Drawing.Size(236, 29)
        Me.cmdImagen3.TabIndex = 1756
        Me.cmdImagen3.Text = " Importar                        Imagen 3"
        '
        'cmdImagen4
        '
        Me.cmdImagen4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImagen4.Appearance.Options.UseFont = True
        Me.cmdImagen4.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImagen4.ImageOptions.Image = CType(resources.GetObject("cmdImagen4.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImagen4.Location = New System.Drawing.Point(349, 335)
        Me.cmdImagen4.Name = "cmdImagen4"
        Me.cmdImagen4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImagen4.Size = New System.Drawing.Size(236, 29)
        Me.cmdImagen4.TabIndex = 1757
        Me.cmdImagen4.Text = " Importar                        Imagen 4"
        '
        'cmdImage1menos
        '
        Me.cmdImage1menos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage1menos.Appearance.Options.UseFont = True
        Me.cmdImage1menos.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage1menos.ImageOptions.Image = CType(resources.GetObject("cmdImage1menos.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImage1menos.Location = New System.Drawing.Point(66, 259)
        Me.cmdImage1menos.Name = "cmdImage1menos"
        Me.cmdImage1menos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage1menos.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage1menos.TabIndex = 1758
        Me.cmdImage1menos.Visible = False
        '
        'cmdImage1mas
        '
        Me.cmdImage1mas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage1mas.Appearance.Options.UseFont = True
        Me.cmdImage1mas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage1mas.ImageOptions.Image = CType(resources.GetObject("cmdImage1mas.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImage1mas.Location = New System.Drawing.Point(98, 259)
        Me.cmdImage1mas.Name = "cmdImage1mas"
        Me.cmdImage1mas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage1mas.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage1mas.TabIndex = 1759
        Me.cmdImage1mas.Visible = False
        '
        'cmdImage2mas
        '
        Me.cmdImage2mas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage2mas.Appearance.Options.UseFont = True
        Me.cmdImage2mas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage2mas.ImageOptions.Image = CType(resources.GetObject("cmdImage2mas.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImage2mas.Location = New System.Drawing.Point(381, 259)
        Me.cmdImage2mas.Name = "cmdImage2mas"
        Me.cmdImage2mas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage2mas.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage2mas.TabIndex = 1761
        Me.cmdImage2mas.Visible = False
        '
        'cmdImage2menos
        '
        Me.cmdImage2menos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage2menos.Appearance.Options.UseFont = True
        Me.cmdImage2menos.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage2menos.ImageOptions.Image = CType(resources.GetObject("cmdImage2menos.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImage2menos.Location = New System.Drawing.Point(349, 259)
        Me.cmdImage2menos.Name = "cmdImage2menos"
        Me.cmdImage2menos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage2menos.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage2menos.TabIndex = 1760
        Me.cmdImage2menos.Visible = False
        '
        'cmdImage3mas
        '
        Me.cmdImage3mas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage3mas.Appearance.Options.UseFont = True
        Me.cmdImage3mas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage3mas.ImageOptions.Image = CType(resources.GetObject("cmdImage3mas.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImage3mas.Location = New System.Drawing.Point(98, 501)
        Me.cmdImage3mas.Name = "cmdImage3mas"
        Me.cmdImage3mas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage3mas.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage3mas.TabIndex = 1763
        Me.cmdImage3mas.Visible = False
        '
        'cmdImage3menos
        '
        Me.cmdImage3menos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage3menos.Appearance.Options.UseFont = True
        Me.cmdImage3menos.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage3menos.ImageOptions.Image = CType(resources.GetObject("cmdImage3menos.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImage3menos.Location = New System.Drawing.Point(66, 501)
        Me.cmdImage3menos.Name = "cmdImage3menos"
        Me.cmdImage3menos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage3menos.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage3menos.TabIndex = 1762
        Me.cmdImage3menos.Visible = False
        '
        'cmdImage4mas
        '
        Me.cmdImage4mas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage4mas.Appearance.Options.UseFont = True
        Me.cmdImage4mas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage4mas.ImageOptions.Image = CType(resources.GetObject("cmdImage4mas.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImage4mas.Location = New System.Drawing.Point(381, 501)
        Me.cmdImage4mas.Name = "cmdImage4mas"
        Me.cmdImage4mas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage4mas.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage4mas.TabIndex = 1765
        Me.cmdImage4mas.Visible = False
        '
        'cmdImage4menos
        '
        Me.cmdImage4menos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage4menos.Appearance.Options.UseFont = True
        Me.cmdImage4menos.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage4menos.ImageOptions.Image = CType(resources.GetObject("cmdImage4menos.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdImage4menos.Location = New System.Drawing.Point(349, 501)
        Me.cmdImage4menos.Name = "cmdImage4menos"
        Me.cmdImage4menos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage4menos.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage4menos.TabIndex = 1764
        Me.cmdImage4menos.Visible = False
        '
        'cmdImage1Eliminar
        '
        Me.cmdImage1Eliminar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage1Eliminar.Appearance.Options.UseFont = True
        Me.cmdImage1Eliminar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage1Eliminar.ImageOptions.SvgImage = CType(resources.GetObject("cmdImage1Eliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImage1Eliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImage1Eliminar.Location = New System.Drawing.Point(272, 259)
        Me.cmdImage1Eliminar.Name = "cmdImage1Eliminar"
        Me.cmdImage1Eliminar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage1Eliminar.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage1Eliminar.TabIndex = 1767
        Me.cmdImage1Eliminar.Visible = False
        '
        'cmdImage2Eliminar
        '
        Me.cmdImage2Eliminar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage2Eliminar.Appearance.Options.UseFont = True
        Me.cmdImage2Eliminar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage2Eliminar.ImageOptions.SvgImage = CType(resources.GetObject("cmdImage2Eliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImage2Eliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImage2Eliminar.Location = New System.Drawing.Point(555, 259)
        Me.cmdImage2Eliminar.Name = "cmdImage2Eliminar"
        Me.cmdImage2Eliminar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage2Eliminar.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage2Eliminar.TabIndex = 1768
        Me.cmdImage2Eliminar.Visible = False
        '
        'cmdImage3Eliminar
        '
        Me.cmdImage3Eliminar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage3Eliminar.Appearance.Options.UseFont = True
        Me.cmdImage3Eliminar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage3Eliminar.ImageOptions.SvgImage = CType(resources.GetObject("cmdImage3Eliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImage3Eliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImage3Eliminar.Location = New System.Drawing.Point(272, 501)
        Me.cmdImage3Eliminar.Name = "cmdImage3Eliminar"
        Me.cmdImage3Eliminar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage3Eliminar.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage3Eliminar.TabIndex = 1769
        Me.cmdImage3Eliminar.Visible = False
        '
        'cmdImage4Eliminar
        '
        Me.cmdImage4Eliminar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImage4Eliminar.Appearance.Options.UseFont = True
        Me.cmdImage4Eliminar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage4Eliminar.ImageOptions.SvgImage = CType(resources.GetObject("cmdImage4Eliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImage4Eliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImage4Eliminar.Location = New System.Drawing.Point(555, 501)
        Me.cmdImage4Eliminar.Name = "cmdImage4Eliminar"
        Me.cmdImage4Eliminar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImage4Eliminar.Size = New System.Drawing.Size(30, 30)
        Me.cmdImage4Eliminar.TabIndex = 1770
        Me.cmdImage4Eliminar.Visible = False
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.NavButton1)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(605, 17)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(58, 43)
        Me.TileNavPane1.TabIndex = 2282
        Me.TileNavPane1.Text = "1"
        '
        'NavButton1
        '
        Me.NavButton1.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.NavButton1.Caption = Nothing
        Me.NavButton1.Enabled = False
        Me.NavButton1.Name = "NavButton1"
        Me.NavButton1.Padding = New System.Windows.Forms.Padding(3)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdImagen1)
        Me.PanelControl1.Controls.Add(Me.TileNavPane1)
        Me.PanelControl1.Controls.Add(Me.picImage1)
        Me.PanelControl1.Controls.Add(Me.lblInfoDoc2)
        Me.PanelControl1.Controls.Add(Me.cmdImage4Eliminar)
        Me.PanelControl1.Controls.Add(Me.picImage3)
        Me.PanelControl1.Controls.Add(Me.cmdImage2Eliminar)
        Me.PanelControl1.Controls.Add(Me.cmdImage3Eliminar)
        Me.PanelControl1.Controls.Add(Me.cmdImage4mas)
        Me.PanelControl1.Controls.Add(Me.cmdImagen3)
        Me.PanelControl1.Controls.Add(Me.cmdImage4menos)
        Me.PanelControl1.Controls.Add(Me.cmdImage1menos)
        Me.PanelControl1.Controls.Add(Me.cmdImage2mas)
        Me.PanelControl1.Controls.Add(Me.cmdImage1Eliminar)
        Me.PanelControl1.Controls.Add(Me.cmdImage2menos)
        Me.PanelControl1.Controls.Add(Me.cmdImage1mas)
        Me.PanelControl1.Controls.Add(Me.cmdImagen4)
        Me.PanelControl1.Controls.Add(Me.cmdImage3menos)
        Me.PanelControl1.Controls.Add(Me.cmdImagen2)
        Me.PanelControl1.Controls.Add(Me.picImage4)
        Me.PanelControl1.Controls.Add(Me.cmdImage3mas)
        Me.PanelControl1.Controls.Add(Me.picImage2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(681, 564)
        Me.PanelControl1.TabIndex = 2283
        '
        'frmGaleriaImagenes
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(681, 564)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmGaleriaImagenes.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGaleriaImagenes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Imagenes"
        CType(Me.ZoomTrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomTrackBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ZoomTrackBarControl1 As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents lblInfoDoc2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picImage1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picImage2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picImage3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picImage4 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmdImagen1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImagen2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImagen3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImagen4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage1menos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage1mas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage2mas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage2menos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage3mas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage3menos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage4mas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage4menos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage1Eliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage2Eliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage3Eliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImage4Eliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton1 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
