Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPresupuestosClientes))
        Dim SuperToolTip78 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem78 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem78 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip79 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem79 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem79 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        txtPrecio.Tag = ""
        cmdCancelAlta.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        cmdCancelAlta.Appearance.Options.UseFont = True
        cmdCancelAlta.Appearance.Options.UseTextOptions = True
        cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCancelAlta.ImageOptions.SvgImageSize = New Drawing.Size(16, 16)
        cmdCancelAlta.Location = New Drawing.Point(1249, 29)
        cmdCancelAlta.Name = "cmdCancelAlta"
        cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdCancelAlta.Size = New Drawing.Size(27, 36)
        cmdCancelAlta.TabIndex = 7
        cmdCancelAlta.Visible = False
        slueAlmacen.EditValue = ""
        slueAlmacen.Location = New Drawing.Point(189, 29)
        slueAlmacen.Name = "slueAlmacen"
        slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacen:"
        slueAlmacen.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        slueAlmacen.Properties.Appearance.Options.UseFont = True
        slueAlmacen.Properties.AutoHeight = False
        slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueAlmacen.Properties.NullText = ""
        slueAlmacen.Properties.PopupView = slueViewAlmacen
        slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueAlmacen.Size = New Drawing.Size(141, 36)
        slueAlmacen.TabIndex = 1710
        slueAlmacen.Tag = ""
        slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewAlmacen.Name = "slueViewAlmacen"
        slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewAlmacen.OptionsView.ShowGroupPanel = False
        cmdSalirDetalles.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        cmdSalirDetalles.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdSalirDetalles.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalirDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdSalirDetalles.ImageOptions.SvgImageSize = New Drawing.Size(16, 16)
        cmdSalirDetalles.Location = New Drawing.Point(2, 2)
        cmdSalirDetalles.Name = "cmdSalirDetalles"
        cmdSalirDetalles.Size = New Drawing.Size(27, 26)
        cmdSalirDetalles.TabIndex = 1686
        picImage.Cursor = Cursors.Default
        picImage.Location = New Drawing.Point(2, 29)
        picImage.Name = "picImage"
        picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        picImage.Properties.PictureAlignment = Drawing.ContentAlignment.TopLeft
        picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        picImage.Properties.ShowMenu = False
        picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        picImage.Size = New Drawing.Size(183, 147)
        picImage.TabIndex = 1649
        picImage.Tag = ""
        picImage.Visible = False
        chkLote.Enabled = False
        chkLote.EnterMoveNextControl = True
        chkLote.Location = New Drawing.Point(508, 8)
        chkLote.Name = "chkLote"
        chkLote.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        chkLote.Properties.Appearance.Options.UseFont = True
        chkLote.Properties.AutoHeight = False
        chkLote.Properties.AutoWidth = True
        chkLote.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkLote.Properties.Caption = "Lote"
        chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        chkLote.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkLote.Properties.CheckBoxOptions.SvgImageSize = New Drawing.Size(20, 20)
        chkLote.Size = New Drawing.Size(47, 18)
        chkLote.TabIndex = 1706
        chkLote.Tag = ""
        chkLote.Visible = False
        LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl4.Dock = DockStyle.Bottom
        LabelControl4.LineVisible = True
        LabelControl4.Location = New Drawing.Point(2, 176)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New Drawing.Size(1303, 2)
        LabelControl4.TabIndex = 1722
        TabPane1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TabPane1.Dock = DockStyle.Right
        TabPane1.Location = New Drawing.Point(1305, 2)
        TabPane1.Name = "TabPane1"
        TabPane1.SelectedTabPage = XtraTabPage1
        TabPane1.Size = New Drawing.Size(471, 176)
        TabPane1.TabIndex = 1691
        TabPane1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {XtraTabPage1, XtraTabPage2})
        XtraTabPage1.Controls.Add(grdDisponibilidad)
        XtraTabPage1.Controls.Add(lblStock)
        XtraTabPage1.Name = "XtraTabPage1"
        XtraTabPage1.Size = New Drawing.Size(469, 152)
        XtraTabPage1.Text = "Disponibles"
        grdDisponibilidad.Dock = DockStyle.Fill
        grdDisponibilidad.Location = New Drawing.Point(0, 0)
        grdDisponibilidad.MainView = grdDisponibilidadView
        grdDisponibilidad.Name = "grdDisponibilidad"
        grdDisponibilidad.Size = New Drawing.Size(469, 152)
        grdDisponibilidad.TabIndex = 1633
        grdDisponibilidad.UseEmbeddedNavigator = True
        grdDisponibilidad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdDisponibilidadView})
        grdDisponibilidadView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        grdDisponibilidadView.GridControl = grdDisponibilidad
        grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        grdDisponibilidadView.Name = "grdDisponibilidadView"
        grdDisponibilidadView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        grdDisponibilidadView.OptionsFind.FindDelay = 100
        grdDisponibilidadView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        grdDisponibilidadView.OptionsView.ShowGroupPanel = False
        grdDisponibilidadView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveHorzScroll
        lblStock.Appearance.BackColor = Color.White
        lblStock.Appearance.Font = New Drawing.Font("Tahoma", 14.25!, Drawing.FontStyle.Bold)
        lblStock.Appearance.ForeColor = Color.DimGray
        lblStock.Appearance.Options.UseBackColor = True
        lblStock.Appearance.Options.UseFont = True
        lblStock.Appearance.Options.UseForeColor = True
        lblStock.Appearance.Options.UseTextOptions = True
        lblStock.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lblStock.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblStock.Dock = DockStyle.Fill
        lblStock.Location = New Drawing.Point(0, 0)
        lblStock.Name = "lblStock"
        lblStock.Size = New Drawing.Size(469, 152)
        lblStock.TabIndex = 1617
        lblStock.Text = "STOCK"
        XtraTabPage2.Controls.Add(GridHisto)
        XtraTabPage2.Name = "XtraTabPage2"
        XtraTabPage2.Size = New Drawing.Size(469, 152)
        XtraTabPage2.Text = "Histórico de Precios en Presupuestos"
        GridHisto.AllowDrop = True
        GridHisto.Dock = DockStyle.Fill
        GridHisto.EmbeddedNavigator.Buttons.Append.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Edit.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.First.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Last.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Next.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.NextPage.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Prev.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Remove.Visible = False
        GridHisto.Location = New Drawing.Point(0, 0)
        GridHisto.MainView = GridHistoView
        GridHisto.Name = "GridHisto"
        GridHisto.Size = New Drawing.Size(469, 152)
        GridHisto.TabIndex = 1336
        GridHisto.UseEmbeddedNavigator = True
        GridHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridHistoView})
        GridHistoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridHistoBand})
        GridHistoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridHistoView.GridControl = GridHisto
        GridHistoView.Name = "GridHistoView"
        GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        GridHistoView.OptionsFind.FindDelay = 100
        GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        GridHistoView.OptionsFind.SearchInPreview = True
        GridHistoView.OptionsView.ShowGroupPanel = False
        GridHistoBand.Name = "GridHistoBand"
        GridHistoBand.VisibleIndex = 0
        NavigationPage7.Appearance.BackColor = Color.Gold
        NavigationPage7.Appearance.Options.UseBackColor = True
        NavigationPage7.Caption = "NavigationPage7"
        NavigationPage7.Controls.Add(txtBiCat)
        NavigationPage7.Controls.Add(LabelControl53)
        NavigationPage7.Controls.Add(LabelControl36)
        NavigationPage7.Controls.Add(txtNumPresuCat)
        NavigationPage7.Controls.Add(cboCategoria)
        NavigationPage7.Controls.Add(LabelControl20)
        NavigationPage7.Name = "NavigationPage7"
        NavigationPage7.Size = New Drawing.Size(1778, 180)
        txtBiCat.EditValue = ""
        txtBiCat.Enabled = False
        txtBiCat.EnterMoveNextControl = True
        txtBiCat.Location = New Drawing.Point(536, 96)
        txtBiCat.Name = "txtBiCat"
        txtBiCat.Properties.AccessibleName = "Importe"
        txtBiCat.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        txtBiCat.Properties.Appearance.ForeColor = Color.Black
        txtBiCat.Properties.Appearance.Options.UseFont = True
        txtBiCat.Properties.Appearance.Options.UseForeColor = True
        txtBiCat.Properties.Appearance.Options.UseTextOptions = True
        txtBiCat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBiCat.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        txtBiCat.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtBiCat.Properties.AutoHeight = False
        txtBiCat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBiCat.Properties.NullText = "0"
        txtBiCat.Properties.ReadOnly = True
        txtBiCat.Size = New Drawing.Size(82, 23)
        txtBiCat.TabIndex = 1783
        txtBiCat.Tag = ""
        LabelControl53.Appearance.BackColor = Color.Gold
        LabelControl53.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        LabelControl53.Appearance.Options.UseBackColor = True
        LabelControl53.Appearance.Options.UseFont = True
        LabelControl53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl53.Location = New Drawing.Point(536, 79)
        LabelControl53.Name = "LabelControl53"
        LabelControl53.Size = New Drawing.Size(81, 15)
        LabelControl53.TabIndex = 1784
        LabelControl53.Text = "Base Imponible"
        LabelControl36.Appearance.BackColor = Color.Gold
        LabelControl36.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        LabelControl36.Appearance.Options.UseBackColor = True
        LabelControl36.Appearance.Options.UseFont = True
        LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl36.Location = New Drawing.Point(536, 38)
        LabelControl36.Name = "LabelControl36"
        LabelControl36.Size = New Drawing.Size(82, 15)
        LabelControl36.TabIndex = 1782
        LabelControl36.Text = "Nº Presupuesto"
        txtNumPresuCat.EditValue = ""
        txtNumPresuCat.Enabled = False
        txtNumPresuCat.EnterMoveNextControl = True
        txtNumPresuCat.Location = New Drawing.Point(536, 55)
        txtNumPresuCat.Name = "txtNumPresuCat"
        txtNumPresuCat.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        txtNumPresuCat.Properties.Appearance.Options.UseFont = True
        txtNumPresuCat.Properties.AutoHeight = False
        txtNumPresuCat.Properties.UseReadOnlyAppearance = False
        txtNumPresuCat.Size = New Drawing.Size(126, 23)
        txtNumPresuCat.TabIndex = 1781
        txtNumPresuCat.Tag = ""
        cboCategoria.EditValue = ""
        cboCategoria.Location = New Drawing.Point(694, 55)
        cboCategoria.Name = "cboCategoria"
        cboCategoria.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        cboCategoria.Properties.Appearance.Options.UseFont = True
        cboCategoria.Properties.AutoHeight = False
        cboCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboCategoria.Size = New Drawing.Size(395, 23)
        cboCategoria.TabIndex = 1779
        cboCategoria.Tag = ""
        cboCategoria.ToolTipTitle = "Mes de no Pago"
        LabelControl20.Appearance.BackColor = Color.Gold
        LabelControl20.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        LabelControl20.Appearance.Options.UseBackColor = True
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl20.Location = New Drawing.Point(694, 36)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New Drawing.Size(51, 15)
        LabelControl20.TabIndex = 1780
        LabelControl20.Text = "Categoría"
        PanelControl10.Controls.Add(chkEnviamos)
        PanelControl10.Controls.Add(chkImpreso)
        PanelControl10.Controls.Add(LabelControl3)
        PanelControl10.Controls.Add(lblEstado)
        PanelControl10.Controls.Add(cmdCrear2FacDePresu)
        PanelControl10.Controls.Add(picVerFirma)
        PanelControl10.Controls.Add(dtFechaInicio)
        PanelControl10.Controls.Add(txtNumero)
        PanelControl10.Controls.Add(btnActuFechas)
        PanelControl10.Controls.Add(dtFecha)
        PanelControl10.Controls.Add(dtFechaDevol)
        PanelControl10.Controls.Add(slueSerie)
        PanelControl10.Controls.Add(txtAño)
        PanelControl10.Controls.Add(txtVersion)
        PanelControl10.Controls.Add(txtDiasValidez)
        PanelControl10.Controls.Add(PanelControl5)
        PanelControl10.Controls.Add(TileNavPane2)
        PanelControl10.Controls.Add(chkAsistenciaTecnica)
        PanelControl10.Controls.Add(TileNavPane3)
        PanelControl10.Controls.Add(chkEnviado)
        PanelControl10.Controls.Add(txtNumFactuPresu)
        PanelControl10.Controls.Add(slueEvento)
        PanelControl10.Controls.Add(slueNombre)
        PanelControl10.Controls.Add(memNotas)
        PanelControl10.Controls.Add(cboEstado)
        PanelControl10.Controls.Add(TileNavPane4)
        PanelControl10.Controls.Add(memObservaciones)
        PanelControl10.Controls.Add(NavigationFrameDatos)
        PanelControl10.Controls.Add(lblNumFactuPresu)
        PanelControl10.Dock = DockStyle.Top
        PanelControl10.Location = New Drawing.Point(160, 0)
        PanelControl10.Name = "PanelControl10"
        PanelControl10.Size = New Drawing.Size(1778, 232)
        PanelControl10.TabIndex = 1769
        chkEnviamos.Location = New Drawing.Point(1544, 135)
        chkEnviamos.Name = "chkEnviamos"
        chkEnviamos.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        chkEnviamos.Properties.Appearance.Options.UseFont = True
        chkEnviamos.Properties.Appearance.Options.UseTextOptions = True
        chkEnviamos.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkEnviamos.Properties.AutoHeight = False
        chkEnviamos.Properties.Caption = "Enviamos Nosotros"
        chkEnviamos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        chkEnviamos.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkEnviamos.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkEnviamos.Size = New Drawing.Size(192, 19)
        chkEnviamos.TabIndex = 1831
        chkEnviamos.Tag = "bolEnviamos"
        chkEnviamos.ToolTipTitle = "Enviamos Nosotros"
        chkImpreso.Enabled = False
        chkImpreso.Location = New Drawing.Point(1544, 78)
        chkImpreso.Name = "chkImpreso"
        chkImpreso.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        chkImpreso.Properties.Appearance.Options.UseFont = True
        chkImpreso.Properties.Appearance.Options.UseTextOptions = True
        chkImpreso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkImpreso.Properties.AutoHeight = False
        chkImpreso.Properties.Caption = "Documento Impreso"
        chkImpreso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        chkImpreso.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkImpreso.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkImpreso.Properties.ReadOnly = True
        chkImpreso.Size = New Drawing.Size(153, 19)
        chkImpreso.TabIndex = 1139
        chkImpreso.Tag = "bolImpresa"
        chkImpreso.ToolTipTitle = "Documento Impreso"
        chkImpreso.Visible = False
        LabelControl3.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl3.Dock = DockStyle.Bottom
        LabelControl3.LineVisible = True
        LabelControl3.Location = New Drawing.Point(2, 228)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New Drawing.Size(1774, 2)
        LabelControl3.TabIndex = 1830
        lblEstado.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        lblEstado.Appearance.Options.UseFont = True
        lblEstado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblEstado.Location = New Drawing.Point(987, 120)
        lblEstado.Name = "lblEstado"
        lblEstado.Size = New Drawing.Size(67, 11)
        lblEstado.TabIndex = 1829
        cmdCrear2FacDePresu.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        cmdCrear2FacDePresu.Appearance.Options.UseFont = True
        cmdCrear2FacDePresu.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        cmdCrear2FacDePresu.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrear2FacDePresu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCrear2FacDePresu.ImageOptions.SvgImageSize = New Drawing.Size(16, 16)
        cmdCrear2FacDePresu.Location = New Drawing.Point(1633, 185)
        cmdCrear2FacDePresu.Name = "cmdCrear2FacDePresu"
        cmdCrear2FacDePresu.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdCrear2FacDePresu.Size = New Drawing.Size(113, 31)
        ToolTipTitleItem78.Text = "Acción:"
        ToolTipItem78.Text = "Crear 2 Facturas de este Presupuesto"
        SuperToolTip78.Items.Add(ToolTipTitleItem78)
        SuperToolTip78.Items.Add(ToolTipItem78)
        cmdCrear2FacDePresu.SuperTip = SuperToolTip78
        cmdCrear2FacDePresu.TabIndex = 1796
        cmdCrear2FacDePresu.Text = "Crear Facturas"
        cmdCrear2FacDePresu.Visible = False
        picVerFirma.Cursor = Cursors.Default
        picVerFirma.Location = New Drawing.Point(1544, 169)
        picVerFirma.Name = "picVerFirma"
        picVerFirma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        picVerFirma.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        picVerFirma.Properties.ShowMenu = False
        picVerFirma.Properties.ShowScrollBars = True
        picVerFirma.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        picVerFirma.Size = New Drawing.Size(90, 47)
        picVerFirma.TabIndex = 1828
        picVerFirma.Tag = ""
        picVerFirma.Visible = False
        dtFechaInicio.EditValue = ""
        dtFechaInicio.EnterMoveNextControl = True
        dtFechaInicio.Location = New Drawing.Point(657, 118)
        dtFechaInicio.Name = "dtFechaInicio"
        dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        dtFechaInicio.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFechaInicio.Properties.Appearance.Options.UseFont = True
        dtFechaInicio.Properties.AutoHeight = False
        dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaInicio.Properties.EditFormat.FormatString = ""
        dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaInicio.Properties.UseReadOnlyAppearance = False
        dtFechaInicio.Size = New Drawing.Size(84, 36)
        dtFechaInicio.TabIndex = 1816
        dtFechaInicio.Tag = "fecFechaSolicitud"
        dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        txtNumero.EditValue = "0"
        txtNumero.Location = New Drawing.Point(508, 118)
        txtNumero.Name = "txtNumero"
        txtNumero.Properties.AccessibleName = "Entero"
        txtNumero.Properties.AdvancedModeOptions.Label = "Número:"
        txtNumero.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNumero.Properties.Appearance.Options.UseFont = True
        txtNumero.Properties.Appearance.Options.UseTextOptions = True
        txtNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtNumero.Properties.AutoHeight = False
        txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtNumero.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtNumero.Properties.MaskSettings.Set("mask", "d")
        txtNumero.Properties.NullText = "0"
        txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNumero.Properties.UseReadOnlyAppearance = False
        txtNumero.Size = New Drawing.Size(55, 36)
        txtNumero.TabIndex = 1814
        txtNumero.Tag = ""
        txtNumero.ToolTipTitle = "Número Documento"
        btnActuFechas.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnActuFechas.Appearance.Options.UseFont = True
        btnActuFechas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnActuFechas.ImageOptions.SvgImageSize = New Drawing.Size(16, 16)
        btnActuFechas.Location = New Drawing.Point(731, 86)
        btnActuFechas.Name = "btnActuFechas"
        btnActuFechas.Size = New Drawing.Size(27, 26)
        ToolTipTitleItem79.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem79.Text = "Acción:"
        ToolTipItem79.Text = "Iguala la Fecha de Inicio y Fin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en todas las Líneas de detalle"
        SuperToolTip79.Items.Add(ToolTipTitleItem79)
        SuperToolTip79.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip79.Items.Add(ToolTipItem79)
        btnActuFechas.SuperTip = SuperToolTip79
        btnActuFechas.TabIndex = 1826
        dtFecha.EditValue = ""
        dtFecha.EnterMoveNextControl = True
        dtFecha.Location = New Drawing.Point(568, 118)
        dtFecha.Name = "dtFecha"
        dtFecha.Properties.AdvancedModeOptions.Label = "Fecha:"
        dtFecha.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFecha.Properties.Appearance.Options.UseFont = True
        dtFecha.Properties.AutoHeight = False
        dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecha.Properties.DisplayFormat.FormatString = ""
        dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFecha.Properties.EditFormat.FormatString = ""
        dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFecha.Properties.UseReadOnlyAppearance = False
        dtFecha.Size = New Drawing.Size(84, 36)
        dtFecha.TabIndex = 1815
        dtFecha.Tag = "fecFecha"
        dtFecha.ToolTipTitle = "Fecha Documento"
        dtFechaDevol.EditValue = ""
        dtFechaDevol.EnterMoveNextControl = True
        dtFechaDevol.Location = New Drawing.Point(746, 118)
        dtFechaDevol.Name = "dtFechaDevol"
        dtFechaDevol.Properties.AdvancedModeOptions.Label = "Fin:"
        dtFechaDevol.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFechaDevol.Properties.Appearance.Options.UseFont = True
        dtFechaDevol.Properties.AutoHeight = False
        dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaDevol.Properties.EditFormat.FormatString = ""
        dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaDevol.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaDevol.Properties.UseReadOnlyAppearance = False
        dtFechaDevol.Size = New Drawing.Size(84, 36)
        dtFechaDevol.TabIndex = 1821
        dtFechaDevol.Tag = "fecFechaEntrega"
        dtFechaDevol.ToolTipTitle = "Fecha Fin"
        slueSerie.EditValue = ""
        slueSerie.Location = New Drawing.Point(400, 118)
        slueSerie.Name = "slueSerie"
        slueSerie.Properties.AccessibleName = "TEXTO"
        slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        slueSerie.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueSerie.Properties.Appearance.Options.UseFont = True
        slueSerie.Properties.AutoHeight = False
        slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueSerie.Properties.NullText = ""
        slueSerie.Properties.PopupView = slueViewSerie
        slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueSerie.Size = New Drawing.Size(56, 36)
        slueSerie.TabIndex = 1820
        slueSerie.Tag = "strSerie"
        slueSerie.ToolTipTitle = "Serie del Documento"
        slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewSerie.Name = "slueViewSerie"
        slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewSerie.OptionsView.ShowGroupPanel = False
        txtAño.EditValue = "2024"
        txtAño.EnterMoveNextControl = True
        txtAño.Location = New Drawing.Point(461, 118)
        txtAño.Name = "txtAño"
        txtAño.Properties.AccessibleName = "Entero"
        txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        txtAño.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtAño.Properties.Appearance.Options.UseFont = True
        txtAño.Properties.Appearance.Options.UseTextOptions = True
        txtAño.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtAño.Properties.AutoHeight = False
        txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtAño.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtAño.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtAño.Properties.MaskSettings.Set("mask", "d")
        txtAño.Properties.NullText = "0"
        txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtAño.Properties.UseReadOnlyAppearance = False
        txtAño.Size = New Drawing.Size(42, 36)
        txtAño.TabIndex = 1817
        txtAño.Tag = ""
        txtAño.ToolTipTitle = "Año del Documento"
        txtVersion.EditValue = "0"
        txtVersion.Enabled = False
        txtVersion.EnterMoveNextControl = True
        txtVersion.Location = New Drawing.Point(835, 118)
        txtVersion.Name = "txtVersion"
        txtVersion.Properties.AccessibleName = "Entero"
        txtVersion.Properties.AdvancedModeOptions.Label = "Versión:"
        txtVersion.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        txtVersion.Properties.Appearance.Options.UseFont = True
        txtVersion.Properties.Appearance.Options.UseTextOptions = True
        txtVersion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtVersion.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        txtVersion.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtVersion.Properties.AutoHeight = False
        txtVersion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtVersion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtVersion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtVersion.Size = New Drawing.Size(49, 36)
        txtVersion.TabIndex = 1813
        txtVersion.Tag = "numVersion"
        txtVersion.ToolTipTitle = "Versión del Presupuesto"
        txtDiasValidez.EditValue = "0"
        txtDiasValidez.Location = New Drawing.Point(889, 118)
        txtDiasValidez.Name = "txtDiasValidez"
        txtDiasValidez.Properties.AccessibleName = "Entero"
        txtDiasValidez.Properties.AdvancedModeOptions.Label = "Validez:"
        txtDiasValidez.Properties.Appearance.Font = New Drawing.Font("Segoe UI", 9.0!)
        txtDiasValidez.Properties.Appearance.Options.UseFont = True
        txtDiasValidez.Properties.Appearance.Options.UseTextOptions = True
        txtDiasValidez.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtDiasValidez.Properties.AutoHeight = False
        txtDiasValidez.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDiasValidez.Size = New Drawing.Size(48, 36)
        txtDiasValidez.TabIndex = 1806
        txtDiasValidez.Tag = "numDiasValidez"
        txtDiasValidez.ToolTipTitle = "Días de Validez"
        PanelControl5.Appearance.BackColor = Color.White
        PanelControl5.Appearance.Options.UseBackColor = True
        PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl5.Controls.Add(slueSerieElegida)
        PanelControl5.Controls.Add(TileNavPane1)
        PanelControl5.Controls.Add(LabelControl37)
        PanelControl5.Controls.Add(TileNavPane5)
        PanelControl5.Controls.Add(cmdRegAnterior)
        PanelControl5.Controls.Add(LabelControl45)
        PanelControl5.Controls.Add(LabelControl54)

    End Sub
End Class
