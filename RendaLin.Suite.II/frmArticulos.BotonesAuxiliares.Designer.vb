Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        slueAlias.Tag = ""
        slueViewAlias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewAlias.Name = "slueViewAlias"
        slueViewAlias.OptionsFind.FindDelay = 100
        slueViewAlias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewAlias.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewAlias.OptionsView.ShowGroupPanel = False
        LabelControl54.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl54.Appearance.Options.UseFont = True
        LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl54.Location = New System.Drawing.Point(30, 67)
        LabelControl54.Name = "LabelControl54"
        LabelControl54.Size = New System.Drawing.Size(49, 15)
        LabelControl54.TabIndex = 1736
        LabelControl54.Text = "Partída E."
        LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl10.Dock = System.Windows.Forms.DockStyle.Right
        LabelControl10.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        LabelControl10.LineVisible = True
        LabelControl10.Location = New System.Drawing.Point(416, 2)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(2, 273)
        LabelControl10.TabIndex = 1813
        btnTipoIva.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnTipoIva.Appearance.Options.UseFont = True
        btnTipoIva.Appearance.Options.UseTextOptions = True
        btnTipoIva.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnTipoIva.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        btnTipoIva.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        btnTipoIva.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        btnTipoIva.AppearanceHovered.Options.UseBackColor = True
        btnTipoIva.AppearanceHovered.Options.UseForeColor = True
        btnTipoIva.AppearancePressed.BackColor = System.Drawing.Color.Red
        btnTipoIva.AppearancePressed.ForeColor = System.Drawing.Color.White
        btnTipoIva.AppearancePressed.Options.UseBackColor = True
        btnTipoIva.AppearancePressed.Options.UseForeColor = True
        btnTipoIva.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        btnTipoIva.ImageOptions.SvgImage = CType(resources.GetObject("btnTipoIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnTipoIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnTipoIva.Location = New System.Drawing.Point(2, 207)
        btnTipoIva.Name = "btnTipoIva"
        btnTipoIva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnTipoIva.Size = New System.Drawing.Size(22, 23)
        btnTipoIva.TabIndex = 1739
        btnTipoIva.Visible = False
        LabelControl64.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl64.Appearance.Options.UseFont = True
        LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl64.Location = New System.Drawing.Point(30, 211)
        LabelControl64.Name = "LabelControl64"
        LabelControl64.Size = New System.Drawing.Size(41, 15)
        LabelControl64.TabIndex = 1738
        LabelControl64.Text = "Tipo Iva"
        LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl62.Appearance.Options.UseFont = True
        LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl62.Location = New System.Drawing.Point(30, 187)
        LabelControl62.Name = "LabelControl62"
        LabelControl62.Size = New System.Drawing.Size(54, 15)
        LabelControl62.TabIndex = 1735
        LabelControl62.Text = "Proveedor"
        btnProveedor.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnProveedor.Appearance.Options.UseFont = True
        btnProveedor.Appearance.Options.UseTextOptions = True
        btnProveedor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnProveedor.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        btnProveedor.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        btnProveedor.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        btnProveedor.AppearanceHovered.Options.UseBackColor = True
        btnProveedor.AppearanceHovered.Options.UseForeColor = True
        btnProveedor.AppearancePressed.BackColor = System.Drawing.Color.Red
        btnProveedor.AppearancePressed.ForeColor = System.Drawing.Color.White
        btnProveedor.AppearancePressed.Options.UseBackColor = True
        btnProveedor.AppearancePressed.Options.UseForeColor = True
        btnProveedor.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        btnProveedor.ImageOptions.SvgImage = CType(resources.GetObject("btnProveedor.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnProveedor.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnProveedor.Location = New System.Drawing.Point(2, 183)
        btnProveedor.Name = "btnProveedor"
        btnProveedor.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnProveedor.Size = New System.Drawing.Size(22, 23)
        btnProveedor.TabIndex = 1734
        btnProveedor.Visible = False
        btnAlias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAlias.Appearance.Options.UseFont = True
        btnAlias.Appearance.Options.UseTextOptions = True
        btnAlias.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnAlias.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        btnAlias.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        btnAlias.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        btnAlias.AppearanceHovered.Options.UseBackColor = True
        btnAlias.AppearanceHovered.Options.UseForeColor = True
        btnAlias.AppearancePressed.BackColor = System.Drawing.Color.Red
        btnAlias.AppearancePressed.ForeColor = System.Drawing.Color.White
        btnAlias.AppearancePressed.Options.UseBackColor = True
        btnAlias.AppearancePressed.Options.UseForeColor = True
        btnAlias.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        btnAlias.ImageOptions.SvgImage = CType(resources.GetObject("btnAlias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnAlias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnAlias.Location = New System.Drawing.Point(2, 159)
        btnAlias.Name = "btnAlias"
        btnAlias.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnAlias.Size = New System.Drawing.Size(22, 23)
        btnAlias.TabIndex = 1733
        btnAlias.Visible = False
        LabelControl52.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl52.Appearance.Options.UseFont = True
        LabelControl52.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl52.Location = New System.Drawing.Point(30, 163)
        LabelControl52.Name = "LabelControl52"
        LabelControl52.Size = New System.Drawing.Size(25, 15)
        LabelControl52.TabIndex = 1732
        LabelControl52.Text = "Alias"
        LabelControl53.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl53.Appearance.Options.UseFont = True
        LabelControl53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl53.Location = New System.Drawing.Point(30, 139)
        LabelControl53.Name = "LabelControl53"
        LabelControl53.Size = New System.Drawing.Size(63, 15)
        LabelControl53.TabIndex = 1731
        LabelControl53.Text = "Tipo Cliente"
        btnTipoCli.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnTipoCli.Appearance.Options.UseFont = True
        btnTipoCli.Appearance.Options.UseTextOptions = True
        btnTipoCli.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnTipoCli.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        btnTipoCli.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        btnTipoCli.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        btnTipoCli.AppearanceHovered.Options.UseBackColor = True
        btnTipoCli.AppearanceHovered.Options.UseForeColor = True
        btnTipoCli.AppearancePressed.BackColor = System.Drawing.Color.Red
        btnTipoCli.AppearancePressed.ForeColor = System.Drawing.Color.White
        btnTipoCli.AppearancePressed.Options.UseBackColor = True
        btnTipoCli.AppearancePressed.Options.UseForeColor = True
        btnTipoCli.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        btnTipoCli.ImageOptions.SvgImage = CType(resources.GetObject("btnTipoCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnTipoCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnTipoCli.Location = New System.Drawing.Point(2, 135)
        btnTipoCli.Name = "btnTipoCli"
        btnTipoCli.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnTipoCli.Size = New System.Drawing.Size(22, 23)
        btnTipoCli.TabIndex = 1730
        btnTipoCli.Visible = False
        btnSubGrupoRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSubGrupoRef.Appearance.Options.UseFont = True
        btnSubGrupoRef.Appearance.Options.UseTextOptions = True
        btnSubGrupoRef.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnSubGrupoRef.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        btnSubGrupoRef.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        btnSubGrupoRef.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        btnSubGrupoRef.AppearanceHovered.Options.UseBackColor = True
        btnSubGrupoRef.AppearanceHovered.Options.UseForeColor = True
        btnSubGrupoRef.AppearancePressed.BackColor = System.Drawing.Color.Red
        btnSubGrupoRef.AppearancePressed.ForeColor = System.Drawing.Color.White
        btnSubGrupoRef.AppearancePressed.Options.UseBackColor = True
        btnSubGrupoRef.AppearancePressed.Options.UseForeColor = True
        btnSubGrupoRef.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        btnSubGrupoRef.ImageOptions.SvgImage = CType(resources.GetObject("btnSubGrupoRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnSubGrupoRef.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnSubGrupoRef.Location = New System.Drawing.Point(2, 111)
        btnSubGrupoRef.Name = "btnSubGrupoRef"
        btnSubGrupoRef.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnSubGrupoRef.Size = New System.Drawing.Size(22, 23)
        btnSubGrupoRef.TabIndex = 1729
        btnSubGrupoRef.Visible = False
        LabelControl50.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl50.Appearance.Options.UseFont = True
        LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl50.Location = New System.Drawing.Point(30, 115)
        LabelControl50.Name = "LabelControl50"
        LabelControl50.Size = New System.Drawing.Size(53, 15)
        LabelControl50.TabIndex = 1728
        LabelControl50.Text = "SubGrupo"
        LabelControl51.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl51.Appearance.Options.UseFont = True
        LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl51.Location = New System.Drawing.Point(30, 91)
        LabelControl51.Name = "LabelControl51"
        LabelControl51.Size = New System.Drawing.Size(33, 15)
        LabelControl51.TabIndex = 1727
        LabelControl51.Text = "Grupo"
        btnGrupoRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnGrupoRef.Appearance.Options.UseFont = True
        btnGrupoRef.Appearance.Options.UseTextOptions = True
        btnGrupoRef.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnGrupoRef.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        btnGrupoRef.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        btnGrupoRef.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        btnGrupoRef.AppearanceHovered.Options.UseBackColor = True
        btnGrupoRef.AppearanceHovered.Options.UseForeColor = True
        btnGrupoRef.AppearancePressed.BackColor = System.Drawing.Color.Red
        btnGrupoRef.AppearancePressed.ForeColor = System.Drawing.Color.White
        btnGrupoRef.AppearancePressed.Options.UseBackColor = True
        btnGrupoRef.AppearancePressed.Options.UseForeColor = True
        btnGrupoRef.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        btnGrupoRef.ImageOptions.SvgImage = CType(resources.GetObject("btnGrupoRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnGrupoRef.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnGrupoRef.Location = New System.Drawing.Point(2, 87)
        btnGrupoRef.Name = "btnGrupoRef"
        btnGrupoRef.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnGrupoRef.Size = New System.Drawing.Size(22, 23)
        btnGrupoRef.TabIndex = 1726
        btnGrupoRef.Visible = False
        btnSubFamilias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSubFamilias.Appearance.Options.UseFont = True
        btnSubFamilias.Appearance.Options.UseTextOptions = True
        btnSubFamilias.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnSubFamilias.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        btnSubFamilias.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        btnSubFamilias.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        btnSubFamilias.AppearanceHovered.Options.UseBackColor = True
        btnSubFamilias.AppearanceHovered.Options.UseForeColor = True
        btnSubFamilias.AppearancePressed.BackColor = System.Drawing.Color.Red
        btnSubFamilias.AppearancePressed.ForeColor = System.Drawing.Color.White
        btnSubFamilias.AppearancePressed.Options.UseBackColor = True
        btnSubFamilias.AppearancePressed.Options.UseForeColor = True
        btnSubFamilias.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        btnSubFamilias.ImageOptions.SvgImage = CType(resources.GetObject("btnSubFamilias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnSubFamilias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnSubFamilias.Location = New System.Drawing.Point(2, 39)
        btnSubFamilias.Name = "btnSubFamilias"
        btnSubFamilias.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnSubFamilias.Size = New System.Drawing.Size(22, 23)
        btnSubFamilias.TabIndex = 1725
        btnSubFamilias.Visible = False
        LabelControl45.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl45.Location = New System.Drawing.Point(30, 43)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New System.Drawing.Size(58, 15)
        LabelControl45.TabIndex = 1724
        LabelControl45.Text = "SubFamilia"
        LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl38.Appearance.Options.UseFont = True
        LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl38.Location = New System.Drawing.Point(30, 19)
        LabelControl38.Name = "LabelControl38"
        LabelControl38.Size = New System.Drawing.Size(38, 15)
        LabelControl38.TabIndex = 1723
        LabelControl38.Text = "Familia"
        btnFamilias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnFamilias.Appearance.Options.UseFont = True
        btnFamilias.Appearance.Options.UseTextOptions = True
        btnFamilias.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnFamilias.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        btnFamilias.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        btnFamilias.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        btnFamilias.AppearanceHovered.Options.UseBackColor = True
        btnFamilias.AppearanceHovered.Options.UseForeColor = True
        btnFamilias.AppearancePressed.BackColor = System.Drawing.Color.Red
        btnFamilias.AppearancePressed.ForeColor = System.Drawing.Color.White
        btnFamilias.AppearancePressed.Options.UseBackColor = True
        btnFamilias.AppearancePressed.Options.UseForeColor = True
        btnFamilias.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        btnFamilias.ImageOptions.SvgImage = CType(resources.GetObject("btnFamilias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnFamilias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnFamilias.Location = New System.Drawing.Point(2, 15)
        btnFamilias.Name = "btnFamilias"
        btnFamilias.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnFamilias.Size = New System.Drawing.Size(22, 23)
        btnFamilias.TabIndex = 1722
        btnFamilias.Visible = False
        cbrCtaVentas.EditValue = ""
        cbrCtaVentas.EnterMoveNextControl = True
        cbrCtaVentas.Location = New System.Drawing.Point(213, 250)
        cbrCtaVentas.Name = "cbrCtaVentas"
        cbrCtaVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbrCtaVentas.Properties.Appearance.Options.UseFont = True
        cbrCtaVentas.Properties.AutoHeight = False
        cbrCtaVentas.Properties.Mask.BeepOnError = True
        cbrCtaVentas.Properties.ValidateOnEnterKey = True
        cbrCtaVentas.Size = New System.Drawing.Size(84, 23)
        cbrCtaVentas.TabIndex = 58
        cbrCtaVentas.Tag = "strCtaVentas"
        cbrCtaVentas.ToolTipTitle = "Cuenta Contable Ventas"
        cbrCtaCompras.EditValue = ""
        cbrCtaCompras.EnterMoveNextControl = True
        cbrCtaCompras.Location = New System.Drawing.Point(307, 250)
        cbrCtaCompras.Name = "cbrCtaCompras"
        cbrCtaCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbrCtaCompras.Properties.Appearance.Options.UseFont = True
        cbrCtaCompras.Properties.AutoHeight = False
        cbrCtaCompras.Size = New System.Drawing.Size(84, 23)
        cbrCtaCompras.TabIndex = 59
        cbrCtaCompras.Tag = "strCtaCompras"
        cbrCtaCompras.ToolTipTitle = "Cuenta Contable Compras"
        LabelControl31.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl31.Appearance.Options.UseFont = True
        LabelControl31.Location = New System.Drawing.Point(310, 234)
        LabelControl31.Name = "LabelControl31"
        LabelControl31.Size = New System.Drawing.Size(48, 15)
        LabelControl31.TabIndex = 1406
        LabelControl31.Text = "Compras"
        LabelControl34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl34.Appearance.Options.UseFont = True
        LabelControl34.Location = New System.Drawing.Point(216, 234)
        LabelControl34.Name = "LabelControl34"
        LabelControl34.Size = New System.Drawing.Size(35, 15)
        LabelControl34.TabIndex = 1405
        LabelControl34.Text = "Ventas"
        LabelControl48.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl48.Appearance.Options.UseFont = True
        LabelControl48.Location = New System.Drawing.Point(107, 255)
        LabelControl48.Name = "LabelControl48"
        LabelControl48.Size = New System.Drawing.Size(99, 15)
        LabelControl48.TabIndex = 1404
        LabelControl48.Text = "Cuentas Contables"
        LabelControl61.Appearance.BackColor = System.Drawing.Color.DarkGray
        LabelControl61.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl61.Appearance.Options.UseBackColor = True
        LabelControl61.Appearance.Options.UseFont = True
        LabelControl61.Appearance.Options.UseForeColor = True
        LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl61.Dock = System.Windows.Forms.DockStyle.Left
        LabelControl61.Location = New System.Drawing.Point(404, 2)
        LabelControl61.Name = "LabelControl61"
        LabelControl61.Size = New System.Drawing.Size(1, 277)
        LabelControl61.TabIndex = 1718
        picImage.Cursor = System.Windows.Forms.Cursors.Default
        picImage.Dock = System.Windows.Forms.DockStyle.Left
        picImage.EditValue = resources.GetObject("picImage.EditValue")
        picImage.Location = New System.Drawing.Point(2, 2)
        picImage.Name = "picImage"
        picImage.Properties.Appearance.BorderColor = System.Drawing.Color.LightGray
        picImage.Properties.Appearance.Options.UseBorderColor = True
        picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        picImage.Properties.InitialImageOptions.Image = CType(resources.GetObject("picImage.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        picImage.Size = New System.Drawing.Size(402, 277)
        picImage.TabIndex = 1717
        picImage.Tag = ""
        imgMini.Cursor = System.Windows.Forms.Cursors.Default
        imgMini.Location = New System.Drawing.Point(184, 136)
        imgMini.Name = "imgMini"
        imgMini.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        imgMini.Properties.ShowScrollBars = True
        imgMini.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        imgMini.Properties.ZoomingOperationMode = DevExpress.XtraEditors.Repository.ZoomingOperationMode.MouseWheel
        imgMini.Size = New System.Drawing.Size(195, 128)
        imgMini.TabIndex = 1719
        imgMini.Tag = ""
        NavigationPage5.Caption = "NavigationPage5"
        NavigationPage5.Controls.Add(Me.txtUniCaja)
        NavigationPage5.Controls.Add(Me.chkOfertaPro)
        NavigationPage5.Controls.Add(Me.LabelControl16)
        NavigationPage5.Controls.Add(Me.cboUndMedi)
        NavigationPage5.Controls.Add(Me.LabelControl8)
        NavigationPage5.Controls.Add(Me.LabelControl67)
        NavigationPage5.Controls.Add(Me.LabelControl20)
        NavigationPage5.Controls.Add(Me.chkMinVenta)
        NavigationPage5.Controls.Add(Me.LabelControl21)
        NavigationPage5.Controls.Add(Me.dtpOferIniPro)
        NavigationPage5.Controls.Add(Me.txtPreOferPro)
        NavigationPage5.Controls.Add(Me.txtColor)
        NavigationPage5.Controls.Add(Me.chkMinCompra)
        NavigationPage5.Controls.Add(Me.LabelControl36)
        NavigationPage5.Controls.Add(Me.dtpOferFinPro)
        NavigationPage5.Controls.Add(Me.LabelControl24)
        NavigationPage5.Controls.Add(Me.txtMinimoCompra)
        NavigationPage5.Controls.Add(Me.txtOferCliCanti)
        NavigationPage5.Controls.Add(Me.LabelControl25)
        NavigationPage5.Controls.Add(Me.txtCodBarras)
        NavigationPage5.Controls.Add(Me.dtpOferFinCli)
        NavigationPage5.Controls.Add(Me.LabelControl9)
        NavigationPage5.Controls.Add(Me.LabelControl26)
        NavigationPage5.Controls.Add(Me.dtpOferIniCli)
        NavigationPage5.Controls.Add(Me.txtPreOferCli)
        NavigationPage5.Controls.Add(Me.txtOferProCanti)
        NavigationPage5.Controls.Add(Me.chkOfertaCli)
        NavigationPage5.Name = "NavigationPage5"
        NavigationPage5.Size = New System.Drawing.Size(1781, 805)
        txtUniCaja.EditValue = ""
        txtUniCaja.EnterMoveNextControl = True
        txtUniCaja.Location = New System.Drawing.Point(319, 202)
        txtUniCaja.Name = "txtUniCaja"
        txtUniCaja.Properties.AccessibleName = "Cantidad"
        txtUniCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtUniCaja.Properties.Appearance.Options.UseFont = True
        txtUniCaja.Properties.AutoHeight = False
        txtUniCaja.Size = New System.Drawing.Size(81, 23)
        txtUniCaja.TabIndex = 43
        txtUniCaja.Tag = "numUniCaja"
        txtUniCaja.ToolTipTitle = "Unidades por Caja"
        LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.Appearance.Options.UseTextOptions = True
        LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl16.Location = New System.Drawing.Point(237, 206)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(75, 15)
        LabelControl16.TabIndex = 1319
        LabelControl16.Text = "Unidades Caja"
        cboUndMedi.EnterMoveNextControl = True
        cboUndMedi.Location = New System.Drawing.Point(133, 202)
        cboUndMedi.Name = "cboUndMedi"
        cboUndMedi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboUndMedi.Properties.Appearance.Options.UseFont = True
        cboUndMedi.Properties.AutoHeight = False
        cboUndMedi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        cboUndMedi.Size = New System.Drawing.Size(81, 23)
        cboUndMedi.TabIndex = 35
        cboUndMedi.Tag = "strUdesMedida"
        cboUndMedi.ToolTipTitle = "Unidades de medida"
        LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl8.Location = New System.Drawing.Point(48, 206)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(81, 15)
        LabelControl8.TabIndex = 1320
        LabelControl8.Text = "Unidad Medida"
        LabelControl67.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl67.Location = New System.Drawing.Point(33, 104)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(75, 20)
        LabelControl67.TabIndex = 1713
        LabelControl67.Text = "OFERTAS"
        LabelControl20.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Appearance.Options.UseForeColor = True
        LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl20.Location = New System.Drawing.Point(30, 50)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(82, 13)
        LabelControl20.TabIndex = 1633
        LabelControl20.Text = "Mínimo Compra"
        chkMinVenta.EnterMoveNextControl = True
        chkMinVenta.Location = New System.Drawing.Point(183, 14)
        chkMinVenta.Name = "chkMinVenta"
        chkMinVenta.Properties.Appearance.BackColor = System.Drawing.Color.White
        chkMinVenta.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        chkMinVenta.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        chkMinVenta.Properties.Appearance.Options.UseBackColor = True
        chkMinVenta.Properties.Appearance.Options.UseBorderColor = True
        chkMinVenta.Properties.Appearance.Options.UseFont = True
        chkMinVenta.Properties.Appearance.Options.UseForeColor = True
        chkMinVenta.Properties.AutoHeight = False
        chkMinVenta.Properties.Caption = "Múltiplos"
        chkMinVenta.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkMinVenta.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkMinVenta.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkMinVenta.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkMinVenta.Size = New System.Drawing.Size(91, 24)
        chkMinVenta.TabIndex = 1300
        chkMinVenta.Tag = "bolMinVenta"
        chkMinVenta.ToolTipTitle = "Activar Cantidad Mínima de Ventas"
        txtColor.EditValue = ""
        txtColor.EnterMoveNextControl = True
        txtColor.Location = New System.Drawing.Point(446, 202)
        txtColor.Name = "txtColor"
        txtColor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtColor.Properties.Appearance.Options.UseFont = True
        txtColor.Properties.AutoHeight = False
        txtColor.Size = New System.Drawing.Size(135, 23)
        txtColor.TabIndex = 54
        txtColor.Tag = "strColor"
        txtColor.ToolTipTitle = "Color"
        chkMinCompra.EnterMoveNextControl = True
        chkMinCompra.Location = New System.Drawing.Point(183, 44)
        chkMinCompra.Name = "chkMinCompra"
        chkMinCompra.Properties.Appearance.BackColor = System.Drawing.Color.White
        chkMinCompra.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        chkMinCompra.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        chkMinCompra.Properties.Appearance.Options.UseBackColor = True
        chkMinCompra.Properties.Appearance.Options.UseBorderColor = True
        chkMinCompra.Properties.Appearance.Options.UseFont = True
        chkMinCompra.Properties.Appearance.Options.UseForeColor = True
        chkMinCompra.Properties.AutoHeight = False
        chkMinCompra.Properties.Caption = "Múltiplos"
        chkMinCompra.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkMinCompra.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkMinCompra.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkMinCompra.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkMinCompra.Size = New System.Drawing.Size(91, 24)
        chkMinCompra.TabIndex = 1298
        chkMinCompra.Tag = "bolMinCompra"
        chkMinCompra.ToolTipTitle = "Activar Cantidad Mínima de Compras"
        LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl36.Appearance.Options.UseFont = True
        LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl36.Location = New System.Drawing.Point(403, 206)
        LabelControl36.Name = "LabelControl36"
        LabelControl36.Size = New System.Drawing.Size(29, 15)
        LabelControl36.TabIndex = 1399
        LabelControl36.Text = "Color"
        txtMinimoCompra.EditValue = ""
        txtMinimoCompra.EnterMoveNextControl = True
        txtMinimoCompra.Location = New System.Drawing.Point(109, 45)
        txtMinimoCompra.Name = "txtMinimoCompra"
        txtMinimoCompra.Properties.AccessibleName = "Cantidad"
        txtMinimoCompra.Properties.AutoHeight = False
        txtMinimoCompra.Size = New System.Drawing.Size(68, 23)
        txtMinimoCompra.TabIndex = 36
        txtMinimoCompra.Tag = "numMinimoCompra"
        txtMinimoCompra.ToolTipTitle = "Cantidad Mínima de Compra"
        LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl9.Location = New System.Drawing.Point(584, 122)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(77, 15)
        LabelControl9.TabIndex = 1631
        LabelControl9.Text = "Ean Fabricante"
        PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        PanelControl2.Appearance.Options.UseBackColor = True
        PanelControl2.Controls.Add(Me.txtStockReal)
        PanelControl2.Controls.Add(Me.LabelControl60)
        PanelControl2.Controls.Add(Me.slueEvento)
        PanelControl2.Controls.Add(Me.LabelControl83)
        PanelControl2.Controls.Add(Me.chkBloqOrdenCarga)
        PanelControl2.Controls.Add(Me.lblBloqOrdenCarga)
        PanelControl2.Controls.Add(Me.CheckEdit1)
        PanelControl2.Controls.Add(Me.LabelControl13)
        PanelControl2.Controls.Add(Me.LabelControl19)
        PanelControl2.Controls.Add(Me.dtFechaActu)
        PanelControl2.Controls.Add(Me.LabelControl37)
        PanelControl2.Controls.Add(Me.LabelControl2)
        PanelControl2.Controls.Add(Me.LabelControl3)
        PanelControl2.Controls.Add(Me.txtReferencia)
        PanelControl2.Controls.Add(Me.LabelControl44)
        PanelControl2.Controls.Add(Me.txtRefFabricante)
        PanelControl2.Controls.Add(Me.LabelControl42)
        PanelControl2.Controls.Add(Me.txtDescripcion)
        PanelControl2.Controls.Add(Me.txtUbicacion)
        PanelControl2.Controls.Add(Me.LabelControl43)
        PanelControl2.Controls.Add(Me.slueAlmacen)
        PanelControl2.Controls.Add(Me.LabelControl5)
        PanelControl2.Controls.Add(Me.LabelControl49)
        PanelControl2.Controls.Add(Me.LabelControl6)
        PanelControl2.Controls.Add(Me.dtFechaAlta)
        PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        PanelControl2.Location = New System.Drawing.Point(156, 63)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New System.Drawing.Size(1781, 61)
        PanelControl2.TabIndex = 1699
        txtStockReal.EditValue = 0
        txtStockReal.Enabled = False
        txtStockReal.EnterMoveNextControl = True
        txtStockReal.Location = New System.Drawing.Point(1273, 26)
        txtStockReal.Name = "txtStockReal"
        txtStockReal.Properties.AccessibleName = "Entero"
        txtStockReal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtStockReal.Properties.Appearance.Options.UseFont = True
        txtStockReal.Properties.Appearance.Options.UseTextOptions = True
        txtStockReal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtStockReal.Properties.AutoHeight = False
        txtStockReal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    End Sub

End Class
