Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem28 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem29 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem30 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem31 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem32 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.dtFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFin.Properties.UseReadOnlyAppearance = False
        Me.dtFin.Size = New System.Drawing.Size(84, 36)
        Me.dtFin.TabIndex = 1729
        Me.dtFin.Tag = ""
        Me.slueCoeficientes.EditValue = ""
        Me.slueCoeficientes.Location = New System.Drawing.Point(36, 60)
        Me.slueCoeficientes.Name = "slueCoeficientes"
        Me.slueCoeficientes.Properties.AdvancedModeOptions.Label = "Coef.:"
        Me.slueCoeficientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueCoeficientes.Properties.Appearance.Options.UseFont = True
        Me.slueCoeficientes.Properties.AutoHeight = False
        Me.slueCoeficientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCoeficientes.Properties.NullText = ""
        Me.slueCoeficientes.Properties.PopupView = Me.slueCoeficientesView
        Me.slueCoeficientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCoeficientes.Size = New System.Drawing.Size(56, 36)
        Me.slueCoeficientes.TabIndex = 1621
        Me.slueCoeficientes.Tag = ""
        Me.slueCoeficientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueCoeficientesView.Name = "slueCoeficientesView"
        Me.slueCoeficientesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCoeficientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCoeficientesView.OptionsView.ShowGroupPanel = False
        Me.txtDiasAlq.EditValue = ""
        Me.txtDiasAlq.EnterMoveNextControl = True
        Me.txtDiasAlq.Location = New System.Drawing.Point(0, 60)
        Me.txtDiasAlq.Name = "txtDiasAlq"
        Me.txtDiasAlq.Properties.AccessibleName = "Entero"
        Me.txtDiasAlq.Properties.AdvancedModeOptions.Label = "Días:"
        Me.txtDiasAlq.Properties.AutoHeight = False
        Me.txtDiasAlq.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasAlq.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasAlq.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtDiasAlq.Properties.MaskSettings.Set("mask", "d")
        Me.txtDiasAlq.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasAlq.Size = New System.Drawing.Size(32, 36)
        Me.txtDiasAlq.TabIndex = 1725
        Me.txtDiasAlq.Tag = ""
        Me.txtPrecio.EditValue = 0
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(1020, 29)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.AccessibleName = "Precio"
        Me.txtPrecio.Properties.AdvancedModeOptions.Label = "Precio:"
        Me.txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecio.Properties.NullText = "0"
        Me.txtPrecio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPrecio.Size = New System.Drawing.Size(63, 36)
        Me.txtPrecio.TabIndex = 4
        Me.txtPrecio.Tag = ""
        Me.cmdCancelAlta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdCancelAlta.Appearance.Options.UseFont = True
        Me.cmdCancelAlta.Appearance.Options.UseTextOptions = True
        Me.cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelAlta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelAlta.Location = New System.Drawing.Point(1249, 29)
        Me.cmdCancelAlta.Name = "cmdCancelAlta"
        Me.cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCancelAlta.Size = New System.Drawing.Size(27, 36)
        Me.cmdCancelAlta.TabIndex = 7
        Me.cmdCancelAlta.Visible = False
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.Location = New System.Drawing.Point(189, 29)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacen:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(141, 36)
        Me.slueAlmacen.TabIndex = 1710
        Me.slueAlmacen.Tag = ""
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        Me.cmdSalirDetalles.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdSalirDetalles.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdSalirDetalles.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalirDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalirDetalles.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSalirDetalles.Location = New System.Drawing.Point(2, 2)
        Me.cmdSalirDetalles.Name = "cmdSalirDetalles"
        Me.cmdSalirDetalles.Size = New System.Drawing.Size(27, 26)
        Me.cmdSalirDetalles.TabIndex = 1686
        Me.picImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImage.Location = New System.Drawing.Point(2, 29)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImage.Properties.ShowMenu = False
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImage.Size = New System.Drawing.Size(183, 147)
        Me.picImage.TabIndex = 1649
        Me.picImage.Tag = ""
        Me.picImage.Visible = False
        Me.chkLote.Enabled = False
        Me.chkLote.EnterMoveNextControl = True
        Me.chkLote.Location = New System.Drawing.Point(508, 8)
        Me.chkLote.Name = "chkLote"
        Me.chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkLote.Properties.Appearance.Options.UseFont = True
        Me.chkLote.Properties.AutoHeight = False
        Me.chkLote.Properties.AutoWidth = True
        Me.chkLote.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkLote.Properties.Caption = "Lote"
        Me.chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.chkLote.Size = New System.Drawing.Size(47, 18)
        Me.chkLote.TabIndex = 1706
        Me.chkLote.Tag = ""
        Me.chkLote.Visible = False
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(2, 176)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1293, 2)
        Me.LabelControl4.TabIndex = 1722
        Me.TabPane1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TabPane1.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TabPane1.Location = New System.Drawing.Point(1295, 2)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.SelectedTabPage = Me.XtraTabPage1
        Me.TabPane1.Size = New System.Drawing.Size(471, 176)
        Me.TabPane1.TabIndex = 1691
        Me.TabPane1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabPage1.Controls.Add(Me.grdDisponibilidad)
        Me.XtraTabPage1.Controls.Add(Me.lblStock)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(469, 152)
        Me.XtraTabPage1.Text = "Disponibles"
        Me.grdDisponibilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDisponibilidad.Location = New System.Drawing.Point(0, 0)
        Me.grdDisponibilidad.MainView = Me.grdDisponibilidadView
        Me.grdDisponibilidad.Name = "grdDisponibilidad"
        Me.grdDisponibilidad.Size = New System.Drawing.Size(469, 152)
        Me.grdDisponibilidad.TabIndex = 1633
        Me.grdDisponibilidad.UseEmbeddedNavigator = True
        Me.grdDisponibilidad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDisponibilidadView})
        Me.grdDisponibilidadView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdDisponibilidadView.GridControl = Me.grdDisponibilidad
        Me.grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.grdDisponibilidadView.Name = "grdDisponibilidadView"
        Me.grdDisponibilidadView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdDisponibilidadView.OptionsFind.FindDelay = 100
        Me.grdDisponibilidadView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDisponibilidadView.OptionsView.ShowGroupPanel = False
        Me.grdDisponibilidadView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        Me.lblStock.Appearance.BackColor = System.Drawing.Color.White
        Me.lblStock.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblStock.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblStock.Appearance.Options.UseBackColor = True
        Me.lblStock.Appearance.Options.UseFont = True
        Me.lblStock.Appearance.Options.UseForeColor = True
        Me.lblStock.Appearance.Options.UseTextOptions = True
        Me.lblStock.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblStock.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStock.Location = New System.Drawing.Point(0, 0)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(469, 152)
        Me.lblStock.TabIndex = 1617
        Me.lblStock.Text = "STOCK"
        Me.XtraTabPage2.Controls.Add(Me.GridHisto)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(469, 152)
        Me.XtraTabPage2.Text = "Histórico de Precios en Pedidos"
        Me.GridHisto.AllowDrop = True
        Me.GridHisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHisto.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridHisto.Location = New System.Drawing.Point(0, 0)
        Me.GridHisto.MainView = Me.GridHistoView
        Me.GridHisto.Name = "GridHisto"
        Me.GridHisto.Size = New System.Drawing.Size(469, 152)
        Me.GridHisto.TabIndex = 1336
        Me.GridHisto.UseEmbeddedNavigator = True
        Me.GridHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridHistoView})
        Me.GridHistoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridHistoBand})
        Me.GridHistoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridHistoView.GridControl = Me.GridHisto
        Me.GridHistoView.Name = "GridHistoView"
        Me.GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.Table
        Me.GridHistoView.OptionsFind.FindDelay = 100
        Me.GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridHistoView.OptionsFind.SearchInPreview = True
        Me.GridHistoView.OptionsView.ShowGroupPanel = False
        Me.GridHistoBand.Name = "GridHistoBand"
        Me.GridHistoBand.VisibleIndex = 0
        Me.PanelControl5.Controls.Add(Me.LabelControl1)
        Me.PanelControl5.Controls.Add(Me.memNotasInfo)
        Me.PanelControl5.Controls.Add(Me.btnActuFechas)
        Me.PanelControl5.Controls.Add(Me.dtFechaInicio)
        Me.PanelControl5.Controls.Add(Me.txtNumero)
        Me.PanelControl5.Controls.Add(Me.dtFecha)
        Me.PanelControl5.Controls.Add(Me.dtFechaDevol)
        Me.PanelControl5.Controls.Add(Me.slueSerie)
        Me.PanelControl5.Controls.Add(Me.txtAño)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.chkImpreso)
        Me.PanelControl5.Controls.Add(Me.TileNavPane3)
        Me.PanelControl5.Controls.Add(Me.txtSuDocumento)
        Me.PanelControl5.Controls.Add(Me.chkEnviado)
        Me.PanelControl5.Controls.Add(Me.slueEvento)
        Me.PanelControl5.Controls.Add(Me.slueNombre)
        Me.PanelControl5.Controls.Add(Me.memNotas)
        Me.PanelControl5.Controls.Add(Me.TileNavPane4)
        Me.PanelControl5.Controls.Add(Me.memObservaciones)
        Me.PanelControl5.Controls.Add(Me.PanelControl6)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(160, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1768, 232)
        Me.PanelControl5.TabIndex = 1799
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(2, 228)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1764, 2)
        Me.LabelControl1.TabIndex = 1933
        Me.memNotasInfo.Location = New System.Drawing.Point(1084, 118)
        Me.memNotasInfo.Name = "memNotasInfo"
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.Label = "Información:"
        Me.memNotasInfo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotasInfo.Properties.Appearance.Options.UseFont = True
        Me.memNotasInfo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Size = New System.Drawing.Size(346, 101)
        Me.memNotasInfo.TabIndex = 1932
        Me.memNotasInfo.Tag = "strInfo"
        Me.memNotasInfo.ToolTipTitle = "Información"
        Me.btnActuFechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActuFechas.Appearance.Options.UseFont = True
        Me.btnActuFechas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnActuFechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnActuFechas.Location = New System.Drawing.Point(733, 88)
        Me.btnActuFechas.Name = "btnActuFechas"
        Me.btnActuFechas.Size = New System.Drawing.Size(27, 26)
        ToolTipTitleItem28.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem28.Text = "Acción:"
        ToolTipItem28.Text = "Iguala la Fecha de Inicio y Fin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en todas las Líneas de detalle"
        SuperToolTip26.Items.Add(ToolTipTitleItem28)
        SuperToolTip26.Items.Add(ToolTipSeparatorItem28)
        SuperToolTip26.Items.Add(ToolTipItem28)
        Me.btnActuFechas.SuperTip = SuperToolTip26
        Me.btnActuFechas.TabIndex = 1931
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(657, 118)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaInicio.TabIndex = 1927
        Me.dtFechaInicio.Tag = "fecFechaSolicitud"
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        Me.txtNumero.EditValue = "0"
        Me.txtNumero.Location = New System.Drawing.Point(508, 118)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.AdvancedModeOptions.Label = "Número:"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtNumero.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumero.Properties.NullText = "0"
        Me.txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumero.Properties.UseReadOnlyAppearance = False
        Me.txtNumero.Size = New System.Drawing.Size(55, 36)
        Me.txtNumero.TabIndex = 1925
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Número Documento"
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(568, 118)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Fecha:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtFecha.TabIndex = 1926
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(746, 118)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.AutoHeight = False
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDevol.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDevol.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaDevol.TabIndex = 1930
        Me.dtFechaDevol.Tag = "fecFechaEntrega"
        Me.dtFechaDevol.ToolTipTitle = "Fecha Fin"
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(400, 118)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AccessibleName = "TEXTO"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie.Size = New System.Drawing.Size(56, 36)
        Me.slueSerie.TabIndex = 1929
        Me.slueSerie.Tag = "strSerie"
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        Me.txtAño.EditValue = "2024"
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(461, 118)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAño.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtAño.Properties.MaskSettings.Set("mask", "d")
        Me.txtAño.Properties.NullText = "0"
        Me.txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAño.Properties.UseReadOnlyAppearance = False
        Me.txtAño.Size = New System.Drawing.Size(42, 36)
        Me.txtAño.TabIndex = 1928
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Año del Documento"
        Me.TileNavPane2.Buttons.Add(Me.lblAlquiler)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(519, 78)
        Me.TileNavPane2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(155, 25)
        Me.TileNavPane2.TabIndex = 1924
        Me.TileNavPane2.Text = "1"
        Me.lblAlquiler.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.lblAlquiler.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAlquiler.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlquiler.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAlquiler.Appearance.Options.UseBackColor = True
        Me.lblAlquiler.Appearance.Options.UseFont = True
        Me.lblAlquiler.Appearance.Options.UseForeColor = True
        Me.lblAlquiler.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        Me.lblAlquiler.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        Me.lblAlquiler.AppearanceDisabled.Options.UseBackColor = True
        Me.lblAlquiler.AppearanceDisabled.Options.UseFont = True
        Me.lblAlquiler.AppearanceDisabled.Options.UseForeColor = True
        Me.lblAlquiler.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceHovered.Options.UseFont = True
        Me.lblAlquiler.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceSelected.Options.UseFont = True
        Me.lblAlquiler.Caption = "ALQUILER"
        Me.lblAlquiler.Name = "lblAlquiler"
        Me.chkImpreso.Enabled = False
        Me.chkImpreso.Location = New System.Drawing.Point(1477, 120)
        Me.chkImpreso.Name = "chkImpreso"
        Me.chkImpreso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkImpreso.Properties.Appearance.Options.UseFont = True
        Me.chkImpreso.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImpreso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkImpreso.Properties.AutoHeight = False
        Me.chkImpreso.Properties.Caption = "Documento Impreso"
        Me.chkImpreso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImpreso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkImpreso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkImpreso.Properties.ReadOnly = True
        Me.chkImpreso.Size = New System.Drawing.Size(192, 19)
        Me.chkImpreso.TabIndex = 1918
        Me.chkImpreso.Tag = "bolImpresa"
        Me.chkImpreso.ToolTipTitle = "Documento Impreso"
        Me.chkImpreso.Visible = False
        Me.TileNavPane3.Buttons.Add(Me.cmdFicha)
        Me.TileNavPane3.Buttons.Add(Me.nbCambioEmpresa)
        Me.TileNavPane3.Buttons.Add(Me.nbAltaCliPro)
        Me.TileNavPane3.Buttons.Add(Me.nbCliPro)
        Me.TileNavPane3.Buttons.Add(Me.nbActuNomCliente)
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory6"
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Location = New System.Drawing.Point(0, 78)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(356, 25)
        Me.TileNavPane3.TabIndex = 1921
        Me.TileNavPane3.Text = "1"
        Me.cmdFicha.Caption = Nothing
        Me.cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFicha.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFicha.Name = "cmdFicha"
        Me.cmdFicha.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem29.Text = "Acción:"
        ToolTipItem29.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Ir a la Ficha"
        SuperToolTip27.Items.Add(ToolTipTitleItem29)
        SuperToolTip27.Items.Add(ToolTipSeparatorItem29)
        SuperToolTip27.Items.Add(ToolTipItem29)
        Me.cmdFicha.SuperTip = SuperToolTip27
        Me.nbCambioEmpresa.Caption = Nothing
        Me.nbCambioEmpresa.ImageOptions.Image = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.nbCambioEmpresa.Name = "nbCambioEmpresa"
        Me.nbCambioEmpresa.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem30.Text = "Acción:"
        ToolTipItem30.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem30.Text = "Cambiar Empresa"
        SuperToolTip28.Items.Add(ToolTipTitleItem30)
        SuperToolTip28.Items.Add(ToolTipSeparatorItem30)
        SuperToolTip28.Items.Add(ToolTipItem30)
        Me.nbCambioEmpresa.SuperTip = SuperToolTip28
        Me.nbAltaCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbAltaCliPro.Caption = Nothing
        Me.nbAltaCliPro.ImageOptions.SvgImage = CType(resources.GetObject("nbAltaCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAltaCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAltaCliPro.Name = "nbAltaCliPro"
        ToolTipTitleItem31.Text = "Acción:"
        ToolTipItem31.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage13"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem31.Text = "Dar de Alta Empresa"
        SuperToolTip29.Items.Add(ToolTipTitleItem31)
        SuperToolTip29.Items.Add(ToolTipSeparatorItem31)
        SuperToolTip29.Items.Add(ToolTipItem31)
        Me.nbAltaCliPro.SuperTip = SuperToolTip29
        Me.nbAltaCliPro.Visible = False
        Me.nbCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbCliPro.Caption = Nothing
        Me.nbCliPro.ImageOptions.SvgImage = CType(resources.GetObject("nbCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCliPro.Name = "nbCliPro"
        Me.nbCliPro.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem32.Text = "Acción:"
        ToolTipItem32.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage14"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = "Recargar Nombre de Empresas"
        SuperToolTip30.Items.Add(ToolTipTitleItem32)
        SuperToolTip30.Items.Add(ToolTipSeparatorItem32)
        SuperToolTip30.Items.Add(ToolTipItem32)
        Me.nbCliPro.SuperTip = SuperToolTip30
        Me.nbActuNomCliente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbActuNomCliente.Caption = Nothing
        Me.nbActuNomCliente.ImageOptions.SvgImage = CType(resources.GetObject("nbActuNomCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbActuNomCliente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbActuNomCliente.Name = "nbActuNomCliente"
        Me.nbActuNomCliente.Padding = New System.Windows.Forms.Padding(9)
    End Sub

End Class
