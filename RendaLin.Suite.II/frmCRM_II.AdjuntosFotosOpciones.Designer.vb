Imports DevExpress.Utils

Partial Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmCRM_II))
        Dim RepositoryTextEditLabelAppearanceOptions1 As DevExpress.Utils.AdvBaseEdit.RepositoryTextEditLabelAppearanceOptions = New DevExpress.Utils.AdvBaseEdit.RepositoryTextEditLabelAppearanceOptions()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        txtConversacion.Properties.AdvancedModeOptions.LabelAppearance = RepositoryTextEditLabelAppearanceOptions1
        txtConversacion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtConversacion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        txtConversacion.Properties.UseAdvancedMode = DefaultBoolean.[False]
        txtConversacion.Size = New System.Drawing.Size(422, 62)
        txtConversacion.TabIndex = 1433
        txtConversacion.Tag = "strNotas"
        txtConversacion.ToolTipTitle = "Observaciones"
        rgAvisos.Location = New System.Drawing.Point(606, 4)
        rgAvisos.Name = "rgAvisos"
        rgAvisos.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        rgAvisos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rgAvisos.Properties.Appearance.Options.UseBorderColor = True
        rgAvisos.Properties.Appearance.Options.UseFont = True
        rgAvisos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        rgAvisos.Properties.Columns = 4
        rgAvisos.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        rgAvisos.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "7 Días"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "15 Días")})
        rgAvisos.Size = New System.Drawing.Size(150, 23)
        rgAvisos.TabIndex = 1807
        cmdConversacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdConversacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdConversacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdConversacion.Location = New System.Drawing.Point(424, 5)
        cmdConversacion.Name = "cmdConversacion"
        cmdConversacion.Size = New System.Drawing.Size(22, 62)
        cmdConversacion.TabIndex = 1436
        dtFecAviso.EditValue = ""
        dtFecAviso.EnterMoveNextControl = True
        dtFecAviso.Location = New System.Drawing.Point(478, 31)
        dtFecAviso.Name = "dtFecAviso"
        dtFecAviso.Properties.AdvancedModeOptions.Label = "Avisar Día:"
        dtFecAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFecAviso.Properties.Appearance.Options.UseFont = True
        dtFecAviso.Properties.AutoHeight = False
        dtFecAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecAviso.Properties.DisplayFormat.FormatString = ""
        dtFecAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFecAviso.Properties.EditFormat.FormatString = ""
        dtFecAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.[Custom]
        dtFecAviso.Properties.MaskSettings.Set("mask", "dd/MMM/yy")
        dtFecAviso.Properties.UseAdvancedMode = DefaultBoolean.[False]
        dtFecAviso.Properties.UseReadOnlyAppearance = False
        dtFecAviso.Size = New System.Drawing.Size(84, 36)
        dtFecAviso.TabIndex = 2452
        dtFecAviso.Tag = "fecFecha"
        dtFecAviso.ToolTipTitle = "Fecha Documento"
        TabPageAdjuntos.Caption = "Documentos Adjuntos"
        TabPageAdjuntos.Controls.Add(cmdAdjuntar)
        TabPageAdjuntos.Controls.Add(GridControl)
        TabPageAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("TabPageAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabPageAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPageAdjuntos.Name = "TabPageAdjuntos"
        TabPageAdjuntos.Size = New System.Drawing.Size(778, 368)
        cmdAdjuntar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAdjuntar.Appearance.Options.UseFont = True
        cmdAdjuntar.Appearance.Options.UseTextOptions = True
        cmdAdjuntar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        cmdAdjuntar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdAdjuntar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAdjuntar.AppearanceHovered.Options.UseFont = True
        cmdAdjuntar.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAdjuntar.AppearancePressed.Options.UseFont = True
        cmdAdjuntar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdjuntar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAdjuntar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdAdjuntar.Location = New System.Drawing.Point(24, 5)
        cmdAdjuntar.Name = "cmdAdjuntar"
        cmdAdjuntar.ShowFocusRectangle = DefaultBoolean.[True]
        cmdAdjuntar.Size = New System.Drawing.Size(83, 27)
        cmdAdjuntar.TabIndex = 1613
        cmdAdjuntar.Text = "Adjuntar"
        GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        GridControl.EmbeddedNavigator.Buttons.First.Visible = False
        GridControl.EmbeddedNavigator.Buttons.Last.Visible = False
        GridControl.EmbeddedNavigator.Buttons.Next.Visible = False
        GridControl.EmbeddedNavigator.Buttons.NextPage.Visible = False
        GridControl.EmbeddedNavigator.Buttons.Prev.Visible = False
        GridControl.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        GridControl.EmbeddedNavigator.TextStringFormat = ""
        GridControl.Location = New System.Drawing.Point(0, 37)
        GridControl.MainView = BandedGridView1
        GridControl.Name = "GridControl"
        GridControl.Size = New System.Drawing.Size(778, 331)
        GridControl.TabIndex = 1609
        GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {BandedGridView1})
        GridControl.Visible = False
        BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridBand1})
        BandedGridView1.GridControl = GridControl
        BandedGridView1.Name = "BandedGridView1"
        BandedGridView1.OptionsBehavior.Editable = False
        BandedGridView1.OptionsView.ShowGroupPanel = False
        GridBand1.Name = "GridBand1"
        GridBand1.VisibleIndex = 0
        GridBand1.Width = 75
        TabPageGoogleDrive.Caption = "Google Drive"
        TabPageGoogleDrive.Controls.Add(cmdCrearCarpeta)
        TabPageGoogleDrive.Controls.Add(CtlGoogleDrive1)
        TabPageGoogleDrive.ImageOptions.SvgImage = CType(resources.GetObject("TabPageGoogleDrive.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabPageGoogleDrive.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPageGoogleDrive.Name = "TabPageGoogleDrive"
        TabPageGoogleDrive.Size = New System.Drawing.Size(778, 368)
        cmdCrearCarpeta.Dock = System.Windows.Forms.DockStyle.Fill
        cmdCrearCarpeta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        cmdCrearCarpeta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrearCarpeta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCrearCarpeta.Location = New System.Drawing.Point(0, 0)
        cmdCrearCarpeta.Name = "cmdCrearCarpeta"
        cmdCrearCarpeta.Size = New System.Drawing.Size(778, 368)
        cmdCrearCarpeta.TabIndex = 1449
        cmdCrearCarpeta.Text = "HAGA CLICK AQUÍ PARA CREAR UNA CARPETA"
        CtlGoogleDrive1.Dock = System.Windows.Forms.DockStyle.Fill
        CtlGoogleDrive1.Location = New System.Drawing.Point(0, 0)
        CtlGoogleDrive1.Name = "CtlGoogleDrive1"
        CtlGoogleDrive1.Size = New System.Drawing.Size(778, 368)
        CtlGoogleDrive1.TabIndex = 0
        TabPageFotos.Caption = "Fotos"
        TabPageFotos.Controls.Add(CtlGaleriaImagenes1)
        TabPageFotos.ImageOptions.SvgImage = CType(resources.GetObject("TabPageFotos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabPageFotos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPageFotos.Name = "TabPageFotos"
        TabPageFotos.Size = New System.Drawing.Size(778, 368)
        CtlGaleriaImagenes1.Dock = System.Windows.Forms.DockStyle.Fill
        CtlGaleriaImagenes1.Location = New System.Drawing.Point(0, 0)
        CtlGaleriaImagenes1.Name = "CtlGaleriaImagenes1"
        CtlGaleriaImagenes1.Size = New System.Drawing.Size(778, 368)
        CtlGaleriaImagenes1.TabIndex = 1655
        PanelOpciones.AccessibleName = "CONBORDE"
        PanelOpciones.Controls.Add(LabelControl18)
        PanelOpciones.Controls.Add(chkDetalles)
        PanelOpciones.Controls.Add(rgBeneficio)
        PanelOpciones.Controls.Add(chkPEspecial)
        PanelOpciones.Controls.Add(cboOpcionesDocCompras)
        PanelOpciones.Controls.Add(cmdEnviarEmail)
        PanelOpciones.Location = New System.Drawing.Point(23, 835)
        PanelOpciones.Name = "PanelOpciones"
        PanelOpciones.Size = New System.Drawing.Size(1066, 55)
        PanelOpciones.TabIndex = 2454
        LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl18.Appearance.Options.UseFont = True
        LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl18.Location = New System.Drawing.Point(10, 3)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(169, 22)
        LabelControl18.TabIndex = 1618
        LabelControl18.Text = " Cálculo del Beneficio Sobre: "
        chkDetalles.Location = New System.Drawing.Point(708, 30)
        chkDetalles.Name = "chkDetalles"
        chkDetalles.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkDetalles.Properties.Appearance.Options.UseFont = True
        chkDetalles.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        chkDetalles.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        chkDetalles.Properties.AppearanceDisabled.Options.UseBackColor = True
        chkDetalles.Properties.AppearanceDisabled.Options.UseForeColor = True
        chkDetalles.Properties.Caption = "Mostrar Panel Articulos"
        chkDetalles.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        chkDetalles.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        chkDetalles.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        chkDetalles.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        chkDetalles.Size = New System.Drawing.Size(160, 20)
        chkDetalles.TabIndex = 1616
        chkDetalles.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        rgBeneficio.Location = New System.Drawing.Point(179, 3)
        rgBeneficio.Name = "rgBeneficio"
        rgBeneficio.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        rgBeneficio.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        rgBeneficio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rgBeneficio.Properties.Appearance.Options.UseBackColor = True
        rgBeneficio.Properties.Appearance.Options.UseBorderColor = True
        rgBeneficio.Properties.Appearance.Options.UseFont = True
        rgBeneficio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        rgBeneficio.Properties.Columns = 2
        rgBeneficio.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        rgBeneficio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Presupuestos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Pedidos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Albaranes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Facturas")})
        rgBeneficio.Size = New System.Drawing.Size(203, 49)
        rgBeneficio.TabIndex = 1611
        chkPEspecial.EnterMoveNextControl = True
        chkPEspecial.Location = New System.Drawing.Point(10, 30)
        chkPEspecial.Name = "chkPEspecial"
        chkPEspecial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkPEspecial.Properties.Appearance.Options.UseFont = True
        chkPEspecial.Properties.Caption = "Precios Especiales"
        chkPEspecial.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        chkPEspecial.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        chkPEspecial.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        chkPEspecial.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        chkPEspecial.Size = New System.Drawing.Size(137, 20)
        chkPEspecial.TabIndex = 1614
        chkPEspecial.Tag = ""
        cboOpcionesDocCompras.EditValue = ""
        cboOpcionesDocCompras.EnterMoveNextControl = True
        cboOpcionesDocCompras.Location = New System.Drawing.Point(390, 14)
        cboOpcionesDocCompras.Name = "cboOpcionesDocCompras"
        cboOpcionesDocCompras.Properties.AdvancedModeOptions.Label = "Documento de Proveedor:"
        cboOpcionesDocCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboOpcionesDocCompras.Properties.Appearance.Options.UseFont = True
        cboOpcionesDocCompras.Properties.AutoHeight = False
        cboOpcionesDocCompras.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboOpcionesDocCompras.Properties.UseAdvancedMode = DefaultBoolean.[False]
        cboOpcionesDocCompras.Size = New System.Drawing.Size(171, 36)
        cboOpcionesDocCompras.TabIndex = 1615
        cboOpcionesDocCompras.Tag = ""
        cmdEnviarEmail.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdEnviarEmail.Appearance.Options.UseFont = True
        cmdEnviarEmail.Appearance.Options.UseTextOptions = True
        cmdEnviarEmail.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdEnviarEmail.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdEnviarEmail.AppearanceDisabled.Options.UseFont = True
        cmdEnviarEmail.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdEnviarEmail.AppearancePressed.Options.UseFont = True
        cmdEnviarEmail.ImageOptions.SvgImage = CType(resources.GetObject("cmdEnviarEmail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdEnviarEmail.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdEnviarEmail.Location = New System.Drawing.Point(874, 16)
        cmdEnviarEmail.Name = "cmdEnviarEmail"
        cmdEnviarEmail.Size = New System.Drawing.Size(187, 34)
        cmdEnviarEmail.TabIndex = 1614
        cmdEnviarEmail.Text = "Enviar por E-mail los Documentos Seleccionados"
        NavigationPage5.Name = "NavigationPage5"
        NavigationPage5.Size = New System.Drawing.Size(1625, 786)
        NavigationPage3.Controls.Add(CtlInfoEvento1)
        NavigationPage3.Name = "NavigationPage3"
        NavigationPage3.Size = New System.Drawing.Size(1938, 904)
        CtlInfoEvento1.Dock = System.Windows.Forms.DockStyle.Fill
        CtlInfoEvento1.Location = New System.Drawing.Point(0, 0)
        CtlInfoEvento1.Name = "CtlInfoEvento1"
        CtlInfoEvento1.Size = New System.Drawing.Size(1938, 904)
        CtlInfoEvento1.TabIndex = 0
        NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        NavButton3.AppearanceDisabled.BackColor = System.Drawing.Color.White
        NavButton3.AppearanceDisabled.Options.UseBackColor = True
        NavButton3.Caption = Nothing
        NavButton3.Enabled = False
        NavButton3.Name = "NavButton3"
        NavButton2.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        NavButton2.AppearanceDisabled.BackColor = System.Drawing.Color.White
        NavButton2.AppearanceDisabled.Options.UseBackColor = True
        NavButton2.Caption = Nothing
        NavButton2.Enabled = False
        NavButton2.Name = "NavButton2"
        NavButton2.Padding = New System.Windows.Forms.Padding(400, -1, -1, -1)
        TileNavCategory4.Items.AddRange(New DevExpress.XtraBars.Navigation.TileNavItem() {TileNavItem1, TileNavItem2, TileNavItem3})
        TileNavCategory4.Name = "TileNavCategory4"
        TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        TileNavItem1.Caption = "Eliminar Etapa"
        TileNavItem1.Name = "TileNavItem1"
        TileNavItem1.Tile.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        TileNavItem1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        TileItemElement1.ImageOptions.Image = CType(resources.GetObject("TileNavItem1.TileImageOptions.Image"), System.Drawing.Image)
        TileItemElement1.Text = "Eliminar Etapa"
        TileNavItem1.Tile.Elements.Add(TileItemElement1)
        TileNavItem1.Tile.Name = "TileBarItem1"
        TileNavItem2.Caption = "Modificar Etapa"
        TileNavItem2.Name = "TileNavItem2"
        TileNavItem2.Tile.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        TileNavItem2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        TileItemElement2.ImageOptions.Image = CType(resources.GetObject("TileNavItem2.TileImageOptions.Image"), System.Drawing.Image)
        TileItemElement2.Text = "Modificar Etapa"
        TileNavItem2.Tile.Elements.Add(TileItemElement2)
        TileNavItem2.Tile.Name = "TileBarItem1"
        TileNavItem3.Caption = "Crear Etapa"
        TileNavItem3.Name = "TileNavItem3"
        TileNavItem3.Tile.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        TileNavItem3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        TileItemElement3.ImageOptions.Image = CType(resources.GetObject("TileNavItem3.TileImageOptions.Image"), System.Drawing.Image)
        TileItemElement3.Text = "Crear Etapa"
        TileNavItem3.Tile.Elements.Add(TileItemElement3)
        TileNavItem3.Tile.Name = "TileBarItem2"
        AccordionControlElement3.Expanded = True
        AccordionControlElement3.Name = "AccordionControlElement3"
        AccordionControlElement3.Style = DevExpress.XtraBars.Navigation.ElementStyle.Group
        AccordionControlElement3.Text = "Element3"
        AccordionControlElement2.Appearance.Normal.Options.UseFont = True
        AccordionControlElement2.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {AccordionControlElement3})
        AccordionControlElement2.Expanded = True
        AccordionControlElement2.Name = "AccordionControlElement2"
        AccordionControlElement2.Text = "REJILLA"
        AccordionControlElement6.Name = "AccordionControlElement6"
        AccordionControlElement6.Style = DevExpress.XtraBars.Navigation.ElementStyle.Group
        AccordionControlElement6.Text = "Element6"
        XtraScrollableControl1.Controls.Add(NavigationMAIN)
        XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        XtraScrollableControl1.Name = "XtraScrollableControl1"
        XtraScrollableControl1.Size = New System.Drawing.Size(1938, 904)
        XtraScrollableControl1.TabIndex = 1619
        htmlContentPopup.HideOnElementClick = DevExpress.Utils.DefaultBoolean.[False]
        htmlContentPopup.HtmlImages = svgImageCollection
        htmlContentPopup.HtmlTemplate.Styles = resources.GetString("htmlContentPopup.HtmlTemplate.Styles")
        htmlContentPopup.HtmlTemplate.Tag = "Popup Template"
        htmlContentPopup.HtmlTemplate.Template = resources.GetString("htmlContentPopup.HtmlTemplate.Template")
        adornerUIManager1.Elements.Add(badgeTabPageGastosVarios)
        adornerUIManager1.Elements.Add(BadgeTabPagePagos)
        adornerUIManager1.Elements.Add(BadgeTabPageConversaciones)
        adornerUIManager1.Elements.Add(BadgeTabPageAdjuntos)
        adornerUIManager1.Elements.Add(BadgeCmdConversa)
        adornerUIManager1.Elements.Add(BadgeCmdAdjuntos)
        adornerUIManager1.Owner = Me
        badgeTabPageGastosVarios.Appearance.ForeColor = System.Drawing.Color.White
        badgeTabPageGastosVarios.Appearance.Options.UseForeColor = True
        badgeTabPageGastosVarios.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.TopCenter)
        badgeTabPageGastosVarios.Properties.PaintStyle = New System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle)(DevExpress.Utils.VisualEffects.BadgePaintStyle.Ellipse)
        badgeTabPageGastosVarios.TargetElement = TabPageGastosVarios
        badgeTabPageGastosVarios.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Bounds
        BadgeTabPagePagos.Appearance.ForeColor = System.Drawing.Color.White
        BadgeTabPagePagos.Appearance.Options.UseForeColor = True
        BadgeTabPagePagos.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.TopCenter)
        BadgeTabPagePagos.Properties.PaintStyle = New System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle)(DevExpress.Utils.VisualEffects.BadgePaintStyle.Ellipse)
        BadgeTabPagePagos.TargetElement = TabPagePagos
        BadgeTabPagePagos.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Bounds
        BadgeTabPageConversaciones.Appearance.ForeColor = System.Drawing.Color.White
        BadgeTabPageConversaciones.Appearance.Options.UseForeColor = True
        BadgeTabPageConversaciones.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.TopCenter)
        BadgeTabPageConversaciones.Properties.PaintStyle = New System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle)(DevExpress.Utils.VisualEffects.BadgePaintStyle.Ellipse)
        BadgeTabPageConversaciones.TargetElement = TabPageConversaciones
        BadgeTabPageConversaciones.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Bounds
        BadgeTabPageAdjuntos.Appearance.ForeColor = System.Drawing.Color.White
        BadgeTabPageAdjuntos.Appearance.Options.UseForeColor = True
        BadgeTabPageAdjuntos.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.TopCenter)
        BadgeTabPageAdjuntos.Properties.PaintStyle = New System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle)(DevExpress.Utils.VisualEffects.BadgePaintStyle.Ellipse)
        BadgeTabPageAdjuntos.TargetElement = TabPageAdjuntos
        BadgeTabPageAdjuntos.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Bounds
        BadgeCmdConversa.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.TopRight)
        BadgeCmdConversa.Properties.PaintStyle = New System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle)(DevExpress.Utils.VisualEffects.BadgePaintStyle.Ellipse)
        BadgeCmdConversa.TargetElement = cmdConversaciones
        BadgeCmdAdjuntos.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.TopRight)
        BadgeCmdAdjuntos.Properties.PaintStyle = New System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle)(DevExpress.Utils.VisualEffects.BadgePaintStyle.Ellipse)
        BadgeCmdAdjuntos.TargetElement = cmdAdjuntos
        txtImportePropuesto.EditValue = ""
        txtImportePropuesto.Location = New System.Drawing.Point(261, 101)
        txtImportePropuesto.Name = "txtImportePropuesto"
        txtImportePropuesto.Properties.AccessibleName = "Importe"
        txtImportePropuesto.Properties.AdvancedModeOptions.Label = "Importe Propuesto:"
        txtImportePropuesto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImportePropuesto.Properties.Appearance.Options.UseFont = True
        txtImportePropuesto.Properties.Appearance.Options.UseTextOptions = True
        txtImportePropuesto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImportePropuesto.Properties.AutoHeight = False
        txtImportePropuesto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImportePropuesto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImportePropuesto.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImportePropuesto.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImportePropuesto.Properties.MaskSettings.Set("mask", "c")
        txtImportePropuesto.Properties.NullText = "0"
        txtImportePropuesto.Properties.UseAdvancedMode = DefaultBoolean.[False]
        txtImportePropuesto.Properties.UseMaskAsDisplayFormat = True
        txtImportePropuesto.Size = New System.Drawing.Size(133, 36)
        txtImportePropuesto.TabIndex = 2449
        txtImportePropuesto.Tag = ""
        txtImportePropuesto.ToolTipTitle = "Portes"
        Appearance.BackColor = System.Drawing.SystemColors.Control
        Appearance.Options.UseBackColor = True
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1938, 904)
        Controls.Add(XtraScrollableControl1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(barDockControlTop)
        Name = "frmCRM_II"
        Text = "Eventos C.R.M."
        CType(GridViewPreV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewPedV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewAlbV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewFacV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewPreC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewPedC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewAlbC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewFacC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridVtosProView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdDocumentosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdPreV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdPedV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdAlbV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdFacV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdPreC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdPedC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdAlbC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdFacC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridGastos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridGastosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationMAIN.ResumeLayout(False)
        NavigationPage1.ResumeLayout(False)
        CType(NavigationOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationOpciones.ResumeLayout(False)
        NavigationPage12.ResumeLayout(False)
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl8.ResumeLayout(False)
        CType(grdEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl9.ResumeLayout(False)
        CType(PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControlBarra, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControlBarra.ResumeLayout(False)
        NavigationPage15.ResumeLayout(False)
        CType(PanelAnimacion, System.ComponentModel.ISupportInitialize).EndInit()
        PanelAnimacion.ResumeLayout(False)
        PanelAnimacion.PerformLayout()
        CType(PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lstProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationPage2.ResumeLayout(False)
        CType(PanelBeneficios, System.ComponentModel.ISupportInitialize).EndInit()
        PanelBeneficios.ResumeLayout(False)
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelBodas, System.ComponentModel.ISupportInitialize).EndInit()
        PanelBodas.ResumeLayout(False)
        CType(slueWP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueWPView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkNoche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDisckJokey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCodServicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtFotografo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtLugar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memObservacionesEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(MemAnotaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueEspacioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTelfono1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTelfono2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NavigationFrameUtil, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationFrameUtil.ResumeLayout(False)
        NavigationPage8.ResumeLayout(False)
        CType(grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdAuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationPage9.ResumeLayout(False)
        CType(TabPane1, System.ComponentModel.ISupportInitialize).EndInit()
        TabPane1.ResumeLayout(False)
        TabPageGastosVarios.ResumeLayout(False)
        TabPageResumenGastos.ResumeLayout(False)
        TabPageResumenGastos.PerformLayout()
        CType(lblOtrosPagosOper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblComision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosIrpfTc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosDietas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosVehiculos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosCompras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosDietasPSA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosPersonalSA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblResumenGastosVarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPorComision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboAcciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        TabPagePagos.ResumeLayout(False)
        CType(GridPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridPagosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueDocPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueDocPendientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboTipoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        TabPane.ResumeLayout(False)
        TabPageConversaciones.ResumeLayout(False)
        CType(GridConversaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridConversacionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaProxAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaProxAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtConversacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(rgAvisos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFecAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFecAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        TabPageAdjuntos.ResumeLayout(False)
        CType(GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        TabPageGoogleDrive.ResumeLayout(False)
        TabPageFotos.ResumeLayout(False)
        CType(PanelOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        PanelOpciones.ResumeLayout(False)
        CType(chkDetalles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(rgBeneficio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkPEspecial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboOpcionesDocCompras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationPage3.ResumeLayout(False)
        CType(BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl1.ResumeLayout(False)
        CType(htmlContentPopup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(adornerUIManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtImportePropuesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class
